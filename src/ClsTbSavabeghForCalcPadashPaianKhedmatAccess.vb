''' <summary>
''' Reads and writes table Tb119 by building SQL text in a new ClsDataBase on each call, with
''' parallel lists of parameter names and values, and passing it to _ReadData, _InsertData or
''' _ExecuteData. When no explicit target is given and the current database is Network or
''' Local_SqlExperss, columns go through the pass-phrase helpers or through inline
''' DecryptByPassPhrase/EncryptByPassPhrase with ClsDataBase._Keys. Otherwise, plain column names
''' are compared and written. A field of the info object joins a filter, insert or update only when
''' it is non-zero or non-blank, or when its _Update_ flag asks for it. Search, view search, insert,
''' update, the deletes and the row copies all follow this pattern.
''' </summary>
Public Class ClsTbSavabeghForCalcPadashPaianKhedmatAccess
	''' <summary>
	''' Returns the Tb119 rows that match every field of _info that is set, read into a new
	''' ClsTbSavabeghForCalcPadashPaianKhedmatData. Numeric fields of 0 and a blank Sharhe add no
	''' condition. So an info object with nothing set, and an empty or missing _lst, gives a Select
	''' with no Where and returns all rows. _Var_TypeDataBase and _StrPath go on to _ReadData, and
	''' they also decide whether the decrypting or the plain form of each condition is built.
	''' </summary>
	Public Function _Search(ByVal _info As ClsTbSavabeghForCalcPadashPaianKhedmatData.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbSavabeghForCalcPadashPaianKhedmatData
		Dim _db As New ClsDataBase
		Dim _Sql As String = String.Empty
		' _First_Condition records whether any condition has been written yet. It decides whether
		' the next condition needs a leading " and " and whether " Where " is added at the end.
		' Example: with Days 5 and Id_TbPrs 7 set, the Days condition is written alone, then " and
		' " plus the Id_TbPrs condition, and the flag ends True.
		Dim _First_Condition As Boolean = False
		' The decrypting form is chosen only when the caller named no target (None) and the
		' current database is Network or Local_SqlExperss. Any explicit target gets the plain
		' column comparisons of the Else branch.
		If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
			' The select list comes from the data class with
			' _Select_Source_By_DecryptByPassPhrase, so it matches the decrypting conditions built
			' below.
			_db._StrSql = " Select " & ClsTbSavabeghForCalcPadashPaianKhedmatData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) & " From Tb119"
			With _info
				' Days is tested first, so it never needs a separator. A value of 0 means no Days
				' filter, so this method cannot search for Days equal to 0. Its Update flag is not
				' consulted here, unlike the Boolean fields below.
				If ._Days_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then _First_Condition = True : _Sql &= _GetString_DecryptByPassPhrase("Col2371", "Days_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@Days_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Days_TbSavabeghForCalcPadashPaianKhedmat)
				' A Boolean field filters when it is True, or when its _Update_ flag is _Yes,
				' which is the only way to search for False. Example: CalcInGhanon False with its
				' flag at _Yes adds the condition with parameter value False. False with the flag
				' unset adds nothing.
				If ._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= _GetString_DecryptByPassPhrase("Col2374", "CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._ID_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then
					If _First_Condition = True Then _Sql &= " and "
					' The row id Col2369 is compared directly by name with a parameter, even in
					' this decrypting branch, while the other columns here go through
					' _GetString_DecryptByPassPhrase.
					_First_Condition = True : _Sql &= "Col2369" & "=@ID_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@ID_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._ID_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._Id_TbPrs <> 0 Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= _GetString_DecryptByPassPhrase("Col2177", "Id_TbPrs", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@Id_TbPrs") : _db._lstParameterValue.Add(._Id_TbPrs)
				End If
				If ._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer <> 0 Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= _GetString_DecryptByPassPhrase("Col2380", "ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer") : _db._lstParameterValue.Add(._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer)
				End If
				If ._Month_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= _GetString_DecryptByPassPhrase("Col2372", "Month_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@Month_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Month_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= _GetString_DecryptByPassPhrase("Col2375", "CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If Not ._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim = String.Empty Then
					If _First_Condition = True Then _Sql &= " and "
					' A non-blank Sharhe is trimmed and matched against two parameters joined by
					' or inside parentheses: the trimmed text and its _FixFarsi form. A row stored
					' in either form matches. The two parameters are added in the same order as
					' their placeholders.
					_First_Condition = True : _Sql &= "(" : _Sql &= _GetString_DecryptByPassPhrase("Col2370", "Sharhe_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Select_Condition, False) : _Sql &= " or " : _Sql &= _GetString_DecryptByPassPhrase("Col2370", "Sharhe_TbSavabeghForCalcPadashPaianKhedmat_1", _TypeItem._Select_Condition, False) : _Sql &= ")" : _db._lstParameterName.Add("@Sharhe_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim) : _db._lstParameterName.Add("@Sharhe_TbSavabeghForCalcPadashPaianKhedmat_1") : _db._lstParameterValue.Add(_FixFarsi(._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim))
				End If
				If ._Years_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= _GetString_DecryptByPassPhrase("Col2373", "Years_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@Years_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Years_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= _GetString_DecryptByPassPhrase("Col2376", "CalcByUser_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@CalcByUser_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= _GetString_DecryptByPassPhrase("Col2378", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
				End If
				If ._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then
					If _First_Condition = True Then _Sql &= " and "
					' The parameter is named @ID_TbUser rather than after the info field. _Insert
					' and _Update use the same name for Col2379.
					_First_Condition = True : _Sql &= _GetString_DecryptByPassPhrase("Col2379", "ID_TbUser", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@ID_TbUser") : _db._lstParameterValue.Add(._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				' The id list is written into the SQL as literal numbers, not parameters, and
				' _Selection picks the column: _By_Header tests Col2378 and _By_Prs tests Col2177.
				' Example: _lst {4, 9} with _By_Header and no other fields gives a Where of the
				' decrypted Col2378 in ( 4,9). A list that is Nothing or empty adds nothing.
				If Not IsNothing(_lst) Then
					If _lst.Count <> 0 Then
						If _First_Condition = True Then _Sql &= " And "
						_First_Condition = True
						Select Case ._Selection
							Case _Selection._By_Header
								' Because the list is written inline, the decryption is spelled
								' out here with ClsDataBase._Keys instead of going through the
								' helper, and the column is qualified with Tb119.
								_Sql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb119.Col2378)) in ( " & _lst(0)
							Case _Selection._By_Prs
								_Sql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb119.Col2177)) in ( " & _lst(0)
						End Select
						' The first id is written with the opening parenthesis, so the loop starts
						' at index 1 and puts a comma before each later id. A list of one id gives
						' in ( 4).
						For i As Integer = 1 To _lst.Count - 1
							_Sql &= "," & _lst(i)
						Next
						_Sql &= ")"
					End If
				End If
			End With
		Else
			' The plain branch builds the same conditions in the same order but compares stored
			' column values directly, for example
			' Col2371=@Days_TbSavabeghForCalcPadashPaianKhedmat, and it uses the
			' _Select_Source_By_Caption select list.
			_db._StrSql = " Select " & ClsTbSavabeghForCalcPadashPaianKhedmatData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, False) & " From Tb119"
			With _info
				If ._Days_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then _First_Condition = True : _Sql &= "Col2371" & "=@Days_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@Days_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Days_TbSavabeghForCalcPadashPaianKhedmat)
				If ._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= "Col2374" & "=@CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._ID_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= "Col2369" & "=@ID_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@ID_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._ID_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._Id_TbPrs <> 0 Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= "Col2177" & "=@Id_TbPrs" : _db._lstParameterName.Add("@Id_TbPrs") : _db._lstParameterValue.Add(._Id_TbPrs)
				End If
				If ._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer <> 0 Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= "Col2380" & "=@ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer" : _db._lstParameterName.Add("@ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer") : _db._lstParameterValue.Add(._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer)
				End If
				If ._Month_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= "Col2372" & "=@Month_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@Month_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Month_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= "Col2375" & "=@CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If Not ._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim = String.Empty Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= "(" : _Sql &= "Col2370" & "=@Sharhe_TbSavabeghForCalcPadashPaianKhedmat" : _Sql &= " or " : _Sql &= "Col2370" & "=@Sharhe_TbSavabeghForCalcPadashPaianKhedmat_1" : _Sql &= ")" : _db._lstParameterName.Add("@Sharhe_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim) : _db._lstParameterName.Add("@Sharhe_TbSavabeghForCalcPadashPaianKhedmat_1") : _db._lstParameterValue.Add(_FixFarsi(._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim))
				End If
				If ._Years_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= "Col2373" & "=@Years_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@Years_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Years_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= "Col2376" & "=@CalcByUser_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@CalcByUser_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= "Col2378" & "=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi" : _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
				End If
				If ._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then
					If _First_Condition = True Then _Sql &= " and "
					_First_Condition = True : _Sql &= "Col2379" & "=@ID_TbUser" : _db._lstParameterName.Add("@ID_TbUser") : _db._lstParameterValue.Add(._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat)
				End If

				' AndAlso keeps _lst.Count from being read when _lst is Nothing. The decrypting
				' branch gets the same effect with nested Ifs.
				If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
					If _First_Condition = True Then _Sql &= " And "
					_First_Condition = True
					Select Case ._Selection
						Case _Selection._By_Header
							_Sql &= "Tb119.Col2378 in ( " & _lst(0)
						Case _Selection._By_Prs
							_Sql &= "Tb119.Col2177 in ( " & _lst(0)
					End Select
					For i As Integer = 1 To _lst.Count - 1
						_Sql &= "," & _lst(i)
					Next
					_Sql &= ")"
				End If
			End With
		End If
		' The Where keyword is added only if some condition was written, because _Sql on its own
		' never starts with it.
		If _First_Condition = True Then _db._StrSql &= " Where " & _Sql
		Return _db._ReadData(New ClsTbSavabeghForCalcPadashPaianKhedmatData, _Var_TypeDataBase, _StrPath)
	End Function
	''' <summary>
	''' Searches Tb119 as _Search does but returns a ClsTbSavabeghForCalcPadashPaianKhedmatView,
	''' whose rows also carry columns from two inline domain tables matched on the Sharhe text. The
	''' final SQL is the view's select list over a filtered Tb119 subquery aliased Tb119, then left
	''' outer joins to an options table and a Ghanon table, both built from ClsDomain rows.
	''' </summary>
	Public Function _Search_View(ByVal _info As ClsTbSavabeghForCalcPadashPaianKhedmatView.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbSavabeghForCalcPadashPaianKhedmatView
		Dim _db As New ClsDataBase
		Dim _Sql As String = String.Empty
		Dim _Str_Join As String = String.Empty

		' _SqlDomain is built as a chain of literal Select rows joined with union. It starts with
		' a row of Id 0 and an empty name, so the union has a row even when ClsDomain returns
		' none. Every row, this one included, ends with " union ", and the last one is trimmed
		' once after the loop.
		Dim _SqlDomain As String = String.Empty
		_SqlDomain &= "Select 0 as Id_Domain"
		_SqlDomain &= ",N'' as Name_Domain"
		_SqlDomain &= " union "

		' _SqlDomain_Ghanon follows the same pattern but adds a constant 'True' Col_Ghanon to each
		' row. A Tb119 row that finds a match in it gets 'True', and the others get null from the
		' left join.
		Dim _SqlDomain_Ghanon As String = String.Empty
		_SqlDomain_Ghanon &= "Select 0 as Id_Domain"
		_SqlDomain_Ghanon &= ",N'' as Name_Domain"
		_SqlDomain_Ghanon &= ", 'True' as Col_Ghanon"
		_SqlDomain_Ghanon &= " union "

		' Each domain row of _Enum._Type_Savabegh_One is written into _SqlDomain with its id and
		' with its name as an N'' string literal. The values are concatenated, not parameterised.
		For Each _Row As DataRow In New ClsDomain(_Enum._Type_Savabegh_One, False).Rows
			_SqlDomain += "Select " + _Row("Id_Domain") + " as " + "Id_Domain"
			_SqlDomain += ",N'" + _Row("Name_Domain") + "' as " + "Name_Domain"
			_SqlDomain &= " union "
			' A domain row joins the Ghanon list only when
			' _Set_Savabegh_ValidForPadashPaianKhedmatVaZakhireMorkhasi returns that row's own Id.
			' A DBNull Id is passed in as 0 and compared with -1, so such a row is added only if
			' the function returns -1 for 0.
			If _Set_Savabegh_ValidForPadashPaianKhedmatVaZakhireMorkhasi(IIf(IsDBNull(_Row("Id_Domain")), 0, _Row("Id_Domain"))) = IIf(IsDBNull(_Row("Id_Domain")), -1, _Row("Id_Domain")) Then
				_SqlDomain_Ghanon += "Select " + _Row("Id_Domain") + " as " + "Id_Domain"
				_SqlDomain_Ghanon += ",N'" + _Row("Name_Domain") + "' as " + "Name_Domain"
				_SqlDomain_Ghanon &= ", 'True' as Col_Ghanon"
				_SqlDomain_Ghanon &= " union "
			End If
		Next
		' Removes the final union. Every row text ends with " union ", which is seven characters.
		' The start index Length - 6 - 1 falls on the space before union, and six characters are
		' removed. Example: text ending "Name_Domain union " becomes "Name_Domain ", with one
		' trailing space left.
		_SqlDomain = _SqlDomain.Remove(_SqlDomain.Length - "union ".Length - 1, "union ".Length)
		_SqlDomain_Ghanon = _SqlDomain_Ghanon.Remove(_SqlDomain_Ghanon.Length - "union ".Length - 1, "union ".Length)

		' _db._StrSql holds the join tail while it is built. Once complete it is saved into
		' _Str_Join and then overwritten with the Select head. So the final text is the head, then
		' the filtered Tb119 subquery, then this tail.
		_db._StrSql = " left outer join "

		_db._StrSql &= "( Select Col_Options"
		_db._StrSql &= ",TbRefer.Name_Domain"
		_db._StrSql &= " From "
		_db._StrSql &= "(" & _SqlDomain & ") as TbRefer "
		_db._StrSql &= " inner join "

		' The options rows come from Tb20 where Col106 equals 210. In the decrypting branch Col106
		' is decrypted with ClsDataBase._Keys and compared as nvarchar with the literal 210;
		' otherwise it is compared directly. Each selected row gets a constant 'True' as
		' Col_Options.
		If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
			_db._StrSql &= "( Select " & ClsParameter._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & ", 'True' as " & " Col_Options From Tb20"
			_db._StrSql &= " where "
			_db._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))" & "=" & 210
		Else
			_db._StrSql &= "( Select " & ClsParameter._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & ", 'True' as " & " Col_Options From Tb20"
			_db._StrSql &= " where "
			_db._StrSql &= "Col106" & "=" & 210
		End If

		_db._StrSql &= " ) as Tb_Options  on "

		' Inner joining the domain list to the Tb20 rows on Id_Domain = Value_TbPara keeps only
		' the domain entries whose id appears as a parameter value. Each kept entry carries its
		' Name_Domain and Col_Options 'True'.
		_db._StrSql &= "TbRefer.Id_Domain"
		_db._StrSql &= "=Tb_Options.Value_TbPara"

		' The combined result is aliased Tb_Options again and left outer joined on the Sharhe text
		' equal to Name_Domain. Every Tb119 row is kept, and rows with no matching domain name get
		' null Col_Options.
		_db._StrSql &= " ) as Tb_Options  on "

		' The join uses the caption name Sharhe_TbSavabeghForCalcPadashPaianKhedmat rather than
		' Col2370, because it refers to the subquery aliased Tb119 below and not to the base
		' table.
		_db._StrSql &= "Tb119.Sharhe_TbSavabeghForCalcPadashPaianKhedmat"
		_db._StrSql &= "=Tb_Options.Name_Domain"

		_db._StrSql &= " left outer join "

		' The Ghanon table is joined the same way, so a Tb119 row may match in Tb_Options, in
		' Tb_Ghanon, in both or in neither.
		_db._StrSql &= " ( " & _SqlDomain_Ghanon & ") as Tb_Ghanon on "
		_db._StrSql &= "Tb119.Sharhe_TbSavabeghForCalcPadashPaianKhedmat"
		_db._StrSql &= "=Tb_Ghanon.Name_Domain"

		_Str_Join = _db._StrSql
		' The outer select list comes from the view class. The FROM is completed by the filtered
		' subquery and then the saved join tail.
		_db._StrSql = " Select " & ClsTbSavabeghForCalcPadashPaianKhedmatView._GetSqlCommand & " From "

		With _info

			' Inside the subquery, separators come from IIf(_Sql <> String.Empty, ...) instead of
			' a flag: a condition gets " and " only if some text is already in _Sql. The branch
			' rule is the same as in _Search.
			If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
				_db._StrSql &= "( Select " & ClsTbSavabeghForCalcPadashPaianKhedmatData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) & " From Tb119"
				' Days is tested first, so it never takes a separator, and a value of 0 means no
				' Days filter.
				If ._Days_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then _Sql &= _GetString_DecryptByPassPhrase("Col2371", "Days_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@Days_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Days_TbSavabeghForCalcPadashPaianKhedmat)
				' The flag is sent as a Boolean, as in _Search, so a set flag matches the stored
				' value 1 whatever non-zero number it holds.
				If ._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= _GetString_DecryptByPassPhrase("Col2374", "CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(CBool(._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat))
				If ._ID_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= "Col2369" & "=@ID_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@ID_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._ID_TbSavabeghForCalcPadashPaianKhedmat)
				If ._Id_TbPrs <> 0 Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= _GetString_DecryptByPassPhrase("Col2177", "Id_TbPrs", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@Id_TbPrs") : _db._lstParameterValue.Add(._Id_TbPrs)
				If ._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer <> 0 Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= _GetString_DecryptByPassPhrase("Col2380", "ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer") : _db._lstParameterValue.Add(._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer)
				If ._Month_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= _GetString_DecryptByPassPhrase("Col2372", "Month_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@Month_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Month_TbSavabeghForCalcPadashPaianKhedmat)
				' CalcByOptions and CalcByUser go through CBool like CalcInGhanon, while _Search
				' adds the raw field values.
				If ._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= _GetString_DecryptByPassPhrase("Col2375", "CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(CBool(._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat))
				If Not ._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim = String.Empty Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= "(" : _Sql &= _GetString_DecryptByPassPhrase("Col2370", "Sharhe_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Select_Condition, False) : _Sql &= " or " : _Sql &= _GetString_DecryptByPassPhrase("Col2370", "Sharhe_TbSavabeghForCalcPadashPaianKhedmat_1", _TypeItem._Select_Condition, False) : _Sql &= ")" : _db._lstParameterName.Add("@Sharhe_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim) : _db._lstParameterName.Add("@Sharhe_TbSavabeghForCalcPadashPaianKhedmat_1") : _db._lstParameterValue.Add(_FixFarsi(._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim))
				If ._Years_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= _GetString_DecryptByPassPhrase("Col2373", "Years_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@Years_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Years_TbSavabeghForCalcPadashPaianKhedmat)
				If ._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= _GetString_DecryptByPassPhrase("Col2376", "CalcByUser_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@CalcByUser_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(CBool(._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat))
				If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= _GetString_DecryptByPassPhrase("Col2378", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
				If ._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= _GetString_DecryptByPassPhrase("Col2379", "ID_TbUser", _TypeItem._Select_Condition, False) : _db._lstParameterName.Add("@ID_TbUser") : _db._lstParameterValue.Add(._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat)
				' Here the id list always tests Col2378, whatever _Selection holds, so this method
				' has no by-person list form. Ids are written inline as numbers; for example, _lst
				' {4, 9} gives in ( 4,9).
				If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
					_Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty)
					_Sql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb119.Col2378)) in ( " & _lst(0)
					For i As Integer = 1 To _lst.Count - 1
						_Sql &= "," & _lst(i)
					Next
					_Sql &= ")"
				End If
				' Closes the subquery. " where " is added only if some condition exists, and the
				' subquery is aliased Tb119 so that the join tail can refer to it. _Sql is then
				' cleared. Example: with only Id_TbPrs set, this gives ( Select … From Tb119 where
				' <Id_TbPrs condition>) as Tb119.
				_db._StrSql &= IIf(_Sql <> String.Empty, " where ", String.Empty) & _Sql : _db._StrSql &= ") as Tb119" : _Sql = String.Empty
			Else
				_db._StrSql &= "( Select " & ClsTbSavabeghForCalcPadashPaianKhedmatData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, False) & " From Tb119"
				If ._Days_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then _Sql &= "Col2371" & "=@Days_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@Days_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Days_TbSavabeghForCalcPadashPaianKhedmat)
				If ._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= "Col2374" & "=@CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(CBool(._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat))
				If ._ID_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= "Col2369" & "=@ID_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@ID_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._ID_TbSavabeghForCalcPadashPaianKhedmat)
				If ._Id_TbPrs <> 0 Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= "Col2177" & "=@Id_TbPrs" : _db._lstParameterName.Add("@Id_TbPrs") : _db._lstParameterValue.Add(._Id_TbPrs)
				If ._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer <> 0 Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= "Col2380" & "=@ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer" : _db._lstParameterName.Add("@ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer") : _db._lstParameterValue.Add(._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer)
				If ._Month_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= "Col2372" & "=@Month_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@Month_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Month_TbSavabeghForCalcPadashPaianKhedmat)
				If ._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= "Col2375" & "=@CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(CBool(._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat))
				If Not ._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim = String.Empty Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= "(" : _Sql &= "Col2370" & "=@Sharhe_TbSavabeghForCalcPadashPaianKhedmat" : _Sql &= " or " : _Sql &= "Col2370" & "=@Sharhe_TbSavabeghForCalcPadashPaianKhedmat_1" : _Sql &= ")" : _db._lstParameterName.Add("@Sharhe_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim) : _db._lstParameterName.Add("@Sharhe_TbSavabeghForCalcPadashPaianKhedmat_1") : _db._lstParameterValue.Add(_FixFarsi(._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim))
				If ._Years_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= "Col2373" & "=@Years_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@Years_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Years_TbSavabeghForCalcPadashPaianKhedmat)
				If ._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= "Col2376" & "=@CalcByUser_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@CalcByUser_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(CBool(._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat))
				If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= "Col2378" & "=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi" : _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
				If ._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then _Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty) : _Sql &= "Col2379" & "=@ID_TbUser" : _db._lstParameterName.Add("@ID_TbUser") : _db._lstParameterValue.Add(._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat)
				If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
					_Sql &= IIf(_Sql <> String.Empty, " and ", String.Empty)
					_Sql &= "Tb119.Col2378 in ( " & _lst(0)
					For i As Integer = 1 To _lst.Count - 1
						_Sql &= "," & _lst(i)
					Next
					_Sql &= ")"
				End If
				_db._StrSql &= IIf(_Sql <> String.Empty, " where ", String.Empty) & _Sql : _db._StrSql &= ") as Tb119" : _Sql = String.Empty
			End If
		End With

		' The join tail has to come after the subquery alias, because its join conditions name
		' Tb119.
		_db._StrSql &= _Str_Join
		Return _db._ReadData(New ClsTbSavabeghForCalcPadashPaianKhedmatView, _Var_TypeDataBase, _StrPath)
	End Function
	''' <summary>
	''' Inserts one Tb119 row holding only the fields of _info that are set, and returns whatever
	''' _InsertData returns for _Var_TypeDatabase and _StrPath. The column list and the values list
	''' are built side by side, so the n-th column always pairs with the n-th value and the n-th
	''' parameter.
	''' </summary>
	Public Function _Insert(ByVal _info As ClsTbSavabeghForCalcPadashPaianKhedmatData.InfoTable, Optional ByVal _Var_TypeDatabase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
		Dim _db As New ClsDataBase
		_db._StrSql = "Insert Into Tb119 ( "
		Dim _Str_Col As String = String.Empty
		Dim _Str_Values As String = String.Empty
		' _commaped stays False until the first column is written. After that, each new column
		' puts a comma into both _Str_Col and _Str_Values, which keeps the two lists aligned.
		Dim _commaped As Boolean = False
		With _info
			If _Var_TypeDatabase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
				' Days, Month and Years are written when they are non-zero or when their _Update_
				' flag is _Yes. Setting the flag is the only way to store an explicit 0.
				If ._Days_TbSavabeghForCalcPadashPaianKhedmat <> 0 Or ._Update_Days_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					_commaped = True
					_Str_Col &= "Col2371"
					' In the encrypting branch the column name goes into _Str_Col as it stands,
					' and the value is the expression that _GetString_EncryptByPassPhrase returns
					' for the parameter.
					_Str_Values &= _GetString_EncryptByPassPhrase("Days_TbSavabeghForCalcPadashPaianKhedmat", "Days_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Insert_Value)
					_db._lstParameterName.Add("@Days_TbSavabeghForCalcPadashPaianKhedmat")
					_db._lstParameterValue.Add(._Days_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Or ._Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					' On a single-line If, both colon-separated statements belong to Then, so the
					' two commas are added together or not at all.
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2374"
					_Str_Values &= _GetString_EncryptByPassPhrase("CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat", "CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Insert_Value)
					_db._lstParameterName.Add("@CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat")
					_db._lstParameterValue.Add(._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._Month_TbSavabeghForCalcPadashPaianKhedmat <> 0 Or ._Update_Month_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2372"
					_Str_Values &= _GetString_EncryptByPassPhrase("Month_TbSavabeghForCalcPadashPaianKhedmat", "Month_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Insert_Value)
					_db._lstParameterName.Add("@Month_TbSavabeghForCalcPadashPaianKhedmat")
					_db._lstParameterValue.Add(._Month_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Or ._Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2375"
					_Str_Values &= _GetString_EncryptByPassPhrase("CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat", "CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Insert_Value)
					_db._lstParameterName.Add("@CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat")
					_db._lstParameterValue.Add(._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If Not ._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim = String.Empty Or ._Update_Sharhe_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2370"
					_Str_Values &= _GetString_EncryptByPassPhrase("Sharhe_TbSavabeghForCalcPadashPaianKhedmat", "Sharhe_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Insert_Value)
					_db._lstParameterName.Add("@Sharhe_TbSavabeghForCalcPadashPaianKhedmat")
					' Sharhe is stored as _FixFarsi_Hokm of the untrimmed text, while the searches
					' compare the trimmed text and its _FixFarsi form.
					_db._lstParameterValue.Add(_FixFarsi_Hokm(._Sharhe_TbSavabeghForCalcPadashPaianKhedmat))
				End If
				If ._Years_TbSavabeghForCalcPadashPaianKhedmat <> 0 Or ._Update_Years_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2373"
					_Str_Values &= _GetString_EncryptByPassPhrase("Years_TbSavabeghForCalcPadashPaianKhedmat", "Years_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Insert_Value)
					_db._lstParameterName.Add("@Years_TbSavabeghForCalcPadashPaianKhedmat")
					_db._lstParameterValue.Add(._Years_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Or ._Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2376"
					_Str_Values &= _GetString_EncryptByPassPhrase("CalcByUser_TbSavabeghForCalcPadashPaianKhedmat", "CalcByUser_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Insert_Value)
					_db._lstParameterName.Add("@CalcByUser_TbSavabeghForCalcPadashPaianKhedmat")
					_db._lstParameterValue.Add(._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				' The id fields have no _Update_ flag, so a 0 leaves the column out of the insert
				' altogether.
				If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2378"
					_Str_Values &= _GetString_EncryptByPassPhrase("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Insert_Value)
					_db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
					_db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
				End If
				If ._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2379"
					_Str_Values &= _GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", _TypeItem._Insert_Value)
					_db._lstParameterName.Add("@ID_TbUser")
					_db._lstParameterValue.Add(._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._Id_TbPrs <> 0 Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2177"
					_Str_Values &= _GetString_EncryptByPassPhrase("Id_TbPrs", "Id_TbPrs", _TypeItem._Insert_Value)
					_db._lstParameterName.Add("@Id_TbPrs")
					_db._lstParameterValue.Add(._Id_TbPrs)
				End If
				If ._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer <> 0 Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2380"
					_Str_Values &= _GetString_EncryptByPassPhrase("ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer", "ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer", _TypeItem._Insert_Value)
					_db._lstParameterName.Add("@ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer")
					_db._lstParameterValue.Add(._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer)
				End If

			Else
				' The plain branch writes the same columns in the same order, with bare @
				' parameters as the values.
				If ._Days_TbSavabeghForCalcPadashPaianKhedmat <> 0 Or ._Update_Days_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					_commaped = True
					_Str_Col &= "Col2371"
					_Str_Values &= "@Days_TbSavabeghForCalcPadashPaianKhedmat"
					_db._lstParameterName.Add("@Days_TbSavabeghForCalcPadashPaianKhedmat")
					_db._lstParameterValue.Add(._Days_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Or ._Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2374"
					_Str_Values &= "@CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat"
					_db._lstParameterName.Add("@CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat")
					_db._lstParameterValue.Add(._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._Month_TbSavabeghForCalcPadashPaianKhedmat <> 0 Or ._Update_Month_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2372"
					_Str_Values &= "@Month_TbSavabeghForCalcPadashPaianKhedmat"
					_db._lstParameterName.Add("@Month_TbSavabeghForCalcPadashPaianKhedmat")
					_db._lstParameterValue.Add(._Month_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Or ._Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2375"
					_Str_Values &= "@CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat"
					_db._lstParameterName.Add("@CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat")
					_db._lstParameterValue.Add(._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If Not ._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim = String.Empty Or ._Update_Sharhe_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2370"
					_Str_Values &= "@Sharhe_TbSavabeghForCalcPadashPaianKhedmat"
					_db._lstParameterName.Add("@Sharhe_TbSavabeghForCalcPadashPaianKhedmat")
					_db._lstParameterValue.Add(_FixFarsi_Hokm(._Sharhe_TbSavabeghForCalcPadashPaianKhedmat))
				End If
				If ._Years_TbSavabeghForCalcPadashPaianKhedmat <> 0 Or ._Update_Years_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2373"
					_Str_Values &= "@Years_TbSavabeghForCalcPadashPaianKhedmat"
					_db._lstParameterName.Add("@Years_TbSavabeghForCalcPadashPaianKhedmat")
					_db._lstParameterValue.Add(._Years_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Or ._Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2376"
					_Str_Values &= "@CalcByUser_TbSavabeghForCalcPadashPaianKhedmat"
					_db._lstParameterName.Add("@CalcByUser_TbSavabeghForCalcPadashPaianKhedmat")
					_db._lstParameterValue.Add(._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2378"
					_Str_Values &= "@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
					_db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
					_db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
				End If
				If ._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2379"
					_Str_Values &= "@ID_TbUser"
					_db._lstParameterName.Add("@ID_TbUser")
					_db._lstParameterValue.Add(._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._Id_TbPrs <> 0 Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2177"
					_Str_Values &= "@Id_TbPrs"
					_db._lstParameterName.Add("@Id_TbPrs")
					_db._lstParameterValue.Add(._Id_TbPrs)
				End If
				If ._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer <> 0 Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2380"
					_Str_Values &= "@ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer"
					_db._lstParameterName.Add("@ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer")
					_db._lstParameterValue.Add(._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer)
				End If
				' Col2369 is written explicitly only in the plain branch, and only when the target
				' is Send and the id is non-zero. In every other case the insert leaves Col2369
				' out.
				If _Var_TypeDatabase = _TypeDataBase.Send AndAlso ._ID_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then
					If _commaped = True Then _Str_Col &= "," : _Str_Values &= ","
					_commaped = True
					_Str_Col &= "Col2369"
					_Str_Values &= "@ID_TbSavabeghForCalcPadashPaianKhedmat"
					_db._lstParameterName.Add("@ID_TbSavabeghForCalcPadashPaianKhedmat")
					_db._lstParameterValue.Add(._ID_TbSavabeghForCalcPadashPaianKhedmat)
				End If
			End If
		End With
		' The column part and the Values part are appended only when at least one column was
		' chosen.
		If _commaped = True Then _db._StrSql &= _Str_Col & " ) Values ( " & _Str_Values & ")"
		Return _db._InsertData(_Var_TypeDatabase, _StrPath)
	End Function

	''' <summary>
	''' Updates the row whose Col2369 equals the id in _info, setting only the fields that are set.
	''' There is no target argument: the branch depends on _Current_DataBase alone, and _ExecuteData
	''' is called with its defaults. Returns the Boolean from _ExecuteData.
	''' </summary>
	Public Function _Update(ByVal _info As ClsTbSavabeghForCalcPadashPaianKhedmatData.InfoTable) As Boolean
		Dim _db As New ClsDataBase
		_db._StrSql = "Update Tb119 Set "
		Dim _commaped As Boolean = False
		With _info
			If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
				' Days is written whenever its flag is anything other than _No, which is a wider
				' test than the = _Yes used for Month and Years.
				If ._Days_TbSavabeghForCalcPadashPaianKhedmat <> 0 Or ._Update_Days_TbSavabeghForCalcPadashPaianKhedmat <> _Updated._No Then _commaped = True : _db._StrSql &= _GetString_EncryptByPassPhrase("Col2371", "Days_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Update_Value) : _db._lstParameterName.Add("@Days_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Days_TbSavabeghForCalcPadashPaianKhedmat)
				' CalcInGhanon also passes on any flag value other than _No, so its field is
				' written in more cases than CalcByOptions or CalcByUser.
				If ._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Or ._Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat <> _Updated._No Then
					' The first clause written has no comma, and each later clause gets one before
					' it, as tracked by _commaped.
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= _GetString_EncryptByPassPhrase("Col2374", "CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Update_Value) : _db._lstParameterName.Add("@CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._Month_TbSavabeghForCalcPadashPaianKhedmat <> 0 Or ._Update_Month_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= _GetString_EncryptByPassPhrase("Col2372", "Month_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Update_Value) : _db._lstParameterName.Add("@Month_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Month_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Or ._Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= _GetString_EncryptByPassPhrase("Col2375", "CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Update_Value) : _db._lstParameterName.Add("@CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If Not ._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim = String.Empty Or ._Update_Sharhe_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= _GetString_EncryptByPassPhrase("Col2370", "Sharhe_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Update_Value) : _db._lstParameterName.Add("@Sharhe_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(_FixFarsi_Hokm(._Sharhe_TbSavabeghForCalcPadashPaianKhedmat))
				End If
				If ._Years_TbSavabeghForCalcPadashPaianKhedmat <> 0 Or ._Update_Years_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= _GetString_EncryptByPassPhrase("Col2373", "Years_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Update_Value) : _db._lstParameterName.Add("@Years_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Years_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Or ._Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= _GetString_EncryptByPassPhrase("Col2376", "CalcByUser_TbSavabeghForCalcPadashPaianKhedmat", _TypeItem._Update_Value) : _db._lstParameterName.Add("@CalcByUser_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= _GetString_EncryptByPassPhrase("Col2378", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Update_Value) : _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
				End If
				If ._Id_TbPrs <> 0 Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= _GetString_EncryptByPassPhrase("Col2177", "Id_TbPrs", _TypeItem._Update_Value) : _db._lstParameterName.Add("@Id_TbPrs") : _db._lstParameterValue.Add(._Id_TbPrs)
				End If
				If ._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer <> 0 Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= _GetString_EncryptByPassPhrase("Col2380", "ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer", _TypeItem._Update_Value) : _db._lstParameterName.Add("@ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer") : _db._lstParameterValue.Add(._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer)
				End If
				If ._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= _GetString_EncryptByPassPhrase("Col2379", "ID_TbUser", _TypeItem._Update_Value) : _db._lstParameterName.Add("@ID_TbUser") : _db._lstParameterValue.Add(._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat)
				End If
			Else
				If ._Days_TbSavabeghForCalcPadashPaianKhedmat <> 0 Or ._Update_Days_TbSavabeghForCalcPadashPaianKhedmat <> _Updated._No Then _commaped = True : _db._StrSql &= "Col2371" & "=@Days_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@Days_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Days_TbSavabeghForCalcPadashPaianKhedmat)
				If ._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Or ._Update_CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat <> _Updated._No Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= "Col2374" & "=@CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._CalcInGhanon_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._Month_TbSavabeghForCalcPadashPaianKhedmat <> 0 Or ._Update_Month_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= "Col2372" & "=@Month_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@Month_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Month_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Or ._Update_CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= "Col2375" & "=@CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._CalcByOptions_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If Not ._Sharhe_TbSavabeghForCalcPadashPaianKhedmat.Trim = String.Empty Or ._Update_Sharhe_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= "Col2370" & "=@Sharhe_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@Sharhe_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(_FixFarsi_Hokm(._Sharhe_TbSavabeghForCalcPadashPaianKhedmat))
				End If
				If ._Years_TbSavabeghForCalcPadashPaianKhedmat <> 0 Or ._Update_Years_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= "Col2373" & "=@Years_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@Years_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._Years_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat Or ._Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Or ._Update_CalcByUser_TbSavabeghForCalcPadashPaianKhedmat = _Updated._Yes Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= "Col2376" & "=@CalcByUser_TbSavabeghForCalcPadashPaianKhedmat" : _db._lstParameterName.Add("@CalcByUser_TbSavabeghForCalcPadashPaianKhedmat") : _db._lstParameterValue.Add(._CalcByUser_TbSavabeghForCalcPadashPaianKhedmat)
				End If
				If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= "Col2378" & "=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi" : _db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi") : _db._lstParameterValue.Add(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
				End If
				If ._Id_TbPrs <> 0 Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= "Col2177" & "=@Id_TbPrs" : _db._lstParameterName.Add("@Id_TbPrs") : _db._lstParameterValue.Add(._Id_TbPrs)
				End If
				If ._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer <> 0 Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= "Col2380" & "=@ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer" : _db._lstParameterName.Add("@ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer") : _db._lstParameterValue.Add(._ID_TbSavabeghForCalcPadashPaianKhedmat_Transfer)
				End If
				If ._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat <> 0 Then
					If _commaped = True Then _db._StrSql &= ","
					_commaped = True : _db._StrSql &= "Col2379" & "=@ID_TbUser" : _db._lstParameterName.Add("@ID_TbUser") : _db._lstParameterValue.Add(._ID_TBUser_TbSavabeghForCalcPadashPaianKhedmat)
				End If
			End If
		End With
		' Col2369 is compared directly in both branches. Its parameter is added after all the Set
		' parameters.
		_db._StrSql &= " Where Col2369=@ID_TbSavabeghForCalcPadashPaianKhedmat"
		_db._lstParameterName.Add("@ID_TbSavabeghForCalcPadashPaianKhedmat")
		_db._lstParameterValue.Add(_info._ID_TbSavabeghForCalcPadashPaianKhedmat)
		Return _db._ExecuteData
	End Function
	''' <summary>
	''' Deletes the single row whose Col2369 equals nserial, compared directly without decryption,
	''' against the default target of _ExecuteData.
	''' </summary>
	Public Function _Delete(ByVal nserial As Long) As Boolean
		Dim _db As New ClsDataBase
		_db._StrSql &= " Delete From Tb119"
		_db._StrSql &= " Where Col2369=@ID_TbSavabeghForCalcPadashPaianKhedmat"
		_db._lstParameterName.Add("@ID_TbSavabeghForCalcPadashPaianKhedmat")
		_db._lstParameterValue.Add(nserial)
		Return _db._ExecuteData
	End Function
	''' <summary>
	''' Deletes every row of person nserial. The Col2177 condition uses the decrypting helper when
	''' the current database is Network or Local_SqlExperss.
	''' </summary>
	Public Function _Delete_Prs(ByVal nserial As Long) As Boolean
		Dim _db As New ClsDataBase
		_db._StrSql &= " Delete From Tb119"
		If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
			_db._StrSql &= " Where " & _GetString_DecryptByPassPhrase("Col2177", "Id_TbPrs", _TypeItem._Select_Condition, False)
		Else
			_db._StrSql &= " Where Col2177=@Id_TbPrs"
		End If
		_db._lstParameterName.Add("@Id_TbPrs")
		_db._lstParameterValue.Add(nserial)
		Return _db._ExecuteData
	End Function
	''' <summary>
	''' Deletes the rows of person _Nserial except those whose Col2369 is in _lst. With an empty
	''' list it returns early after deleting all of that person's rows. Example: _lst {3, 8} appends
	''' and Col2369 not in (3,8 ), which keeps rows 3 and 8. Col2369 is compared directly in both
	''' branches.
	''' </summary>
	Public Function _Delete_List(ByVal _lst As List(Of Long), ByVal _Nserial As String, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
		Dim _db As New ClsDataBase
		_db._StrSql &= " Delete From Tb119"
		If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
			_db._StrSql &= " Where " & _GetString_DecryptByPassPhrase("Col2177", "Id_TbPrs", _TypeItem._Select_Condition, False)
		Else
			_db._StrSql &= " Where Col2177=@Id_TbPrs"
		End If
		_db._lstParameterName.Add("@Id_TbPrs")
		' _Nserial is a String here and is bound as one, whereas _Delete_Prs binds a Long.
		_db._lstParameterValue.Add(_Nserial)
		If _lst.Count = 0 Then Return _db._ExecuteData(_Var_TypeDataBase, _StrPath)
		_db._StrSql &= " and Col2369 not in ("
		If _lst.Count <> 0 Then _db._StrSql &= _lst(0)
		For i As Integer = 1 To _lst.Count - 1
			_db._StrSql &= "," & _lst(i)
		Next
		_db._StrSql &= " ) "
		Return _db._ExecuteData(_Var_TypeDataBase, _StrPath)
	End Function
	Public Function _Delete_TBHPadashPaianKhedmatVaZakhireMorkhasiData(ByVal nserial As Long) As Boolean
		Dim _db As New ClsDataBase
		_db._StrSql &= " Delete From Tb119"
		If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
			_db._StrSql &= " Where " & _GetString_DecryptByPassPhrase("Col2378", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False)
		Else
			_db._StrSql &= " Where Col2378=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
		End If
		_db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
		_db._lstParameterValue.Add(nserial)
		Return _db._ExecuteData
	End Function
	''' <summary>
	''' Deletes rows whose Col2378 is not null and does not appear among Tb117.Col2316. Rows with a
	''' null Col2378 are kept.
	''' </summary>
	Public Function _Delete_Version(Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
		Dim _db As New ClsDataBase
		_db._StrSql &= " Delete From Tb119"

		If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
			' In the decrypting branch Col2378 is decrypted to nvarchar and compared with Col2316
			' as Tb117 stores it. Under SQL NOT IN rules, a null in Tb117.Col2316 makes the test
			' unknown for every row, and then nothing is deleted.
			_db._StrSql &= " Where  (convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2378)) not in "
			_db._StrSql &= " (Select Col2316 From Tb117 ) "
			_db._StrSql &= "  And convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2378)) Is NOT NULL)"
		Else
			_db._StrSql &= " Where (Col2378"
			_db._StrSql &= " Not in(Select Col2316 From Tb117"
			_db._StrSql &= " ) And Col2378  Is  NOT NULL)"
		End If
		Return _db._ExecuteData(_Var_TypeDataBase, _StrPath)
	End Function
	''' <summary>
	''' Deletes rows whose person id is not in Tb22.Col170. It runs against the Transfer database at
	''' _strPath and compares Col2177 as stored, since _Insert with a named target writes plain values.
	''' </summary>
	Public Function _Delete_All_Transfer(ByVal _strPath As String) As Boolean
		Dim _db As New ClsDataBase
		_db._StrSql &= " Delete From Tb119"
		_db._StrSql &= " Where Col2177"
		' Under SQL NOT IN rules, a null Col170 in Tb22 makes the condition unknown for every row,
		' so nothing is deleted. Rows with a null Col2177 are also kept.
		_db._StrSql &= " not in ( Select Col170 From "
		_db._StrSql &= "Tb22)"
		Return _db._ExecuteData(_TypeDataBase.Transfer, _strPath)
	End Function
	''' <summary>
	''' Copies Tb119 rows to a new header id. Every column except Col2378 is copied as stored, and
	''' Col2378 gets _Nserial_Insert. _Nserial_Select picks the source header, or -1 copies every
	''' row of the table. The branch depends on _Current_DataBase alone.
	''' </summary>
	Public Function _Insert_All(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long) As Boolean
		Dim _db As New ClsDataBase
		' Removing "Col2378," from the insert header and appending Col2378 at the end lets one
		' list serve as both the target columns and the source columns. Example: a header
		' Col2370,Col2378,Col2379 becomes Col2370,Col2379, which gives Insert Into Tb119 (
		' Col2370,Col2379,Col2378 ) Select Col2370,Col2379,<new id>.
		Dim _Str_Col As String = ClsTbSavabeghForCalcPadashPaianKhedmatData._GetSqlCommand(_Type_Value_Return._Insert_Header, False).Replace("Col2378,", "")
		_db._StrSql = "Insert Into Tb119 ( "
		_db._StrSql &= _Str_Col & ",Col2378 )"
		_db._StrSql &= " Select " & _Str_Col & ","
		If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
			' The new header id is written inline as a number, converted to nvarchar and encrypted
			' with ClsDataBase._Keys. The copied columns keep their stored values.
			_db._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & "))" & "  From "
			_db._StrSql &= "Tb119"
			' Only -1 skips the filter. Any other _Nserial_Select, including 0, is matched against
			' Col2378 through the decrypting helper.
			If _Nserial_Select <> -1 Then
				_db._StrSql &= " where " & "" & _GetString_DecryptByPassPhrase("Col2378", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TypeItem._Select_Condition, False)
				_db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
				_db._lstParameterValue.Add(_Nserial_Select)
			End If
		Else
			' In the plain branch the new id is concatenated as a literal number directly after
			' the copied columns.
			_db._StrSql &= _Nserial_Insert & " From "
			_db._StrSql &= "Tb119"
			If _Nserial_Select <> -1 Then
				_db._StrSql &= " where " & "" & "Col2378=@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
				_db._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
				_db._lstParameterValue.Add(_Nserial_Select)
			End If
		End If
		Return _db._ExecuteData
	End Function
	''' <summary>
	''' Copies the rows of person _Nserial_Select that have no Col2378 into header _Nserial_Insert,
	''' and leaves the originals in place. Unlike _Insert_All, the text removed is ",Col2378". The
	''' select list comes from _GetSqlCommand with _insert_Value instead of reusing the column list.
	''' </summary>
	Public Function _Insert_All_Version(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long) As Boolean
		Dim _db As New ClsDataBase
		Dim _Str_Col As String = ClsTbSavabeghForCalcPadashPaianKhedmatData._GetSqlCommand(_Type_Value_Return._Insert_Header, False).Replace(",Col2378", "")
		_db._StrSql = "Insert Into Tb119 ( "
		_db._StrSql &= _Str_Col & ",Col2378 )"
		_db._StrSql &= " Select " & ClsTbSavabeghForCalcPadashPaianKhedmatData._GetSqlCommand(_Type_Value_Return._insert_Value, False).Replace(",Col2378", "")
		If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
			_db._StrSql &= ",EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & "))" & " From "
			_db._StrSql &= "Tb119"
			If _Nserial_Select <> -1 Then
				' The source rows are chosen by person id Col2177, not by header, and only those
				' with a null Col2378 are copied, so rows already tied to a header are not copied
				' again. With -1 there is no filter and every row in the table is copied.
				_db._StrSql &= " where " & "" & _GetString_DecryptByPassPhrase("Col2177", "Id_TbPrs", _TypeItem._Select_Condition, False)
				_db._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2378)) is null "
				_db._lstParameterName.Add("@Id_TbPrs")
				_db._lstParameterValue.Add(_Nserial_Select)
			End If
		Else
			' In the plain branch the new id follows the select list as a literal number, and
			' Col2177 and Col2378 are compared directly.
			_db._StrSql &= "," & _Nserial_Insert & " From "
			_db._StrSql &= "Tb119"
			If _Nserial_Select <> -1 Then
				_db._StrSql &= " where " & "" & "Col2177=@Id_TbPrs"
				_db._StrSql &= " and Col2378 is null "
				_db._lstParameterName.Add("@Id_TbPrs")
				_db._lstParameterValue.Add(_Nserial_Select)
			End If
		End If
		Return _db._ExecuteData
	End Function
End Class
