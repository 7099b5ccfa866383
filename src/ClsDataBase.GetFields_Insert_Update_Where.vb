Imports System.Reflection

Partial Public Class ClsDataBase

    ''' <summary>
    ''' Statements of an access class built from its InfoTable and its Data class: field _X of the
    ''' InfoTable is the column _TypeData._Col_X, named _TypeData._X (the parameter @ plus that
    ''' name); the table is _TypeData._TablesName and _Key names the identity field. A field is
    ''' taken when it holds a value (not 0, not empty, in a search not -1, the InfoTables' mark of an
    ''' unset code) or, outside a search, when its _Update_ flag is _Yes. The key is compared in a
    ''' search only, and never through DecryptByPassPhrase.
    ''' </summary>
    Public Shared Function _GetFields(ByVal _info As Object, ByVal _TypeData As Type, ByVal _Key As String, ByVal _Is_Search As Boolean) As List(Of FieldInfo)
        Dim _lst As New List(Of FieldInfo)
        For Each _Field As FieldInfo In _info.GetType().GetFields()
            If _Field.Name.StartsWith("_Update_") OrElse IsNothing(_TypeData.GetField("_Col" & _Field.Name)) Then Continue For
            If _Field.Name = _Key And Not _Is_Search Then Continue For
            Dim _Value As Object = _Field.GetValue(_info)
            Dim _Flag As FieldInfo = _info.GetType().GetField("_Update" & _Field.Name)
            If (Not IsNothing(_Value) AndAlso CStr(_Value) <> String.Empty AndAlso CStr(_Value) <> "0" AndAlso Not (_Is_Search AndAlso CStr(_Value) = "-1")) _
               OrElse (Not _Is_Search AndAlso Not IsNothing(_Flag) AndAlso CType(_Flag.GetValue(_info), ClsGlobal._Updated) = ClsGlobal._Updated._Yes) Then
                _lst.Add(_Field)
            End If
        Next
        Return _lst
    End Function

    ''' <summary>
    ''' The value of the constant _Name of _TypeData.
    ''' </summary>
    Public Shared Function _GetConst(ByVal _TypeData As Type, ByVal _Name As String) As String
        Return CStr(_TypeData.GetField(_Name).GetValue(Nothing))
    End Function

    ''' <summary>
    ''' True when the table is written through EncryptByPassPhrase and read through
    ''' DecryptByPassPhrase: no other database is asked for and the current one is Network or
    ''' Local_SqlExperss.
    ''' </summary>
    Public Shared Function _Is_Encrypt(ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase) As Boolean
        Return _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss)
    End Function

    ''' <summary>
    ''' Sets _StrSql to the INSERT of the fields of _info and adds their parameters.
    ''' </summary>
    Public Sub _Set_Insert(ByVal _info As Object, ByVal _TypeData As Type, ByVal _Key As String, ByVal _Encrypt As Boolean)
        Dim _STRField As String = String.Empty
        Dim _STRValue As String = String.Empty
        For Each _Field As FieldInfo In _GetFields(_info, _TypeData, _Key, False)
            Dim _Name As String = _GetConst(_TypeData, _Field.Name)
            If _STRField <> String.Empty Then
                _STRField &= ","
                _STRValue &= ","
            End If
            _STRField &= _GetConst(_TypeData, "_Col" & _Field.Name)
            _STRValue &= IIf(_Encrypt, ClsGlobal._GetString_EncryptByPassPhrase(_Name, _Name, ClsGlobal._TypeItem._Insert_Value), "@" & _Name)
            _lstParameterName.Add("@" & _Name)
            _lstParameterValue.Add(_Field.GetValue(_info))
        Next
        _StrSql = "Insert Into " & _GetConst(_TypeData, "_TablesName") & " ( " & _STRField & " ) Values ( " & _STRValue & ")"
    End Sub

    ''' <summary>
    ''' Sets _StrSql to the UPDATE of the row _Key of _info with its fields and adds their
    ''' parameters. False (and nothing set) when no field is to be written.
    ''' </summary>
    Public Function _Set_Update(ByVal _info As Object, ByVal _TypeData As Type, ByVal _Key As String, ByVal _Encrypt As Boolean) As Boolean
        Dim _Set As String = String.Empty
        For Each _Field As FieldInfo In _GetFields(_info, _TypeData, _Key, False)
            Dim _Name As String = _GetConst(_TypeData, _Field.Name)
            Dim _Col As String = _GetConst(_TypeData, "_Col" & _Field.Name)
            If _Set <> String.Empty Then _Set &= ","
            _Set &= IIf(_Encrypt, ClsGlobal._GetString_EncryptByPassPhrase(_Col, _Name, ClsGlobal._TypeItem._Update_Value), _Col & "=@" & _Name)
            _lstParameterName.Add("@" & _Name)
            _lstParameterValue.Add(_Field.GetValue(_info))
        Next
        If _Set = String.Empty Then Return False
        _StrSql = "Update " & _GetConst(_TypeData, "_TablesName") & " Set " & _Set & " Where " & _GetConst(_TypeData, "_Col" & _Key) & "=@" & _GetConst(_TypeData, _Key)
        _lstParameterName.Add("@" & _GetConst(_TypeData, _Key))
        _lstParameterValue.Add(_info.GetType().GetField(_Key).GetValue(_info))
        Return True
    End Function

    ''' <summary>
    ''' The conditions (column = parameter) of the fields of _info that hold values, with their
    ''' parameters added; columns are qualified with the table name.
    ''' </summary>
    Public Function _Get_Where(ByVal _info As Object, ByVal _TypeData As Type, ByVal _Key As String, ByVal _Encrypt As Boolean) As List(Of String)
        Dim _Where As New List(Of String)
        Dim _Table As String = _GetConst(_TypeData, "_TablesName")
        For Each _Field As FieldInfo In _GetFields(_info, _TypeData, _Key, True)
            Dim _Name As String = _GetConst(_TypeData, _Field.Name)
            Dim _Col As String = _Table & "." & _GetConst(_TypeData, "_Col" & _Field.Name)
            _Where.Add(IIf(_Encrypt And _Field.Name <> _Key, ClsGlobal._GetString_DecryptByPassPhrase(_Col, _Name, ClsGlobal._TypeItem._Select_Condition, False, "", False), _Col & "=@" & _Name))
            _lstParameterName.Add("@" & _Name)
            _lstParameterValue.Add(_Field.GetValue(_info))
        Next
        Return _Where
    End Function

    ''' <summary>
    ''' "_Col in (@_lst0,@_lst1,...)" for the ids of _lst, with their parameters added; the names
    ''' go on from the parameters already added, so a second list in one statement keeps its own.
    ''' </summary>
    Public Function _Get_Where_In(ByVal _Col As String, ByVal _lst As List(Of Long)) As String
        Dim _In As New List(Of String)
        For n As Integer = 0 To _lst.Count - 1
            _In.Add("@_lst" & _lstParameterName.Count)
            _lstParameterName.Add("@_lst" & _lstParameterName.Count)
            _lstParameterValue.Add(_lst(n))
        Next
        Return _Col & " in (" & String.Join(",", _In) & ")"
    End Function

    ''' <summary>
    ''' The column _Col as read in a condition: decrypted to text when _Encrypt.
    ''' </summary>
    Public Shared Function _Get_Column(ByVal _Col As String, ByVal _Encrypt As Boolean) As String
        Return IIf(_Encrypt, "convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "'," & _Col & "))", _Col)
    End Function
End Class
