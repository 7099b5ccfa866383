' Brings table Tb115 up to date for a chosen database engine. It creates the table when it is
' missing, and otherwise adds or alters its columns one at a time. A probe query picks the path: a
' failed "Select * From Tb115" leads to CREATE TABLE, and a successful one leads to per-column
' upgrades. Network and Local_SqlExperss get varbinary(max) payload columns. When the catalog
' still reports other types for those columns, the table goes through the staging table Temp_Tb115
' and is passed to _Modify_Table. Every other engine type gets nvarchar(4000) columns, with
' ClsTbEncryptDecryptData supplying the column list and _AddColumns mapping names.
Partial Public Class FrmUpdateDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both parameters are optional: None selects _Current_DataBase, and _strPath is passed
    ''' unchanged to every ClsDataBase call, so all statements target the same database. The Boolean
    ''' result is the outcome of the last statement run, or of the staging rebuild when that path
    ''' returns early.
    ''' </summary>
    Public Shared Function _Alter_ClsTbEncryptDecryptData(Optional ByVal _Var_Type_DataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _strPath As String = "") As Boolean
        ' _Tb is used only for its Columns collection, which drives the column loops below. Its
        ' rows are never read, so the loop visits exactly as many entries as the class declares
        ' columns.
        Dim _Tb As New ClsTbEncryptDecryptData
        ' One ClsDataBase instance is reused for every statement. Each step overwrites _StrSql
        ' before calling _ExecuteDatabase or _ReadData, so each assignment must stay directly
        ' ahead of its call or the previous SQL text would run again.
        Dim Db As New ClsDataBase
        If _Var_Type_DataBase = _TypeDataBase.None Then _Var_Type_DataBase = _Current_DataBase
        ' Probe query: the code takes a True rslt to mean Tb115 can be queried and already exists.
        ' It takes False to mean the table is absent, and that alone chooses between creating the
        ' table and upgrading its columns.
        Db._StrSql = "Select * From Tb115"
        Dim rslt As Boolean = Db._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
        ' None has been resolved to _Current_DataBase above, so this tests the current engine.
        If _Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss Then
            ' Creation path for the two SQL Server style engines. The whole CREATE TABLE statement
            ' is built as one string and executed once at the end.
            If Not rslt Then
                Db._StrSql = " create Table Tb115 ( "
                ' Only Network and Local_SqlExperss reach this Select, so the key column Col2176
                ' becomes numeric(18,0) identity(1,1) primary key and the database numbers the
                ' rows itself.
                Select Case _Var_Type_DataBase
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        Db._StrSql &= "Col2176 numeric(18,0) identity(1,1) primary key,"
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        Db._StrSql &= "Col2176 bigint identity(1,1) primary key,"
                    Case _TypeDataBase.Send
                        Db._StrSql &= "Col2176 bigint,"
                End Select
                ' Payload columns are varbinary(max) with no NULL constraint. Each piece ends in a
                ' comma, and the last one ends in the closing parenthesis instead. The names and
                ' their order match the nvarchar layout built for other engines further down.
                Db._StrSql &= "Col2181 varbinary(max),"
                Db._StrSql &= "Col2182 varbinary(max),"
                Db._StrSql &= "Col2183 varbinary(max),"
                Db._StrSql &= "Col2184 varbinary(max),"
                Db._StrSql &= "Col2185 varbinary(max),"
                Db._StrSql &= "Col2186 varbinary(max),"
                Db._StrSql &= "Col2187 varbinary(max),"
                Db._StrSql &= "Col2188 varbinary(max),"
                Db._StrSql &= "Col2189 varbinary(max),"
                Db._StrSql &= "Col2190 varbinary(max),"
                Db._StrSql &= "Col2191 varbinary(max),"
                Db._StrSql &= "Col2192 varbinary(max),"
                Db._StrSql &= "Col2193 varbinary(max),"
                Db._StrSql &= "Col2194 varbinary(max),"
                Db._StrSql &= "Col2195 varbinary(max),"

                Db._StrSql &= "Col2307 varbinary(max),"
                Db._StrSql &= "Col2308 varbinary(max),"
                Db._StrSql &= "Col2309 varbinary(max),"

                Db._StrSql &= "Col2313 varbinary(max),"
                Db._StrSql &= "Col2314 varbinary(max),"
                Db._StrSql &= "Col2315 varbinary(max),"

                Db._StrSql &= "Col2423 varbinary(max),"
                Db._StrSql &= "Col2424 varbinary(max),"
                Db._StrSql &= "Col2425 varbinary(max),"
                Db._StrSql &= "Col2426 varbinary(max),"
                Db._StrSql &= "Col2427 varbinary(max),"
                Db._StrSql &= "Col2428 varbinary(max),"
                Db._StrSql &= "Col2429 varbinary(max),"
                Db._StrSql &= "Col2430 varbinary(max),"
                Db._StrSql &= "Col2431 varbinary(max),"
                Db._StrSql &= "Col2310 varbinary(max),"
                Db._StrSql &= "Col2311 varbinary(max),"
                Db._StrSql &= "Col2312 varbinary(max),"

                Db._StrSql &= "Col2196 varbinary(max),"
                Db._StrSql &= "Col2197 varbinary(max),"
                Db._StrSql &= "Col2198 varbinary(max),"
                Db._StrSql &= "Col2199 varbinary(max),"
                Db._StrSql &= "Col2200 varbinary(max),"
                Db._StrSql &= "Col2201 varbinary(max),"
                Db._StrSql &= "Col2202 varbinary(max),"
                Db._StrSql &= "Col2203 varbinary(max),"
                Db._StrSql &= "Col2204 varbinary(max),"
                Db._StrSql &= "Col22205 varbinary(max),"
                Db._StrSql &= "Col2206 varbinary(max),"
                Db._StrSql &= "Col2207 varbinary(max),"
                Db._StrSql &= "Col2208 varbinary(max),"
                Db._StrSql &= "Col2209 varbinary(max),"
                Db._StrSql &= "Col2210 varbinary(max),"
                Db._StrSql &= "Col2212 varbinary(max),"
                Db._StrSql &= "Col2213 varbinary(max),"
                Db._StrSql &= "Col2214 varbinary(max),"

                Db._StrSql &= "Col2250 varbinary(max),"
                Db._StrSql &= "Col2251 varbinary(max),"
                Db._StrSql &= "Col2252 varbinary(max),"
                Db._StrSql &= "Col2253 varbinary(max),"
                Db._StrSql &= "Col2254 varbinary(max),"
                Db._StrSql &= "Col2255 varbinary(max),"
                Db._StrSql &= "Col2256 varbinary(max),"
                Db._StrSql &= "Col2257 varbinary(max),"
                Db._StrSql &= "Col2258 varbinary(max),"
                Db._StrSql &= "Col2259 varbinary(max),"
                Db._StrSql &= "Col2260 varbinary(max),"
                Db._StrSql &= "Col2261 varbinary(max),"
                Db._StrSql &= "Col2262 varbinary(max),"
                Db._StrSql &= "Col2263 varbinary(max),"
                Db._StrSql &= "Col2264 varbinary(max),"
                Db._StrSql &= "Col2265 varbinary(max),"
                Db._StrSql &= "Col2266 varbinary(max),"
                Db._StrSql &= "Col2267 varbinary(max),"
                Db._StrSql &= "Col2268 varbinary(max),"
                Db._StrSql &= "Col2269 varbinary(max),"
                Db._StrSql &= "Col2270 varbinary(max),"
                Db._StrSql &= "Col2271 varbinary(max),"
                Db._StrSql &= "Col2272 varbinary(max),"
                Db._StrSql &= "Col2273 varbinary(max),"
                Db._StrSql &= "Col2274 varbinary(max),"
                Db._StrSql &= "Col2275 varbinary(max),"
                Db._StrSql &= "Col2276 varbinary(max),"
                Db._StrSql &= "Col2277 varbinary(max),"
                Db._StrSql &= "Col2278 varbinary(max),"
                Db._StrSql &= "Col2279 varbinary(max),"
                Db._StrSql &= "Col2280 varbinary(max),"
                Db._StrSql &= "Col2281 varbinary(max),"
                Db._StrSql &= "Col2282 varbinary(max),"
                Db._StrSql &= "Col2283 varbinary(max),"
                Db._StrSql &= "Col2284 varbinary(max),"
                Db._StrSql &= "Col2285 varbinary(max))"

                ' rslt now holds the CREATE TABLE result and becomes the return value. No column
                ' loop runs after a fresh creation, because the new table already has the full
                ' column set.
                rslt = Db._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
            Else
                ' Lists the existing column types from the catalog of the database named
                ' "misarele" plus _CurrentMantaghe, through the type and path passed.
                Db._StrSql = "select COLUMN_NAME , DATA_TYPE from[misarele" & _CurrentMantaghe & "].INFORMATION_SCHEMA.COLUMNS "
                ' Filters the catalog to Tb115 and leaves out the key column Col2176. The DataView
                ' below therefore sees only payload columns, and the key type never triggers a
                ' rebuild.
                Db._StrSql &= " where TABLE_NAME ='Tb115'"
                Db._StrSql &= " and COLUMN_NAME <>'Col2176'"
                Dim _dt As New DataTable("Tb115")
                ' _ReadData fills _dt with the COLUMN_NAME and DATA_TYPE rows the query returns,
                ' using the same engine type and path as the other calls.
                Db._ReadData(_dt, _Var_Type_DataBase, _strPath)
                Dim _dv As New DataView()
                _dv.Table = _dt
                ' The filter keeps only payload columns whose type is not varbinary. For example,
                ' if the catalog reports Col2181 as nvarchar and all others as varbinary, Count is
                ' 1 and the table takes the staging rebuild path.
                _dv.RowFilter = "DATA_TYPE<>'varbinary'"
                If _dv.Count <> 0 Then
                    ' The staging table Temp_Tb115 declares its payload columns as nvarchar(4000).
                    ' Its key Col2176 is a plain numeric(18,0), with no identity and no primary
                    ' key.
                    Db._StrSql = " create Table Temp_Tb115 ( "
                    Db._StrSql &= "Col2176 numeric(18,0) ,"

                    Db._StrSql &= "Col2181 nvarchar(4000),"
                    Db._StrSql &= "Col2182 nvarchar(4000),"
                    Db._StrSql &= "Col2183 nvarchar(4000),"
                    Db._StrSql &= "Col2184 nvarchar(4000),"
                    Db._StrSql &= "Col2185 nvarchar(4000),"
                    Db._StrSql &= "Col2186 nvarchar(4000),"
                    Db._StrSql &= "Col2187 nvarchar(4000),"
                    Db._StrSql &= "Col2188 nvarchar(4000),"
                    Db._StrSql &= "Col2189 nvarchar(4000),"
                    Db._StrSql &= "Col2190 nvarchar(4000),"
                    Db._StrSql &= "Col2191 nvarchar(4000),"
                    Db._StrSql &= "Col2192 nvarchar(4000),"
                    Db._StrSql &= "Col2193 nvarchar(4000),"
                    Db._StrSql &= "Col2194 nvarchar(4000),"
                    Db._StrSql &= "Col2195 nvarchar(4000),"

                    Db._StrSql &= "Col2307 nvarchar(4000),"
                    Db._StrSql &= "Col2308 nvarchar(4000),"
                    Db._StrSql &= "Col2309 nvarchar(4000),"

                    Db._StrSql &= "Col2313 nvarchar(4000),"
                    Db._StrSql &= "Col2314 nvarchar(4000),"
                    Db._StrSql &= "Col2315 nvarchar(4000),"

                    Db._StrSql &= "Col2423 nvarchar(4000),"
                    Db._StrSql &= "Col2424 nvarchar(4000),"
                    Db._StrSql &= "Col2425 nvarchar(4000),"
                    Db._StrSql &= "Col2426 nvarchar(4000),"
                    Db._StrSql &= "Col2427 nvarchar(4000),"
                    Db._StrSql &= "Col2428 nvarchar(4000),"
                    Db._StrSql &= "Col2429 nvarchar(4000),"
                    Db._StrSql &= "Col2430 nvarchar(4000),"
                    Db._StrSql &= "Col2431 nvarchar(4000),"
                    Db._StrSql &= "Col2310 nvarchar(4000),"
                    Db._StrSql &= "Col2311 nvarchar(4000),"
                    Db._StrSql &= "Col2312 nvarchar(4000),"

                    Db._StrSql &= "Col2196 nvarchar(4000),"
                    Db._StrSql &= "Col2197 nvarchar(4000),"
                    Db._StrSql &= "Col2198 nvarchar(4000),"
                    Db._StrSql &= "Col2199 nvarchar(4000),"
                    Db._StrSql &= "Col2200 nvarchar(4000),"
                    Db._StrSql &= "Col2201 nvarchar(4000),"
                    Db._StrSql &= "Col2202 nvarchar(4000),"
                    Db._StrSql &= "Col2203 nvarchar(4000),"
                    Db._StrSql &= "Col2204 nvarchar(4000),"
                    Db._StrSql &= "Col22205 nvarchar(4000),"
                    Db._StrSql &= "Col2206 nvarchar(4000),"
                    Db._StrSql &= "Col2207 nvarchar(4000),"
                    Db._StrSql &= "Col2208 nvarchar(4000),"
                    Db._StrSql &= "Col2209 nvarchar(4000),"
                    Db._StrSql &= "Col2210 nvarchar(4000),"
                    Db._StrSql &= "Col2212 nvarchar(4000),"
                    Db._StrSql &= "Col2213 nvarchar(4000),"
                    Db._StrSql &= "Col2214 nvarchar(4000),"

                    Db._StrSql &= "Col2250 nvarchar(4000),"
                    Db._StrSql &= "Col2251 nvarchar(4000),"
                    Db._StrSql &= "Col2252 nvarchar(4000),"
                    Db._StrSql &= "Col2250 nvarchar(4000),"
                    Db._StrSql &= "Col2251 nvarchar(4000),"
                    Db._StrSql &= "Col2252 nvarchar(4000),"
                    Db._StrSql &= "Col2250 nvarchar(4000),"
                    Db._StrSql &= "Col2251 nvarchar(4000),"
                    Db._StrSql &= "Col2252 nvarchar(4000),"
                    Db._StrSql &= "Col2259 nvarchar(4000),"
                    Db._StrSql &= "Col2260 nvarchar(4000),"
                    Db._StrSql &= "Col2261 nvarchar(4000),"
                    Db._StrSql &= "Col2259 nvarchar(4000),"
                    Db._StrSql &= "Col2260 nvarchar(4000),"
                    Db._StrSql &= "Col2261 nvarchar(4000),"
                    Db._StrSql &= "Col2259 nvarchar(4000),"
                    Db._StrSql &= "Col2260 nvarchar(4000),"
                    Db._StrSql &= "Col2261 nvarchar(4000),"
                    Db._StrSql &= "Col2268 nvarchar(4000),"
                    Db._StrSql &= "Col2269 nvarchar(4000),"
                    Db._StrSql &= "Col2270 nvarchar(4000),"
                    Db._StrSql &= "Col2268 nvarchar(4000),"
                    Db._StrSql &= "Col2269 nvarchar(4000),"
                    Db._StrSql &= "Col2270 nvarchar(4000),"
                    Db._StrSql &= "Col2268 nvarchar(4000),"
                    Db._StrSql &= "Col2269 nvarchar(4000),"
                    Db._StrSql &= "Col2270 nvarchar(4000),"
                    Db._StrSql &= "Col2277 nvarchar(4000),"
                    Db._StrSql &= "Col2278 nvarchar(4000),"
                    Db._StrSql &= "Col2279 nvarchar(4000),"
                    Db._StrSql &= "Col2277 nvarchar(4000),"
                    Db._StrSql &= "Col2278 nvarchar(4000),"
                    Db._StrSql &= "Col2279 nvarchar(4000),"
                    Db._StrSql &= "Col2277 nvarchar(4000),"
                    Db._StrSql &= "Col2278 nvarchar(4000),"
                    Db._StrSql &= "Col2279 nvarchar(4000))"

                    ' This statement runs against the type and path passed in. AndAlso runs
                    ' _Modify_Table only if the staging table was created. _dv.Table is the whole
                    ' catalog list _dt, because RowFilter does not shrink the underlying table.
                    ' The function returns here, so the column loop never runs after a rebuild.
                    Return Db._ExecuteDatabase(_Var_Type_DataBase, _strPath) AndAlso _Modify_Table("Tb115", "Col2176", _dv.Table, Nothing, _Var_Type_DataBase, _strPath)
                End If
                ' Upgrade loop, reached when no payload column in the catalog reports a
                ' non-varbinary type. The condition uses rslt, so the first failed statement ends
                ' the loop after its message. The non-short-circuit And has no side effect here.
                Dim i As Integer = 0
                While i < _Tb.Columns.Count And rslt
                    ' Columns for which _AddColumns returns Nothing are skipped entirely and leave
                    ' rslt as it was, so an unmapped column can neither stop the loop nor change
                    ' the result.
                    If Not IsNothing(ClsTbEncryptDecryptData._AddColumns(_Tb.Columns(i).ColumnName)) Then
                        ' Per-column probe: selecting only the mapped column from Tb115 tells
                        ' whether it exists, and its result picks the verb of the ALTER statement
                        ' that follows.
                        Db._StrSql = "Select " & ClsTbEncryptDecryptData._AddColumns(_Tb.Columns(i).ColumnName) & " From Tb115"
                        rslt = Db._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                        ' An existing column gets "alter Column". A missing one gets " Add " on
                        ' the SQL Server engines or " Add Column " otherwise. For example, if
                        ' _AddColumns returns Col2181 and the probe succeeds, the text so far is "
                        ' Alter Table Tb115 alter Column Col2181".
                        Db._StrSql = " Alter Table Tb115" & IIf(rslt, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbEncryptDecryptData._AddColumns(_Tb.Columns(i).ColumnName)
                        ' The type text depends on the model column name: the ID column gets the
                        ' engine's key definition, and every other mapped column gets
                        ' varbinary(max) Null.
                        Select Case _Tb.Columns(i).ColumnName
                            Case "ID_TbEncryptDecrypt"
                                Select Case _Var_Type_DataBase
                                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                        Db._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                        Db._StrSql &= " bigint identity(1,1) primary key "
                                    Case _TypeDataBase.Send
                                        Db._StrSql &= " bigint "
                                    Case _TypeDataBase.Key, _TypeDataBase.Setup, _TypeDataBase.Network_Read, _TypeDataBase.Receive, _TypeDataBase.Network_Demo, _TypeDataBase.FromTemp
                                End Select
                            Case Else
                                Db._StrSql &= " varbinary(max) Null "
                        End Select
                        ' The ALTER runs only for non-ID columns and never for Receive; the name
                        ' comparison ignores case. When it is skipped, rslt keeps the probe
                        ' result, so an ID column the probe could not select ends the loop with
                        ' the message.
                        If _Tb.Columns(i).ColumnName.ToLower <> "ID_TbEncryptDecrypt".ToLower And Not _Var_Type_DataBase = _TypeDataBase.Receive Then rslt = Db._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                    ' A failure shows a fixed message box. Because rslt is False, the While
                    ' condition then ends the loop, and the function returns False.
                    If Not rslt Then
                        MsgBox("خطا در به روزرسانی اطلاعات جدول مجوزها")
                    End If
                    i += 1
                End While
            End If
        Else
            ' Every other engine type comes here, such as Local and Transfer, and gets text
            ' columns in place of varbinary.
            If Not rslt Then
                ' Creation path for every engine other than Network and Local_SqlExperss. It
                ' builds the same column names as the varbinary layout, but as nvarchar(4000)
                ' text.
                Db._StrSql = " create Table Tb115 ( "
                ' For types not listed no key column is emitted and the table starts at Col2181.
                Select Case _Var_Type_DataBase
                    ' The Network and Local_SqlExperss case cannot be taken here, because the
                    ' outer If sends those engines to the other branch. Local and Transfer get an
                    ' identity bigint key, and Send gets a plain bigint key that the database does
                    ' not number.
                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                        Db._StrSql &= "Col2176 numeric(18,0) identity(1,1) primary key,"
                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                        Db._StrSql &= "Col2176 bigint identity(1,1) primary key,"
                    Case _TypeDataBase.Send
                        Db._StrSql &= "Col2176 bigint,"
                End Select
                ' Payload columns are nullable nvarchar(4000), limiting each value to 4000 UTF-16
                ' characters. Each piece ends in a comma, and the final column closes the column
                ' list.
                Db._StrSql &= "Col2181 nvarchar(4000),"
                Db._StrSql &= "Col2182 nvarchar(4000),"
                Db._StrSql &= "Col2183 nvarchar(4000),"
                Db._StrSql &= "Col2184 nvarchar(4000),"
                Db._StrSql &= "Col2185 nvarchar(4000),"
                Db._StrSql &= "Col2186 nvarchar(4000),"
                Db._StrSql &= "Col2187 nvarchar(4000),"
                Db._StrSql &= "Col2188 nvarchar(4000),"
                Db._StrSql &= "Col2189 nvarchar(4000),"
                Db._StrSql &= "Col2190 nvarchar(4000),"
                Db._StrSql &= "Col2191 nvarchar(4000),"
                Db._StrSql &= "Col2192 nvarchar(4000),"
                Db._StrSql &= "Col2193 nvarchar(4000),"
                Db._StrSql &= "Col2194 nvarchar(4000),"
                Db._StrSql &= "Col2195 nvarchar(4000),"

                Db._StrSql &= "Col2307 nvarchar(4000),"
                Db._StrSql &= "Col2308 nvarchar(4000),"
                Db._StrSql &= "Col2309 nvarchar(4000),"

                Db._StrSql &= "Col2313 nvarchar(4000),"
                Db._StrSql &= "Col2314 nvarchar(4000),"
                Db._StrSql &= "Col2315 nvarchar(4000),"

                Db._StrSql &= "Col2423 nvarchar(4000),"
                Db._StrSql &= "Col2424 nvarchar(4000),"
                Db._StrSql &= "Col2425 nvarchar(4000),"
                Db._StrSql &= "Col2426 nvarchar(4000),"
                Db._StrSql &= "Col2427 nvarchar(4000),"
                Db._StrSql &= "Col2428 nvarchar(4000),"
                Db._StrSql &= "Col2429 nvarchar(4000),"
                Db._StrSql &= "Col2430 nvarchar(4000),"
                Db._StrSql &= "Col2431 nvarchar(4000),"
                Db._StrSql &= "Col2310 nvarchar(4000),"
                Db._StrSql &= "Col2311 nvarchar(4000),"
                Db._StrSql &= "Col2312 nvarchar(4000),"

                Db._StrSql &= "Col2196 nvarchar(4000),"
                Db._StrSql &= "Col2197 nvarchar(4000),"
                Db._StrSql &= "Col2198 nvarchar(4000),"
                Db._StrSql &= "Col2199 nvarchar(4000),"
                Db._StrSql &= "Col2200 nvarchar(4000),"
                Db._StrSql &= "Col2201 nvarchar(4000),"
                Db._StrSql &= "Col2202 nvarchar(4000),"
                Db._StrSql &= "Col2203 nvarchar(4000),"
                Db._StrSql &= "Col2204 nvarchar(4000),"
                Db._StrSql &= "Col22205 nvarchar(4000),"
                Db._StrSql &= "Col2206 nvarchar(4000),"
                Db._StrSql &= "Col2207 nvarchar(4000),"
                Db._StrSql &= "Col2208 nvarchar(4000),"
                Db._StrSql &= "Col2209 nvarchar(4000),"
                Db._StrSql &= "Col2210 nvarchar(4000),"
                Db._StrSql &= "Col2212 nvarchar(4000),"
                Db._StrSql &= "Col2213 nvarchar(4000),"
                Db._StrSql &= "Col2214 nvarchar(4000),"

                Db._StrSql &= "Col2250 nvarchar(4000),"
                Db._StrSql &= "Col2251 nvarchar(4000),"
                Db._StrSql &= "Col2252 nvarchar(4000),"
                Db._StrSql &= "Col2253 nvarchar(4000),"
                Db._StrSql &= "Col2254 nvarchar(4000),"
                Db._StrSql &= "Col2255 nvarchar(4000),"
                Db._StrSql &= "Col2256 nvarchar(4000),"
                Db._StrSql &= "Col2257 nvarchar(4000),"
                Db._StrSql &= "Col2258 nvarchar(4000),"
                Db._StrSql &= "Col2259 nvarchar(4000),"
                Db._StrSql &= "Col2260 nvarchar(4000),"
                Db._StrSql &= "Col2261 nvarchar(4000),"
                Db._StrSql &= "Col2262 nvarchar(4000),"
                Db._StrSql &= "Col2263 nvarchar(4000),"
                Db._StrSql &= "Col2264 nvarchar(4000),"
                Db._StrSql &= "Col2265 nvarchar(4000),"
                Db._StrSql &= "Col2266 nvarchar(4000),"
                Db._StrSql &= "Col2267 nvarchar(4000),"
                Db._StrSql &= "Col2268 nvarchar(4000),"
                Db._StrSql &= "Col2269 nvarchar(4000),"
                Db._StrSql &= "Col2270 nvarchar(4000),"
                Db._StrSql &= "Col2271 nvarchar(4000),"
                Db._StrSql &= "Col2272 nvarchar(4000),"
                Db._StrSql &= "Col2273 nvarchar(4000),"
                Db._StrSql &= "Col2274 nvarchar(4000),"
                Db._StrSql &= "Col2275 nvarchar(4000),"
                Db._StrSql &= "Col2276 nvarchar(4000),"
                Db._StrSql &= "Col2277 nvarchar(4000),"
                Db._StrSql &= "Col2278 nvarchar(4000),"
                Db._StrSql &= "Col2279 nvarchar(4000),"
                Db._StrSql &= "Col2280 nvarchar(4000),"
                Db._StrSql &= "Col2281 nvarchar(4000),"
                Db._StrSql &= "Col2282 nvarchar(4000),"
                Db._StrSql &= "Col2283 nvarchar(4000),"
                Db._StrSql &= "Col2284 nvarchar(4000),"
                Db._StrSql &= "Col2285 nvarchar(4000))"

                ' As in the varbinary path, the CREATE result becomes the return value, and no
                ' column upgrade follows a fresh creation.
                rslt = Db._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
            Else
                ' Same probe-then-alter loop as the varbinary path, but the column types are text.
                ' No catalog check or staging rebuild happens for these engines, and an unmapped
                ' column is skipped without changing rslt.
                Dim i As Integer = 0
                While i < _Tb.Columns.Count And rslt
                    If Not IsNothing(ClsTbEncryptDecryptData._AddColumns(_Tb.Columns(i).ColumnName)) Then
                        ' Probes the mapped column alone. A failed select means the column is
                        ' missing, and the ALTER below then adds it instead of altering it.
                        Db._StrSql = "Select " & ClsTbEncryptDecryptData._AddColumns(_Tb.Columns(i).ColumnName) & " From Tb115"
                        rslt = Db._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                        ' The verb is chosen as in the other loop. For these engines a missing
                        ' column gets " Add Column ", so a missing mapped column X produces "
                        ' Alter Table Tb115 Add Column X".
                        Db._StrSql = " Alter Table Tb115" & IIf(rslt, " alter Column ", IIf(_Var_Type_DataBase = _TypeDataBase.Network Or _Var_Type_DataBase = _TypeDataBase.Local_SqlExperss, " Add ", " Add Column ")) & ClsTbEncryptDecryptData._AddColumns(_Tb.Columns(i).ColumnName)
                        Select Case _Tb.Columns(i).ColumnName
                            ' Each of these model names, the Reference, Encrypt and Decrypt
                            ' variant of every field, gets nullable nvarchar(4000), the same type
                            ' the CREATE statement above uses.
                            Case "Reference_NameComputer_TbEncryptDecrypt", "Encrypt_NameComputer_TbEncryptDecrypt", "Decrypt_NameComputer_TbEncryptDecrypt", _
                                 "Reference_IP_TbEncryptDecrypt", "Encrypt_IP_TbEncryptDecrypt", "Decrypt_IP_TbEncryptDecrypt", _
                                 "Reference_EndDateLicense_TbEncryptDecrypt", "Encrypt_EndDateLicense_TbEncryptDecrypt", "Decrypt_EndDateLicense_TbEncryptDecrypt", _
                                 "Reference_Region_TbEncryptDecrypt", "Encrypt_Region_TbEncryptDecrypt", "Decrypt_Region_TbEncryptDecrypt", _
                                 "Reference_VersionSoftware_TbEncryptDecrypt", "Encrypt_VersionSoftware_TbEncryptDecrypt", "Decrypt_VersionSoftware_TbEncryptDecrypt", _
                                 "Reference_AddressDownloadReportOne_TbEncryptDecrypt", "Encrypt_AddressDownloadReportOne_TbEncryptDecrypt", "Decrypt_AddressDownloadReportOne_TbEncryptDecrypt", _
                                 "Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt", "Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt", "Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt", _
                                 "Reference_AddressDownloadReportTwo_TbEncryptDecrypt", "Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt", "Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt", _
                                 "Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt", "Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt", "Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt", _
                                 "Reference_DirectFromAddressDownload_TbEncryptDecrypt", "Encrypt_DirectFromAddressDownload_TbEncryptDecrypt", "Decrypt_DirectFromAddressDownload_TbEncryptDecrypt", _
                                 "Reference_CaptionVersionSoftware_TbEncryptDecrypt", "Encrypt_CaptionVersionSoftware_TbEncryptDecrypt", "Decrypt_CaptionVersionSoftware_TbEncryptDecrypt", _
                                 "Reference_MaxValue_TbEncryptDecrypt", "Encrypt_MaxValue_TbEncryptDecrypt", "Decrypt_MaxValue_TbEncryptDecrypt", _
                                 "Reference_TypeDataBase_TbEncryptDecrypt", "Encrypt_TypeDataBase_TbEncryptDecrypt", "Decrypt_TypeDataBase_TbEncryptDecrypt", _
                                 "Reference_IS_Main_TbEncryptDecrypt", "Encrypt_IS_Main_TbEncryptDecrypt", "Decrypt_IS_Main_TbEncryptDecrypt", _
                                 "Reference_Date_Max_TbEncryptDecrypt", "Encrypt_Date_Max_TbEncryptDecrypt", "Decrypt_Date_Max_TbEncryptDecrypt", _
                                 "Reference_Date_Max_For_Edition_TbEncryptDecrypt", "Encrypt_Date_Max_For_Edition_TbEncryptDecrypt", "Decrypt_Date_Max_For_Edition_TbEncryptDecrypt", _
                                 "Reference_Relation_TbEncryptDecrypt", "Encrypt_Relation_TbEncryptDecrypt", "Decrypt_Relation_TbEncryptDecrypt", _
                                 "Reference_Form580_NameOne_TbEncryptDecrypt", "Encrypt_Form580_NameOne_TbEncryptDecrypt", "Decrypt_Form580_NameOne_TbEncryptDecrypt", _
                                 "Reference_Form580_FamilyOne_TbEncryptDecrypt", "Encrypt_Form580_FamilyOne_TbEncryptDecrypt", "Decrypt_Form580_FamilyOne_TbEncryptDecrypt", _
                                 "Reference_Form580_PostOne_TbEncryptDecrypt", "Encrypt_Form580_PostOne_TbEncryptDecrypt", "Decrypt_Form580_PostOne_TbEncryptDecrypt", _
                                 "Reference_Form580_NameTwo_TbEncryptDecrypt", "Encrypt_Form580_NameTwo_TbEncryptDecrypt", "Decrypt_Form580_NameTwo_TbEncryptDecrypt", _
                                 "Reference_Form580_FamilyTwo_TbEncryptDecrypt", "Encrypt_Form580_FamilyTwo_TbEncryptDecrypt", "Decrypt_Form580_FamilyTwo_TbEncryptDecrypt", _
                                 "Reference_Form580_PostTwo_TbEncryptDecrypt", "Encrypt_Form580_PostTwo_TbEncryptDecrypt", "Decrypt_Form580_PostTwo_TbEncryptDecrypt", _
                                 "Reference_NameMisarel_TbEncryptDecrypt", "Encrypt_NameMisarel_TbEncryptDecrypt", "Decrypt_NameMisarel_TbEncryptDecrypt", _
                                 "Reference_FamilyMisarel_TbEncryptDecrypt", "Encrypt_FamilyMisarel_TbEncryptDecrypt", "Decrypt_FamilyMisarel_TbEncryptDecrypt", _
                                 "Reference_PostMisarel_TbEncryptDecrypt", "Encrypt_PostMisarel_TbEncryptDecrypt", "Decrypt_PostMisarel_TbEncryptDecrypt", _
                                 "Reference_NameRiasat_TbEncryptDecrypt", "Encrypt_NameRiasat_TbEncryptDecrypt", "Decrypt_NameRiasat_TbEncryptDecrypt", _
                                 "Reference_FamilyRiasat_TbEncryptDecrypt", "Encrypt_FamilyRiasat_TbEncryptDecrypt", "Decrypt_FamilyRiasat_TbEncryptDecrypt", _
                                 "Reference_PostRiasat_TbEncryptDecrypt", "Encrypt_PostRiasat_TbEncryptDecrypt", "Decrypt_PostRiasat_TbEncryptDecrypt"
                                Db._StrSql &= " nvarchar(4000) Null"
                            Case "ID_TbEncryptDecrypt"
                                ' The key definition follows the engine: an identity numeric or
                                ' bigint primary key where the database numbers rows, and a plain
                                ' bigint for Send and Receive.
                                Select Case _Var_Type_DataBase
                                    Case _TypeDataBase.Network, _TypeDataBase.Local_SqlExperss
                                        Db._StrSql &= " numeric(18,0) identity(1,1) primary key "
                                    Case _TypeDataBase.Local, _TypeDataBase.Transfer
                                        Db._StrSql &= " bigint identity(1,1) primary key "
                                    Case _TypeDataBase.Send, _TypeDataBase.Receive
                                        Db._StrSql &= " bigint "
                                End Select
                        End Select

                        ' As in the other loop, the ID column and the Receive engine only run the
                        ' probe. For them rslt is the probe outcome, and a failed probe ends the
                        ' loop.
                        If _Tb.Columns(i).ColumnName.ToLower <> "ID_TbEncryptDecrypt".ToLower And Not _Var_Type_DataBase = _TypeDataBase.Receive Then rslt = Db._ExecuteDatabase(IIf(_Var_Type_DataBase = _TypeDataBase.None, _Current_DataBase, _Var_Type_DataBase), _strPath)
                    End If
                    ' Shows the same fixed message as the other loop. The next While test then
                    ' ends the loop because rslt is False.
                    If Not rslt Then
                        MsgBox("خطا در به روزرسانی اطلاعات جدول مجوزها")
                    End If
                    i += 1
                End While
            End If
        End If
        ' Returns the last recorded outcome: the CREATE result, or the last probe or ALTER result
        ' of the loop. An empty or fully skipped column list leaves it True from the first probe.
        Return rslt
    End Function
End Class
