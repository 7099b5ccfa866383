' Stand-in for Janus GridEX (not the vendor's code): tables, columns, column sets, value lists and layouts.
Imports System.ComponentModel

Namespace Janus.Windows.GridEX

    ''' <summary>Kept and ignored: columns come from the DataSource and from code.</summary>
    Public Class GridEXLayout
        Public Property LayoutString As String
    End Class

    ''' <summary>Visual only: kept and ignored.</summary>
    Public Class GridEXFormatStyle
        Public Property BackColor As Color
    End Class

    Public Class GridEXTable
        Friend Grid As GridEX
        Private _cols As GridEXColumnCollection
        Private _sets As GridEXColumnSetCollection
        Private _fc As GridEXFilterCondition

        Friend Sub New(g As GridEX)
            Grid = g
            _cols = New GridEXColumnCollection(Me)
            _sets = New GridEXColumnSetCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridEXColumnCollection
            Get
                Return _cols
            End Get
        End Property

        Public ReadOnly Property ColumnSets As GridEXColumnSetCollection
            Get
                Return _sets
            End Get
        End Property

        ''' <summary>Filters the rows shown (together with the filter row).</summary>
        Public Property FilterCondition As GridEXFilterCondition
            Get
                Return _fc
            End Get
            Set(value As GridEXFilterCondition)
                _fc = value
                Grid.FilterSet()
            End Set
        End Property

        Public Property AllowEdit As InheritableBoolean = InheritableBoolean.Default
        Public Property AllowAddNew As InheritableBoolean = InheritableBoolean.Default
        Public Property AllowDelete As InheritableBoolean = InheritableBoolean.Default
        Public Property CellLayoutMode As CellLayoutMode
        Public Property ColumnSetRowCount As Integer
        Public Property Caption As String
        Public Property ColumnHeaders As InheritableBoolean
        Public ReadOnly Property NewRowFormatStyle As New GridEXFormatStyle
    End Class

    Public Class GridEXTableCollection
        Private _t As GridEXTable
        Friend Sub New(t As GridEXTable)
            _t = t
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As GridEXTable
            Get
                If index <> 0 Then Throw New ArgumentOutOfRangeException("index")
                Return _t
            End Get
        End Property
    End Class

    Public Class GridEXColumn
        Friend Table As GridEXTable
        Private _key As String = ""
        Private _caption As String
        Private _visible As Boolean = True
        Private _width As Integer
        Private _dm As String
        Private _vl As GridEXValueListItemCollection
        ''' <summary>Added by the program's code (not taken from the data).</summary>
        Friend ByCode As Boolean
        ''' <summary>Created because the code named it before any data was bound.</summary>
        Friend ByName As Boolean
        Friend VisibleSet As Boolean
        ''' <summary>Added for a field of the bound data (dropped when other data without that field is bound).</summary>
        Friend FromData As Boolean
        ''' <summary>The "ColSelect" column: its check box is the row's IsChecked.</summary>
        Friend Selector As Boolean
        ''' <summary>Data field this column reads (resolved when the data is bound), or Nothing.</summary>
        Friend Fld As String
        Friend FldType As Type

        Public Sub New()
        End Sub

        ''' <summary>The key names the data field too; a later Key keeps reading that field.</summary>
        Public Sub New(key As String, columnType As ColumnType, editType As EditType)
            _key = key
            _dm = key
            Me.EditType = editType
        End Sub

        Friend Sub Changed()
            If Table IsNot Nothing AndAlso Table.Grid IsNot Nothing Then Table.Grid.ColsChanged()
        End Sub

        Public Property Key As String
            Get
                Return _key
            End Get
            Set(value As String)
                _key = value
                If Table IsNot Nothing AndAlso Table.Grid IsNot Nothing Then Table.Grid.Rebind()
            End Set
        End Property

        Public Property Caption As String
            Get
                If _caption Is Nothing Then Return _key
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                VisibleSet = True
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        ''' <summary>Data field the column shows; when empty, the Key names the field.</summary>
        Public Property DataMember As String
            Get
                Return _dm
            End Get
            Set(value As String)
                _dm = value
                If Table IsNot Nothing AndAlso Table.Grid IsNot Nothing Then Table.Grid.Rebind()
            End Set
        End Property

        Friend ReadOnly Property Member As String
            Get
                If String.IsNullOrEmpty(_dm) Then Return _key
                Return _dm
            End Get
        End Property

        Public Property EditType As EditType
        Public Property FilterEditType As FilterEditType
            Get
                If _fet.HasValue Then Return _fet.Value
                If ValueList.Count > 0 Then Return FilterEditType.Combo
                Return FilterEditType.TextBox
            End Get
            Set(value As FilterEditType)
                _fet = value
            End Set
        End Property
        Private _fet As FilterEditType?

        Friend FilterOp As ConditionOperator?
        Public WriteOnly Property FilterRowComparison As ConditionOperator
            Set(value As ConditionOperator)
                FilterOp = value
            End Set
        End Property

        Public ReadOnly Property ValueList As GridEXValueListItemCollection
            Get
                If _vl Is Nothing Then _vl = New GridEXValueListItemCollection(Me)
                Return _vl
            End Get
        End Property

        Public Property HasValueList As Boolean
        Public Property AutoSizeMode As ColumnAutoSizeMode
        Public Property RowSpan As Integer
        Public Property ColSpan As Integer
        Public Property ColumnSetColumn As Integer

        Public Sub AutoSize()
            If Table IsNot Nothing AndAlso Table.Grid IsNot Nothing Then Table.Grid.AutoSizeColumn(Me)
        End Sub

        Friend ReadOnly Property IsBool As Boolean
            Get
                Return Selector OrElse FldType Is GetType(Boolean)
            End Get
        End Property
    End Class

    Public Class GridEXColumnCollection
        Implements IEnumerable

        Private _t As GridEXTable
        Private _l As New List(Of GridEXColumn)

        Friend Sub New(t As GridEXTable)
            _t = t
        End Sub

        Friend ReadOnly Property List As List(Of GridEXColumn)
            Get
                Return _l
            End Get
        End Property

        Friend Function Find(key As String) As GridEXColumn
            If key Is Nothing Then Return Nothing
            For Each c In _l
                If String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Column by key. A key no column has names a column of the (empty) design-time layout: it is created,
        ''' shown while no data is bound yet, hidden and unbound after. "ColSelect" is the row check box.
        ''' </summary>
        Default Public ReadOnly Property Item(key As String) As GridEXColumn
            Get
                Dim c = Find(key)
                If c Is Nothing AndAlso key IsNot Nothing Then
                    c = New GridEXColumn(key, ColumnType.Text, EditType.Default)
                    c.ByName = True
                    If String.Equals(key, GridEX.SelKey, StringComparison.OrdinalIgnoreCase) Then
                        c.Selector = True
                        c.Caption = ""
                        _l.Insert(0, c)
                        c.Table = _t
                        _t.Grid.ColsChanged()
                    Else
                        If _t.Grid.Bound Then c.Visible = False : c.VisibleSet = False
                        Insert(c)
                        _t.Grid.Rebind()
                    End If
                End If
                Return c
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As GridEXColumn
            Get
                Return _l(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _l.Count
            End Get
        End Property

        Friend Sub Insert(c As GridEXColumn)
            If _l.Contains(c) Then Return
            c.Table = _t
            _l.Add(c)
            _t.Grid.ColsChanged()
        End Sub

        Public Function Add(column As GridEXColumn) As GridEXColumn
            Dim old = Find(column.Key)
            If old IsNot Nothing AndAlso old IsNot column AndAlso old.ByName Then _l.Remove(old)
            column.ByCode = True
            Insert(column)
            _t.Grid.Rebind()
            Return column
        End Function

        Public Function Add(key As String) As GridEXColumn
            Return Add(New GridEXColumn(key, ColumnType.Text, EditType.Default))
        End Function

        Public Sub Clear()
            For Each c In _l
                c.Table = Nothing
            Next
            _l.Clear()
            _t.Grid.ColsChanged()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _l.ToArray().GetEnumerator()
        End Function
    End Class

    ''' <summary>Column sets are kept (their columns join the table); the grid shows plain columns.</summary>
    Public Class GridEXColumnSet
        Friend Table As GridEXTable
        Private _cols As New List(Of GridEXColumn)

        Public Property Key As String
        Public Property Caption As String
        Public Property Visible As Boolean = True
        Public Property ColumnCount As Integer
        Public Property HeaderAlignment As TextAlignment
        Public Property HeaderLineAlignment As TextAlignment

        Friend Sub Attach(t As GridEXTable)
            Table = t
            For Each c In _cols
                If c.Table Is Nothing Then c.ByCode = True : t.Columns.Insert(c)
            Next
            If _cols.Count > 0 Then t.Grid.Rebind()
        End Sub

        Public Sub Add(column As GridEXColumn, row As Integer, col As Integer)
            If column Is Nothing Then Return
            If Not _cols.Contains(column) Then _cols.Add(column)
            If Table IsNot Nothing AndAlso column.Table Is Nothing Then
                column.ByCode = True
                Table.Columns.Insert(column)
                Table.Grid.Rebind()
            End If
        End Sub

        Public Sub Remove(column As GridEXColumn)
            _cols.Remove(column)
        End Sub

        Public Sub Clear()
            _cols.Clear()
        End Sub
    End Class

    Public Class GridEXColumnSetCollection
        Private _t As GridEXTable
        Private _l As New List(Of GridEXColumnSet)

        Friend Sub New(t As GridEXTable)
            _t = t
        End Sub

        ''' <summary>A set the empty layout would have held is created on first use.</summary>
        Default Public ReadOnly Property Item(index As Integer) As GridEXColumnSet
            Get
                While _l.Count <= index
                    Add(New GridEXColumnSet With {.Key = "Set" & _l.Count})
                End While
                Return _l(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As GridEXColumnSet
            Get
                For Each s In _l
                    If String.Equals(s.Key, key, StringComparison.OrdinalIgnoreCase) Then Return s
                Next
                Return Add(New GridEXColumnSet With {.Key = key})
            End Get
        End Property

        Public Function Add(columnSet As GridEXColumnSet) As GridEXColumnSet
            _l.Add(columnSet)
            columnSet.Attach(_t)
            Return columnSet
        End Function

        Public Sub Clear()
            _l.Clear()
        End Sub
    End Class

    ''' <summary>Value list of a column: the cells show the display text of their value.</summary>
    Public Class GridEXValueListItemCollection
        Private _c As GridEXColumn
        Friend Values As New List(Of Object)
        Friend Texts As New List(Of String)

        Friend Sub New(c As GridEXColumn)
            _c = c
        End Sub

        Friend ReadOnly Property Count As Integer
            Get
                Return Values.Count
            End Get
        End Property

        Public Sub PopulateValueList(dataSource As Object, valueMember As String, displayMember As String)
            Values.Clear()
            Texts.Clear()
            For Each it In GridEX.ListOf(dataSource)
                Values.Add(GridEX.FieldOf(it, valueMember))
                Dim t = GridEX.FieldOf(it, displayMember)
                Texts.Add(If(t Is Nothing OrElse TypeOf t Is DBNull, "", Convert.ToString(t)))
            Next
            _c.HasValueList = True
            _c.Changed()
        End Sub

        Friend Function TextOf(v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
            For i = 0 To Values.Count - 1
                If GridEX.SameValue(Values(i), v) Then Return Texts(i)
            Next
            Return Nothing
        End Function

        Friend Function ValueOf(t As String, ByRef found As Boolean) As Object
            Dim i = Texts.IndexOf(t)
            found = i >= 0
            If found Then Return Values(i)
            Return Nothing
        End Function
    End Class

End Namespace
