' Stand-in for Janus GridEX (not the vendor's code): the grid, a UserControl holding a DataGridView in virtual mode.
' The rows of the DataSource (DataTable, DataView, typed tables, lists) are kept in Items, filtered by the filter
' row and RootTable.FilterCondition, and shown, edited, added, deleted and checked through the DataGridView.
' Layout strings and visual settings are kept and ignored.
Imports System.ComponentModel
Imports System.Linq

Namespace Janus.Windows.GridEX

    Public Class GridEX
        Inherits UserControl
        Implements ISupportInitialize

        Friend Const SelKey As String = "ColSelect"
        Private Shared ReadOnly NewMark As New Object

        Private WithEvents Dgv As New DataGridView
        Private WithEvents Flt As New DataGridView
        Private WithEvents _bl As IBindingList
        Private _root As GridEXTable
        Private _src As Object
        Private _list As IList
        Private _fields As New Dictionary(Of String, DataColumnInfo)(StringComparer.OrdinalIgnoreCase)
        ''' <summary>The records shown, in order (DataRow for table data, else the list object).</summary>
        Friend Items As New List(Of Object)
        Friend Checked As New Dictionary(Of Object, Boolean)
        Private _unbound As New Dictionary(Of Object, Dictionary(Of String, Object))
        Private _newVals As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Private _fvals As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private _rowCond As GridEXFilterCondition
        Private _condSet As Boolean
        Private _cur As Integer = -1
        Private _last As Object
        Private _dirty As Object
        Private _sortCol As GridEXColumn
        Private _sortDesc As Boolean
        Private _stale, _colsDirty, _later, _pending, _inSync As Boolean
        Private _evt, _hold As Integer
        Friend Bound As Boolean

        Private Class DataColumnInfo
            Public Name As String
            Public Type As Type
            Public Caption As String
        End Class

        Public Sub New()
            _root = New GridEXTable(Me)
            For Each d In New DataGridView() {Dgv, Flt}
                d.Dock = DockStyle.Fill
                d.VirtualMode = True
                d.AllowUserToAddRows = False
                d.AllowUserToDeleteRows = False
                d.AllowUserToResizeRows = False
                d.MultiSelect = False
                d.RowHeadersWidth = 24
                d.BackgroundColor = SystemColors.Window
            Next
            Dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Dgv.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            Flt.Dock = DockStyle.Top
            Flt.ColumnHeadersVisible = False
            Flt.ScrollBars = System.Windows.Forms.ScrollBars.None
            Flt.EditMode = DataGridViewEditMode.EditOnEnter
            Flt.Height = Flt.RowTemplate.Height + 3
            Flt.DefaultCellStyle.SelectionBackColor = SystemColors.Window
            Flt.DefaultCellStyle.SelectionForeColor = SystemColors.WindowText
            Flt.Visible = False
            Controls.Add(Dgv)
            Controls.Add(Flt)
            Dim sel = _root.Columns(SelKey)
        End Sub

#Region "Settings (visual ones are kept and ignored)"
        Public Property DesignTimeLayout As GridEXLayout
        Public Property GroupByBoxVisible As Boolean
        Public Property VisualStyle As VisualStyle
        Public Property AlternatingColors As Boolean
        Public Property TableHeaders As InheritableBoolean
        Public Property HideSelection As HideSelection
        Public Property UpdateMode As UpdateMode
        Public Property AllowColumnDrag As Boolean
        Public Property RowCheckStateBehavior As RowCheckStateBehavior
        Public Property AllowCardSizing As Boolean
        Public Property RowHeaderContent As RowHeaderContent
        Public Property UseCompatibleTextRendering As Boolean
        Public Property TableSpacing As Integer
        Public Property DynamicFiltering As Boolean
        Public Property RepeatHeaders As InheritableBoolean
        Public Property UpdateOnLeave As Boolean = True
        Public Property ColumnAutoSizeMode As ColumnAutoSizeMode
        Public Property EmptyRows As Boolean
        Public Property FilterRowUpdateMode As FilterRowUpdateMode
        Public Property ScrollBars As ScrollBars
        Public Property BuiltInTextsData As String
        Public Property DefaultFilterRowComparison As FilterConditionOperator
        Public Property FilterRowUpdateDelay As Integer
        Public Property NewRowPosition As NewRowPosition
        Public Property RecordNavigator As Boolean
        Public Property AutomaticSort As Boolean = True
        Public ReadOnly Property FilterRowFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property TotalRowFormatStyle As New GridEXFormatStyle

        Public Property AutoEdit As Boolean
            Get
                Return Dgv.EditMode = DataGridViewEditMode.EditOnEnter
            End Get
            Set(value As Boolean)
                Dgv.EditMode = If(value, DataGridViewEditMode.EditOnEnter, DataGridViewEditMode.EditOnKeystrokeOrF2)
            End Set
        End Property

        Private _autoResize As Boolean
        Public Property ColumnAutoResize As Boolean
            Get
                Return _autoResize
            End Get
            Set(value As Boolean)
                _autoResize = value
                ColsChanged()
            End Set
        End Property

        Private _rowHeaders As InheritableBoolean = InheritableBoolean.Default
        Public Property RowHeaders As InheritableBoolean
            Get
                Return _rowHeaders
            End Get
            Set(value As InheritableBoolean)
                _rowHeaders = value
                Dgv.RowHeadersVisible = value <> InheritableBoolean.False
                Flt.RowHeadersVisible = Dgv.RowHeadersVisible
            End Set
        End Property

        Private _allowEdit As InheritableBoolean = InheritableBoolean.Default
        Public Property AllowEdit As InheritableBoolean
            Get
                Return _allowEdit
            End Get
            Set(value As InheritableBoolean)
                _allowEdit = value
                ColsChanged()
            End Set
        End Property

        Private _allowAdd As InheritableBoolean = InheritableBoolean.Default
        Public Property AllowAddNew As InheritableBoolean
            Get
                Return _allowAdd
            End Get
            Set(value As InheritableBoolean)
                _allowAdd = value
                ColsChanged()
            End Set
        End Property

        Public Property AllowDelete As InheritableBoolean = InheritableBoolean.Default

        Private _total As InheritableBoolean = InheritableBoolean.Default
        Public Property TotalRow As InheritableBoolean
            Get
                Return _total
            End Get
            Set(value As InheritableBoolean)
                _total = value
                Later()
            End Set
        End Property

        Private _filterMode As FilterMode
        Public Property FilterMode As FilterMode
            Get
                Return _filterMode
            End Get
            Set(value As FilterMode)
                _filterMode = value
                Flt.Visible = value = FilterMode.Automatic
            End Set
        End Property

        Private Shared Function Eff(t As InheritableBoolean, g As InheritableBoolean, dflt As Boolean) As Boolean
            If t = InheritableBoolean.Default Then t = g
            If t = InheritableBoolean.Default Then Return dflt
            Return t = InheritableBoolean.True
        End Function

        Private ReadOnly Property EditOn As Boolean
            Get
                Return Eff(_root.AllowEdit, _allowEdit, True)
            End Get
        End Property

        Private ReadOnly Property AddOn As Boolean
            Get
                Return Eff(_root.AllowAddNew, _allowAdd, False) AndAlso (TypeOf _list Is DataView OrElse (_bl IsNot Nothing AndAlso _bl.AllowNew))
            End Get
        End Property

        Private ReadOnly Property DeleteOn As Boolean
            Get
                Return Eff(_root.AllowDelete, AllowDelete, False)
            End Get
        End Property

        Private ReadOnly Property TotalOn As Boolean
            Get
                Return _total = InheritableBoolean.True
            End Get
        End Property

        Private Function Editable(c As GridEXColumn, isNew As Boolean) As Boolean
            If c.Selector Then Return True
            If c.EditType = EditType.NoEdit Then Return False
            If isNew Then Return AddOn
            Return EditOn
        End Function
#End Region

#Region "Data"
        Public ReadOnly Property RootTable As GridEXTable
            Get
                Return _root
            End Get
        End Property

        Public ReadOnly Property CurrentTable As GridEXTable
            Get
                Return _root
            End Get
        End Property

        Public ReadOnly Property Tables As GridEXTableCollection
            Get
                Return New GridEXTableCollection(_root)
            End Get
        End Property

        ''' <summary>DataTable, DataView, DataSet (first table), IListSource or list. Setting it re-reads the rows.</summary>
        Public Property DataSource As Object
            Get
                Return _src
            End Get
            Set(value As Object)
                _src = value
                _list = ResolveList(value)
                _bl = TryCast(_list, IBindingList)
                If value IsNot Nothing Then Bound = True
                LoadFields()
                Checked.Clear()
                _unbound.Clear()
                _newVals.Clear()
                _dirty = Nothing
                Rebind()
                _cur = 0
                Reload(False)
                Later()
                NotifySel()
            End Set
        End Property

        Friend Shared Function ResolveList(v As Object) As IList
            If v Is Nothing Then Return Nothing
            If TypeOf v Is DataTable Then Return DirectCast(v, DataTable).DefaultView
            Dim ds = TryCast(v, DataSet)
            If ds IsNot Nothing Then Return If(ds.Tables.Count > 0, ds.Tables(0).DefaultView, Nothing)
            If TypeOf v Is IList Then Return DirectCast(v, IList)
            If TypeOf v Is IListSource Then Return DirectCast(v, IListSource).GetList()
            Dim l As New ArrayList
            If TypeOf v Is IEnumerable Then
                For Each o In DirectCast(v, IEnumerable)
                    l.Add(o)
                Next
            End If
            Return l
        End Function

        Friend Shared Function ListOf(v As Object) As IEnumerable
            Dim l = ResolveList(v)
            If l Is Nothing Then Return New Object() {}
            Return l
        End Function

        Friend Shared Function FieldOf(item As Object, name As String) As Object
            If item Is Nothing OrElse name Is Nothing Then Return Nothing
            If TypeOf item Is DataRowView Then item = DirectCast(item, DataRowView).Row
            Dim r = TryCast(item, DataRow)
            If r IsNot Nothing Then
                If Not r.Table.Columns.Contains(name) Then Return Nothing
                Try
                    If r.RowState = DataRowState.Deleted Then Return r(name, DataRowVersion.Original)
                    Return r(name)
                Catch ex As Exception
                    Return DBNull.Value
                End Try
            End If
            Dim p = TypeDescriptor.GetProperties(item).Find(name, True)
            If p Is Nothing Then Return Nothing
            Return p.GetValue(item)
        End Function

        Private Shared Function IsNum(v As Object) As Boolean
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function

        Friend Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing OrElse TypeOf a Is DBNull OrElse TypeOf b Is DBNull Then Return Object.Equals(a, b)
            If (IsNum(a) OrElse TypeOf a Is Boolean) AndAlso (IsNum(b) OrElse TypeOf b Is Boolean) Then
                Try
                    Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
                Catch ex As OverflowException
                    Return Convert.ToDouble(a) = Convert.ToDouble(b)
                End Try
            End If
            Return a.Equals(b) OrElse String.Equals(Convert.ToString(a), Convert.ToString(b))
        End Function

        Private Sub LoadFields()
            _fields.Clear()
            Dim dv = TryCast(_list, DataView)
            If dv IsNot Nothing Then
                For Each dc As DataColumn In dv.Table.Columns
                    _fields(dc.ColumnName) = New DataColumnInfo With {.Name = dc.ColumnName, .Type = dc.DataType, .Caption = dc.Caption}
                Next
            ElseIf _list IsNot Nothing Then
                For Each p As PropertyDescriptor In ListBindingHelper.GetListItemProperties(_list)
                    _fields(p.Name) = New DataColumnInfo With {.Name = p.Name, .Type = p.PropertyType, .Caption = p.DisplayName}
                Next
            End If
        End Sub

        ''' <summary>Matches the columns to the data's fields and adds a column for every field no column shows.</summary>
        Friend Sub Rebind()
            If Not Bound Then
                ColsChanged()
                Return
            End If
            Dim used As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)
            Dim gone As New List(Of GridEXColumn)
            Dim byCode = False
            For Each c In _root.Columns.List
                If c.ByCode Then byCode = True
                If c.Selector Then Continue For
                Dim f As DataColumnInfo = Nothing
                If _fields.TryGetValue(c.Member, f) Then
                    If c.ByName AndAlso Not c.VisibleSet AndAlso Not c.Visible Then c.Visible = True : c.VisibleSet = False
                    c.Fld = f.Name
                    c.FldType = f.Type
                    used(f.Name) = True
                ElseIf c.FromData Then
                    gone.Add(c)
                Else
                    c.Fld = Nothing
                    c.FldType = Nothing
                    If c.ByName AndAlso Not c.VisibleSet Then c.Visible = False : c.VisibleSet = False
                End If
            Next
            For Each c In gone
                _root.Columns.List.Remove(c)
                c.Table = Nothing
            Next
            For Each f In _fields.Values
                If used.ContainsKey(f.Name) Then Continue For
                Dim c As New GridEXColumn(f.Name, ColumnType.Text, EditType.Default)
                c.Caption = f.Caption
                c.FromData = True
                c.Fld = f.Name
                c.FldType = f.Type
                If byCode Then c.Visible = False
                c.VisibleSet = False
                _root.Columns.Insert(c)
            Next
            ColsChanged()
        End Sub

        Friend Sub FilterSet()
            _condSet = True
            Reload(True)
            Later()
            NotifySel()
        End Sub

        Private Function PassFilter(item As Object) As Boolean
            If _root.FilterCondition IsNot Nothing AndAlso Not _root.FilterCondition.Eval(Me, item) Then Return False
            Return _rowCond Is Nothing OrElse _rowCond.Eval(Me, item)
        End Function

        Private Shared Function Norm(s As String) As String
            If s Is Nothing Then Return ""
            Return s.Replace(ChrW(&H64A), ChrW(&H6CC)).Replace(ChrW(&H643), ChrW(&H6A9)).ToLowerInvariant()
        End Function

        Friend Function Match(item As Object, c As GridEXColumn, op As ConditionOperator, v As Object) As Boolean
            Dim p = Norm(If(v Is Nothing OrElse TypeOf v Is DBNull, "", Convert.ToString(v)))
            Dim raw = GetVal(item, c)
            Return Like1(Norm(TextOf(c, raw)), op, p) OrElse Like1(Norm(If(raw Is Nothing OrElse TypeOf raw Is DBNull, "", Convert.ToString(raw))), op, p)
        End Function

        Private Shared Function Like1(s As String, op As ConditionOperator, p As String) As Boolean
            Select Case op
                Case ConditionOperator.BeginsWith
                    Return s.StartsWith(p)
                Case ConditionOperator.Like
                    If p.IndexOfAny("%*?_".ToCharArray()) >= 0 Then Return s Like p.Replace("%", "*").Replace("_", "?")
            End Select
            Return s.Contains(p)
        End Function

        Private Sub Fresh()
            If _stale AndAlso _hold = 0 Then Reload(True)
        End Sub

        ''' <summary>Re-reads the rows from the source, filters and sorts them; keeps the current record when it can.</summary>
        Private Sub Reload(keep As Boolean)
            Dim curItem = If(keep AndAlso _cur >= 0 AndAlso _cur < Items.Count, Items(_cur), Nothing)
            Dim l As New List(Of Object)
            If _list IsNot Nothing Then
                For Each o In _list
                    If TypeOf o Is DataRowView Then o = DirectCast(o, DataRowView).Row
                    If PassFilter(o) Then l.Add(o)
                Next
            End If
            If _sortCol IsNot Nothing Then
                Dim c = _sortCol
                Dim keys = l.Select(Function(o, i) New KeyValuePair(Of Object, Integer)(If(c.ValueList.Count > 0, TextOf(c, GetVal(o, c)), GetVal(o, c)), i)).ToArray()
                Dim objs = l.ToArray()
                Array.Sort(keys, objs, New KeyCmp(_sortDesc))
                l = objs.ToList()
            End If
            Items = l
            _stale = False
            If curItem IsNot Nothing Then
                Dim i = Items.IndexOf(curItem)
                If i >= 0 Then _cur = i
            End If
            Dim max = If(AddOn, Items.Count, Items.Count - 1)
            If _cur > max Then _cur = max
            If _cur < 0 AndAlso max >= 0 Then _cur = 0
        End Sub

        Private Class KeyCmp
            Implements IComparer(Of KeyValuePair(Of Object, Integer))
            Private _desc As Boolean
            Sub New(desc As Boolean)
                _desc = desc
            End Sub
            Public Function Compare(a As KeyValuePair(Of Object, Integer), b As KeyValuePair(Of Object, Integer)) As Integer Implements IComparer(Of KeyValuePair(Of Object, Integer)).Compare
                Dim r = Cmp(a.Key, b.Key)
                If _desc Then r = -r
                If r = 0 Then r = a.Value.CompareTo(b.Value)
                Return r
            End Function
            Private Shared Function Cmp(x As Object, y As Object) As Integer
                Dim nx = x Is Nothing OrElse TypeOf x Is DBNull, ny = y Is Nothing OrElse TypeOf y Is DBNull
                If nx OrElse ny Then Return If(nx, If(ny, 0, -1), 1)
                If x.GetType() Is y.GetType() AndAlso TypeOf x Is IComparable Then Return DirectCast(x, IComparable).CompareTo(y)
                Return String.Compare(Convert.ToString(x), Convert.ToString(y), StringComparison.CurrentCultureIgnoreCase)
            End Function
        End Class

        Private Sub _bl_ListChanged(sender As Object, e As ListChangedEventArgs) Handles _bl.ListChanged
            Select Case e.ListChangedType
                Case ListChangedType.ItemChanged
                    If _sortCol Is Nothing AndAlso _rowCond Is Nothing AndAlso _root.FilterCondition Is Nothing Then
                        Redraw()
                        Return
                    End If
                Case ListChangedType.PropertyDescriptorAdded, ListChangedType.PropertyDescriptorChanged, ListChangedType.PropertyDescriptorDeleted
                    LoadFields()
                    Rebind()
            End Select
            _stale = True
            Later()
        End Sub

        Friend Function GetVal(item As Object, c As GridEXColumn) As Object
            If item Is Nothing OrElse c Is Nothing Then Return Nothing
            If c.Selector Then Return Checked.ContainsKey(item)
            If c.Fld IsNot Nothing Then Return FieldOf(item, c.Fld)
            Dim d As Dictionary(Of String, Object) = Nothing
            Dim v As Object = Nothing
            If _unbound.TryGetValue(item, d) AndAlso d.TryGetValue(c.Key, v) Then Return v
            Return Nothing
        End Function

        Private Sub PutVal(item As Object, c As GridEXColumn, v As Object)
            If item Is Nothing Then Return
            If c.Selector Then
                If CBool(If(TypeOf v Is DBNull, False, v)) Then Checked(item) = True Else Checked.Remove(item)
            ElseIf c.Fld IsNot Nothing Then
                Dim r = TryCast(item, DataRow)
                If r IsNot Nothing Then
                    Dim t = r.Table.Columns(c.Fld).DataType
                    If v Is Nothing OrElse (TypeOf v Is String AndAlso t IsNot GetType(String) AndAlso CStr(v).Trim() = "") Then v = DBNull.Value
                    r(c.Fld) = v
                Else
                    TypeDescriptor.GetProperties(item).Find(c.Fld, True).SetValue(item, If(TypeOf v Is DBNull, Nothing, v))
                End If
            Else
                Dim d As Dictionary(Of String, Object) = Nothing
                If Not _unbound.TryGetValue(item, d) Then
                    d = New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    _unbound(item) = d
                End If
                d(c.Key) = v
            End If
        End Sub

        Private Function TextOf(c As GridEXColumn, v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If c.ValueList.Count > 0 Then
                Dim t = c.ValueList.TextOf(v)
                If t IsNot Nothing Then Return t
            End If
            Return Convert.ToString(v)
        End Function

        Private Function Sum(c As GridEXColumn) As Object
            Dim s As Decimal = 0, any = False
            For Each it In Items
                Dim v = GetVal(it, c)
                If v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso IsNum(v) Then
                    s += Convert.ToDecimal(v)
                    any = True
                End If
            Next
            If any Then Return s
            Return DBNull.Value
        End Function

        Friend Function CellValue(r As GridEXRow, c As GridEXColumn) As Object
            Select Case CInt(r.RowType)
                Case GridEXRow.FilterType
                    Dim t As String = Nothing
                    If Not _fvals.TryGetValue(c.Key, t) OrElse String.IsNullOrEmpty(t) Then Return Nothing
                    Dim found As Boolean
                    Dim v = c.ValueList.ValueOf(t, found)
                    Return If(found, v, t)
                Case GridEXRow.TotalType
                    Return Sum(c)
                Case RowType.NewRecord
                    Dim v As Object = Nothing
                    If _newVals.TryGetValue(c.Key, v) Then Return v
                    Return If(c.Fld IsNot Nothing, DBNull.Value, Nothing)
            End Select
            Return GetVal(r.Item, c)
        End Function

        Friend Function CellText(r As GridEXRow, c As GridEXColumn) As String
            If CInt(r.RowType) = GridEXRow.FilterType Then
                Dim t As String = Nothing
                _fvals.TryGetValue(c.Key, t)
                Return If(t, "")
            End If
            Return TextOf(c, CellValue(r, c))
        End Function

        ''' <summary>A value written by code: no events.</summary>
        Friend Sub SetCellValue(r As GridEXRow, c As GridEXColumn, v As Object)
            Select Case CInt(r.RowType)
                Case GridEXRow.FilterType
                    _fvals(c.Key) = If(v Is Nothing OrElse TypeOf v Is DBNull, "", If(c.ValueList.TextOf(v), Convert.ToString(v)))
                    Flt.Invalidate()
                Case GridEXRow.TotalType
                Case RowType.NewRecord
                    _newVals(c.Key) = v
                Case Else
                    PutVal(r.Item, c, v)
                    If TypeOf v Is Boolean AndAlso c.Fld Is Nothing AndAlso c.FldType Is Nothing AndAlso c.ByName Then
                        ' a layout check-box column the code fills: show it as one
                        c.FldType = GetType(Boolean)
                        If Not c.VisibleSet Then c.Visible = True : c.VisibleSet = False
                        ColsChanged()
                    End If
            End Select
            Redraw()
        End Sub
#End Region

#Region "Rows"
        Private Function RowAt(i As Integer) As GridEXRow
            If i >= 0 AndAlso i < Items.Count Then Return New GridEXRow(Me, Items(i), i, RowType.Record)
            If i = Items.Count AndAlso AddOn Then Return New GridEXRow(Me, Nothing, -1, RowType.NewRecord)
            Return Nothing
        End Function

        Public ReadOnly Property CurrentRow As GridEXRow
            Get
                Fresh()
                Return RowAt(_cur)
            End Get
        End Property

        ''' <summary>Position of the current row.</summary>
        Public Property Row As Integer
            Get
                Fresh()
                Return _cur
            End Get
            Set(value As Integer)
                Fresh()
                _cur = Math.Max(-1, Math.Min(value, If(AddOn, Items.Count, Items.Count - 1)))
                Later()
                NotifySel()
            End Set
        End Property

        Public Function GetRow(position As Integer) As GridEXRow
            Fresh()
            Return RowAt(position)
        End Function

        Public Function GetRows() As GridEXRow()
            Fresh()
            Return Enumerable.Range(0, Items.Count).Select(Function(i) RowAt(i)).ToArray()
        End Function

        Public Function GetCheckedRows() As GridEXRow()
            Fresh()
            Return Enumerable.Range(0, Items.Count).Where(Function(i) Checked.ContainsKey(Items(i))).Select(Function(i) RowAt(i)).ToArray()
        End Function

        ''' <summary>The sums of the numeric columns over the rows shown.</summary>
        Public Function GetTotalRow() As GridEXRow
            Fresh()
            Return New GridEXRow(Me, Nothing, -1, CType(GridEXRow.TotalType, RowType))
        End Function

        Public ReadOnly Property FilterRow As GridEXRow
            Get
                Return New GridEXRow(Me, Nothing, -1, CType(GridEXRow.FilterType, RowType))
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Fresh()
                Return Items.Count
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Fresh()
                Return Items.Count
            End Get
        End Property

        Public ReadOnly Property CurrentColumn As GridEXColumn
            Get
                If Dgv.CurrentCell Is Nothing Then Return Nothing
                Return TryCast(Dgv.Columns(Dgv.CurrentCell.ColumnIndex).Tag, GridEXColumn)
            End Get
        End Property

        Public Shadows ReadOnly Property Focused As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        Public Shadows Function Focus() As Boolean
            Return Dgv.Focus()
        End Function

        Public Overrides Sub Refresh()
            _stale = True
            Fresh()
            Later()
            NotifySel()
            MyBase.Refresh()
        End Sub

        Public Sub AutoSizeColumns(Optional table As GridEXTable = Nothing)
            If _colsDirty OrElse _evt > 0 OrElse _autoResize Then Return
            Try
                Dgv.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
            Catch ex As InvalidOperationException
            End Try
        End Sub

        Friend Sub AutoSizeColumn(c As GridEXColumn)
            If _colsDirty OrElse _evt > 0 OrElse _autoResize Then Return
            Dim i = Dgv.Columns.IndexOf(DgvCol(c))
            If i >= 0 Then Dgv.AutoResizeColumn(i, DataGridViewAutoSizeColumnMode.DisplayedCells)
        End Sub

        Private Sub NotifySel()
            Dim it As Object = Nothing
            If _cur >= 0 AndAlso _cur < Items.Count Then
                it = Items(_cur)
            ElseIf _cur = Items.Count AndAlso AddOn Then
                it = NewMark
            End If
            If it Is _last Then Return
            _last = it
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Deletes records (user's Delete key or GridEXRow.Delete): DeletingRecord may cancel.</summary>
        Friend Sub DeleteItems(l As List(Of Object))
            For Each it In l
                Dim i = Items.IndexOf(it)
                If i >= 0 Then _cur = i
                Dim e As New RowActionCancelEventArgs(New GridEXRow(Me, it, i, RowType.Record))
                RaiseEvent DeletingRecord(Me, e)
                If e.Cancel Then Return
            Next
            _hold += 1
            Try
                For Each it In l
                    Checked.Remove(it)
                    If _dirty Is it Then _dirty = Nothing
                    Dim r = TryCast(it, DataRow)
                    If r IsNot Nothing Then
                        If r.RowState <> DataRowState.Deleted AndAlso r.RowState <> DataRowState.Detached Then r.Delete()
                    ElseIf _list IsNot Nothing AndAlso Not _list.IsReadOnly AndAlso Not _list.IsFixedSize Then
                        _list.Remove(it)
                    End If
                Next
                RaiseEvent RecordsDeleted(Me, EventArgs.Empty)
            Finally
                _hold -= 1
            End Try
            _stale = True
            Fresh()
            Later()
            NotifySel()
        End Sub

        Private Function CommitNew() As Boolean
            If _newVals.Count = 0 Then Return True
            Dim e As New CancelEventArgs
            RaiseEvent AddingRecord(Me, e)
            If e.Cancel Then Return False
            Dim item As Object = Nothing
            Try
                Dim dv = TryCast(_list, DataView)
                If dv IsNot Nothing Then
                    Dim r = dv.Table.NewRow()
                    For Each kv In _newVals
                        Dim c = _root.Columns.Find(kv.Key)
                        If c IsNot Nothing AndAlso c.Fld IsNot Nothing Then PutVal(r, c, kv.Value)
                    Next
                    dv.Table.Rows.Add(r)
                    item = r
                Else
                    item = _bl.AddNew()
                    For Each kv In _newVals
                        Dim c = _root.Columns.Find(kv.Key)
                        If c IsNot Nothing AndAlso c.Fld IsNot Nothing Then PutVal(item, c, kv.Value)
                    Next
                    If TypeOf item Is IEditableObject Then DirectCast(item, IEditableObject).EndEdit()
                End If
            Catch ex As Exception
                Console.Error.WriteLine("GridEX: the new row was not added: " & ex.Message)
                Return False
            End Try
            For Each kv In _newVals
                Dim c = _root.Columns.Find(kv.Key)
                If c IsNot Nothing AndAlso c.Fld Is Nothing Then PutVal(item, c, kv.Value)
            Next
            _newVals.Clear()
            Reload(False)
            Dim i = Items.IndexOf(item)
            If i >= 0 Then _cur = i
            _last = If(i >= 0, item, Nothing)
            RaiseEvent RecordAdded(Me, EventArgs.Empty)
            Later()
            Return True
        End Function

        Private Sub CommitRecord()
            Dim it = _dirty
            If it Is Nothing Then Return
            _dirty = Nothing
            Dim e As New CancelEventArgs
            RaiseEvent UpdatingRecord(Me, e)
            Dim r = TryCast(it, DataRow)
            Dim live = r IsNot Nothing AndAlso r.RowState <> DataRowState.Deleted AndAlso r.RowState <> DataRowState.Detached
            If e.Cancel Then
                If live Then r.CancelEdit()
                Redraw()
                Return
            End If
            If live Then r.EndEdit()
            RaiseEvent RecordUpdated(Me, EventArgs.Empty)
        End Sub
#End Region

#Region "Events"
        Public Event SelectionChanged As EventHandler
        Public Event ApplyingFilter As CancelEventHandler
        Public Event EditingCell(sender As Object, e As EditingCellEventArgs)
        Public Event UpdatingCell(sender As Object, e As UpdatingCellEventArgs)
        Public Event CellUpdated(sender As Object, e As ColumnActionEventArgs)
        Public Event CellEdited(sender As Object, e As ColumnActionEventArgs)
        Public Event UpdatingRecord As CancelEventHandler
        Public Event RecordUpdated As EventHandler
        Public Event AddingRecord As CancelEventHandler
        Public Event RecordAdded As EventHandler
        Public Event DeletingRecord(sender As Object, e As RowActionCancelEventArgs)
        Public Event RecordsDeleted As EventHandler
#End Region

#Region "View"
        Friend Sub ColsChanged()
            _colsDirty = True
            Later()
        End Sub

        Friend Sub Redraw()
            Dgv.Invalidate()
        End Sub

        ''' <summary>Brings the DataGridView up to date, at once or (inside its own events) a little later.</summary>
        Private Sub Later()
            If Not IsHandleCreated OrElse _evt > 0 Then
                _pending = True
            ElseIf Not _later Then
                _later = True
                BeginInvoke(New MethodInvoker(AddressOf DoSync))
            End If
        End Sub

        Private Sub DoSync()
            _later = False
            If _evt > 0 OrElse _inSync Then _pending = True Else Sync()
        End Sub

        ''' <summary>Ends a DataGridView callback; a sync asked for inside it is posted now.</summary>
        Private Sub Done()
            _evt -= 1
            If _evt = 0 AndAlso _pending Then
                _pending = False
                Later()
            End If
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            Dgv.ContextMenuStrip = ContextMenuStrip
            MyBase.OnContextMenuStripChanged(e)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _pending Then _pending = False : Later()
        End Sub

        Private Function DgvCol(c As GridEXColumn) As DataGridViewColumn
            For Each d As DataGridViewColumn In Dgv.Columns
                If d.Tag Is c Then Return d
            Next
            Return Nothing
        End Function

        Private Function ColOf(d As DataGridView, i As Integer) As GridEXColumn
            If i < 0 OrElse i >= d.Columns.Count Then Return Nothing
            Return TryCast(d.Columns(i).Tag, GridEXColumn)
        End Function

        Private Sub Sync()
            _inSync = True
            Try
                Fresh()
                Dim n = Items.Count + If(AddOn, 1, 0) + If(TotalOn, 1, 0)
                Dim fit = _colsDirty OrElse Dgv.RowCount <> n
                If fit AndAlso Dgv.IsCurrentCellInEditMode Then Dgv.CancelEdit() : Dgv.EndEdit()
                If _colsDirty Then BuildCols()
                If Dgv.Columns.Count = 0 Then Return
                If Dgv.RowCount <> n Then
                    Dgv.Rows.Clear()
                    If n > 0 Then Dgv.RowCount = n
                End If
                If TotalOn AndAlso n > 0 Then
                    Dgv.Rows(n - 1).ReadOnly = True
                    Dgv.Rows(n - 1).DefaultCellStyle.Font = New Font(Dgv.Font, FontStyle.Bold)
                    Dgv.Rows(n - 1).DefaultCellStyle.BackColor = SystemColors.Control
                End If
                For Each d As DataGridViewColumn In Dgv.Columns
                    If d.SortMode <> DataGridViewColumnSortMode.NotSortable Then d.HeaderCell.SortGlyphDirection = If(d.Tag IsNot _sortCol, SortOrder.None, If(_sortDesc, SortOrder.Descending, SortOrder.Ascending))
                Next
                If _cur >= 0 AndAlso _cur < n AndAlso Dgv.CurrentCellAddress.Y <> _cur Then
                    For Each d As DataGridViewColumn In Dgv.Columns
                        If d.Visible Then Dgv.CurrentCell = Dgv.Rows(_cur).Cells(d.Index) : Exit For
                    Next
                End If
                If Flt.Columns.Count > 0 AndAlso Flt.RowCount <> 1 Then Flt.RowCount = 1
                ' Filled columns keep their header and first values readable; the grid scrolls sideways.
                If _autoResize AndAlso fit Then
                    For Each d As DataGridViewColumn In Dgv.Columns
                        If Not d.Visible OrElse d.AutoSizeMode = DataGridViewAutoSizeColumnMode.None Then Continue For
                        Dim w = d.HeaderCell.PreferredSize.Width
                        For i = 0 To Math.Min(n, 50) - 1
                            w = Math.Max(w, Dgv.Rows(i).Cells(d.Index).PreferredSize.Width)
                        Next
                        d.MinimumWidth = Math.Max(20, w)
                    Next
                    Dgv.PerformLayout()
                End If
                Dgv.Invalidate()
                Flt.Invalidate()
            Catch ex As Exception
                Console.Error.WriteLine("GridEX: " & ex.Message)
            Finally
                _inSync = False
            End Try
        End Sub

        Private Sub BuildCols()
            _colsDirty = False
            Dgv.Rows.Clear()
            Dgv.Columns.Clear()
            Flt.Rows.Clear()
            Flt.Columns.Clear()
            Dgv.AutoSizeColumnsMode = If(_autoResize, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            For Each c In _root.Columns.List
                Dim d As DataGridViewColumn, f As DataGridViewColumn
                Dim ed = Editable(c, False) OrElse (AddOn AndAlso c.EditType <> EditType.NoEdit)
                If c.IsBool Then
                    d = New DataGridViewCheckBoxColumn
                ElseIf c.ValueList.Count > 0 AndAlso ed Then
                    Dim cb As New DataGridViewComboBoxColumn With {.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing, .FlatStyle = FlatStyle.Flat}
                    cb.Items.AddRange(c.ValueList.Texts.Distinct().ToArray())
                    d = cb
                Else
                    d = New DataGridViewTextBoxColumn
                End If
                If c.ValueList.Count > 0 Then
                    Dim cb As New DataGridViewComboBoxColumn With {.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing, .FlatStyle = FlatStyle.Flat}
                    cb.Items.Add("")
                    cb.Items.AddRange(c.ValueList.Texts.Distinct().Where(Function(s) s <> "").ToArray())
                    f = cb
                Else
                    f = New DataGridViewTextBoxColumn
                End If
                d.Name = c.Key
                d.HeaderText = c.Caption
                d.Tag = c
                d.Visible = c.Visible
                d.ReadOnly = Not ed OrElse c.IsBool
                d.SortMode = If(c.Selector, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Programmatic)
                d.MinimumWidth = 20
                If c.Width > 0 Then d.Width = c.Width : d.FillWeight = c.Width
                If c.Selector Then d.Width = 24 : d.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                f.Tag = c
                f.Name = c.Key
                f.Visible = c.Visible
                f.ReadOnly = c.Selector
                f.SortMode = DataGridViewColumnSortMode.NotSortable
                f.MinimumWidth = 20
                f.Width = d.Width
                Dgv.Columns.Add(d)
                Flt.Columns.Add(f)
            Next
            If Flt.Columns.Count > 0 Then Flt.RowCount = 1
            AlignFilter()
        End Sub

        Private Sub AlignFilter()
            If Flt.Columns.Count <> Dgv.Columns.Count Then Return
            Flt.RowHeadersWidth = Dgv.RowHeadersWidth
            For i = 0 To Dgv.Columns.Count - 1
                Flt.Columns(i).Width = Dgv.Columns(i).Width
            Next
            Try
                Flt.HorizontalScrollingOffset = Dgv.HorizontalScrollingOffset
            Catch ex As Exception
            End Try
        End Sub

        Private Sub Dgv_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles Dgv.ColumnWidthChanged
            AlignFilter()
        End Sub

        Private Sub Dgv_Scroll(sender As Object, e As ScrollEventArgs) Handles Dgv.Scroll
            AlignFilter()
        End Sub

        Private Sub Dgv_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs) Handles Dgv.CellValueNeeded
            Dim c = ColOf(Dgv, e.ColumnIndex)
            If c Is Nothing Then Return
            Dim n = Items.Count + If(AddOn, 1, 0)
            Dim r As GridEXRow
            If e.RowIndex < Items.Count Then
                r = New GridEXRow(Me, Items(e.RowIndex), e.RowIndex, RowType.Record)
            ElseIf e.RowIndex < n Then
                r = New GridEXRow(Me, Nothing, -1, RowType.NewRecord)
            Else
                If c.Selector OrElse c.IsBool Then Return
                r = New GridEXRow(Me, Nothing, -1, CType(GridEXRow.TotalType, RowType))
            End If
            Dim v = CellValue(r, c)
            If c.IsBool Then
                e.Value = v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso CBool(v)
            ElseIf v Is Nothing OrElse TypeOf v Is DBNull Then
                e.Value = Nothing
            ElseIf c.ValueList.Count > 0 Then
                e.Value = c.ValueList.TextOf(v)
                If e.Value Is Nothing AndAlso Not TypeOf Dgv.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then e.Value = Convert.ToString(v)
            Else
                e.Value = v
            End If
        End Sub

        Private Function FromEditor(c As GridEXColumn, v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If c.IsBool Then Return CBool(v)
            Dim s = TryCast(v, String)
            If s Is Nothing Then Return v
            If c.ValueList.Count > 0 Then
                Dim found As Boolean
                Dim x = c.ValueList.ValueOf(s, found)
                If found Then Return x
            End If
            If c.FldType IsNot Nothing AndAlso c.FldType IsNot GetType(String) AndAlso c.FldType IsNot GetType(Object) Then
                If s.Trim() = "" Then Return DBNull.Value
                Try
                    Return Convert.ChangeType(s.Trim(), c.FldType)
                Catch ex As Exception
                End Try
            End If
            Return s
        End Function

        Private Sub Dgv_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs) Handles Dgv.CellValuePushed
            Dim c = ColOf(Dgv, e.ColumnIndex)
            If c Is Nothing OrElse c.IsBool OrElse _inSync Then Return
            UserSet(e.RowIndex, c, FromEditor(c, e.Value))
        End Sub

        ''' <summary>Check boxes are toggled here (their DataGridView columns are read-only): the selector checks
        ''' the row; a Boolean cell goes through EditingCell and UpdatingCell like a typed edit.</summary>
        Private Sub Dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv.CellClick
            Dim c = ColOf(Dgv, e.ColumnIndex)
            If c IsNot Nothing AndAlso c.IsBool AndAlso e.RowIndex >= 0 Then Toggle(e.RowIndex, c)
        End Sub

        Private Sub Toggle(i As Integer, c As GridEXColumn)
            Dim isNew = i = Items.Count AndAlso AddOn
            If (Not isNew AndAlso i >= Items.Count) OrElse Not Editable(c, isNew) Then Return
            If c.Selector Then
                If isNew Then Return
                If Checked.ContainsKey(Items(i)) Then Checked.Remove(Items(i)) Else Checked(Items(i)) = True
                Redraw()
                Return
            End If
            Dim old = CellValue(RowAt(i), c)
            Dim b = old IsNot Nothing AndAlso Not TypeOf old Is DBNull AndAlso CBool(old)
            _evt += 1
            Try
                _cur = i
                Dim x As New EditingCellEventArgs(c, b)
                RaiseEvent EditingCell(Me, x)
                If x.Cancel Then Return
            Finally
                Done()
            End Try
            UserSet(i, c, Not b)
        End Sub

        ''' <summary>The user's edit of a cell: UpdatingCell (cancelable, may change the value), CellUpdated, CellEdited.</summary>
        Private Sub UserSet(i As Integer, c As GridEXColumn, nv As Object)
            Dim isNew = i = Items.Count AndAlso AddOn
            If Not isNew AndAlso i >= Items.Count Then Return
            Dim item = If(isNew, Nothing, Items(i))
            _evt += 1
            Try
                _cur = i
                Dim old = If(isNew, CellValue(New GridEXRow(Me, Nothing, -1, RowType.NewRecord), c), GetVal(item, c))
                If SameValue(old, nv) OrElse (old Is Nothing AndAlso TypeOf nv Is DBNull) Then Return
                Dim u As New UpdatingCellEventArgs(c, nv, old)
                RaiseEvent UpdatingCell(Me, u)
                If u.Cancel Then Return
                If isNew Then
                    _newVals(c.Key) = u.Value
                Else
                    Dim r = TryCast(item, DataRow)
                    If r IsNot Nothing AndAlso r.RowState <> DataRowState.Deleted AndAlso Not r.HasVersion(DataRowVersion.Proposed) Then r.BeginEdit()
                    _dirty = item
                    PutVal(item, c, u.Value)
                End If
                RaiseEvent CellUpdated(Me, New ColumnActionEventArgs(c))
                RaiseEvent CellEdited(Me, New ColumnActionEventArgs(c))
                If Not isNew AndAlso UpdateMode = UpdateMode.CellUpdate Then CommitRecord()
            Catch ex As Exception When TypeOf ex Is ArgumentException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                Console.Error.WriteLine("GridEX: value not accepted: " & ex.Message)
            Finally
                Done()
                Redraw()
            End Try
        End Sub

        Private Sub Dgv_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles Dgv.CellBeginEdit
            Dim c = ColOf(Dgv, e.ColumnIndex)
            If c Is Nothing OrElse c.Selector Then Return
            Dim isNew = e.RowIndex = Items.Count AndAlso AddOn
            If (Not isNew AndAlso e.RowIndex >= Items.Count) OrElse Not Editable(c, isNew) Then
                e.Cancel = True
                Return
            End If
            _evt += 1
            Try
                _cur = e.RowIndex
                Dim x As New EditingCellEventArgs(c, CellValue(RowAt(e.RowIndex), c))
                RaiseEvent EditingCell(Me, x)
                e.Cancel = x.Cancel
            Finally
                Done()
            End Try
        End Sub

        Private Sub Dgv_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles Dgv.DataError, Flt.DataError
            e.ThrowException = False
        End Sub

        ''' <summary>Leaving a row commits it: a new row is added (AddingRecord / RecordAdded), an edited one updated.</summary>
        Private Sub Dgv_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs) Handles Dgv.RowValidating
            If _inSync Then Return
            _evt += 1
            Try
                If Not LeaveRow(e.RowIndex) Then e.Cancel = True
            Finally
                Done()
            End Try
        End Sub

        Private Function LeaveRow(i As Integer) As Boolean
            If i = Items.Count AndAlso AddOn AndAlso _newVals.Count > 0 Then
                _cur = i
                Return CommitNew()
            End If
            If _dirty IsNot Nothing Then CommitRecord()
            Return True
        End Function

        Protected Overrides Sub OnLeave(e As EventArgs)
            If Dgv.IsCurrentCellInEditMode Then Dgv.EndEdit()
            If UpdateOnLeave Then LeaveRow(_cur)
            MyBase.OnLeave(e)
        End Sub

        Private Sub Dgv_CurrentCellChanged(sender As Object, e As EventArgs) Handles Dgv.CurrentCellChanged
            If _inSync Then Return
            Dim y = Dgv.CurrentCellAddress.Y
            If y < 0 OrElse y > Items.Count - 1 + If(AddOn, 1, 0) Then Return
            _evt += 1
            Try
                If y <> _cur Then LeaveRow(_cur)
                _cur = y
                NotifySel()
            Finally
                Done()
            End Try
        End Sub

        Private Sub Dgv_KeyDown(sender As Object, e As KeyEventArgs) Handles Dgv.KeyDown
            If Dgv.IsCurrentCellInEditMode Then Return
            If e.KeyCode = Keys.Space AndAlso Dgv.CurrentCell IsNot Nothing Then
                Dim c = ColOf(Dgv, Dgv.CurrentCell.ColumnIndex)
                If c IsNot Nothing AndAlso c.IsBool Then
                    e.Handled = True
                    Toggle(Dgv.CurrentCell.RowIndex, c)
                End If
            End If
            If e.KeyCode <> Keys.Delete OrElse Not DeleteOn Then Return
            If _cur < 0 OrElse _cur >= Items.Count Then Return
            e.Handled = True
            _evt += 1
            Try
                DeleteItems(New List(Of Object) From {Items(_cur)})
            Finally
                Done()
            End Try
        End Sub

        Private Sub Dgv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Dgv.KeyPress
            _evt += 1
            Try
                OnKeyPress(e)
            Finally
                Done()
            End Try
        End Sub

        Private Sub Dgv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv.CellDoubleClick
            If e.RowIndex < 0 Then Return
            _evt += 1
            Try
                OnDoubleClick(EventArgs.Empty)
            Finally
                Done()
            End Try
        End Sub

        Private Sub Dgv_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Dgv.ColumnHeaderMouseClick
            Dim c = ColOf(Dgv, e.ColumnIndex)
            If c Is Nothing OrElse c.Selector OrElse Not AutomaticSort Then Return
            _sortDesc = c Is _sortCol AndAlso Not _sortDesc
            _sortCol = c
            _evt += 1
            Try
                Reload(True)
                NotifySel()
            Finally
                Done()
            End Try
            Later()
        End Sub

        Private Sub Dgv_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles Dgv.CellFormatting
            If e.RowIndex = Items.Count AndAlso AddOn Then e.CellStyle.BackColor = SystemColors.Info
        End Sub

        Private Sub Flt_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs) Handles Flt.CellValueNeeded
            Dim c = ColOf(Flt, e.ColumnIndex)
            Dim t As String = Nothing
            If c IsNot Nothing AndAlso Not c.Selector AndAlso _fvals.TryGetValue(c.Key, t) Then e.Value = t
        End Sub

        ''' <summary>A filter cell changed: ApplyingFilter (cancelable; its handler may set RootTable.FilterCondition),
        ''' else the filter row's own conditions apply (each column's FilterRowComparison, Contains by default).</summary>
        Private Sub Flt_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs) Handles Flt.CellValuePushed
            Dim c = ColOf(Flt, e.ColumnIndex)
            If c Is Nothing OrElse c.Selector OrElse _inSync Then Return
            _fvals(c.Key) = If(e.Value Is Nothing OrElse TypeOf e.Value Is DBNull, "", Convert.ToString(e.Value))
            _evt += 1
            Try
                ApplyFilterRow()
            Finally
                Done()
            End Try
            Later()
        End Sub

        Private Sub Flt_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles Flt.EditingControlShowing
            RemoveHandler e.Control.TextChanged, AddressOf FltTyping
            AddHandler e.Control.TextChanged, AddressOf FltTyping
        End Sub

        ''' <summary>FilterRowUpdateMode.WhileTyping: the filter follows each key.</summary>
        Private Sub FltTyping(sender As Object, e As EventArgs)
            Dim c = If(Flt.CurrentCell Is Nothing, Nothing, ColOf(Flt, Flt.CurrentCell.ColumnIndex))
            If FilterRowUpdateMode <> FilterRowUpdateMode.WhileTyping OrElse c Is Nothing OrElse Not Flt.IsCurrentCellInEditMode Then Return
            _fvals(c.Key) = DirectCast(sender, Control).Text
            _evt += 1
            Try
                ApplyFilterRow()
            Finally
                Done()
            End Try
            Later()
        End Sub

        Private Sub ApplyFilterRow()
            Dim e As New CancelEventArgs
            _condSet = False
            RaiseEvent ApplyingFilter(Me, e)
            If e.Cancel Then Return
            Dim own As GridEXFilterCondition = Nothing
            If Not _condSet OrElse _root.FilterCondition Is Nothing OrElse _root.FilterCondition.IsEmpty Then
                own = New GridEXFilterCondition
                For Each c In _root.Columns.List
                    Dim t As String = Nothing
                    If c.Selector OrElse Not _fvals.TryGetValue(c.Key, t) OrElse t = "" Then Continue For
                    own.AddCondition(LogicalOperator.And, New GridEXFilterCondition(c, If(c.FilterOp, ConditionOperator.Contains), t))
                Next
            End If
            _rowCond = If(own Is Nothing OrElse own.IsEmpty, Nothing, own)
            Reload(True)
            NotifySel()
        End Sub
#End Region

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
