' Builds an in-memory DataTable that exists only for viewing and is not read from or written to
' the database. The constructor creates 65 text columns: two identifier columns, a description
' column, seven numbered groups of eight columns each, and one unnumbered group of six. It then
' pre-fills twenty rows, one for each fixed description label. Callers fill the other cells of
' these rows and bind the table for display, addressing columns through the public name constants.
Imports System.Data
Public Class ClsTbHokmBedehiShahedView
    Inherits DataTable
    'This table is not existed in the database but this class is used to view data.
    Public Enum Selection
        None
        Logged
        NotLogged
    End Enum
    ''' <summary>
    ''' Name constant exposed for callers; the constructor does not assign it to the table's
    ''' TableName.
    ''' </summary>
    Public Const _TablesName As String = "TbHokmBedehiShahedView"
    ''' <summary>
    ''' Column names below are the keys used both by the constructor and by outside code, so
    ''' changing a value renames the column everywhere it is looked up by constant.
    ''' </summary>
    Public Const _ID_TbHBedehiKosor As String = "ID_TbHBedehiKosor"
    Public Const _ID_TBPrs As String = "ID_TBPrs"
    ''' <summary>
    ''' Seven groups share one pattern, suffix 1 through 7, with ID, DtStart, DtEnd, Per, Fi_Hokm,
    ''' Score_Hokm, Fi_OK and Score_OK. The string values begin "Id_" while the constant names begin
    ''' "_ID_", so code that uses literal strings instead of the constants must match the values.
    ''' </summary>
    Public Const _ID_TbHokm_1 As String = "Id_TbHokm_1"
    Public Const _DtStart_1 As String = "DtStart_1"
    Public Const _DtEnd_1 As String = "DtEnd_1"
    Public Const _Per_1 As String = "Per_1"
    Public Const _Fi_Hokm_1 As String = "Fi_Hokm_1"
    Public Const _Score_Hokm_1 As String = "Score_Hokm_1"
    Public Const _Fi_OK_1 As String = "Fi_OK_1"
    Public Const _Score_OK_1 As String = "Score_OK_1"
    Public Const _ID_TbHokm_2 As String = "Id_TbHokm_2"
    Public Const _DtStart_2 As String = "DtStart_2"
    Public Const _DtEnd_2 As String = "DtEnd_2"
    Public Const _Per_2 As String = "Per_2"
    Public Const _Fi_Hokm_2 As String = "Fi_Hokm_2"
    Public Const _Score_Hokm_2 As String = "Score_Hokm_2"
    Public Const _Fi_OK_2 As String = "Fi_OK_2"
    Public Const _Score_OK_2 As String = "Score_OK_2"
    Public Const _ID_TbHokm_3 As String = "Id_TbHokm_3"
    Public Const _DtStart_3 As String = "DtStart_3"
    Public Const _DtEnd_3 As String = "DtEnd_3"
    Public Const _Per_3 As String = "Per_3"
    Public Const _Fi_Hokm_3 As String = "Fi_Hokm_3"
    Public Const _Score_Hokm_3 As String = "Score_Hokm_3"
    Public Const _Fi_OK_3 As String = "Fi_OK_3"
    Public Const _Score_OK_3 As String = "Score_OK_3"
    Public Const _ID_TbHokm_4 As String = "Id_TbHokm_4"
    Public Const _DtStart_4 As String = "DtStart_4"
    Public Const _DtEnd_4 As String = "DtEnd_4"
    Public Const _Per_4 As String = "Per_4"
    Public Const _Fi_Hokm_4 As String = "Fi_Hokm_4"
    Public Const _Score_Hokm_4 As String = "Score_Hokm_4"
    Public Const _Fi_OK_4 As String = "Fi_OK_4"
    Public Const _Score_OK_4 As String = "Score_OK_4"
    Public Const _ID_TbHokm_5 As String = "Id_TbHokm_5"
    Public Const _DtStart_5 As String = "DtStart_5"
    Public Const _DtEnd_5 As String = "DtEnd_5"
    Public Const _Per_5 As String = "Per_5"
    Public Const _Fi_Hokm_5 As String = "Fi_Hokm_5"
    Public Const _Score_Hokm_5 As String = "Score_Hokm_5"
    Public Const _Fi_OK_5 As String = "Fi_OK_5"
    Public Const _Score_OK_5 As String = "Score_OK_5"
    Public Const _ID_TbHokm_6 As String = "Id_TbHokm_6"
    Public Const _DtStart_6 As String = "DtStart_6"
    Public Const _DtEnd_6 As String = "DtEnd_6"
    Public Const _Per_6 As String = "Per_6"
    Public Const _Fi_Hokm_6 As String = "Fi_Hokm_6"
    Public Const _Score_Hokm_6 As String = "Score_Hokm_6"
    Public Const _Fi_OK_6 As String = "Fi_OK_6"
    Public Const _Score_OK_6 As String = "Score_OK_6"
    Public Const _ID_TbHokm_7 As String = "Id_TbHokm_7"
    Public Const _DtStart_7 As String = "DtStart_7"
    Public Const _DtEnd_7 As String = "DtEnd_7"
    Public Const _Per_7 As String = "Per_7"
    Public Const _Fi_Hokm_7 As String = "Fi_Hokm_7"
    Public Const _Score_Hokm_7 As String = "Score_Hokm_7"
    Public Const _Fi_OK_7 As String = "Fi_OK_7"
    Public Const _Score_OK_7 As String = "Score_OK_7"
    ''' <summary>
    ''' The unnumbered group repeats the numbered pattern without DtEnd and Per, so it holds six
    ''' columns instead of eight.
    ''' </summary>
    Public Const _ID_TbHokm As String = "Id_TbHokm"
    Public Const _DtStart As String = "DtStart"
    Public Const _Fi_Hokm As String = "Fi_Hokm"
    Public Const _Score_Hokm As String = "Score_Hokm"
    Public Const _Fi_OK As String = "Fi_OK"
    Public Const _Score_OK As String = "Score_OK"
    Public Const _SharhePardakht As String = "SharhePardakht"
    ''' <summary>
    ''' Columns.Add with only a name creates String-typed columns. Every cell therefore holds text
    ''' or DBNull, and callers must parse any date, percentage or amount they read back.
    ''' </summary>
    Public Sub New()
        Me.Columns.Add(_ID_TbHBedehiKosor)
        Me.Columns.Add(_ID_TBPrs)
        ' The description column is added third even though its constant is declared last. Its
        ' ordinal position is therefore 2, which sets its place in any grid that generates columns
        ' automatically and in any code that reads columns by index.
        Me.Columns.Add(_SharhePardakht)
        ' The numbered groups are added in order 1 to 7. Group n starts at ordinal 3 + 8 × (n −
        ' 1), so group 1 starts at 3 and group 7 at 51. The unnumbered group occupies ordinals 59
        ' to 64.
        Me.Columns.Add(_ID_TbHokm_1)
        Me.Columns.Add(_DtStart_1)
        Me.Columns.Add(_DtEnd_1)
        Me.Columns.Add(_Per_1)
        Me.Columns.Add(_Fi_Hokm_1)
        Me.Columns.Add(_Score_Hokm_1)
        Me.Columns.Add(_Fi_OK_1)
        Me.Columns.Add(_Score_OK_1)
        Me.Columns.Add(_ID_TbHokm_2)
        Me.Columns.Add(_DtStart_2)
        Me.Columns.Add(_DtEnd_2)
        Me.Columns.Add(_Per_2)
        Me.Columns.Add(_Fi_Hokm_2)
        Me.Columns.Add(_Score_Hokm_2)
        Me.Columns.Add(_Fi_OK_2)
        Me.Columns.Add(_Score_OK_2)
        Me.Columns.Add(_ID_TbHokm_3)
        Me.Columns.Add(_DtStart_3)
        Me.Columns.Add(_DtEnd_3)
        Me.Columns.Add(_Per_3)
        Me.Columns.Add(_Fi_Hokm_3)
        Me.Columns.Add(_Score_Hokm_3)
        Me.Columns.Add(_Fi_OK_3)
        Me.Columns.Add(_Score_OK_3)
        Me.Columns.Add(_ID_TbHokm_4)
        Me.Columns.Add(_DtStart_4)
        Me.Columns.Add(_DtEnd_4)
        Me.Columns.Add(_Per_4)
        Me.Columns.Add(_Fi_Hokm_4)
        Me.Columns.Add(_Score_Hokm_4)
        Me.Columns.Add(_Fi_OK_4)
        Me.Columns.Add(_Score_OK_4)
        Me.Columns.Add(_ID_TbHokm_5)
        Me.Columns.Add(_DtStart_5)
        Me.Columns.Add(_DtEnd_5)
        Me.Columns.Add(_Per_5)
        Me.Columns.Add(_Fi_Hokm_5)
        Me.Columns.Add(_Score_Hokm_5)
        Me.Columns.Add(_Fi_OK_5)
        Me.Columns.Add(_Score_OK_5)
        Me.Columns.Add(_ID_TbHokm_6)
        Me.Columns.Add(_DtStart_6)
        Me.Columns.Add(_DtEnd_6)
        Me.Columns.Add(_Per_6)
        Me.Columns.Add(_Fi_Hokm_6)
        Me.Columns.Add(_Score_Hokm_6)
        Me.Columns.Add(_Fi_OK_6)
        Me.Columns.Add(_Score_OK_6)
        Me.Columns.Add(_ID_TbHokm_7)
        Me.Columns.Add(_DtStart_7)
        Me.Columns.Add(_DtEnd_7)
        Me.Columns.Add(_Per_7)
        Me.Columns.Add(_Fi_Hokm_7)
        Me.Columns.Add(_Score_Hokm_7)
        Me.Columns.Add(_Fi_OK_7)
        Me.Columns.Add(_Score_OK_7)
        Me.Columns.Add(_ID_TbHokm)
        Me.Columns.Add(_DtStart)
        Me.Columns.Add(_Fi_Hokm)
        Me.Columns.Add(_Score_Hokm)
        Me.Columns.Add(_Fi_OK)
        Me.Columns.Add(_Score_OK)
        'add fee Titles to table
        Dim NewRow As DataRow
        ' The same NewRow variable is reused for every row. This works because Rows.Add attaches
        ' the current DataRow to the table before the variable is pointed at a fresh row.
        NewRow = Me.NewRow
        ' Each pre-filled row sets only the description cell and leaves the other 64 columns as
        ' DBNull. No identifier is stored, so a row's position, from 0 to 19, is the only thing
        ' that ties it to its label. Inserting, removing or reordering rows here shifts the index
        ' of every row after it.
        NewRow(_SharhePardakht) = "حق شغل / حقوق مبنا"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "حق مدیریت / سرپرستی"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "حق شاغل / افزایش سنواتی"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "تفاوت تطبیق"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "فوق العاده ایثارگری"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "خدمت در مناطق جنگی / جذب"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "نشان دولتی / برجستگی"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "فوق العاده شغل"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "فوق العاده سختی کار"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        ' Labels are plain display text stored in the description column, so editing a label's
        ' wording does not change the row's position.
        NewRow(_SharhePardakht) = "تفاوت تعدیل 97 تفاوت جزء(1) بند الف تبصره 12 ق.ب سال 97"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "تفاوت بند (ی) تبصره 12 ق.ب سال 98"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "فوق العاده رتبه بندی"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "فوق العاده ویژه"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "ترمیم حقوق"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "فوق العاده تخصصی"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "فوق العاده مدرسه یاران"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "فوق العاده خاص"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "حداقل دریافتی"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        NewRow(_SharhePardakht) = "تفاوت با حداقل حقوق سال"
        Me.Rows.Add(NewRow)
        NewRow = Me.NewRow
        ' The last row is added at index 19. Rows that callers append after construction land
        ' after it, beginning at index 20.
        NewRow(_SharhePardakht) = "مجموع"
        Me.Rows.Add(NewRow)
    End Sub
End Class
