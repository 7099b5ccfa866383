' Describes one small table to the rest of the program and builds the SQL fragments used to read
' and write it. The class is an in-memory DataTable whose columns carry logical names such as
' ID_TbXJOBHAMS. The database stores the same data under the physical table Tb113 and the columns
' Col2047 to Col2049. The shared functions translate between logical names, physical names and
' captions, and turn a ClsGlobal._Type_Value_Return choice into a column list. InfoTable carries
' one row's values as plain fields.
Imports System.Data.SqlClient

Public Class ClsTbXJOBHAMSData
    Inherits System.Data.DataTable

    ''' <summary>
    ''' Physical table name; it becomes the DataTable's TableName and the qualifier in the
    ''' table-qualified select lists.
    ''' </summary>
    Public Const _TablesName As String = "Tb113"

    ''' <summary>
    ''' Logical column names; they name the DataColumns and serve as the aliases in the select
    ''' lists.
    ''' </summary>
    Public Const _ID_TbXJOBHAMS As String = "ID_TbXJOBHAMS"
    Public Const _Job_Code_TbXJOBHAMS As String = "Job_Code_TbXJOBHAMS"
    Public Const _Job_Desc_TbXJOBHAMS As String = "Job_Desc_TbXJOBHAMS"

    ''' <summary>
    ''' Physical column names; Get_ColumnName pairs each logical name with one of these, so both
    ''' lists must change together.
    ''' </summary>
    Public Const _Col_ID_TbXJOBHAMS As String = "Col2047"
    Public Const _Col_Job_Code_TbXJOBHAMS As String = "Col2048"
    Public Const _Col_Job_Desc_TbXJOBHAMS As String = "Col2049"

    ''' <summary>
    ''' The schema is built at construction, so a new instance already has its three columns and its
    ''' key.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub

    ''' <summary>
    ''' Call this once per instance, because a second call would add columns whose names are already
    ''' present, which DataTable rejects.
    ''' </summary>
    Public Sub BuildTable()
        TableName = _TablesName

        Dim _Column As System.Data.DataColumn

        ' Auto-increment with seed 1 and step 1 numbers new rows 1, 2, 3 and so on, unless rows
        ' already in the table carry their own IDs.
        _Column = New System.Data.DataColumn(_ID_TbXJOBHAMS, GetType(System.Int64))
        _Column.AutoIncrement = True
        _Column.AutoIncrementSeed = 1
        _Column.AutoIncrementStep = 1
        Columns.Add(_Column)
        ' The key is set only after Columns.Add, because Columns(_ID_TbXJOBHAMS) looks the column
        ' up by name and finds nothing before it is added.
        Me.PrimaryKey = New DataColumn() {Columns(_ID_TbXJOBHAMS)}
        _Column = New System.Data.DataColumn(_Job_Code_TbXJOBHAMS, GetType(System.Int64))
        _Column.DefaultValue = 0
        Columns.Add(_Column)
        _Column = New System.Data.DataColumn(_Job_Desc_TbXJOBHAMS, GetType(System.String))
        _Column.DefaultValue = ""
        Columns.Add(_Column)
    End Sub

    ''' <summary>
    ''' Gives 18 for the two Int64 columns and -1 for the string column. Any other name matches no
    ''' case and returns 0, the unassigned default of _Return.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        Dim _Return As Integer
        Select Case _ColumnName
            Case _ID_TbXJOBHAMS
                Return 18
            Case _Job_Code_TbXJOBHAMS
                Return 18
            Case _Job_Desc_TbXJOBHAMS
                Return -1
        End Select
        Return _Return
    End Function

    ''' <summary>
    ''' Maps names both ways. A logical name returns its caption, a caption returns its logical
    ''' name, and a short name without the table suffix also returns the logical name. The input is
    ''' normalized and lowercased first, so the logical-name cases compare against lowercased
    ''' constants. Unmatched input returns String.Empty.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower
        Select Case _ColumnName
            Case _ID_TbXJOBHAMS.ToLower
                Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Job_Code_TbXJOBHAMS.ToLower
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Job_Desc_TbXJOBHAMS.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                Return _ID_TbXJOBHAMS
            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return _Job_Code_TbXJOBHAMS
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return _Job_Desc_TbXJOBHAMS
            ' Short-name form: "Job_Code_TbXJOBHAMS" minus "_TbXJOBHAMS", lowercased, is
            ' "job_code", so input that normalizes to "job_code" yields Job_Code_TbXJOBHAMS. The
            ' ID has no short-name case.
            Case _Job_Code_TbXJOBHAMS.Replace("_TbXJOBHAMS", "").ToLower
                Return _Job_Code_TbXJOBHAMS
            Case _Job_Desc_TbXJOBHAMS.Replace("_TbXJOBHAMS", "").ToLower
                Return _Job_Desc_TbXJOBHAMS
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' The match is on the exact logical name, with no normalization, unlike _GetStringName.
    ''' Unknown names return String.Empty.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbXJOBHAMS
                Return _Col_ID_TbXJOBHAMS
            Case _Job_Code_TbXJOBHAMS
                Return _Col_Job_Code_TbXJOBHAMS
            Case _Job_Desc_TbXJOBHAMS
                Return _Col_Job_Desc_TbXJOBHAMS
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Builds a comma-separated column list and returns an empty string for any enum value not
    ''' handled here.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _Return As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' The insert lists leave out the ID column and name only the physical code and
            ' description columns, "Col2048 , Col2049".
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                _Return &= "" & _Col_Job_Code_TbXJOBHAMS & " , "
                _Return &= "" & _Col_Job_Desc_TbXJOBHAMS & ""
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_Col_Job_Code_TbXJOBHAMS, _Job_Code_TbXJOBHAMS, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_Col_Job_Desc_TbXJOBHAMS, _Job_Desc_TbXJOBHAMS, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ""
            Case ClsGlobal._Type_Value_Return._Select_Header
                _Return &= "" & _ID_TbXJOBHAMS & " , "
                _Return &= "" & _Job_Code_TbXJOBHAMS & " , "
                _Return &= "" & _Job_Desc_TbXJOBHAMS & ""
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' This header variant qualifies the logical names with the physical table name,
                ' and the ID is aliased to itself.
                _Return &= "" & _TablesName & "." & _ID_TbXJOBHAMS & " as " & _ID_TbXJOBHAMS & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Job_Code_TbXJOBHAMS, _Job_Code_TbXJOBHAMS, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Job_Desc_TbXJOBHAMS, _Job_Desc_TbXJOBHAMS, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ""
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _Return &= "" & _TablesName & "." & _Col_ID_TbXJOBHAMS & " , "
                _Return &= "" & _TablesName & "." & _Col_Job_Code_TbXJOBHAMS & " , "
                _Return &= "" & _TablesName & "." & _Col_Job_Desc_TbXJOBHAMS & ""
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                ' For example, the result here is "Tb113.Col2047 as ID_TbXJOBHAMS , Tb113.Col2048
                ' as Job_Code_TbXJOBHAMS , Tb113.Col2049 as Job_Desc_TbXJOBHAMS", so result
                ' columns come back under the logical names that BuildTable uses.
                _Return &= "" & _TablesName & "." & _Col_ID_TbXJOBHAMS & " as " & _ID_TbXJOBHAMS & " , "
                _Return &= "" & _TablesName & "." & _Col_Job_Code_TbXJOBHAMS & " as " & _Job_Code_TbXJOBHAMS & " , "
                _Return &= "" & _TablesName & "." & _Col_Job_Desc_TbXJOBHAMS & " as " & _Job_Desc_TbXJOBHAMS & ""
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _Return &= "" & _TablesName & "." & _Col_ID_TbXJOBHAMS & " as " & _ID_TbXJOBHAMS & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Job_Code_TbXJOBHAMS, _Job_Code_TbXJOBHAMS, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Return &= "" & ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Job_Desc_TbXJOBHAMS, _Job_Desc_TbXJOBHAMS, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ""
        End Select
        Return _Return
    End Function

    ''' <summary>
    ''' Plain holder for one row, with one public field per column and named like the logical-name
    ''' constants.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXJOBHAMS As Int64
        Public _Job_Code_TbXJOBHAMS As Int64
        Public _Job_Desc_TbXJOBHAMS As String

        Public Sub New()
            _ID_TbXJOBHAMS = 0
            ' The code starts at -1 here, while the DataTable column defaults to 0, so a new
            ' InfoTable and a new DataRow differ in this field.
            _Job_Code_TbXJOBHAMS = -1
            _Job_Desc_TbXJOBHAMS = String.Empty

        End Sub

    End Class

End Class
