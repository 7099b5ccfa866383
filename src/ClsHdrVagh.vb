''' <summary>
''' Builds an empty DataTable of 20 untyped columns, which DataTable stores as String. They form ten
''' numbered pairs, and each Type_Hokm_n is followed by its DtEjra_n. The constants give callers the
''' exact column names to read and write by.
''' </summary>
Public Class ClsHdrVagh
    Inherits DataTable

    ''' <summary>
    ''' Each numbered constant's value is its own name without the leading underscore, for example
    ''' _Type_Hokm_3 maps to Type_Hokm_3.
    ''' </summary>
    Public Const _Type_Hokm_1 As String = "Type_Hokm_1"
    Public Const _Type_Hokm_2 As String = "Type_Hokm_2"
    Public Const _Type_Hokm_3 As String = "Type_Hokm_3"
    Public Const _Type_Hokm_4 As String = "Type_Hokm_4"
    Public Const _Type_Hokm_5 As String = "Type_Hokm_5"
    Public Const _Type_Hokm_6 As String = "Type_Hokm_6"
    Public Const _Type_Hokm_7 As String = "Type_Hokm_7"
    Public Const _Type_Hokm_8 As String = "Type_Hokm_8"
    Public Const _Type_Hokm_9 As String = "Type_Hokm_9"
    Public Const _Type_Hokm_10 As String = "Type_Hokm_10"
    Public Const _DtEjra_1 As String = "DtEjra_1"
    Public Const _DtEjra_2 As String = "DtEjra_2"
    Public Const _DtEjra_3 As String = "DtEjra_3"
    Public Const _DtEjra_4 As String = "DtEjra_4"
    Public Const _DtEjra_5 As String = "DtEjra_5"
    Public Const _DtEjra_6 As String = "DtEjra_6"
    Public Const _DtEjra_7 As String = "DtEjra_7"
    Public Const _DtEjra_8 As String = "DtEjra_8"
    Public Const _DtEjra_9 As String = "DtEjra_9"
    Public Const _DtEjra_10 As String = "DtEjra_10"

    ''' <summary>
    ''' Pairs are added in numeric order, so Type_Hokm_n sits at ordinal 2(n-1) and DtEjra_n at
    ''' 2(n-1)+1; for example, pair 4 occupies indexes 6 and 7.
    ''' </summary>
    Public Sub New()
        Me.Columns.Add(_Type_Hokm_1)
        Me.Columns.Add(_DtEjra_1)
        Me.Columns.Add(_Type_Hokm_2)
        Me.Columns.Add(_DtEjra_2)
        Me.Columns.Add(_Type_Hokm_3)
        Me.Columns.Add(_DtEjra_3)
        Me.Columns.Add(_Type_Hokm_4)
        Me.Columns.Add(_DtEjra_4)
        Me.Columns.Add(_Type_Hokm_5)
        Me.Columns.Add(_DtEjra_5)
        Me.Columns.Add(_Type_Hokm_6)
        Me.Columns.Add(_DtEjra_6)
        Me.Columns.Add(_Type_Hokm_7)
        Me.Columns.Add(_DtEjra_7)
        Me.Columns.Add(_Type_Hokm_8)
        Me.Columns.Add(_DtEjra_8)
        Me.Columns.Add(_Type_Hokm_9)
        Me.Columns.Add(_DtEjra_9)
        Me.Columns.Add(_Type_Hokm_10)
        Me.Columns.Add(_DtEjra_10)
    End Sub

End Class
