' Builds parameterised SQL for Tb30 from an InfoTable: a filtered select, a select joined with
' Tb29 and Tb17, an insert and an update. Every method follows the same pattern. For each member
' that is not empty or zero, it appends a column clause to the SQL text and adds the matching name
' and value to ClsDataBase's two parameter lists in the same order. It then hands the finished
' statement to ClsDataBase to read, insert or execute. No state is kept between calls, because
' each call creates its own ClsDataBase.
Option Infer On
Public Class ClsTbErgaTransferAccess

	''' <summary>
	''' Returns the Tb30 rows that match every set member of _info, joined with AND. A member equal
	''' to its type's default or an empty string counts as unset and adds no condition, so a value
	''' of zero can never be searched for.
	''' </summary>
	Public Function _Search(ByVal _info As ClsTbErgaTransferData.InfoTable) As ClsTbErgaTransferData
		Dim _DataBase As New ClsDataBase
		_DataBase._StrSql = " Select " & ClsTbErgaTransferData._GetSqlCommand() & " From Tb30"
		Dim _StrWhere As String = String.Empty
		' _AddCondition records whether a clause has already been written, so " and " goes only
		' between clauses and never before the first one.
		Dim _AddCondition As Boolean = False
		With _info
			' In VB, comparing a string with = treats Nothing as equal to String.Empty, so a null
			' _dt is skipped just like an empty one.
			If Not _info._dt = String.Empty Then
				_AddCondition = True
				_StrWhere &= "Col275=@Col275"
				' The name and value lists are parallel: each value is added right after its name
				' so that index n in both lists describes the same parameter.
				_DataBase._lstParameterName.Add("@Col275")
				_DataBase._lstParameterValue.Add(_info._dt)
			End If
			' Not x = Nothing on a value type compares against its default, so a member holding 0
			' adds no condition.
			If Not _info._Id_TbPrsEnteghal = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Col277=@Col277"
				_DataBase._lstParameterName.Add("@Col277")
				_DataBase._lstParameterValue.Add(_info._Id_TbPrsEnteghal)
			End If

			If Not _info._GorohTadrisErga = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Col282=@Col282"
				_DataBase._lstParameterName.Add("@Col282")
				_DataBase._lstParameterValue.Add(_info._GorohTadrisErga)
			End If

			If Not _info._DorehTasiliErga = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Col283=@Col283"
				_DataBase._lstParameterName.Add("@Col283")
				_DataBase._lstParameterValue.Add(_info._DorehTasiliErga)
			End If


			If Not _info._ID_TbErgaTransfer = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Col274=@Col274"
				_DataBase._lstParameterName.Add("@Col274")
				_DataBase._lstParameterValue.Add(_info._ID_TbErgaTransfer)
			End If

			If Not _info._Id_User = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Col278=@Col278"
				_DataBase._lstParameterName.Add("@Col278")
				_DataBase._lstParameterValue.Add(_info._Id_User)
			End If

			If Not _info._ID_TbErgaTransfer = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Col274=@Col274"
				_DataBase._lstParameterName.Add("@Col274")
				_DataBase._lstParameterValue.Add(_info._ID_TbErgaTransfer)
			End If

			If Not _info._Status = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Col276=@Col276"
				_DataBase._lstParameterName.Add("@Col276")
				_DataBase._lstParameterValue.Add(_info._Status)
			End If

			If Not _info._ID_UserErga = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Col279=@Col279"
				_DataBase._lstParameterName.Add("@Col279")
				_DataBase._lstParameterValue.Add(_info._ID_UserErga)
			End If
			If Not _info._paraf_TbErgaTransfer = String.Empty Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Col280=@Col280"
				_DataBase._lstParameterName.Add("@Col280")
				_DataBase._lstParameterValue.Add(_info._paraf_TbErgaTransfer)
			End If
			
			If Not _info._PostErga = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Col284=@Col284"
				_DataBase._lstParameterName.Add("@Col284")
				_DataBase._lstParameterValue.Add(_info._PostErga)
			End If
			
			If Not _info._MantagheErga = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Col285=@Col285"
				_DataBase._lstParameterName.Add("@Col285")
				_DataBase._lstParameterValue.Add(_info._MantagheErga)
			End If
		End With
		' With no set member the select has no Where and reads every Tb30 row; with only _Status 2
		' set, the text ends in Where Col276=@Col276.
		If _AddCondition = True Then
			_DataBase._StrSql &= " Where " & _StrWhere
		End If
		' The result of _ReadData, which is given a new ClsTbErgaTransferData, is returned as the
		' search result, using the default database type and an empty path.
		Return _DataBase._ReadData(New ClsTbErgaTransferData, ClsGlobal._TypeDataBase.None, "", False)
	End Function

	''' <summary>
	''' Uses the same filtering as _Search but reads through ClsTbErgaTransferView, joining each
	''' Tb30 row to Tb29 and Tb17. Both joins are inner, so a Tb30 row without a matching row in
	''' either table is left out of the result.
	''' </summary>
	Public Function _SearchView(ByVal _info As ClsTbErgaTransferView.InfoTable, Optional ByVal _Type As ClsGlobal._Status_Tashvigh = ClsGlobal._Status_Tashvigh._Pishnad) As ClsTbErgaTransferView
		Dim _DataBase As New ClsDataBase
		' The pieces concatenate to From Tb29 Inner join Tb30 on Tb29.Col235 = Tb30.Col277 Inner
		' join Tb17 on Tb17.Col86 = Tb30.Col278, with spaces kept around each keyword so the words
		' do not run together.
		_DataBase._StrSql = " Select " & ClsTbErgaTransferView._GetSqlCommand() & " From "
		_DataBase._StrSql &= "Tb29" & _
		" Inner join "

		_DataBase._StrSql &= "Tb30" & _
		" on "

		_DataBase._StrSql &= "Tb29.Col235" & _
		" = "

		_DataBase._StrSql &= "Tb30.Col277" & _
		" Inner join "

		_DataBase._StrSql &= "Tb17" & _
		" on "
		_DataBase._StrSql &= "Tb17.Col86" & _
		" = "

		_DataBase._StrSql &= "Tb30.Col278"

		Dim _StrWhere As String = String.Empty
		Dim _AddCondition As Boolean = False
		With _info
			If Not _info._dt = String.Empty Then
				_AddCondition = True
				' Filters carry the Tb30. prefix so that each one names the Tb30 column explicitly
				' in the three-table query.
				_StrWhere &= "Tb30.Col275=@Col275"
				_DataBase._lstParameterName.Add("@Col275")
				_DataBase._lstParameterValue.Add(_info._dt)
			End If
			If Not _info._ID_TbPrsEnteghal = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Tb30.Col277=@Col277"
				_DataBase._lstParameterName.Add("@Col277")
				_DataBase._lstParameterValue.Add(_info._ID_TbPrsEnteghal)
			End If

			If Not _info._PostErga = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Tb30.Col284=@Col284"
				_DataBase._lstParameterName.Add("@Col284")
				_DataBase._lstParameterValue.Add(_info._PostErga)
			End If
			
			If Not _info._MantagheErga = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Tb30.Col285=@Col285"
				_DataBase._lstParameterName.Add("@Col285")
				_DataBase._lstParameterValue.Add(_info._MantagheErga)
			End If
			If Not _info._Namek = String.Empty Then
                If _AddCondition = True Then
                    _StrWhere &= " and "
                End If
                _AddCondition = True
                ' This is the only filter on a joined table. It compares Tb17.Col87 with =, so it
                ' is an exact match rather than a partial one, and it uses its own parameter name
                ' @NameK.
                _StrWhere &= "Tb17.Col87=@NameK"
                _DataBase._lstParameterName.Add("@NameK")
                _DataBase._lstParameterValue.Add(_info._Namek)
			End If
			If Not _info._ID_user = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Tb30.Col278=@Col278"
				_DataBase._lstParameterName.Add("@Col278")
				_DataBase._lstParameterValue.Add(_info._ID_user)
			End If
			If Not _info._ID_UserErga = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Tb30.Col279=@Col279"
				_DataBase._lstParameterName.Add("@Col279")
				_DataBase._lstParameterValue.Add(_info._ID_UserErga)
			End If
			If Not _info._paraf_TbErgaTransfer = String.Empty Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Tb30.Col280=@Col280"
				_DataBase._lstParameterName.Add("@Col280")
				_DataBase._lstParameterValue.Add(_info._paraf_TbErgaTransfer)
			End If
			If Not _info._ID_TbErgaTransfer = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Tb30.Col274=@Col274"
				_DataBase._lstParameterName.Add("@Col274")
				_DataBase._lstParameterValue.Add(_info._ID_TbErgaTransfer)
			End If
			If Not _info._ID_TbErgaTransfer = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Tb30.Col274=@Col274"
				_DataBase._lstParameterName.Add("@Col274")
				_DataBase._lstParameterValue.Add(_info._ID_TbErgaTransfer)
			End If
			If Not _info._Status = Nothing Then
				If _AddCondition = True Then
					_StrWhere &= " and "
				End If
				_AddCondition = True
				_StrWhere &= "Tb30.Col276=@Col276"
				_DataBase._lstParameterName.Add("@Col276")
				_DataBase._lstParameterValue.Add(_info._Status)
			End If
		End With
		' Without any set member the joined query runs unfiltered and returns every joined row.
		If _AddCondition = True Then
			_DataBase._StrSql &= " Where " & _StrWhere
		End If
		Return _DataBase._ReadData(New ClsTbErgaTransferView, ClsGlobal._TypeDataBase.None, "", False)
	End Function

	''' <summary>
	''' درج اطلاعات جدول
	''' </summary>
	Public Function _Insert(ByVal _info As ClsTbErgaTransferData.InfoTable) As Int64
		' Builds the column list and the placeholder list side by side, adding a column only when
		' its member is set, so the nth column always pairs with the nth @ placeholder and the nth
		' list entry.
		Dim _DataBase As New ClsDataBase
		_DataBase._StrSql = "Insert Into Tb30 ( "
		Dim _StrFields As String = String.Empty
		Dim _StrValues As String = String.Empty
		Dim _AddComma As Boolean = False
		With _info
			If Not _info._dt = String.Empty Then
				_AddComma = True
				' The first clause assigns rather than appends because both strings start empty;
				' later clauses add a comma first whenever _AddComma shows that an earlier clause
				' was written.
				_StrFields = "Col275"
				_StrValues = "@Col275"
				_DataBase._lstParameterName.Add("@Col275")
				_DataBase._lstParameterValue.Add(_info._dt)
			End If
			If Not _info._Id_TbPrsEnteghal = Nothing Then
				If _AddComma = True Then
					_StrFields &= ","
					_StrValues &= ","
				End If
				_AddComma = True
				_StrFields &= "Col277"
				_StrValues &= "@Col277"
				_DataBase._lstParameterName.Add("@Col277")
				_DataBase._lstParameterValue.Add(_info._Id_TbPrsEnteghal)
			End If

			If Not _info._DorehTasiliErga = Nothing Then
				If _AddComma = True Then
					_StrFields &= ","
					_StrValues &= ","
				End If
				_AddComma = True
				_StrFields &= "Col283"
				_StrValues &= "@Col283"
				_DataBase._lstParameterName.Add("@Col283")
				_DataBase._lstParameterValue.Add(_info._DorehTasiliErga)
			End If

			If Not _info._GorohTadrisErga = Nothing Then
				If _AddComma = True Then
					_StrFields &= ","
					_StrValues &= ","
				End If
				_AddComma = True
				_StrFields &= "Col282"
				_StrValues &= "@Col282"
				_DataBase._lstParameterName.Add("@Col282")
				_DataBase._lstParameterValue.Add(_info._GorohTadrisErga)
			End If

			' Col274 is written only when the caller supplies a nonzero _ID_TbErgaTransfer.
			If Not _info._ID_TbErgaTransfer = Nothing Then
				If _AddComma = True Then
					_StrFields &= ","
					_StrValues &= ","
				End If
				_AddComma = True
				_StrFields &= "Col274"
				_StrValues &= "@Col274"
				_DataBase._lstParameterName.Add("@Col274")
				_DataBase._lstParameterValue.Add(_info._ID_TbErgaTransfer)
			End If

			If Not _info._Id_User = Nothing Then
				If _AddComma = True Then
					_StrFields &= ","
					_StrValues &= ","
				End If
				_AddComma = True
				_StrFields &= "Col278"
				_StrValues &= "@Col278"
				_DataBase._lstParameterName.Add("@Col278")
				_DataBase._lstParameterValue.Add(_info._Id_User)
			End If

			If Not _info._Status = Nothing Then
				If _AddComma = True Then
					_StrFields &= ","
					_StrValues &= ","
				End If
				_AddComma = True
				_StrFields &= "Col276"
				_StrValues &= "@Col276"
				_DataBase._lstParameterName.Add("@Col276")
				_DataBase._lstParameterValue.Add(_info._Status)
			End If

			If Not _info._ID_UserErga = Nothing Then
				If _AddComma = True Then
					_StrFields &= ","
					_StrValues &= ","
				End If
				_AddComma = True
				_StrFields &= "Col279"
				_StrValues &= "@Col279"
				_DataBase._lstParameterName.Add("@Col279")
				_DataBase._lstParameterValue.Add(_info._ID_UserErga)
			End If

			If Not _info._paraf_TbErgaTransfer = String.Empty Then
				If _AddComma = True Then
					_StrFields &= ","
					_StrValues &= ","
				End If
				_AddComma = True
				_StrFields &= "Col280"
				_StrValues &= "@Col280"
				_DataBase._lstParameterName.Add("@Col280")
				_DataBase._lstParameterValue.Add(_info._paraf_TbErgaTransfer)
			End If

			If Not _info._PostErga = Nothing Then
				If _AddComma = True Then
					_StrFields &= ","
					_StrValues &= ","
				End If
				_AddComma = True
				_StrFields &= "Col284"
				_StrValues &= "@Col284"
				_DataBase._lstParameterName.Add("@Col284")
				_DataBase._lstParameterValue.Add(_info._PostErga)
			End If

			If Not _info._MantagheErga = Nothing Then
				If _AddComma = True Then
					_StrFields &= ","
					_StrValues &= ","
				End If
				_AddComma = True
				_StrFields &= "Col285"
				_StrValues &= "@Col285"
				_DataBase._lstParameterName.Add("@Col285")
				_DataBase._lstParameterValue.Add(_info._MantagheErga)
			End If
		End With
		' With only _dt set and _Status 2, this gives Insert Into Tb30 ( Col275,Col276 ) Values (
		' @Col275,@Col276).
		If _AddComma = True Then
			_DataBase._StrSql &= _StrFields & " ) Values ( " & _StrValues & ")"
		End If
		' The value from _InsertData is passed straight back as this method's Int64 result.
		Return _DataBase._InsertData(ClsGlobal._TypeDataBase.None, "", False)
	End Function

	''' <summary>
	''' ویرایش کلیه اطلاعات جدول
	''' </summary>
	Public Function _Update(ByVal _info As ClsTbErgaTransferData.InfoTable) As Boolean
		' Writes the set members as a comma-separated Set list directly into _StrSql, then limits
		' the update to rows whose Col274 equals _ID_TbErgaTransfer.
		Dim _DataBase As New ClsDataBase
		_DataBase._StrSql = "Update Tb30 Set "
		Dim _AddComma As Boolean = False
		With _info
			If Not _info._dt = String.Empty Then
				_AddComma = True
				_DataBase._StrSql &= "Col275=@Col275"
				_DataBase._lstParameterName.Add("@Col275")
				_DataBase._lstParameterValue.Add(_info._dt)
			End If
			If Not _info._Id_TbPrsEnteghal = Nothing Then
				If _AddComma = True Then
					_DataBase._StrSql &= ","
				End If
				_AddComma = True
				_DataBase._StrSql &= "Col277=@Col277"
				_DataBase._lstParameterName.Add("@Col277")
				_DataBase._lstParameterValue.Add(_info._Id_TbPrsEnteghal)
			End If

			If Not _info._GorohTadrisErga = Nothing Then
				If _AddComma = True Then
					_DataBase._StrSql &= ","
				End If
				_AddComma = True
				_DataBase._StrSql &= "Col282=@Col282"
				_DataBase._lstParameterName.Add("@Col282")
				_DataBase._lstParameterValue.Add(_info._GorohTadrisErga)
			End If

			If Not _info._DorehTasiliErga = Nothing Then
				If _AddComma = True Then
					_DataBase._StrSql &= ","
				End If
				_AddComma = True
				_DataBase._StrSql &= "Col283=@Col283"
				_DataBase._lstParameterName.Add("@Col283")
				_DataBase._lstParameterValue.Add(_info._DorehTasiliErga)
			End If

			' A nonzero key is also written into the Set list, which assigns Col274 the same value
			' the Where clause matches on.
			If Not _info._ID_TbErgaTransfer = Nothing Then
				If _AddComma = True Then
					_DataBase._StrSql &= ","
				End If
				_AddComma = True
				_DataBase._StrSql &= "Col274=@Col274"
				_DataBase._lstParameterName.Add("@Col274")
				_DataBase._lstParameterValue.Add(_info._ID_TbErgaTransfer)
			End If

			If Not _info._Id_User = Nothing Then
				If _AddComma = True Then
					_DataBase._StrSql &= ","
				End If
				_AddComma = True
				_DataBase._StrSql &= "Col278=@Col278"
				_DataBase._lstParameterName.Add("@Col278")
				_DataBase._lstParameterValue.Add(_info._Id_User)
			End If

			If Not _info._Status = Nothing Then
				If _AddComma = True Then
					_DataBase._StrSql &= ","
				End If
				_AddComma = True
				_DataBase._StrSql &= "Col276=@Col276"
				_DataBase._lstParameterName.Add("@Col276")
				_DataBase._lstParameterValue.Add(_info._Status)
			End If

			If Not _info._ID_UserErga = Nothing Then
				If _AddComma = True Then
					_DataBase._StrSql &= ","
				End If
				_AddComma = True
				_DataBase._StrSql &= "Col279=@Col279"
				_DataBase._lstParameterName.Add("@Col279")
				_DataBase._lstParameterValue.Add(_info._ID_UserErga)
			End If

			If Not _info._paraf_TbErgaTransfer = String.Empty Then
				If _AddComma = True Then
					_DataBase._StrSql &= ","
				End If
				_AddComma = True
				_DataBase._StrSql &= "Col280=@Col280"
				_DataBase._lstParameterName.Add("@Col280")
				_DataBase._lstParameterValue.Add(_info._paraf_TbErgaTransfer)
			End If

			If Not _info._PostErga = Nothing Then
				If _AddComma = True Then
					_DataBase._StrSql &= ","
				End If
				_AddComma = True
				_DataBase._StrSql &= "Col284=@Col284"
				_DataBase._lstParameterName.Add("@Col284")
				_DataBase._lstParameterValue.Add(_info._PostErga)
			End If
			
			If Not _info._MantagheErga = Nothing Then
				If _AddComma = True Then
					_DataBase._StrSql &= ","
				End If
				_AddComma = True
				_DataBase._StrSql &= "Col285=@Col285"
				_DataBase._lstParameterName.Add("@Col285")
				_DataBase._lstParameterValue.Add(_info._MantagheErga)
			End If
		End With
		' The Where parameter is added after all Set parameters, keeping the lists in the order
		' the placeholders appear. If only _dt and _Status pass their checks, the text is Update
		' Tb30 Set Col275=@Col275,Col276=@Col276 Where Col274=@Col274.
		If _AddComma = True Then
			_DataBase._StrSql &= " Where Col274=@Col274"
			_DataBase._lstParameterName.Add("@Col274")
			_DataBase._lstParameterValue.Add(_info._ID_TbErgaTransfer)
			Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
		End If
		' When no member is set, nothing is sent to the database and False is returned.
		Return False
	End Function

End Class
