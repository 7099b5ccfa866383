' Runs parameterized SQL against table Tb72 to search, insert, update and delete rows, and runs a
' second search that joins Tb72 to Tb40 through Tb72.Col881 and Tb40.Col398. Each method chooses
' one of two SQL shapes. When the caller passes no database type and the global current database
' is Network or Local_SqlExperss, columns go through the ClsGlobal pass-phrase encryption helpers;
' otherwise plain column names and @parameters are used. Fields of the passed InfoTable that still
' hold their default value are skipped. Each method fills a new ClsDataBase with SQL text and
' paired parameter name/value lists, then calls one of its execute methods; errors are shown in a
' MsgBox and a default result is returned.
Imports System.Data.SqlClient
''' <summary>
''' Holds no fields, and every method creates its own ClsDataBase, so nothing carries over between
''' calls.
''' </summary>
Public Class ClsTBSakhtiKarPostAccess


    ''' <summary>
    ''' بدست آوردن اطلاعات مربوط به فوق العاده سختی کار پست
    ''' </summary>
    ''' <param name="InfoClsTBSakhtiKarPostData"> کلاسی که در برگیرنده اطلاعات مورد نظر است </param>
    ''' <param name="_Var_TypeDataBase"> نوع بانک اطلاعاتی </param>
    ''' <param name="_Var_Path"> مسیر بانک اطلاعاتی</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Search_ClsTBSakhtiKarPostData(ByVal InfoClsTBSakhtiKarPostData As ClsTBSakhtiKarPostData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "") As ClsTBSakhtiKarPostData
        ' Builds the WHERE clause by joining a condition with AND for each InfoTable field that
        ' differs from its type's default. "<> Nothing" means zero for numbers and empty for
        ' strings, so a field set to 0 adds no filter. The result is whatever _ReadData loads into
        ' a fresh ClsTBSakhtiKarPostData, or an empty one after an error.
        Try
            Dim StrSql As String = String.Empty
            Dim Str_Condition As String = String.Empty
            ' Becomes True once the first condition is written, so each later condition gets an "
            ' And " prefix and the WHERE keyword is added only if some condition exists.
            Dim _IsWhere As Boolean = False
            Dim _db As New ClsDataBase

            With InfoClsTBSakhtiKarPostData

                ' Built before the database-shape branch, so Col880 takes the plain form in both
                ' shapes.
                If ._ID_TBSakhtiKarPost <> Nothing Then
                    If _IsWhere Then Str_Condition += " And "
                    _IsWhere = True
                    Str_Condition += "Col880=@Col880"
                    ' Names and values go into two parallel lists, so each pair of Add calls must
                    ' stay together to keep every placeholder paired with its value.
                    _db._lstParameterName.Add("@Col880") : _db._lstParameterValue.Add(._ID_TBSakhtiKarPost)
                End If
                ' Takes the encrypted shape only when the caller leaves the type at None; passing
                ' any explicit type always selects the plain shape below, whatever the global
                ' setting. The operands are plain comparisons, so the non-short-circuit And/Or has
                ' no side effects here.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' The _Select_Source_By_DecryptByPassPhrase option asks GetSqlCommand for a
                    ' column list that decrypts the stored values on read.
                    StrSql += " Select " + ClsTBSakhtiKarPostData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    StrSql += " From Tb72"

                    If ._ID_TbPost <> Nothing Then
                        If _IsWhere Then Str_Condition += " And "
                        _IsWhere = True
                        ' The helper returns the comparison text for Col881. Its second argument
                        ' matches the parameter name added just below, as in _SearchView, where
                        ' "ID_TbPost" pairs with @ID_TbPost.
                        Str_Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col881", "Col881", _
                                                                                  ClsGlobal._TypeItem._Select_Condition, False, _
                                                                                  "", False)
                        _db._lstParameterName.Add("@Col881") : _db._lstParameterValue.Add(._ID_TbPost)
                    End If
                    If ._DateStart_TbSakhtiKarPost <> Nothing Then
                        If _IsWhere Then Str_Condition += " And "
                        _IsWhere = True
                        Str_Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col883", "Col883", _
                                                                                  ClsGlobal._TypeItem._Select_Condition, False, _
                                                                                  "", False)
                        _db._lstParameterName.Add("@Col883") : _db._lstParameterValue.Add(._DateStart_TbSakhtiKarPost)
                    End If
                    If ._DateEnd_TbSakhtiKarPost <> Nothing Then
                        If _IsWhere Then Str_Condition += " And "
                        _IsWhere = True
                        Str_Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col884", "Col884", _
                                                                                  ClsGlobal._TypeItem._Select_Condition, False, _
                                                                                  "", False)
                        _db._lstParameterName.Add("@Col884") : _db._lstParameterValue.Add(._DateEnd_TbSakhtiKarPost)
                    End If
                    ' Also fires when the update flag is _Yes, so a zero value can still be
                    ' searched. For example, Value 0 with the flag _Yes adds a Col882 filter for
                    ' 0, while Value 0 without the flag adds nothing.
                    If ._Value_TbSakhtiKarPost <> Nothing Or ._Update_Value_TbSakhtiKarPost = ClsGlobal._Updated._Yes Then
                        If _IsWhere Then Str_Condition += " And "
                        _IsWhere = True
                        Str_Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col882", "Col882", _
                                                                                  ClsGlobal._TypeItem._Select_Condition, False, _
                                                                                  "", False)
                        _db._lstParameterName.Add("@Col882") : _db._lstParameterValue.Add(._Value_TbSakhtiKarPost)
                    End If
                    If ._Type_TbSakhtiKarPost <> Nothing Then
                        If _IsWhere Then Str_Condition += " And "
                        _IsWhere = True
                        Str_Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col2159", "Col2159", _
                                                                                  ClsGlobal._TypeItem._Select_Condition, False, _
                                                                                  "", False)
                        _db._lstParameterName.Add("@Col2159") : _db._lstParameterValue.Add(._Type_TbSakhtiKarPost)
                    End If

                Else
                    ' In the plain shape the select list comes from the _Select_Source_By_Caption
                    ' option, and the conditions below compare raw columns directly.
                    StrSql += " Select " + ClsTBSakhtiKarPostData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    StrSql += " From Tb72"

                    If ._ID_TbPost <> Nothing Then
                        If _IsWhere Then Str_Condition += " And "
                        _IsWhere = True
                        Str_Condition += "Col881=@Col881"
                        _db._lstParameterName.Add("@Col881") : _db._lstParameterValue.Add(._ID_TbPost)
                    End If
                    If ._DateStart_TbSakhtiKarPost <> Nothing Then
                        If _IsWhere Then Str_Condition += " And "
                        _IsWhere = True
                        Str_Condition += "Col883=@Col883"
                        _db._lstParameterName.Add("@Col883") : _db._lstParameterValue.Add(._DateStart_TbSakhtiKarPost)
                    End If
                    If ._DateEnd_TbSakhtiKarPost <> Nothing Then
                        If _IsWhere Then Str_Condition += " And "
                        _IsWhere = True
                        Str_Condition += "Col884=@Col884"
                        _db._lstParameterName.Add("@Col884") : _db._lstParameterValue.Add(._DateEnd_TbSakhtiKarPost)
                    End If
                    If ._Value_TbSakhtiKarPost <> Nothing Or ._Update_Value_TbSakhtiKarPost = ClsGlobal._Updated._Yes Then
                        If _IsWhere Then Str_Condition += " And "
                        _IsWhere = True
                        Str_Condition += "Col882=@Col882"
                        _db._lstParameterName.Add("@Col882") : _db._lstParameterValue.Add(._Value_TbSakhtiKarPost)
                    End If
                    If ._Type_TbSakhtiKarPost <> Nothing Then
                        If _IsWhere Then Str_Condition += " And "
                        _IsWhere = True
                        Str_Condition += "Col2159=@Col2159"
                        _db._lstParameterName.Add("@Col2159") : _db._lstParameterValue.Add(._Type_TbSakhtiKarPost)
                    End If
                End If
            End With
            ' With no field set, no WHERE is added and every row of Tb72 is read.
            If _IsWhere Then
                StrSql += " WHERE " + Str_Condition
            End If

            _db._StrSql = StrSql

            ' Only the target object is passed here, so _ReadData works with its own defaults for
            ' database type and path.
            Return _db._ReadData(New ClsTBSakhtiKarPostData)

        Catch ex As Exception
            ' The exception is shown to the user and swallowed, so callers receive an empty data
            ' object instead of an error.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTBSakhtiKarPostData
        End Try
    End Function
    Public Function _SearchView(ByVal _info As ClsTBSakhtiKarPostView.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "") As ClsTBSakhtiKarPostView
        ' Reads rows of Tb72 joined to Tb40, with filters on fields from both tables, and returns
        ' a ClsTBSakhtiKarPostView. Unlike the data search, the database type and path are passed
        ' through to _ReadData.
        Try
            Dim _db As New ClsDataBase
            ' Collects only the conditions; the SELECT, FROM and JOIN text is written straight
            ' into _db._StrSql, and StrQuery is appended after WHERE at the end.
            Dim StrQuery As String = String.Empty
            Dim _IsWhere As Boolean = False
            With _info
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    _db._StrSql += " Select " + ClsTBSakhtiKarPostView._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    _db._StrSql += " From Tb72"
                    _db._StrSql += " inner join Tb40 on "
                    ' In the encrypted shape the join key is decrypted with ClsDataBase._Keys and
                    ' converted to nvarchar(max) before comparison with Tb40.Col398. The key is
                    ' placed into the SQL text itself, not passed as a parameter.
                    _db._StrSql += "convert(nvarchar(max),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Tb72.Col881"
                    _db._StrSql += ")) = Tb40.Col398"
                    'col880=ID_TBSakhtiKarPost
                    'col881=ID_TbPost
                    'col883=DateStart_TbSakhtiKarPost
                    'col884=DateEnd_TbSakhtiKarPost
                    'col882=valueTbSakhtiKarPost
                    If ._ID_TBSakhtiKarPost <> Nothing Then
                        ' This is the first possible condition, so it sets the flag without adding
                        ' an " and " prefix.
                        _IsWhere = True
                        ' Col880 is compared as stored. The parameter name has to match the name
                        ' added next, here @ID_TBSakhtiKarPost.
                        StrQuery += "Col880=@ID_TBSakhtiKarPost"
                        _db._lstParameterName.Add("@ID_TBSakhtiKarPost") : _db._lstParameterValue.Add(._ID_TBSakhtiKarPost)
                    End If
                    If ._ID_TbPost <> Nothing Then
                        If _IsWhere Then StrQuery += " and "
                        _IsWhere = True
                        StrQuery += ClsGlobal._GetString_DecryptByPassPhrase("Col881", "ID_TbPost", _
                                                                                  ClsGlobal._TypeItem._Select_Condition, False, _
                                                                                  "", False)
                        _db._lstParameterName.Add("@ID_TbPost") : _db._lstParameterValue.Add(._ID_TbPost)
                    End If
                    ' Filters for rows whose period covers the given start value, or whose end is
                    ' null.
                    If ._DateStart <> Nothing Then
                        If _IsWhere Then StrQuery += " and "
                        _IsWhere = True
                        ' The test is start <= value < end. For example, a row with Col883 = 100
                        ' and Col884 = 200 matches the value 150, but not 200, because the end is
                        ' exclusive. The outer parentheses keep the OR terms from escaping the
                        ' other AND conditions.
                        StrQuery += "((convert(numeric(18,0),convert(nvarchar(max),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col883)))<=@DateStart_TbSakhtiKarPost"
                        StrQuery += " and "
                        StrQuery += "convert(numeric(18,0),convert(nvarchar(max),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col884)))>@DateStart_TbSakhtiKarPost"
                        StrQuery += ") or "
                        ' Checks both the decrypted end and the raw column for null, so a row with
                        ' no end date matches any given start value.
                        StrQuery += "convert(nvarchar(max),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col884)) is null or "
                        StrQuery += "Col884 is null )"
                        ' The same @DateStart_TbSakhtiKarPost placeholder appears several times
                        ' above but is added to the parameter lists only once.
                        _db._lstParameterName.Add("@DateStart_TbSakhtiKarPost") : _db._lstParameterValue.Add(._DateStart)
                    End If
                    ' Unlike Search_ClsTBSakhtiKarPostData, there is no update-flag check here, so
                    ' a zero value never filters.
                    If ._Value_TbSakhtiKarPost <> Nothing Then
                        If _IsWhere Then StrQuery += " and "
                        _IsWhere = True
                        StrQuery += ClsGlobal._GetString_DecryptByPassPhrase("Col882", "Value_TbSakhtiKarPost", _
                                                                                  ClsGlobal._TypeItem._Select_Condition, False, _
                                                                                  "", False)
                        _db._lstParameterName.Add("@Value_TbSakhtiKarPost") : _db._lstParameterValue.Add(._Value_TbSakhtiKarPost)
                    End If
                    If ._Type_TbSakhtiKarPost <> Nothing Then
                        If _IsWhere Then StrQuery += " and "
                        _IsWhere = True
                        StrQuery += ClsGlobal._GetString_DecryptByPassPhrase("Col2159", "Type_TbSakhtiKarPost", _
                                                                                  ClsGlobal._TypeItem._Select_Condition, False, _
                                                                                  "", False)
                        _db._lstParameterName.Add("@Type_TbSakhtiKarPost") : _db._lstParameterValue.Add(._Type_TbSakhtiKarPost)
                    End If
                    'col397=CodePost 
                    'col396=NamePost 

                    If ._CodePost <> -1 Then
                        If _IsWhere Then StrQuery += " and "
                        _IsWhere = True
                        StrQuery += ClsGlobal._GetString_DecryptByPassPhrase("Col397", "Code_TbPost", _
                                                                                  ClsGlobal._TypeItem._Select_Condition, False, _
                                                                                  "", False)
                        _db._lstParameterName.Add("@Code_TbPost") : _db._lstParameterValue.Add(._CodePost)
                    End If
                    ' An empty post name means no name filter.
                    If ._NamePost <> String.Empty Then
                        If _IsWhere Then StrQuery += " and "
                        _IsWhere = True
                        StrQuery += ClsGlobal._GetString_DecryptByPassPhrase("Col396", "Name_TbPost", _
                                                                                  ClsGlobal._TypeItem._Select_Condition, False, _
                                                                                  "", False)
                        _db._lstParameterName.Add("@Name_TbPost") : _db._lstParameterValue.Add(._NamePost)
                    End If

                Else
                    ' The plain shape joins the raw Tb72.Col881 to Tb40.Col398 without any
                    ' conversion.
                    _db._StrSql += " Select " + ClsTBSakhtiKarPostView._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    _db._StrSql += " From Tb72"
                    _db._StrSql += " inner join Tb40 on "
                    _db._StrSql += "Tb72.Col881"
                    _db._StrSql += " = Tb40.Col398"
                    'col880=ID_TBSakhtiKarPost
                    'col881=ID_TbPost
                    'col883=DateStart_TbSakhtiKarPost
                    'col884=DateEnd_TbSakhtiKarPost
                    'col882=valueTbSakhtiKarPost
                    If ._ID_TBSakhtiKarPost <> Nothing Then
                        _IsWhere = True
                        StrQuery += "Col880=@ID_TBSakhtiKarPost"
                        _db._lstParameterName.Add("@ID_TBSakhtiKarPost") : _db._lstParameterValue.Add(._ID_TBSakhtiKarPost)
                    End If
                    If ._ID_TbPost <> Nothing Then
                        If _IsWhere Then StrQuery += " and "
                        _IsWhere = True
                        StrQuery += "Col881=@ID_TbPost"
                        _db._lstParameterName.Add("@ID_TbPost") : _db._lstParameterValue.Add(._ID_TbPost)
                    End If
                    If ._DateStart <> Nothing Then
                        If _IsWhere Then StrQuery += " and "
                        _IsWhere = True
                        ' The same range test as the encrypted shape, start <= value < end, on raw
                        ' columns; a null Col884 still matches.
                        StrQuery += "((Col883<=@DateStart_TbSakhtiKarPost"
                        StrQuery += " and "
                        StrQuery += "Col884>@DateStart_TbSakhtiKarPost"
                        StrQuery += ") or "
                        StrQuery += "Col884 is null )"
                        _db._lstParameterName.Add("@DateStart_TbSakhtiKarPost") : _db._lstParameterValue.Add(._DateStart)
                    End If
                    If ._Value_TbSakhtiKarPost <> Nothing Then
                        If _IsWhere Then StrQuery += " and "
                        _IsWhere = True
                        StrQuery += "Col882=@Value_TbSakhtiKarPost"
                        _db._lstParameterName.Add("@Value_TbSakhtiKarPost") : _db._lstParameterValue.Add(._Value_TbSakhtiKarPost)
                    End If
                    If ._Type_TbSakhtiKarPost <> Nothing Then
                        If _IsWhere Then StrQuery += " and "
                        _IsWhere = True
                        StrQuery += "Col2159=@Type_TbSakhtiKarPost"
                        _db._lstParameterName.Add("@Type_TbSakhtiKarPost") : _db._lstParameterValue.Add(._Type_TbSakhtiKarPost)
                    End If
                    'col397=CodePost 
                    'col396=NamePost 

                    If ._CodePost <> -1 Then
                        If _IsWhere Then StrQuery += " and "
                        _IsWhere = True
                        StrQuery += "Col397=@Code_TbPost"
                        _db._lstParameterName.Add("@Code_TbPost") : _db._lstParameterValue.Add(._CodePost)
                    End If
                    If ._NamePost <> String.Empty Then
                        If _IsWhere Then StrQuery += " and "
                        _IsWhere = True
                        StrQuery += "Col396=@Name_TbPost"
                        _db._lstParameterName.Add("@Name_TbPost") : _db._lstParameterValue.Add(._NamePost)
                    End If
                End If
            End With

            ' When no condition was collected, the view returns every joined row.
            If _IsWhere Then _db._StrSql += " Where " + StrQuery
            ' If _ReadData throws, the catch shows a message and execution falls through to the
            ' empty view returned below.
            Return _db._ReadData(New ClsTBSakhtiKarPostView, _Var_TypeDataBase, _Var_Path)
        Catch ex As Exception
            MsgBox("خطا در دریافت اطلاعات فوق العاده سختی کار پست ها ", MsgBoxStyle.Critical, "")
        End Try
        Return New ClsTBSakhtiKarPostView
    End Function

    Public Function Insert(ByVal InfoClsTBSakhtiKarPostData As ClsTBSakhtiKarPostData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "") As Long
        ' Builds the column list and the values list side by side, adding one entry to each for
        ' every field that is set, then inserts a single row into Tb72. Col880 is never written
        ' here.
        Try
            Dim _IsComma As Boolean = False
            Dim Col As String = ","
            Dim _db As New ClsDataBase
            Dim StrFildsName As String = String.Empty
            Dim StrValues As String = String.Empty

            With InfoClsTBSakhtiKarPostData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._ID_TbPost <> Nothing Then
                        ' In a single-line If, both colon-separated statements run under the
                        ' condition, so the two lists always receive their commas together.
                        If _IsComma Then StrFildsName += Col : StrValues += Col
                        _IsComma = True
                        ' In the encrypted shape the value side is an expression built by the
                        ' helper around @Col881, so the column is stored encrypted, while the
                        ' column list keeps the bare name.
                        StrFildsName += "Col881" : StrValues += ClsGlobal._GetString_EncryptByPassPhrase("Col881", "Col881", ClsGlobal._TypeItem._Insert_Value)
                        _db._lstParameterName.Add("@Col881") : _db._lstParameterValue.Add(._ID_TbPost)
                    End If
                    If ._DateStart_TbSakhtiKarPost <> Nothing Then
                        If _IsComma Then StrFildsName += Col : StrValues += Col
                        _IsComma = True
                        StrFildsName += "Col883" : StrValues += ClsGlobal._GetString_EncryptByPassPhrase("Col883", "Col883", ClsGlobal._TypeItem._Insert_Value)
                        _db._lstParameterName.Add("@Col883") : _db._lstParameterValue.Add(._DateStart_TbSakhtiKarPost)
                    End If
                    If ._DateEnd_TbSakhtiKarPost <> Nothing Then
                        If _IsComma Then StrFildsName += Col : StrValues += Col
                        _IsComma = True
                        StrFildsName += "Col884" : StrValues += ClsGlobal._GetString_EncryptByPassPhrase("Col884", "Col884", ClsGlobal._TypeItem._Insert_Value)
                        _db._lstParameterName.Add("@Col884") : _db._lstParameterValue.Add(._DateEnd_TbSakhtiKarPost)
                    End If
                    ' A zero value is still written when the update flag is _Yes; otherwise zero
                    ' is treated as not set and the column is left out.
                    If ._Value_TbSakhtiKarPost <> Nothing Or ._Update_Value_TbSakhtiKarPost = ClsGlobal._Updated._Yes Then
                        If _IsComma Then StrFildsName += Col : StrValues += Col
                        _IsComma = True
                        StrFildsName += "Col882" : StrValues += ClsGlobal._GetString_EncryptByPassPhrase("Col882", "Col882", ClsGlobal._TypeItem._Insert_Value)
                        _db._lstParameterName.Add("@Col882") : _db._lstParameterValue.Add(._Value_TbSakhtiKarPost)
                    End If
                    If ._Type_TbSakhtiKarPost <> Nothing Then
                        If _IsComma Then StrFildsName += Col : StrValues += Col
                        _IsComma = True
                        StrFildsName += "Col2159" : StrValues += ClsGlobal._GetString_EncryptByPassPhrase("Col2159", "Col2159", ClsGlobal._TypeItem._Insert_Value)
                        _db._lstParameterName.Add("@Col2159") : _db._lstParameterValue.Add(._Type_TbSakhtiKarPost)
                    End If
                Else

                    If ._ID_TbPost <> Nothing Then
                        If _IsComma Then StrFildsName += Col : StrValues += Col
                        _IsComma = True
                        ' In the plain shape the value side is the bare placeholder, with the same
                        ' name as the parameter added on the next statement.
                        StrFildsName += "Col881" : StrValues += "@Col881"
                        _db._lstParameterName.Add("@Col881") : _db._lstParameterValue.Add(._ID_TbPost)
                    End If
                    If ._DateStart_TbSakhtiKarPost <> Nothing Then
                        If _IsComma Then StrFildsName += Col : StrValues += Col
                        _IsComma = True
                        StrFildsName += "Col883" : StrValues += "@Col883"
                        _db._lstParameterName.Add("@Col883") : _db._lstParameterValue.Add(._DateStart_TbSakhtiKarPost)
                    End If
                    If ._DateEnd_TbSakhtiKarPost <> Nothing Then
                        If _IsComma Then StrFildsName += Col : StrValues += Col
                        _IsComma = True
                        StrFildsName += "Col884" : StrValues += "@Col884"
                        _db._lstParameterName.Add("@Col884") : _db._lstParameterValue.Add(._DateEnd_TbSakhtiKarPost)
                    End If
                    If ._Value_TbSakhtiKarPost <> Nothing Or ._Update_Value_TbSakhtiKarPost = ClsGlobal._Updated._Yes Then
                        If _IsComma Then StrFildsName += Col : StrValues += Col
                        _IsComma = True
                        StrFildsName += "Col882" : StrValues += "@Col882"
                        _db._lstParameterName.Add("@Col882") : _db._lstParameterValue.Add(._Value_TbSakhtiKarPost)
                    End If
                    ' In this shape Col2159 is also written when the value flag is _Yes, so a zero
                    ' type is stored together with a zero value.
                    If ._Type_TbSakhtiKarPost <> Nothing Or ._Update_Value_TbSakhtiKarPost = ClsGlobal._Updated._Yes Then
                        If _IsComma Then StrFildsName += Col : StrValues += Col
                        _IsComma = True
                        StrFildsName += "Col2159" : StrValues += "@Col2159"
                        _db._lstParameterName.Add("@Col2159") : _db._lstParameterValue.Add(._Type_TbSakhtiKarPost)
                    End If
                End If
            End With
            ' When no field was set, the method returns -1 without touching the database. The
            ' catch also returns -1, so callers can treat -1 as "no row inserted".
            If StrFildsName.Trim = String.Empty Or StrValues.Trim = String.Empty Then Return -1
            Dim StrQuery As String = String.Empty
            StrQuery += " Insert into Tb72"
            ' Column order and value order match because both strings were built in the same pass.
            StrQuery += " ( " + StrFildsName + " ) values ( " + StrValues + " )"
            _db._StrSql = StrQuery

            Return _db._InsertData

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function
    Public Function Update(ByVal InfoClsTBSakhtiKarPostData As ClsTBSakhtiKarPostData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "") As Boolean
        ' Builds a SET list of the fields that are set, using the same two shapes as Insert, and
        ' always targets the row whose Col880 equals the InfoTable ID. It returns the result of
        ' _ExecuteData, or False after an error.
        Try
            Dim StrQuery As String = String.Empty
            ' Placed between SET items, so the first item gets no leading comma.
            Dim _IsComma As Boolean = False
            Dim _Col As String = ","
            Dim _db As New ClsDataBase

            StrQuery += " Update Tb72 Set "
            With InfoClsTBSakhtiKarPostData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._ID_TbPost <> Nothing Then
                        If _IsComma Then StrQuery += _Col
                        _IsComma = True
                        ' In the encrypted shape the helper produces the assignment text for
                        ' Col881 with its new value encrypted.
                        StrQuery += ClsGlobal._GetString_EncryptByPassPhrase("Col881", "Col881", ClsGlobal._TypeItem._Update_Value)
                        _db._lstParameterName.Add("@Col881") : _db._lstParameterValue.Add(._ID_TbPost)
                    End If
                    If ._DateStart_TbSakhtiKarPost <> Nothing Then
                        If _IsComma Then StrQuery += _Col
                        _IsComma = True
                        StrQuery += ClsGlobal._GetString_EncryptByPassPhrase("Col883", "Col883", ClsGlobal._TypeItem._Update_Value)
                        _db._lstParameterName.Add("@Col883") : _db._lstParameterValue.Add(._DateStart_TbSakhtiKarPost)
                    End If
                    If ._DateEnd_TbSakhtiKarPost <> Nothing Then
                        If _IsComma Then StrQuery += _Col
                        _IsComma = True
                        StrQuery += ClsGlobal._GetString_EncryptByPassPhrase("Col884", "Col884", ClsGlobal._TypeItem._Update_Value)
                        _db._lstParameterName.Add("@Col884") : _db._lstParameterValue.Add(._DateEnd_TbSakhtiKarPost)
                    End If
                    ' As in Insert, the update flag lets a zero value overwrite the stored one;
                    ' without the flag, a zero value leaves the column unchanged.
                    If ._Value_TbSakhtiKarPost <> Nothing Or ._Update_Value_TbSakhtiKarPost = ClsGlobal._Updated._Yes Then
                        If _IsComma Then StrQuery += _Col
                        _IsComma = True
                        StrQuery += ClsGlobal._GetString_EncryptByPassPhrase("Col882", "Col882", ClsGlobal._TypeItem._Update_Value)
                        _db._lstParameterName.Add("@Col882") : _db._lstParameterValue.Add(._Value_TbSakhtiKarPost)
                    End If
                    If ._Type_TbSakhtiKarPost <> Nothing Then
                        If _IsComma Then StrQuery += _Col
                        _IsComma = True
                        StrQuery += ClsGlobal._GetString_EncryptByPassPhrase("Col2159", "Col2159", ClsGlobal._TypeItem._Update_Value)
                        _db._lstParameterName.Add("@Col2159") : _db._lstParameterValue.Add(._Type_TbSakhtiKarPost)
                    End If
                Else

                    If ._ID_TbPost <> Nothing Then
                        If _IsComma Then StrQuery += _Col
                        _IsComma = True
                        StrQuery += "Col881=@Col881"
                        _db._lstParameterName.Add("@Col881") : _db._lstParameterValue.Add(._ID_TbPost)
                    End If
                    If ._DateStart_TbSakhtiKarPost <> Nothing Then
                        If _IsComma Then StrQuery += _Col
                        _IsComma = True
                        StrQuery += "Col883=@Col883"
                        _db._lstParameterName.Add("@Col883") : _db._lstParameterValue.Add(._DateStart_TbSakhtiKarPost)
                    End If
                    If ._DateEnd_TbSakhtiKarPost <> Nothing Then
                        If _IsComma Then StrQuery += _Col
                        _IsComma = True
                        StrQuery += "Col884=@Col884"
                        _db._lstParameterName.Add("@Col884") : _db._lstParameterValue.Add(._DateEnd_TbSakhtiKarPost)
                    End If
                    If ._Value_TbSakhtiKarPost <> Nothing Or ._Update_Value_TbSakhtiKarPost = ClsGlobal._Updated._Yes Then
                        If _IsComma Then StrQuery += _Col
                        _IsComma = True
                        StrQuery += "Col882=@Col882"
                        _db._lstParameterName.Add("@Col882") : _db._lstParameterValue.Add(._Value_TbSakhtiKarPost)
                    End If
                    If ._Type_TbSakhtiKarPost <> Nothing Then
                        If _IsComma Then StrQuery += _Col
                        _IsComma = True
                        StrQuery += "Col2159=@Col2159"
                        _db._lstParameterName.Add("@Col2159") : _db._lstParameterValue.Add(._Type_TbSakhtiKarPost)
                    End If
                End If
                ' Appended after both branches, so the row match always compares Col880 plainly.
                ' The ID parameter is added even when it holds the default value.
                StrQuery += " Where Col880=@Col880"
                _db._lstParameterName.Add("@Col880") : _db._lstParameterValue.Add(._ID_TBSakhtiKarPost)
            End With
            _db._StrSql = StrQuery

            Return _db._ExecuteData
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function
    Public Function Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "") As Boolean
        ' Removes the row whose Col880 equals NSerial, and returns the result of _ExecuteData, or
        ' False after an error.
        Try
            Dim _db As New ClsDataBase
            Dim StrQuery As String
            ' NSerial is a Long, so it is joined into the SQL as digits and no parameter lists are
            ' filled.
            StrQuery = " Delete From Tb72 Where Col880  = " & NSerial
            _db._StrSql = StrQuery
            Return _db._ExecuteData
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

End Class
