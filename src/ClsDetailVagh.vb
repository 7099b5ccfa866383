''' <summary>
''' Builds an empty DataTable whose constructor adds 25 untyped columns, which DataTable stores as
''' String: ten numbered FiNew/Fiold pairs, each FiNew_n followed by its Fiold_n, then Sharh, Name,
''' Family, Code and NFather.
''' </summary>
Public Class ClsDetailVagh
    Inherits DataTable

    ''' <summary>
    ''' These constants are the column names, so callers can index rows by them; changing a value
    ''' renames the column and breaks any lookup that uses the old text.
    ''' </summary>
    Public Const _FiNew1 As String = "FiNew_1"
    Public Const _FiNew2 As String = "FiNew_2"
    Public Const _FiNew3 As String = "FiNew_3"
    Public Const _FiNew4 As String = "FiNew_4"
    Public Const _FiNew5 As String = "FiNew_5"
    Public Const _FiNew6 As String = "FiNew_6"
    Public Const _FiNew7 As String = "FiNew_7"
    Public Const _FiNew8 As String = "FiNew_8"
    Public Const _FiNew9 As String = "FiNew_9"
    Public Const _FiNew10 As String = "FiNew_10"
    Public Const _Fiold1 As String = "Fiold_1"
    Public Const _Fiold2 As String = "Fiold_2"
    Public Const _Fiold3 As String = "Fiold_3"
    Public Const _Fiold4 As String = "Fiold_4"
    Public Const _Fiold5 As String = "Fiold_5"
    Public Const _Fiold6 As String = "Fiold_6"
    Public Const _Fiold7 As String = "Fiold_7"
    Public Const _Fiold8 As String = "Fiold_8"
    Public Const _Fiold9 As String = "Fiold_9"
    Public Const _Fiold10 As String = "Fiold_10"
    Public Const _Sharh As String = "Sharh"
    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _Code As String = "Code"
    Public Const _NFather As String = "NFather"

    ''' <summary>
    ''' Add order fixes each column's ordinal, for example FiNew_2 is index 2 and Fiold_2 is index
    ''' 3, so code that reads by position depends on this interleaving.
    ''' </summary>
    Public Sub New()
        Me.Columns.Add(_FiNew1)
        Me.Columns.Add(_Fiold1)
        Me.Columns.Add(_FiNew2)
        Me.Columns.Add(_Fiold2)
        Me.Columns.Add(_FiNew3)
        Me.Columns.Add(_Fiold3)
        Me.Columns.Add(_FiNew4)
        Me.Columns.Add(_Fiold4)
        Me.Columns.Add(_FiNew5)
        Me.Columns.Add(_Fiold5)
        Me.Columns.Add(_FiNew6)
        Me.Columns.Add(_Fiold6)
        Me.Columns.Add(_FiNew7)
        Me.Columns.Add(_Fiold7)
        Me.Columns.Add(_FiNew8)
        Me.Columns.Add(_Fiold8)
        Me.Columns.Add(_FiNew9)
        Me.Columns.Add(_Fiold9)
        Me.Columns.Add(_FiNew10)
        Me.Columns.Add(_Fiold10)
        ' The five single columns come after all twenty numbered ones, starting at ordinal 20 with
        ' Sharh.
        Me.Columns.Add(_Sharh)
        Me.Columns.Add(_Name)
        Me.Columns.Add(_Family)
        Me.Columns.Add(_Code)
        Me.Columns.Add(_NFather)
    End Sub

End Class
