' Maps the physical table Tb30, whose columns are numbered Col274 to Col285, to readable names.
' _BuildTable creates a DataTable with those readable names, _GetSqlCommand emits a select list
' aliasing each numbered column to the same name, and InfoTable holds one row as typed fields. The
' aliases and the DataTable columns must stay identical, so a new field needs a _Col constant, a
' Columns.Add call and a select-list entry together.
Imports System.Data
Public Class ClsTbErgaTransferData
    Inherits DataTable
    Public Const _Tablesname As String = "Tb30"
    Public Const _ID_TbErgaTransfer As String = "ID_TbErgaTransfer"
    Public Const _dt As String = "dt"
    Public Const _Status_TbErgaTransfer As String = "Status_TbErgaTransfer"
    Public Const _Id_TbPrsEnteghal As String = "Id_TbPrsEnteghal"
    Public Const _Id_User As String = "Id_User"
    Public Const _ID_UserErga As String = "ID_UserErga"
    Public Const _paraf_TbErgaTransfer As String = "paraf_TbErgaTransfer"
    Public Const _ID_TbErgaTransfer_Erga As String = "ID_TbErgaTransfer_erga"
    Public Const _GorohTadrisErga As String = "GorohTadrisErga"
    Public Const _DorehTasiliErga As String = "DorehTasiliErga"
    Public Const _PostErga As String = "PostErga"
    Public Const _MantagheErga As String = "MantagheErga"

    ''' <summary>
    ''' These are the physical column names in Tb30, each paired with the alias constant of the same
    ''' suffix above; for example, Col276 is emitted as Status_TbErgaTransfer.
    ''' </summary>
    Public Const _Col_ID_TbErgaTransfer = "Col274"

    Public Const _Col_dt = "Col275"

    Public Const _Col_Status = "Col276"

    Public Const _Col_Id_TbPrsEnteghal = "Col277"

    Public Const _Col_Id_User = "Col278"

    Public Const _Col_ID_UserErga = "Col279"

    Public Const _Col_paraf_TbErgaTransfer = "Col280"

    Public Const _Col_ID_TbErgaTransfer_Erga = "Col281"

    Public Const _Col_GorohTadrisErga = "Col282"

    Public Const _Col_DorehTasiliErga = "Col283"

    Public Const _Col_PostErga = "Col284"

    Public Const _Col_MantagheErga = "Col285"

    ''' <summary>
    ''' Adds all twelve columns without a type, so they hold String by default, and their order here
    ''' differs from the select-list order. Runs from the constructor, and a second call throws
    ''' DuplicateNameException.
    ''' </summary>
    Public Sub _BuildTable()

        TableName = _Tablesname

        Columns.Add(_dt)
        Columns.Add(_Id_TbPrsEnteghal)
        Columns.Add(_ID_TbErgaTransfer)
        Columns.Add(_Status_TbErgaTransfer)
        Columns.Add(_Id_User)
        Columns.Add(_ID_UserErga)
        Columns.Add(_paraf_TbErgaTransfer)
        Columns.Add(_ID_TbErgaTransfer_Erga)
        Columns.Add(_GorohTadrisErga)
        Columns.Add(_DorehTasiliErga)
        Columns.Add(_PostErga)
        Columns.Add(_MantagheErga)


    End Sub
    ''' <summary>
    ''' Builds a comma-separated list with no SELECT or FROM, one "Tb30.ColNNN as Name" item per
    ''' column, for example "Tb30.Col275 as dt,". The status column comes last, so it carries no
    ''' trailing comma.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim str As String = String.Empty
        str += _Tablesname & "." & _Col_dt & " as " & _dt & ","
        str += _Tablesname & "." & _Col_Id_TbPrsEnteghal & " as " & _Id_TbPrsEnteghal & ","
        str += _Tablesname & "." & _Col_ID_TbErgaTransfer & " as " & _ID_TbErgaTransfer & ","
        str += _Tablesname & "." & _Col_Id_User & " as " & _Id_User & ","
        str += _Tablesname & "." & _Col_ID_UserErga & " as " & _ID_UserErga & ","
        str += _Tablesname & "." & _Col_paraf_TbErgaTransfer & " as " & _paraf_TbErgaTransfer & ","
        str += _Tablesname & "." & _Col_ID_TbErgaTransfer_Erga & " as " & _ID_TbErgaTransfer_Erga & ","
        str += _Tablesname & "." & _Col_GorohTadrisErga & " as " & _GorohTadrisErga & ","
        str += _Tablesname & "." & _Col_DorehTasiliErga & " as " & _DorehTasiliErga & ","
        str += _Tablesname & "." & _Col_PostErga & " as " & _PostErga & ","
        str += _Tablesname & "." & _Col_MantagheErga & " as " & _MantagheErga & ","
        str += _Tablesname & "." & _Col_Status & " as " & _Status_TbErgaTransfer


        Return str
    End Function

    Public Sub New()
        MyBase.New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Holds one row's values: ids default to 0, dt and paraf default to empty strings, and dt is
    ''' kept as text rather than as a date.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbErgaTransfer As Long = 0

        Public _dt As String = String.Empty

        Public _Status As ClsGlobal._Options

        Public _Id_TbPrsEnteghal As Long = 0

        Public _Id_User As Long = 0

        Public _ID_UserErga As Long = 0

        Public _paraf_TbErgaTransfer As String = String.Empty

        Public _ID_TbErgaTransfer_Erga As Long = 0

        Public _GorohTadrisErga As Integer = 0

        Public _DorehTasiliErga As Integer = 0

        Public _PostErga As Integer = 0

        Public _MantagheErga As Integer = 0

    End Class
End Class
