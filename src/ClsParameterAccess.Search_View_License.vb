' Returns a ClsParameterView filled from the parameter rows of Tb20, with the selected parameter
' types laid out side by side. The method takes one of two routes. The first sends a single batch
' that declares a table variable, stages the rows and selects from it. The second sends separate
' commands against a physical table named after the machine, then drops it. Both routes stage the
' rows, build a list of region ids, outer-join one derived table per type onto that list, and take
' the column list from ClsParameterView._GetSqlCommand. The staging filter, the joins and that
' column list must agree, or the statement fails or returns empty columns.
Partial Public Class ClsParameterAccess

    ''' <summary>
    ''' جستجو یا چاپ مقادیر پارامتر
    ''' </summary>
    ''' <param name="_info">ClsParameter.InfoTable</param>
    ''' <param name="_Var_TypeDataBase">ClsGlobal._TypeDataBase</param>
    ''' <param name="_Var_Path">String</param>
    ''' <returns>ClsParameterView</returns>
    Public Function _Search_View_License(_info As ClsParameter.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "", Optional ByVal _var_Type_File_Recieve_From_Site As ClsGlobal._Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._License) As ClsParameterView

        ' Builds the query behind ClsParameterView. Parameter rows of Tb20 are staged in a
        ' per-machine table, for one region or for all regions when _Id_TbMantaghe is 0. They are
        ' then turned into one row per region and relation, with one column per parameter type.
        ' _var_Type_File_Recieve_From_Site chooses which types are staged and joined.
        Dim _cls As ClsDataBase = New ClsDataBase
        ' Stays empty when no region is requested, which drops both the region condition and its "
        ' and ".
        Dim _cond As String = ""

        ' With no explicit database type and a Network or Local_SqlExperss connection, everything
        ' runs as one batch built around a table variable, and the method returns inside this
        ' block. In any other case the code falls through to the physical-table path below, which
        ' sends each statement separately.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

            ' The table variable lives only for the batch sent by _ReadData, so nothing has to be
            ' dropped afterwards. The machine name becomes part of the identifier with hyphens
            ' changed to underscores, because a hyphen cannot appear in an unquoted name; other
            ' characters are used as they come.
            _cls._StrSql = " Declare @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20 Table ("
            ' The five column definitions must name the same columns as the insert list below. The
            ' derived tables later select Value_TbPara, Id_TbMantaghe, Relation_TbPara and
            ' Id_TbPara and filter on Type_TbPara, all by these exact names.
            _cls._StrSql &= "Value_TbPara nvarchar(1000) null,"
            ' Region ids are staged as Numeric(18,0) and later compared with the integer literals
            ' of the Union list. SQL Server converts between the two for the equality test, so no
            ' cast is written anywhere in the joins.
            _cls._StrSql &= "Id_TbMantaghe Numeric(18,0)  null,"
            _cls._StrSql &= "Relation_TbPara Numeric(18,0)  null,"
            ' Type_TbPara appears only in the where clause of each derived table and is never
            ' selected. The result therefore carries no type column, and the alias of each derived
            ' table is the only thing that tells the types apart.
            _cls._StrSql &= "Type_TbPara Numeric(18,0)  null,"
            ' Id_TbPara is carried into every derived table but takes no part in any join
            ' condition or filter.
            _cls._StrSql &= "Id_TbPara Numeric(18,0)  null)"

            ' A region id of 0 means no single region. Rows of every region are staged, and the
            ' region list below is taken from the whole _Manategh domain.
            If _info._Id_TbMantaghe <> 0 Then
                ' The value is bound under the name @Id_TbMantaghe just below, so the condition
                ' text built here has to use that parameter name.
                _cond &= ClsGlobal._GetString_DecryptByPassPhrase("Col453", "Id_TbMantaghe", ClsGlobal._TypeItem._Select_Condition)
                ' The name and value go into two parallel lists, one entry each and in the same
                ' order. The name at a given position pairs with the value at the same position
                ' when the command is sent.
                _cls._lstParameterName.Add("@Id_TbMantaghe")
                ' The id is bound as a parameter for the staging filter. The region list further
                ' down writes the same id into the SQL text as a literal, and both must describe
                ' the same region.
                _cls._lstParameterValue.Add(_info._Id_TbMantaghe)
            End If

            ' Only five columns are staged. Type_TbPara chooses the subquery a row lands in;
            ' region and relation decide which result row it attaches to.
            _cls._StrSql &= " insert into @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20("
            ' The insert column order here is value, region, relation, type, id. It matches the
            ' order of the five expressions selected below. An insert with a column list maps by
            ' position, so reordering one list without the other moves values into the wrong
            ' columns.
            _cls._StrSql &= "Value_TbPara,"
            _cls._StrSql &= "Id_TbMantaghe,"
            _cls._StrSql &= "Relation_TbPara,"
            _cls._StrSql &= "Type_TbPara,"
            _cls._StrSql &= "Id_TbPara)"
            ' Staged values go into an nvarchar(1000) column, so a stored value longer than 1000
            ' characters does not fit.
            _cls._StrSql &= " Select " & ClsGlobal._GetString_DecryptByPassPhrase("Col107", "Value_TbPara", ClsGlobal._TypeItem._Select_Hedear)
            ' The second argument of each helper call is the same name as the matching insert
            ' column above. The four helper-built expressions and the plain Col108 expression make
            ' up the five values of each staged row.
            _cls._StrSql &= "," & ClsGlobal._GetString_DecryptByPassPhrase("Col453", "Id_TbMantaghe", ClsGlobal._TypeItem._Select_Hedear)
            ' The relation and type expressions pass two extra arguments, True and "long", which
            ' the value and region expressions do not. These are the two columns that are later
            ' compared as numbers.
            _cls._StrSql &= "," & ClsGlobal._GetString_DecryptByPassPhrase("Col2211", "Relation_TbPara", ClsGlobal._TypeItem._Select_Hedear, True, "long")
            _cls._StrSql &= "," & ClsGlobal._GetString_DecryptByPassPhrase("Col106", "Type_TbPara", ClsGlobal._TypeItem._Select_Hedear, True, "long")
            ' Col108 is selected directly with a plain alias, without the helper, and becomes
            ' Id_TbPara in the staged row.
            _cls._StrSql &= ",Col108 as Id_TbPara"
            ' Tb20 is read only here in this route. Every later reference in the batch goes to the
            ' table variable, so the final select sees only what this insert staged.
            _cls._StrSql &= " From Tb20"
            ' With no region filter this yields " where  ( ... ) ". With one, it yields the
            ' condition, " and ", then the OR group, so the region filter applies to every listed
            ' type.
            _cls._StrSql &= " where " & IIf(_cond = String.Empty, "", _cond)
            ' IIf evaluates both of its arguments and returns Object. Here both arguments are
            ' plain strings, so its only effect is to choose between empty text and the separator.
            _cls._StrSql &= IIf(_cond = String.Empty, "", " and ")
            ' The opening parenthesis groups every type test, so the region condition is ANDed
            ' with the whole OR list. Without it, AND would bind more tightly to the first test
            ' only, and every other type would be staged from all regions.
            _cls._StrSql &= " ( "
            ' The Region test is always part of the OR group, so the parentheses are never empty
            ' and every following term can begin with " or ". Region rows must be staged for every
            ' file type, because each join below hangs off Tb_Region.
            _cls._StrSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._Region, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)

            ' Licence-related types are staged for _License and _None.
            If _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._License Or _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._None Then
                ' Each " or " term widens the staging filter by one type. Before its value can
                ' reach the result, a type added here also needs a derived table and join below
                ' under the same file-type test, and a column in the list from _GetSqlCommand.
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._ComputerName, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._IpType, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._EndDateLicense, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._SoftVersion, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._MaxValue, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._IS_Main, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._Date_Max, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                ' Date_Max and Date_Max_For_Edition are separate types. Each has its own join
                ' below, so each reaches the result as a separate column.
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._Date_Max_For_Edition, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._Counter_Not_Identify_License, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                ' The order of these OR terms does not matter to the result. Only the set of types
                ' they cover decides which rows are staged.
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._TypeDataBase, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._AddressDownloadReportOne, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._Address_Download_softwareOne, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._AddressDownloadReportTwo, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._Address_Download_softwareTwo, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._DirectFromAddressDownload, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                ' This is the last licence term. The closing parenthesis of the group is added
                ' after the next block, so that block can keep appending " or " terms inside the
                ' same group.
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._CaptionVersionSoftware, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
            End If

            ' Signatory types are staged here only for _Modiran.
            If _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._Modiran Then
                ' _License, _None and _Modiran are distinct values, so in this route the licence
                ' block and this block never both run. A call stages the Region rows plus at most
                ' one of the two groups.
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._NameMisarel_Modiran, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._Family_Misarel_Modiran, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._Post_Misarel_Modiran, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._Name_Riasat_Modiran, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._Family_Riasat_Modiran, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._Post_Riasat_Modiran, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                ' The last six terms use type names without the _Modiran suffix. They are staged
                ' in the same call as the first six and each gets its own join further down.
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._NamEmisarel, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._FamilyMisarel, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._PostMisarel, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._NameERiasat, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._FamilyRiasat, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
                _cls._StrSql &= " or " & ClsGlobal._GetString_DecryptByPassPhrase("Col106", ClsGlobal._TypeParameterList._PostRiasat, ClsGlobal._TypeItem._Select_Condition, True, "Long", True)
            End If

            ' Closes the group opened before the Region test. Example for _Modiran: the filter
            ' reads "( <Region test> or <NameMisarel_Modiran test> or ... or <PostRiasat test> )",
            ' thirteen tests in all.
            _cls._StrSql &= " ) "

            ' Builds a derived table of the regions to report, one Select per region joined by
            ' Union.
            Dim _StrCond As String = String.Empty
            ' _StrCond holds SQL for a derived table of region ids. It is unrelated to _cond,
            ' which only filters the staging insert.
            If _info._Id_TbMantaghe <> 0 Then
                ' Example: _Id_TbMantaghe = 12 gives " Select 12 as Id_TbMantaghe". The numeric id
                ' goes straight into the text.
                _StrCond = " Select " & _info._Id_TbMantaghe & " as Id_TbMantaghe"
            Else
                ' Each row of the _Manategh domain adds one Select to the list.
                For Each _rowDomain As DataRow In New ClsDomain(ClsGlobal._Enum._Manategh, False).Rows
                    ' This uses + rather than &. It concatenates only while the Id_Domain value
                    ' arrives as a String; a numeric value would make VB try to add it to the
                    ' text.
                    _StrCond &= " Select " + _rowDomain("Id_Domain") + " as " + "Id_TbMantaghe"
                    ' Union, not Union All, removes duplicate rows. A domain that lists the same
                    ' id twice therefore still yields one region row, and the result does not
                    ' double for it.
                    _StrCond &= " Union "
                Next
                ' Drops the trailing " Union ", which is 7 characters. Example: regions 4 and 7
                ' build " Select 4 as Id_TbMantaghe Union  Select 7 as Id_TbMantaghe Union ", and
                ' the last 7 characters are cut. With no domain rows the string is empty, the
                ' start index becomes -7, and Remove throws.
                _StrCond = _StrCond.Remove(_StrCond.Length - " Union ".Length, " Union ".Length)
            End If


            ' The column list comes from ClsParameterView._GetSqlCommand for the same file type
            ' that chooses the joins below. Any alias it reads from has to be joined here for that
            ' type, or the statement fails.
            _cls._StrSql &= " Select " & ClsParameterView._GetSqlCommand(_var_Type_File_Recieve_From_Site)
            ' The From clause starts with the region list, which makes it the preserved side of
            ' each left outer join that follows.
            _cls._StrSql &= " From "
            ' The region list is the left side of every outer join, so each requested region
            ' returns at least one row even when nothing is stored for it.
            _cls._StrSql &= "(" & _StrCond & ") as Tb_Temp_Region"
            ' The first join brings in the Region-type rows. Their Relation_TbPara value is what
            ' every later join compares against.
            _cls._StrSql &= " Left outer join "
            '========================
            _StrCond = String.Empty
            ' The parenthesis opens a derived table over the staged rows. SQL Server requires the
            ' alias given after its closing parenthesis.
            _cls._StrSql &= "("
            ' Each derived table exposes the same four columns: value, region, relation and id.
            ' From block to block only the type filter and the alias change.
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            ' Coalesce turns a missing relation into 0 for every staged row, because NULL never
            ' equals NULL in SQL. Without it, a parameter row with no relation would never join to
            ' a Region row with no relation, and its column would come back null.
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            ' This is the same identifier as in the Declare statement. A table variable can be
            ' referenced only inside the batch that declares it, which is why every statement of
            ' this route is appended to one _StrSql.
            _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            ' Each derived table keeps the staged rows of one type, so its Value_TbPara becomes
            ' that type's column in the result.
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Region
            _cls._StrSql &= IIf(_StrCond = String.Empty, "", " and " & _StrCond)
            ' Every later join refers to this alias for its relation key, so it must stay
            ' Tb_Region.
            _cls._StrSql &= ") as Tb_Region"
            _cls._StrSql &= " on "
            ' Tb_Region is matched on region alone, so each Region-type row of a region gives its
            ' own result row. That row's Relation_TbPara becomes the key every later join must
            ' share. A region with two Region rows gives two result rows. A region with none gives
            ' one row whose joined columns are all null, since the later joins compare against a
            ' null Tb_Region.Relation_TbPara.
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            ' Example: region 4 has Region rows with relations 1 and 2, and region 7 has one with
            ' relation 0. The region list 4,7 then yields three rows, (4,1), (4,2) and (7,0), and
            ' each later type joins onto these.
            _cls._StrSql &= "=Tb_Region.Id_TbMantaghe"

            ' Licence joins are added for _License and _None.
            If _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._License Or _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._None Then
                '======  ComputerName =================
                _cls._StrSql &= " Left outer join "
                ' Every block in this group follows one template: a derived table holding the
                ' staged rows of one type, joined on the region id from the list and the relation
                ' from Tb_Region. Only the type constant and the alias differ.
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                ' Joining an enum with & adds its underlying number to the text, so the filter
                ' reads "Type_TbPara = " followed by digits. These are the same numbers the
                ' staging filter selected.
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._ComputerName
                ' The alias is the name the column list reads from. Here it is Tb_ComputerName for
                ' the _ComputerName type.
                _cls._StrSql &= ") as Tb_ComputerName on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                ' Every parameter join matches on region and on the relation value taken from
                ' Tb_Region, not from Tb_Temp_Region. This pairs each parameter with the Region
                ' row it belongs to. If two staged rows of one type share a region and a relation,
                ' the result rows for that region double.
                _cls._StrSql &= "=Tb_ComputerName.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                ' Example: a (4,2) row from Tb_Region meets ComputerName rows (4,2,'A') and
                ' (4,3,'B'). Only 'A' matches. The (4,3) value appears on no result row unless a
                ' Region row with relation 3 exists for region 4.
                _cls._StrSql &= "=Tb_ComputerName.Relation_TbPara"
                '======  IpType =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._IpType
                ' The alias Tb_Computer_IP does not follow the type name _IpType. The name the
                ' column list uses therefore cannot be derived from the type name.
                _cls._StrSql &= ") as Tb_Computer_IP on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_Computer_IP.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                ' Each join condition uses only Tb_Temp_Region, Tb_Region and the table being
                ' joined, never an earlier parameter table. These joins can therefore be reordered
                ' without changing the rows returned.
                _cls._StrSql &= "=Tb_Computer_IP.Relation_TbPara"
                '======  EndDateLicense =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                ' A type with no staged row for a given region and relation leaves that column
                ' null on the row. It does not remove the row, because every join is outer.
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._EndDateLicense
                _cls._StrSql &= ") as Tb_EndDateLicense on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_EndDateLicense.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_EndDateLicense.Relation_TbPara"
                '======  SoftVersion =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._SoftVersion
                _cls._StrSql &= ") as Tb_SoftVersion on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_SoftVersion.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_SoftVersion.Relation_TbPara"

                '======  AddressDownloadReportOne =================
                _cls._StrSql &= " Left outer join "
                ' The four download address types get four separate joins. One result row can
                ' therefore carry two report addresses and two software addresses, one per type.
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._AddressDownloadReportOne
                _cls._StrSql &= ") as Tb_AddressDownloadReportOne on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_AddressDownloadReportOne.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_AddressDownloadReportOne.Relation_TbPara"
                '======  AddressDownloadSoftwareOne =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                ' The type constant is spelled _Address_Download_softwareOne, while the alias is
                ' Tb_AddressDownloadSoftwareOne. Each spelling must be kept as it is where it is
                ' used.
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Address_Download_softwareOne
                _cls._StrSql &= ") as Tb_AddressDownloadSoftwareOne on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_AddressDownloadSoftwareOne.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_AddressDownloadSoftwareOne.Relation_TbPara"
                '======  AddressDownloadReportTwo =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._AddressDownloadReportTwo
                _cls._StrSql &= ") as Tb_AddressDownloadReportTwo on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_AddressDownloadReportTwo.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_AddressDownloadReportTwo.Relation_TbPara"
                '======  AddressDownloadSoftwareTwo =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Address_Download_softwareTwo
                _cls._StrSql &= ") as Tb_AddressDownloadSoftwareTwo on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_AddressDownloadSoftwareTwo.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_AddressDownloadSoftwareTwo.Relation_TbPara"
                '======  DirectFromAddressDownload =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                ' A type staged under the same region and relation as a Region row shows its value
                ' on that row, whichever order its block has in this list.
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._DirectFromAddressDownload
                _cls._StrSql &= ") as Tb_DirectFromAddressDownload on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_DirectFromAddressDownload.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_DirectFromAddressDownload.Relation_TbPara"
                '======  CaptionVersionSoftware =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._CaptionVersionSoftware
                _cls._StrSql &= ") as Tb_CaptionVersionSoftware on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_CaptionVersionSoftware.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_CaptionVersionSoftware.Relation_TbPara"
                '======  MaxValue =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                ' Values are staged as nvarchar text whatever the type holds, and the join adds no
                ' conversion. Numbers and dates therefore reach the select list as strings unless
                ' that list converts them.
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._MaxValue
                _cls._StrSql &= ") as Tb_MaxValue on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_MaxValue.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_MaxValue.Relation_TbPara"
                '======  TypeDataBase =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._TypeDataBase
                _cls._StrSql &= ") as Tb_TypeDataBase on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_TypeDataBase.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_TypeDataBase.Relation_TbPara"
                '======  IS_Main =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                ' IS_Main follows the same template. A region whose Region row has no IS_Main row
                ' at the same relation shows null here.
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._IS_Main
                _cls._StrSql &= ") as Tb_IS_Main on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_IS_Main.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_IS_Main.Relation_TbPara"
                '======  Date_Max =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Date_Max
                _cls._StrSql &= ") as Tb_Date_Max on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_Date_Max.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_Date_Max.Relation_TbPara"
                '======  Date_Max_For_Edition =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Date_Max_For_Edition
                _cls._StrSql &= ") as Tb_Date_Max_For_Edition on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_Date_Max_For_Edition.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_Date_Max_For_Edition.Relation_TbPara"
                '======  Counter_Not_Identify_License =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                ' This is the last licence block. After it, the _Modiran group may append further
                ' joins to the same From clause.
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Counter_Not_Identify_License
                _cls._StrSql &= ") as Tb_Counter_Not_Identify_License on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_Counter_Not_Identify_License.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_Counter_Not_Identify_License.Relation_TbPara"
            End If

            ' Signatory joins are added for _Modiran and _None.
            If _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._Modiran Or _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._None Then
                '======  NameMisarel  =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,'') as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._NameMisarel_Modiran
                ' Tb_Form580_NameOne through Tb_Form580_PostTwo are the aliases for the six types
                ' with the _Modiran suffix. The physical-table route uses the same six aliases.
                _cls._StrSql &= ") as Tb_Form580_NameOne on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_Form580_NameOne.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_Form580_NameOne.Relation_TbPara"
                '======  FamilyMisarel =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,'') as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Family_Misarel_Modiran
                _cls._StrSql &= ") as Tb_Form580_FamilyOne on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_Form580_FamilyOne.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_Form580_FamilyOne.Relation_TbPara"
                '======  PostMisarel =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,'') as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Post_Misarel_Modiran
                _cls._StrSql &= ") as Tb_Form580_PostOne on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_Form580_PostOne.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                ' Like every join here, this one matches on the region from the list and the
                ' relation from Tb_Region, so its value lands on the same row as the Region row it
                ' shares a relation with.
                _cls._StrSql &= "=Tb_Form580_PostOne.Relation_TbPara"
                '======  NameRiasat =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,'') as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Name_Riasat_Modiran
                _cls._StrSql &= ") as Tb_Form580_NameTwo on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_Form580_NameTwo.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_Form580_NameTwo.Relation_TbPara"
                '======  FamilyRiasat =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,'') as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Family_Riasat_Modiran
                _cls._StrSql &= ") as Tb_Form580_FamilyTwo on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_Form580_FamilyTwo.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_Form580_FamilyTwo.Relation_TbPara"
                '======  PostRiasat =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,'') as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Post_Riasat_Modiran
                _cls._StrSql &= ") as Tb_Form580_PostTwo on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_Form580_PostTwo.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_Form580_PostTwo.Relation_TbPara"
                '======  NamEmisarel =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,'') as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._NamEmisarel
                ' From here the joins cover the six types without the suffix. They sit in the same
                ' From clause as the six above, so all twelve share each result row.
                _cls._StrSql &= ") as Tb_NamEmisarel on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_NamEmisarel.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_NamEmisarel.Relation_TbPara"
                '======  Familymisarel =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,'') as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._FamilyMisarel
                _cls._StrSql &= ") as Tb_Familymisarel on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_Familymisarel.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_Familymisarel.Relation_TbPara"
                '======  PostMisarel =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,'') as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._PostMisarel
                _cls._StrSql &= ") as Tb_Postmisarel on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_Postmisarel.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_Postmisarel.Relation_TbPara"
                '======  NameERiasat =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,'') as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._NameERiasat
                _cls._StrSql &= ") as Tb_NamERiasat on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_NamERiasat.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                ' These blocks depend on rows staged by the _Modiran branch of the filter above. A
                ' type that was not staged leaves its column null on every row.
                _cls._StrSql &= "=Tb_NamERiasat.Relation_TbPara"
                '======  FamilyRiasat =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,'') as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._FamilyRiasat
                _cls._StrSql &= ") as Tb_FamilyRiasat on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_FamilyRiasat.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                _cls._StrSql &= "=Tb_FamilyRiasat.Relation_TbPara"
                '======  PostRiasat =================
                _cls._StrSql &= " Left outer join "
                _cls._StrSql &= "("
                _cls._StrSql &= " Select Value_TbPara"
                _cls._StrSql &= ",Id_TbMantaghe"
                _cls._StrSql &= ",Coalesce(Relation_TbPara,'') as Relation_TbPara"
                _cls._StrSql &= ",Id_TbPara"
                _cls._StrSql &= " From @Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
                _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._PostRiasat
                _cls._StrSql &= ") as Tb_PostRiasat on "
                _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
                _cls._StrSql &= "=Tb_PostRiasat.Id_TbMantaghe"
                _cls._StrSql &= " and "
                _cls._StrSql &= "Tb_Region.Relation_TbPara"
                ' After the last join the statement ends. No Where, Group By or Order By follows,
                ' so this query does not fix the order of the result rows.
                _cls._StrSql &= "=Tb_PostRiasat.Relation_TbPara"
            End If

            ' Staging, insert and final select all travel in this one command. The table variable
            ' ends with the batch, which is why this path has no cleanup step.
            Return _cls._ReadData(New ClsParameterView, _Var_TypeDataBase, _Var_Path, False)


        End If

        ' Order in this path is drop, create, insert, select, drop, each as its own command
        ' against one named table. A successful Select 1 is taken to mean a table is left over
        ' from an earlier call that stopped before its final drop. It is dropped first so the
        ' Create below does not fail on an existing name.
        Dim _Check_Temp As Boolean = True
        ' Select 1 succeeds whenever the table exists, whether or not it holds rows. Only its
        ' existence is tested.
        _cls._StrSql = " Select 1 From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
        ' The return value is the only thing used from this command. No rows from the probe are
        ' read.
        _Check_Temp = _cls._ExecuteDatabase(_Var_TypeDataBase, _Var_Path, False)

        ' When the probe does not succeed, the drop is skipped, so the first call on a machine
        ' goes straight to Create.
        If _Check_Temp = True Then
            ' The drop runs as its own command before the Create, and the Create below depends on
            ' it having removed the table.
            _cls._StrSql = " Drop Table Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._ExecuteDatabase(_Var_TypeDataBase, _Var_Path, False)
        End If

        '======================= . Parameter List جدول لیست پارامترها=============================================='
        Dim _lstTable As List(Of String) = New List(Of String)
        ' Lists every table this call creates, so each one is dropped after the read.
        _lstTable.Add("Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20")

        ' Same columns as the table variable in the server path, because the joins below read them
        ' by these names. Putting the machine name in the table name keeps computers that share
        ' one database from writing into the same staging table.
        _cls._StrSql = " Create Table Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20("
        ' These column definitions repeat the Declare block of the other route. A change to one
        ' set of names has to be made in both, since the joins in each route read the same names.
        _cls._StrSql &= "Value_TbPara nvarchar(1000) null,"
        _cls._StrSql &= "Id_TbMantaghe Numeric(18,0)  null,"
        _cls._StrSql &= "Relation_TbPara Numeric(18,0)  null,"
        _cls._StrSql &= "Type_TbPara Numeric(18,0)  null,"
        _cls._StrSql &= "Id_TbPara Numeric(18,0)  null)"
        ' The probe, drop and Create are all sent before this method adds any parameter. The
        ' region parameter is added only after this point.
        _cls._ExecuteDatabase(_Var_TypeDataBase, _Var_Path, False)

        If _info._Id_TbMantaghe <> 0 Then
            ' The parameter name in this text must match the one added to _lstParameterName on the
            ' next lines.
            _cond &= "Col453=@Id_TbMantaghe"
            ' The name and value are paired the same way as in the other route. Here the condition
            ' text is written out directly instead of through the helper.
            _cls._lstParameterName.Add("@Id_TbMantaghe")
            _cls._lstParameterValue.Add(_info._Id_TbMantaghe)
        End If

        ' Rows go into the physical table and stay there until the drop at the end of the method.
        _cls._StrSql = " insert into Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20("
        _cls._StrSql &= "Value_TbPara,"
        _cls._StrSql &= "Id_TbMantaghe,"
        _cls._StrSql &= "Relation_TbPara,"
        _cls._StrSql &= "Type_TbPara,"
        _cls._StrSql &= "Id_TbPara)"
        ' In this route the Tb20 columns are named directly, Col107, Col453, Col2211, Col106 and
        ' Col108, with no helper calls. Their aliases match the insert list by position.
        _cls._StrSql &= " Select Col107 as Value_TbPara"
        _cls._StrSql &= ",Col453 as Id_TbMantaghe"
        ' Null relations are stored as 0 at insert time, so in this path the Coalesce in the joins
        ' below meets no nulls.
        _cls._StrSql &= ",coalesce(Col2211,0) as Relation_TbPara"
        _cls._StrSql &= ",coalesce(Col106,0) as Type_TbPara"
        _cls._StrSql &= ",Col108 as Id_TbPara"
        _cls._StrSql &= " From Tb20"
        _cls._StrSql &= " where " & IIf(_cond = String.Empty, "", _cond)
        _cls._StrSql &= IIf(_cond = String.Empty, "", " and ")
        _cls._StrSql &= " ( "
        ' Joining an enum with & adds its underlying number to the text, so each term reads
        ' "Col106=" followed by digits. The derived tables below filter on the same values.
        _cls._StrSql &= "Col106=" & ClsGlobal._TypeParameterList._Region

        ' In this path _License_Modiran stages both the licence and the signatory types.
        If _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._License Or _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._License_Modiran Or _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._None Then
            ' In this route the licence group is staged for _License, _License_Modiran and _None.
            ' The other route tests only _License and _None.
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._ComputerName
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._IpType
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._EndDateLicense
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._SoftVersion
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._MaxValue
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._IS_Main
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._Date_Max
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._Date_Max_For_Edition
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._Counter_Not_Identify_License
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._TypeDataBase
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._AddressDownloadReportOne
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._Address_Download_softwareOne
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._AddressDownloadReportTwo
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._Address_Download_softwareTwo
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._DirectFromAddressDownload
            ' This is the last licence term. The closing parenthesis is appended after the next
            ' block, so both groups share one OR list.
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._CaptionVersionSoftware
        End If
        ' Signatory types are staged for _Modiran, _License_Modiran and _None.
        If _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._Modiran Or _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._License_Modiran Or _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._None Then
            ' For _License_Modiran and _None, both this block and the licence block run. The OR
            ' list then holds the Region test plus 28 type tests: 16 from the licence group and 12
            ' from this one.
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._NameMisarel_Modiran
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._Family_Misarel_Modiran
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._Post_Misarel_Modiran
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._Name_Riasat_Modiran
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._Family_Riasat_Modiran
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._Post_Riasat_Modiran
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._NamEmisarel
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._FamilyMisarel
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._PostMisarel
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._NameERiasat
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._FamilyRiasat
            _cls._StrSql &= " or Col106=" & ClsGlobal._TypeParameterList._PostRiasat
        End If
        ' Closes the group. Example for _Id_TbMantaghe = 12 and _License: " where
        ' Col453=@Id_TbMantaghe and  ( Col106=<Region> or Col106=<ComputerName> ... ) ".
        _cls._StrSql &= " ) "
        ' The insert must finish before the select is sent, because the select reads only the
        ' staging table and no longer touches Tb20.
        _cls._ExecuteDatabase(_Var_TypeDataBase, _Var_Path, False)


        ' _StrCond1 plays the role that _StrCond plays in the other route: it holds SQL for the
        ' derived table of region ids.
        Dim _StrCond1 As String = String.Empty
        If _info._Id_TbMantaghe <> 0 Then
            ' Example: _Id_TbMantaghe = 12 gives " Select 12 as Id_TbMantaghe", a single-row
            ' region list.
            _StrCond1 = " Select " & _info._Id_TbMantaghe & " as Id_TbMantaghe"
        Else
            ' The domain is read here just as in the other route, so when no id is given both
            ' routes take their region list from the same source.
            For Each _rowDomain As DataRow In New ClsDomain(ClsGlobal._Enum._Manategh, False).Rows
                ' Example: domain ids 3, 5 and 9 build " Select 3 as Id_TbMantaghe Union  Select 5
                ' as Id_TbMantaghe Union  Select 9 as Id_TbMantaghe Union " before the trim below.
                _StrCond1 &= " Select " + _rowDomain("Id_Domain") + " as " + "Id_TbMantaghe"
                _StrCond1 &= " Union "
            Next
            ' Drops the trailing 7-character " Union ". An empty domain leaves an empty string,
            ' and Remove then throws.
            _StrCond1 = _StrCond1.Remove(_StrCond1.Length - " Union ".Length, " Union ".Length)
        End If


        ' As in the server path, the column list and the joins below are both chosen by the file
        ' type and must stay in step.
        _cls._StrSql = " Select " & ClsParameterView._GetSqlCommand(_var_Type_File_Recieve_From_Site)
        _cls._StrSql &= " From "
        ' Wrapped in parentheses and given the alias Tb_Temp_Region, the Union becomes a
        ' one-column derived table. SQL Server requires that alias for a derived table.
        _cls._StrSql &= "(" & _StrCond1 & ") as Tb_Temp_Region"
        ' Every join after this one is also a left outer join, so each region id in the list
        ' produces at least one result row.
        _cls._StrSql &= " Left outer join "
        '========================
        _StrCond1 = String.Empty
        _cls._StrSql &= "("
        _cls._StrSql &= " Select Value_TbPara"
        _cls._StrSql &= ",Id_TbMantaghe"
        _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
        _cls._StrSql &= ",Id_TbPara"
        ' Every reference rebuilds the name from the machine name. All of them must yield exactly
        ' the text used by the Create and Drop statements.
        _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
        ' This filter keeps only the Region-type rows. Each of them opens one result row per
        ' region and relation.
        _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Region
        _cls._StrSql &= IIf(_StrCond1 = String.Empty, "", " and " & _StrCond1)
        _cls._StrSql &= ") as Tb_Region"
        _cls._StrSql &= " on "
        _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
        ' Example with no id given and domain ids 4 and 7: region 4 has a Region row and a
        ' ComputerName row, both with relation 0, and region 7 has nothing. The result then has
        ' one row for 4 with its ComputerName value and one row for 7 whose joined columns are all
        ' null.
        _cls._StrSql &= "=Tb_Region.Id_TbMantaghe"

        ' These joins must match the OR list used for staging: a type that is joined but not
        ' staged gives null columns, and a type that is staged but not joined is never read.
        If _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._License Or _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._License_Modiran Or _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._None Then
            '======  ComputerName =================
            _cls._StrSql &= " Left outer join "
            ' This follows the same template as the server route, with the physical table name in
            ' place of the table variable.
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._ComputerName
            _cls._StrSql &= ") as Tb_ComputerName on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_ComputerName.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            ' The relation key comes from Tb_Region, which has the same columns in both routes, so
            ' these conditions read exactly as they do in the server route.
            _cls._StrSql &= "=Tb_ComputerName.Relation_TbPara"
            '======  IpType =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._IpType
            _cls._StrSql &= ") as Tb_Computer_IP on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_Computer_IP.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            ' Like every join here, this one compares only against Tb_Temp_Region and Tb_Region,
            ' so the joins can be reordered without changing the rows returned.
            _cls._StrSql &= "=Tb_Computer_IP.Relation_TbPara"
            '======  EndDateLicense =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._EndDateLicense
            _cls._StrSql &= ") as Tb_EndDateLicense on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_EndDateLicense.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_EndDateLicense.Relation_TbPara"
            '======  SoftVersion =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._SoftVersion
            _cls._StrSql &= ") as Tb_SoftVersion on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_SoftVersion.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            ' SoftVersion is kept separate from CaptionVersionSoftware further down, and each has
            ' its own column source.
            _cls._StrSql &= "=Tb_SoftVersion.Relation_TbPara"

            '======  AddressDownloadReportOne =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._AddressDownloadReportOne
            _cls._StrSql &= ") as Tb_AddressDownloadReportOne on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_AddressDownloadReportOne.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_AddressDownloadReportOne.Relation_TbPara"
            '======  AddressDownloadSoftwareOne =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Address_Download_softwareOne
            _cls._StrSql &= ") as Tb_AddressDownloadSoftwareOne on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_AddressDownloadSoftwareOne.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_AddressDownloadSoftwareOne.Relation_TbPara"
            '======  AddressDownloadReportTwo =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._AddressDownloadReportTwo
            _cls._StrSql &= ") as Tb_AddressDownloadReportTwo on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_AddressDownloadReportTwo.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            ' The report and software addresses come as two numbered pairs, each type with its own
            ' alias, so one result row can show all four.
            _cls._StrSql &= "=Tb_AddressDownloadReportTwo.Relation_TbPara"
            '======  AddressDownloadSoftwareTwo =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Address_Download_softwareTwo
            _cls._StrSql &= ") as Tb_AddressDownloadSoftwareTwo on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_AddressDownloadSoftwareTwo.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_AddressDownloadSoftwareTwo.Relation_TbPara"
            '======  DirectFromAddressDownload =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._DirectFromAddressDownload
            _cls._StrSql &= ") as Tb_DirectFromAddressDownload on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_DirectFromAddressDownload.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_DirectFromAddressDownload.Relation_TbPara"
            '======  CaptionVersionSoftware =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._CaptionVersionSoftware
            _cls._StrSql &= ") as Tb_CaptionVersionSoftware on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_CaptionVersionSoftware.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            ' CaptionVersionSoftware is staged and joined under the same file types as the other
            ' licence types in this route.
            _cls._StrSql &= "=Tb_CaptionVersionSoftware.Relation_TbPara"
            '======  MaxValue =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._MaxValue
            _cls._StrSql &= ") as Tb_MaxValue on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_MaxValue.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_MaxValue.Relation_TbPara"
            '======  TypeDataBase =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._TypeDataBase
            _cls._StrSql &= ") as Tb_TypeDataBase on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_TypeDataBase.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            ' TypeDataBase is a staged parameter value like the others, read from the table; it is
            ' separate from the _Var_TypeDataBase argument that chooses the route.
            _cls._StrSql &= "=Tb_TypeDataBase.Relation_TbPara"
            '======  IS_Main =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._IS_Main
            _cls._StrSql &= ") as Tb_IS_Main on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_IS_Main.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_IS_Main.Relation_TbPara"
            '======  Date_Max =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Date_Max
            _cls._StrSql &= ") as Tb_Date_Max on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_Date_Max.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_Date_Max.Relation_TbPara"
            '======  Date_Max_For_Edition =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Date_Max_For_Edition
            _cls._StrSql &= ") as Tb_Date_Max_For_Edition on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_Date_Max_For_Edition.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            ' Date_Max_For_Edition uses the same relation key as Date_Max, so both appear on the
            ' row of the matching Region row.
            _cls._StrSql &= "=Tb_Date_Max_For_Edition.Relation_TbPara"
            '======  Counter_Not_Identify_License =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Counter_Not_Identify_License
            _cls._StrSql &= ") as Tb_Counter_Not_Identify_License on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_Counter_Not_Identify_License.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            ' This is the end of the licence joins. For _License_Modiran and _None, the next block
            ' continues the same From clause.
            _cls._StrSql &= "=Tb_Counter_Not_Identify_License.Relation_TbPara"
        End If

        ' Signatory joins use the same file types as the signatory staging condition above.
        If _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._Modiran Or _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._License_Modiran Or _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._None Then
            '======  Form580_NameOne =================
            _cls._StrSql &= " Left outer join "
            ' The first six joins cover the types with the _Modiran suffix under the Tb_Form580
            ' aliases. The six after them cover the types without the suffix.
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._NameMisarel_Modiran
            _cls._StrSql &= ") as Tb_Form580_NameOne on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_Form580_NameOne.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_Form580_NameOne.Relation_TbPara"
            '======  Form580_FamilyOne =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Family_Misarel_Modiran
            _cls._StrSql &= ") as Tb_Form580_FamilyOne on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_Form580_FamilyOne.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_Form580_FamilyOne.Relation_TbPara"
            '======  Form580_PostOne =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Post_Misarel_Modiran
            _cls._StrSql &= ") as Tb_Form580_PostOne on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_Form580_PostOne.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            ' Each of these joins expects its type to have been staged by the _Modiran branch of
            ' the filter above. The two conditions test the same three file types.
            _cls._StrSql &= "=Tb_Form580_PostOne.Relation_TbPara"
            '======  Form580_NameTwo =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Name_Riasat_Modiran
            _cls._StrSql &= ") as Tb_Form580_NameTwo on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_Form580_NameTwo.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_Form580_NameTwo.Relation_TbPara"
            '======  Form580_FamilyTwo =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Family_Riasat_Modiran
            _cls._StrSql &= ") as Tb_Form580_FamilyTwo on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_Form580_FamilyTwo.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_Form580_FamilyTwo.Relation_TbPara"
            '======  Form580_PostTwo =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._Post_Riasat_Modiran
            _cls._StrSql &= ") as Tb_Form580_PostTwo on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_Form580_PostTwo.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_Form580_PostTwo.Relation_TbPara"
            '======  NameMisarel =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._NamEmisarel
            ' The alias Tb_NameMisarel is what the column list must use for the _NamEmisarel type.
            _cls._StrSql &= ") as Tb_NameMisarel on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_NameMisarel.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_NameMisarel.Relation_TbPara"
            '======  FamilyMisarel =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._FamilyMisarel
            _cls._StrSql &= ") as Tb_FamilyMisarel on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_FamilyMisarel.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_FamilyMisarel.Relation_TbPara"
            '======  PostMisarel =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._PostMisarel
            _cls._StrSql &= ") as Tb_PostMisarel on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_PostMisarel.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_PostMisarel.Relation_TbPara"
            '======  NameRiasat =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._NameERiasat
            ' The alias Tb_NameRiasat is what the column list must use for the _NameERiasat type.
            _cls._StrSql &= ") as Tb_NameRiasat on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_NameRiasat.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_NameRiasat.Relation_TbPara"
            '======  FamilyRiasat =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._FamilyRiasat
            _cls._StrSql &= ") as Tb_FamilyRiasat on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_FamilyRiasat.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            _cls._StrSql &= "=Tb_FamilyRiasat.Relation_TbPara"
            '======  PostRiasat =================
            _cls._StrSql &= " Left outer join "
            _cls._StrSql &= "("
            _cls._StrSql &= " Select Value_TbPara"
            _cls._StrSql &= ",Id_TbMantaghe"
            _cls._StrSql &= ",Coalesce(Relation_TbPara,0) as Relation_TbPara"
            _cls._StrSql &= ",Id_TbPara"
            _cls._StrSql &= " From Temp_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb20"
            _cls._StrSql &= " where Type_TbPara = " & ClsGlobal._TypeParameterList._PostRiasat
            _cls._StrSql &= ") as Tb_PostRiasat on "
            _cls._StrSql &= "Tb_Temp_Region.Id_TbMantaghe"
            _cls._StrSql &= "=Tb_PostRiasat.Id_TbMantaghe"
            _cls._StrSql &= " and "
            _cls._StrSql &= "Tb_Region.Relation_TbPara"
            ' This is the last join. As in the other route, no Order By follows, so this query
            ' does not fix the order of the result rows.
            _cls._StrSql &= "=Tb_PostRiasat.Relation_TbPara"
        End If

        ' The result is read before the drop below, because the select depends on the staging
        ' table.
        Dim _Res As ClsParameterView = _cls._ReadData(New ClsParameterView, _Var_TypeDataBase, _Var_Path, False)

        ' The staging table is dropped only after the result has been read. If the read throws,
        ' this step is skipped and the table stays until the existence check at the start of the
        ' next call removes it.
        If Not IsNothing(_lstTable) Then
            ' _lstTable holds the one name added when the staging table was created, so this loop
            ' sends one Drop.
            For _i As Integer = 0 To _lstTable.Count - 1
                ' The Drop text is built from the stored name instead of being rebuilt from the
                ' machine name, so it matches the name given to Create.
                _cls._StrSql = " Drop Table " & _lstTable(0)
                ' The drop uses _ExecuteData, a different ClsDataBase method from the
                ' _ExecuteDatabase used for the probe, the Create and the insert.
                _cls._ExecuteData(_Var_TypeDataBase, _Var_Path, False)
            Next
        End If

        ' Returns the view filled by _ReadData above. In this route the caller receives it only
        ' after the staging table has been dropped.
        Return _Res

    End Function


End Class
