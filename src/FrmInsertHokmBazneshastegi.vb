''' <summary>
''' A selection dialog that lists the confirmed retirement ruling rows for the person whose id the
''' caller stores in _Nserial before showing it. On load, the grid is filled from a search keyed on
''' that id. OK closes the dialog with DialogResult.OK only when the grid has a current row, so the
''' caller can then read the chosen row from GrdInfo. _Intialize maps the grid's rank and talent
''' columns to display names from domain tables.
''' </summary>
Public Class FrmInsertHokmBazneshastegi
    Public _Nserial As Long
    Public _Type As _Action = FrmInsertHokmBazneshastegi._Action.View
    Public objClsTbItemHokmBazneshastegiConfirmedData As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data
    Public _dtEnd As String = String.Empty
    Private _Name_Family As String = String.Empty
    Private _Code As String = String.Empty
    Public info As New ClsHokm.InfoTable
    ''' <summary>
    ''' Returns True unconditionally, so only the current-row test in BtnOk_Click can block closing.
    ''' </summary>
    Public Function _Validation() As Boolean
        Dim i As Integer = 0
        Return True
    End Function
    Public Sub _Intialize()
        Dim objclsDomain As New ClsDomain(ClsGlobal._Enum._Rotbe, False)
        ' The domain's Id_Domain values are shown through Name_Domain, so the grid displays names
        ' while keeping ids.
        Me.GrdInfo.RootTable.Columns("RotbehShoghli").ValueList.PopulateValueList(objclsDomain.DefaultView, "Id_Domain", "Name_Domain")
        Dim objclsDomain2 As New ClsDomain(ClsGlobal._Enum._Estedad, False)
        Me.GrdInfo.RootTable.Columns("PerfectTalent").ValueList.PopulateValueList(objclsDomain2.DefaultView, "Id_Domain", "Name_Domain")
    End Sub



    Private Sub FrmInsertMosavabe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim searchInfo As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
        searchInfo._ID_TbPrs = Me._Nserial
        ' Network and local SQL Express databases search with TypeDataBase.None; every other
        ' database type searches FromTemp.
        Me.GrdInfo.DataSource = New ClsTbHokmBazneshastegiConfirmedAccess()._Search(searchInfo, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), "")
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        ' Without a current row the dialog stays open and no result is set.
        If _Validation() And Not IsDBNull(Me.GrdInfo.CurrentRow) And Not IsNothing(Me.GrdInfo.CurrentRow) Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub GrdInfo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfo.DoubleClick
        If Not IsNothing(Me.GrdInfo.CurrentRow) And Not IsDBNull(Me.GrdInfo.CurrentRow) Then
        End If
    End Sub
    Public Enum _Action
        View = 1
        Insert = 2
        EDIT = 3
        DELETE = 4
        Ok = 5

    End Enum
End Class
