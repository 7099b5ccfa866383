' Builds parameterised select, insert and update statements for Tb3 from a
' ClsTbFaraiandData.InfoTable. A column is written only when its member is not empty or zero, and
' ClsDataBase's name and value lists are kept in step with the placeholders. Searching can filter
' on Col14, Col13 and Col15; inserting writes only Col14 and Col13; updating sets those two and
' picks the row by Col15.
Option Infer On
Public Class ClsTbFaraiandAccess

	Public Function _Search(ByVal _info As ClsTbFaraiandData.InfoTable) As ClsTbFaraiandData
		Dim _DataBase As New ClsDataBase
		_DataBase._StrSql = " Select " & ClsTbFaraiandData._GetSqlCommand() & " From Tb3"
		Dim _StrWhere As String = String.Empty
		Dim _AddCondition As Boolean = False
		With _info
			If Not _info._Type = Nothing Then
				_AddCondition = True
				_StrWhere &= "Col14=@Col14"
				_DataBase._lstParameterName.Add("@Col14")
				_DataBase._lstParameterValue.Add(_info._Type)
			End If
			If Not _info._Name = String.Empty Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Col13=@Col13"
				_DataBase._lstParameterName.Add("@Col13")
				_DataBase._lstParameterValue.Add(_info._Name)
			End If
			If Not _info._ID_TbFaraiand = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Col15=@Col15"
				_DataBase._lstParameterName.Add("@Col15")
				_DataBase._lstParameterValue.Add(_info._ID_TbFaraiand)
			End If
		End With
		If _AddCondition = True Then
			_DataBase._StrSql &= " Where " & _StrWhere
		End If
		Return _DataBase._ReadData(New ClsTbFaraiandData, ClsGlobal._TypeDataBase.None, "", False)
	End Function

	''' <summary>
	''' درج اطلاعات جدول
	''' </summary>
	Public Function _Insert(ByVal _info As ClsTbFaraiandData.InfoTable) As Int64
		' _ID_TbFaraiand is never part of the insert, so this statement gives Col15 no value.
		Dim _DataBase As New ClsDataBase
		_DataBase._StrSql = "Insert Into Tb3 ( "
		Dim _StrFields As String = String.Empty
		Dim _StrValues As String = String.Empty
		Dim _AddComma As Boolean = False
		With _info
			If Not _info._Type = Nothing Then
				_AddComma = True
				_StrFields = "Col14"
				_StrValues = "@Col14"
				_DataBase._lstParameterName.Add("@Col14")
				_DataBase._lstParameterValue.Add(_info._Type)
			End If
			If Not _info._Name = String.Empty Then
				If _AddComma = True Then
					_StrFields &= ","
					_StrValues &= ","
				End If
				_AddComma = True
				_StrFields &= "Col13"
				_StrValues &= "@Col13"
				_DataBase._lstParameterName.Add("@Col13")
				_DataBase._lstParameterValue.Add(_info._Name)
			End If
		End With
		If _AddComma = True Then
			_DataBase._StrSql &= _StrFields & " ) Values ( " & _StrValues & ")"
		End If
		Return _DataBase._InsertData(ClsGlobal._TypeDataBase.None, "", False)
	End Function

	''' <summary>
	''' ویرایش کلیه اطلاعات جدول
	''' </summary>
	Public Function _Update(ByVal _info As ClsTbFaraiandData.InfoTable) As Boolean
		Dim _DataBase As New ClsDataBase
		_DataBase._StrSql = "Update Tb3 Set "
		Dim _AddComma As Boolean = False
		With _info
			If Not _info._Type = Nothing Then
				_AddComma = True
				_DataBase._StrSql &= "Col14=@Col14"
				_DataBase._lstParameterName.Add("@Col14")
				_DataBase._lstParameterValue.Add(_info._Type)
			End If
			If Not _info._Name = String.Empty Then
				If _AddComma = True Then
					_DataBase._StrSql &= ","
				End If
				_AddComma = True
				_DataBase._StrSql &= "Col13=@Col13"
				_DataBase._lstParameterName.Add("@Col13")
				_DataBase._lstParameterValue.Add(_info._Name)
			End If
		End With
		If _AddComma = True Then
			' Col15 appears only in the Where clause, so the key itself is never changed; with no
			' set member the method returns False without running anything.
			_DataBase._StrSql &= " Where Col15=@Col15"
			_DataBase._lstParameterName.Add("@Col15")
			_DataBase._lstParameterValue.Add(_info._ID_TbFaraiand)
			Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
		End If
		Return False
	End Function

End Class
