''' <summary>
''' Defines an untyped DataTable named Tb29 with twelve text columns whose names are kept as
''' constants. A select-list builder reads from the Tb29, Tb30 and Tb17 aliases and returns values
''' under those same names, so query results can be matched to the columns. The nested InfoTable
''' holds one record with typed fields, and the _Select enum marks that record as INPut or Output.
''' </summary>
Public Class ClsTbErgaTransferView
    Inherits System.Data.DataTable
    ''' <summary>
    ''' Used as TableName, and equal to the Tb29 alias in _GetSqlCommand.
    ''' </summary>
    Public Const _TablesName As String = "Tb29"
    Public Const _dt As String = "dt"
    Public Const _ID_TbErgaTransfer As String = "ID_TbErgaTransfer"
    Public Const _ID_user As String = "Id_User"
    Public Const _ID_UserErga As String = "ID_UserErga"
    Public Const _Status_TbErgaTransfer As String = "Status_TbErgaTransfer"
    Public Const _paraf_TbErgaTransfer As String = "paraf_TbErgaTransfer"
    Public Const _ID_TbErgaTransfer_Erga As String = "ID_TbErgaTransfer_erga"
    Public Const _GorohTadrisErga As String = "GorohTadrisErga"
    Public Const _DorehTasiliErga As String = "DorehTasiliErga"
    Public Const _PostErga As String = "PostErga"
    Public Const _MantagheErga As String = "MantagheErga"
    Public Const _Id_TbPrsEnteghal As String = "Id_TbPrsEnteghal"
    Public Const _Namek As String = "NameK"
    Public Sub New()
        _BuildTable()
    End Sub
    Public Sub _BuildTable()
        Me.TableName = _TablesName
        Me.Columns.Add(_Namek)
        Me.Columns.Add(_ID_TbErgaTransfer)
        Me.Columns.Add(_Id_TbPrsEnteghal)
        Me.Columns.Add(_dt)
        Me.Columns.Add(_ID_user)
        Me.Columns.Add(_ID_UserErga)
        Me.Columns.Add(_paraf_TbErgaTransfer)
        Me.Columns.Add(_ID_TbErgaTransfer_Erga)
        Me.Columns.Add(_GorohTadrisErga)
        Me.Columns.Add(_DorehTasiliErga)
        Me.Columns.Add(_PostErga)
        Me.Columns.Add(_MantagheErga)
    End Sub
    ''' <summary>
    ''' Returns only the column list. The caller's FROM clause must provide Tb29, Tb30 and Tb17,
    ''' joined as the query needs. The last item has no trailing comma, so FROM can follow it
    ''' directly.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim st As String = String.Empty
        st &= "Tb29.Col253 as Name,"
        st &= "Tb29.Col254 as DtRegister,"
        st &= "Tb29.Col235 as Id_TbPrsEnteghal,"
        st &= "Tb30.Col275 as dt,"
        st &= "Tb30.Col274 as ID_TbErgaTransfer,"
        st &= "Tb30.Col278 as Id_User,"
        st &= "Tb30.Col279 as ID_UserErga,"
        st &= "Tb30.Col280 as paraf_TbErgaTransfer,"
        st &= "Tb30.Col281 as ID_TbErgaTransfer_erga,"
        st &= "Tb30.Col276 as Status_TbErgaTransfer,"
        st &= "Tb30.Col282 as GorohTadrisErga,"
        st &= "Tb30.Col283 as DorehTasiliErga,"
        st &= "Tb30.Col284 as PostErga,"
        st &= "Tb30.Col285 as MantagheErga,"
        st &= "Tb17.Col87 as NameK"
        Return st
    End Function
    Public Class InfoTable

        Public _ID_TbErgaTransfer As Long = 0
        ''' <summary>
        ''' This field has no initializer, but as a Long it still starts at 0, as
        ''' _ID_TbErgaTransfer_Erga below does.
        ''' </summary>
        Public _ID_TbPrsEnteghal As Long
        Public _paraf_TbErgaTransfer As String = String.Empty
        Public _dt As String = String.Empty
        Public _ID_user As Long = 0
        Public _ID_UserErga As Long = 0
        ''' <summary>
        ''' Status starts as Nothing_Status and _SelectedItem starts as INPut until a caller assigns
        ''' them.
        ''' </summary>
        Public _Status As ClsGlobal._Status_Tashvigh = ClsGlobal._Status_Tashvigh.Nothing_Status
        Public _SelectedItem As _Select = _Select.INPut
        Public _ID_User_TbPrsEnteghal As Long = 0

        Public _ID_TbErgaTransfer_Erga As Long
        Public _GorohTadrisErga As Long = 0
        Public _DorehTasiliErga As Long = 0
        Public _PostErga As Integer = 0
        Public _MantagheErga As Integer = 0
        Public _Namek As String = String.Empty


    End Class
    ''' <summary>
    ''' INPut is the first member, so it is the enum's default value 0, which matches the
    ''' initializer of _SelectedItem.
    ''' </summary>
    Public Enum _Select
        INPut
        Output
    End Enum
End Class
