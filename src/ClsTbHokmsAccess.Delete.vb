' Deletes Tb34 rows by building a DELETE statement on a new ClsDataBase in each call, registering
' parameters through its paired name and value lists, and running it with _ExecuteData. Which rows
' go depends on the method: one key on Col364, every row for a Col365 value, every row for a
' Col845 value, or, on a Transfer database at a given path, rows whose Col365 has no match in
' Tb22.Col170. On Network or Local_SqlExperss databases the Col365 and Col845 conditions come from
' _GetString_DecryptByPassPhrase instead of a plain comparison.
Partial Public Class ClsTbHokmsAccess

   Public Function _Delete(ByVal Nserial As String) As Boolean
      Dim _ObjDB As New ClsDataBase

      _ObjDB._StrSql &= " Delete From Tb34"
      _ObjDB._StrSql &= " Where Col364=@Id_TbHokms"

      _ObjDB._lstParameterName.Add("@Id_TbHokms")
      _ObjDB._lstParameterValue.Add(Nserial)
      ' The name and value sit at the same index in their two lists, so they must always be added
      ' in step.
      Return _ObjDB._ExecuteData(_TypeDataBase.None, "", False)
   End Function
   Public Function _Delete_All_Transfer(ByVal _strPath As String) As Boolean
      Dim _ObjDB As New ClsDataBase

      _ObjDB._StrSql &= " Delete From Tb34"

      ' Col365 is compared as stored, since _Insert with a named target writes plain values.
      _ObjDB._StrSql &= " Where Col365"


      _ObjDB._StrSql &= " not in ( Select Col170 From "
      _ObjDB._StrSql &= "Tb22)"

      ' No parameters are bound here; the NOT IN subquery runs against the database chosen by
      ' _TypeDataBase.Transfer and _strPath rather than the current one.
      Return _ObjDB._ExecuteData(_TypeDataBase.Transfer, _strPath, False)
   End Function
   ''' <summary>
   ''' حذف تمامی احکام مربوط به 1 پرسنلی خاص
   ''' </summary>
   ''' <param name="nserial">کد پرسنلی مربوطه</param>
   Public Function _Delete_Prs(ByVal nserial As Long) As Boolean
      Dim _ObjDB As New ClsDataBase

      _ObjDB._StrSql &= " Delete From Tb34"

      If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
         _ObjDB._StrSql &= " Where " & _GetString_DecryptByPassPhrase("Col365", "Id_TbPrs", _TypeItem._Select_Condition, False, "", False)
      Else
         _ObjDB._StrSql &= " Where Col365=@Id_TbPrs"
      End If

      ' The parameter is registered after either branch, so @Id_TbPrs is supplied whichever form
      ' the Where clause took.
      _ObjDB._lstParameterName.Add("@Id_TbPrs")
      _ObjDB._lstParameterValue.Add(nserial)
      Return _ObjDB._ExecuteData(_TypeDataBase.None, "", False)
   End Function
   ''' <summary>
   ''' بدهی و کسور تمامی پولیسه ها
   ''' </summary>
   Public Function _Delete_All_TbHBedehiKosor(ByVal nserial As Long) As Boolean
      Dim _ObjDB As New ClsDataBase

      _ObjDB._StrSql &= " Delete From Tb34"

      If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
         _ObjDB._StrSql &= " Where " & _GetString_DecryptByPassPhrase("Col845", "ID_TbHBedehiKosor", _TypeItem._Select_Condition, False, "", False)
      Else
         _ObjDB._StrSql &= " Where Col845=@ID_TbHBedehiKosor"
      End If

      ' As in _Delete_Prs, the parameter is added after the branch, so both condition forms
      ' receive @ID_TbHBedehiKosor.
      _ObjDB._lstParameterName.Add("@ID_TbHBedehiKosor")
      _ObjDB._lstParameterValue.Add(nserial)
      Return _ObjDB._ExecuteData(_TypeDataBase.None, "", False)
   End Function
End Class
