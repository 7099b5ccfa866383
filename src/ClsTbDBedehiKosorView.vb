' Defines a DataTable shaped for a joined view built on Tb32 and its related tables, and builds
' the SQL select-list text that fills it. The constructor creates one column per name constant,
' and the generated select list uses those same constant values as its column aliases, so rows
' read with that list land in the matching columns by name. _GetSqlCommand picks one of two column
' layouts by its argument. For the Network and Local_SqlExperss database types it routes columns
' through _GetString_DecryptByPassPhrase or inline DecryptByPassPhrase calls; for any other type
' it selects the raw columns. The returned text has no SELECT or FROM, so the caller must supply a
' FROM clause that defines every alias the list uses.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.Data

''' <summary>
''' Columns are looked up by name, not position: the constructor adds them in an order that differs
''' from both the constant order and the select-list order.
''' </summary>
Public Class ClsTbDBedehiKosorView : Inherits DataTable
    ''' <summary>
    ''' Assigned to TableName in the constructor.
    ''' </summary>
    Public Const _TablesName As String = "TbHBedehiKosorView"
    Public Const _ID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"
    Public Const _ID_TBPrs As String = "ID_TBPrs"
    Public Const _ID_TbHokms As String = "ID_TbHokms"
    Public Const _Mabna As String = "Mabna"
    ''' <summary>
    ''' Each constant is a DataTable column name and also a SQL alias in _GetSqlCommand, so renaming
    ''' one means changing both the constant and any literal alias written with the same text.
    ''' </summary>
    Public Const _ID_Log_TbHBedehiKosor As String = "ID_Log_TbHBedehiKosor"
    Public Const _Sahm_Mostakhdem As String = "Sahm_Mostakhdem"
    Public Const _Sahm_Mostakhdem_H As String = "Sahm_Mostakhdem_H"
    Public Const _sal As String = "sal"
    Public Const _mah As String = "mah"
    Public Const _roz As String = "roz"
    Public Const _Type_Bedhi As String = "Type_Bedhi"

    Public Const _Sn_HBedehiKosor As String = "Sn_HBedehiKosor"
    Public Const _Dt_HBedehiKosor As String = "Dt_HBedehiKosor"
    Public Const _DtSodor_HBedehiKosor As String = "DtSodor_HBedehiKosor"
    Public Const _TedadGhest As String = "TedadGhest"
    Public Const _FiGhest As String = "FiGhest"
    Public Const _Status As String = "Status"

    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _Code As String = "Code"
    Public Const _NFather As String = "NFather"
    Public Const _CMeli As String = "CMeli"
    Public Const _ShMostakhdem As String = "ShMostakhdem"
    Public Const _ShSh As String = "ShSh"
    Public Const _MSodor As String = "MSodor"
    Public Const _DtBorn As String = "DtBorn"
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"

    Public Const _DtEjra As String = "DtEjra"
    Public Const _DtSodor As String = "DtSodor"
    Public Const _SnHokm As String = "SnHokm"
    Public Const _Madrak As String = "Madrak"
    Public Const _Reshte_Madrak As String = "Reshte_Madrak"

    Public Const _Goroh As String = "Goroh"
    Public Const _Post As String = "Post"
    Public Const _RASTEH As String = "RASTEH"
    Public Const _Reshteh_Shoghli As String = "Reshteh_Shoghli"
    ''' <summary>
    ''' The value "RotbeShoghli" differs from the member name, so match on the string, not on
    ''' _Rotbe.
    ''' </summary>
    Public Const _Rotbe As String = "RotbeShoghli"
    Public Const _Maghta As String = "Maghta"
    Public Const _Paye As String = "Paye"

    Public Const _ID_TbDBedehiKosor As String = "ID_TbDBedehiKosor"
    Public Const _DtStart As String = "DtStart"
    Public Const _DtEnd As String = "DtEnd"
    Public Const _Sharhe As String = "Sharhe"
    Public Const _sal_TbDBedehiKosor As String = "sal_TbDBedehiKosor"
    Public Const _mah_TbDBedehiKosor As String = "mah_TbDBedehiKosor"
    Public Const _roz_TbDBedehiKosor As String = "roz_TbDBedehiKosor"
    Public Const _Type As String = "Type"
    Public Const _Dt_Register As String = "Dt_Register"
    Public Const _Col As String = "Col"
    Public Const _ID_Log_TbDBedehiKosor As String = "ID_Log_TbDBedehiKosor"
    Public Const _Sn_Govahi As String = "Sn_Govahi"
    Public Const _Dt_Sodor_Govahi As String = "Dt_Sodor_Govahi"
    Public Const _For_TypeBedehi_TbDBedehiKosor As String = "For_TypeBedehi_TbDBedehiKosor"
    ''' <summary>
    ''' Matches the alias written literally in the i = 0 select list.
    ''' </summary>
    Public Const _Mabna_TbFi As String = "Mabna_TbFi"

    Public Const _Name_TbUser As String = "Name_TbUser"
    Public Const _Family_TbUser As String = "Family_TbUser"
    ''' <summary>
    ''' Matches the computed alias in the i = 0 select list.
    ''' </summary>
    Public Const _Sum_Bedehi As String = "Sum_Bedehi"


    ''' <summary>
    ''' Columns.Add with only a name creates a String column, so every field, numeric ones such as
    ''' _sal included, holds text and callers must convert. Adding a name that is already present
    ''' throws DuplicateNameException, and every name added here is distinct.
    ''' </summary>
    Public Sub New()
        Me.TableName = _TablesName
        Me.Columns.Add(_ID_TbHBedehiKosor)
        Me.Columns.Add(_ID_TBPrs)
        Me.Columns.Add(_DtSodor_HBedehiKosor)
        Me.Columns.Add(_Sahm_Mostakhdem_H)
        Me.Columns.Add(_ID_TbHokms)
        Me.Columns.Add(_Mabna)
        Me.Columns.Add(_ID_Log_TbHBedehiKosor)
        Me.Columns.Add(_Sahm_Mostakhdem)
        Me.Columns.Add(_sal)
        Me.Columns.Add(_mah)
        Me.Columns.Add(_roz)
        Me.Columns.Add(_Type_Bedhi)

        Me.Columns.Add(_Sn_HBedehiKosor)
        Me.Columns.Add(_Dt_HBedehiKosor)
        Me.Columns.Add(_TedadGhest)
        Me.Columns.Add(_FiGhest)
        Me.Columns.Add(_Status)

        Me.Columns.Add(_Name)
        Me.Columns.Add(_Family)
        Me.Columns.Add(_Code)
        Me.Columns.Add(_NFather)
        Me.Columns.Add(_CMeli)
        Me.Columns.Add(_ShMostakhdem)
        Me.Columns.Add(_ShSh)
        Me.Columns.Add(_MSodor)
        Me.Columns.Add(_DtBorn)
        Me.Columns.Add(_TypeEstekhdam)

        Me.Columns.Add(_DtEjra)
        Me.Columns.Add(_DtSodor)
        Me.Columns.Add(_SnHokm)
        Me.Columns.Add(_Madrak)

        Me.Columns.Add(_Reshte_Madrak)
        Me.Columns.Add(_Goroh)
        Me.Columns.Add(_Post)
        Me.Columns.Add(_RASTEH)
        Me.Columns.Add(_Reshteh_Shoghli)
        Me.Columns.Add(_Rotbe)
        Me.Columns.Add(_Paye)
        Me.Columns.Add(_Maghta)

        Me.Columns.Add(_ID_TbDBedehiKosor)
        Me.Columns.Add(_DtStart)
        Me.Columns.Add(_DtEnd)
        Me.Columns.Add(_Sharhe)
        Me.Columns.Add(_sal_TbDBedehiKosor)
        Me.Columns.Add(_mah_TbDBedehiKosor)
        Me.Columns.Add(_roz_TbDBedehiKosor)
        Me.Columns.Add(_Type)
        Me.Columns.Add(_Dt_Register)

        Me.Columns.Add(_ID_Log_TbDBedehiKosor)
        Me.Columns.Add(_Sn_Govahi)
        Me.Columns.Add(_Dt_Sodor_Govahi)
        Me.Columns.Add(_For_TypeBedehi_TbDBedehiKosor)
        ' Sal_Exe has no constant; this literal must stay equal to the alias produced in the i <>
        ' 0 select list.
        Me.Columns.Add("Sal_Exe")

        Me.Columns.Add(_Name_TbUser)
        Me.Columns.Add(_Family_TbUser)

        Me.Columns.Add(_Sum_Bedehi)

    End Sub

#Region "Get info"
    ''' <summary>
    ''' With i = 0, it reads readable column names from Tb32, Tb22, Tb31 and totals from Tb58. Any
    ''' other value, not just 1, reads Tb32, Tb22, Tb34 and Tb17 storage columns named ColNNN,
    ''' aliased to the constants, and adds DtEjra, Sal_Exe and six period columns. Every item ends
    ''' with a comma except the final Family_TbUser, so the caller can append FROM directly.
    ''' </summary>
    Public Shared Function _GetSqlCommand(Optional ByVal i As Integer = 0) As String
        Dim Qr = String.Empty
        If i = 0 Then
            Qr &= "Tb32.ID_TbHBedehiKosor,"
            Qr &= "Tb32.ID_TBPrs,"
            Qr &= "Tb32.Sn_HBedehiKosor,"
            Qr &= "Tb32.DtSodor_HBedehiKosor,"
            Qr &= "Tb32.Dt_HBedehiKosor,"
            Qr &= "Tb32.ID_TbHokms,"
            Qr &= "Tb32.ID_Log_TbHBedehiKosor,"
            Qr &= "Tb32.Sahm_Mostakhdem,"
            Qr &= "Tb32.Sahm_Mostakhdem_H,"
            Qr &= "Tb32.sal,"
            Qr &= "Tb32.mah,"
            Qr &= "Tb32.roz,"
            Qr &= "Tb32.Type_Bedhi,"
            Qr &= "Tb32.Status,"
            Qr &= "Tb32.Mabna,"
            Qr &= "Tb32.TedadGhest,"
            Qr &= "Tb32.FiGhest,"

            Qr &= "Tb22.Name,"
            Qr &= "Tb22.Family,"
            Qr &= "Tb22.NFather,"
            Qr &= "Tb22.Code,"
            Qr &= "Tb22.CMeli,"
            Qr &= "Tb22.ShMostakhdem,"
            Qr &= "Tb22.ShSh,"
            Qr &= "Tb22.MSodor,"
            Qr &= "Tb22.DtBorn,"
            Qr &= "Tb22.TypeEstekhdam,"

            Qr &= "Tb31.ID_TbDBedehiKosor,"
            Qr &= "Tb31.DtStart,"
            Qr &= "Tb31.DtEnd,"
            Qr &= "Tb31.Sharhe,"
            Qr &= "Tb31.sal_TbDBedehiKosor,"
            Qr &= "Tb31.mah_TbDBedehiKosor,"
            Qr &= "Tb31.roz_TbDBedehiKosor,"
            Qr &= "Tb31.Type,"
            Qr &= "Tb31.Dt_Register,"
            Qr &= "Tb31.ID_Log_TbDBedehiKosor,"
            Qr &= "Tb31.Sn_Govahi,"
            Qr &= "Tb31.Dt_Sodor_Govahi,"
            Qr &= "Tb31.For_TypeBedehi_TbDBedehiKosor,"

            ' COALESCE turns a missing Tb58 value into 0 before adding. For example,
            ' Sahm_Mostakhdem 100 with Sahm_Karfarma NULL gives Sum_Bedehi 100 rather than NULL.
            Qr &= "coalesce(Tb58.Sahm_Mostakhdem,0)+"
            Qr &= "coalesce(Tb58.Sahm_Karfarma,0) as Sum_Bedehi,"
            Qr &= "coalesce(Tb58.Mabna,0) as Mabna_TbFi,"

            ' The Or evaluates both comparisons. Only these two database types take the decrypting
            ' path.
            If (_Current_DataBase = _TypeDataBase.Network Or _
                _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                ' In this layout, only the two Tb17 user-name columns go through the decryption
                ' helper; the Tb32, Tb22 and Tb31 columns above are read as stored.
                Qr &= _GetString_DecryptByPassPhrase("Tb17.Col89", _
                       _Name_TbUser, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb17.Col90", _
                       _Family_TbUser, _TypeItem._Select_Hedear, False, "", False)

            Else
                Qr &= "Tb17.Col89 as Name_TbUser,"
                Qr &= "Tb17.Col90 as Family_TbUser"

            End If

        Else
            If (_Current_DataBase = _TypeDataBase.Network Or _
                _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                ' Col304 is selected unchanged in both database branches, so the ID is never
                ' passed through decryption.
                Qr &= "Tb32.Col304 as ID_TbHBedehiKosor,"
                ' The second argument is the alias, which puts the result under the DataTable
                ' column of the same name.
                Qr &= _GetString_DecryptByPassPhrase("Tb32.Col305", _
                                         _ID_TBPrs, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb32.Col306", _
                       _Sn_HBedehiKosor, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb32.Col308", _
                     _DtSodor_HBedehiKosor, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb32.Col307", _
                       _Dt_HBedehiKosor, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb32.Col309", _
                       _ID_TbHokms, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb32.Col310", _
                       _Mabna, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb32.Col311", _
                       _ID_Log_TbHBedehiKosor, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb32.Col312", _
                       _Sahm_Mostakhdem, _TypeItem._Select_Hedear, False, "", False) & ","
                ' Col613 and Col612 appear out of numeric order. Since filling goes by alias, the
                ' position of an item in the list has no effect on where its value lands.
                Qr &= _GetString_DecryptByPassPhrase("Tb32.Col613", _
                       _Sahm_Mostakhdem_H, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb32.Col313", _
                        _sal, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb32.Col314", _
                       _mah, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb32.Col315", _
                     _roz, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb32.Col316", _
                       _Type_Bedhi, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb32.Col612", _
                   _Status, _TypeItem._Select_Hedear, False, "", False) & ","


                Qr &= _GetString_DecryptByPassPhrase("Tb34.Col332", _
                      _DtEjra, _TypeItem._Select_Hedear, False, "", False) & ","

                ' Decrypts Col308 (the same column aliased DtSodor_HBedehiKosor) with
                ' ClsDataBase._Keys, converts it to nvarchar and keeps characters 1 to 4, since
                ' SQL SUBSTRING is 1-based. A decrypted text of '12345678' gives '1234', and a
                ' NULL stays NULL.
                Qr &= " " & _
                   "SUBSTRING(convert(nvarchar(MAX),DecryptByPassPhrase('" & _
                   ClsDataBase._Keys & "',Tb32.Col308)) ,1 ,4 ) as Sal_Exe,"

                Qr &= _GetString_DecryptByPassPhrase("Tb22.Col136", _
                       _Name, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb22.Col137", _
                       _Family, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb22.Col138", _
                       _NFather, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb22.Col135", _
                       _Code, _TypeItem._Select_Hedear, False, "", False) & ","

                ' All six columns read Col302 from six separately aliased joins. Their aliases
                ' match the Type enum members except Mostamari, so the caller's FROM clause must
                ' join the same source once under each alias.
                Qr &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & _
                    ClsDataBase._Keys & "', Nezam.Col302))  as  Nezam," & _
                    "convert(nvarchar(MAX),DecryptByPassPhrase('" & _
                    ClsDataBase._Keys & "', Nehzat.Col302))  as Nehzat," & _
                    "convert(nvarchar(MAX),DecryptByPassPhrase('" & _
                    ClsDataBase._Keys & "', Tahsil.Col302))  as Tahsil," & _
                    "convert(nvarchar(MAX),DecryptByPassPhrase('" & _
                    ClsDataBase._Keys & "', Tajmi.Col302))  as Tajmi," & _
                    "convert(nvarchar(MAX),DecryptByPassPhrase('" & _
                    ClsDataBase._Keys & "', HaghTadris.Col302))  as HaghTadris," & _
                    "convert(nvarchar(MAX),DecryptByPassPhrase('" & _
                    ClsDataBase._Keys & "', Sayer.Col302))  as Sayer ,"

                Qr &= _GetString_DecryptByPassPhrase("Tb17.Col89", _
                       _Name_TbUser, _TypeItem._Select_Hedear, False, "", False) & ","
                Qr &= _GetString_DecryptByPassPhrase("Tb17.Col90", _
                       _Family_TbUser, _TypeItem._Select_Hedear, False, "", False)
            Else
                ' This branch mirrors the decrypting branch alias for alias and in the same order,
                ' so both database types yield identically named result columns.
                Qr &= "Tb32.Col304 as ID_TbHBedehiKosor,"
                Qr &= "Tb32.Col305 as ID_TBPrs,"
                Qr &= "Tb32.Col306 as Sn_HBedehiKosor,"
                Qr &= "Tb32.Col308 as DtSodor_HBedehiKosor,"
                Qr &= "Tb32.Col307 as Dt_HBedehiKosor,"
                Qr &= "Tb32.Col309 as ID_TbHokms,"
                Qr &= "Tb32.Col310 as Mabna,"
                Qr &= "Tb32.Col311 as ID_Log_TbHBedehiKosor,"
                Qr &= "Tb32.Col312 as Sahm_Mostakhdem,"
                Qr &= "Tb32.Col613 as Sahm_Mostakhdem_H,"
                Qr &= "Tb32.Col313 as sal,"
                Qr &= "Tb32.Col314 as mah,"
                Qr &= "Tb32.Col315 as roz,"
                Qr &= "Tb32.Col316 as Type_Bedhi,"
                Qr &= "Tb32.Col612 as Status,"

                Qr &= "Tb34.Col332 as DtEjra,"

                ' Same first-four-characters rule as the decrypting branch, applied to the stored
                ' value directly.
                Qr &= " " & _
                     "SUBSTRING(Tb32.Col308 ,1 ,4 ) as Sal_Exe,"

                Qr &= "Tb22.Col136 as Name,"
                Qr &= "Tb22.Col137 as Family,"
                Qr &= "Tb22.Col138 as NFather,"
                Qr &= "Tb22.Col135 as Code,"

                ' Plain aliases for the same six period joins.
                Qr &= "  Nezam.Col302  as  Nezam,"
                Qr &= " Nehzat.Col302  as Nehzat,"
                Qr &= "  Tahsil.Col302  as Tahsil,"
                Qr &= "  Tajmi.Col302  as Tajmi,"
                Qr &= " HaghTadris.Col302  as HaghTadris,"
                Qr &= "   Sayer.Col302  as Sayer ,"

                Qr &= "Tb17.Col89 as Name_TbUser,"
                Qr &= "Tb17.Col90 as Family_TbUser"
            End If
        End If
        Return Qr
    End Function
#End Region
    ''' <summary>
    ''' An in-memory record holding one row's fields with typed members. Every field starts at 0, an
    ''' empty string or None, so an unset field reads as that default rather than Nothing.
    ''' _TypeEstekhdam and _ID_TbFiBedehiKosor have no initializer but still start at 0, as Visual
    ''' Basic numeric fields do.
    ''' </summary>
    Public Class infoTable
        Public _ID_TbHBedehiKosor As Long = 0
        Public _ID_TBPrs As Long = 0
        Public _ID_TbHokms As Long = 0
        Public _Mabna As Long = 0
        Public _ID_Log_TbHBedehiKosor As Long = 0
        Public _Sahm_Mostakhdem As Long = 0
        Public _sal As Integer = 0
        Public _mah As Integer = 0
        Public _roz As Integer = 0
        Public _Type_Bedhi As Integer = 0

        Public _Sn_HBedehiKosor As String = String.Empty
        Public _Dt_HBedehiKosor As String = String.Empty
        Public _DtSodor_HBedehiKosor As String = String.Empty
        Public _TedadGhest As Integer = 0
        Public _FiGhest As Long = 0
        Public _Status As Long = 0

        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _Code As String = String.Empty
        Public _NFather As String = String.Empty
        Public _CMeli As String = String.Empty
        Public _ShMostakhdem As String = String.Empty
        Public _ShSh As String = String.Empty
        Public _MSodor As String = String.Empty
        Public _DtBorn As String = String.Empty
        Public _TypeEstekhdam As Integer

        Public _DtEjra As String = String.Empty
        Public _DtSodor As String = String.Empty
        Public _SnHokm As String = String.Empty
        Public _Madrak As Integer = 0
        Public _Reshte_Madrak As String = String.Empty
        Public _Goroh As Integer = 0
        Public _Post As Integer = 0
        Public _RASTEH As Integer = 0
        Public _Reshteh_Shoghli As Integer = 0
        Public _Rotbe As Integer = 0
        Public _Paye As Integer = 0

        Public _ID_TbDBedehiKosor As Long = 0
        Public _DtStart As String = String.Empty
        Public _DtEnd As String = String.Empty
        Public _Sharhe As String = String.Empty
        Public _sal_TbDBedehiKosor As Integer = 0
        Public _mah_TbDBedehiKosor As Integer = 0
        Public _roz_TbDBedehiKosor As Integer = 0
        Public _Type As Integer = 0
        Public _Dt_Register As String = String.Empty
        Public _ID_Log_TbDBedehiKosor As Long = 0
        Public _Sn_Govahi As String = String.Empty
        Public _Dt_Sodor_Govahi As String = String.Empty
        Public _For_TypeBedehi_TbDBedehiKosor As Integer = 0

        ''' <summary>
        ''' Not backed by any column added in the constructor.
        ''' </summary>
        Public _ID_TbFiBedehiKosor As Long
        ''' <summary>
        ''' Starts at None, the enum's zero member, so a new record counts as unselected until set.
        ''' </summary>
        Public _Selection As Selection = Selection.None
        Public _Selected As _Selected = _Selected.None

    End Class
    ''' <summary>
    ''' Period types of Tb31 (Col302); the values are those of ClsGlobal._TypeGovahiBedehiKosor, Tajmi and
    ''' Mostamari come after them.
    ''' </summary>
    Public Enum Type
        ''' <summary>
        ''' Values are not distinct bits (3 overlaps 1 and 2, and 17 overlaps 16 and 1), so each
        ''' value names a single type and cannot be combined as flags.
        ''' </summary>
        HaghTadris = 1
        Nezam = 2
        Nehzat = 3
        Tahsil = 4
        Sayer = 8
        Tajmi = 16
        Mostamari = 17
    End Enum
    ''' <summary>
    ''' None is implicitly 0 and so is the default value of any field of this type. Logged and
    ''' NotLogged follow as 1 and 2.
    ''' </summary>
    Public Enum Selection
        None
        Logged
        NotLogged
    End Enum
    ''' <summary>
    ''' Only None (0) and _For_Bedehi_Form580 (1) exist, and infoTable._Selected defaults to None.
    ''' </summary>
    Public Enum _Selected
        None = 0
        _For_Bedehi_Form580 = 1
    End Enum
End Class
