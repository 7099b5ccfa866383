' Fills the grid grdinfo with the fields of one base table, chosen by _Current_Tables, as pairs of
' a name and a caption. _Inialize first binds the grid to an empty table with those two columns.
' It then builds a second table, TmpTb, by asking the matching ClsTb...Data class for its columns
' and turning each into a name and a caption. The same rows feed the value list of the grid's name
' column, so each stored name can be shown by its caption. Rows whose name contains ID_Tb are then
' removed, and TmpTb becomes the grid's data source in place of the empty table.
Partial Class FrmInsertData_Base
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads _Current_Tables, so that field must be set before this is called; it alone picks which
    ''' data class supplies the fields. A value that matches no Case leaves TmpTb empty, leaves the
    ''' value list untouched, and still ends by binding the empty TmpTb to the grid. Each call
    ''' builds new tables, so calling it again replaces the grid's rows rather than adding to them.
    ''' </summary>
    Public Sub _Inialize()
        ''prepare ***datatable***
        Dim grditemssource As DataTable
        ' Holds one row per listed field. Columns.Add with only a name makes String columns, so
        ' every name and caption is stored as text. The same table serves three roles in turn:
        ' source of the value list, input to the ID_Tb filter, and final data source of the grid.
        Dim TmpTb As New DataTable("Table")
        TmpTb.Columns.Add(_Col_Name)
        TmpTb.Columns.Add(_Col_Caption)
        ''prepare grditems that feed from sametable

        ''''set Grid Items by table name
        grditemssource = New DataTable
        ' Gives the placeholder the same two column names as TmpTb, so the grid gets matching
        ' columns before any rows exist.
        grditemssource.Columns.Add(_Col_Name)
        grditemssource.Columns.Add(_Col_Caption)
        ' This binding has to come before the Select, because every branch reaches the grid's
        ' column by the name _Col_Name through RootTable.Columns. The placeholder is replaced by
        ' TmpTb at the end of the method.
        grdinfo.DataSource = grditemssource

        ' Exactly one branch runs, chosen by the current base table; there is no Case Else. Each
        ' branch instantiates its own data class, walks that object's columns, and fills TmpTb and
        ' the value list. A new base table needs its own branch here, with the same steps.
        Select Case _Current_Tables
            Case ClsGlobal._BaseTables._XCity
                ' The instance is used only to read its Columns collection. The name and caption
                ' of each field come from Shared methods of the same class, called with the
                ' column's ColumnName.
                Dim Obj As ClsTbXCityData
                Obj = New ClsTbXCityData
                ' Runs from 0 to Columns.Count - 1, so a class with three columns gives i = 0, 1,
                ' 2. A class with no columns runs no iterations, leaving TmpTb empty and the value
                ' list filled from an empty view.
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    ' NewRow gives a detached row with TmpTb's schema. It is not part of the table
                    ' until Rows.Add, so a row that fails the check below is simply dropped and
                    ' needs no cleanup.
                    TmprRow = TmpTb.NewRow
                    ' The caption is looked up from the column's own name; this is the text the
                    ' user sees in the grid's drop-down.
                    TmprRow(_Col_Caption) = ClsTbXCityData._GetStringName(Obj.Columns(i).ColumnName)
                    ' The name is looked up the same way. It becomes the value member of the value
                    ' list and is also the text the ID_Tb filter after the Select tests.
                    TmprRow(_Col_Name) = ClsTbXCityData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    ' And rather than AndAlso evaluates all four tests every time; that is
                    ' harmless here because IsNothing and IsDBNull only inspect the value. A row
                    ' is kept only when both fields are filled. Just as a name without a caption
                    ' is left out, a caption whose name is DBNull is left out as well. For
                    ' example, a column whose Get_ColumnName gives DBNull never reaches TmpTb.
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        ' Rows are appended in the order of Obj.Columns, so the drop-down lists
                        ' fields in that order. After the loop the branch fills the value list
                        ' from TmpTb.DefaultView, with _Col_Name as the stored value and
                        ' _Col_Caption as the text shown.
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            ' Repeats the _XCity steps with ClsTbXDecData.
            Case ClsGlobal._BaseTables._XDec
                Dim Obj As ClsTbXDecData
                Obj = New ClsTbXDecData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXDecData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXDecData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    ' As in the other cases, this check looks at both the name and the caption.
                    ' A field with a name but no caption is not listed.
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            ' This branch and each following one up to _XDastgah repeat the _XCity steps, changing
            ' only the data class. A change to the loop or the check therefore has to be made in
            ' every branch to keep them alike.
            Case ClsGlobal._BaseTables._XDEGREE
                Dim Obj As ClsTbXDEGREEData
                Obj = New ClsTbXDEGREEData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXDEGREEData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXDEGREEData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            ' Repeats the loop with ClsTbXEduFieldData. Its name and caption come from that
            ' class's Shared methods.
            Case ClsGlobal._BaseTables._XEduField
                Dim Obj As ClsTbXEduFieldData
                Obj = New ClsTbXEduFieldData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXEduFieldData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXEduFieldData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            Case ClsGlobal._BaseTables._XHokm
                Dim Obj As ClsTbXHokmData
                Obj = New ClsTbXHokmData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXHokmData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXHokmData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            Case ClsGlobal._BaseTables._XHokmType
                Dim Obj As ClsTbXHokmTypeData
                Obj = New ClsTbXHokmTypeData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXHokmTypeData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXHokmTypeData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            ' Same pattern with ClsTbXIncData. As in every branch, the value list is filled before
            ' the ID_Tb rows are removed after the Select.
            Case ClsGlobal._BaseTables._XInc
                Dim Obj As ClsTbXIncData
                Obj = New ClsTbXIncData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXIncData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXIncData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            Case ClsGlobal._BaseTables._XIsar
                Dim Obj As ClsTbXIsarData
                Obj = New ClsTbXIsarData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXIsarData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXIsarData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            Case ClsGlobal._BaseTables._XIsarRel
                Dim Obj As ClsTbXIsarRelData
                Obj = New ClsTbXIsarRelData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXIsarRelData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXIsarRelData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            Case ClsGlobal._BaseTables._XJOBHAMS
                Dim Obj As ClsTbXJOBHAMSData
                Obj = New ClsTbXJOBHAMSData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXJOBHAMSData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXJOBHAMSData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            ' Same pattern with ClsTbXLawData.
            Case ClsGlobal._BaseTables._XLaw
                Dim Obj As ClsTbXLawData
                Obj = New ClsTbXLawData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXLawData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXLawData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            ' _XMadrak and _XMadrakExtra are separate Case values with separate data classes. Each
            ' builds its own list from its own columns.
            Case ClsGlobal._BaseTables._XMadrak
                Dim Obj As ClsTbXMadrakData
                Obj = New ClsTbXMadrakData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXMadrakData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXMadrakData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            Case ClsGlobal._BaseTables._XMadrakExtra
                Dim Obj As ClsTbXMadrakExtraData
                Obj = New ClsTbXMadrakExtraData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXMadrakExtraData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXMadrakExtraData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            Case ClsGlobal._BaseTables._XMartial
                Dim Obj As ClsTbXMartialData
                Obj = New ClsTbXMartialData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXMartialData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXMartialData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            Case ClsGlobal._BaseTables._XMilitary
                Dim Obj As ClsTbXMilitaryData
                Obj = New ClsTbXMilitaryData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXMilitaryData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXMilitaryData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            Case ClsGlobal._BaseTables._XPost
                Dim Obj As ClsTbXPostData
                Obj = New ClsTbXPostData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXPostData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXPostData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            ' _XProv2 and _XProv are handled by different classes, ClsTbXProv2Data and
            ' ClsTbXProvData. Select Case takes the first matching branch, so if two enum members
            ' ever shared a value, only the earlier branch would run.
            Case ClsGlobal._BaseTables._XProv2
                Dim Obj As ClsTbXProv2Data
                Obj = New ClsTbXProv2Data
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXProv2Data._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXProv2Data.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            Case ClsGlobal._BaseTables._XProv
                Dim Obj As ClsTbXProvData
                Obj = New ClsTbXProvData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXProvData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXProvData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            Case ClsGlobal._BaseTables._xRasteh
                Dim Obj As ClsTbXRastehData
                Obj = New ClsTbXRastehData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXRastehData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXRastehData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            ' Same pattern with ClsTbXRESHJOBData.
            Case ClsGlobal._BaseTables._XRESHJOB
                Dim Obj As ClsTbXRESHJOBData
                Obj = New ClsTbXRESHJOBData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXRESHJOBData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXRESHJOBData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            Case ClsGlobal._BaseTables._XRotbeh
                Dim Obj As ClsTbXRotbehData
                Obj = New ClsTbXRotbehData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXRotbehData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXRotbehData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            ' Same pattern with ClsTbXSexData.
            Case ClsGlobal._BaseTables._XSex
                Dim Obj As ClsTbXSexData
                Obj = New ClsTbXSexData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXSexData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXSexData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            Case ClsGlobal._BaseTables._XSort
                Dim Obj As ClsTbXSortData
                Obj = New ClsTbXSortData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXSortData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXSortData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            ' Same pattern with ClsTbXStateData.
            Case ClsGlobal._BaseTables._XState
                Dim Obj As ClsTbXStateData
                Obj = New ClsTbXStateData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXStateData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXStateData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            Case ClsGlobal._BaseTables._XUNITS
                Dim Obj As ClsTbXUNITSData
                Obj = New ClsTbXUNITSData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXUNITSData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXUNITSData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            ' Same pattern with ClsTbXWorkStateData.
            Case ClsGlobal._BaseTables._XWorkState
                Dim Obj As ClsTbXWorkStateData
                Obj = New ClsTbXWorkStateData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXWorkStateData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXWorkStateData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            ' Same pattern with ClsTbXDastgahData. It is the last branch that uses Get_ColumnName
            ' before the _Post branch.
            Case ClsGlobal._BaseTables._XDastgah
                Dim Obj As ClsTbXDastgahData
                Obj = New ClsTbXDastgahData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbXDastgahData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbXDastgahData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            ' The caption is taken as in the other branches, but the name comes from a different
            ' method of the data class.
            Case ClsGlobal._BaseTables._Post
                Dim Obj As ClsTbPostData
                Obj = New ClsTbPostData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbPostData._GetStringName(Obj.Columns(i).ColumnName)
                    ' Here the name comes from ClsTbPostData._AddColumns rather than
                    ' Get_ColumnName. Whatever it returns is what the DBNull check, the value list
                    ' and the ID_Tb filter see for this table.
                    TmprRow(_Col_Name) = ClsTbPostData._AddColumns(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
            ' The last branch goes back to Get_ColumnName for the name. After it the Select ends,
            ' with no branch for other values.
            Case ClsGlobal._BaseTables._ReshteShoghli
                Dim Obj As ClsTbReshteShoghliData
                Obj = New ClsTbReshteShoghliData
                For i As Integer = 0 To Obj.Columns.Count - 1
                    Dim TmprRow As DataRow
                    TmprRow = TmpTb.NewRow
                    TmprRow(_Col_Caption) = ClsTbReshteShoghliData._GetStringName(Obj.Columns(i).ColumnName)
                    TmprRow(_Col_Name) = ClsTbReshteShoghliData.Get_ColumnName(Obj.Columns(i).ColumnName)
                    If Not IsNothing(TmprRow(_Col_Name)) And Not IsDBNull(TmprRow(_Col_Name)) And Not IsNothing(TmprRow(_Col_Caption)) And Not IsDBNull(TmprRow(_Col_Caption)) Then
                        TmpTb.Rows.Add(TmprRow)
                    End If
                Next
                ''set combobox items at datagrid
                Me.grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(TmpTb.DefaultView, _Col_Name, _Col_Caption)
        End Select
        ' Runs after every branch, and also when no branch matched. It works on the same TmpTb
        ' that was just used to fill the value list.
        Dim TmprView As DataView
        TmprView = New DataView
        ' A separate view over TmpTb, so its filter does not change TmpTb.DefaultView. The
        ' deletions below do change the table itself, which every view over it shares.
        TmprView.Table = TmpTb
        ' LIKE with % on both sides matches ID_Tb anywhere in the name; in DataColumn expressions
        ' only % and * are wildcards, so the underscores are matched literally. For names
        ' "ID_Tb_City" and "CityName", only the first passes. The expression spells the column as
        ' Col_Name, so it relies on _Col_Name naming a column with exactly that name.
        TmprView.RowFilter = "Col_Name Like '%ID_Tb%'"
        ' Always deletes item 0, because each deletion drops the row from the filtered view. The
        ' rows were added with Rows.Add and never accepted, so Delete removes them from the table
        ' outright. With two matches the count goes 2, 1, 0 and the loop ends; with none the body
        ' never runs.
        While TmprView.Count <> 0
            ' Once the loop ends, TmpTb holds only rows whose name lacks ID_Tb. The next step
            ' binds it to grdinfo, replacing the empty placeholder, so the grid lists just those
            ' fields.
            TmprView.Item(0).Delete()
        End While
        ''at last set new datasource
        grdinfo.DataSource = TmpTb
    End Sub
End Class
