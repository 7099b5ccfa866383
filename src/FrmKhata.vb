''' <summary>
''' Shows a grid of messages and lets the user continue past it. On load, the Type column's value
''' list is filled from the alert domain, so stored Id_Domain values display as Name_Domain text.
''' Continue closes the form; when rows must be selectable, it returns OK only if a row is current.
''' </summary>
Public Class FrmKhata
#Region "Declaration"
    '///////////////////////////////// Properties Class \\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\
#Region "Properties Class"
    '*************************** Key Parameter Class ***************************

    Public Const _Type As String = "Type"
    Public Const _Msg As String = "Msg"
    Public Const _Field As String = "Field"
    Public Const _Radif As String = "Radif"
#End Region
#End Region
    ''' <summary>
    ''' When True, Continue closes the form only while the grid has a current row.
    ''' </summary>
    Public _Selectable_Grdinfo_Row As Boolean = False

    '///////////////////////////////// Initialize Class \\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\
#Region "Initialize Class"
    Public Sub _Intialize()
        Dim domain As New ClsDomain(ClsGlobal._Enum._Alert, False)
        Grdinfo.RootTable.Columns(_Type).ValueList.PopulateValueList(domain.DefaultView, "Id_Domain", "Name_Domain")
    End Sub

#End Region

    Private Sub FrmKhata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        _Intialize()
    End Sub

    Private Sub BtnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnContinue.Click
        If _Selectable_Grdinfo_Row = True Then
            ' With no current row the click does nothing and the form stays open.
            If (IsDBNull(Grdinfo.CurrentRow) = False) And (IsNothing(Grdinfo.CurrentRow) = False) Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Else
            ' Returns whatever DialogResult the button carries.
            Me.DialogResult = BtnContinue.DialogResult
            Me.Close()
        End If
    End Sub
End Class
