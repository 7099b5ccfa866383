Imports System.IO
Imports System.Windows.Forms

' What a licensed start leaves behind, set up for a test: fresh Local data files beside the
' program, a Local region, a user and this machine's name. Message boxes the program shows are
' answered (OK / first button) and their texts kept in Messages.
Public Module TestEnv

    Public ReadOnly Messages As New List(Of String)
    Private WithEvents _Closer As Timer

    Public ReadOnly Property ProgramDir As String
        Get
            Return Path.GetDirectoryName(GetType(ClsGlobal).Assembly.Location)
        End Get
    End Property

    ' Empty data files, as they ship, and the state a licensed start leaves.
    Public Sub Fresh(Optional buildTables As Boolean = True)
        SqlConnectionPools()
        For Each f In {"Misarele.kdb", "MisareleTemp.kdb", "Keys.kgk", "License.kgl", "Base.kdf"}
            File.WriteAllBytes(Path.Combine(ProgramDir, f), New Byte() {})
        Next
        ClsGlobal._MyComputerName = Environment.MachineName
        ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Ostan_EdarehKol
        ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.None
        ClsDataBase._GetCurrent_DataBase()
        ClsGlobal._CurrentUser = 1
        Messages.Clear()
        StartAnswering()
        If buildTables Then Assert.True(FrmLog._UpdateDataBase(True), "the database update failed: " & String.Join(" | ", Messages))
    End Sub

    Private Sub SqlConnectionPools()
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    ' Answers every message box and question the program shows while a test runs.
    Public Sub StartAnswering()
        If _Closer Is Nothing Then
            _Closer = New Timer With {.Interval = 50}
        End If
        _Closer.Start()
    End Sub

    Private Sub _Closer_Tick(sender As Object, e As EventArgs) Handles _Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                ' The message box draws its text itself: its string fields hold it.
                Messages.Add(String.Join(" ", f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                    Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(f))) & " " & f.Text)
                Dim b = f.Controls.OfType(Of Button).OrderBy(Function(x) x.TabIndex).FirstOrDefault()
                If b IsNot Nothing Then b.PerformClick() Else f.Close()
            End If
        Next
    End Sub

    ' A user of the current software with the given permission rows (software 4), signed in.
    Public Sub SignIn(ParamArray perms() As Integer)
        ClsGlobal._CurrentUser = New ClsTbUserAccess()._Insert(New ClsTbUserData.InfoTable With {._Namek = "clerk", ._Pass = "p", ._ID_Group = ClsGlobal._Current_Software})
        For Each p In perms
            Call New ClsTbUserPermissionAccess()._Insert(New ClsTbUserPermissionData.InfoTable With {._ID_TbUser = ClsGlobal._CurrentUser, ._Software = 4, ._TypePermission = p})
        Next
    End Sub

    ' The main window as a licensed start opens it: the region stored, the log-in and licence
    ' check passed (_objLoad).
    Friend Function OpenMain() As FrmMain
        Dim p As New ClsParameter.InfoTable
        p._Type_TbPara = 36
        p._Id_TbMantaghe = CInt(ClsGlobal._CurrentMantaghe)
        p._Value_TbPara = CInt(ClsGlobal._CurrentMantaghe)
        Call New ClsParameterAccess()._Insert(p, ClsGlobal._TypeDataBase.None, "")
        Dim f As New FrmMain
        f._objLoad = True
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' Clicks a command of the main window, opened as a licensed start opens it, and closes it.
    Friend Sub ClickMain(button As String)
        Dim f = OpenMain()
        Try
            Click(f, button)
        Finally
            f.Close()
        End Try
    End Sub

    ' Two persons (11111111, 22222222) registered with what the retirement forms read.
    Public Function TwoPersons() As List(Of Long)
        Return {"11111111", "22222222"}.Select(Function(c) New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = c, ._Name = "Ali", ._Family = "Rezaei" & c.Substring(0, 1), ._NFather = "Reza",
            ._Jensiat = "1", ._DtBorn = "1340/01/01", ._CMeli = c & "00", ._ShSh = "12", ._dtEstekhdam = "1370/01/01"})).ToList()
    End Function

    ' Fresh data, licensed to the end of 1404, a clerk of every retirement permission, and the
    ' two persons (their ids).
    Public Function RetirementClerk() As List(Of Long)
        Fresh()
        ClsGlobal._Date_Max = 14041229
        ClsGlobal._Date_Max_For_Edition = 14041229
        ClsGlobal._End_Date_License = 14041229
        SignIn([Enum].GetValues(GetType(ClsGlobal._Permission_Bazneshastegi)).Cast(Of Integer).Distinct().ToArray())
        Return TwoPersons()
    End Function

    ' Fresh data, region _Setad_MadaresGhir, licensed to the end of 1404, a clerk who drafts
    ' decrees (permission 108).
    Public Sub DecreeClerk()
        Fresh()
        ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Setad_MadaresGhir
        ClsGlobal._Date_Max = 14041229
        ClsGlobal._Date_Max_For_Edition = 14041229
        ClsGlobal._End_Date_License = 14041229
        SignIn(108)
    End Sub

    ' The window the user works on: the top visible modal one, message boxes aside.
    Public Function TopModal() As Form
        Return Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible AndAlso x.Modal AndAlso x.GetType().Name <> "MessageBoxForm")
    End Function

    ' Runs click; the first visible form T it opens (once the messages shown while it opens are
    ' answered) is handed to act, which must close it. True if T showed.
    Public Function Opens(Of T As Form)(click As Action, act As Action(Of T)) As Boolean
        Dim seen = False
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing OrElse seen OrElse Application.OpenForms.Cast(Of Form).Any(Function(x) x.GetType().Name = "MessageBoxForm") Then Return
                                seen = True
                                tm.Stop()
                                act(f)
                            End Sub
        tm.Start()
        click()
        tm.Stop()
        Return seen
    End Function

    ' The same for a command of the main window.
    Public Function Opens(Of T As Form)(m As Form, button As String, act As Action(Of T)) As Boolean
        Return Opens(Sub() Click(m, button), act)
    End Function

    ' Clicks a ribbon or menu command of a form as the user does: its tool strip item.
    Public Sub Click(f As Form, name As String)
        Dim item = FindItem(f.Controls, name)
        Assert.True(item IsNot Nothing, "no command " & name)
        item.PerformClick()
        Application.DoEvents()
    End Sub

    Private Function FindItem(cs As Control.ControlCollection, name As String) As ToolStripItem
        For Each c As Control In cs
            Dim ts = TryCast(c, ToolStrip)
            If ts IsNot Nothing Then
                Dim i = FindIn(ts.Items, name)
                If i IsNot Nothing Then Return i
            End If
            Dim r = FindItem(c.Controls, name)
            If r IsNot Nothing Then Return r
        Next
        Return Nothing
    End Function

    Private Function FindIn(items As ToolStripItemCollection, name As String) As ToolStripItem
        For Each i As ToolStripItem In items
            If i.Name = name Then Return i
            Dim dd = TryCast(i, ToolStripDropDownItem)
            If dd IsNot Nothing Then
                Dim r = FindIn(dd.DropDownItems, name)
                If r IsNot Nothing Then Return r
            End If
        Next
        Return Nothing
    End Function

    ' Rows of a table of the Local database, read through the program's own ClsDataBase.
    Public Function Rows(sql As String, Optional db As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.Local) As DataTable
        Dim d As New ClsDataBase
        d._StrSql = sql
        Dim t As New DataTable
        d._ReadData(t, db, "", False)
        Return t
    End Function
End Module
