''' <summary>
''' A Windows form that lists permission domain records in a grid, filtered by a value picked in a
''' combo box. The constructor fills the combo from the _Faraiand domain, and each change of its
''' selected value rebinds the grid to the matching permission domain. _TypeForm must be set before
''' the form loads, because the Load handler reads it to relabel or hide the OK button. In Selection
''' mode, OK closes the form with DialogResult.OK only when the current row has a non-null
''' Id_Domain.
''' </summary>
Public Class FrmDefinePermissoin
    Public Enum Type
        Selection = 1
        Manage = 2
        View = 3
    End Enum
    ''' <summary>
    ''' With the default Manage value, _Inialize leaves both buttons unchanged and clicking OK has
    ''' no effect.
    ''' </summary>
    Public _TypeForm As Type = Type.Manage
#Region "Methods"
    Public Sub _loadData()
        ' Replaces whatever the combo handler bound with the full permission list.
        Me.GrdInfo.DataSource = New ClsDomain(ClsGlobal._Enum._AllPermission, False)
    End Sub
    Public Sub _Inialize()
        ' A nonzero current software makes the combo read-only and sets its text from that value.
        If ClsGlobal._Current_Software <> 0 Then
            Me.CmbFaraiand.ReadOnly = True
            Me.CmbFaraiand.Text = ClsGlobal.GetString_Faraiand(ClsGlobal._Current_Software)
        End If

        If _TypeForm = Type.Selection Then
            BtnOk.Text = "انتخاب"
        ElseIf _TypeForm = Type.View Then
            Me.BtnOk.Visible = False
            Me.BtnCancel.Text = "بستن پنجره"
        End If

    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim domain As New ClsDomain(ClsGlobal._Enum._Faraiand, False)

        Me.CmbFaraiand.DataSource = domain
        Me.CmbFaraiand.DisplayMember = "Name_Domain"
        ' Once ValueMember is set, SelectedValue yields Id_Domain, which the change handler
        ' compares against 4, 1 and 2.
        Me.CmbFaraiand.ValueMember = "Id_Domain"

    End Sub
#End Region

#Region "Events"

    Private Sub FrmDefinePermissoin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me._Inialize()

    End Sub
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        If _TypeForm = FrmDefinePermissoin.Type.Selection Then
            If Not IsDBNull(GrdInfo.CurrentRow) AndAlso GrdInfo.CurrentRow IsNot Nothing Then
                If Not IsDBNull(GrdInfo.CurrentRow.Cells("Id_Domain").Value) Then
                    ' When the form is shown modally, setting DialogResult closes it; otherwise it
                    ' stays open.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            End If
        End If
    End Sub

    Private Sub CmbFaraiand_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbFaraiand.SelectedValueChanged
        ' For example, a selected value of 2 binds the grid to _Permission_HoghoghoMazaya.
        If Not IsDBNull(CmbFaraiand.SelectedValue) And Not IsNothing(CmbFaraiand.SelectedValue) Then
            Dim domain As ClsDomain = Nothing
            ' Values other than 4, 1 and 2 fall through, leaving the grid with no data source.
            Select Case CmbFaraiand.SelectedValue
                Case 4
                    domain = New ClsDomain(ClsGlobal._Enum._Permission_Bazneshastegi, False)
                Case 1
                    domain = New ClsDomain(ClsGlobal._Enum._Permission_Tashvighat, False)
                Case 2
                    domain = New ClsDomain(ClsGlobal._Enum._Permission_HoghoghoMazaya, False)

            End Select

            GrdInfo.DataSource = domain
        End If
    End Sub

#End Region

End Class
