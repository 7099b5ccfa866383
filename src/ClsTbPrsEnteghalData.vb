' Holds rows of the Tb29 table in memory and provides the shared lookups that tie together three
' ways of naming each field. The first is a logical name, used both as the DataTable column name
' and as the SQL alias. The second is a physical column identifier in the database. The third is a
' Persian display label. The constructor builds the table's columns from the logical names.
' _GetSqlCommand aliases each physical column to the matching logical name, so a query result
' lines up by name with those columns. _GetStringName translates between logical names and labels
' in both directions, _AddColumns turns a logical name into its physical column, and the nested
' InfoTable carries one record's values as strings.
#Region "Option and Imports"
Option Explicit On
Imports System.Data.SqlClient
Imports System.Drawing.Printing
#End Region

#Region "Class TbPrsEnteghal Data "
''' <summary>
''' Because the class inherits DataTable, an instance can be filled and bound like any DataTable,
''' while every lookup helper is Shared and works without building a table.
''' </summary>
Public Class ClsTbPrsEnteghalData
    Inherits DataTable
#Region "Declare Const Field of TbPrsEnteghal "
    ''' <summary>
    ''' Assigned as TableName in _BuildTable, but _GetSqlCommand writes the same table prefix
    ''' literally instead of reading this constant, so a change here has to be repeated there.
    ''' </summary>
    Public Const _TablesName As String = "Tb29"
    ''' <summary>
    ''' Each logical name does three jobs: it is a DataTable column name, it is the alias in the SQL
    ''' column list, and in lowercased form it is a match key in _GetStringName and _AddColumns.
    ''' Renaming one therefore changes the column that code outside this class must read by that
    ''' string.
    ''' </summary>
    Public Const _Id_TbPrsEnteghal As String = "ID_TbPrsEnteghal"
    Public Const _Enteghal As String = "Enteghal"
    Public Const _TypeEnteghal As String = "TypeEnteghal"
    Public Const _OstanMabda As String = "OstanMabda"
    Public Const _MantagheMabda As String = "MantagheMabda"
    Public Const _Post As String = "Post"
    Public Const _AllatEnteghal As String = "AllatEnteghal"
    Public Const _DtStartEnteghal As String = "DtStartEnteghal"
    Public Const _DtEndEnteghal As String = "DtEndEnteghal"
    Public Const _GorohTadris As String = "GorohTadris"
    Public Const _DorehTadris As String = "DorehTadris"
    Public Const _Emtiaz As String = "Emtiaz"
    Public Const _IO_Ostan As String = "IO_Ostan"
    Public Const _IO_Enteghal As String = "IO_Enteghal"
    Public Const _Address As String = "Address"
    Public Const _Dt As String = "Dt"
    Public Const _Name As String = "Name"
    Public Const _DtRegister As String = "DtRegister"
    Public Const _NFather As String = "NFather"
    Public Const _Code As String = "Code"
    Public Const _Madrak As String = "Madrak"
    Public Const _ReshtehTahsili As String = "ReshtehTahsili"
    Public Const _Jensiat As String = "Jensiat"
    Public Const _Taahol As String = "Taahol"
    Public Const _Sal As String = "Sal"
    ''' <summary>
    ''' Unlike the other names, this value is lowercase. The lookup functions lowercase both sides
    ''' before comparing, so it still matches there.
    ''' </summary>
    Public Const _Mah As String = "mah"
    Public Const _Roz As String = "Roz"
    Public Const _SalTagrobe As String = "SalTagrobe"
    Public Const _MahTagrobe As String = "MahTagrobe"
    Public Const _RozTagrobe As String = "RozTagrobe"
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"
    Public Const _TypeIsar As String = "TypeIsar"
    Public Const _Tel As String = "Tel"
    Public Const _Mob As String = "Mob"
    Public Const _ShHesab As String = "ShHesab"
    Public Const _TypeSandoughBaz As String = "TypeSandoughBaz"
    Public Const _Code_Wife As String = "Code_Wife"
    Public Const _Cancel_Wife As String = "Cancel_Wife"
    Public Const _Status As String = "Status"
    Public Const _Manategh As String = "Manategh"
    Public Const _SanvatKhedmat As String = "SanvatKhedmat"
    Public Const _MantagheMaghsad As String = "MantagheMaghsad"
    Public Const _OstanMaghsad As String = "OstanMaghsad"
#End Region

#Region "Declare  Const  Column   of TbPrsEnteghal "
    ''' <summary>
    ''' Physical column identifiers, each paired with the logical name of the same suffix.
    ''' _AddColumns returns these, while _GetSqlCommand repeats the same identifiers as literals, so
    ''' the two must be kept in step. The numbers are not contiguous and do not follow declaration
    ''' order; for example, _Col_DtEndEnteghal is Col291 and sits between Col245 and Col246, so no
    ''' identifier can be inferred from its neighbours.
    ''' </summary>
    Public Const _Col_Id_TbPrsEnteghal As String = "Col235"
    Public Const _Col_Enteghal As String = "Col236"
    Public Const _Col_TypeEnteghal As String = "Col237"
    Public Const _Col_OstanMabda As String = "Col238"
    Public Const _Col_MantagheMabda As String = "Col239"
    Public Const _Col_Post As String = "Col240"
    Public Const _Col_AllatEnteghal As String = "Col244"
    Public Const _Col_DtStartEnteghal As String = "Col245"
    Public Const _Col_DtEndEnteghal As String = "Col291"
    Public Const _Col_GorohTadris As String = "Col246"
    Public Const _Col_DorehTadris As String = "Col247"
    Public Const _Col_Emtiaz As String = "Col248"
    Public Const _Col_IO_Ostan As String = "Col249"
    Public Const _Col_IO_Enteghal As String = "Col250"
    Public Const _Col_Address As String = "Col251"
    Public Const _Col_Dt As String = "Col252"
    Public Const _Col_Name As String = "Col253"
    Public Const _Col_DtRegister As String = "Col254"
    Public Const _Col_NFather As String = "Col255"
    Public Const _Col_Code As String = "Col256"
    Public Const _Col_Madrak As String = "Col257"
    Public Const _Col_ReshtehTahsili As String = "Col258"
    Public Const _Col_Jensiat As String = "Col259"
    Public Const _Col_Taahol As String = "Col260"
    Public Const _Col_Sal As String = "Col262"
    Public Const _Col_Mah As String = "Col263"
    Public Const _Col_Roz As String = "Col264"
    Public Const _Col_SalTagrobe As String = "Col265"
    Public Const _Col_MahTagrobe As String = "Col266"
    Public Const _Col_RozTagrobe As String = "Col267"
    Public Const _Col_TypeEstekhdam As String = "Col268"
    Public Const _Col_TypeIsar As String = "Col269"
    Public Const _Col_Tel As String = "Col270"
    Public Const _Col_Mob As String = "Col271"
    Public Const _Col_ShHesab As String = "Col272"
    Public Const _Col_TypeSandoughBaz As String = "Col273"
    Public Const _Col_Code_Wife As String = "Col286"
    Public Const _Col_Cancel_Wife As String = "Col287"
    Public Const _Col_Status As String = "Col288"
    Public Const _Col_Manategh As String = "Col289"
    Public Const _Col_SanvatKhedmat As String = "Col290"
    Public Const _Col_MantagheMaghsad As String = "Col292"
    Public Const _Col_OstanMaghsad As String = "Col293"

#End Region

#Region "Constructor"
    ''' <summary>
    ''' Building the columns here means a new instance already has all 43 columns and is ready to
    ''' receive rows.
    ''' </summary>
    Sub New()
        Call _BuildTable()
    End Sub
#End Region

#Region "Build table Room on memory"
    ''' <summary>
    ''' Create New Datatable  and call  add new Column 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub _BuildTable()
        ' Each Columns.Add(String) creates a column of type String, so dates and numbers are
        ' stored as text too. The order of the calls fixes the ordinals, from 0 for
        ' ID_TbPrsEnteghal to 42 for OstanMaghsad. The constructor has already run this, so a
        ' second call on the same instance fails with DuplicateNameException at the first Add.
        With Me
            .TableName = _TablesName
            .Columns.Add(_Id_TbPrsEnteghal)
            .Columns.Add(_Enteghal)
            .Columns.Add(_TypeEnteghal)
            .Columns.Add(_OstanMabda)
            .Columns.Add(_MantagheMabda)
            .Columns.Add(_Post)
            .Columns.Add(_AllatEnteghal)
            .Columns.Add(_DtStartEnteghal)
            .Columns.Add(_DtEndEnteghal)
            .Columns.Add(_GorohTadris)
            .Columns.Add(_DorehTadris)
            .Columns.Add(_Emtiaz)
            .Columns.Add(_IO_Ostan)
            .Columns.Add(_IO_Enteghal)
            .Columns.Add(_Address)
            .Columns.Add(_Dt)
            .Columns.Add(_Name)
            .Columns.Add(_DtRegister)
            .Columns.Add(_NFather)
            .Columns.Add(_Code)
            .Columns.Add(_Madrak)
            .Columns.Add(_ReshtehTahsili)
            .Columns.Add(_Jensiat)
            .Columns.Add(_Taahol)
            .Columns.Add(_Sal)
            .Columns.Add(_Mah)
            .Columns.Add(_Roz)
            .Columns.Add(_SalTagrobe)
            .Columns.Add(_MahTagrobe)
            .Columns.Add(_RozTagrobe)
            .Columns.Add(_TypeEstekhdam)
            .Columns.Add(_TypeIsar)
            .Columns.Add(_Tel)
            .Columns.Add(_Mob)
            .Columns.Add(_ShHesab)
            .Columns.Add(_TypeSandoughBaz)
            .Columns.Add(_Code_Wife)
            .Columns.Add(_Cancel_Wife)
            .Columns.Add(_Status)
            .Columns.Add(_Manategh)
            .Columns.Add(_SanvatKhedmat)
            .Columns.Add(_MantagheMaghsad)
            .Columns.Add(_OstanMaghsad)
        End With
    End Sub
#End Region

#Region "Create Field Name Of Table TbPrsEnteghal"
    ''' <summary>
    ''' Fill in Name Of Column TbPrsEnteghal
    ''' </summary>
    ''' <param name="_Var_Str">the name of column</param>
    ''' <returns>name of column</returns>
    ''' <remarks></remarks>
    Public Shared Function _GetStringName(ByVal _Var_Str As String) As String
        ' The argument is trimmed and lowercased before ClsGlobal._FixFarsi is applied, and each
        ' English case compares against a lowercased constant, so letter case in the input does
        ' not matter. Lowercasing leaves Persian text unchanged. A Nothing argument throws
        ' NullReferenceException at Trim. For example, " Emtiaz " becomes "emtiaz", matches
        ' _Emtiaz.ToLower, and the label in that branch is returned.
        _Var_Str = ClsGlobal._FixFarsi(_Var_Str.Trim.ToLower)
        ' Select Case takes the first matching branch. The logical-name cases come first and the
        ' label cases follow, which lets one function serve both directions.
        Select Case _Var_Str
            Case _Address.ToLower
                Return "آدرس"
            Case _AllatEnteghal.ToLower
                Return "علت انتقال"
            Case _Code.ToLower
                Return "كد پرسنلی"
            Case _DorehTadris.ToLower
                Return "دوره تحصیلی"
            Case _Dt.ToLower
                Return "تاریخ ثبت"
            Case _DtStartEnteghal.ToLower
                Return "تاریخ شروع انتقال"
            Case _DtEndEnteghal.ToLower
                Return "تاریخ پایان انتقال"
            Case _Emtiaz.ToLower
                Return "امتیاز"
            Case _Enteghal.ToLower
                Return "انتقال"
            Case _DtRegister.ToLower
                Return Nothing
            Case _GorohTadris.ToLower
                Return "گروه تدریس"
            Case _Jensiat.ToLower
                Return "جنسیت"
            Case _Madrak.ToLower
                Return "مدرك تحصیلی"
            Case _MahTagrobe.ToLower
                Return "ماه تجربی"
            Case _Mah.ToLower
                Return "ماه دولتی"
            Case _MantagheMabda.ToLower
                Return "منطقه مبدا"
            Case _Mob.ToLower
                Return "تلفن همراه"
            Case _Name.ToLower
                Return "نام و نام خانوادگی"
            Case _NFather.ToLower
                Return "نام پدر"
            Case _OstanMabda.ToLower
                Return "استان مبدا"
            Case _Mob.ToLower
                Return "تلفن همراه"
            Case _Post.ToLower
                Return "سمت"
            Case _ReshtehTahsili.ToLower
                Return "رشته تحصیلی"
            Case _Roz.ToLower
                Return "روز دولتی"
            Case _RozTagrobe.ToLower
                Return "روز تجربی"
            Case _Sal.ToLower
                Return "سال دولتی"
            Case _SalTagrobe.ToLower
                Return "سال تجربی"
            Case _ShHesab.ToLower
                Return "شماره حساب"
            Case _Taahol.ToLower
                Return "وضعیت تاهل"
            Case _Tel.ToLower
                Return "تلفن"
            Case _TypeEnteghal.ToLower
                Return "نوع انتقال"
            Case _TypeEstekhdam.ToLower
                Return "نوع استخدام"
            Case _TypeIsar.ToLower
                Return "وضعیت ایثارگری"
            Case _TypeSandoughBaz.ToLower
                Return "نوع صندوق بازنشستگی"
            Case _Code_Wife.ToLower
                Return "شماره پرسنلی همسر"
            Case _Cancel_Wife.ToLower
                Return "انصراف درصورت عدم انتقال همسر"
            Case _Status.ToLower
                Return "وضعیت"
            Case _Manategh.ToLower
                Return "مناطق مورد نظر برای انتقال به ترتیب اولویت"
            Case _SanvatKhedmat.ToLower
                Return "سنوات خدمت"
            Case _MantagheMaghsad.ToLower
                Return "منطقه مقصد"
            Case _OstanMaghsad.ToLower
                Return "استان مقصد"
            ' From here down, the input is compared against display labels, and the branch returns
            ' the matching logical name instead of a label.
            Case "آدرس"
                Return Nothing
            Case "علت انتقال"
                Return _AllatEnteghal
            Case "کد پرسنلی"
                Return _Code
            Case "دوره تحصیلی"
                Return _DorehTadris
            Case "تاریخ ثبت"
                Return _Dt
            Case "تاریخ شروع انتقال"
                Return _DtStartEnteghal
            Case "تاریخ پایان انتقال"
                Return _DtEndEnteghal
            Case "امتیاز"
                Return _Emtiaz
            Case "انتقال"
                Return _Enteghal
            Case "نام خانوادگی"
                Return _DtRegister
            Case "گروه تدریس"
                Return _GorohTadris
            Case "جنسیت"
                Return _Jensiat
            Case "مدرک تحصیلی"
                Return _Madrak
            Case "ماه تجربی"
                Return _MahTagrobe
            Case "ماه دولتی"
                Return _Mah
            Case "منطقه مبدا"
                Return _MantagheMabda
            Case "تلفن همراه"
                Return _Mob
            Case "نام و نام خانوادگی"
                Return _Name
            Case "نام پدر"
                Return _NFather
            Case "استان مبدا"
                Return _OstanMabda
            Case "تلفن همراه"
                Return _Mob
            Case "سمت"
                Return _Post
            Case "رشته تحصیلی"
                Return _ReshtehTahsili
            Case "روز دولتی"
                Return _Roz
            Case "روز تجربی"
                Return _RozTagrobe
            Case "سال دولتی"
                Return _Sal
            Case "سال تجربی"
                Return _SalTagrobe
            Case "شماره حساب"
                Return _ShHesab
            Case "وضعیت تاهل"
                Return _Taahol
            Case "تلفن"
                Return _Tel
            Case "نوع انتقال"
                Return _TypeEnteghal
            Case "نوع استخدام"
                Return _TypeEstekhdam
            Case "وضعیت ایثارگری"
                Return _TypeIsar
            Case "نوع صندوق بازنشستگی"
                Return _TypeSandoughBaz
            Case "شماره پرسنلی همسر"
                Return _Code_Wife.ToLower
            Case "انصراف درصورت عدم انتقال همسر"
                Return _Cancel_Wife.ToLower
            Case "وضعیت"
                Return _Status.ToLower
            Case "مناطق مورد نظر برای انتقال به ترتیب اولویت"
                Return _Manategh.ToLower
            Case "سنوات خدمت"
                Return _SanvatKhedmat.ToLower
            Case "استان مقصد"
                Return _OstanMaghsad.ToLower
            Case "منطقه مقصد"
                Return _MantagheMaghsad.ToLower
        End Select
        ' Reached when nothing matched. Callers receive Nothing and have to check for it before
        ' using the result, for instance as a grid header.
        Return Nothing
    End Function
#End Region

#Region "Create Name for Column Grid  "
    ''' <summary>
    ''' Create Name for column TbPrsEnteghal
    ''' </summary>
    ''' <param name="_Var_Str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String
        ' Only trimming and lowercasing are applied here, with no _FixFarsi step, and only logical
        ' names are accepted, never labels. For example, "Code" becomes "code", matches
        ' _Code.ToLower and returns "Col256". Names that have no case below, such as
        ' _Id_TbPrsEnteghal, _Address, _Dt, _IO_Ostan, _IO_Enteghal, _Sal, _Mah, _Roz, the three
        ' Tagrobe fields, _ShHesab and _TypeSandoughBaz, fall through to Nothing. A Nothing
        ' argument throws at Trim.
        _Var_Str = _Var_Str.Trim.ToLower
        Select Case _Var_Str
            Case _AllatEnteghal.ToLower
                Return _Col_AllatEnteghal
            Case _Code.ToLower
                Return _Col_Code
            Case _DorehTadris.ToLower
                Return _Col_DorehTadris
            Case _SanvatKhedmat.ToLower
                Return _Col_SanvatKhedmat
            Case _DtStartEnteghal.ToLower
                Return _Col_DtStartEnteghal
            Case _DtEndEnteghal.ToLower
                Return _Col_DtEndEnteghal
            Case _Emtiaz.ToLower
                Return _Col_Emtiaz
            Case _Enteghal.ToLower
                Return _Col_Enteghal
            Case _DtRegister.ToLower
                Return _Col_DtRegister
            Case _GorohTadris.ToLower
                Return _Col_GorohTadris
            Case _Jensiat.ToLower
                Return _Col_Jensiat
            Case _Madrak.ToLower
                Return _Col_Madrak
            Case _MantagheMabda.ToLower
                Return _Col_MantagheMabda
            Case _Mob.ToLower
                Return _Col_Mob
            Case _Name.ToLower
                Return _Col_Name
            Case _NFather.ToLower
                Return _Col_NFather
            Case _OstanMabda.ToLower
                Return _Col_OstanMabda
            Case _Mob.ToLower
                Return _Col_Mob
            Case _Post.ToLower
                Return _Col_Post
            Case _ReshtehTahsili.ToLower
                Return _Col_ReshtehTahsili
            Case _MantagheMaghsad.ToLower
                Return _Col_MantagheMaghsad
            Case _OstanMaghsad.ToLower
                Return _Col_OstanMaghsad
            Case _Taahol.ToLower
                Return _Col_Taahol
            Case _Tel.ToLower
                Return _Col_Tel
            Case _TypeEnteghal.ToLower
                Return _Col_TypeEnteghal
            Case _TypeEstekhdam.ToLower
                Return _Col_TypeEstekhdam
            Case _TypeIsar.ToLower
                Return _Col_TypeIsar
            Case _Code_Wife.ToLower
                Return _Col_Code_Wife
            Case _Cancel_Wife.ToLower
                Return _Col_Cancel_Wife
            Case _Status.ToLower
                Return _Col_Status
            Case _Manategh.ToLower
                Return _Col_Manategh
            Case _SanvatKhedmat.ToLower
                Return _Col_SanvatKhedmat
        End Select
        ' No match gives Nothing, so a caller building grid columns from this result has to handle
        ' that case.
        Return Nothing
    End Function
#End Region

#Region "Select Commnad Strings TbPrsEnteghal "
    ''' <summary>
    ''' create string command select of prs
    ''' </summary>
    ''' <returns>string command select</returns>
    ''' <remarks></remarks>
    Public Shared Function _GetSqlCommand() As String
        ' Returns only the comma-separated column list, with no SELECT, FROM or WHERE. The caller
        ' supplies those around it, for example "SELECT " & list & " FROM Tb29". Because each
        ' physical column is aliased to its logical name, the result set's column names equal this
        ' table's column names.
        Dim _StrSql As String = String.Empty
        ' The first piece appended is "Tb29.Col235 as ID_TbPrsEnteghal,", so the SQL identifier
        ' and the alias come from different sources: one is a literal, the other a constant.
        _StrSql &= "Tb29.Col235 as " & _Id_TbPrsEnteghal & ","
        _StrSql &= "Tb29.Col236 as " & _Enteghal & ","
        _StrSql &= "Tb29.Col237 as " & _TypeEnteghal & ","
        _StrSql &= "Tb29.Col238 as " & _OstanMabda & ","
        _StrSql &= "Tb29.Col239 as " & _MantagheMabda & ","
        _StrSql &= "Tb29.Col240 as " & _Post & ","
        _StrSql &= "Tb29.Col244 as " & _AllatEnteghal & ","
        _StrSql &= "Tb29.Col245 as " & _DtStartEnteghal & ","
        _StrSql &= "Tb29.Col291 as " & _DtEndEnteghal & ","
        _StrSql &= "Tb29.Col246 as " & _GorohTadris & ","
        _StrSql &= "Tb29.Col247 as " & _DorehTadris & ","
        _StrSql &= "Tb29.Col248 as " & _Emtiaz & ","
        _StrSql &= "Tb29.Col249 as " & _IO_Ostan & ","
        _StrSql &= "Tb29.Col250 as " & _IO_Enteghal & ","
        _StrSql &= "Tb29.Col251 as " & _Address & ","
        _StrSql &= "Tb29.Col252 as " & _Dt & ","
        _StrSql &= "Tb29.Col253 as " & _Name & ","
        _StrSql &= "Tb29.Col254 as " & _DtRegister & ","
        _StrSql &= "Tb29.Col255 as " & _NFather & ","
        _StrSql &= "Tb29.Col256 as " & _Code & ","
        _StrSql &= "Tb29.Col257 as " & _Madrak & ","
        _StrSql &= "Tb29.Col258 as " & _ReshtehTahsili & ","
        _StrSql &= "Tb29.Col259 as " & _Jensiat & ","
        _StrSql &= "Tb29.Col260 as " & _Taahol & ","
        ' The order here is not the order of _BuildTable: OstanMaghsad and MantagheMaghsad come
        ' right after Taahol, and TypeSandoughBaz comes last. Values therefore line up with the
        ' table's columns only when they are matched by name, not by ordinal.
        _StrSql &= "Tb29.Col293 as " & _OstanMaghsad & ","
        _StrSql &= "Tb29.Col292 as " & _MantagheMaghsad & ","
        _StrSql &= "Tb29.Col262 as " & _Sal & ","
        _StrSql &= "Tb29.Col263 as " & _Mah & ","
        _StrSql &= "Tb29.Col264 as " & _Roz & ","
        _StrSql &= "Tb29.Col265 as " & _SalTagrobe & ","
        _StrSql &= "Tb29.Col266 as " & _MahTagrobe & ","
        _StrSql &= "Tb29.Col267 as " & _RozTagrobe & ","
        _StrSql &= "Tb29.Col268 as " & _TypeEstekhdam & ","
        _StrSql &= "Tb29.Col269 as " & _TypeIsar & ","
        _StrSql &= "Tb29.Col270 as " & _Tel & ","
        _StrSql &= "Tb29.Col271 as " & _Mob & ","
        _StrSql &= "Tb29.Col272 as " & _ShHesab & ","
        _StrSql &= "Tb29.Col286 as " & _Code_Wife & ","
        _StrSql &= "Tb29.Col287 as " & _Cancel_Wife & ","
        _StrSql &= "Tb29.Col288 as " & _Status & ","
        _StrSql &= "Tb29.Col289 as " & _Manategh & ","
        _StrSql &= "Tb29.Col290 as " & _SanvatKhedmat & ","
        ' This last entry has no trailing comma, so the caller can follow the list directly with a
        ' FROM clause. All 43 columns appear exactly once.
        _StrSql &= "Tb29.Col273 as " & _TypeSandoughBaz & ""
        
        Return _StrSql
    End Function
#End Region

#Region "condition select row"
    ''' <summary>
    ''' The members take the default values None = 0 and NotRegisterInErga = 1. The only use here is
    ''' InfoTable._Select, which starts at None.
    ''' </summary>
    Public Enum _Selection
        None
        NotRegisterInErga
    End Enum
#End Region

#Region "Inner Class Of Info Prs And Fill all field Info"
    ''' <summary>
    ''' Info Prs 
    ''' </summary>
    ''' <remarks></remarks>
    Public Class InfoTable
        ''' <summary>
        ''' Each field starts as String.Empty rather than Nothing, so reading an unset value yields
        ''' an empty string. Inside this nested class the field names shadow the outer constants of
        ''' the same name, so code written here must qualify the constants, as in
        ''' ClsTbPrsEnteghalData._Name, to get the column name instead of the field.
        ''' </summary>
        Public _Id_TbPrsEnteghal As String = String.Empty
        Public _Enteghal As String = String.Empty
        Public _TypeEnteghal As String = String.Empty
        Public _OstanMabda As String = String.Empty
        Public _MantagheMabda As String = String.Empty
        Public _Post As String = String.Empty
        Public _AllatEnteghal As String = String.Empty
        Public _DtStartEnteghal As String = String.Empty
        Public _DtEndEnteghal As String = String.Empty
        Public _GorohTadris As String = String.Empty
        Public _DorehTadris As String = String.Empty
        Public _Emtiaz As String = String.Empty
        Public _IO_Ostan As String = String.Empty
        Public _IO_Enteghal As String = String.Empty
        Public _Address As String = String.Empty
        ''' <summary>
        ''' This field sits where the outer list has _Dt, but the names differ, so any mapping
        ''' between this holder and the table's Dt column has to pair the two explicitly.
        ''' </summary>
        Public _Dt_Erga As String = String.Empty
        Public _Name As String = String.Empty
        Public _DtRegister As String = String.Empty
        Public _NFather As String = String.Empty
        Public _Code As String = String.Empty
        Public _Madrak As String = String.Empty
        Public _ReshtehTahsili As String = String.Empty
        Public _Jensiat As String = String.Empty
        Public _Taahol As String = String.Empty
        Public _Sal As String = String.Empty
        Public _Mah As String = String.Empty
        Public _Roz As String = String.Empty
        Public _SalTagrobe As String = String.Empty
        Public _MahTagrobe As String = String.Empty
        Public _RozTagrobe As String = String.Empty
        Public _TypeEstekhdam As String = String.Empty
        Public _TypeIsar As String = String.Empty
        Public _Tel As String = String.Empty
        Public _Mob As String = String.Empty
        Public _ShHesab As String = String.Empty
        Public _TypeSandoughBaz As String = String.Empty
        Public _Code_Wife As String = String.Empty
        Public _Cancel_Wife As String = String.Empty
        Public _Status As String = String.Empty
        Public _Manategh As String = String.Empty
        Public _SanvatKhedmat As String = String.Empty
        Public _MantagheMaghsad As String = String.Empty
        Public _OstanMaghsad As String = String.Empty
        ''' <summary>
        ''' Starts at _Selection.None. It is the only field here that is not a string and has no
        ''' counterpart among the table's columns.
        ''' </summary>
        Public _Select As _Selection = _Selection.None

    End Class
#End Region
End Class
#End Region
