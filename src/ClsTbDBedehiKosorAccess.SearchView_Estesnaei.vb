' Builds and runs SQL that matches debt-deduction items to three fixed date periods and returns
' them as a ClsTbDBedehiKosor_EstesnaeiView. Both methods follow the same order of steps. First
' they turn the caller's start and end dates into compact yyyymmdd numbers. Next they emit a
' three-row derived table, TbParameter, that describes the periods, and build one WHERE fragment
' for Tb31. That fragment is in encrypted or plain form, depending on _Current_DataBase. Finally
' they join Tb31 to TbParameter on each row's period boundaries, and ClsDataBase._ReadData fills
' the view from the result.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe

Partial Public Class ClsTbDBedehiKosorAccess

    Public Function _SearchView_Fill_Item_Detail(_info As ClsTbDBedehiKosor_EstesnaeiView.infoTable _
                                 , Optional _lst As List(Of Long) = Nothing _
                                 ) As ClsTbDBedehiKosor_EstesnaeiView
        Dim db As New ClsDataBase

        Dim Where As String = String.Empty

        ' The default 13000101 is the numeric form of the literal '1300/01/01', which is used for
        ' the first period when no start date is given.
        Dim Start_Date As String = "13000101"
        If Not _info._Start_Date = String.Empty Then
            ' Expects the "yyyy/mm/dd" layout: "1385/06/15" becomes "13850615". A shorter string
            ' makes Substring throw, and a non-digit makes CInt throw.
            Start_Date = _info._Start_Date.Substring(0, 4) & _info._Start_Date.Substring(5, 2) & _info._Start_Date.Substring(8, 2)
            ' A start on or after the first fixed boundary falls back to 13000101. For example,
            ' "1390/02/01" gives 13900201, which is not below 13880101, so the first period's
            ' numeric start becomes 13000101.
            If CInt(Start_Date) >= 13880101 Then
                Start_Date = "13000101"
            End If
        End If

        Dim End_Date As String = "14990101"
        If Not _info._End_Date = String.Empty Then
            End_Date = _info._End_Date.Substring(0, 4) & _info._End_Date.Substring(5, 2) & _info._End_Date.Substring(8, 2)
            ' An end before the second fixed boundary falls back to 14990101. For example,
            ' "1390/01/01" gives 13900101, which is below 13911012, so the third period's numeric
            ' end becomes 14990101.
            If CInt(End_Date) < 13911012 Then
                End_Date = "14990101"
            End If
        End If

        db._StrSql = "Select " & ClsTbDBedehiKosor_EstesnaeiView._GetSqlCommand(True) & " From "
        ' Period row 0 runs from the caller's start date, or '1300/01/01', up to '1388/01/01'.
        ' Quotes in the caller's date are doubled because the value is inlined as a string
        ' literal.
        db._StrSql &= "(Select '" & IIf(_info._Start_Date = String.Empty, "1300/01/01", Replace(_info._Start_Date, "'", "''")) & "' as " & "DtStart"
        db._StrSql &= ",'1388/01/01' as DtEnd"
        ' The numeric _TbParameter columns are what the join compares. The text DtStart/DtEnd
        ' columns are only carried into the result.
        db._StrSql &= "," & Start_Date & " as DtStart_TbParameter"
        db._StrSql &= ",13880101 as DtEnd_TbParameter"
        db._StrSql &= ",0 as ID_DateStart"
        db._StrSql &= "," & _enTypeCodingTb31.System_Zero_Item_For_Computing_Of_Rate & " as Type"

        db._StrSql &= " Union "

        ' Period row 1 is fixed on both sides and needs no caller input.
        db._StrSql &= "Select '1388/01/01' as DtStart"
        db._StrSql &= ",'1391/10/12' as DtEnd"
        db._StrSql &= ",13880101 as DtStart_TbParameter"
        db._StrSql &= ",13911012 as DtEnd_TbParameter"
        db._StrSql &= ",1 as ID_DateStart"
        db._StrSql &= "," & _enTypeCodingTb31.System_Zero_Item_For_Computing_Of_Rate & " as Type"

        db._StrSql &= " Union "

        db._StrSql &= "Select '1391/10/12' as DtStart"
        ' Period row 2 runs from '1391/10/12' to the caller's end date, or '1499/01/01', with
        ' quotes doubled as in row 0.
        db._StrSql &= ",'" & IIf(_info._End_Date = String.Empty, "1499/01/01", Replace(_info._End_Date, "'", "''")) & "' as " & "DtEnd"
        db._StrSql &= ",13911012 as DtStart_TbParameter"
        db._StrSql &= "," & End_Date & "  as DtEnd_TbParameter"
        db._StrSql &= ",2 as ID_DateStart"
        db._StrSql &= "," & _enTypeCodingTb31.System_Zero_Item_For_Computing_Of_Rate & " as Type"

        db._StrSql &= " ) as TbParameter"


        With _info
            ' Network and Local_SqlExperss databases keep these Tb31 columns encrypted, so each
            ' comparison decrypts the column with ClsDataBase._Keys first. Any other database
            ' compares the plain columns.
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                If Not ._ID_TbHBedehiKosor = 0 Then
                    Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col295))=@ID_TbHBedehiKosor"
                    ' Names and values go into two parallel lists, so each parameter name must be
                    ' added at the same index as its value.
                    db._lstParameterName.Add("@ID_TbHBedehiKosor")
                    db._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If

                Where &= IIf(Where <> String.Empty, " and ", "")
                Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col302))=@Type"
                db._lstParameterName.Add("@Type")
                ' The inner join below sees only rows whose type equals this value.
                db._lstParameterValue.Add(_enTypeCodingTb31.System_Zero_Item_For_Computing_Of_Rate)

                If Not IsNothing(_lst) Then
                    ' A Count of zero converts to False, so an empty list adds no IN clause, and
                    ' neither does Nothing. The ids are Long values written straight into the SQL
                    ' rather than passed as parameters.
                    If _lst.Count Then
                        Where &= IIf(Where <> String.Empty, " and ", "")
                        Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col295)) in ( " & _lst.Item(0)
                        For i As Integer = 1 To _lst.Count - 1
                            Where &= "," & _lst.Item(i)
                        Next
                        Where &= ")"

                    End If
                End If


            Else
                ' Same three clauses as the encrypted branch, compared against the plain columns.
                If Not ._ID_TbHBedehiKosor = 0 Then
                    Where &= "Tb31.Col295=@ID_TbHBedehiKosor"
                    db._lstParameterName.Add("@ID_TbHBedehiKosor")
                    db._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If

                Where &= IIf(Where <> String.Empty, " and ", "")
                Where &= "Tb31.Col302=@Type"
                db._lstParameterName.Add("@Type")
                db._lstParameterValue.Add(_enTypeCodingTb31.System_Zero_Item_For_Computing_Of_Rate)

                If Not IsNothing(_lst) Then
                    If _lst.Count Then
                        Where &= IIf(Where <> String.Empty, " and ", "")
                        Where &= "Tb31.Col295 in ( " & _lst.Item(0)
                        For i As Integer = 1 To _lst.Count - 1
                            Where &= "," & _lst.Item(i)
                        Next
                        Where &= ")"

                    End If
                End If

            End If
        End With


        ' Where is emitted here while it still holds the "=@Type" clause. It is rewritten after
        ' this line, so the order of these steps matters.
        db._StrSql &= " inner join "
        db._StrSql &= " " & " ( Select " & ClsTbDBedehiKosor_EstesnaeiView._GetSqlCommand(False) & " From Tb31"
        db._StrSql &= IIf(Where <> String.Empty, " where ", "") & Where
        db._StrSql &= " " & " ) as Tb31 on "


        ' Row 0 takes items whose end is on or before its numeric end. With a start of 13000101,
        ' an item with DtEnd_TbParameter 13870505 matches because 13880101 >= 13870505.
        db._StrSql &= " ( "
        db._StrSql &= "TbParameter.ID_DateStart=0"
        db._StrSql &= " and "
        db._StrSql &= "TbParameter.DtEnd_TbParameter"
        db._StrSql &= ">=Tb31.DtEnd_TbParameter"
        db._StrSql &= " ) "

        db._StrSql &= " or "

        ' Row 1 takes only items lying wholly inside it. An item spanning 13890301 to 13900101
        ' matches here, and it fails rows 0 and 2.
        db._StrSql &= " ( "
        db._StrSql &= "TbParameter.ID_DateStart=1"
        db._StrSql &= " and "
        db._StrSql &= "TbParameter.DtStart_TbParameter"
        db._StrSql &= "<=Tb31.DtStart_TbParameter"
        db._StrSql &= " and TbParameter.DtEnd_TbParameter"
        db._StrSql &= ">=Tb31.DtEnd_TbParameter"
        db._StrSql &= " ) "

        db._StrSql &= " or "

        ' Row 2 checks only the item's start, so an item starting on or after 13911012 matches
        ' whatever its end.
        db._StrSql &= " ( "
        db._StrSql &= "TbParameter.ID_DateStart=2"
        db._StrSql &= " and "
        db._StrSql &= "TbParameter.DtStart_TbParameter"
        db._StrSql &= "<=Tb31.DtStart_TbParameter"
        db._StrSql &= " ) "


        ' The second half of the union returns items of every other type for the same filter, with
        ' ID_DateStart set to NULL. Its columns must line up in count and order with
        ' _GetSqlCommand(True).
        db._StrSql &= " union "
        If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            db._StrSql &= " Select " & _GetString_DecryptByPassPhrase("Col295", "ID_TbHBedehiKosor", _TypeItem._Select_Hedear, False)
            db._StrSql &= "," & _GetString_DecryptByPassPhrase("Col2289", "ID_TbHokms", _TypeItem._Select_Hedear, False)
            db._StrSql &= ",Col294 as ID_TbDBedehiKosor"
            db._StrSql &= ", NULL as ID_DateStart"
            db._StrSql &= "," & _GetString_DecryptByPassPhrase("Col296", "DtStart", _TypeItem._Select_Hedear, False)
            db._StrSql &= "," & _GetString_DecryptByPassPhrase("Col297", "DtEnd", _TypeItem._Select_Hedear, False)
            db._StrSql &= "," & _GetString_DecryptByPassPhrase("Col299", "sal_TbDBedehiKosor", _TypeItem._Select_Hedear, True, "long")
            db._StrSql &= "," & _GetString_DecryptByPassPhrase("Col300", "mah_TbDBedehiKosor", _TypeItem._Select_Hedear, True, "long")
            db._StrSql &= "," & _GetString_DecryptByPassPhrase("Col301", "roz_TbDBedehiKosor", _TypeItem._Select_Hedear, True, "long")
            db._StrSql &= "," & _GetString_DecryptByPassPhrase("Col302", "Type", _TypeItem._Select_Hedear, False)
            db._StrSql &= "," & _GetString_DecryptByPassPhrase("Col2287", "For_TypeBedehi_TbDBedehiKosor", _TypeItem._Select_Hedear, False)
            db._StrSql &= "," & _GetString_DecryptByPassPhrase("Col530", "Sn_Govahi", _TypeItem._Select_Hedear, False)
            db._StrSql &= "," & _GetString_DecryptByPassPhrase("Col531", "Dt_Sodor_Govahi", _TypeItem._Select_Hedear, False)

            ' Turns the equality on @Type into an inequality against the numeric enum value. The "
            ' and " form is tried first; the ElseIf handles the case where the type clause is the
            ' first clause. The @Type parameter stays in the list because the joined subquery
            ' still uses it.
            If Where.Contains(" and convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Tb31.Col302))=@Type") Then
                Where = Where.Replace(" and convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Tb31.Col302))=@Type", " and convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Tb31.Col302))<>" + _enTypeCodingTb31.System_Zero_Item_For_Computing_Of_Rate.ToString("D"))
            ElseIf Where.Contains("convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Tb31.Col302))=@Type") Then
                Where = Where.Replace("convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Tb31.Col302))=@Type", "convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Tb31.Col302))<>" + _enTypeCodingTb31.System_Zero_Item_For_Computing_Of_Rate.ToString("D"))
            End If


        Else
            db._StrSql &= " Select Col295 as ID_TbHBedehiKosor"
            db._StrSql &= ",Col2289 as ID_TbHokms"
            db._StrSql &= ",Col294 as ID_TbDBedehiKosor"
            db._StrSql &= ", NULL as ID_DateStart"
            db._StrSql &= ",Col296 as DtStart"
            db._StrSql &= ",Col297 as DtEnd"
            ' NULL year, month and day values are read as 0 in the plain-column branch.
            db._StrSql &= ",coalesce(Col299,0) as sal_TbDBedehiKosor"
            db._StrSql &= ",coalesce(Col300,0)  as mah_TbDBedehiKosor"
            db._StrSql &= ",coalesce(Col301,0)  as roz_TbDBedehiKosor"
            db._StrSql &= ",Col302 as Type"
            db._StrSql &= ",Col2287 as For_TypeBedehi_TbDBedehiKosor"
            db._StrSql &= ",Col530 as Sn_Govahi"
            db._StrSql &= ",Col531 as Dt_Sodor_Govahi"

            ' The same rewrite as the encrypted branch, applied to the plain column name.
            If Where.Contains(" and Tb31.Col302=@Type") Then
                Where = Where.Replace(" and Tb31.Col302=@Type", " and Tb31.Col302<>" + _enTypeCodingTb31.System_Zero_Item_For_Computing_Of_Rate.ToString("D"))
            ElseIf Where.Contains("Tb31.Col302=@Type") Then
                Where = Where.Replace("Tb31.Col302=@Type", "Tb31.Col302<>" + _enTypeCodingTb31.System_Zero_Item_For_Computing_Of_Rate.ToString("D"))
            End If

        End If

        db._StrSql &= " From Tb31"

        ' The rewritten filter applies only to this second SELECT. The id and list clauses stay
        ' the same, so both halves cover the same items.
        db._StrSql &= IIf(Where <> String.Empty, " where ", "") & Where

        db._StrSql &= " order by DtStart"

        ' _ReadData runs _StrSql with the collected parameters and fills the new view object.
        Return db._ReadData(New ClsTbDBedehiKosor_EstesnaeiView)

    End Function

    ''' <summary>
    ''' Works like _SearchView_Fill_Item_Detail but returns only the period rows with their
    ''' grace-day items (type _Erfaghi_Estesnaii, as FrmInsertDBedehiKosor's grid stores them),
    ''' and keeps all three periods even when none of them match.
    ''' </summary>
    Public Function _SearchView_Estesnaei(_info As ClsTbDBedehiKosor_EstesnaeiView.infoTable _
                                 , Optional _lst As List(Of Long) = Nothing _
                                 ) As ClsTbDBedehiKosor_EstesnaeiView
        Dim db As New ClsDataBase
        Dim Where As String = String.Empty

        Dim Start_Date As String = "13000101"
        If Not _info._Start_Date = String.Empty Then
            ' Same yyyymmdd conversion and fallback rules as in _SearchView_Fill_Item_Detail. For
            ' example, "1388/05/01" gives 13880501, which is reset to 13000101.
            Start_Date = _info._Start_Date.Substring(0, 4) & _info._Start_Date.Substring(5, 2) & _info._Start_Date.Substring(8, 2)
            If CInt(Start_Date) >= 13880101 Then
                Start_Date = "13000101"
            End If
        End If

        Dim End_Date As String = "14990101"
        If Not _info._End_Date = String.Empty Then
            End_Date = _info._End_Date.Substring(0, 4) & _info._End_Date.Substring(5, 2) & _info._End_Date.Substring(8, 2)
            If CInt(End_Date) < 13911012 Then
                End_Date = "14990101"
            End If
        End If
        ' Builds the same three-row TbParameter table as _SearchView_Fill_Item_Detail, so the
        ' period boundaries of the two methods stay aligned.
        db._StrSql = "Select " & ClsTbDBedehiKosor_EstesnaeiView._GetSqlCommand(True) & " From "

        db._StrSql &= "(Select '" & IIf(_info._Start_Date = String.Empty, "1300/01/01", Replace(_info._Start_Date, "'", "''")) & "' as " & "DtStart"
        db._StrSql &= ",'1388/01/01' as DtEnd"
        db._StrSql &= "," & Start_Date & " as DtStart_TbParameter"
        db._StrSql &= ",13880101 as DtEnd_TbParameter"
        db._StrSql &= ",0 as ID_DateStart"
        db._StrSql &= "," & _enTypeCodingTb31.System_Zero_Item_For_Computing_Of_Rate & " as Type"

        db._StrSql &= " Union "

        db._StrSql &= "Select '1388/01/01' as DtStart"
        db._StrSql &= ",'1391/10/12' as DtEnd"
        db._StrSql &= ",13880101 as DtStart_TbParameter"
        db._StrSql &= ",13911012 as DtEnd_TbParameter"
        db._StrSql &= ",1 as ID_DateStart"
        db._StrSql &= "," & _enTypeCodingTb31.System_Zero_Item_For_Computing_Of_Rate & " as Type"

        db._StrSql &= " Union "

        db._StrSql &= "Select '1391/10/12' as DtStart"
        db._StrSql &= ",'" & IIf(_info._End_Date = String.Empty, "1499/01/01", Replace(_info._End_Date, "'", "''")) & "' as " & "DtEnd"
        db._StrSql &= ",13911012 as DtStart_TbParameter"
        db._StrSql &= "," & End_Date & "  as DtEnd_TbParameter"
        db._StrSql &= ",2 as ID_DateStart"
        db._StrSql &= "," & _enTypeCodingTb31.System_Zero_Item_For_Computing_Of_Rate & " as Type"

        db._StrSql &= " ) as TbParameter"


        With _info
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                If Not ._ID_TbHBedehiKosor = 0 Then
                    Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col295))=@ID_TbHBedehiKosor"
                    db._lstParameterName.Add("@ID_TbHBedehiKosor")
                    db._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If

                Where &= IIf(Where <> String.Empty, " and ", "")
                Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col302))=@Type"
                db._lstParameterName.Add("@Type")
                ' The type filter here uses _Erfaghi_Estesnaii instead of the computing-rate item
                ' type. Only that type reaches the join, and no union adds other types.
                db._lstParameterValue.Add(_TypeGovahiBedehiKosor._Erfaghi_Estesnaii)

                If Not IsNothing(_lst) Then
                    ' A zero count converts to False, so an empty list adds no IN clause.
                    If _lst.Count Then
                        Where &= IIf(Where <> String.Empty, " and ", "")
                        Where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col295)) in ( " & _lst.Item(0)
                        For i As Integer = 1 To _lst.Count - 1
                            Where &= "," & _lst.Item(i)
                        Next
                        Where &= ")"

                    End If
                End If


            Else
                If Not ._ID_TbHBedehiKosor = 0 Then
                    Where &= "Tb31.Col295=@ID_TbHBedehiKosor"
                    db._lstParameterName.Add("@ID_TbHBedehiKosor")
                    db._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If

                Where &= IIf(Where <> String.Empty, " and ", "")
                Where &= "Tb31.Col302=@Type"
                db._lstParameterName.Add("@Type")
                ' Uses the same type value as the encrypted branch, applied to the plain Col302
                ' column.
                db._lstParameterValue.Add(_TypeGovahiBedehiKosor._Erfaghi_Estesnaii)

                If Not IsNothing(_lst) Then
                    If _lst.Count Then
                        Where &= IIf(Where <> String.Empty, " and ", "")
                        Where &= "Tb31.Col295 in ( " & _lst.Item(0)
                        For i As Integer = 1 To _lst.Count - 1
                            Where &= "," & _lst.Item(i)
                        Next
                        Where &= ")"

                    End If
                End If

            End If
        End With


        ' With the left outer join, a period that matches no item still gives one row, with NULL
        ' in every Tb31 column.
        db._StrSql &= " Left outer join "
        db._StrSql &= " " & " ( Select " & ClsTbDBedehiKosor_EstesnaeiView._GetSqlCommand(False) & " From Tb31"
        db._StrSql &= IIf(Where <> String.Empty, " where ", "") & Where
        db._StrSql &= " " & " ) as Tb31 on "

        ' Unlike the first method, row 0 also requires the item's start to be on or before its
        ' end. An item spanning 13870101 to 13870301 matches, and one starting at 13890101 does
        ' not.
        db._StrSql &= " ( "
        db._StrSql &= "TbParameter.ID_DateStart=0"
        db._StrSql &= " and "
        db._StrSql &= "TbParameter.DtEnd_TbParameter"
        db._StrSql &= ">=Tb31.DtStart_TbParameter"
        db._StrSql &= " and "
        db._StrSql &= "TbParameter.DtEnd_TbParameter"
        db._StrSql &= ">=Tb31.DtEnd_TbParameter"
        db._StrSql &= " ) "

        db._StrSql &= " or "

        ' Row 1 requires the item to lie wholly between 13880101 and 13911012, as in the first
        ' method.
        db._StrSql &= " ( "
        db._StrSql &= "TbParameter.ID_DateStart=1"
        db._StrSql &= " and "
        db._StrSql &= "TbParameter.DtStart_TbParameter"
        db._StrSql &= "<=Tb31.DtStart_TbParameter"
        db._StrSql &= " and TbParameter.DtEnd_TbParameter"
        db._StrSql &= ">=Tb31.DtEnd_TbParameter"
        db._StrSql &= " ) "

        db._StrSql &= " or "

        ' Row 2 also requires the item's end to be on or after 13911012. Because the start check
        ' already implies this whenever an item's end is not before its start, it only excludes
        ' reversed spans.
        db._StrSql &= " ( "
        db._StrSql &= "TbParameter.ID_DateStart=2"
        db._StrSql &= " and "
        db._StrSql &= "TbParameter.DtStart_TbParameter"
        db._StrSql &= "<=Tb31.DtStart_TbParameter"
        db._StrSql &= " and "
        db._StrSql &= "TbParameter.DtStart_TbParameter"
        db._StrSql &= "<=Tb31.DtEnd_TbParameter"
        db._StrSql &= " ) "

        ' Sorting on ID_DateStart returns the periods in order 0, 1, 2, with each period's matched
        ' items grouped under it.
        db._StrSql &= " order by TbParameter.ID_DateStart"


        Return db._ReadData(New ClsTbDBedehiKosor_EstesnaeiView)
    End Function

End Class
