''' <summary>
''' Reads, inserts and updates rows of Tb8 from an InfoTable, treating an empty _Name and a zero
''' _Id_TbPermission as not set. Each method builds SQL text in a new ClsDataBase and adds a
''' parameter for each set field, mapping _Name to Col37 and _Id_TbPermission to Col38. _Search lets
''' _ReadData fill a new ClsTbPermissionData; _Insert returns _InsertData's value or -1; _Update
''' writes only Col37 and uses Col38 as the key.
''' </summary>
Public Class ClstbPermissionAccess
    Public Function _Search(ByVal _info As ClsTbPermissionData.InfoTable) As ClsTbPermissionData
        Dim _DB As New ClsDataBase
        ' The column list comes from ClsTbPermissionData._GetSqlCommand, the same type that
        ' _ReadData fills below.
        _DB._StrSql = " Select " & ClsTbPermissionData._GetSqlCommand & " From Tb8"
        Dim _StrSql As String = String.Empty
        Dim _HasCondition As Boolean = False
        With _info
            If ._Name <> String.Empty Then
                _HasCondition = True
                _StrSql &= "Col37=@Col37"
                _DB._lstParameterName.Add("@Col37")
                _DB._lstParameterValue.Add(._Name)
            End If
            If ._Id_TbPermission <> 0 Then
                ' _HasCondition marks that a condition is already written, so " and " only ever joins two
                ' conditions.
                If _HasCondition = True Then _StrSql &= " and "
                _HasCondition = True
                _StrSql &= "Col38=@Col38"
                _DB._lstParameterName.Add("@Col38")
                _DB._lstParameterValue.Add(._Id_TbPermission)
            End If
        End With
        ' With neither field set, no Where is added and every row of Tb8 is read. Name "X" with id
        ' 3 gives "Where Col37=@Col37 and Col38=@Col38".
        If _HasCondition Then
            _DB._StrSql &= " Where " & _StrSql
        End If

        Return _DB._ReadData(New ClsTbPermissionData)
    End Function
    Public Function _Insert(ByVal _info As ClsTbPermissionData.InfoTable) As Long
        Dim _DB As New ClsDataBase

        _DB._StrSql = "Insert Into Tb8 ( "
        Dim _Fild As String = String.Empty
        Dim _Value As String = String.Empty
        Dim _HasColumn As Boolean = False

        With _info
            If ._Name <> String.Empty Then
                _HasColumn = True
                _Fild = "Col37"
                _Value = "@Col37"
                _DB._lstParameterName.Add("@Col37")
                _DB._lstParameterValue.Add(._Name)
            End If
        End With
        ' With an empty name there is no column to insert, so -1 is returned and nothing reaches
        ' the database.
        If Not _HasColumn Then Return -1
        _DB._StrSql &= _Fild & " ) Values ( " & _Value & ")"
        Return _DB._InsertData
    End Function
    Public Function _Update(ByVal _info As ClsTbPermissionData.InfoTable) As Boolean
        Dim _DB As New ClsDataBase
        _DB._StrSql = "Update Tb8 Set "
        Dim _HasColumn As Boolean = False
        With _info
            If ._Name <> String.Empty Then
                _HasColumn = True
                _DB._StrSql &= "Col37=@Col37"
                _DB._lstParameterName.Add("@Col37")
                _DB._lstParameterValue.Add(._Name)

            End If
            ' The Where clause is added only once a column is set. With an empty name the function
            ' ends without running anything and returns False, the Boolean default. An id of 0 is
            ' still used as the key.
            If _HasColumn Then
                _DB._StrSql &= " Where Col38=@Col38"
                _DB._lstParameterName.Add("@Col38")
                _DB._lstParameterValue.Add(._Id_TbPermission)
                Return _DB._ExecuteData
            End If

        End With

    End Function
End Class
