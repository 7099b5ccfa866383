''' <summary>
''' Describes table Tb42 through ten fields, each with a readable name and a physical column such as
''' Col402 or Col457. The constructor adds untyped DataTable columns under the readable names.
''' _GetStringName converts between readable names and Persian captions in either direction, and
''' _AddColumns converts between readable and physical names in either direction. _GetSqlCommand
''' writes a select list that aliases physical columns back to readable names.
''' </summary>
Public Class ClsTbDetailEblaghData
    Inherits DataTable
    Public Const _TablesName As String = "Tb42"
    Public Const _ID_TbDetailEblagh As String = "ID_TbDetailEblagh"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_TbPost As String = "ID_TbPost"
    Public Const _ID_TbMaghta As String = "ID_TbMaghta"
    Public Const _ID_TbMantaghe As String = "ID_TbMantaghe"
    Public Const _ID_TbTadris As String = "ID_TbTadris"
    Public Const _ID_TbKhedmat As String = "ID_TbKhedmat"
    Public Const _ID_TbYears As String = "ID_TbYears"
    Public Const _Type_Eblagh As String = "Type_Eblagh"
    Public Const _Status_Eblagh As String = "Status_Eblagh"
    Public Const _Col_ID_TbDetailEblagh As String = "Col402"
    Public Const _Col_ID_TbPrs As String = "Col403"
    Public Const _Col_ID_TbPost As String = "Col404"
    Public Const _Col_ID_TbMaghta As String = "Col405"
    Public Const _Col_ID_TbMantaghe As String = "Col406"
    Public Const _Col_ID_TbTadris As String = "Col407"
    Public Const _Col_ID_TbKhedmat As String = "Col408"
    Public Const _Col_ID_TbYears As String = "Col412"
    Public Const _Col_Type_Eblagh As String = "Col413"
    Public Const _Col_Status_Eblagh As String = "Col457"
    Public Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Nine columns are added. ID_TbYears is mapped by both lookups and selected by _GetSqlCommand,
    ''' yet it gets no column here.
    ''' </summary>
    Public Sub _BuildTable()
        '------------------------------------
        Me.TableName = _TablesName
        '---------------------------
        Me.Columns.Add(_ID_TbPost)
        Me.Columns.Add(_ID_TbPrs)
        Me.Columns.Add(_ID_TbDetailEblagh)
        Me.Columns.Add(_ID_TbMaghta)
        Me.Columns.Add(_ID_TbMantaghe)
        Me.Columns.Add(_ID_TbTadris)
        Me.Columns.Add(_ID_TbKhedmat)
        Me.Columns.Add(_Type_Eblagh)
        Me.Columns.Add(_Status_Eblagh)
    End Sub
    ''' <summary>
    ''' The input is trimmed and lower-cased, then matched against readable names, which return a
    ''' caption, or against captions, which return the readable name in its declared casing.
    ''' Lower-casing leaves the Persian letters unchanged, so captions still match. For example, "
    ''' id_tbpost " returns the caption for ID_TbPost, and that caption returns ID_TbPost.
    ''' ID_TbDetailEblagh and any other text give Nothing, and a Nothing argument fails at Trim.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _Var_Str As String) As String
        _Var_Str = _Var_Str.Trim.ToLower
        Select Case _Var_Str

            Case _ID_TbPrs.ToLower
                Return "شماره پرسنلی"
            Case _ID_TbPost.ToLower
                Return "پست"
            Case _ID_TbMaghta.ToLower
                Return "مقطع"
            Case _ID_TbMantaghe.ToLower
                Return "منطقه"
            Case _ID_TbKhedmat.ToLower
                Return "محل خدمت"
            Case _ID_TbTadris.ToLower
                Return "رشته تدریس"
            Case _ID_TbYears.ToLower
                Return "سال تحصیلی"
            Case _Type_Eblagh.ToLower
                Return "نوع ساعت"
            Case _Status_Eblagh.ToLower
                Return "وضعیت ابلاغ"
            Case "شماره پرسنلی"
                Return _ID_TbPrs
            Case "پست"
                Return _ID_TbPost
            Case "مقطع"
                Return _ID_TbMaghta
            Case "منطقه"
                Return _ID_TbMantaghe
            Case "محل خدمت"
                Return _ID_TbKhedmat
            Case "رشته تدریس"
                Return _ID_TbTadris
            Case "سال تحصیلی"
                Return _ID_TbYears
            Case "نوع ساعت"
                Return _Type_Eblagh
            Case "وضعیت ابلاغ"
                Return _Status_Eblagh


        End Select
        Return Nothing

    End Function
    ''' <summary>
    ''' Converts both ways after trimming and lower-casing: ID_TbPrs gives Col403, and COL403 gives
    ''' ID_TbPrs. No readable name equals any Col name, so the two directions never collide.
    ''' ID_TbDetailEblagh and Col402 have no case and return Nothing.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String
        _Var_Str = _Var_Str.Trim.ToLower

        Select Case _Var_Str

            Case _ID_TbPrs.ToLower
                Return _Col_ID_TbPrs
            Case _ID_TbPost.ToLower
                Return _Col_ID_TbPost
            Case _ID_TbMaghta.ToLower
                Return _Col_ID_TbMaghta
            Case _ID_TbMantaghe.ToLower
                Return _Col_ID_TbMantaghe
            Case _ID_TbKhedmat.ToLower
                Return _Col_ID_TbKhedmat
            Case _ID_TbTadris.ToLower
                Return _Col_ID_TbTadris
            Case _ID_TbYears.ToLower
                Return _Col_ID_TbYears
            Case _Type_Eblagh.ToLower
                Return _Col_Type_Eblagh
            Case _Status_Eblagh.ToLower
                Return _Col_Status_Eblagh

            ' In this direction a physical name returns the readable name, so callers may pass
            ' either form and get the other back.
            Case _Col_ID_TbPrs.ToLower
                Return _ID_TbPrs
            Case _Col_ID_TbPost.ToLower
                Return _ID_TbPost
            Case _Col_ID_TbMaghta.ToLower
                Return _ID_TbMaghta
            Case _Col_ID_TbMantaghe.ToLower
                Return _ID_TbMantaghe
            Case _Col_ID_TbKhedmat.ToLower
                Return _ID_TbKhedmat
            Case _Col_ID_TbTadris.ToLower
                Return _ID_TbTadris
            Case _Col_ID_TbYears.ToLower
                Return _ID_TbYears
            Case _Col_Type_Eblagh.ToLower
                Return _Type_Eblagh
            Case _Col_Status_Eblagh.ToLower
                Return _Status_Eblagh

        End Select

        Return Nothing

    End Function
    ''' <summary>
    ''' IDs default to 0. _LstMaghta, _LstMantaghe and _LstPost start as empty lists, but _LstTadris
    ''' starts as Nothing, so code adding to it must assign a list first.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbPost As Int64 = 0
        Public _ID_TbPrs As Int64 = 0
        Public _ID_TbDetailEblagh As Int64 = 0
        Public _ID_TbMaghta As Int64 = 0
        Public _ID_TbMantaghe As Int64 = 0
        Public _ID_TbTadris As Int64 = 0
        Public _ID_TbKhedmat As Int64 = 0
        Public _ID_TbYears As Int64 = 0
        Public _Type_Eblagh As Int64 = 0
        Public _Status_Eblagh As Int32 = 0
        Public _LstMaghta As New List(Of Int64)
        Public _LstMantaghe As New List(Of Int64)
        Public _LstPost As New List(Of Int64)
        Public _LstTadris As List(Of Int64)
        ''' <summary>
        ''' This is a plain Int32 that defaults to 0, not the _Updated type used for change flags in
        ''' the Tb74 class.
        ''' </summary>
        Public _Updated_Status_Eblagh As Int32 = 0

        '-----------------------------------------
    End Class
    Public Shared Function _GetSqlCommand() As String
        Dim _Var_Str As String = String.Empty

        ' The output starts with Tb42.Col403 as ID_TbPrs. ID_TbDetailEblagh, on Col402, comes last
        ' even though its physical number is the lowest, and only that last item has no trailing
        ' comma.
        _Var_Str += _TablesName & "." & _Col_ID_TbPrs & " as ID_TbPrs" & ","
        _Var_Str += _TablesName & "." & _Col_ID_TbPost & " as ID_TbPost" & ","
        _Var_Str += _TablesName & "." & _Col_ID_TbMaghta & " as ID_TbMaghta" & ","
        _Var_Str += _TablesName & "." & _Col_ID_TbMantaghe & " as ID_TbMantaghe" & ","

        _Var_Str += _TablesName & "." & _Col_ID_TbKhedmat & " as ID_TbKhedmat" & ","
        _Var_Str += _TablesName & "." & _Col_ID_TbTadris & " as ID_TbTadris" & ","
        _Var_Str += _TablesName & "." & _Col_ID_TbYears & " as ID_TbYears" & ","
        _Var_Str += _TablesName & "." & _Col_Type_Eblagh & " as Type_Eblagh" & ","
        _Var_Str += _TablesName & "." & _Col_Status_Eblagh & " as Status_Eblagh" & ","

        _Var_Str += _TablesName & "." & _Col_ID_TbDetailEblagh & " as ID_TbDetailEblagh"

        Return _Var_Str
    End Function

End Class
