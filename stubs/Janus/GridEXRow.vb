' Stand-in for Janus GridEX (not the vendor's code): rows, cells, filter conditions and event arguments.
Imports System.ComponentModel

Namespace Janus.Windows.GridEX

    Public Class GridEXRow
        Friend Const TotalType As Integer = 2
        Friend Const FilterType As Integer = 3
        Friend G As GridEX
        ''' <summary>The data item (DataRow or list object); Nothing for the new, total and filter rows.</summary>
        Friend Item As Object
        Private _pos As Integer
        Private _type As RowType
        Private _cells As GridEXCellCollection

        Friend Sub New(g As GridEX, item As Object, pos As Integer, type As RowType)
            Me.G = g
            Me.Item = item
            _pos = pos
            _type = type
            _cells = New GridEXCellCollection(Me)
        End Sub

        Public ReadOnly Property Cells As GridEXCellCollection
            Get
                Return _cells
            End Get
        End Property

        Public ReadOnly Property Position As Integer
            Get
                Return _pos
            End Get
        End Property

        Public ReadOnly Property RowIndex As Integer
            Get
                Return _pos
            End Get
        End Property

        Public ReadOnly Property RowType As RowType
            Get
                Return _type
            End Get
        End Property

        Public Property IsChecked As Boolean
            Get
                Return Item IsNot Nothing AndAlso G.Checked.ContainsKey(Item)
            End Get
            Set(value As Boolean)
                If Item Is Nothing Then Return
                If value Then G.Checked(Item) = True Else G.Checked.Remove(Item)
                G.Redraw()
            End Set
        End Property

        Public WriteOnly Property CheckState As RowCheckState
            Set(value As RowCheckState)
                IsChecked = value <> RowCheckState.Unchecked
            End Set
        End Property

        Public Sub BeginEdit()
            Dim r = TryCast(Item, DataRow)
            If r IsNot Nothing AndAlso r.RowState <> DataRowState.Deleted AndAlso r.RowState <> DataRowState.Detached Then r.BeginEdit()
        End Sub

        Public Sub EndEdit()
            Dim r = TryCast(Item, DataRow)
            If r IsNot Nothing AndAlso r.RowState <> DataRowState.Deleted AndAlso r.RowState <> DataRowState.Detached Then r.EndEdit()
        End Sub

        ''' <summary>Deletes the record, raising DeletingRecord (cancelable) and RecordsDeleted.</summary>
        Public Sub Delete()
            If Item IsNot Nothing Then G.DeleteItems(New List(Of Object) From {Item})
        End Sub
    End Class

    Public Class GridEXCellCollection
        Private _r As GridEXRow

        Friend Sub New(r As GridEXRow)
            _r = r
        End Sub

        ''' <summary>Cell by column key (see GridEXColumnCollection.Item).</summary>
        Default Public ReadOnly Property Item(key As String) As GridEXCell
            Get
                Return New GridEXCell(_r, _r.G.RootTable.Columns(key))
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As GridEXCell
            Get
                Return New GridEXCell(_r, _r.G.RootTable.Columns(index))
            End Get
        End Property

        Default Public ReadOnly Property Item(column As GridEXColumn) As GridEXCell
            Get
                Return New GridEXCell(_r, column)
            End Get
        End Property
    End Class

    Public Class GridEXCell
        Private _r As GridEXRow
        Private _c As GridEXColumn

        Friend Sub New(r As GridEXRow, c As GridEXColumn)
            _r = r
            _c = c
        End Sub

        Public Property Value As Object
            Get
                Return _r.G.CellValue(_r, _c)
            End Get
            Set(value As Object)
                _r.G.SetCellValue(_r, _c, value)
            End Set
        End Property

        ''' <summary>The text shown: a value-list column shows the display text of its value.</summary>
        Public Property Text As String
            Get
                Return _r.G.CellText(_r, _c)
            End Get
            Set(value As String)
                Dim found As Boolean
                Dim v = _c.ValueList.ValueOf(value, found)
                If found Then Me.Value = v Else Me.Value = value
            End Set
        End Property
    End Class

    ''' <summary>A condition on one column, and/or a list of conditions joined by And / Or.</summary>
    Public Class GridEXFilterCondition
        Friend Column As GridEXColumn
        Friend Op As ConditionOperator
        Friend Value1 As Object
        Private _conds As New GridEXFilterConditionCollection

        Public Sub New()
        End Sub

        Public Sub New(column As GridEXColumn, conditionOperator As ConditionOperator, value1 As Object)
            Me.Column = column
            Op = conditionOperator
            Me.Value1 = value1
        End Sub

        Public Sub New(column As GridEXColumn, conditionOperator As ConditionOperator, value1 As Object, value2 As Object)
            Me.New(column, conditionOperator, value1)
        End Sub

        Public WriteOnly Property ConditionOperator As ConditionOperator
            Set(value As ConditionOperator)
                Op = value
            End Set
        End Property

        Public ReadOnly Property Conditions As GridEXFilterConditionCollection
            Get
                Return _conds
            End Get
        End Property

        Public Sub AddCondition(logicalOperator As LogicalOperator, condition As GridEXFilterCondition)
            _conds.Ops.Add(logicalOperator)
            _conds.List.Add(condition)
        End Sub

        Friend ReadOnly Property IsEmpty As Boolean
            Get
                Return Column Is Nothing AndAlso _conds.List.Count = 0
            End Get
        End Property

        Friend Function Eval(g As GridEX, item As Object) As Boolean
            Dim has = False, r = True
            If Column IsNot Nothing Then
                r = g.Match(item, Column, Op, Value1)
                has = True
            End If
            For i = 0 To _conds.List.Count - 1
                Dim c = _conds.List(i).Eval(g, item)
                If Not has Then
                    r = c
                    has = True
                ElseIf _conds.Ops(i) = LogicalOperator.Or Then
                    r = r OrElse c
                Else
                    r = r AndAlso c
                End If
            Next
            Return r
        End Function
    End Class

    Public Class GridEXFilterConditionCollection
        Friend List As New List(Of GridEXFilterCondition)
        Friend Ops As New List(Of LogicalOperator)

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
    End Class

    Public Class ColumnActionEventArgs
        Inherits EventArgs
        Friend Column As GridEXColumn
        Friend Sub New(c As GridEXColumn)
            Column = c
        End Sub
    End Class

    Public Class EditingCellEventArgs
        Inherits CancelEventArgs
        Private _c As GridEXColumn
        Private _v As Object
        Friend Sub New(c As GridEXColumn, v As Object)
            _c = c
            _v = v
        End Sub
        Public ReadOnly Property Column As GridEXColumn
            Get
                Return _c
            End Get
        End Property
        ''' <summary>The cell's value before the edit.</summary>
        Public ReadOnly Property Value As Object
            Get
                Return _v
            End Get
        End Property
    End Class

    Public Class UpdatingCellEventArgs
        Inherits CancelEventArgs
        Private _c As GridEXColumn
        Private _iv As Object
        Friend Sub New(c As GridEXColumn, value As Object, initialValue As Object)
            _c = c
            Me.Value = value
            _iv = initialValue
        End Sub
        Public ReadOnly Property Column As GridEXColumn
            Get
                Return _c
            End Get
        End Property
        ''' <summary>The new value; a handler may change it.</summary>
        Public Property Value As Object
        Public ReadOnly Property InitialValue As Object
            Get
                Return _iv
            End Get
        End Property
    End Class

    Public Class RowActionCancelEventArgs
        Inherits CancelEventArgs
        Friend Row As GridEXRow
        Friend Sub New(r As GridEXRow)
            Row = r
        End Sub
    End Class

End Namespace
