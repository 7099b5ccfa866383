' Defines a DataTable for debt rows joined with personal details and two service-duration
' breakdowns, plus the SELECT column list that fills it. _GetSqlCommand reads from aliases Tb32,
' Tb22, Tb_Erfaghi and Tb_Ghir_Erfaghi, which the query it is placed into must bind. It renames
' four Tb32 columns to the DataTable's names and adds the two durations on a 360-day year and
' 30-day month. infoTable and Selection hold one row's values and its selection state.
Imports System.Data.SqlClient
Public Class ClsTbHBedehiKosor_JanbazanView
    Inherits DataTable
    Public Const _TablesName As String = "TbHBedehiKosor_JanbazanView"
    Public Const _TablesName_Erfaghi As String = "Tb_Erfaghi"
    ''' <summary>
    ''' These two table-name constants match the Tb_Erfaghi and Tb_Ghir_Erfaghi aliases written into
    ''' _GetSqlCommand.
    ''' </summary>
    Public Const _TablesName_Ghir_Erfaghi As String = "Tb_Ghir_Erfaghi"


    Public Const _ID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"
    Public Const _ID_TBPrs As String = "ID_TBPrs"
    Public Const _ID_Log_TbHBedehiKosor As String = "ID_Log_TbHBedehiKosor"
    Public Const _Mabna_For_BedehiKosor As String = "Mabna_For_BedehiKosor"
    Public Const _Bedhi_For_BedehiKosor As String = "Bedhi_For_BedehiKosor"
    Public Const _AverageHoghogh_Last_Tow_Year As String = "AverageHoghogh_Last_Tow_Year"
    Public Const _Bedehi_For_Hoghogh As String = "Bedehi_For_Hoghogh"

    Public Const _sal As String = "sal"
    Public Const _mah As String = "mah"
    Public Const _roz As String = "roz"

    Public Const _sal_Erfaghi As String = "sal_Erfaghi"
    Public Const _mah_Erfaghi As String = "mah_Erfaghi"
    Public Const _roz_Erfaghi As String = "roz_Erfaghi"

    Public Const _sal_Sum As String = "sal_Sum"
    Public Const _mah_Sum As String = "mah_Sum"
    Public Const _roz_Sum As String = "roz_Sum"


    Public Const _ID_Mantaghe_TbHBedhiKosor As String = "ID_Mantaghe_TbHBedhiKosor"
    Public Const _Type_Bedhi As String = "Type_Bedhi"

    Public Const _Sn_HBedehiKosor As String = "Sn_HBedehiKosor"
    Public Const _Dt_HBedehiKosor As String = "Dt_HBedehiKosor"
    Public Const _DtSodor_HBedehiKosor As String = "DtSodor_HBedehiKosor"
    Public Const _Status As String = "Status"
    Public Const _Serial As String = "Serial"
    Public Const _DtEjra_TbHBedehiKosor As String = "DtEjra_TbHBedehiKosor"

    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _Code As String = "Code"
    Public Const _NFather As String = "NFather"
    Public Const _CMeli As String = "CMeli"
    Public Const _ShMostakhdem As String = "ShMostakhdem"
    Public Const _ShSh As String = "ShSh"
    Public Const _MSodor As String = "MSodor"
    Public Const _DtBorn As String = "DtBorn"
    Public Const _Mborn As String = "Mborn"
    Public Const _Status_Taahol As String = "Status_Taahol"
    Public Const _Jensiat As String = "Jensiat"
    Public Const _ID_Mantaghe As String = "ID_Mantaghe"
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"


    ''' <summary>
    ''' The source column names that _GetSqlCommand renames: Mabna to Mabna_For_BedehiKosor,
    ''' Sahm_Mostakhdem to Bedhi_For_BedehiKosor, TedadGhest to AverageHoghogh_Last_Tow_Year and
    ''' FiGhest to Bedehi_For_Hoghogh.
    ''' </summary>
    Public Const _Col_Mabna_For_BedehiKosor As String = "Mabna"
    Public Const _Col_Bedhi_For_BedehiKosor As String = "Sahm_Mostakhdem"
    Public Const _Col_AverageHoghogh_Last_Tow_Year As String = "TedadGhest"
    Public Const _Col_Bedehi_For_Hoghogh As String = "FiGhest"

    ''' <summary>
    ''' The four amount columns are typed Long. Every column added by name alone defaults to String.
    ''' </summary>
    Public Sub New()
        Me.TableName = _TablesName
        Me.Columns.Add(_ID_TbHBedehiKosor)
        Me.Columns.Add(_ID_TBPrs)
        Me.Columns.Add(_DtSodor_HBedehiKosor)
        Me.Columns.Add(_DtEjra_TbHBedehiKosor)
        Me.Columns.Add(_Mabna_For_BedehiKosor, GetType(Long))
        Me.Columns.Add(_Bedhi_For_BedehiKosor, GetType(Long))
        Me.Columns.Add(_AverageHoghogh_Last_Tow_Year, GetType(Long))
        Me.Columns.Add(_Bedehi_For_Hoghogh, GetType(Long))


        Me.Columns.Add(_ID_Log_TbHBedehiKosor)

        Me.Columns.Add(_sal)
        Me.Columns.Add(_mah)
        Me.Columns.Add(_roz)

        Me.Columns.Add(_sal_Erfaghi)
        Me.Columns.Add(_mah_Erfaghi)
        Me.Columns.Add(_roz_Erfaghi)

        Me.Columns.Add(_sal_Sum)
        Me.Columns.Add(_mah_Sum)
        Me.Columns.Add(_roz_Sum)

        Me.Columns.Add(_Type_Bedhi)

        Me.Columns.Add(_ID_Mantaghe)

        Me.Columns.Add(_Sn_HBedehiKosor)
        Me.Columns.Add(_Dt_HBedehiKosor)
        Me.Columns.Add(_Status)
        Me.Columns.Add(_Serial)

        Me.Columns.Add(_Name)
        Me.Columns.Add(_Family)
        Me.Columns.Add(_Code)
        Me.Columns.Add(_NFather)
        Me.Columns.Add(_CMeli)
        Me.Columns.Add(_ShMostakhdem)
        Me.Columns.Add(_ShSh)
        Me.Columns.Add(_MSodor)
        Me.Columns.Add(_DtBorn)
        Me.Columns.Add(_Mborn)
        Me.Columns.Add(_Status_Taahol)
        Me.Columns.Add(_Jensiat)
        Me.Columns.Add(_TypeEstekhdam, GetType(String))
    End Sub
    ''' <summary>
    ''' Returns only the column list. Names are either taken directly from the aliased sources or
    ''' renamed to match the constructor's columns.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim CmdTxt As String = String.Empty
        CmdTxt += "Tb32.ID_TbHBedehiKosor,"
        CmdTxt += "Tb32.ID_TBPrs,"
        CmdTxt += "Tb32.Sn_HBedehiKosor,"
        CmdTxt += "Tb32.DtSodor_HBedehiKosor,"
        CmdTxt += "Tb32.DtEjra_TbHBedehiKosor,"
        CmdTxt += "Tb32.Dt_HBedehiKosor,"
        CmdTxt += "Tb32.ID_Log_TbHBedehiKosor,"
        CmdTxt += "Tb32.Type_Bedhi,"
        CmdTxt += "Tb32.Status,"
        CmdTxt += "Tb32.Serial,"

        ' The renames make the result's column names match the Long columns the constructor
        ' creates.
        CmdTxt += "Tb32.Mabna as Mabna_For_BedehiKosor,"
        CmdTxt += "Tb32.Sahm_Mostakhdem as Bedhi_For_BedehiKosor,"
        CmdTxt += "Tb32.TedadGhest as AverageHoghogh_Last_Tow_Year,"
        CmdTxt += "Tb32.FiGhest as Bedehi_For_Hoghogh,"

        CmdTxt += "Tb22.Name,"
        CmdTxt += "Tb22.Family,"
        CmdTxt += "Tb22.NFather,"
        CmdTxt += "Tb22.Code,"
        CmdTxt += "Tb22.CMeli,"
        CmdTxt += "Tb22.ShMostakhdem,"
        CmdTxt += "Tb22.ShSh,"
        CmdTxt += "Tb22.MSodor,"
        CmdTxt += "Tb22.DtBorn,"
        CmdTxt += "Tb22.Mborn,"
        CmdTxt += "Tb22.TypeEstekhdam,"
        CmdTxt += "Tb22.Status_Taahol,"
        CmdTxt += "Tb22.Jensiat,"
        CmdTxt += "Tb22.ID_Mantaghe,"

        CmdTxt += "Tb_Erfaghi.sal_Erfaghi,"
        CmdTxt += "Tb_Erfaghi.mah_Erfaghi,"
        CmdTxt += "Tb_Erfaghi.roz_Erfaghi,"


        CmdTxt += "Tb_Ghir_Erfaghi.sal,"
        CmdTxt += "Tb_Ghir_Erfaghi.mah,"
        CmdTxt += "Tb_Ghir_Erfaghi.roz,"

        ' The total duration in days is (years) * 360 + (months) * 30 + days, summing both
        ' sources; sal_Sum is its whole 360-day years. For example, 1y 11m 20d plus 0y 2m 15d
        ' gives 360 + 390 + 35 = 785 days, so sal_Sum is 2. A NULL in any of the six parts makes
        ' the whole expression NULL.
        CmdTxt += "floor(((Tb_Erfaghi.sal_Erfaghi+Tb_Ghir_Erfaghi.sal)*360 +"
        CmdTxt += "(Tb_Erfaghi.mah_Erfaghi+Tb_Ghir_Erfaghi.mah)*30 +"
        CmdTxt += "Tb_Erfaghi.roz_Erfaghi+Tb_Ghir_Erfaghi.roz)/360) as sal_Sum,"

        ' mah_Sum is the remainder after whole years, in whole 30-day months; 785 % 360 = 65, and
        ' 65 / 30 gives 2.
        CmdTxt += "floor((((Tb_Erfaghi.sal_Erfaghi+Tb_Ghir_Erfaghi.sal)*360 +"
        CmdTxt += "(Tb_Erfaghi.mah_Erfaghi+Tb_Ghir_Erfaghi.mah)*30 +"
        CmdTxt += "Tb_Erfaghi.roz_Erfaghi+Tb_Ghir_Erfaghi.roz)%360)/30)mah_Sum,"

        ' roz_Sum is the total mod 30, the same as the remainder within the month because 360 is a
        ' multiple of 30; 785 % 30 = 5, giving 2y 2m 5d in all.
        CmdTxt += "((Tb_Erfaghi.sal_Erfaghi+Tb_Ghir_Erfaghi.sal)*360 +"
        CmdTxt += "(Tb_Erfaghi.mah_Erfaghi+Tb_Ghir_Erfaghi.mah)*30 +"
        CmdTxt += "Tb_Erfaghi.roz_Erfaghi+Tb_Ghir_Erfaghi.roz) % 30 as roz_Sum"


        Return CmdTxt
    End Function
#Region "Class infoTable"


    ''' <summary>
    ''' Holds one row's values with numeric types for IDs, amounts and codes; every field starts at
    ''' zero, empty or None.
    ''' </summary>
    Public Class infoTable

        Public _ID_TbHBedehiKosor As Long = 0
        Public _ID_TBPrs As Long = 0
        Public _ID_TbHokms As Integer = 0
        Public _Mabna As Long = 0

        Public _ID_Log_TbHBedehiKosor As Long = 0

        Public _Sahm_Mostakhdem As Long = 0
        Public _sal As Integer = 0
        Public _mah As Integer = 0
        Public _roz As Integer = 0

        Public _Type_Bedhi As Integer = 0

        Public _ID_Mantaghe As Integer = 0

        Public _Sn_HBedehiKosor As String = String.Empty
        Public _Dt_HBedehiKosor As String = String.Empty
        Public _DtSodor_HBedehiKosor As String = String.Empty

        Public _TedadGhest As Integer = 0
        Public _FiGhest As Long = 0
        ''' <summary>
        ''' Starts at ClsGlobal._StateHokm._None until a caller sets it.
        ''' </summary>
        Public _Status As ClsGlobal._StateHokm = ClsGlobal._StateHokm._None
        Public _DtEjra_TbHBedehiKosor As String = String.Empty
        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _Code As String = String.Empty
        Public _NFather As String = String.Empty
        Public _CMeli As String = String.Empty
        Public _ShMostakhdem As String = String.Empty
        Public _ShSh As String = String.Empty
        Public _MSodor As String = String.Empty
        Public _DtBorn As String = String.Empty
        Public _Status_Taahol As Integer = 0
        Public _TypeEstekhdam As Integer = 0
        Public _Selection As ClsTbHBedehiKosor_JanbazanView.Selection = Selection.None
        Public _Selected_Type As ClsGlobal._TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.None
        ''' <summary>
        ''' Starts at _No.
        ''' </summary>
        Public _Update_Type_Bedhi As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
#End Region

    Public Enum Selection
        None
        Logged
        NotLogged
    End Enum

End Class
