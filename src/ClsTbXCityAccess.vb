Public Class ClsTbXCityAccess
#Region "Method"
	Public Function _Search_ClsTbXCityData(ByVal InfoClsTbXCityData As ClsTbXCityData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXCityData
		Try

			' Each condition is prefixed with " And " only when this string already holds
			' something, so the first condition never starts with an operator.
			Dim _StrConditions As String = String.Empty
			Dim _ClsDataBase As New ClsDataBase

			With InfoClsTbXCityData
				' The decrypting branch is taken only when the caller left _Var_TypeDataBase at
				' None, so passing an explicit database type always produces plain column
				' comparisons, whatever the current database is.
				If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
					' The column list is taken from GetSqlCommand with
					' _Select_Source_By_DecryptByPassPhrase, so the selected columns use the same
					' decrypting form as the conditions built below.
					_ClsDataBase._StrSql &= " Select " & ClsTbXCityData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
					_ClsDataBase._StrSql &= " From Tb86"
					If ._Code_TbXCity <> -1 Then
						If _StrConditions <> String.Empty Then _StrConditions &= " And "
						' The condition text comes from the ClsGlobal helper for column Col2006.
						' The name and value added next are appended in the same order, which
						' keeps the two parameter lists aligned by index.
						_StrConditions &= ClsGlobal._GetString_DecryptByPassPhrase("Col2006", "Code_TbXCity", ClsGlobal._TypeItem._Select_Condition, False, "", False)
						_ClsDataBase._lstParameterName.Add("@Code_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._Code_TbXCity)
					End If
					If ._Text_TbXCity <> String.Empty Then
						If _StrConditions <> String.Empty Then _StrConditions &= " And "
						_StrConditions &= ClsGlobal._GetString_DecryptByPassPhrase("Col2007", "TeXt_TbXCity", ClsGlobal._TypeItem._Select_Condition, False, "", False)
						_ClsDataBase._lstParameterName.Add("@TeXt_TbXCity")
						' Text values pass through ClsGlobal._FixFarsi_Hokm before binding, the
						' same call insert and update apply, so searches compare against values
						' prepared the same way they were stored.
						_ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXCity))
					End If
					If ._Index_TbXCity <> String.Empty Then
						If _StrConditions <> String.Empty Then _StrConditions &= " And "
						_StrConditions &= ClsGlobal._GetString_DecryptByPassPhrase("Col2008", "IndeX_TbXCity", ClsGlobal._TypeItem._Select_Condition, False, "", False)
						_ClsDataBase._lstParameterName.Add("@IndeX_TbXCity")
						_ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXCity))
					End If
					If ._Prov_TbXCity <> 0 Then
						If _StrConditions <> String.Empty Then _StrConditions &= " And "
						_StrConditions &= ClsGlobal._GetString_DecryptByPassPhrase("Col2009", "Prov_TbXCity", ClsGlobal._TypeItem._Select_Condition, False, "", False)
						_ClsDataBase._lstParameterName.Add("@Prov_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._Prov_TbXCity)
					End If
					If ._mali_TbXCity <> -1 Then
						If _StrConditions <> String.Empty Then _StrConditions &= " And "
						_StrConditions &= ClsGlobal._GetString_DecryptByPassPhrase("Col2010", "mali_TbXCity", ClsGlobal._TypeItem._Select_Condition, False, "", False)
						_ClsDataBase._lstParameterName.Add("@mali_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._mali_TbXCity)
					End If
					' The _ActiveMali selection adds a non-zero test on Col2010 on top of any
					' explicit mali filter added above.
					Select Case ._Selection
						Case ClsTbXCityData._Selection._ActiveMali
							If _StrConditions <> String.Empty Then _StrConditions &= " And "
							' Col2010 is decrypted with ClsDataBase._Keys and converted to
							' nvarchar, and coalesce maps a NULL result to 0, so rows with no
							' value there are excluded by the "<> 0" test.
							_StrConditions &= "coalesce( convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2010)),0) <> 0 "
					End Select
				Else
					' The plain branch mirrors the one above field for field, using direct
					' "Col=@Param" comparisons and the caption form of the column list.
					_ClsDataBase._StrSql &= " Select " & ClsTbXCityData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
					_ClsDataBase._StrSql &= " From Tb86"
					If ._Code_TbXCity <> -1 Then
						If _StrConditions <> String.Empty Then _StrConditions &= " And "
						_StrConditions &= "Col2006=@Code_TbXCity"
						_ClsDataBase._lstParameterName.Add("@Code_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._Code_TbXCity)
					End If
					If ._Text_TbXCity <> String.Empty Then
						If _StrConditions <> String.Empty Then _StrConditions &= " And "
						_StrConditions &= "Col2007=@TeXt_TbXCity"
						_ClsDataBase._lstParameterName.Add("@TeXt_TbXCity")
						_ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXCity))
					End If
					If ._Index_TbXCity <> String.Empty Then
						If _StrConditions <> String.Empty Then _StrConditions &= " And "
						_StrConditions &= "Col2008=@IndeX_TbXCity"
						_ClsDataBase._lstParameterName.Add("@IndeX_TbXCity")
						_ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXCity))
					End If
					If ._Prov_TbXCity <> 0 Then
						If _StrConditions <> String.Empty Then _StrConditions &= " And "
						_StrConditions &= "Col2009=@Prov_TbXCity"
						_ClsDataBase._lstParameterName.Add("@Prov_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._Prov_TbXCity)
					End If
					If ._mali_TbXCity <> -1 Then
						If _StrConditions <> String.Empty Then _StrConditions &= " And "
						_StrConditions &= "Col2010=@mali_TbXCity"
						_ClsDataBase._lstParameterName.Add("@mali_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._mali_TbXCity)
					End If
					Select Case ._Selection
						Case ClsTbXCityData._Selection._ActiveMali
							If _StrConditions <> String.Empty Then _StrConditions &= " And "
							_StrConditions &= "Col2010 <> 0 "
					End Select
				End If
				' The ID filter sits outside both branches and is always a plain comparison, so
				' Col2005 is compared directly whichever branch built the other conditions.
				If ._ID_TbXCity <> 0 Then
					If _StrConditions <> String.Empty Then _StrConditions &= " And "
					_StrConditions &= "Col2005=@ID_TbXCity"
					_ClsDataBase._lstParameterName.Add("@ID_TbXCity")
					_ClsDataBase._lstParameterValue.Add(._ID_TbXCity)
				End If
			End With

			' WHERE is appended only when at least one condition was built.
			If _StrConditions <> String.Empty Then
				_ClsDataBase._StrSql &= " WHERE " & _StrConditions
			End If
			' When no database type is given, the path is replaced by an empty string, so _StrPath
			' only reaches _ReadData together with an explicit type. _ReadData fills the new
			' ClsTbXCityData passed in.
			Return _ClsDataBase._ReadData(New ClsTbXCityData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
		Catch ex As Exception
			' Instead of rethrowing, this shows the message and returns a new, unfilled
			' ClsTbXCityData.
			MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
			Return New ClsTbXCityData
		End Try
	End Function
	Public Function _Insert(ByVal InfoClsTbXCityData As ClsTbXCityData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
		Try

			' _IsFirstItem turns True once any column has been written. From then on, each further
			' column is preceded by " , " in both lists, so columns and values stay paired by
			' position.
			Dim _IsFirstItem As Boolean = False
			Dim _StrFieldItem As String
			Dim _StrSeparatorItems As String = " , "
			Dim _StrFieldValues As String
			Dim _ClsDataBase As New ClsDataBase
			_StrFieldItem = String.Empty
			_StrFieldValues = String.Empty

			With InfoClsTbXCityData
				If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
					If ._Code_TbXCity <> -1 Then
						If _IsFirstItem Then
							_StrFieldItem &= _StrSeparatorItems
							_StrFieldValues &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrFieldItem &= "Col2006"
						' In this branch only the value slot changes: it holds the expression
						' returned by _GetString_EncryptByPassPhrase for _Insert_Value, while the
						' column name stays plain.
						_StrFieldValues &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXCity", "Code_TbXCity", ClsGlobal._TypeItem._Insert_Value)
						_ClsDataBase._lstParameterName.Add("@Code_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._Code_TbXCity)
					End If
					If ._Text_TbXCity <> String.Empty Then
						If _IsFirstItem Then
							_StrFieldItem &= _StrSeparatorItems
							_StrFieldValues &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrFieldItem &= "Col2007"
						_StrFieldValues &= ClsGlobal._GetString_EncryptByPassPhrase("TeXt_TbXCity", "TeXt_TbXCity", ClsGlobal._TypeItem._Insert_Value)
						_ClsDataBase._lstParameterName.Add("@TeXt_TbXCity")
						_ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXCity))
					End If
					If ._Index_TbXCity <> String.Empty Then
						If _IsFirstItem Then
							_StrFieldItem &= _StrSeparatorItems
							_StrFieldValues &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrFieldItem &= "Col2008"
						_StrFieldValues &= ClsGlobal._GetString_EncryptByPassPhrase("IndeX_TbXCity", "IndeX_TbXCity", ClsGlobal._TypeItem._Insert_Value)
						_ClsDataBase._lstParameterName.Add("@IndeX_TbXCity")
						_ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXCity))
					End If
					If ._Prov_TbXCity <> 0 Then
						If _IsFirstItem Then
							_StrFieldItem &= _StrSeparatorItems
							_StrFieldValues &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrFieldItem &= "Col2009"
						_StrFieldValues &= ClsGlobal._GetString_EncryptByPassPhrase("Prov_TbXCity", "Prov_TbXCity", ClsGlobal._TypeItem._Insert_Value)
						_ClsDataBase._lstParameterName.Add("@Prov_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._Prov_TbXCity)
					End If
					If ._mali_TbXCity <> -1 Then
						If _IsFirstItem Then
							_StrFieldItem &= _StrSeparatorItems
							_StrFieldValues &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrFieldItem &= "Col2010"
						_StrFieldValues &= ClsGlobal._GetString_EncryptByPassPhrase("mali_TbXCity", "mali_TbXCity", ClsGlobal._TypeItem._Insert_Value)
						_ClsDataBase._lstParameterName.Add("@mali_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._mali_TbXCity)
					End If
				Else
					' The plain branch writes the parameter names themselves into the values list.
					If ._Code_TbXCity <> -1 Then
						If _IsFirstItem Then
							_StrFieldItem &= _StrSeparatorItems
							_StrFieldValues &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrFieldItem &= "Col2006"
						_StrFieldValues &= "@Code_TbXCity"
						_ClsDataBase._lstParameterName.Add("@Code_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._Code_TbXCity)
					End If
					If ._Text_TbXCity <> String.Empty Then
						If _IsFirstItem Then
							_StrFieldItem &= _StrSeparatorItems
							_StrFieldValues &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrFieldItem &= "Col2007"
						_StrFieldValues &= "@TeXt_TbXCity"
						_ClsDataBase._lstParameterName.Add("@TeXt_TbXCity")
						_ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXCity))
					End If
					If ._Index_TbXCity <> String.Empty Then
						If _IsFirstItem Then
							_StrFieldItem &= _StrSeparatorItems
							_StrFieldValues &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrFieldItem &= "Col2008"
						_StrFieldValues &= "@IndeX_TbXCity"
						_ClsDataBase._lstParameterName.Add("@IndeX_TbXCity")
						_ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXCity))
					End If
					If ._Prov_TbXCity <> 0 Then
						If _IsFirstItem Then
							_StrFieldItem &= _StrSeparatorItems
							_StrFieldValues &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrFieldItem &= "Col2009"
						_StrFieldValues &= "@Prov_TbXCity"
						_ClsDataBase._lstParameterName.Add("@Prov_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._Prov_TbXCity)
					End If
					If ._mali_TbXCity <> -1 Then
						If _IsFirstItem Then
							_StrFieldItem &= _StrSeparatorItems
							_StrFieldValues &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrFieldItem &= "Col2010"
						_StrFieldValues &= "@mali_TbXCity"
						_ClsDataBase._lstParameterName.Add("@mali_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._mali_TbXCity)
					End If
				End If
			End With

			' If no field was set, -1 is returned without contacting the database.
			If _StrFieldItem.Trim = String.Empty Or _StrFieldValues.Trim = String.Empty Then
				Return -1
			End If
			Dim _StrSql As String = String.Empty
			_StrSql &= " Insert into Tb86"
			' The separators already in both lists make this produce matching-length column and
			' value tuples.
			_StrSql &= " ( " & _StrFieldItem & " ) " & "values ( " & _StrFieldValues & " )"
			_ClsDataBase._StrSql = _StrSql
			' Uses the same path rule as the search: the path is blanked when the type is None.
			Return _ClsDataBase._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
		Catch ex As Exception
			' An error also yields -1, the same value as an insert with no fields.
			MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
			Return -1
		End Try
	End Function
	Public Function _Update(ByVal InfoClsTbXCityData As ClsTbXCityData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
		Try
			Dim _StrSql As String = String.Empty
			Dim _IsFirstItem As Boolean = False
			Dim _StrSeparatorItems As String = " , "
			Dim _ClsDataBase As New ClsDataBase
			_StrSql &= " Update Tb86 Set "

			With InfoClsTbXCityData
				If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
					If ._Code_TbXCity <> -1 Then
						If _IsFirstItem Then
							_StrSql &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						' In this branch the helper called with _Update_Value returns the whole
						' assignment for Col2006, not only its value.
						_StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2006", "Code_TbXCity", ClsGlobal._TypeItem._Update_Value)
						_ClsDataBase._lstParameterName.Add("@Code_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._Code_TbXCity)
					End If
					If ._Text_TbXCity <> String.Empty Then
						If _IsFirstItem Then
							_StrSql &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2007", "TeXt_TbXCity", ClsGlobal._TypeItem._Update_Value)
						_ClsDataBase._lstParameterName.Add("@TeXt_TbXCity")
						_ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXCity))
					End If
					If ._Index_TbXCity <> String.Empty Then
						If _IsFirstItem Then
							_StrSql &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2008", "IndeX_TbXCity", ClsGlobal._TypeItem._Update_Value)
						_ClsDataBase._lstParameterName.Add("@IndeX_TbXCity")
						_ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXCity))
					End If
					If ._Prov_TbXCity <> 0 Then
						If _IsFirstItem Then
							_StrSql &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2009", "Prov_TbXCity", ClsGlobal._TypeItem._Update_Value)
						_ClsDataBase._lstParameterName.Add("@Prov_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._Prov_TbXCity)
					End If
					If ._mali_TbXCity <> -1 Then
						If _IsFirstItem Then
							_StrSql &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2010", "mali_TbXCity", ClsGlobal._TypeItem._Update_Value)
						_ClsDataBase._lstParameterName.Add("@mali_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._mali_TbXCity)
					End If
				Else
					' The plain branch writes each assignment as direct "Col=@Param" text.
					If ._Code_TbXCity <> -1 Then
						If _IsFirstItem Then
							_StrSql &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrSql &= "Col2006=@Code_TbXCity"
						_ClsDataBase._lstParameterName.Add("@Code_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._Code_TbXCity)
					End If
					If ._Text_TbXCity <> String.Empty Then
						If _IsFirstItem Then
							_StrSql &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrSql &= "Col2007=@TeXt_TbXCity"
						_ClsDataBase._lstParameterName.Add("@TeXt_TbXCity")
						_ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXCity))
					End If
					If ._Index_TbXCity <> String.Empty Then
						If _IsFirstItem Then
							_StrSql &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrSql &= "Col2008=@IndeX_TbXCity"
						_ClsDataBase._lstParameterName.Add("@IndeX_TbXCity")
						_ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXCity))
					End If
					If ._Prov_TbXCity <> 0 Then
						If _IsFirstItem Then
							_StrSql &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrSql &= "Col2009=@Prov_TbXCity"
						_ClsDataBase._lstParameterName.Add("@Prov_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._Prov_TbXCity)
					End If
					If ._mali_TbXCity <> -1 Then
						If _IsFirstItem Then
							_StrSql &= _StrSeparatorItems
						End If
						_IsFirstItem = True
						_StrSql &= "Col2010=@mali_TbXCity"
						_ClsDataBase._lstParameterName.Add("@mali_TbXCity")
						_ClsDataBase._lstParameterValue.Add(._mali_TbXCity)
					End If
				End If
				' This returns before the WHERE is added, so a statement with an empty SET list is
				' never sent.
				If Not _IsFirstItem Then Return False
				' Here the ID is not optional: it is always bound, and the update affects the rows
				' whose Col2005 equals it.
				_StrSql &= " Where Col2005=@Col2005"
				_ClsDataBase._lstParameterName.Add("@Col2005")
				_ClsDataBase._lstParameterValue.Add(._ID_TbXCity)
			End With

			_ClsDataBase._StrSql = _StrSql
			' The outcome comes from _ExecuteData, with the same path rule as search and insert.
			Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
		Catch ex As Exception
			' Any exception is shown and reported to the caller as False.
			MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
			Return False
		End Try
	End Function
	''' <summary>
	''' Deletes the Tb86 rows whose Col2005 equals NSerial and returns _ExecuteData's result, or
	''' False on error.
	''' </summary>
	Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
		Try
			Dim _ClsDataBase As New ClsDataBase
			' NSerial is a Long, so it is written into the SQL text as a number; the parameter
			' lists are not used here.
			_ClsDataBase._StrSql = " Delete From Tb86 Where Col2005  =  " & NSerial
			' Unlike the other methods, _StrPath is passed through unchanged even when the type is
			' None.
			Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, _StrPath, False)
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
			Return False
		End Try
	End Function
#End Region
End Class
