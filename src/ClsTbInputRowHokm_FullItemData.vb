' Holds the schema and name maps for decree rows: a DataTable subclass whose constructor adds one
' String column per field, Shared lookups that translate between field names, stored ColNNNN codes
' and Persian labels, a Shared builder for a SELECT column list, a typed value holder and a
' selection enum. A field name is the hub: _AddColumns turns it into its code or back, and
' _GetStringName turns it into its label or back. _GetSqlCommand selects each code under the field
' name as its alias, so query results line up with the table's columns by name. The lookups and
' the builder read only constants, so they need no instance and give the same answer on every
' call.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Data.SqlServerCe

''' <summary>
''' Typed in-memory table for Tb84 decree rows. It holds 139 fields: 22 identity, date, grade,
''' education and family fields, then 39 Fi amounts, 39 Score values and 39 Code values. Each field
''' has three names that this class keeps in step: the field name, the stored column code (ColNNNN)
''' and, for most fields, a Persian label. The field name is used as the DataTable column name and
''' as the SQL alias. Adding a field means touching the constants, _BuildTable, both lookup
''' functions, _GetSqlCommand and InfoTable together.
''' </summary>
Public Class ClsTbInputRowHokm_FullItemData
    Inherits DataTable
    ''' <summary>
    ''' This is both the DataTable name and the qualifier in every entry of _GetSqlCommand. The
    ''' query that uses that list must therefore expose the table as Tb84 in its FROM clause.
    ''' Changing this value changes both at once.
    ''' </summary>
    Public Const _TablesName As String = "Tb84"

    'Tb84
    Public Const _ID_TbInputRowHokm_FullItem As String = "ID_TbInputRowHokm"
    ''' <summary>
    ''' These values are the DataTable column names and the aliases in _GetSqlCommand.
    ''' _GetStringName and _AddColumns compare input against these exact strings after trimming, so
    ''' changing a value changes what callers must pass in.
    ''' </summary>
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    ''' <summary>
    ''' Serial is the third column, at ordinal 2, and is stored in Col1326. Its label is "سریال".
    ''' InfoTable keeps it as Long with no _Update_ flag, like the two ID fields before it, so
    ''' changes to it cannot be marked the way other fields can.
    ''' </summary>
    Public Const _Serial As String = "Serial"
    ''' <summary>
    ''' DtEjra is declared before EventCode, so it takes Col1327 and ordinal 3 in _BuildTable.
    ''' _GetStringName, _AddColumns and _GetSqlCommand all test or list EventCode first, which puts
    ''' DtEjra at position 4 of the SQL column list.
    ''' </summary>
    Public Const _DtEjra As String = "DtEjra"
    ''' <summary>
    ''' EventCode maps to Col1328 and to the label "نوع حکم". InfoTable holds it as Integer, and its
    ''' _Update_ flag is the first flag declared, although the DtEjra flag belongs to a field
    ''' declared earlier.
    ''' </summary>
    Public Const _EventCode As String = "EventCode"
    ''' <summary>
    ''' TypeEstekhdam is Col1329 at ordinal 5, with the label "نوع استخدام". From this field on, the
    ''' table ordinal and the SQL position agree again until ChildNo moves.
    ''' </summary>
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"
    Public Const _Raste As String = "Raste"
    Public Const _TypeIsargari As String = "TypeIsargari"
    Public Const _RotbehShoghli As String = "RotbehShoghli"
    Public Const _Tabaghe As String = "Tabaghe"
    ''' <summary>
    ''' Post takes Col1334 and ordinal 10. InfoTable holds it as String, unlike its Integer
    ''' neighbours, so filling it from the text column needs no numeric conversion. Its label is the
    ''' single word "پست".
    ''' </summary>
    Public Const _Post As String = "Post"
    ''' <summary>
    ''' RotbeHerfei is Col1335 and ordinal 11, the last column of the first block that _BuildTable
    ''' adds. It is Integer in InfoTable and has its own _Update_ flag.
    ''' </summary>
    Public Const _RotbeHerfei As String = "RotbeHerfei"

    ''' <summary>
    ''' ChildNo is added right after RotbeHerfei, so its table ordinal is 12 and its code is
    ''' Col1336. _GetStringName, _AddColumns and _GetSqlCommand place it after ReshteMadrak, which
    ''' puts it at position 20 of the SQL column list.
    ''' </summary>
    Public Const _ChildNo As String = "ChildNo"
    ''' <summary>
    ''' GradeRotbe ("رتبه معلم") and Rank ("رتبه بندي معلمان") have different labels and different
    ''' codes, Col1337 and Col1338. Both are Integer in InfoTable, so only the name tells them apart
    ''' in code.
    ''' </summary>
    Public Const _GradeRotbe As String = "GradeRotbe"
    Public Const _Rank As String = "Rank"
    ''' <summary>
    ''' Course is Col1339 at ordinal 15. Its label is the single word "مقطع", and InfoTable holds it
    ''' as Integer.
    ''' </summary>
    Public Const _Course As String = "Course"
    ''' <summary>
    ''' The value is "DtTimeModified_TbInputRowHokm", without the _FullItem that appears in the
    ''' member name. Lookups, columns and SQL aliases all use the value.
    ''' </summary>
    Public Const _DtTimeModified_TbInputRowHokm_FullItem As String = "DtTimeModified_TbInputRowHokm"
    ''' <summary>
    ''' DtSodor and NoSodor are held as String in InfoTable. DtEjra, the other date, is held as
    ''' Long.
    ''' </summary>
    Public Const _DtSodor As String = "DtSodor"
    ''' <summary>
    ''' NoSodor maps to Col1342 and to the label "شماره حکم". Like DtSodor it is a String in
    ''' InfoTable, so its text can be kept without any numeric conversion.
    ''' </summary>
    Public Const _NoSodor As String = "NoSodor"
    ''' <summary>
    ''' Madrak (Col1343) and ReshteMadrak (Col1344) are the two education fields. InfoTable holds
    ''' Madrak as Integer and ReshteMadrak as String, so each needs its own conversion.
    ''' </summary>
    Public Const _Madrak As String = "Madrak"
    Public Const _ReshteMadrak As String = "ReshteMadrak"
    ''' <summary>
    ''' StatusTaahol is the last identity field: Col1345, table ordinal 21 and SQL position 21. In
    ''' every list in this class it closes the identity block, and Fi_1 follows it directly.
    ''' </summary>
    Public Const _StatusTaahol As String = "StatusTaahol"

    ''' <summary>
    ''' Fi_1 to Fi_39 are named only by index. Their Persian labels are "مبلغ" followed by the index
    ''' in words. InfoTable holds them as Long.
    ''' </summary>
    Public Const _Fi_1 As String = "Fi_1"
    Public Const _Fi_2 As String = "Fi_2"
    Public Const _Fi_3 As String = "Fi_3"
    Public Const _Fi_4 As String = "Fi_4"
    Public Const _Fi_5 As String = "Fi_5"
    Public Const _Fi_6 As String = "Fi_6"
    Public Const _Fi_7 As String = "Fi_7"
    Public Const _Fi_8 As String = "Fi_8"
    Public Const _Fi_9 As String = "Fi_9"
    ''' <summary>
    ''' Worked example for the amount run: Fi_10 has the stored code Col(1345 + 10) = Col1355, the
    ''' table ordinal 21 + 10 = 31, the label "مبلغ ده" and the flag _Update_Fi_10.
    ''' </summary>
    Public Const _Fi_10 As String = "Fi_10"
    Public Const _Fi_11 As String = "Fi_11"
    Public Const _Fi_12 As String = "Fi_12"
    Public Const _Fi_13 As String = "Fi_13"
    Public Const _Fi_14 As String = "Fi_14"
    Public Const _Fi_15 As String = "Fi_15"
    Public Const _Fi_16 As String = "Fi_16"
    Public Const _Fi_17 As String = "Fi_17"
    Public Const _Fi_18 As String = "Fi_18"
    Public Const _Fi_19 As String = "Fi_19"
    ''' <summary>
    ''' Fi_20 is Col1365 at ordinal 41. Its label "مبلغ بیست" is the opening part of the labels for
    ''' Fi_21 to Fi_29, which matters only if matching is ever changed from whole-string equality.
    ''' </summary>
    Public Const _Fi_20 As String = "Fi_20"
    Public Const _Fi_21 As String = "Fi_21"
    Public Const _Fi_22 As String = "Fi_22"
    Public Const _Fi_23 As String = "Fi_23"
    Public Const _Fi_24 As String = "Fi_24"
    Public Const _Fi_25 As String = "Fi_25"
    Public Const _Fi_26 As String = "Fi_26"
    Public Const _Fi_27 As String = "Fi_27"
    Public Const _Fi_28 As String = "Fi_28"
    Public Const _Fi_29 As String = "Fi_29"
    Public Const _Fi_30 As String = "Fi_30"
    Public Const _Fi_31 As String = "Fi_31"
    Public Const _Fi_32 As String = "Fi_32"
    Public Const _Fi_33 As String = "Fi_33"
    Public Const _Fi_34 As String = "Fi_34"
    Public Const _Fi_35 As String = "Fi_35"
    Public Const _Fi_36 As String = "Fi_36"
    ''' <summary>
    ''' Fi_37 is the first amount whose code is in the high run: Col2229, not Col1382. Its table
    ''' ordinal still follows on from Fi_36, at 21 + 37 = 58, because _BuildTable adds columns by
    ''' name in declaration order and never looks at codes.
    ''' </summary>
    Public Const _Fi_37 As String = "Fi_37"
    Public Const _Fi_38 As String = "Fi_38"
    ''' <summary>
    ''' Fi_39 is the last amount: Col2231, ordinal 60, label "مبلغ سی و نه". Score_1 follows it at
    ''' ordinal 61.
    ''' </summary>
    Public Const _Fi_39 As String = "Fi_39"

    ''' <summary>
    ''' Score_1 to Score_39 follow the same pattern with "امتیاز" labels. InfoTable holds them as
    ''' Double.
    ''' </summary>
    Public Const _Score_1 As String = "Score_1"
    Public Const _Score_2 As String = "Score_2"
    Public Const _Score_3 As String = "Score_3"
    Public Const _Score_4 As String = "Score_4"
    Public Const _Score_5 As String = "Score_5"
    Public Const _Score_6 As String = "Score_6"
    Public Const _Score_7 As String = "Score_7"
    Public Const _Score_8 As String = "Score_8"
    Public Const _Score_9 As String = "Score_9"
    ''' <summary>
    ''' Worked example for the score run: Score_10 is Col(1381 + 10) = Col1391, sits at ordinal 60 +
    ''' 10 = 70 and has the label "امتیاز ده".
    ''' </summary>
    Public Const _Score_10 As String = "Score_10"
    Public Const _Score_11 As String = "Score_11"
    Public Const _Score_12 As String = "Score_12"
    Public Const _Score_13 As String = "Score_13"
    Public Const _Score_14 As String = "Score_14"
    Public Const _Score_15 As String = "Score_15"
    Public Const _Score_16 As String = "Score_16"
    Public Const _Score_17 As String = "Score_17"
    Public Const _Score_18 As String = "Score_18"
    Public Const _Score_19 As String = "Score_19"
    Public Const _Score_20 As String = "Score_20"
    Public Const _Score_21 As String = "Score_21"
    Public Const _Score_22 As String = "Score_22"
    Public Const _Score_23 As String = "Score_23"
    Public Const _Score_24 As String = "Score_24"
    Public Const _Score_25 As String = "Score_25"
    Public Const _Score_26 As String = "Score_26"
    Public Const _Score_27 As String = "Score_27"
    Public Const _Score_28 As String = "Score_28"
    Public Const _Score_29 As String = "Score_29"
    Public Const _Score_30 As String = "Score_30"
    Public Const _Score_31 As String = "Score_31"
    Public Const _Score_32 As String = "Score_32"
    Public Const _Score_33 As String = "Score_33"
    Public Const _Score_34 As String = "Score_34"
    Public Const _Score_35 As String = "Score_35"
    Public Const _Score_36 As String = "Score_36"
    ''' <summary>
    ''' Score_37 jumps to Col2232, one code past Fi_39's Col2231, while its ordinal stays in
    ''' sequence at 97.
    ''' </summary>
    Public Const _Score_37 As String = "Score_37"
    Public Const _Score_38 As String = "Score_38"
    Public Const _Score_39 As String = "Score_39"

    ''' <summary>
    ''' Code_1 to Code_39 follow the same pattern with "کد" labels. InfoTable holds them as Double,
    ''' not Integer like EventCode.
    ''' </summary>
    Public Const _Code_1 As String = "Code_1"
    Public Const _Code_2 As String = "Code_2"
    Public Const _Code_3 As String = "Code_3"
    Public Const _Code_4 As String = "Code_4"
    Public Const _Code_5 As String = "Code_5"
    Public Const _Code_6 As String = "Code_6"
    Public Const _Code_7 As String = "Code_7"
    Public Const _Code_8 As String = "Code_8"
    Public Const _Code_9 As String = "Code_9"
    ''' <summary>
    ''' Worked example for the code run: Code_10 is Col(1417 + 10) = Col1427 at ordinal 109, with
    ''' the label "کد ده".
    ''' </summary>
    Public Const _Code_10 As String = "Code_10"
    Public Const _Code_11 As String = "Code_11"
    Public Const _Code_12 As String = "Code_12"
    Public Const _Code_13 As String = "Code_13"
    Public Const _Code_14 As String = "Code_14"
    Public Const _Code_15 As String = "Code_15"
    Public Const _Code_16 As String = "Code_16"
    Public Const _Code_17 As String = "Code_17"
    Public Const _Code_18 As String = "Code_18"
    Public Const _Code_19 As String = "Code_19"
    Public Const _Code_20 As String = "Code_20"
    Public Const _Code_21 As String = "Code_21"
    Public Const _Code_22 As String = "Code_22"
    Public Const _Code_23 As String = "Code_23"
    Public Const _Code_24 As String = "Code_24"
    Public Const _Code_25 As String = "Code_25"
    Public Const _Code_26 As String = "Code_26"
    Public Const _Code_27 As String = "Code_27"
    Public Const _Code_28 As String = "Code_28"
    Public Const _Code_29 As String = "Code_29"
    Public Const _Code_30 As String = "Code_30"
    Public Const _Code_31 As String = "Code_31"
    Public Const _Code_32 As String = "Code_32"
    Public Const _Code_33 As String = "Code_33"
    Public Const _Code_34 As String = "Code_34"
    Public Const _Code_35 As String = "Code_35"
    Public Const _Code_36 As String = "Code_36"
    ''' <summary>
    ''' Code_37 is Col2235 at ordinal 136. Code_39 ends both the constants and the columns at
    ''' Col2237 and ordinal 138.
    ''' </summary>
    Public Const _Code_37 As String = "Code_37"
    Public Const _Code_38 As String = "Code_38"
    Public Const _Code_39 As String = "Code_39"

    ''' <summary>
    ''' Stored column codes. The 22 identity fields take Col1324 to Col1345 in declaration order,
    ''' one apart: ID_TbPrs is Col1325 and StatusTaahol is Col1345. _AddColumns maps codes back to
    ''' field names and the first matching case wins. A code shared by two constants would therefore
    ''' always map back to the earlier field.
    ''' </summary>
    Public Const _Col_ID_TbInputRowHokm_FullItem As String = "Col1324"
    ''' <summary>
    ''' Codes are only ever compared and concatenated as whole strings, never parsed as numbers. The
    ''' steady step of one between neighbours is therefore a pattern in the values, and nothing
    ''' computes it.
    ''' </summary>
    Public Const _Col_ID_TbPrs As String = "Col1325"
    Public Const _Col_Serial As String = "Col1326"
    ''' <summary>
    ''' Code order follows declaration order, so DtEjra is Col1327 and EventCode is Col1328, even
    ''' though the SQL list selects Col1328 before Col1327.
    ''' </summary>
    Public Const _Col_DtEjra As String = "Col1327"
    Public Const _Col_EventCode As String = "Col1328"
    Public Const _Col_TypeEstekhdam As String = "Col1329"
    Public Const _Col_Raste As String = "Col1330"
    Public Const _Col_TypeIsargari As String = "Col1331"
    Public Const _Col_RotbehShoghli As String = "Col1332"
    Public Const _Col_Tabaghe As String = "Col1333"
    Public Const _Col_Post As String = "Col1334"
    Public Const _Col_RotbeHerfei As String = "Col1335"

    ''' <summary>
    ''' ChildNo holds Col1336, between RotbeHerfei (Col1335) and GradeRotbe (Col1337). This matches
    ''' its declared position, not its later position in the lookup and SQL lists.
    ''' </summary>
    Public Const _Col_ChildNo As String = "Col1336"
    Public Const _Col_GradeRotbe As String = "Col1337"
    Public Const _Col_Rank As String = "Col1338"
    Public Const _Col_Course As String = "Col1339"
    ''' <summary>
    ''' Col1340 is the code for the value "DtTimeModified_TbInputRowHokm" in both lookup directions
    ''' of _AddColumns and in the SQL list. _GetStringName has no label for this field.
    ''' </summary>
    Public Const _Col_DtTimeModified_TbInputRowHokm_FullItem As String = "Col1340"
    Public Const _Col_DtSodor As String = "Col1341"
    Public Const _Col_NoSodor As String = "Col1342"
    Public Const _Col_Madrak As String = "Col1343"
    Public Const _Col_ReshteMadrak As String = "Col1344"
    ''' <summary>
    ''' Col1345 closes the identity block. The next code, Col1346, is Fi_1, so the low run from
    ''' Col1324 upward continues with no gaps into the amount codes.
    ''' </summary>
    Public Const _Col_StatusTaahol As String = "Col1345"

    ''' <summary>
    ''' For n from 1 to 36, Fi_n is Col(1345 + n). For example, Fi_1 is Col1346 and Fi_36 is
    ''' Col1381.
    ''' </summary>
    Public Const _Col_Fi_1 As String = "Col1346"
    Public Const _Col_Fi_2 As String = "Col1347"
    Public Const _Col_Fi_3 As String = "Col1348"
    Public Const _Col_Fi_4 As String = "Col1349"
    Public Const _Col_Fi_5 As String = "Col1350"
    Public Const _Col_Fi_6 As String = "Col1351"
    Public Const _Col_Fi_7 As String = "Col1352"
    Public Const _Col_Fi_8 As String = "Col1353"
    Public Const _Col_Fi_9 As String = "Col1354"
    Public Const _Col_Fi_10 As String = "Col1355"
    Public Const _Col_Fi_11 As String = "Col1356"
    Public Const _Col_Fi_12 As String = "Col1357"
    Public Const _Col_Fi_13 As String = "Col1358"
    Public Const _Col_Fi_14 As String = "Col1359"
    Public Const _Col_Fi_15 As String = "Col1360"
    Public Const _Col_Fi_16 As String = "Col1361"
    Public Const _Col_Fi_17 As String = "Col1362"
    Public Const _Col_Fi_18 As String = "Col1363"
    Public Const _Col_Fi_19 As String = "Col1364"
    Public Const _Col_Fi_20 As String = "Col1365"
    Public Const _Col_Fi_21 As String = "Col1366"
    Public Const _Col_Fi_22 As String = "Col1367"
    Public Const _Col_Fi_23 As String = "Col1368"
    Public Const _Col_Fi_24 As String = "Col1369"
    Public Const _Col_Fi_25 As String = "Col1370"
    Public Const _Col_Fi_26 As String = "Col1371"
    Public Const _Col_Fi_27 As String = "Col1372"
    Public Const _Col_Fi_28 As String = "Col1373"
    Public Const _Col_Fi_29 As String = "Col1374"
    Public Const _Col_Fi_30 As String = "Col1375"
    Public Const _Col_Fi_31 As String = "Col1376"
    Public Const _Col_Fi_32 As String = "Col1377"
    Public Const _Col_Fi_33 As String = "Col1378"
    Public Const _Col_Fi_34 As String = "Col1379"
    Public Const _Col_Fi_35 As String = "Col1380"
    ''' <summary>
    ''' Col1381 is the last amount code in the low run. The next code, Col1382, is taken by Score_1,
    ''' so Fi_37 to Fi_39 use Col2229 to Col2231 instead.
    ''' </summary>
    Public Const _Col_Fi_36 As String = "Col1381"
    ''' <summary>
    ''' Fi_37 to Fi_39 are Col2229 to Col2231, which is Col(2192 + n). The formula 1345 + n does not
    ''' carry past 36: for Fi_37 it would give Col1382, which is Score_1.
    ''' </summary>
    Public Const _Col_Fi_37 As String = "Col2229"
    Public Const _Col_Fi_38 As String = "Col2230"
    ''' <summary>
    ''' Col2231 is the third and last high amount code. The three Score codes start at Col2232.
    ''' </summary>
    Public Const _Col_Fi_39 As String = "Col2231"

    ''' <summary>
    ''' For n from 1 to 36, Score_n is Col(1381 + n). For example, Score_1 is Col1382 and Score_36
    ''' is Col1417.
    ''' </summary>
    Public Const _Col_Score_1 As String = "Col1382"
    Public Const _Col_Score_2 As String = "Col1383"
    Public Const _Col_Score_3 As String = "Col1384"
    Public Const _Col_Score_4 As String = "Col1385"
    Public Const _Col_Score_5 As String = "Col1386"
    Public Const _Col_Score_6 As String = "Col1387"
    Public Const _Col_Score_7 As String = "Col1388"
    Public Const _Col_Score_8 As String = "Col1389"
    Public Const _Col_Score_9 As String = "Col1390"
    Public Const _Col_Score_10 As String = "Col1391"
    Public Const _Col_Score_11 As String = "Col1392"
    Public Const _Col_Score_12 As String = "Col1393"
    Public Const _Col_Score_13 As String = "Col1394"
    Public Const _Col_Score_14 As String = "Col1395"
    Public Const _Col_Score_15 As String = "Col1396"
    Public Const _Col_Score_16 As String = "Col1397"
    Public Const _Col_Score_17 As String = "Col1398"
    Public Const _Col_Score_18 As String = "Col1399"
    Public Const _Col_Score_19 As String = "Col1400"
    Public Const _Col_Score_20 As String = "Col1401"
    Public Const _Col_Score_21 As String = "Col1402"
    Public Const _Col_Score_22 As String = "Col1403"
    Public Const _Col_Score_23 As String = "Col1404"
    Public Const _Col_Score_24 As String = "Col1405"
    Public Const _Col_Score_25 As String = "Col1406"
    Public Const _Col_Score_26 As String = "Col1407"
    Public Const _Col_Score_27 As String = "Col1408"
    Public Const _Col_Score_28 As String = "Col1409"
    Public Const _Col_Score_29 As String = "Col1410"
    Public Const _Col_Score_30 As String = "Col1411"
    Public Const _Col_Score_31 As String = "Col1412"
    Public Const _Col_Score_32 As String = "Col1413"
    Public Const _Col_Score_33 As String = "Col1414"
    Public Const _Col_Score_34 As String = "Col1415"
    Public Const _Col_Score_35 As String = "Col1416"
    ''' <summary>
    ''' Col1417 is the last score code in the low run. Col1418, the next code, is Code_1.
    ''' </summary>
    Public Const _Col_Score_36 As String = "Col1417"
    ''' <summary>
    ''' Score_37 to Score_39 are Col2232 to Col2234, which is Col(2195 + n). The formula 1381 + 37
    ''' would give Col1418, which is Code_1.
    ''' </summary>
    Public Const _Col_Score_37 As String = "Col2232"
    Public Const _Col_Score_38 As String = "Col2233"
    ''' <summary>
    ''' Col2234 is the sixth of the nine high codes and the last Score code.
    ''' </summary>
    Public Const _Col_Score_39 As String = "Col2234"

    ''' <summary>
    ''' For n from 1 to 36, Code_n is Col(1417 + n). For example, Code_1 is Col1418 and Code_36 is
    ''' Col1453.
    ''' </summary>
    Public Const _Col_Code_1 As String = "Col1418"
    Public Const _Col_Code_2 As String = "Col1419"
    Public Const _Col_Code_3 As String = "Col1420"
    Public Const _Col_Code_4 As String = "Col1421"
    Public Const _Col_Code_5 As String = "Col1422"
    Public Const _Col_Code_6 As String = "Col1423"
    Public Const _Col_Code_7 As String = "Col1424"
    Public Const _Col_Code_8 As String = "Col1425"
    Public Const _Col_Code_9 As String = "Col1426"
    Public Const _Col_Code_10 As String = "Col1427"
    Public Const _Col_Code_11 As String = "Col1428"
    Public Const _Col_Code_12 As String = "Col1429"
    Public Const _Col_Code_13 As String = "Col1430"
    Public Const _Col_Code_14 As String = "Col1431"
    Public Const _Col_Code_15 As String = "Col1432"
    Public Const _Col_Code_16 As String = "Col1433"
    Public Const _Col_Code_17 As String = "Col1434"
    Public Const _Col_Code_18 As String = "Col1435"
    Public Const _Col_Code_19 As String = "Col1436"
    Public Const _Col_Code_20 As String = "Col1437"
    Public Const _Col_Code_21 As String = "Col1438"
    Public Const _Col_Code_22 As String = "Col1439"
    Public Const _Col_Code_23 As String = "Col1440"
    Public Const _Col_Code_24 As String = "Col1441"
    Public Const _Col_Code_25 As String = "Col1442"
    Public Const _Col_Code_26 As String = "Col1443"
    Public Const _Col_Code_27 As String = "Col1444"
    Public Const _Col_Code_28 As String = "Col1445"
    Public Const _Col_Code_29 As String = "Col1446"
    Public Const _Col_Code_30 As String = "Col1447"
    Public Const _Col_Code_31 As String = "Col1448"
    Public Const _Col_Code_32 As String = "Col1449"
    Public Const _Col_Code_33 As String = "Col1450"
    Public Const _Col_Code_34 As String = "Col1451"
    Public Const _Col_Code_35 As String = "Col1452"
    ''' <summary>
    ''' Col1453 ends the low run. Col1324 to Col1453 holds 130 codes: 22 identity codes plus 36 each
    ''' for Fi, Score and Code.
    ''' </summary>
    Public Const _Col_Code_36 As String = "Col1453"
    ''' <summary>
    ''' Code_37 to Code_39 are Col2235 to Col2237, which is Col(2198 + n). Codes 2229 to 2237 form a
    ''' separate run of nine: three Fi, then three Score, then three Code.
    ''' </summary>
    Public Const _Col_Code_37 As String = "Col2235"
    Public Const _Col_Code_38 As String = "Col2236"
    ''' <summary>
    ''' Col2237 is the highest code. The nine high codes added to the 130 low ones give 139 distinct
    ''' codes, one per column.
    ''' </summary>
    Public Const _Col_Code_39 As String = "Col2237"

    ''' <summary>
    ''' An instance has all 139 columns and no rows as soon as it is constructed.
    ''' </summary>
    Public Sub New()
        ' Because the constructor calls _BuildTable, a new instance already has the TableName
        ' "Tb84" and all 139 columns before any caller code runs. Callers add rows only; they must
        ' not add the columns again.
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Adds the 139 columns by field name. DataColumnCollection.Add(String) creates String columns,
    ''' so every value in this table is text, whatever type InfoTable uses for the same field.
    ''' Calling this a second time on the same instance throws DuplicateNameException, because New
    ''' has already added every name.
    ''' </summary>
    Public Sub _BuildTable()
        ' This is the same name used as the qualifier in _GetSqlCommand.
        Me.TableName = _TablesName
        'Tb84
        Me.Columns.Add(_ID_TbInputRowHokm_FullItem)
        ' The order of these calls fixes the column ordinals. The first block (ID to RotbeHerfei)
        ' takes ordinals 0 to 11.
        Me.Columns.Add(_ID_TbPrs)
        ' Serial is ordinal 2 here and position 2 in the SQL list as well.
        Me.Columns.Add(_Serial)
        ' DtEjra takes ordinal 3, and EventCode follows at ordinal 4. In the SQL list their
        ' positions are 4 and 3.
        Me.Columns.Add(_DtEjra)
        Me.Columns.Add(_EventCode)
        Me.Columns.Add(_TypeEstekhdam)
        ' Raste is ordinal 6 here and also position 6 in the SQL list, once EventCode and DtEjra
        ' have both been passed.
        Me.Columns.Add(_Raste)
        Me.Columns.Add(_TypeIsargari)
        Me.Columns.Add(_RotbehShoghli)
        Me.Columns.Add(_Tabaghe)
        Me.Columns.Add(_Post)
        Me.Columns.Add(_RotbeHerfei)

        ' The second identity block takes ordinals 12 to 21, so the three 39-field runs start at
        ' ordinal 22. Moving a line here shifts the ordinal of every column after it.
        Me.Columns.Add(_ChildNo)
        Me.Columns.Add(_GradeRotbe)
        Me.Columns.Add(_Rank)
        Me.Columns.Add(_Course)
        ' The modification-time column is ordinal 16 here and position 15 in the SQL list, because
        ' ChildNo has moved.
        Me.Columns.Add(_DtTimeModified_TbInputRowHokm_FullItem)
        Me.Columns.Add(_DtSodor)
        Me.Columns.Add(_NoSodor)
        Me.Columns.Add(_Madrak)
        Me.Columns.Add(_ReshteMadrak)
        ' StatusTaahol is ordinal 21 here and position 21 in the SQL list. From this column to the
        ' end, the two orders agree.
        Me.Columns.Add(_StatusTaahol)

        ' Fi_1 lands at ordinal 22, so Fi_n is at ordinal 21 + n, and Fi_39 is at 60.
        Me.Columns.Add(_Fi_1)
        Me.Columns.Add(_Fi_2)
        Me.Columns.Add(_Fi_3)
        Me.Columns.Add(_Fi_4)
        Me.Columns.Add(_Fi_5)
        Me.Columns.Add(_Fi_6)
        Me.Columns.Add(_Fi_7)
        Me.Columns.Add(_Fi_8)
        Me.Columns.Add(_Fi_9)
        Me.Columns.Add(_Fi_10)
        Me.Columns.Add(_Fi_11)
        Me.Columns.Add(_Fi_12)
        Me.Columns.Add(_Fi_13)
        Me.Columns.Add(_Fi_14)
        Me.Columns.Add(_Fi_15)
        Me.Columns.Add(_Fi_16)
        Me.Columns.Add(_Fi_17)
        Me.Columns.Add(_Fi_18)
        Me.Columns.Add(_Fi_19)
        Me.Columns.Add(_Fi_20)
        Me.Columns.Add(_Fi_21)
        Me.Columns.Add(_Fi_22)
        Me.Columns.Add(_Fi_23)
        Me.Columns.Add(_Fi_24)
        Me.Columns.Add(_Fi_25)
        Me.Columns.Add(_Fi_26)
        Me.Columns.Add(_Fi_27)
        Me.Columns.Add(_Fi_28)
        Me.Columns.Add(_Fi_29)
        Me.Columns.Add(_Fi_30)
        Me.Columns.Add(_Fi_31)
        Me.Columns.Add(_Fi_32)
        Me.Columns.Add(_Fi_33)
        Me.Columns.Add(_Fi_34)
        Me.Columns.Add(_Fi_35)
        Me.Columns.Add(_Fi_36)
        ' Fi_37 is ordinal 58, right after Fi_36, even though its stored code is Col2229.
        Me.Columns.Add(_Fi_37)
        Me.Columns.Add(_Fi_38)
        ' Fi_39 is ordinal 60, the last amount column.
        Me.Columns.Add(_Fi_39)


        ' Score_n is at ordinal 60 + n, which covers ordinals 61 to 99.
        Me.Columns.Add(_Score_1)
        Me.Columns.Add(_Score_2)
        Me.Columns.Add(_Score_3)
        Me.Columns.Add(_Score_4)
        Me.Columns.Add(_Score_5)
        Me.Columns.Add(_Score_6)
        Me.Columns.Add(_Score_7)
        Me.Columns.Add(_Score_8)
        Me.Columns.Add(_Score_9)
        Me.Columns.Add(_Score_10)
        Me.Columns.Add(_Score_11)
        Me.Columns.Add(_Score_12)
        Me.Columns.Add(_Score_13)
        Me.Columns.Add(_Score_14)
        Me.Columns.Add(_Score_15)
        Me.Columns.Add(_Score_16)
        Me.Columns.Add(_Score_17)
        Me.Columns.Add(_Score_18)
        Me.Columns.Add(_Score_19)
        Me.Columns.Add(_Score_20)
        Me.Columns.Add(_Score_21)
        Me.Columns.Add(_Score_22)
        Me.Columns.Add(_Score_23)
        Me.Columns.Add(_Score_24)
        Me.Columns.Add(_Score_25)
        Me.Columns.Add(_Score_26)
        Me.Columns.Add(_Score_27)
        Me.Columns.Add(_Score_28)
        Me.Columns.Add(_Score_29)
        Me.Columns.Add(_Score_30)
        Me.Columns.Add(_Score_31)
        Me.Columns.Add(_Score_32)
        Me.Columns.Add(_Score_33)
        Me.Columns.Add(_Score_34)
        Me.Columns.Add(_Score_35)
        Me.Columns.Add(_Score_36)
        ' Score_37 is ordinal 97, although its code is Col2232.
        Me.Columns.Add(_Score_37)
        Me.Columns.Add(_Score_38)
        Me.Columns.Add(_Score_39)


        ' Code_n is at ordinal 99 + n, which covers ordinals 100 to 138, the last of the 139
        ' columns.
        Me.Columns.Add(_Code_1)
        Me.Columns.Add(_Code_2)
        Me.Columns.Add(_Code_3)
        Me.Columns.Add(_Code_4)
        Me.Columns.Add(_Code_5)
        Me.Columns.Add(_Code_6)
        Me.Columns.Add(_Code_7)
        Me.Columns.Add(_Code_8)
        Me.Columns.Add(_Code_9)
        Me.Columns.Add(_Code_10)
        Me.Columns.Add(_Code_11)
        Me.Columns.Add(_Code_12)
        Me.Columns.Add(_Code_13)
        Me.Columns.Add(_Code_14)
        Me.Columns.Add(_Code_15)
        Me.Columns.Add(_Code_16)
        Me.Columns.Add(_Code_17)
        Me.Columns.Add(_Code_18)
        Me.Columns.Add(_Code_19)
        Me.Columns.Add(_Code_20)
        Me.Columns.Add(_Code_21)
        Me.Columns.Add(_Code_22)
        Me.Columns.Add(_Code_23)
        Me.Columns.Add(_Code_24)
        Me.Columns.Add(_Code_25)
        Me.Columns.Add(_Code_26)
        Me.Columns.Add(_Code_27)
        Me.Columns.Add(_Code_28)
        Me.Columns.Add(_Code_29)
        Me.Columns.Add(_Code_30)
        Me.Columns.Add(_Code_31)
        Me.Columns.Add(_Code_32)
        Me.Columns.Add(_Code_33)
        Me.Columns.Add(_Code_34)
        Me.Columns.Add(_Code_35)
        Me.Columns.Add(_Code_36)
        ' Code_37 is ordinal 136, with the code Col2235.
        Me.Columns.Add(_Code_37)
        Me.Columns.Add(_Code_38)
        ' After this call Columns.Count is 139, and ordinals run from 0 to 138.
        Me.Columns.Add(_Code_39)

    End Sub

    ''' <summary>
    ''' تبديل نام فارسي به نام ستون در پايگاه داده
    ''' </summary>
    ''' <param name="_Var_Str">نام فارسي فيلد</param>
    ''' <remarks></remarks>
    Public Shared Function _GetStringName(ByVal _Var_Str As String) As String
        ' The input and every label are both passed through ClsGlobal._FixFarsi_Hokm before
        ' comparing, so a label matches only when both sides normalize to the same text. The
        ' field-name cases compare the normalized input with raw constants. They match only where
        ' that normalization leaves a Latin field name unchanged. Input must not be Nothing,
        ' because .Trim on Nothing throws NullReferenceException.
        _Var_Str = ClsGlobal._FixFarsi_Hokm(_Var_Str.Trim)
        ' This stays Nothing only on the Case Else path, which returns before the final Trim.
        Dim _Col_Name As String = Nothing
        ' One Select Case handles both directions: a field name gives its Persian label, and a
        ' Persian label gives its field name. Cases are tried in order and the first match wins,
        ' so a field-name case would shadow a label equal to it. Each label case calls
        ' _FixFarsi_Hokm when it is reached. An input matching the last label, "کد سی و نه", costs
        ' 137 label normalizations plus one for the input. An unknown input also runs all 137
        ' before reaching Case Else.
        Select Case _Var_Str
            ' ID_TbInputRowHokm and DtTimeModified_TbInputRowHokm have no label here, so they fall
            ' to Case Else and return Nothing. A column code such as "Col1324" also returns
            ' Nothing, since codes are handled by _AddColumns.
            Case ClsTbInputRowHokm_FullItemData._ID_TbPrs
                ' Forward example: " ID_TbPrs " is trimmed and normalized. If normalization leaves
                ' it as "ID_TbPrs", this case matches, and the result is the normalized form of
                ' "شماره پرسنلی" with outer spaces removed, not necessarily the literal text.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("شماره پرسنلی")
            Case ClsTbInputRowHokm_FullItemData._Serial
                ' The label for Serial is "سریال". Input "Serial" costs two normalizations: one
                ' for the input and one in this body.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("سریال")
            Case ClsTbInputRowHokm_FullItemData._EventCode
                ' EventCode is tested before DtEjra, in the same order as _AddColumns and the SQL
                ' list. The order of field-name cases affects only how many comparisons run, since
                ' no two of the 137 constants are equal.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("نوع حکم")
            Case ClsTbInputRowHokm_FullItemData._DtEjra
                ' The DtEjra label has one space between its words, while the DtSodor label
                ' further down has two. The two date labels differ in more than their last word.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("تاریخ اجرا")
            Case ClsTbInputRowHokm_FullItemData._TypeEstekhdam
                _Col_Name = ClsGlobal._FixFarsi_Hokm("نوع استخدام")
            Case ClsTbInputRowHokm_FullItemData._Raste
                _Col_Name = ClsGlobal._FixFarsi_Hokm("رسته شغلی")
            Case ClsTbInputRowHokm_FullItemData._TypeIsargari
                _Col_Name = ClsGlobal._FixFarsi_Hokm("نوع ایثارگری")
            Case ClsTbInputRowHokm_FullItemData._RotbehShoghli
                _Col_Name = ClsGlobal._FixFarsi_Hokm("رتبه شغلی")
            Case ClsTbInputRowHokm_FullItemData._Tabaghe
                _Col_Name = ClsGlobal._FixFarsi_Hokm("طبقه شغلی")
            Case ClsTbInputRowHokm_FullItemData._Post
                ' Post's label is one word. Whole-string equality means a longer text that merely
                ' contains it does not match.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("پست")
            Case ClsTbInputRowHokm_FullItemData._RotbeHerfei
                ' The RotbeHerfei label begins with the whole RotbehShoghli label "رتبه شغلی". The
                ' Select compares whole strings, so a shared beginning alone does not make one
                ' match the other.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("رتبه شغلی حرفه ای")
            Case ClsTbInputRowHokm_FullItemData._GradeRotbe
                ' GradeRotbe's label "رتبه معلم" and Rank's label share only their first word, so
                ' each maps back to its own field.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("رتبه معلم")
            ' This label writes the yeh in "بندي" with the Arabic letter, unlike the Persian ی
            ' used elsewhere. The reverse case repeats the same literal, so both sides reach the
            ' comparison with the same normalization. Change them together.
            Case ClsTbInputRowHokm_FullItemData._Rank
                _Col_Name = ClsGlobal._FixFarsi_Hokm("رتبه بندي معلمان")
            Case ClsTbInputRowHokm_FullItemData._Course
                ' Course's label is the single word "مقطع". The reverse case uses the same
                ' literal, so the two stay in step.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مقطع")
            ' This label has two spaces between its words, and the reverse case uses the same
            ' literal. An input with a single space matches only if _FixFarsi_Hokm makes both
            ' forms equal. Change the two literals together, or the label will no longer map back
            ' to DtSodor.
            Case ClsTbInputRowHokm_FullItemData._DtSodor
                _Col_Name = ClsGlobal._FixFarsi_Hokm("تاریخ  صدور")
            Case ClsTbInputRowHokm_FullItemData._NoSodor
                ' NoSodor's label is "شماره حکم". The reverse case below returns "NoSodor" for it.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("شماره حکم")
            Case ClsTbInputRowHokm_FullItemData._Madrak
                ' Madrak's label "مدرک تحصیلی" and ReshteMadrak's label "رشته تحصیلی" share their
                ' second word. They map apart because only equal whole strings match.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مدرک تحصیلی")
            Case ClsTbInputRowHokm_FullItemData._ReshteMadrak
                _Col_Name = ClsGlobal._FixFarsi_Hokm("رشته تحصیلی")
            Case ClsTbInputRowHokm_FullItemData._ChildNo
                ' ChildNo is tested after ReshteMadrak, although _BuildTable adds it before
                ' GradeRotbe. Case order changes only how far the search runs, as long as no two
                ' normalized labels coincide; if two did, the earlier case would win.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("تعداد فرزند")
            Case ClsTbInputRowHokm_FullItemData._StatusTaahol
                ' StatusTaahol is the last identity case. It is the 20th forward case, since the
                ' ID and modification-time fields have none.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("وضعیت تاهل")
            ' Each amount label is "مبلغ" plus the index in Persian words; for example, Fi_21 is
            ' "مبلغ بیست و یک". Score uses "امتیاز" and Code uses "کد" in the same way. The
            ' reverse cases below must use identical text for each.
            Case ClsTbInputRowHokm_FullItemData._Fi_1
                ' The result for Fi_1 is the normalized "مبلغ یک" trimmed. Passing that result
                ' back to _GetStringName reaches the reverse case for the same literal and yields
                ' "Fi_1" only if normalizing the text a second time leaves it unchanged.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ یک")
            Case ClsTbInputRowHokm_FullItemData._Fi_2
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ دو")
            Case ClsTbInputRowHokm_FullItemData._Fi_3
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ سه")
            Case ClsTbInputRowHokm_FullItemData._Fi_4
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ چهار")
            Case ClsTbInputRowHokm_FullItemData._Fi_5
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ پنج")
            Case ClsTbInputRowHokm_FullItemData._Fi_6
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ شش")
            Case ClsTbInputRowHokm_FullItemData._Fi_7
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ هفت")
            Case ClsTbInputRowHokm_FullItemData._Fi_8
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ هشت")
            Case ClsTbInputRowHokm_FullItemData._Fi_9
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ نه")
            Case ClsTbInputRowHokm_FullItemData._Fi_10
                ' Fi_10 gives "مبلغ ده". The label depends only on the index, not on the stored
                ' code.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ ده")
            Case ClsTbInputRowHokm_FullItemData._Fi_11
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ یازده")
            Case ClsTbInputRowHokm_FullItemData._Fi_12
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ دوازده")
            Case ClsTbInputRowHokm_FullItemData._Fi_13
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ سیزده")
            Case ClsTbInputRowHokm_FullItemData._Fi_14
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ چهارده")
            Case ClsTbInputRowHokm_FullItemData._Fi_15
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ پانزده")
            Case ClsTbInputRowHokm_FullItemData._Fi_16
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ شانزده")
            Case ClsTbInputRowHokm_FullItemData._Fi_17
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ هفده")
            Case ClsTbInputRowHokm_FullItemData._Fi_18
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ هجده")
            Case ClsTbInputRowHokm_FullItemData._Fi_19
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ نوزده")
            Case ClsTbInputRowHokm_FullItemData._Fi_20
                ' "مبلغ بیست" is the opening part of the labels for Fi_21 to Fi_29. Only whole
                ' texts are compared, so it maps to Fi_20 alone.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ بیست")
            Case ClsTbInputRowHokm_FullItemData._Fi_21
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و یک")
            Case ClsTbInputRowHokm_FullItemData._Fi_22
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و دو")
            Case ClsTbInputRowHokm_FullItemData._Fi_23
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و سه")
            Case ClsTbInputRowHokm_FullItemData._Fi_24
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و چهار")
            Case ClsTbInputRowHokm_FullItemData._Fi_25
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و پنج")
            Case ClsTbInputRowHokm_FullItemData._Fi_26
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و شش")
            Case ClsTbInputRowHokm_FullItemData._Fi_27
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و هفت")
            Case ClsTbInputRowHokm_FullItemData._Fi_28
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و هشت")
            Case ClsTbInputRowHokm_FullItemData._Fi_29
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و نه")
            Case ClsTbInputRowHokm_FullItemData._Fi_30
                ' "مبلغ سی" likewise maps only to Fi_30, not to Fi_31 to Fi_39, whose labels begin
                ' with it.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ سی")
            Case ClsTbInputRowHokm_FullItemData._Fi_31
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ سی و یک")
            Case ClsTbInputRowHokm_FullItemData._Fi_32
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ سی و دو")
            Case ClsTbInputRowHokm_FullItemData._Fi_33
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ سی و سه")
            Case ClsTbInputRowHokm_FullItemData._Fi_34
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ سی و چهار")
            Case ClsTbInputRowHokm_FullItemData._Fi_35
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ سی و پنج")
            Case ClsTbInputRowHokm_FullItemData._Fi_36
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ سی و شش")
            Case ClsTbInputRowHokm_FullItemData._Fi_37
                ' Fi_37's label carries on the word sequence, "مبلغ سی و هفت", even though its
                ' stored code jumps to Col2229.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ سی و هفت")
            Case ClsTbInputRowHokm_FullItemData._Fi_38
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ سی و هشت")
            Case ClsTbInputRowHokm_FullItemData._Fi_39
                ' Fi_39 is the last amount label. Its reverse case is the 59th reverse case: 20
                ' identity labels plus 39 amount labels.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("مبلغ سی و نه")

            ' These are the Score labels, in the same order and wording as the amount labels.
            Case ClsTbInputRowHokm_FullItemData._Score_1
                ' Score_1 returns the normalized "امتیاز یک". The reverse of that label gives
                ' "Score_1", and _AddColumns gives Col1382.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز یک")
            Case ClsTbInputRowHokm_FullItemData._Score_2
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز دو")
            Case ClsTbInputRowHokm_FullItemData._Score_3
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز سه")
            Case ClsTbInputRowHokm_FullItemData._Score_4
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز چهار")
            Case ClsTbInputRowHokm_FullItemData._Score_5
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز پنج")
            Case ClsTbInputRowHokm_FullItemData._Score_6
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز شش")
            Case ClsTbInputRowHokm_FullItemData._Score_7
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز هفت")
            Case ClsTbInputRowHokm_FullItemData._Score_8
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز هشت")
            Case ClsTbInputRowHokm_FullItemData._Score_9
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز نه")
            Case ClsTbInputRowHokm_FullItemData._Score_10
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز ده")
            Case ClsTbInputRowHokm_FullItemData._Score_11
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز یازده")
            Case ClsTbInputRowHokm_FullItemData._Score_12
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز دوازده")
            Case ClsTbInputRowHokm_FullItemData._Score_13
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز سیزده")
            Case ClsTbInputRowHokm_FullItemData._Score_14
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز چهارده")
            Case ClsTbInputRowHokm_FullItemData._Score_15
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز پانزده")
            Case ClsTbInputRowHokm_FullItemData._Score_16
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز شانزده")
            Case ClsTbInputRowHokm_FullItemData._Score_17
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز هفده")
            Case ClsTbInputRowHokm_FullItemData._Score_18
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز هجده")
            Case ClsTbInputRowHokm_FullItemData._Score_19
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز نوزده")
            Case ClsTbInputRowHokm_FullItemData._Score_20
                ' "امتیاز بیست" maps only to Score_20, in the same way as the amount labels.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز بیست")
            Case ClsTbInputRowHokm_FullItemData._Score_21
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و یک")
            Case ClsTbInputRowHokm_FullItemData._Score_22
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و دو")
            Case ClsTbInputRowHokm_FullItemData._Score_23
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و سه")
            Case ClsTbInputRowHokm_FullItemData._Score_24
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و چهار")
            Case ClsTbInputRowHokm_FullItemData._Score_25
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و پنج")
            Case ClsTbInputRowHokm_FullItemData._Score_26
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و شش")
            Case ClsTbInputRowHokm_FullItemData._Score_27
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و هفت")
            Case ClsTbInputRowHokm_FullItemData._Score_28
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و هشت")
            Case ClsTbInputRowHokm_FullItemData._Score_29
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و نه")
            Case ClsTbInputRowHokm_FullItemData._Score_30
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز سی")
            Case ClsTbInputRowHokm_FullItemData._Score_31
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز سی و یک")
            Case ClsTbInputRowHokm_FullItemData._Score_32
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز سی و دو")
            Case ClsTbInputRowHokm_FullItemData._Score_33
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز سی و سه")
            Case ClsTbInputRowHokm_FullItemData._Score_34
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز سی و چهار")
            Case ClsTbInputRowHokm_FullItemData._Score_35
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز سی و پنج")
            Case ClsTbInputRowHokm_FullItemData._Score_36
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز سی و شش")
            Case ClsTbInputRowHokm_FullItemData._Score_37
                ' Score_37's label is "امتیاز سی و هفت". Its code, reached through _AddColumns, is
                ' Col2232.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز سی و هفت")
            Case ClsTbInputRowHokm_FullItemData._Score_38
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز سی و هشت")
            Case ClsTbInputRowHokm_FullItemData._Score_39
                _Col_Name = ClsGlobal._FixFarsi_Hokm("امتیاز سی و نه")


            ' These are the Code labels, in the same order and wording as the amount labels.
            Case ClsTbInputRowHokm_FullItemData._Code_1
                ' Code_1 returns the normalized "کد یک". Reversed, it gives "Code_1", which
                ' _AddColumns maps to Col1418.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد یک")
            Case ClsTbInputRowHokm_FullItemData._Code_2
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد دو")
            Case ClsTbInputRowHokm_FullItemData._Code_3
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد سه")
            Case ClsTbInputRowHokm_FullItemData._Code_4
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد چهار")
            Case ClsTbInputRowHokm_FullItemData._Code_5
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد پنج")
            Case ClsTbInputRowHokm_FullItemData._Code_6
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد شش")
            Case ClsTbInputRowHokm_FullItemData._Code_7
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد هفت")
            Case ClsTbInputRowHokm_FullItemData._Code_8
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد هشت")
            Case ClsTbInputRowHokm_FullItemData._Code_9
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد نه")
            Case ClsTbInputRowHokm_FullItemData._Code_10
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد ده")
            Case ClsTbInputRowHokm_FullItemData._Code_11
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد یازده")
            Case ClsTbInputRowHokm_FullItemData._Code_12
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد دوازده")
            Case ClsTbInputRowHokm_FullItemData._Code_13
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد سیزده")
            Case ClsTbInputRowHokm_FullItemData._Code_14
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد چهارده")
            Case ClsTbInputRowHokm_FullItemData._Code_15
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد پانزده")
            Case ClsTbInputRowHokm_FullItemData._Code_16
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد شانزده")
            Case ClsTbInputRowHokm_FullItemData._Code_17
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد هفده")
            Case ClsTbInputRowHokm_FullItemData._Code_18
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد هجده")
            Case ClsTbInputRowHokm_FullItemData._Code_19
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد نوزده")
            Case ClsTbInputRowHokm_FullItemData._Code_20
                ' "کد بیست" maps only to Code_20. Its code through _AddColumns is Col1437.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد بیست")
            Case ClsTbInputRowHokm_FullItemData._Code_21
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد بیست و یک")
            Case ClsTbInputRowHokm_FullItemData._Code_22
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد بیست و دو")
            Case ClsTbInputRowHokm_FullItemData._Code_23
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد بیست و سه")
            Case ClsTbInputRowHokm_FullItemData._Code_24
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد بیست و چهار")
            Case ClsTbInputRowHokm_FullItemData._Code_25
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد بیست و پنج")
            Case ClsTbInputRowHokm_FullItemData._Code_26
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد بیست و شش")
            Case ClsTbInputRowHokm_FullItemData._Code_27
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد بیست و هفت")
            Case ClsTbInputRowHokm_FullItemData._Code_28
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد بیست و هشت")
            Case ClsTbInputRowHokm_FullItemData._Code_29
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد بیست و نه")
            Case ClsTbInputRowHokm_FullItemData._Code_30
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد سی")
            Case ClsTbInputRowHokm_FullItemData._Code_31
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد سی و یک")
            Case ClsTbInputRowHokm_FullItemData._Code_32
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد سی و دو")
            Case ClsTbInputRowHokm_FullItemData._Code_33
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد سی و سه")
            Case ClsTbInputRowHokm_FullItemData._Code_34
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد سی و چهار")
            Case ClsTbInputRowHokm_FullItemData._Code_35
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد سی و پنج")
            Case ClsTbInputRowHokm_FullItemData._Code_36
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد سی و شش")
            Case ClsTbInputRowHokm_FullItemData._Code_37
                ' Code_37's label is "کد سی و هفت", and its code is Col2235.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد سی و هفت")
            Case ClsTbInputRowHokm_FullItemData._Code_38
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد سی و هشت")
            Case ClsTbInputRowHokm_FullItemData._Code_39
                ' Code_39 is the 137th and last forward case. None of the forward case expressions
                ' call _FixFarsi_Hokm, so a field-name input costs exactly two normalizations
                ' wherever it appears in the list.
                _Col_Name = ClsGlobal._FixFarsi_Hokm("کد سی و نه")

                'اين حالت براي وقتي است که نياز به اثبات ميباشد 
            Case ClsGlobal._FixFarsi_Hokm("شماره پرسنلی")
                ' The reverse direction starts at the case just above: label to field name. Every
                ' label listed in the forward part appears here once, 137 in all. A label added
                ' above without a matching case here maps in one direction only.
                _Col_Name = ClsTbInputRowHokm_FullItemData._ID_TbPrs
            ' Label input is compared with the normalized literals in the forward order. "سریال"
            ' is the second reverse case, so matching it costs two case normalizations plus one
            ' for the input.
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Serial
            Case ClsGlobal._FixFarsi_Hokm("نوع حکم")
                _Col_Name = ClsTbInputRowHokm_FullItemData._EventCode
            ' "تاریخ اجرا" maps back to DtEjra. As a third step, _AddColumns("DtEjra") gives
            ' Col1327.
            Case ClsGlobal._FixFarsi_Hokm("تاریخ اجرا")
                _Col_Name = ClsTbInputRowHokm_FullItemData._DtEjra
            Case ClsGlobal._FixFarsi_Hokm("نوع استخدام")
                _Col_Name = ClsTbInputRowHokm_FullItemData._TypeEstekhdam
            Case ClsGlobal._FixFarsi_Hokm("رسته شغلی")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Raste
            Case ClsGlobal._FixFarsi_Hokm("نوع ایثارگری")
                _Col_Name = ClsTbInputRowHokm_FullItemData._TypeIsargari
            ' "رتبه شغلی" is tested before "رتبه شغلی حرفه ای". Equality is exact, so the longer
            ' label still reaches its own case.
            Case ClsGlobal._FixFarsi_Hokm("رتبه شغلی")
                _Col_Name = ClsTbInputRowHokm_FullItemData._RotbehShoghli
            Case ClsGlobal._FixFarsi_Hokm("طبقه شغلی")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Tabaghe
            ' "پست" maps back to Post. Through _AddColumns it gives Col1334.
            Case ClsGlobal._FixFarsi_Hokm("پست")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Post
            Case ClsGlobal._FixFarsi_Hokm("رتبه شغلی حرفه ای")
                _Col_Name = ClsTbInputRowHokm_FullItemData._RotbeHerfei
            ' "رتبه معلم" maps back to GradeRotbe, and then to Col1337.
            Case ClsGlobal._FixFarsi_Hokm("رتبه معلم")
                _Col_Name = ClsTbInputRowHokm_FullItemData._GradeRotbe
            Case ClsGlobal._FixFarsi_Hokm("رتبه بندي معلمان")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Rank
            Case ClsGlobal._FixFarsi_Hokm("مقطع")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Course
            Case ClsGlobal._FixFarsi_Hokm("تاریخ  صدور")
                _Col_Name = ClsTbInputRowHokm_FullItemData._DtSodor
            ' "شماره حکم" maps back to NoSodor, and then to Col1342.
            Case ClsGlobal._FixFarsi_Hokm("شماره حکم")
                _Col_Name = ClsTbInputRowHokm_FullItemData._NoSodor
            Case ClsGlobal._FixFarsi_Hokm("مدرک تحصیلی")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Madrak
            Case ClsGlobal._FixFarsi_Hokm("رشته تحصیلی")
                _Col_Name = ClsTbInputRowHokm_FullItemData._ReshteMadrak
            ' "تعداد فرزند" maps back to ChildNo, and _AddColumns then gives Col1336.
            Case ClsGlobal._FixFarsi_Hokm("تعداد فرزند")
                _Col_Name = ClsTbInputRowHokm_FullItemData._ChildNo
            ' This is the 20th and last identity reverse case. No label returns ID_TbInputRowHokm
            ' or DtTimeModified_TbInputRowHokm, so those fields can be reached only by field name
            ' or code.
            Case ClsGlobal._FixFarsi_Hokm("وضعیت تاهل")
                _Col_Name = ClsTbInputRowHokm_FullItemData._StatusTaahol

            ' Reverse cases return the field name, not the stored column code. Pass the result to
            ' _AddColumns to get the ColNNNN code.
            Case ClsGlobal._FixFarsi_Hokm("مبلغ یک")
                ' For example, "مبلغ یک" gives "Fi_1", and _AddColumns("Fi_1") then gives
                ' "Col1346".
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_1
            Case ClsGlobal._FixFarsi_Hokm("مبلغ دو")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_2
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_3
            Case ClsGlobal._FixFarsi_Hokm("مبلغ چهار")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_4
            Case ClsGlobal._FixFarsi_Hokm("مبلغ پنج")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_5
            Case ClsGlobal._FixFarsi_Hokm("مبلغ شش")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_6
            Case ClsGlobal._FixFarsi_Hokm("مبلغ هفت")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_7
            Case ClsGlobal._FixFarsi_Hokm("مبلغ هشت")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_8
            Case ClsGlobal._FixFarsi_Hokm("مبلغ نه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_9
            Case ClsGlobal._FixFarsi_Hokm("مبلغ ده")
                ' "مبلغ ده" gives "Fi_10", whose code is Col1355.
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_10
            Case ClsGlobal._FixFarsi_Hokm("مبلغ یازده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_11
            Case ClsGlobal._FixFarsi_Hokm("مبلغ دوازده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_12
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سیزده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_13
            Case ClsGlobal._FixFarsi_Hokm("مبلغ چهارده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_14
            Case ClsGlobal._FixFarsi_Hokm("مبلغ پانزده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_15
            Case ClsGlobal._FixFarsi_Hokm("مبلغ شانزده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_16
            Case ClsGlobal._FixFarsi_Hokm("مبلغ هفده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_17
            Case ClsGlobal._FixFarsi_Hokm("مبلغ هجده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_18
            Case ClsGlobal._FixFarsi_Hokm("مبلغ نوزده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_19
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست")
                ' "مبلغ بیست" gives "Fi_20", whose code is Col1365.
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_20
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و یک")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_21
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و دو")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_22
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و سه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_23
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و چهار")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_24
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و پنج")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_25
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و شش")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_26
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و هفت")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_27
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و هشت")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_28
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و نه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_29
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_30
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و یک")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_31
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و دو")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_32
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و سه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_33
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و چهار")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_34
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و پنج")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_35
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و شش")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_36
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و هفت")
                ' "مبلغ سی و هفت" gives "Fi_37", whose code is Col2229 from the high run.
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_37
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و هشت")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_38
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و نه")
                ' "مبلغ سی و نه" gives "Fi_39", whose code is Col2231.
                _Col_Name = ClsTbInputRowHokm_FullItemData._Fi_39

            Case ClsGlobal._FixFarsi_Hokm("امتیاز یک")
                ' "امتیاز یک" gives "Score_1", whose code is Col1382. It is the 60th reverse case,
                ' so matching it costs 60 case normalizations.
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_1
            Case ClsGlobal._FixFarsi_Hokm("امتیاز دو")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_2
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_3
            Case ClsGlobal._FixFarsi_Hokm("امتیاز چهار")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_4
            Case ClsGlobal._FixFarsi_Hokm("امتیاز پنج")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_5
            Case ClsGlobal._FixFarsi_Hokm("امتیاز شش")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_6
            Case ClsGlobal._FixFarsi_Hokm("امتیاز هفت")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_7
            Case ClsGlobal._FixFarsi_Hokm("امتیاز هشت")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_8
            Case ClsGlobal._FixFarsi_Hokm("امتیاز نه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_9
            Case ClsGlobal._FixFarsi_Hokm("امتیاز ده")
                ' "امتیاز ده" gives "Score_10", whose code is Col1391.
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_10

            Case ClsGlobal._FixFarsi_Hokm("امتیاز یازده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_11
            Case ClsGlobal._FixFarsi_Hokm("امتیاز دوازده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_12
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سیزده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_13
            Case ClsGlobal._FixFarsi_Hokm("امتیاز چهارده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_14
            Case ClsGlobal._FixFarsi_Hokm("امتیاز پانزده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_15
            Case ClsGlobal._FixFarsi_Hokm("امتیاز شانزده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_16
            Case ClsGlobal._FixFarsi_Hokm("امتیاز هفده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_17
            Case ClsGlobal._FixFarsi_Hokm("امتیاز هجده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_18
            Case ClsGlobal._FixFarsi_Hokm("امتیاز نوزده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_19
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_20

            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و یک")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_21
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و دو")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_22
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و سه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_23
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و چهار")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_24
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و پنج")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_25
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و شش")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_26
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و هفت")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_27
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و هشت")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_28
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و نه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_29
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_30

            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و یک")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_31
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و دو")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_32
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و سه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_33
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و چهار")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_34
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و پنج")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_35
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و شش")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_36
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و هفت")
                ' "امتیاز سی و هفت" gives "Score_37", whose code is Col2232.
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_37
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و هشت")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_38
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و نه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Score_39


            Case ClsGlobal._FixFarsi_Hokm("کد یک")
                ' "کد یک" gives "Code_1", whose code is Col1418. It is the 99th reverse case.
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_1
            Case ClsGlobal._FixFarsi_Hokm("کد دو")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_2
            Case ClsGlobal._FixFarsi_Hokm("کد سه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_3
            Case ClsGlobal._FixFarsi_Hokm("کد چهار")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_4
            Case ClsGlobal._FixFarsi_Hokm("کد پنج")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_5
            Case ClsGlobal._FixFarsi_Hokm("کد شش")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_6
            Case ClsGlobal._FixFarsi_Hokm("کد هفت")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_7
            Case ClsGlobal._FixFarsi_Hokm("کد هشت")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_8
            Case ClsGlobal._FixFarsi_Hokm("کد نه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_9
            Case ClsGlobal._FixFarsi_Hokm("کد ده")
                ' "کد ده" gives "Code_10", whose code is Col1427.
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_10

            Case ClsGlobal._FixFarsi_Hokm("کد یازده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_11
            Case ClsGlobal._FixFarsi_Hokm("کد دوازده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_12
            Case ClsGlobal._FixFarsi_Hokm("کد سیزده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_13
            Case ClsGlobal._FixFarsi_Hokm("کد چهارده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_14
            Case ClsGlobal._FixFarsi_Hokm("کد پانزده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_15
            Case ClsGlobal._FixFarsi_Hokm("کد شانزده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_16
            Case ClsGlobal._FixFarsi_Hokm("کد هفده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_17
            Case ClsGlobal._FixFarsi_Hokm("کد هجده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_18
            Case ClsGlobal._FixFarsi_Hokm("کد نوزده")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_19
            Case ClsGlobal._FixFarsi_Hokm("کد بیست")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_20

            Case ClsGlobal._FixFarsi_Hokm("کد بیست و یک")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_21
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و دو")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_22
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و سه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_23
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و چهار")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_24
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و پنج")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_25
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و شش")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_26
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و هفت")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_27
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و هشت")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_28
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و نه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_29
            Case ClsGlobal._FixFarsi_Hokm("کد سی")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_30

            Case ClsGlobal._FixFarsi_Hokm("کد سی و یک")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_31
            Case ClsGlobal._FixFarsi_Hokm("کد سی و دو")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_32
            Case ClsGlobal._FixFarsi_Hokm("کد سی و سه")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_33
            Case ClsGlobal._FixFarsi_Hokm("کد سی و چهار")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_34
            Case ClsGlobal._FixFarsi_Hokm("کد سی و پنج")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_35
            Case ClsGlobal._FixFarsi_Hokm("کد سی و شش")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_36
            Case ClsGlobal._FixFarsi_Hokm("کد سی و هفت")
                ' "کد سی و هفت" gives "Code_37", whose code is Col2235.
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_37
            Case ClsGlobal._FixFarsi_Hokm("کد سی و هشت")
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_38
            Case ClsGlobal._FixFarsi_Hokm("کد سی و نه")
                ' This is the last of 274 cases, 137 forward and 137 reverse, before Case Else.
                _Col_Name = ClsTbInputRowHokm_FullItemData._Code_39
            ' Unknown input returns Nothing directly and skips the final Trim, so the result must
            ' be checked for Nothing before use.
            Case Else
                ' A caller that needs a stored code from a label must chain this function with
                ' _AddColumns and check each result for Nothing, because either step can end in
                ' its Case Else.
                Return Nothing
        End Select
        ' This trims the literal label or field name taken from the matched case.
        Return _Col_Name.Trim
    End Function

    ''' <summary>
    ''' Maps a field name to its stored column code, and a column code back to its field name. The
    ''' 139 field names and 139 ColNNNN codes are disjoint, so the input alone decides the
    ''' direction. Unlike _GetStringName, there is no _FixFarsi_Hokm step. Only surrounding spaces
    ''' are removed, and the rest must equal the constant exactly. Unknown input returns Nothing,
    ''' and Nothing as input throws at Trim.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String
        _Var_Str = _Var_Str.Trim
        ' One Select covers both directions: the 139 field-name cases come first, then the 139
        ' code cases. A code input such as "Col2237" therefore matches on the 278th comparison,
        ' while "ID_TbInputRowHokm" matches on the first.
        Select Case _Var_Str

            ' This direction covers all 139 fields, including the ID and DtTimeModified fields
            ' that _GetStringName has no label for. For example, "ID_TbInputRowHokm" returns
            ' "Col1324".
            Case ClsTbInputRowHokm_FullItemData._ID_TbInputRowHokm_FullItem
                Return ClsTbInputRowHokm_FullItemData._Col_ID_TbInputRowHokm_FullItem
            ' "ID_TbPrs" returns "Col1325".
            Case ClsTbInputRowHokm_FullItemData._ID_TbPrs
                Return ClsTbInputRowHokm_FullItemData._Col_ID_TbPrs
            Case ClsTbInputRowHokm_FullItemData._Serial
                Return ClsTbInputRowHokm_FullItemData._Col_Serial
            Case ClsTbInputRowHokm_FullItemData._EventCode
                ' EventCode is tested before DtEjra, as in the SQL list, but its code Col1328 is
                ' one above DtEjra's Col1327.
                Return ClsTbInputRowHokm_FullItemData._Col_EventCode
            Case ClsTbInputRowHokm_FullItemData._DtEjra
                ' "DtEjra" returns "Col1327".
                Return ClsTbInputRowHokm_FullItemData._Col_DtEjra
            Case ClsTbInputRowHokm_FullItemData._TypeEstekhdam
                Return ClsTbInputRowHokm_FullItemData._Col_TypeEstekhdam
            Case ClsTbInputRowHokm_FullItemData._Raste
                Return ClsTbInputRowHokm_FullItemData._Col_Raste
            Case ClsTbInputRowHokm_FullItemData._TypeIsargari
                Return ClsTbInputRowHokm_FullItemData._Col_TypeIsargari
            Case ClsTbInputRowHokm_FullItemData._RotbehShoghli
                Return ClsTbInputRowHokm_FullItemData._Col_RotbehShoghli
            Case ClsTbInputRowHokm_FullItemData._Tabaghe
                Return ClsTbInputRowHokm_FullItemData._Col_Tabaghe
            Case ClsTbInputRowHokm_FullItemData._Post
                Return ClsTbInputRowHokm_FullItemData._Col_Post
            Case ClsTbInputRowHokm_FullItemData._RotbeHerfei
                ' "RotbeHerfei" returns "Col1335", the last code of the first block.
                Return ClsTbInputRowHokm_FullItemData._Col_RotbeHerfei

            Case ClsTbInputRowHokm_FullItemData._GradeRotbe
                ' "GradeRotbe" returns "Col1337". "Rank" just below returns "Col1338".
                Return ClsTbInputRowHokm_FullItemData._Col_GradeRotbe
            Case ClsTbInputRowHokm_FullItemData._Rank
                Return ClsTbInputRowHokm_FullItemData._Col_Rank
            Case ClsTbInputRowHokm_FullItemData._Course
                Return ClsTbInputRowHokm_FullItemData._Col_Course
            Case ClsTbInputRowHokm_FullItemData._DtTimeModified_TbInputRowHokm_FullItem
                ' The input here must be the constant's value, "DtTimeModified_TbInputRowHokm".
                ' The longer member name, with _FullItem, is not matched as text.
                Return ClsTbInputRowHokm_FullItemData._Col_DtTimeModified_TbInputRowHokm_FullItem
            Case ClsTbInputRowHokm_FullItemData._DtSodor
                Return ClsTbInputRowHokm_FullItemData._Col_DtSodor
            Case ClsTbInputRowHokm_FullItemData._NoSodor
                Return ClsTbInputRowHokm_FullItemData._Col_NoSodor
            Case ClsTbInputRowHokm_FullItemData._Madrak
                Return ClsTbInputRowHokm_FullItemData._Col_Madrak
            Case ClsTbInputRowHokm_FullItemData._ReshteMadrak
                ' "ReshteMadrak" returns "Col1344".
                Return ClsTbInputRowHokm_FullItemData._Col_ReshteMadrak

            Case ClsTbInputRowHokm_FullItemData._ChildNo
                ' "ChildNo" returns "Col1336", a code from the middle of the identity block,
                ' although this case is tested near its end.
                Return ClsTbInputRowHokm_FullItemData._Col_ChildNo
            Case ClsTbInputRowHokm_FullItemData._StatusTaahol
                ' "StatusTaahol" returns "Col1345".
                Return ClsTbInputRowHokm_FullItemData._Col_StatusTaahol

            ' For example, "Fi_37" returns "Col2229", not the "Col1382" that the first 36 Fi codes
            ' would suggest.
            Case ClsTbInputRowHokm_FullItemData._Fi_1
                ' "Fi_1" returns "Col1346".
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_1
            Case ClsTbInputRowHokm_FullItemData._Fi_2
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_2
            Case ClsTbInputRowHokm_FullItemData._Fi_3
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_3
            Case ClsTbInputRowHokm_FullItemData._Fi_4
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_4
            Case ClsTbInputRowHokm_FullItemData._Fi_5
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_5
            Case ClsTbInputRowHokm_FullItemData._Fi_6
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_6
            Case ClsTbInputRowHokm_FullItemData._Fi_7
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_7
            Case ClsTbInputRowHokm_FullItemData._Fi_8
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_8
            Case ClsTbInputRowHokm_FullItemData._Fi_9
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_9
            Case ClsTbInputRowHokm_FullItemData._Fi_10
                ' "Fi_10" returns "Col1355", which is 1345 + 10.
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_10
            Case ClsTbInputRowHokm_FullItemData._Fi_11
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_11
            Case ClsTbInputRowHokm_FullItemData._Fi_12
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_12
            Case ClsTbInputRowHokm_FullItemData._Fi_13
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_13
            Case ClsTbInputRowHokm_FullItemData._Fi_14
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_14
            Case ClsTbInputRowHokm_FullItemData._Fi_15
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_15
            Case ClsTbInputRowHokm_FullItemData._Fi_16
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_16
            Case ClsTbInputRowHokm_FullItemData._Fi_17
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_17
            Case ClsTbInputRowHokm_FullItemData._Fi_18
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_18
            Case ClsTbInputRowHokm_FullItemData._Fi_19
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_19
            Case ClsTbInputRowHokm_FullItemData._Fi_20
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_20
            Case ClsTbInputRowHokm_FullItemData._Fi_21
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_21
            Case ClsTbInputRowHokm_FullItemData._Fi_22
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_22
            Case ClsTbInputRowHokm_FullItemData._Fi_23
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_23
            Case ClsTbInputRowHokm_FullItemData._Fi_24
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_24
            Case ClsTbInputRowHokm_FullItemData._Fi_25
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_25
            Case ClsTbInputRowHokm_FullItemData._Fi_26
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_26
            Case ClsTbInputRowHokm_FullItemData._Fi_27
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_27
            Case ClsTbInputRowHokm_FullItemData._Fi_28
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_28
            Case ClsTbInputRowHokm_FullItemData._Fi_29
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_29
            Case ClsTbInputRowHokm_FullItemData._Fi_30
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_30
            Case ClsTbInputRowHokm_FullItemData._Fi_31
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_31
            Case ClsTbInputRowHokm_FullItemData._Fi_32
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_32
            Case ClsTbInputRowHokm_FullItemData._Fi_33
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_33
            Case ClsTbInputRowHokm_FullItemData._Fi_34
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_34
            Case ClsTbInputRowHokm_FullItemData._Fi_35
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_35
            Case ClsTbInputRowHokm_FullItemData._Fi_36
                ' "Fi_36" returns "Col1381", the last low amount code.
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_36
            Case ClsTbInputRowHokm_FullItemData._Fi_37
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_37
            Case ClsTbInputRowHokm_FullItemData._Fi_38
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_38
            Case ClsTbInputRowHokm_FullItemData._Fi_39
                Return ClsTbInputRowHokm_FullItemData._Col_Fi_39

            Case ClsTbInputRowHokm_FullItemData._Score_1
                ' "Score_1" returns "Col1382".
                Return ClsTbInputRowHokm_FullItemData._Col_Score_1
            Case ClsTbInputRowHokm_FullItemData._Score_2
                Return ClsTbInputRowHokm_FullItemData._Col_Score_2
            Case ClsTbInputRowHokm_FullItemData._Score_3
                Return ClsTbInputRowHokm_FullItemData._Col_Score_3
            Case ClsTbInputRowHokm_FullItemData._Score_4
                Return ClsTbInputRowHokm_FullItemData._Col_Score_4
            Case ClsTbInputRowHokm_FullItemData._Score_5
                Return ClsTbInputRowHokm_FullItemData._Col_Score_5
            Case ClsTbInputRowHokm_FullItemData._Score_6
                Return ClsTbInputRowHokm_FullItemData._Col_Score_6
            Case ClsTbInputRowHokm_FullItemData._Score_7
                Return ClsTbInputRowHokm_FullItemData._Col_Score_7
            Case ClsTbInputRowHokm_FullItemData._Score_8
                Return ClsTbInputRowHokm_FullItemData._Col_Score_8
            Case ClsTbInputRowHokm_FullItemData._Score_9
                Return ClsTbInputRowHokm_FullItemData._Col_Score_9
            Case ClsTbInputRowHokm_FullItemData._Score_10
                Return ClsTbInputRowHokm_FullItemData._Col_Score_10
            Case ClsTbInputRowHokm_FullItemData._Score_11
                Return ClsTbInputRowHokm_FullItemData._Col_Score_11
            Case ClsTbInputRowHokm_FullItemData._Score_12
                Return ClsTbInputRowHokm_FullItemData._Col_Score_12
            Case ClsTbInputRowHokm_FullItemData._Score_13
                Return ClsTbInputRowHokm_FullItemData._Col_Score_13
            Case ClsTbInputRowHokm_FullItemData._Score_14
                Return ClsTbInputRowHokm_FullItemData._Col_Score_14
            Case ClsTbInputRowHokm_FullItemData._Score_15
                Return ClsTbInputRowHokm_FullItemData._Col_Score_15
            Case ClsTbInputRowHokm_FullItemData._Score_16
                Return ClsTbInputRowHokm_FullItemData._Col_Score_16
            Case ClsTbInputRowHokm_FullItemData._Score_17
                Return ClsTbInputRowHokm_FullItemData._Col_Score_17
            Case ClsTbInputRowHokm_FullItemData._Score_18
                Return ClsTbInputRowHokm_FullItemData._Col_Score_18
            Case ClsTbInputRowHokm_FullItemData._Score_19
                Return ClsTbInputRowHokm_FullItemData._Col_Score_19
            Case ClsTbInputRowHokm_FullItemData._Score_20
                Return ClsTbInputRowHokm_FullItemData._Col_Score_20
            Case ClsTbInputRowHokm_FullItemData._Score_21
                Return ClsTbInputRowHokm_FullItemData._Col_Score_21
            Case ClsTbInputRowHokm_FullItemData._Score_22
                Return ClsTbInputRowHokm_FullItemData._Col_Score_22
            Case ClsTbInputRowHokm_FullItemData._Score_23
                Return ClsTbInputRowHokm_FullItemData._Col_Score_23
            Case ClsTbInputRowHokm_FullItemData._Score_24
                Return ClsTbInputRowHokm_FullItemData._Col_Score_24
            Case ClsTbInputRowHokm_FullItemData._Score_25
                Return ClsTbInputRowHokm_FullItemData._Col_Score_25
            Case ClsTbInputRowHokm_FullItemData._Score_26
                Return ClsTbInputRowHokm_FullItemData._Col_Score_26
            Case ClsTbInputRowHokm_FullItemData._Score_27
                Return ClsTbInputRowHokm_FullItemData._Col_Score_27
            Case ClsTbInputRowHokm_FullItemData._Score_28
                Return ClsTbInputRowHokm_FullItemData._Col_Score_28
            Case ClsTbInputRowHokm_FullItemData._Score_29
                Return ClsTbInputRowHokm_FullItemData._Col_Score_29
            Case ClsTbInputRowHokm_FullItemData._Score_30
                Return ClsTbInputRowHokm_FullItemData._Col_Score_30
            Case ClsTbInputRowHokm_FullItemData._Score_31
                Return ClsTbInputRowHokm_FullItemData._Col_Score_31
            Case ClsTbInputRowHokm_FullItemData._Score_32
                Return ClsTbInputRowHokm_FullItemData._Col_Score_32
            Case ClsTbInputRowHokm_FullItemData._Score_33
                Return ClsTbInputRowHokm_FullItemData._Col_Score_33
            Case ClsTbInputRowHokm_FullItemData._Score_34
                Return ClsTbInputRowHokm_FullItemData._Col_Score_34
            Case ClsTbInputRowHokm_FullItemData._Score_35
                Return ClsTbInputRowHokm_FullItemData._Col_Score_35
            Case ClsTbInputRowHokm_FullItemData._Score_36
                ' "Score_36" returns "Col1417".
                Return ClsTbInputRowHokm_FullItemData._Col_Score_36
            Case ClsTbInputRowHokm_FullItemData._Score_37
                ' "Score_37" returns "Col2232", from the high run.
                Return ClsTbInputRowHokm_FullItemData._Col_Score_37
            Case ClsTbInputRowHokm_FullItemData._Score_38
                Return ClsTbInputRowHokm_FullItemData._Col_Score_38
            Case ClsTbInputRowHokm_FullItemData._Score_39
                Return ClsTbInputRowHokm_FullItemData._Col_Score_39

            Case ClsTbInputRowHokm_FullItemData._Code_1
                ' "Code_1" returns "Col1418".
                Return ClsTbInputRowHokm_FullItemData._Col_Code_1
            Case ClsTbInputRowHokm_FullItemData._Code_2
                Return ClsTbInputRowHokm_FullItemData._Col_Code_2
            Case ClsTbInputRowHokm_FullItemData._Code_3
                Return ClsTbInputRowHokm_FullItemData._Col_Code_3
            Case ClsTbInputRowHokm_FullItemData._Code_4
                Return ClsTbInputRowHokm_FullItemData._Col_Code_4
            Case ClsTbInputRowHokm_FullItemData._Code_5
                Return ClsTbInputRowHokm_FullItemData._Col_Code_5
            Case ClsTbInputRowHokm_FullItemData._Code_6
                Return ClsTbInputRowHokm_FullItemData._Col_Code_6
            Case ClsTbInputRowHokm_FullItemData._Code_7
                Return ClsTbInputRowHokm_FullItemData._Col_Code_7
            Case ClsTbInputRowHokm_FullItemData._Code_8
                Return ClsTbInputRowHokm_FullItemData._Col_Code_8
            Case ClsTbInputRowHokm_FullItemData._Code_9
                Return ClsTbInputRowHokm_FullItemData._Col_Code_9
            Case ClsTbInputRowHokm_FullItemData._Code_10
                Return ClsTbInputRowHokm_FullItemData._Col_Code_10
            Case ClsTbInputRowHokm_FullItemData._Code_11
                Return ClsTbInputRowHokm_FullItemData._Col_Code_11
            Case ClsTbInputRowHokm_FullItemData._Code_12
                Return ClsTbInputRowHokm_FullItemData._Col_Code_12
            Case ClsTbInputRowHokm_FullItemData._Code_13
                Return ClsTbInputRowHokm_FullItemData._Col_Code_13
            Case ClsTbInputRowHokm_FullItemData._Code_14
                Return ClsTbInputRowHokm_FullItemData._Col_Code_14
            Case ClsTbInputRowHokm_FullItemData._Code_15
                Return ClsTbInputRowHokm_FullItemData._Col_Code_15
            Case ClsTbInputRowHokm_FullItemData._Code_16
                Return ClsTbInputRowHokm_FullItemData._Col_Code_16
            Case ClsTbInputRowHokm_FullItemData._Code_17
                Return ClsTbInputRowHokm_FullItemData._Col_Code_17
            Case ClsTbInputRowHokm_FullItemData._Code_18
                Return ClsTbInputRowHokm_FullItemData._Col_Code_18
            Case ClsTbInputRowHokm_FullItemData._Code_19
                Return ClsTbInputRowHokm_FullItemData._Col_Code_19
            Case ClsTbInputRowHokm_FullItemData._Code_20
                Return ClsTbInputRowHokm_FullItemData._Col_Code_20
            Case ClsTbInputRowHokm_FullItemData._Code_21
                Return ClsTbInputRowHokm_FullItemData._Col_Code_21
            Case ClsTbInputRowHokm_FullItemData._Code_22
                Return ClsTbInputRowHokm_FullItemData._Col_Code_22
            Case ClsTbInputRowHokm_FullItemData._Code_23
                Return ClsTbInputRowHokm_FullItemData._Col_Code_23
            Case ClsTbInputRowHokm_FullItemData._Code_24
                Return ClsTbInputRowHokm_FullItemData._Col_Code_24
            Case ClsTbInputRowHokm_FullItemData._Code_25
                Return ClsTbInputRowHokm_FullItemData._Col_Code_25
            Case ClsTbInputRowHokm_FullItemData._Code_26
                Return ClsTbInputRowHokm_FullItemData._Col_Code_26
            Case ClsTbInputRowHokm_FullItemData._Code_27
                Return ClsTbInputRowHokm_FullItemData._Col_Code_27
            Case ClsTbInputRowHokm_FullItemData._Code_28
                Return ClsTbInputRowHokm_FullItemData._Col_Code_28
            Case ClsTbInputRowHokm_FullItemData._Code_29
                Return ClsTbInputRowHokm_FullItemData._Col_Code_29
            Case ClsTbInputRowHokm_FullItemData._Code_30
                Return ClsTbInputRowHokm_FullItemData._Col_Code_30
            Case ClsTbInputRowHokm_FullItemData._Code_31
                Return ClsTbInputRowHokm_FullItemData._Col_Code_31
            Case ClsTbInputRowHokm_FullItemData._Code_32
                Return ClsTbInputRowHokm_FullItemData._Col_Code_32
            Case ClsTbInputRowHokm_FullItemData._Code_33
                Return ClsTbInputRowHokm_FullItemData._Col_Code_33
            Case ClsTbInputRowHokm_FullItemData._Code_34
                Return ClsTbInputRowHokm_FullItemData._Col_Code_34
            Case ClsTbInputRowHokm_FullItemData._Code_35
                Return ClsTbInputRowHokm_FullItemData._Col_Code_35
            Case ClsTbInputRowHokm_FullItemData._Code_36
                ' "Code_36" returns "Col1453", the top of the low run.
                Return ClsTbInputRowHokm_FullItemData._Col_Code_36
            Case ClsTbInputRowHokm_FullItemData._Code_37
                ' "Code_37" returns "Col2235".
                Return ClsTbInputRowHokm_FullItemData._Col_Code_37
            Case ClsTbInputRowHokm_FullItemData._Code_38
                Return ClsTbInputRowHokm_FullItemData._Col_Code_38
            Case ClsTbInputRowHokm_FullItemData._Code_39
                ' "Code_39" returns "Col2237". This is the last field-name case; from here on,
                ' inputs are compared with codes.
                Return ClsTbInputRowHokm_FullItemData._Col_Code_39

            ' Reverse direction: codes back to field names. For example, "Col2229" returns "Fi_37"
            ' and "Col1382" returns "Score_1".
            Case ClsTbInputRowHokm_FullItemData._Col_ID_TbInputRowHokm_FullItem
                ' Every field-name case has a matching code case here. _AddColumns(_AddColumns(f))
                ' therefore returns f for each of the 139 field names, and the same holds when
                ' starting from any of the 139 codes.
                Return ClsTbInputRowHokm_FullItemData._ID_TbInputRowHokm_FullItem
            Case ClsTbInputRowHokm_FullItemData._Col_ID_TbPrs
                Return ClsTbInputRowHokm_FullItemData._ID_TbPrs
            Case ClsTbInputRowHokm_FullItemData._Col_Serial
                Return ClsTbInputRowHokm_FullItemData._Serial
            Case ClsTbInputRowHokm_FullItemData._Col_EventCode
                Return ClsTbInputRowHokm_FullItemData._EventCode
            ' "Col1327" returns "DtEjra".
            Case ClsTbInputRowHokm_FullItemData._Col_DtEjra
                Return ClsTbInputRowHokm_FullItemData._DtEjra
            Case ClsTbInputRowHokm_FullItemData._Col_TypeEstekhdam
                Return ClsTbInputRowHokm_FullItemData._TypeEstekhdam
            Case ClsTbInputRowHokm_FullItemData._Col_Raste
                Return ClsTbInputRowHokm_FullItemData._Raste
            Case ClsTbInputRowHokm_FullItemData._Col_TypeIsargari
                Return ClsTbInputRowHokm_FullItemData._TypeIsargari
            Case ClsTbInputRowHokm_FullItemData._Col_RotbehShoghli
                Return ClsTbInputRowHokm_FullItemData._RotbehShoghli
            Case ClsTbInputRowHokm_FullItemData._Col_Tabaghe
                Return ClsTbInputRowHokm_FullItemData._Tabaghe
            Case ClsTbInputRowHokm_FullItemData._Col_Post
                Return ClsTbInputRowHokm_FullItemData._Post
            Case ClsTbInputRowHokm_FullItemData._Col_RotbeHerfei
                Return ClsTbInputRowHokm_FullItemData._RotbeHerfei

            Case ClsTbInputRowHokm_FullItemData._Col_GradeRotbe
                ' "Col1337" returns "GradeRotbe".
                Return ClsTbInputRowHokm_FullItemData._GradeRotbe
            Case ClsTbInputRowHokm_FullItemData._Col_Rank
                Return ClsTbInputRowHokm_FullItemData._Rank
            Case ClsTbInputRowHokm_FullItemData._Col_Course
                Return ClsTbInputRowHokm_FullItemData._Course
            Case ClsTbInputRowHokm_FullItemData._Col_DtTimeModified_TbInputRowHokm_FullItem
                ' "Col1340" returns "DtTimeModified_TbInputRowHokm", the constant's value, not its
                ' longer member name.
                Return ClsTbInputRowHokm_FullItemData._DtTimeModified_TbInputRowHokm_FullItem
            Case ClsTbInputRowHokm_FullItemData._Col_DtSodor
                Return ClsTbInputRowHokm_FullItemData._DtSodor
            Case ClsTbInputRowHokm_FullItemData._Col_NoSodor
                Return ClsTbInputRowHokm_FullItemData._NoSodor
            Case ClsTbInputRowHokm_FullItemData._Col_Madrak
                Return ClsTbInputRowHokm_FullItemData._Madrak
            Case ClsTbInputRowHokm_FullItemData._Col_ReshteMadrak
                Return ClsTbInputRowHokm_FullItemData._ReshteMadrak

            Case ClsTbInputRowHokm_FullItemData._Col_ChildNo
                ' "Col1336" returns "ChildNo".
                Return ClsTbInputRowHokm_FullItemData._ChildNo
            Case ClsTbInputRowHokm_FullItemData._Col_StatusTaahol
                Return ClsTbInputRowHokm_FullItemData._StatusTaahol


            Case ClsTbInputRowHokm_FullItemData._Col_Fi_1
                ' "Col1346" returns "Fi_1".
                Return ClsTbInputRowHokm_FullItemData._Fi_1
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_2
                Return ClsTbInputRowHokm_FullItemData._Fi_2
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_3
                Return ClsTbInputRowHokm_FullItemData._Fi_3
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_4
                Return ClsTbInputRowHokm_FullItemData._Fi_4
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_5
                Return ClsTbInputRowHokm_FullItemData._Fi_5
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_6
                Return ClsTbInputRowHokm_FullItemData._Fi_6
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_7
                Return ClsTbInputRowHokm_FullItemData._Fi_7
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_8
                Return ClsTbInputRowHokm_FullItemData._Fi_8
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_9
                Return ClsTbInputRowHokm_FullItemData._Fi_9
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_10
                Return ClsTbInputRowHokm_FullItemData._Fi_10
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_11
                Return ClsTbInputRowHokm_FullItemData._Fi_11
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_12
                Return ClsTbInputRowHokm_FullItemData._Fi_12
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_13
                Return ClsTbInputRowHokm_FullItemData._Fi_13
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_14
                Return ClsTbInputRowHokm_FullItemData._Fi_14
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_15
                Return ClsTbInputRowHokm_FullItemData._Fi_15
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_16
                Return ClsTbInputRowHokm_FullItemData._Fi_16
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_17
                Return ClsTbInputRowHokm_FullItemData._Fi_17
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_18
                Return ClsTbInputRowHokm_FullItemData._Fi_18
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_19
                Return ClsTbInputRowHokm_FullItemData._Fi_19
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_20
                Return ClsTbInputRowHokm_FullItemData._Fi_20
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_21
                Return ClsTbInputRowHokm_FullItemData._Fi_21
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_22
                Return ClsTbInputRowHokm_FullItemData._Fi_22
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_23
                Return ClsTbInputRowHokm_FullItemData._Fi_23
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_24
                Return ClsTbInputRowHokm_FullItemData._Fi_24
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_25
                Return ClsTbInputRowHokm_FullItemData._Fi_25
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_26
                Return ClsTbInputRowHokm_FullItemData._Fi_26
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_27
                Return ClsTbInputRowHokm_FullItemData._Fi_27
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_28
                Return ClsTbInputRowHokm_FullItemData._Fi_28
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_29
                Return ClsTbInputRowHokm_FullItemData._Fi_29
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_30
                Return ClsTbInputRowHokm_FullItemData._Fi_30
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_31
                Return ClsTbInputRowHokm_FullItemData._Fi_31
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_32
                Return ClsTbInputRowHokm_FullItemData._Fi_32
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_33
                Return ClsTbInputRowHokm_FullItemData._Fi_33
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_34
                Return ClsTbInputRowHokm_FullItemData._Fi_34
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_35
                Return ClsTbInputRowHokm_FullItemData._Fi_35
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_36
                ' "Col1381" returns "Fi_36".
                Return ClsTbInputRowHokm_FullItemData._Fi_36
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_37
                ' "Col2229" returns "Fi_37".
                Return ClsTbInputRowHokm_FullItemData._Fi_37
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_38
                Return ClsTbInputRowHokm_FullItemData._Fi_38
            Case ClsTbInputRowHokm_FullItemData._Col_Fi_39
                Return ClsTbInputRowHokm_FullItemData._Fi_39

            Case ClsTbInputRowHokm_FullItemData._Col_Score_1
                ' "Col1382" returns "Score_1".
                Return ClsTbInputRowHokm_FullItemData._Score_1
            Case ClsTbInputRowHokm_FullItemData._Col_Score_2
                Return ClsTbInputRowHokm_FullItemData._Score_2
            Case ClsTbInputRowHokm_FullItemData._Col_Score_3
                Return ClsTbInputRowHokm_FullItemData._Score_3
            Case ClsTbInputRowHokm_FullItemData._Col_Score_4
                Return ClsTbInputRowHokm_FullItemData._Score_4
            Case ClsTbInputRowHokm_FullItemData._Col_Score_5
                Return ClsTbInputRowHokm_FullItemData._Score_5
            Case ClsTbInputRowHokm_FullItemData._Col_Score_6
                Return ClsTbInputRowHokm_FullItemData._Score_6
            Case ClsTbInputRowHokm_FullItemData._Col_Score_7
                Return ClsTbInputRowHokm_FullItemData._Score_7
            Case ClsTbInputRowHokm_FullItemData._Col_Score_8
                Return ClsTbInputRowHokm_FullItemData._Score_8
            Case ClsTbInputRowHokm_FullItemData._Col_Score_9
                Return ClsTbInputRowHokm_FullItemData._Score_9
            Case ClsTbInputRowHokm_FullItemData._Col_Score_10
                Return ClsTbInputRowHokm_FullItemData._Score_10
            Case ClsTbInputRowHokm_FullItemData._Col_Score_11
                Return ClsTbInputRowHokm_FullItemData._Score_11
            Case ClsTbInputRowHokm_FullItemData._Col_Score_12
                Return ClsTbInputRowHokm_FullItemData._Score_12
            Case ClsTbInputRowHokm_FullItemData._Col_Score_13
                Return ClsTbInputRowHokm_FullItemData._Score_13
            Case ClsTbInputRowHokm_FullItemData._Col_Score_14
                Return ClsTbInputRowHokm_FullItemData._Score_14
            Case ClsTbInputRowHokm_FullItemData._Col_Score_15
                Return ClsTbInputRowHokm_FullItemData._Score_15
            Case ClsTbInputRowHokm_FullItemData._Col_Score_16
                Return ClsTbInputRowHokm_FullItemData._Score_16
            Case ClsTbInputRowHokm_FullItemData._Col_Score_17
                Return ClsTbInputRowHokm_FullItemData._Score_17
            Case ClsTbInputRowHokm_FullItemData._Col_Score_18
                Return ClsTbInputRowHokm_FullItemData._Score_18
            Case ClsTbInputRowHokm_FullItemData._Col_Score_19
                Return ClsTbInputRowHokm_FullItemData._Score_19
            Case ClsTbInputRowHokm_FullItemData._Col_Score_20
                Return ClsTbInputRowHokm_FullItemData._Score_20
            Case ClsTbInputRowHokm_FullItemData._Col_Score_21
                Return ClsTbInputRowHokm_FullItemData._Score_21
            Case ClsTbInputRowHokm_FullItemData._Col_Score_22
                Return ClsTbInputRowHokm_FullItemData._Score_22
            Case ClsTbInputRowHokm_FullItemData._Col_Score_23
                Return ClsTbInputRowHokm_FullItemData._Score_23
            Case ClsTbInputRowHokm_FullItemData._Col_Score_24
                Return ClsTbInputRowHokm_FullItemData._Score_24
            Case ClsTbInputRowHokm_FullItemData._Col_Score_25
                Return ClsTbInputRowHokm_FullItemData._Score_25
            Case ClsTbInputRowHokm_FullItemData._Col_Score_26
                Return ClsTbInputRowHokm_FullItemData._Score_26
            Case ClsTbInputRowHokm_FullItemData._Col_Score_27
                Return ClsTbInputRowHokm_FullItemData._Score_27
            Case ClsTbInputRowHokm_FullItemData._Col_Score_28
                Return ClsTbInputRowHokm_FullItemData._Score_28
            Case ClsTbInputRowHokm_FullItemData._Col_Score_29
                Return ClsTbInputRowHokm_FullItemData._Score_29
            Case ClsTbInputRowHokm_FullItemData._Col_Score_30
                Return ClsTbInputRowHokm_FullItemData._Score_30
            Case ClsTbInputRowHokm_FullItemData._Col_Score_31
                Return ClsTbInputRowHokm_FullItemData._Score_31
            Case ClsTbInputRowHokm_FullItemData._Col_Score_32
                Return ClsTbInputRowHokm_FullItemData._Score_32
            Case ClsTbInputRowHokm_FullItemData._Col_Score_33
                Return ClsTbInputRowHokm_FullItemData._Score_33
            Case ClsTbInputRowHokm_FullItemData._Col_Score_34
                Return ClsTbInputRowHokm_FullItemData._Score_34
            Case ClsTbInputRowHokm_FullItemData._Col_Score_35
                Return ClsTbInputRowHokm_FullItemData._Score_35
            Case ClsTbInputRowHokm_FullItemData._Col_Score_36
                Return ClsTbInputRowHokm_FullItemData._Score_36
            Case ClsTbInputRowHokm_FullItemData._Col_Score_37
                ' "Col2232" returns "Score_37".
                Return ClsTbInputRowHokm_FullItemData._Score_37
            Case ClsTbInputRowHokm_FullItemData._Col_Score_38
                Return ClsTbInputRowHokm_FullItemData._Score_38
            Case ClsTbInputRowHokm_FullItemData._Col_Score_39
                Return ClsTbInputRowHokm_FullItemData._Score_39

            Case ClsTbInputRowHokm_FullItemData._Col_Code_1
                ' "Col1418" returns "Code_1".
                Return ClsTbInputRowHokm_FullItemData._Code_1
            Case ClsTbInputRowHokm_FullItemData._Col_Code_2
                Return ClsTbInputRowHokm_FullItemData._Code_2
            Case ClsTbInputRowHokm_FullItemData._Col_Code_3
                Return ClsTbInputRowHokm_FullItemData._Code_3
            Case ClsTbInputRowHokm_FullItemData._Col_Code_4
                Return ClsTbInputRowHokm_FullItemData._Code_4
            Case ClsTbInputRowHokm_FullItemData._Col_Code_5
                Return ClsTbInputRowHokm_FullItemData._Code_5
            Case ClsTbInputRowHokm_FullItemData._Col_Code_6
                Return ClsTbInputRowHokm_FullItemData._Code_6
            Case ClsTbInputRowHokm_FullItemData._Col_Code_7
                Return ClsTbInputRowHokm_FullItemData._Code_7
            Case ClsTbInputRowHokm_FullItemData._Col_Code_8
                Return ClsTbInputRowHokm_FullItemData._Code_8
            Case ClsTbInputRowHokm_FullItemData._Col_Code_9
                Return ClsTbInputRowHokm_FullItemData._Code_9
            Case ClsTbInputRowHokm_FullItemData._Col_Code_10
                Return ClsTbInputRowHokm_FullItemData._Code_10
            Case ClsTbInputRowHokm_FullItemData._Col_Code_11
                Return ClsTbInputRowHokm_FullItemData._Code_11
            Case ClsTbInputRowHokm_FullItemData._Col_Code_12
                Return ClsTbInputRowHokm_FullItemData._Code_12
            Case ClsTbInputRowHokm_FullItemData._Col_Code_13
                Return ClsTbInputRowHokm_FullItemData._Code_13
            Case ClsTbInputRowHokm_FullItemData._Col_Code_14
                Return ClsTbInputRowHokm_FullItemData._Code_14
            Case ClsTbInputRowHokm_FullItemData._Col_Code_15
                Return ClsTbInputRowHokm_FullItemData._Code_15
            Case ClsTbInputRowHokm_FullItemData._Col_Code_16
                Return ClsTbInputRowHokm_FullItemData._Code_16
            Case ClsTbInputRowHokm_FullItemData._Col_Code_17
                Return ClsTbInputRowHokm_FullItemData._Code_17
            Case ClsTbInputRowHokm_FullItemData._Col_Code_18
                Return ClsTbInputRowHokm_FullItemData._Code_18
            Case ClsTbInputRowHokm_FullItemData._Col_Code_19
                Return ClsTbInputRowHokm_FullItemData._Code_19
            Case ClsTbInputRowHokm_FullItemData._Col_Code_20
                Return ClsTbInputRowHokm_FullItemData._Code_20
            Case ClsTbInputRowHokm_FullItemData._Col_Code_21
                Return ClsTbInputRowHokm_FullItemData._Code_21
            Case ClsTbInputRowHokm_FullItemData._Col_Code_22
                Return ClsTbInputRowHokm_FullItemData._Code_22
            Case ClsTbInputRowHokm_FullItemData._Col_Code_23
                Return ClsTbInputRowHokm_FullItemData._Code_23
            Case ClsTbInputRowHokm_FullItemData._Col_Code_24
                Return ClsTbInputRowHokm_FullItemData._Code_24
            Case ClsTbInputRowHokm_FullItemData._Col_Code_25
                Return ClsTbInputRowHokm_FullItemData._Code_25
            Case ClsTbInputRowHokm_FullItemData._Col_Code_26
                Return ClsTbInputRowHokm_FullItemData._Code_26
            Case ClsTbInputRowHokm_FullItemData._Col_Code_27
                Return ClsTbInputRowHokm_FullItemData._Code_27
            Case ClsTbInputRowHokm_FullItemData._Col_Code_28
                Return ClsTbInputRowHokm_FullItemData._Code_28
            Case ClsTbInputRowHokm_FullItemData._Col_Code_29
                Return ClsTbInputRowHokm_FullItemData._Code_29
            Case ClsTbInputRowHokm_FullItemData._Col_Code_30
                Return ClsTbInputRowHokm_FullItemData._Code_30
            Case ClsTbInputRowHokm_FullItemData._Col_Code_31
                Return ClsTbInputRowHokm_FullItemData._Code_31
            Case ClsTbInputRowHokm_FullItemData._Col_Code_32
                Return ClsTbInputRowHokm_FullItemData._Code_32
            Case ClsTbInputRowHokm_FullItemData._Col_Code_33
                Return ClsTbInputRowHokm_FullItemData._Code_33
            Case ClsTbInputRowHokm_FullItemData._Col_Code_34
                Return ClsTbInputRowHokm_FullItemData._Code_34
            Case ClsTbInputRowHokm_FullItemData._Col_Code_35
                Return ClsTbInputRowHokm_FullItemData._Code_35
            Case ClsTbInputRowHokm_FullItemData._Col_Code_36
                Return ClsTbInputRowHokm_FullItemData._Code_36
            Case ClsTbInputRowHokm_FullItemData._Col_Code_37
                Return ClsTbInputRowHokm_FullItemData._Code_37
            Case ClsTbInputRowHokm_FullItemData._Col_Code_38
                Return ClsTbInputRowHokm_FullItemData._Code_38
            Case ClsTbInputRowHokm_FullItemData._Col_Code_39
                ' "Col2237" returns "Code_39". This is the 278th and last case.
                Return ClsTbInputRowHokm_FullItemData._Code_39
            ' Unknown input returns Nothing here as well.
            Case Else
                ' Examples that end here: "Col1454" and "Col2228", which fall outside both runs;
                ' "Tb84.Col1324", because the qualifier is not stripped; and any Persian label.
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Builds only the column list of a SELECT, for example "Tb84.Col1324 as
    ''' ID_TbInputRowHokm,Tb84.Col1325 as ID_TbPrs,...". There is no SELECT keyword, no FROM clause
    ''' and no trailing comma; the caller adds those. The FROM clause must expose the table as Tb84
    ''' for the qualifiers to resolve. Each alias equals the DataTable column name used in
    ''' _BuildTable, so a result read into this table lines up by column name.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        ' The first entry adds no comma, and every later entry starts with one. If entries are
        ' reordered, the new first entry must drop its leading comma, or the list opens with a
        ' stray comma.
        Dim _StrSql As String = String.Empty

        ' The alias is the value "ID_TbInputRowHokm", without _FullItem, just as the
        ' DtTimeModified alias below uses its shorter value.
        _StrSql &= _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_ID_TbInputRowHokm_FullItem & " as " & ClsTbInputRowHokm_FullItemData._ID_TbInputRowHokm_FullItem
        ' This appends ",Tb84.Col1325 as ID_TbPrs", so the list so far reads "Tb84.Col1324 as
        ' ID_TbInputRowHokm,Tb84.Col1325 as ID_TbPrs".
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_ID_TbPrs & " as " & ClsTbInputRowHokm_FullItemData._ID_TbPrs
        ' Serial is at position 2 here, the same as its table ordinal.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Serial & " as " & ClsTbInputRowHokm_FullItemData._Serial
        ' EventCode comes before DtEjra here, the reverse of _BuildTable. This does not matter
        ' when columns are matched by name, but it does matter to code that reads the result by
        ' ordinal.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_EventCode & " as " & ClsTbInputRowHokm_FullItemData._EventCode
        ' DtEjra is at position 4 here and ordinal 3 in the table.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_DtEjra & " as " & ClsTbInputRowHokm_FullItemData._DtEjra
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_TypeEstekhdam & " as " & ClsTbInputRowHokm_FullItemData._TypeEstekhdam
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Raste & " as " & ClsTbInputRowHokm_FullItemData._Raste
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_TypeIsargari & " as " & ClsTbInputRowHokm_FullItemData._TypeIsargari
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_RotbehShoghli & " as " & ClsTbInputRowHokm_FullItemData._RotbehShoghli
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Tabaghe & " as " & ClsTbInputRowHokm_FullItemData._Tabaghe
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Post & " as " & ClsTbInputRowHokm_FullItemData._Post
        ' RotbeHerfei is at position 11, the same as its ordinal.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_RotbeHerfei & " as " & ClsTbInputRowHokm_FullItemData._RotbeHerfei

        ' GradeRotbe is at position 12 here and ordinal 13 in the table, because ChildNo is
        ' selected later.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_GradeRotbe & " as " & ClsTbInputRowHokm_FullItemData._GradeRotbe
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Rank & " as " & ClsTbInputRowHokm_FullItemData._Rank
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Course & " as " & ClsTbInputRowHokm_FullItemData._Course
        ' This entry reads ",Tb84.Col1340 as DtTimeModified_TbInputRowHokm". The alias is the
        ' constant's value, which matches the column name _BuildTable created.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_DtTimeModified_TbInputRowHokm_FullItem & " as " & ClsTbInputRowHokm_FullItemData._DtTimeModified_TbInputRowHokm_FullItem
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_DtSodor & " as " & ClsTbInputRowHokm_FullItemData._DtSodor
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_NoSodor & " as " & ClsTbInputRowHokm_FullItemData._NoSodor
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Madrak & " as " & ClsTbInputRowHokm_FullItemData._Madrak
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_ReshteMadrak & " as " & ClsTbInputRowHokm_FullItemData._ReshteMadrak
        ' ChildNo is selected at position 20, after ReshteMadrak, while the table has it at
        ' ordinal 12.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_ChildNo & " as " & ClsTbInputRowHokm_FullItemData._ChildNo
        ' StatusTaahol is at position 21 here and in the table. From here to the end, positions
        ' and ordinals agree.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_StatusTaahol & " as " & ClsTbInputRowHokm_FullItemData._StatusTaahol

        ' Amounts come from Col1346 to Col1381, then from Col2229 to Col2231.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_1 & " as " & ClsTbInputRowHokm_FullItemData._Fi_1
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_2 & " as " & ClsTbInputRowHokm_FullItemData._Fi_2
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_3 & " as " & ClsTbInputRowHokm_FullItemData._Fi_3
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_4 & " as " & ClsTbInputRowHokm_FullItemData._Fi_4
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_5 & " as " & ClsTbInputRowHokm_FullItemData._Fi_5
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_6 & " as " & ClsTbInputRowHokm_FullItemData._Fi_6
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_7 & " as " & ClsTbInputRowHokm_FullItemData._Fi_7
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_8 & " as " & ClsTbInputRowHokm_FullItemData._Fi_8
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_9 & " as " & ClsTbInputRowHokm_FullItemData._Fi_9
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_10 & " as " & ClsTbInputRowHokm_FullItemData._Fi_10
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_11 & " as " & ClsTbInputRowHokm_FullItemData._Fi_11
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_12 & " as " & ClsTbInputRowHokm_FullItemData._Fi_12
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_13 & " as " & ClsTbInputRowHokm_FullItemData._Fi_13
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_14 & " as " & ClsTbInputRowHokm_FullItemData._Fi_14
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_15 & " as " & ClsTbInputRowHokm_FullItemData._Fi_15
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_16 & " as " & ClsTbInputRowHokm_FullItemData._Fi_16
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_17 & " as " & ClsTbInputRowHokm_FullItemData._Fi_17
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_18 & " as " & ClsTbInputRowHokm_FullItemData._Fi_18
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_19 & " as " & ClsTbInputRowHokm_FullItemData._Fi_19
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_20 & " as " & ClsTbInputRowHokm_FullItemData._Fi_20
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_21 & " as " & ClsTbInputRowHokm_FullItemData._Fi_21
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_22 & " as " & ClsTbInputRowHokm_FullItemData._Fi_22
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_23 & " as " & ClsTbInputRowHokm_FullItemData._Fi_23
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_24 & " as " & ClsTbInputRowHokm_FullItemData._Fi_24
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_25 & " as " & ClsTbInputRowHokm_FullItemData._Fi_25
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_26 & " as " & ClsTbInputRowHokm_FullItemData._Fi_26
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_27 & " as " & ClsTbInputRowHokm_FullItemData._Fi_27
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_28 & " as " & ClsTbInputRowHokm_FullItemData._Fi_28
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_29 & " as " & ClsTbInputRowHokm_FullItemData._Fi_29
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_30 & " as " & ClsTbInputRowHokm_FullItemData._Fi_30
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_31 & " as " & ClsTbInputRowHokm_FullItemData._Fi_31
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_32 & " as " & ClsTbInputRowHokm_FullItemData._Fi_32
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_33 & " as " & ClsTbInputRowHokm_FullItemData._Fi_33
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_34 & " as " & ClsTbInputRowHokm_FullItemData._Fi_34
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_35 & " as " & ClsTbInputRowHokm_FullItemData._Fi_35
        ' Fi_36 contributes ",Tb84.Col1381 as Fi_36".
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_36 & " as " & ClsTbInputRowHokm_FullItemData._Fi_36
        ' Fi_37 contributes ",Tb84.Col2229 as Fi_37". The gap in codes does not matter, because
        ' each entry names its own code.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_37 & " as " & ClsTbInputRowHokm_FullItemData._Fi_37
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_38 & " as " & ClsTbInputRowHokm_FullItemData._Fi_38
        ' Fi_39 is at position 60, matching its table ordinal.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Fi_39 & " as " & ClsTbInputRowHokm_FullItemData._Fi_39

        ' Score values come from Col1382 to Col1417, then from Col2232 to Col2234.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_1 & " as " & ClsTbInputRowHokm_FullItemData._Score_1
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_2 & " as " & ClsTbInputRowHokm_FullItemData._Score_2
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_3 & " as " & ClsTbInputRowHokm_FullItemData._Score_3
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_4 & " as " & ClsTbInputRowHokm_FullItemData._Score_4
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_5 & " as " & ClsTbInputRowHokm_FullItemData._Score_5
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_6 & " as " & ClsTbInputRowHokm_FullItemData._Score_6
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_7 & " as " & ClsTbInputRowHokm_FullItemData._Score_7
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_8 & " as " & ClsTbInputRowHokm_FullItemData._Score_8
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_9 & " as " & ClsTbInputRowHokm_FullItemData._Score_9
        ' Score_10 contributes ",Tb84.Col1391 as Score_10", at position 70.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_10 & " as " & ClsTbInputRowHokm_FullItemData._Score_10

        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_11 & " as " & ClsTbInputRowHokm_FullItemData._Score_11
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_12 & " as " & ClsTbInputRowHokm_FullItemData._Score_12
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_13 & " as " & ClsTbInputRowHokm_FullItemData._Score_13
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_14 & " as " & ClsTbInputRowHokm_FullItemData._Score_14
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_15 & " as " & ClsTbInputRowHokm_FullItemData._Score_15
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_16 & " as " & ClsTbInputRowHokm_FullItemData._Score_16
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_17 & " as " & ClsTbInputRowHokm_FullItemData._Score_17
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_18 & " as " & ClsTbInputRowHokm_FullItemData._Score_18
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_19 & " as " & ClsTbInputRowHokm_FullItemData._Score_19
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_20 & " as " & ClsTbInputRowHokm_FullItemData._Score_20

        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_21 & " as " & ClsTbInputRowHokm_FullItemData._Score_21
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_22 & " as " & ClsTbInputRowHokm_FullItemData._Score_22
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_23 & " as " & ClsTbInputRowHokm_FullItemData._Score_23
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_24 & " as " & ClsTbInputRowHokm_FullItemData._Score_24
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_25 & " as " & ClsTbInputRowHokm_FullItemData._Score_25
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_26 & " as " & ClsTbInputRowHokm_FullItemData._Score_26
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_27 & " as " & ClsTbInputRowHokm_FullItemData._Score_27
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_28 & " as " & ClsTbInputRowHokm_FullItemData._Score_28
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_29 & " as " & ClsTbInputRowHokm_FullItemData._Score_29
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_30 & " as " & ClsTbInputRowHokm_FullItemData._Score_30

        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_31 & " as " & ClsTbInputRowHokm_FullItemData._Score_31
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_32 & " as " & ClsTbInputRowHokm_FullItemData._Score_32
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_33 & " as " & ClsTbInputRowHokm_FullItemData._Score_33
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_34 & " as " & ClsTbInputRowHokm_FullItemData._Score_34
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_35 & " as " & ClsTbInputRowHokm_FullItemData._Score_35
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_36 & " as " & ClsTbInputRowHokm_FullItemData._Score_36
        ' Score_37 contributes ",Tb84.Col2232 as Score_37", at position 97.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_37 & " as " & ClsTbInputRowHokm_FullItemData._Score_37
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_38 & " as " & ClsTbInputRowHokm_FullItemData._Score_38
        ' Score_39 is at position 99, the last score entry.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Score_39 & " as " & ClsTbInputRowHokm_FullItemData._Score_39

        ' Code values come from Col1418 to Col1453, then from Col2235 to Col2237.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_1 & " as " & ClsTbInputRowHokm_FullItemData._Code_1
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_2 & " as " & ClsTbInputRowHokm_FullItemData._Code_2
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_3 & " as " & ClsTbInputRowHokm_FullItemData._Code_3
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_4 & " as " & ClsTbInputRowHokm_FullItemData._Code_4
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_5 & " as " & ClsTbInputRowHokm_FullItemData._Code_5
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_6 & " as " & ClsTbInputRowHokm_FullItemData._Code_6
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_7 & " as " & ClsTbInputRowHokm_FullItemData._Code_7
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_8 & " as " & ClsTbInputRowHokm_FullItemData._Code_8
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_9 & " as " & ClsTbInputRowHokm_FullItemData._Code_9
        ' Code_10 contributes ",Tb84.Col1427 as Code_10", at position 109.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_10 & " as " & ClsTbInputRowHokm_FullItemData._Code_10

        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_11 & " as " & ClsTbInputRowHokm_FullItemData._Code_11
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_12 & " as " & ClsTbInputRowHokm_FullItemData._Code_12
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_13 & " as " & ClsTbInputRowHokm_FullItemData._Code_13
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_14 & " as " & ClsTbInputRowHokm_FullItemData._Code_14
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_15 & " as " & ClsTbInputRowHokm_FullItemData._Code_15
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_16 & " as " & ClsTbInputRowHokm_FullItemData._Code_16
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_17 & " as " & ClsTbInputRowHokm_FullItemData._Code_17
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_18 & " as " & ClsTbInputRowHokm_FullItemData._Code_18
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_19 & " as " & ClsTbInputRowHokm_FullItemData._Code_19
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_20 & " as " & ClsTbInputRowHokm_FullItemData._Code_20

        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_21 & " as " & ClsTbInputRowHokm_FullItemData._Code_21
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_22 & " as " & ClsTbInputRowHokm_FullItemData._Code_22
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_23 & " as " & ClsTbInputRowHokm_FullItemData._Code_23
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_24 & " as " & ClsTbInputRowHokm_FullItemData._Code_24
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_25 & " as " & ClsTbInputRowHokm_FullItemData._Code_25
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_26 & " as " & ClsTbInputRowHokm_FullItemData._Code_26
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_27 & " as " & ClsTbInputRowHokm_FullItemData._Code_27
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_28 & " as " & ClsTbInputRowHokm_FullItemData._Code_28
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_29 & " as " & ClsTbInputRowHokm_FullItemData._Code_29
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_30 & " as " & ClsTbInputRowHokm_FullItemData._Code_30


        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_31 & " as " & ClsTbInputRowHokm_FullItemData._Code_31
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_32 & " as " & ClsTbInputRowHokm_FullItemData._Code_32
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_33 & " as " & ClsTbInputRowHokm_FullItemData._Code_33
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_34 & " as " & ClsTbInputRowHokm_FullItemData._Code_34
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_35 & " as " & ClsTbInputRowHokm_FullItemData._Code_35
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_36 & " as " & ClsTbInputRowHokm_FullItemData._Code_36
        ' Code_37 contributes ",Tb84.Col2235 as Code_37", at position 136.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_37 & " as " & ClsTbInputRowHokm_FullItemData._Code_37
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_38 & " as " & ClsTbInputRowHokm_FullItemData._Code_38
        ' This is the last entry: "Tb84.Col2237 as Code_39". The list has 139 entries and 138
        ' separating commas.
        _StrSql &= "," & _TablesName & "." & ClsTbInputRowHokm_FullItemData._Col_Code_39 & " as " & ClsTbInputRowHokm_FullItemData._Code_39

        ' Only constants are concatenated, so every call returns the same string.
        Return _StrSql
    End Function


    ''' <summary>
    ''' A plain holder for one row's values in typed public fields, defaulting to 0 or String.Empty.
    ''' The DataTable columns are all String, while these fields are Long, Integer, Double or
    ''' String. Moving values between an InfoTable and a table row therefore needs a conversion in
    ''' each direction. An unset numeric field reads as 0, the same as a stored zero.
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' The row key is held as Long and has no _Update_ flag. Each InfoTable instance is
        ''' separate, and its public fields can be changed by any code that holds it.
        ''' </summary>
        Public _ID_TbInputRowHokm_FullItem As Long = 0
        ''' <summary>
        ''' ID_TbPrs is Long, like the row key, and has no _Update_ flag.
        ''' </summary>
        Public _ID_TbPrs As Long = 0
        ''' <summary>
        ''' Serial is Long. It is the third of the three fields without an _Update_ flag.
        ''' </summary>
        Public _Serial As Long = 0
        ''' <summary>
        ''' DtEjra is Long here, while DtSodor below is String, so the two dates need different
        ''' conversions.
        ''' </summary>
        Public _DtEjra As Long = 0
        ''' <summary>
        ''' EventCode through RotbeHerfei are Integer, except Post, which is String.
        ''' </summary>
        Public _EventCode As Integer = 0
        Public _TypeEstekhdam As Integer = 0
        Public _Raste As Integer = 0
        Public _TypeIsargari As Integer = 0
        Public _RotbehShoghli As Integer = 0
        Public _Tabaghe As Integer = 0
        ''' <summary>
        ''' Post is the only first-block field held as String. Its neighbours are Integer.
        ''' </summary>
        Public _Post As String = String.Empty
        Public _RotbeHerfei As Integer = 0

        ''' <summary>
        ''' ChildNo, GradeRotbe, Rank and Course are all Integer.
        ''' </summary>
        Public _ChildNo As Integer = 0
        Public _GradeRotbe As Integer = 0
        Public _Rank As Integer = 0
        Public _Course As Integer = 0
        ''' <summary>
        ''' The modification time is held as Long, like DtEjra.
        ''' </summary>
        Public _DtTimeModified_TbInputRowHokm_FullItem As Long = 0
        ''' <summary>
        ''' DtSodor is String. Its value is kept as text, while DtEjra and the modification time are
        ''' Long.
        ''' </summary>
        Public _DtSodor As String = String.Empty
        Public _NoSodor As String = String.Empty
        ''' <summary>
        ''' Madrak is Integer, while ReshteMadrak below is String.
        ''' </summary>
        Public _Madrak As Integer = 0
        Public _ReshteMadrak As String = String.Empty
        ''' <summary>
        ''' StatusTaahol is Integer and is the last identity field in the holder.
        ''' </summary>
        Public _StatusTaahol As Integer = 0


        ''' <summary>
        ''' Amounts are Long and hold whole numbers only, so a fractional value from the text column
        ''' cannot be kept as it is.
        ''' </summary>
        Public _Fi_1 As Long = 0
        Public _Fi_2 As Long = 0
        Public _Fi_3 As Long = 0
        Public _Fi_4 As Long = 0
        Public _Fi_5 As Long = 0
        Public _Fi_6 As Long = 0
        Public _Fi_7 As Long = 0
        Public _Fi_8 As Long = 0
        Public _Fi_9 As Long = 0
        Public _Fi_10 As Long = 0
        Public _Fi_11 As Long = 0
        Public _Fi_12 As Long = 0
        Public _Fi_13 As Long = 0
        Public _Fi_14 As Long = 0
        Public _Fi_15 As Long = 0
        Public _Fi_16 As Long = 0
        Public _Fi_17 As Long = 0
        Public _Fi_18 As Long = 0
        Public _Fi_19 As Long = 0
        Public _Fi_20 As Long = 0
        Public _Fi_21 As Long = 0
        Public _Fi_22 As Long = 0
        Public _Fi_23 As Long = 0
        Public _Fi_24 As Long = 0
        Public _Fi_25 As Long = 0
        Public _Fi_26 As Long = 0
        Public _Fi_27 As Long = 0
        Public _Fi_28 As Long = 0
        Public _Fi_29 As Long = 0
        Public _Fi_30 As Long = 0
        Public _Fi_31 As Long = 0
        Public _Fi_32 As Long = 0
        Public _Fi_33 As Long = 0
        Public _Fi_34 As Long = 0
        Public _Fi_35 As Long = 0
        Public _Fi_36 As Long = 0
        ''' <summary>
        ''' Fi_37 to Fi_39 follow Fi_36 here in index order. The holder has no notion of stored
        ''' codes.
        ''' </summary>
        Public _Fi_37 As Long = 0
        Public _Fi_38 As Long = 0
        ''' <summary>
        ''' Fi_39 is the last Long amount.
        ''' </summary>
        Public _Fi_39 As Long = 0

        ''' <summary>
        ''' Score values are Double, so they can hold fractions that the Fi amounts cannot.
        ''' </summary>
        Public _Score_1 As Double = 0
        Public _Score_2 As Double = 0
        Public _Score_3 As Double = 0
        Public _Score_4 As Double = 0
        Public _Score_5 As Double = 0
        Public _Score_6 As Double = 0
        Public _Score_7 As Double = 0
        Public _Score_8 As Double = 0
        Public _Score_9 As Double = 0
        Public _Score_10 As Double = 0
        Public _Score_11 As Double = 0
        Public _Score_12 As Double = 0
        Public _Score_13 As Double = 0
        Public _Score_14 As Double = 0
        Public _Score_15 As Double = 0
        Public _Score_16 As Double = 0
        Public _Score_17 As Double = 0
        Public _Score_18 As Double = 0
        Public _Score_19 As Double = 0
        Public _Score_20 As Double = 0
        Public _Score_21 As Double = 0
        Public _Score_22 As Double = 0
        Public _Score_23 As Double = 0
        Public _Score_24 As Double = 0
        Public _Score_25 As Double = 0
        Public _Score_26 As Double = 0
        Public _Score_27 As Double = 0
        Public _Score_28 As Double = 0
        Public _Score_29 As Double = 0
        Public _Score_30 As Double = 0
        Public _Score_31 As Double = 0
        Public _Score_32 As Double = 0
        Public _Score_33 As Double = 0
        Public _Score_34 As Double = 0
        Public _Score_35 As Double = 0
        Public _Score_36 As Double = 0
        ''' <summary>
        ''' Score_37 to Score_39 follow Score_36 in index order, like the amounts.
        ''' </summary>
        Public _Score_37 As Double = 0
        Public _Score_38 As Double = 0
        Public _Score_39 As Double = 0

        ''' <summary>
        ''' Code values are Double, the same type as the Score values.
        ''' </summary>
        Public _Code_1 As Double = 0
        Public _Code_2 As Double = 0
        Public _Code_3 As Double = 0
        Public _Code_4 As Double = 0
        Public _Code_5 As Double = 0
        Public _Code_6 As Double = 0
        Public _Code_7 As Double = 0
        Public _Code_8 As Double = 0
        Public _Code_9 As Double = 0
        Public _Code_10 As Double = 0
        Public _Code_11 As Double = 0
        Public _Code_12 As Double = 0
        Public _Code_13 As Double = 0
        Public _Code_14 As Double = 0
        Public _Code_15 As Double = 0
        Public _Code_16 As Double = 0
        Public _Code_17 As Double = 0
        Public _Code_18 As Double = 0
        Public _Code_19 As Double = 0
        Public _Code_20 As Double = 0
        Public _Code_21 As Double = 0
        Public _Code_22 As Double = 0
        Public _Code_23 As Double = 0
        Public _Code_24 As Double = 0
        Public _Code_25 As Double = 0
        Public _Code_26 As Double = 0
        Public _Code_27 As Double = 0
        Public _Code_28 As Double = 0
        Public _Code_29 As Double = 0
        Public _Code_30 As Double = 0
        Public _Code_31 As Double = 0
        Public _Code_32 As Double = 0
        Public _Code_33 As Double = 0
        Public _Code_34 As Double = 0
        Public _Code_35 As Double = 0
        Public _Code_36 As Double = 0
        ''' <summary>
        ''' Code_37 to Code_39 follow Code_36 and are Double, like the rest of the run.
        ''' </summary>
        Public _Code_37 As Double = 0
        Public _Code_38 As Double = 0
        Public _Code_39 As Double = 0

        ''' <summary>
        ''' There is one _Update_ flag per field from EventCode on, 136 in all, and each starts at
        ''' _No. ID_TbInputRowHokm, ID_TbPrs and Serial have no flag, so these 136 flags cover 136
        ''' of the 139 fields.
        ''' </summary>
        Public _Update_EventCode As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' The first flag group holds eight flags, from EventCode to RotbeHerfei, in the same order
        ''' as the fields.
        ''' </summary>
        Public _Update_TypeEstekhdam As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Raste As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeIsargari As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbehShoghli As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Tabaghe As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Post's flag exists, although the field is a String while its neighbours are Integer.
        ''' </summary>
        Public _Update_Post As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbeHerfei As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' The second group holds eleven flags, for ChildNo to StatusTaahol, including DtEjra's.
        ''' With the first group, that makes 19 identity flags.
        ''' </summary>
        Public _Update_ChildNo As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GradeRotbe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rank As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Course As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' The DtEjra flag sits in this second group, although DtEjra is declared among the first
        ''' identity fields.
        ''' </summary>
        Public _Update_DtEjra As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' The modification time has its own flag, as any other field does.
        ''' </summary>
        Public _Update_DtTimeModified_TbInputRowHokm_FullItem As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_NoSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Madrak As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ReshteMadrak As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' StatusTaahol's flag is the 19th and last identity flag. The 117 run flags follow.
        ''' </summary>
        Public _Update_StatusTaahol As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' Each Fi, Score and Code field has its own flag with the same index, 39 of each.
        ''' </summary>
        Public _Update_Fi_1 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_2 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_3 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_4 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_5 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_6 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_7 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_8 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_9 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_10 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_11 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_12 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_13 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_14 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_15 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_16 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_17 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_18 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_19 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_20 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_21 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_22 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_23 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_24 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_25 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_26 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_27 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_28 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_29 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_30 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_31 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_32 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_33 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_34 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_35 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_36 As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Fi_37's flag is tied to the field by index only, not by its stored code.
        ''' </summary>
        Public _Update_Fi_37 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_38 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_39 As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' The Score flags, 39 in all, follow the Fi flags in index order.
        ''' </summary>
        Public _Update_Score_1 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_2 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_3 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_4 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_5 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_6 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_7 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_8 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_9 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_10 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_11 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_12 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_13 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_14 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_15 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_16 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_17 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_18 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_19 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_20 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_21 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_22 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_23 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_24 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_25 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_26 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_27 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_28 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_29 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_30 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_31 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_32 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_33 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_34 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_35 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_36 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_37 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_38 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_39 As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' The Code flags, 39 in all, come last, in index order.
        ''' </summary>
        Public _Update_Code_1 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_2 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_3 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_4 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_5 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_6 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_7 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_8 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_9 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_10 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_11 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_12 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_13 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_14 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_15 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_16 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_17 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_18 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_19 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_20 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_21 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_22 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_23 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_24 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_25 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_26 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_27 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_28 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_29 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_30 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_31 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_32 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_33 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_34 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_35 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_36 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_37 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_38 As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' This is the 136th and last flag. No member of this class reads or sets any flag, so
        ''' their values depend only on callers.
        ''' </summary>
        Public _Update_Code_39 As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class

    ''' <summary>
    ''' Values are fixed explicitly from 0 to 4. _None is 0, so a Selection variable or field that
    ''' is never assigned reads as _None. Renumbering changes the meaning of any value stored or
    ''' compared as an integer.
    ''' </summary>
    Public Enum Selection
        _None = 0
        _All = 1
        _NotExistCodePardakht = 2
        _NumPrs = 3
        ''' <summary>
        ''' _NumHokm, at 4, is the highest named value. A Selection converted from any other integer
        ''' still holds that integer, so code that switches on it sees a value outside the named
        ''' ones.
        ''' </summary>
        _NumHokm = 4
    End Enum
End Class
