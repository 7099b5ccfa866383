' Turns one InfoTable record into a single parameterised INSERT into Tb115 and runs it through a
' ClsDataBase instance created for the call. Insert first picks one of two branches from
' _Var_TypeDataBase and _Current_DataBase, then visits the fields in a fixed order. Each chosen
' field adds a column name to one string, a value entry to another, and a name and a value to the
' instance's two parameter lists. The value entry is a fragment from
' _GetString_EncryptByPassPhrase in one branch and a bare "@" marker in the other. Only after
' every field has been visited is the statement text assembled, stored in _StrSql and executed by
' _InsertData. Option Strict Off, set here, lets narrowing and late-bound conversions compile;
' they are then done at run time, and one that fails raises an exception at that point.
Option Strict Off
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe

Imports System.Windows.Forms
Imports Janus.Windows.GridEX
Partial Public Class ClsTbEncryptDecryptAccess
    ''' <summary>
    ''' Builds one INSERT into Tb115 from the fields of InfoClsTbEncryptDecryptData that hold text
    ''' or are flagged as updated. It returns whatever ClsDataBase._InsertData returns. It returns
    ''' -1 both when no field qualifies and when an exception is raised, so -1 alone does not tell a
    ''' caller which of the two happened.
    ''' </summary>
    Public Function Insert(ByVal InfoClsTbEncryptDecryptData As ClsTbEncryptDecryptData.InfoTable, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        ' Any exception raised inside ends in the Catch below: one from the encryption helper,
        ' from reading a field, or from the insert itself. The Catch shows a message and returns
        ' -1, and nothing is rethrown, so callers only ever see a number.
        Try
            ' One ClsDataBase instance per call holds this insert's parameter names, values and
            ' SQL text. The same instance runs the insert at the end, so the lists filled below
            ' are the ones the command is built from.
            Dim ClsDataBase As New ClsDataBase
            ' StrSqlCulomn and StrSqlValue grow side by side. Every block that appends a column
            ' name also appends exactly one value entry, so the Nth column always lines up with
            ' the Nth value. Keep that pairing when adding or removing a block, or the INSERT gets
            ' a column count that differs from its value count.
            Dim StrSqlCulomn As String = String.Empty
            ' Starts empty so the first chosen field gets no leading separator; the separator test
            ' in each block relies on this starting state.
            Dim StrSqlValue As String = String.Empty

            ' Everything inside this With reads members of the argument through the leading dot,
            ' and no member of the record is assigned anywhere in the method. The branch test
            ' below is evaluated once, so the whole record goes through one branch, and a single
            ' insert never mixes helper fragments with bare markers. If the argument is a
            ' reference holding Nothing, the first member read raises an exception, which the
            ' Catch turns into a message and -1.
            With InfoClsTbEncryptDecryptData
                ' The passphrase branch runs only when the caller leaves _Var_TypeDataBase at its
                ' default None and the shared _Current_DataBase is Network or Local_SqlExperss.
                ' Passing any explicit database type, even a server one, sends the call to the
                ' plain-parameter branch instead. And and Or here do not short-circuit, so every
                ' comparison is evaluated; they are plain enum comparisons, so that costs nothing.
                If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then

                    ' A field is written when it holds text or when its update flag is
                    ' _Updated._Yes. The flag lets an empty string be written on purpose. Without
                    ' the flag, an empty field is left out of the INSERT entirely rather than sent
                    ' as an empty value. For a String field, VB's = treats Nothing as equal to
                    ' String.Empty, so a Nothing field counts as empty. Because Or does not
                    ' short-circuit, both the field and its flag are read every time.
                    If Not ._Reference_NameComputer_TbEncryptDecrypt = String.Empty Or ._Update_Reference_NameComputer_TbEncryptDecrypt = _Updated._Yes Then
                        ' The separator is added only once something is already in the lists.
                        ' Example: with only the Reference and Encrypt computer-name fields
                        ' chosen, the column list reads "Col2181 , Col2182" and the value list has
                        ' two entries joined the same way, with no leading or trailing comma.
                        If StrSqlCulomn <> String.Empty Then
                            ' The separator goes into both strings inside the same If, so their
                            ' separator counts stay equal. With k fields chosen, each string gets
                            ' k entries and k - 1 separators. For example, three chosen
                            ' computer-name fields give "Col2181 , Col2182 , Col2183" and a value
                            ' list with exactly two " , " separators. Moving either of these two
                            ' appends out of the If, or deleting one, breaks that count.
                            StrSqlCulomn &= " , "
                            ' The value list gets its separator without being tested itself. It
                            ' relies on the column-list test above, which holds only because both
                            ' strings grow in the same blocks and nowhere else.
                            StrSqlValue &= " , "
                        End If
                        ' Three literals are kept in step by hand in every block: the column name,
                        ' the name given to the encryption helper, and the "@" parameter name.
                        ' When copying a block for a new field, all three must be changed
                        ' together.
                        StrSqlCulomn &= "Col2181"
                        ' Instead of a bare parameter marker, the value entry here is the SQL text
                        ' returned by _GetString_EncryptByPassPhrase for this field name with
                        ' _TypeItem._Insert_Value. The field's own value is not placed in that
                        ' text; it travels separately as the parameter queued just below.
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_NameComputer_TbEncryptDecrypt", "Reference_NameComputer_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ' The parameter name is the field name given to the helper with an "@"
                        ' prefix; keep the two spellings identical when editing either one.
                        ClsDataBase._lstParameterName.Add("@Reference_NameComputer_TbEncryptDecrypt")
                        ' The plain field value is queued here, not an encrypted form; in this
                        ' branch the encryption is expressed in the SQL text. The name and value
                        ' are added in the same step, so the two parameter lists stay the same
                        ' length and index-aligned.
                        ClsDataBase._lstParameterValue.Add(._Reference_NameComputer_TbEncryptDecrypt)
                    End If

                    ' Encrypt_NameComputer is tested on its own, independent of the Reference
                    ' field above. Any subset of the three NameComputer fields can therefore be
                    ' written, including the Encrypt one alone.
                    If Not ._Encrypt_NameComputer_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_NameComputer_TbEncryptDecrypt = _Updated._Yes Then
                        ' Not binds more loosely than =, so the enclosing test reads (Not (field =
                        ' String.Empty)) Or (flag = _Updated._Yes). Only the exact value
                        ' _Updated._Yes forces a write. With any other flag value, the field's
                        ' content alone decides.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            ' A block that appended a column without passing through this
                            ' separator If would leave its column glued to the previous one with
                            ' no comma. The next block would still add its own comma, so the
                            ' mistake would not show in the list's end, only in the middle. Every
                            ' block therefore keeps this If in front of its appends.
                            StrSqlValue &= " , "
                        End If
                        ' Col2182 sits next to Col2181, but column numbers only need to be unique
                        ' here; the order of the blocks, not the numbers, sets the order of
                        ' columns in the INSERT.
                        StrSqlCulomn &= "Col2182"
                        ' The helper is called only inside a chosen block, so in this branch it
                        ' runs once per written field and never for a skipped one. If it throws,
                        ' the Catch ends the method before _StrSql is set or _InsertData runs. The
                        ' strings built so far and the entries already queued are left behind with
                        ' the instance, and this method never runs a partial INSERT.
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_NameComputer_TbEncryptDecrypt", "Encrypt_NameComputer_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ' The parameter name list grows in block order, not in column-number
                        ' order. Example: with only Reference_NameComputer and
                        ' Encrypt_NameComputer chosen, index 0 holds
                        ' "@Reference_NameComputer_TbEncryptDecrypt" and index 1 holds
                        ' "@Encrypt_NameComputer_TbEncryptDecrypt". The value list holds the two
                        ' field values at the same two indexes.
                        ClsDataBase._lstParameterName.Add("@Encrypt_NameComputer_TbEncryptDecrypt")
                        ' The field is read a second time here, after the test. Nothing in this
                        ' method assigns it between the two reads, so the value queued is the one
                        ' the test saw.
                        ClsDataBase._lstParameterValue.Add(._Encrypt_NameComputer_TbEncryptDecrypt)
                    End If

                    ' Third member of the NameComputer trio. Like the other two, it is skipped
                    ' when empty unless its own update flag, not the flag of its siblings, is
                    ' _Yes.
                    If Not ._Decrypt_NameComputer_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_NameComputer_TbEncryptDecrypt = _Updated._Yes Then
                        ' Each separator test sees every column written so far, whatever trio it
                        ' came from. Example: with only Encrypt_NameComputer and
                        ' Decrypt_NameComputer chosen, Col2182 comes first and gets no separator,
                        ' and " , " is added before Col2183.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        ' Each column literal appears once in this branch. SQL Server rejects an
                        ' INSERT that names the same column twice, so a copied block needs a
                        ' column number that no other block in the same branch uses.
                        StrSqlCulomn &= "Col2183"
                        ' The helper's field-name arguments and the "@" name below differ only by
                        ' the "@" prefix. All three are plain strings, so a typo in just one of
                        ' them still compiles and shows up only when the statement runs.
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_NameComputer_TbEncryptDecrypt", "Decrypt_NameComputer_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ' Name and value are added in this order in every block. If reading the
                        ' field for the value raised an exception, the name list would be one
                        ' entry longer than the value list. The Catch then returns without using
                        ' the instance again.
                        ClsDataBase._lstParameterName.Add("@Decrypt_NameComputer_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_NameComputer_TbEncryptDecrypt)
                    End If

                    ' The IP trio uses Col2184 to Col2186 and follows the same pattern. The
                    ' plain-parameter branch fills the very same three columns, so both branches
                    ' leave rows with an identical column layout.
                    If Not ._Reference_IP_TbEncryptDecrypt = String.Empty Or ._Update_Reference_IP_TbEncryptDecrypt = _Updated._Yes Then
                        ' Worked case for the IP trio, with nothing chosen earlier: Encrypt_IP
                        ' holds text, Reference_IP and Decrypt_IP are empty, and only Decrypt_IP's
                        ' flag is _Updated._Yes. Col2184 is skipped, the column list becomes
                        ' "Col2185 , Col2186", and the value queued for Decrypt_IP is the field's
                        ' empty content.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        ' The column literal is the only link between this field and a column of
                        ' Tb115. Nothing in this method checks it against the table. A wrong
                        ' number shows up only when _InsertData runs the statement, and if the
                        ' number names another existing column, the value simply lands there.
                        StrSqlCulomn &= "Col2184"
                        ' The helper receives the field name twice, once for each of its first two
                        ' arguments, exactly as in every other block; keep both arguments the same
                        ' when adding a field so the new block matches the rest.
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_IP_TbEncryptDecrypt", "Reference_IP_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ' Parameter names are typed by hand rather than derived from the field.
                        ' Keeping each one unique across all blocks matters, because both lists go
                        ' to ClsDataBase together and each name is meant to pair with exactly one
                        ' value.
                        ClsDataBase._lstParameterName.Add("@Reference_IP_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_IP_TbEncryptDecrypt)
                    End If

                    ' Encrypt_IP is written when non-empty or flagged. An empty Encrypt_IP with
                    ' its flag left unset leaves Col2185 out of the statement altogether.
                    If Not ._Encrypt_IP_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_IP_TbEncryptDecrypt = _Updated._Yes Then
                        ' Each block reads its field and its flag in the test every time, and
                        ' reads the field once more only when it is written. For the IP trio that
                        ' is six reads on every call, plus one more per written field.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2185"
                        ' The helper's return value is appended as text. This method adds no
                        ' quoting or escaping, so whatever fragment the helper returns becomes
                        ' part of the statement exactly as returned.
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_IP_TbEncryptDecrypt", "Encrypt_IP_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_IP_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_IP_TbEncryptDecrypt)
                    End If

                    ' Decrypt_IP closes the IP trio at Col2186; its parameter name must stay
                    ' "@Decrypt_IP_TbEncryptDecrypt" to match the helper argument on the next
                    ' lines.
                    If Not ._Decrypt_IP_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_IP_TbEncryptDecrypt = _Updated._Yes Then
                        ' Tracing a full IP trio with all three fields filled and nothing before
                        ' it: the first block adds Col2184 with no separator, the second adds " ,
                        ' Col2185", and the third adds " , Col2186". The result is "Col2184 ,
                        ' Col2185 , Col2186", 27 characters, with three parameter pairs queued.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2186"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_IP_TbEncryptDecrypt", "Decrypt_IP_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_IP_TbEncryptDecrypt")
                        ' Each Add appends to the end of its list. Removing a whole block
                        ' therefore shifts every later entry back by one in both lists together,
                        ' and the pairs stay intact. Removing only the name line or only the value
                        ' line shifts one list alone, and every later name is then paired with the
                        ' wrong value.
                        ClsDataBase._lstParameterValue.Add(._Decrypt_IP_TbEncryptDecrypt)
                    End If

                    ' The EndDateLicense trio, Col2187 to Col2189. The field is compared to
                    ' String.Empty like all others, so it is handled as text here; no date parsing
                    ' or validation happens in this method.
                    If Not ._Reference_EndDateLicense_TbEncryptDecrypt = String.Empty Or ._Update_Reference_EndDateLicense_TbEncryptDecrypt = _Updated._Yes Then
                        ' A flagged-but-empty field and a filled field produce the same SQL text
                        ' here; they differ only in the value queued. Example:
                        ' Reference_EndDateLicense empty with its flag at _Updated._Yes puts
                        ' Col2187 in the column list and the empty field value at the matching
                        ' index.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        ' Date-like text is queued as a parameter value with no format, culture or
                        ' conversion applied by this method. Any interpretation of it happens only
                        ' after _InsertData receives it.
                        StrSqlCulomn &= "Col2187"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_EndDateLicense_TbEncryptDecrypt", "Reference_EndDateLicense_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ' The EndDateLicense parameter names say nothing about the column they
                        ' fill. The link between a name and Col2187 exists only because both sit
                        ' in the same block, so a block's column literal and names must be edited
                        ' together.
                        ClsDataBase._lstParameterName.Add("@Reference_EndDateLicense_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_EndDateLicense_TbEncryptDecrypt)
                    End If

                    ' Encrypt_EndDateLicense goes to Col2188. A value that is only whitespace
                    ' still counts as filled here, because only exact equality with String.Empty
                    ' is tested.
                    If Not ._Encrypt_EndDateLicense_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_EndDateLicense_TbEncryptDecrypt = _Updated._Yes Then
                        ' The column list never holds only whitespace, because every block appends
                        ' a non-blank column literal. So a non-empty list here means at least one
                        ' column has already been written.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2188"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_EndDateLicense_TbEncryptDecrypt", "Encrypt_EndDateLicense_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_EndDateLicense_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_EndDateLicense_TbEncryptDecrypt)
                    End If

                    ' Decrypt_EndDateLicense, Col2189. It is queued as given, with no trimming or
                    ' formatting before it becomes a parameter value.
                    If Not ._Decrypt_EndDateLicense_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_EndDateLicense_TbEncryptDecrypt = _Updated._Yes Then
                        ' Trio members are separate blocks. A filled Reference and Decrypt with an
                        ' empty, unflagged Encrypt give "Col2187 , Col2189", with no gap or
                        ' placeholder left for the skipped Col2188.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2189"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_EndDateLicense_TbEncryptDecrypt", "Decrypt_EndDateLicense_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_EndDateLicense_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_EndDateLicense_TbEncryptDecrypt)
                    End If

                    ' The Region trio, Col2190 to Col2192, follows the same
                    ' write-if-filled-or-flagged rule as every field.
                    If Not ._Reference_Region_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Region_TbEncryptDecrypt = _Updated._Yes Then
                        ' Moving a whole block to another position only changes where its column
                        ' and its parameter appear in the lists. The INSERT pairs each column with
                        ' the value at the same position, so the stored row is the same.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2190"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_Region_TbEncryptDecrypt", "Reference_Region_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Region_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Region_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Region, Col2191. When only this field of the trio is filled, the
                    ' separator logic still yields a well-formed list, because the comma depends
                    ' on the list built so far, not on neighbouring fields.
                    If Not ._Encrypt_Region_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Region_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2191"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_Region_TbEncryptDecrypt", "Encrypt_Region_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Region_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Region_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Region, Col2192; added after Encrypt_Region so the Region columns
                    ' appear in Reference, Encrypt, Decrypt order in the statement.
                    If Not ._Decrypt_Region_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Region_TbEncryptDecrypt = _Updated._Yes Then
                        ' A new field added to a trio needs its own field test, separator If,
                        ' column literal, value entry, parameter name and parameter value. A
                        ' matching block in the plain-parameter branch is needed only if that path
                        ' must write the column too.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2192"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_Region_TbEncryptDecrypt", "Decrypt_Region_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Region_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Region_TbEncryptDecrypt)
                    End If

                    ' The VersionSoftware trio, Col2193 to Col2195. After this trio the column
                    ' numbers jump, so the next blocks cannot be found by counting upward from
                    ' Col2195.
                    If Not ._Reference_VersionSoftware_TbEncryptDecrypt = String.Empty Or ._Update_Reference_VersionSoftware_TbEncryptDecrypt = _Updated._Yes Then
                        ' The five trios from NameComputer to VersionSoftware cover Col2181 to
                        ' Col2195: fifteen columns, one per field, with each number used by
                        ' exactly one field.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2193"
                        ' The helper is given a field name, not a column name. If a column number
                        ' changes, the helper call stays as it is and only the column literal
                        ' moves.
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_VersionSoftware_TbEncryptDecrypt", "Reference_VersionSoftware_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_VersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_VersionSoftware_TbEncryptDecrypt)
                    End If

                    ' Encrypt_VersionSoftware, Col2194; independent of the caption fields further
                    ' down, which use their own columns.
                    If Not ._Encrypt_VersionSoftware_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_VersionSoftware_TbEncryptDecrypt = _Updated._Yes Then
                        ' In a record where only the VersionSoftware trio is filled, this branch
                        ' writes three columns and calls the helper three times. The statement
                        ' then reads " Insert into Tb115 ( Col2193 , Col2194 , Col2195 ) values (
                        ' ... )", with the three helper fragments between the parentheses in that
                        ' order.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2194"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_VersionSoftware_TbEncryptDecrypt", "Encrypt_VersionSoftware_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_VersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_VersionSoftware_TbEncryptDecrypt)
                    End If

                    ' Decrypt_VersionSoftware, Col2195, the last column of the first consecutive
                    ' run used in this branch.
                    If Not ._Decrypt_VersionSoftware_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_VersionSoftware_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2195"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_VersionSoftware_TbEncryptDecrypt", "Decrypt_VersionSoftware_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_VersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_VersionSoftware_TbEncryptDecrypt)
                    End If

                    ' The download-address fields start here, using Col2307 to Col2309. The blocks
                    ' are ordered by field, not by column number, which is harmless because each
                    ' value is appended right after its own column name.
                    If Not ._Reference_AddressDownloadReportOne_TbEncryptDecrypt = String.Empty Or ._Update_Reference_AddressDownloadReportOne_TbEncryptDecrypt = _Updated._Yes Then
                        ' Column numbers in the generated INSERT need not be ascending, because
                        ' SQL pairs columns with values by position. Example: with only
                        ' Decrypt_VersionSoftware and Reference_AddressDownloadReportOne chosen,
                        ' the column list reads "Col2195 , Col2307".
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2307"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_AddressDownloadReportOne_TbEncryptDecrypt", "Reference_AddressDownloadReportOne_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadReportOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If

                    ' Encrypt_AddressDownloadReportOne, Col2308. Address strings are passed as
                    ' parameters, so characters such as quotes or slashes in them never touch the
                    ' SQL text built here.
                    If Not ._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2308"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_AddressDownloadReportOne_TbEncryptDecrypt", "Encrypt_AddressDownloadReportOne_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If

                    ' Decrypt_AddressDownloadReportOne, Col2309; the matching caption columns
                    ' Col2310 to Col2312 are written much later in the list.
                    If Not ._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = _Updated._Yes Then
                        ' This method never measures the length of a value. A column's size limit,
                        ' if it has one, is enforced only when the statement runs, which matters
                        ' for long text such as these address fields.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2309"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_AddressDownloadReportOne_TbEncryptDecrypt", "Decrypt_AddressDownloadReportOne_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If

                    ' The AddressDownloadSoftwareOne trio, Col2313 to Col2315; it comes directly
                    ' after the ReportOne trio in block order.
                    If Not ._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = String.Empty Or ._Update_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2313"
                        ' Renaming a property of the record changes the member access in the test
                        ' and the Add, but not these string literals. After such a rename the code
                        ' still compiles and runs, and the helper and the parameter keep the old
                        ' name.
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt", "Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If

                    ' Encrypt_AddressDownloadSoftwareOne, Col2314; written only when filled or
                    ' flagged, like its Reference and Decrypt siblings.
                    If Not ._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2314"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt", "Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If

                    ' Decrypt_AddressDownloadSoftwareOne, Col2315; keep the "One" suffix in all
                    ' three literals, since the "Two" fields below use different columns.
                    If Not ._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2315"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt", "Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If

                    ' The "Two" address fields move to another run of columns, Col2423 to Col2428,
                    ' separate from the "One" fields.
                    If Not ._Reference_AddressDownloadReportTwo_TbEncryptDecrypt = String.Empty Or ._Update_Reference_AddressDownloadReportTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2423"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_AddressDownloadReportTwo_TbEncryptDecrypt", "Reference_AddressDownloadReportTwo_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadReportTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If

                    ' Encrypt_AddressDownloadReportTwo, Col2424. Mixing up the One and Two
                    ' literals would still run, but would store values in each other's columns.
                    If Not ._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2424"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt", "Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If

                    ' Decrypt_AddressDownloadReportTwo, Col2425.
                    If Not ._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2425"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt", "Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If

                    ' The AddressDownloadSoftwareTwo trio, Col2426 to Col2428; the parameter names
                    ' mirror the field names exactly.
                    If Not ._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = String.Empty Or ._Update_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = _Updated._Yes Then
                        ' Both branches queue the same "@" names for the same field. Code that
                        ' reads _lstParameterName therefore sees identical names whichever branch
                        ' ran; only the text in the value list differs.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2426"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt", "Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If

                    ' Encrypt_AddressDownloadSoftwareTwo, Col2427.
                    If Not ._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2427"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt", "Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If

                    ' Decrypt_AddressDownloadSoftwareTwo, Col2428.
                    If Not ._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2428"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt", "Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If

                    ' The DirectFromAddressDownload trio takes Col2429 to Col2431, continuing the
                    ' run started by the "Two" address fields.
                    If Not ._Reference_DirectFromAddressDownload_TbEncryptDecrypt = String.Empty Or ._Update_Reference_DirectFromAddressDownload_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2429"
                        ' Every field is queued under its own "@" name in this branch too, where
                        ' the statement text comes from the helper. Whether the fragment uses that
                        ' name depends on the helper; the name and value are paired either way.
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_DirectFromAddressDownload_TbEncryptDecrypt", "Reference_DirectFromAddressDownload_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_DirectFromAddressDownload_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If

                    ' Encrypt_DirectFromAddressDownload, Col2430.
                    If Not ._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2430"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_DirectFromAddressDownload_TbEncryptDecrypt", "Encrypt_DirectFromAddressDownload_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If

                    ' Decrypt_DirectFromAddressDownload, Col2431, the highest column number
                    ' written by this method.
                    If Not ._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2431"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_DirectFromAddressDownload_TbEncryptDecrypt", "Decrypt_DirectFromAddressDownload_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If

                    ' The CaptionVersionSoftware trio uses Col2310 to Col2312, numbers that fall
                    ' between the ReportOne and SoftwareOne columns. It is written after Col2431
                    ' here, which is fine because the column and value lists stay paired block by
                    ' block.
                    If Not ._Reference_CaptionVersionSoftware_TbEncryptDecrypt = String.Empty Or ._Update_Reference_CaptionVersionSoftware_TbEncryptDecrypt = _Updated._Yes Then
                        ' Worked order example: with Reference_DirectFromAddressDownload and
                        ' Reference_CaptionVersionSoftware both filled, the column list ends "...
                        ' Col2429 , Col2310". The parameter list ends with
                        ' "@Reference_DirectFromAddressDownload_TbEncryptDecrypt" followed by
                        ' "@Reference_CaptionVersionSoftware_TbEncryptDecrypt", position for
                        ' position.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2310"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_CaptionVersionSoftware_TbEncryptDecrypt", "Reference_CaptionVersionSoftware_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_CaptionVersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If

                    ' Encrypt_CaptionVersionSoftware, Col2311.
                    If Not ._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        ' A record that fills both the VersionSoftware and CaptionVersionSoftware
                        ' trios gets Col2193 to Col2195 early in the list and Col2310 to Col2312
                        ' much later. Any chosen address columns sit between them.
                        StrSqlCulomn &= "Col2311"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_CaptionVersionSoftware_TbEncryptDecrypt", "Encrypt_CaptionVersionSoftware_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If

                    ' Decrypt_CaptionVersionSoftware, Col2312.
                    If Not ._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2312"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_CaptionVersionSoftware_TbEncryptDecrypt", "Decrypt_CaptionVersionSoftware_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If

                    ' The MaxValue trio returns to the low run, Col2196 to Col2198. Like every
                    ' field it is compared as text, so a limit such as "0" counts as filled and is
                    ' written.
                    If Not ._Reference_MaxValue_TbEncryptDecrypt = String.Empty Or ._Update_Reference_MaxValue_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2196"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_MaxValue_TbEncryptDecrypt", "Reference_MaxValue_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_MaxValue_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_MaxValue_TbEncryptDecrypt)
                    End If

                    ' Encrypt_MaxValue, Col2197. An empty string is not read as zero; without its
                    ' update flag, an empty value is simply left out.
                    If Not ._Encrypt_MaxValue_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_MaxValue_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2197"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_MaxValue_TbEncryptDecrypt", "Encrypt_MaxValue_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_MaxValue_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_MaxValue_TbEncryptDecrypt)
                    End If

                    ' Decrypt_MaxValue, Col2198.
                    If Not ._Decrypt_MaxValue_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_MaxValue_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        ' By the end of the MaxValue trio, this branch has considered twelve
                        ' trios, NameComputer through MaxValue, which is thirty-six fields.
                        StrSqlCulomn &= "Col2198"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_MaxValue_TbEncryptDecrypt", "Decrypt_MaxValue_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_MaxValue_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_MaxValue_TbEncryptDecrypt)
                    End If

                    ' The TypeDataBase trio, Col2199 to Col2201, appears only in this passphrase
                    ' branch. The plain-parameter branch below has no block for these three
                    ' columns, so they are written only when this branch runs.
                    If Not ._Reference_TypeDataBase_TbEncryptDecrypt = String.Empty Or ._Update_Reference_TypeDataBase_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2199"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_TypeDataBase_TbEncryptDecrypt", "Reference_TypeDataBase_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_TypeDataBase_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_TypeDataBase_TbEncryptDecrypt)
                    End If

                    ' Encrypt_TypeDataBase, Col2200; like the rest of this trio, it has no
                    ' counterpart in the plain-parameter branch.
                    If Not ._Encrypt_TypeDataBase_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_TypeDataBase_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2200"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_TypeDataBase_TbEncryptDecrypt", "Encrypt_TypeDataBase_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_TypeDataBase_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_TypeDataBase_TbEncryptDecrypt)
                    End If

                    ' Decrypt_TypeDataBase, Col2201; this is the last of the three columns the
                    ' plain-parameter branch never fills.
                    If Not ._Decrypt_TypeDataBase_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_TypeDataBase_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2201"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_TypeDataBase_TbEncryptDecrypt", "Decrypt_TypeDataBase_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_TypeDataBase_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_TypeDataBase_TbEncryptDecrypt)
                    End If

                    ' The IS_Main trio, Col2202 to Col2204. It is a text field here too, so
                    ' whatever marks "main" is stored as the given string, with no conversion to a
                    ' Boolean.
                    If Not ._Reference_IS_Main_TbEncryptDecrypt = String.Empty Or ._Update_Reference_IS_Main_TbEncryptDecrypt = _Updated._Yes Then
                        ' A skipped field's column is left out of the INSERT, and Tb115 fills it
                        ' as it fills any omitted column: with its default, with NULL, or by
                        ' rejecting the row when the column allows neither.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2202"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_IS_Main_TbEncryptDecrypt", "Reference_IS_Main_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_IS_Main_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_IS_Main_TbEncryptDecrypt)
                    End If

                    ' Encrypt_IS_Main, Col2203.
                    If Not ._Encrypt_IS_Main_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_IS_Main_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        ' In this branch the TypeDataBase blocks run just before IS_Main, so the
                        ' column list can read "... Col2201 , Col2202 ...". In the plain branch,
                        ' Col2198 can be followed directly by Col2202.
                        StrSqlCulomn &= "Col2203"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_IS_Main_TbEncryptDecrypt", "Encrypt_IS_Main_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_IS_Main_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_IS_Main_TbEncryptDecrypt)
                    End If

                    ' Decrypt_IS_Main, Col2204.
                    If Not ._Decrypt_IS_Main_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_IS_Main_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2204"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_IS_Main_TbEncryptDecrypt", "Decrypt_IS_Main_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_IS_Main_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_IS_Main_TbEncryptDecrypt)
                    End If

                    ' The Date_Max trio. Its Reference column literal must stay identical to the
                    ' one in the plain-parameter branch, since both branches are meant to fill the
                    ' same columns.
                    If Not ._Reference_Date_Max_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Date_Max_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col22205"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_Date_Max_TbEncryptDecrypt", "Reference_Date_Max_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Date_Max_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Date_Max_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Date_Max, Col2206; compared as text, so no date validation happens
                    ' here.
                    If Not ._Encrypt_Date_Max_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Date_Max_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2206"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_Date_Max_TbEncryptDecrypt", "Encrypt_Date_Max_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Date_Max_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Date_Max_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Date_Max, Col2207.
                    If Not ._Decrypt_Date_Max_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Date_Max_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2207"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_Date_Max_TbEncryptDecrypt", "Decrypt_Date_Max_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Date_Max_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Date_Max_TbEncryptDecrypt)
                    End If

                    ' The Date_Max_For_Edition trio, Col2208 to Col2210; it has its own update
                    ' flags, separate from the Date_Max fields above.
                    If Not ._Reference_Date_Max_For_Edition_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Date_Max_For_Edition_TbEncryptDecrypt = _Updated._Yes Then
                        ' Example with flags only: all three Date_Max_For_Edition fields empty,
                        ' only the Encrypt flag at _Updated._Yes, and nothing else chosen. The
                        ' INSERT lists just Col2209, the helper runs once, and one parameter
                        ' carrying the empty field value is queued.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2208"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_Date_Max_For_Edition_TbEncryptDecrypt", "Reference_Date_Max_For_Edition_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Date_Max_For_Edition_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Date_Max_For_Edition, Col2209.
                    If Not ._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2209"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_Date_Max_For_Edition_TbEncryptDecrypt", "Encrypt_Date_Max_For_Edition_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Date_Max_For_Edition, Col2210.
                    If Not ._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2210"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_Date_Max_For_Edition_TbEncryptDecrypt", "Decrypt_Date_Max_For_Edition_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If

                    ' The Relation trio, Col2212 to Col2214.
                    If Not ._Reference_Relation_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Relation_TbEncryptDecrypt = _Updated._Yes Then
                        ' Inside each remaining group the column numbers run without gaps:
                        ' Relation, then the eighteen Form580 columns, then nine Misarel columns
                        ' and nine Riasat columns.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2212"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_Relation_TbEncryptDecrypt", "Reference_Relation_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Relation_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Relation_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Relation, Col2213.
                    If Not ._Encrypt_Relation_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Relation_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2213"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_Relation_TbEncryptDecrypt", "Encrypt_Relation_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Relation_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Relation_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Relation, Col2214.
                    If Not ._Decrypt_Relation_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Relation_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2214"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_Relation_TbEncryptDecrypt", "Decrypt_Relation_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Relation_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Relation_TbEncryptDecrypt)
                    End If

                    ' Six Form580 trios follow in one consecutive run, Col2250 to Col2267: name,
                    ' family and post for "One", then the same three for "Two".
                    If Not ._Reference_Form580_NameOne_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Form580_NameOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2250"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_Form580_NameOne_TbEncryptDecrypt", "Reference_Form580_NameOne_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_NameOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_NameOne_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Form580_NameOne, Col2251.
                    If Not ._Encrypt_Form580_NameOne_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Form580_NameOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2251"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_Form580_NameOne_TbEncryptDecrypt", "Encrypt_Form580_NameOne_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_NameOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Form580_NameOne, Col2252.
                    If Not ._Decrypt_Form580_NameOne_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Form580_NameOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2252"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_Form580_NameOne_TbEncryptDecrypt", "Decrypt_Form580_NameOne_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_NameOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If

                    ' Form580_FamilyOne, Col2253 to Col2255; each member of the trio is checked
                    ' with its own flag.
                    If Not ._Reference_Form580_FamilyOne_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Form580_FamilyOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2253"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_Form580_FamilyOne_TbEncryptDecrypt", "Reference_Form580_FamilyOne_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_FamilyOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_FamilyOne_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Form580_FamilyOne, Col2254.
                    If Not ._Encrypt_Form580_FamilyOne_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Form580_FamilyOne_TbEncryptDecrypt = _Updated._Yes Then
                        ' Name, family and post blocks all have the same shape. Per block, only
                        ' the column literal, the fields in the test and the three name literals
                        ' differ, so a copy-and-edit slip usually leaves a mismatched literal
                        ' rather than a compile error.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2254"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_Form580_FamilyOne_TbEncryptDecrypt", "Encrypt_Form580_FamilyOne_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Form580_FamilyOne, Col2255.
                    If Not ._Decrypt_Form580_FamilyOne_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Form580_FamilyOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2255"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_Form580_FamilyOne_TbEncryptDecrypt", "Decrypt_Form580_FamilyOne_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If

                    ' Form580_PostOne, Col2256 to Col2258, completing the "One" set.
                    If Not ._Reference_Form580_PostOne_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Form580_PostOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        ' PostOne closes the "One" set at Col2258. Its parameter names differ from
                        ' the NameOne and FamilyOne names only in the middle word, so each block's
                        ' three literals need checking against that block's own column.
                        StrSqlCulomn &= "Col2256"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_Form580_PostOne_TbEncryptDecrypt", "Reference_Form580_PostOne_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_PostOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_PostOne_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Form580_PostOne, Col2257.
                    If Not ._Encrypt_Form580_PostOne_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Form580_PostOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2257"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_Form580_PostOne_TbEncryptDecrypt", "Encrypt_Form580_PostOne_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_PostOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Form580_PostOne, Col2258.
                    If Not ._Decrypt_Form580_PostOne_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Form580_PostOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2258"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_Form580_PostOne_TbEncryptDecrypt", "Decrypt_Form580_PostOne_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_PostOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If

                    ' The "Two" Form580 set starts at Col2259 and mirrors the "One" set three
                    ' columns at a time.
                    If Not ._Reference_Form580_NameTwo_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Form580_NameTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2259"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_Form580_NameTwo_TbEncryptDecrypt", "Reference_Form580_NameTwo_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_NameTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_NameTwo_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Form580_NameTwo, Col2260.
                    If Not ._Encrypt_Form580_NameTwo_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Form580_NameTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2260"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_Form580_NameTwo_TbEncryptDecrypt", "Encrypt_Form580_NameTwo_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_NameTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Form580_NameTwo, Col2261.
                    If Not ._Decrypt_Form580_NameTwo_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Form580_NameTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2261"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_Form580_NameTwo_TbEncryptDecrypt", "Decrypt_Form580_NameTwo_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_NameTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If

                    ' Form580_FamilyTwo, Col2262 to Col2264.
                    If Not ._Reference_Form580_FamilyTwo_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Form580_FamilyTwo_TbEncryptDecrypt = _Updated._Yes Then
                        ' If only the "Two" set is filled, Col2259 is the first column in the list
                        ' and gets no separator, even though the "One" blocks ran before it. A
                        ' block that is skipped leaves both strings untouched.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2262"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_Form580_FamilyTwo_TbEncryptDecrypt", "Reference_Form580_FamilyTwo_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_FamilyTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Form580_FamilyTwo, Col2263.
                    If Not ._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2263"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_Form580_FamilyTwo_TbEncryptDecrypt", "Encrypt_Form580_FamilyTwo_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Form580_FamilyTwo, Col2264.
                    If Not ._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2264"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_Form580_FamilyTwo_TbEncryptDecrypt", "Decrypt_Form580_FamilyTwo_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If

                    ' Form580_PostTwo, Col2265 to Col2267, the end of the Form580 run.
                    If Not ._Reference_Form580_PostTwo_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Form580_PostTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2265"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_Form580_PostTwo_TbEncryptDecrypt", "Reference_Form580_PostTwo_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_PostTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_PostTwo_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Form580_PostTwo, Col2266.
                    If Not ._Encrypt_Form580_PostTwo_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Form580_PostTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2266"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_Form580_PostTwo_TbEncryptDecrypt", "Encrypt_Form580_PostTwo_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_PostTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Form580_PostTwo, Col2267.
                    If Not ._Decrypt_Form580_PostTwo_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Form580_PostTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        ' This is the last Form580 block. If every Form580 field was filled and
                        ' nothing else, the column list now runs from Col2250 to Col2267 in order:
                        ' eighteen entries, seventeen separators, eighteen helper calls and
                        ' eighteen parameter pairs.
                        StrSqlCulomn &= "Col2267"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_Form580_PostTwo_TbEncryptDecrypt", "Decrypt_Form580_PostTwo_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_PostTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If

                    ' The Misarel name, family and post trios continue directly at Col2268 to
                    ' Col2276.
                    If Not ._Reference_NameMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Reference_NameMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2268"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_NameMisarel_TbEncryptDecrypt", "Reference_NameMisarel_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_NameMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_NameMisarel_TbEncryptDecrypt)
                    End If

                    ' Encrypt_NameMisarel, Col2269.
                    If Not ._Encrypt_NameMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_NameMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        ' A trio whose three fields are all empty and unflagged contributes
                        ' nothing: no separator, no column, no helper call and no parameter.
                        ' Skipping a whole trio therefore cannot disturb the entries around it.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2269"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_NameMisarel_TbEncryptDecrypt", "Encrypt_NameMisarel_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_NameMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_NameMisarel_TbEncryptDecrypt)
                    End If

                    ' Decrypt_NameMisarel, Col2270.
                    If Not ._Decrypt_NameMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_NameMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2270"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_NameMisarel_TbEncryptDecrypt", "Decrypt_NameMisarel_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_NameMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_NameMisarel_TbEncryptDecrypt)
                    End If

                    ' FamilyMisarel, Col2271 to Col2273.
                    If Not ._Reference_FamilyMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Reference_FamilyMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2271"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_FamilyMisarel_TbEncryptDecrypt", "Reference_FamilyMisarel_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_FamilyMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_FamilyMisarel_TbEncryptDecrypt)
                    End If

                    ' Encrypt_FamilyMisarel, Col2272.
                    If Not ._Encrypt_FamilyMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_FamilyMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2272"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_FamilyMisarel_TbEncryptDecrypt", "Encrypt_FamilyMisarel_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_FamilyMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If

                    ' Decrypt_FamilyMisarel, Col2273.
                    If Not ._Decrypt_FamilyMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_FamilyMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2273"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_FamilyMisarel_TbEncryptDecrypt", "Decrypt_FamilyMisarel_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_FamilyMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If

                    ' PostMisarel, Col2274 to Col2276.
                    If Not ._Reference_PostMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Reference_PostMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        ' Every field in this branch gets the same treatment: one test, one
                        ' column, one helper fragment, one parameter. No field is handled
                        ' differently because of what it holds.
                        StrSqlCulomn &= "Col2274"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_PostMisarel_TbEncryptDecrypt", "Reference_PostMisarel_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_PostMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_PostMisarel_TbEncryptDecrypt)
                    End If

                    ' Encrypt_PostMisarel, Col2275.
                    If Not ._Encrypt_PostMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_PostMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2275"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_PostMisarel_TbEncryptDecrypt", "Encrypt_PostMisarel_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_PostMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_PostMisarel_TbEncryptDecrypt)
                    End If

                    ' Decrypt_PostMisarel, Col2276.
                    If Not ._Decrypt_PostMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_PostMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2276"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_PostMisarel_TbEncryptDecrypt", "Decrypt_PostMisarel_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_PostMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_PostMisarel_TbEncryptDecrypt)
                    End If

                    ' The Riasat name, family and post trios take the last consecutive run,
                    ' Col2277 to Col2285.
                    If Not ._Reference_NameRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Reference_NameRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        ' Before this block, the branch has considered twenty-six trios,
                        ' seventy-eight fields. The three Riasat trios starting here are the last
                        ' nine fields.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2277"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_NameRiasat_TbEncryptDecrypt", "Reference_NameRiasat_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_NameRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_NameRiasat_TbEncryptDecrypt)
                    End If

                    ' Encrypt_NameRiasat, Col2278.
                    If Not ._Encrypt_NameRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_NameRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2278"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_NameRiasat_TbEncryptDecrypt", "Encrypt_NameRiasat_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_NameRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_NameRiasat_TbEncryptDecrypt)
                    End If

                    ' Decrypt_NameRiasat, Col2279.
                    If Not ._Decrypt_NameRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_NameRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2279"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_NameRiasat_TbEncryptDecrypt", "Decrypt_NameRiasat_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_NameRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_NameRiasat_TbEncryptDecrypt)
                    End If

                    ' FamilyRiasat, Col2280 to Col2282.
                    If Not ._Reference_FamilyRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Reference_FamilyRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2280"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_FamilyRiasat_TbEncryptDecrypt", "Reference_FamilyRiasat_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_FamilyRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_FamilyRiasat_TbEncryptDecrypt)
                    End If

                    ' Encrypt_FamilyRiasat, Col2281.
                    If Not ._Encrypt_FamilyRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_FamilyRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2281"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_FamilyRiasat_TbEncryptDecrypt", "Encrypt_FamilyRiasat_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_FamilyRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If

                    ' Decrypt_FamilyRiasat, Col2282.
                    If Not ._Decrypt_FamilyRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_FamilyRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2282"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_FamilyRiasat_TbEncryptDecrypt", "Decrypt_FamilyRiasat_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_FamilyRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If

                    ' PostRiasat, Col2283 to Col2285.
                    If Not ._Reference_PostRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Reference_PostRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2283"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Reference_PostRiasat_TbEncryptDecrypt", "Reference_PostRiasat_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_PostRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_PostRiasat_TbEncryptDecrypt)
                    End If

                    ' Encrypt_PostRiasat, Col2284.
                    If Not ._Encrypt_PostRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_PostRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2284"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Encrypt_PostRiasat_TbEncryptDecrypt", "Encrypt_PostRiasat_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_PostRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_PostRiasat_TbEncryptDecrypt)
                    End If

                    ' This is the last block of the passphrase branch. The branch has 29 trios, so
                    ' at most 87 columns and 87 values can be written here, with one queued
                    ' parameter per written column.
                    If Not ._Decrypt_PostRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_PostRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        ' After this block control leaves the With and reaches the empty-list
                        ' test. No field of the record is read after that point.
                        StrSqlCulomn &= "Col2285"
                        StrSqlValue &= _GetString_EncryptByPassPhrase("Decrypt_PostRiasat_TbEncryptDecrypt", "Decrypt_PostRiasat_TbEncryptDecrypt", _TypeItem._Insert_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_PostRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_PostRiasat_TbEncryptDecrypt)
                    End If

                Else

                    ' Plain-parameter branch: each value entry is the bare "@" marker, so the
                    ' field value is stored exactly as given, with no passphrase step in the SQL.
                    ' The column names match the passphrase branch, so either path fills the same
                    ' columns for the same field.
                    If Not ._Reference_NameComputer_TbEncryptDecrypt = String.Empty Or ._Update_Reference_NameComputer_TbEncryptDecrypt = _Updated._Yes Then
                        ' The separator test and both appends work as in the passphrase branch;
                        ' only the value entry changes. A field chosen here therefore puts the
                        ' same column at the same position as it would there.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        ' This branch never calls _GetString_EncryptByPassPhrase, so a call that
                        ' lands here makes no helper calls, whatever fields are chosen.
                        StrSqlCulomn &= "Col2181"
                        ' This marker is the same name queued in _lstParameterName two lines down;
                        ' the two literals must stay identical for the value to line up with its
                        ' marker.
                        StrSqlValue &= "@Reference_NameComputer_TbEncryptDecrypt"
                        ' ClsDataBase in these lines is the local variable declared at the top of
                        ' the method. Every member access on it goes through the instance created
                        ' for this call, which is also the one that runs the insert.
                        ClsDataBase._lstParameterName.Add("@Reference_NameComputer_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_NameComputer_TbEncryptDecrypt)
                    End If

                    ' Encrypt_NameComputer, Col2182, written under the same filled-or-flagged rule
                    ' as in the other branch.
                    If Not ._Encrypt_NameComputer_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_NameComputer_TbEncryptDecrypt = _Updated._Yes Then
                        ' Worked case for this branch: Reference_NameComputer holds "A",
                        ' Encrypt_NameComputer is empty but flagged, and nothing else is chosen.
                        ' The statement becomes " Insert into Tb115 ( Col2181 , Col2182 ) values (
                        ' @Reference_NameComputer_TbEncryptDecrypt ,
                        ' @Encrypt_NameComputer_TbEncryptDecrypt )", with "A" and the empty field
                        ' queued at indexes 0 and 1.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2182"
                        StrSqlValue &= "@Encrypt_NameComputer_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_NameComputer_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_NameComputer_TbEncryptDecrypt)
                    End If

                    ' Decrypt_NameComputer, Col2183.
                    If Not ._Decrypt_NameComputer_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_NameComputer_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2183"
                        StrSqlValue &= "@Decrypt_NameComputer_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_NameComputer_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_NameComputer_TbEncryptDecrypt)
                    End If

                    ' The IP trio, Col2184 to Col2186, stored as given.
                    If Not ._Reference_IP_TbEncryptDecrypt = String.Empty Or ._Update_Reference_IP_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2184"
                        ' In this branch the value list is built only from literals in this
                        ' method, so the statement text depends only on which fields are chosen.
                        ' Two calls that choose the same fields produce identical SQL.
                        StrSqlValue &= "@Reference_IP_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_IP_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_IP_TbEncryptDecrypt)
                    End If

                    ' Encrypt_IP, Col2185.
                    If Not ._Encrypt_IP_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_IP_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2185"
                        StrSqlValue &= "@Encrypt_IP_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_IP_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_IP_TbEncryptDecrypt)
                    End If

                    ' Decrypt_IP, Col2186.
                    If Not ._Decrypt_IP_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_IP_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2186"
                        StrSqlValue &= "@Decrypt_IP_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_IP_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_IP_TbEncryptDecrypt)
                    End If

                    ' EndDateLicense, Col2187 to Col2189, passed as given text.
                    If Not ._Reference_EndDateLicense_TbEncryptDecrypt = String.Empty Or ._Update_Reference_EndDateLicense_TbEncryptDecrypt = _Updated._Yes Then
                        ' A flagged-but-empty field works the same way here: its marker is written
                        ' and the empty field value is queued for it. The column is named in the
                        ' INSERT and given that value, rather than being left out.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2187"
                        StrSqlValue &= "@Reference_EndDateLicense_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_EndDateLicense_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_EndDateLicense_TbEncryptDecrypt)
                    End If

                    ' Encrypt_EndDateLicense, Col2188.
                    If Not ._Encrypt_EndDateLicense_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_EndDateLicense_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2188"
                        StrSqlValue &= "@Encrypt_EndDateLicense_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_EndDateLicense_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_EndDateLicense_TbEncryptDecrypt)
                    End If

                    ' Decrypt_EndDateLicense, Col2189.
                    If Not ._Decrypt_EndDateLicense_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_EndDateLicense_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2189"
                        StrSqlValue &= "@Decrypt_EndDateLicense_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_EndDateLicense_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_EndDateLicense_TbEncryptDecrypt)
                    End If

                    ' Region, Col2190 to Col2192.
                    If Not ._Reference_Region_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Region_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2190"
                        StrSqlValue &= "@Reference_Region_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Region_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Region_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Region, Col2191.
                    If Not ._Encrypt_Region_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Region_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2191"
                        ' Region example: Reference_Region and Decrypt_Region filled,
                        ' Encrypt_Region empty and unflagged, nothing else chosen. That gives the
                        ' columns "Col2190 , Col2192", markers for the two filled fields, and two
                        ' parameters.
                        StrSqlValue &= "@Encrypt_Region_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Region_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Region_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Region, Col2192.
                    If Not ._Decrypt_Region_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Region_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2192"
                        StrSqlValue &= "@Decrypt_Region_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Region_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Region_TbEncryptDecrypt)
                    End If

                    ' VersionSoftware, Col2193 to Col2195.
                    If Not ._Reference_VersionSoftware_TbEncryptDecrypt = String.Empty Or ._Update_Reference_VersionSoftware_TbEncryptDecrypt = _Updated._Yes Then
                        ' Each branch keeps its own copy of every block. A change to a field's
                        ' test, column or name in one branch is not seen by the other, so search
                        ' both branches for the field name when editing.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2193"
                        StrSqlValue &= "@Reference_VersionSoftware_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_VersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_VersionSoftware_TbEncryptDecrypt)
                    End If

                    ' Encrypt_VersionSoftware, Col2194.
                    If Not ._Encrypt_VersionSoftware_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_VersionSoftware_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2194"
                        StrSqlValue &= "@Encrypt_VersionSoftware_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_VersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_VersionSoftware_TbEncryptDecrypt)
                    End If

                    ' Decrypt_VersionSoftware, Col2195.
                    If Not ._Decrypt_VersionSoftware_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_VersionSoftware_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2195"
                        StrSqlValue &= "@Decrypt_VersionSoftware_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_VersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_VersionSoftware_TbEncryptDecrypt)
                    End If

                    ' The download-address fields use Col2307 to Col2309 here as well, in the same
                    ' block order as the passphrase branch.
                    If Not ._Reference_AddressDownloadReportOne_TbEncryptDecrypt = String.Empty Or ._Update_Reference_AddressDownloadReportOne_TbEncryptDecrypt = _Updated._Yes Then
                        ' Blocks here also run in field order, so the column list can jump from
                        ' Col2195 to Col2307 and later back down to Col2310 and Col2196.
                        ' Positional pairing of columns and markers keeps each value in its own
                        ' column.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2307"
                        StrSqlValue &= "@Reference_AddressDownloadReportOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadReportOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If

                    ' Encrypt_AddressDownloadReportOne, Col2308.
                    If Not ._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2308"
                        StrSqlValue &= "@Encrypt_AddressDownloadReportOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If

                    ' Decrypt_AddressDownloadReportOne, Col2309.
                    If Not ._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2309"
                        StrSqlValue &= "@Decrypt_AddressDownloadReportOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If

                    ' AddressDownloadSoftwareOne, Col2313 to Col2315.
                    If Not ._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = String.Empty Or ._Update_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2313"
                        StrSqlValue &= "@Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If

                    ' Encrypt_AddressDownloadSoftwareOne, Col2314.
                    If Not ._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2314"
                        StrSqlValue &= "@Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If

                    ' Decrypt_AddressDownloadSoftwareOne, Col2315.
                    If Not ._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2315"
                        StrSqlValue &= "@Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If

                    ' AddressDownloadReportTwo, Col2423 to Col2425.
                    If Not ._Reference_AddressDownloadReportTwo_TbEncryptDecrypt = String.Empty Or ._Update_Reference_AddressDownloadReportTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2423"
                        StrSqlValue &= "@Reference_AddressDownloadReportTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadReportTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If

                    ' Encrypt_AddressDownloadReportTwo, Col2424.
                    If Not ._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2424"
                        StrSqlValue &= "@Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If

                    ' Decrypt_AddressDownloadReportTwo, Col2425.
                    If Not ._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2425"
                        StrSqlValue &= "@Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If

                    ' AddressDownloadSoftwareTwo, Col2426 to Col2428.
                    If Not ._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = String.Empty Or ._Update_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2426"
                        StrSqlValue &= "@Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If

                    ' Encrypt_AddressDownloadSoftwareTwo, Col2427.
                    If Not ._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2427"
                        StrSqlValue &= "@Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If

                    ' Decrypt_AddressDownloadSoftwareTwo, Col2428.
                    If Not ._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2428"
                        StrSqlValue &= "@Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If

                    ' DirectFromAddressDownload, Col2429 to Col2431.
                    If Not ._Reference_DirectFromAddressDownload_TbEncryptDecrypt = String.Empty Or ._Update_Reference_DirectFromAddressDownload_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2429"
                        StrSqlValue &= "@Reference_DirectFromAddressDownload_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_DirectFromAddressDownload_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If

                    ' Encrypt_DirectFromAddressDownload, Col2430.
                    If Not ._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2430"
                        StrSqlValue &= "@Encrypt_DirectFromAddressDownload_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If

                    ' Decrypt_DirectFromAddressDownload, Col2431.
                    If Not ._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2431"
                        StrSqlValue &= "@Decrypt_DirectFromAddressDownload_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If

                    ' CaptionVersionSoftware, Col2310 to Col2312, appended after Col2431 just as
                    ' in the passphrase branch.
                    If Not ._Reference_CaptionVersionSoftware_TbEncryptDecrypt = String.Empty Or ._Update_Reference_CaptionVersionSoftware_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2310"
                        StrSqlValue &= "@Reference_CaptionVersionSoftware_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_CaptionVersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If

                    ' Encrypt_CaptionVersionSoftware, Col2311.
                    If Not ._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2311"
                        StrSqlValue &= "@Encrypt_CaptionVersionSoftware_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If

                    ' Decrypt_CaptionVersionSoftware, Col2312.
                    If Not ._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2312"
                        StrSqlValue &= "@Decrypt_CaptionVersionSoftware_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If

                    ' MaxValue, Col2196 to Col2198, stored as the given text.
                    If Not ._Reference_MaxValue_TbEncryptDecrypt = String.Empty Or ._Update_Reference_MaxValue_TbEncryptDecrypt = _Updated._Yes Then
                        ' The plain branch has covered twelve trios by this point, NameComputer
                        ' through MaxValue: the same twelve the passphrase branch covers before
                        ' its TypeDataBase trio.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2196"
                        StrSqlValue &= "@Reference_MaxValue_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_MaxValue_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_MaxValue_TbEncryptDecrypt)
                    End If

                    ' Encrypt_MaxValue, Col2197.
                    If Not ._Encrypt_MaxValue_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_MaxValue_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2197"
                        StrSqlValue &= "@Encrypt_MaxValue_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_MaxValue_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_MaxValue_TbEncryptDecrypt)
                    End If

                    ' Decrypt_MaxValue, Col2198.
                    If Not ._Decrypt_MaxValue_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_MaxValue_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2198"
                        StrSqlValue &= "@Decrypt_MaxValue_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_MaxValue_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_MaxValue_TbEncryptDecrypt)
                    End If

                    ' This branch goes from MaxValue straight to IS_Main, with no TypeDataBase
                    ' blocks. Col2199 to Col2201 are therefore never part of the INSERT on this
                    ' path, and this branch writes at most 84 columns against 87 in the passphrase
                    ' branch.
                    If Not ._Reference_IS_Main_TbEncryptDecrypt = String.Empty Or ._Update_Reference_IS_Main_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2202"
                        StrSqlValue &= "@Reference_IS_Main_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_IS_Main_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_IS_Main_TbEncryptDecrypt)
                    End If

                    ' Encrypt_IS_Main, Col2203.
                    If Not ._Encrypt_IS_Main_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_IS_Main_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2203"
                        StrSqlValue &= "@Encrypt_IS_Main_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_IS_Main_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_IS_Main_TbEncryptDecrypt)
                    End If

                    ' Decrypt_IS_Main, Col2204.
                    If Not ._Decrypt_IS_Main_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_IS_Main_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2204"
                        StrSqlValue &= "@Decrypt_IS_Main_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_IS_Main_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_IS_Main_TbEncryptDecrypt)
                    End If

                    ' The Date_Max trio. Its Reference column literal matches the passphrase
                    ' branch character for character; change both together if either is edited.
                    If Not ._Reference_Date_Max_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Date_Max_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col22205"
                        StrSqlValue &= "@Reference_Date_Max_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Date_Max_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Date_Max_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Date_Max, Col2206.
                    If Not ._Encrypt_Date_Max_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Date_Max_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2206"
                        StrSqlValue &= "@Encrypt_Date_Max_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Date_Max_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Date_Max_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Date_Max, Col2207.
                    If Not ._Decrypt_Date_Max_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Date_Max_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2207"
                        StrSqlValue &= "@Decrypt_Date_Max_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Date_Max_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Date_Max_TbEncryptDecrypt)
                    End If

                    ' Date_Max_For_Edition, Col2208 to Col2210.
                    If Not ._Reference_Date_Max_For_Edition_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Date_Max_For_Edition_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        ' Example in this branch: only Reference_Date_Max_For_Edition filled gives
                        ' the single column Col2208, the marker
                        ' "@Reference_Date_Max_For_Edition_TbEncryptDecrypt", and one queued
                        ' parameter.
                        StrSqlCulomn &= "Col2208"
                        StrSqlValue &= "@Reference_Date_Max_For_Edition_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Date_Max_For_Edition_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Date_Max_For_Edition, Col2209.
                    If Not ._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2209"
                        StrSqlValue &= "@Encrypt_Date_Max_For_Edition_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Date_Max_For_Edition, Col2210.
                    If Not ._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2210"
                        StrSqlValue &= "@Decrypt_Date_Max_For_Edition_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If

                    ' Relation, Col2212 to Col2214.
                    If Not ._Reference_Relation_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Relation_TbEncryptDecrypt = _Updated._Yes Then
                        ' From Relation to the end, this branch uses the same columns and block
                        ' order as the passphrase branch. For any record, the two branches differ
                        ' only in the value entries and in the TypeDataBase columns.
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2212"
                        StrSqlValue &= "@Reference_Relation_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Relation_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Relation_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Relation, Col2213.
                    If Not ._Encrypt_Relation_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Relation_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2213"
                        StrSqlValue &= "@Encrypt_Relation_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Relation_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Relation_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Relation, Col2214.
                    If Not ._Decrypt_Relation_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Relation_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2214"
                        StrSqlValue &= "@Decrypt_Relation_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Relation_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Relation_TbEncryptDecrypt)
                    End If

                    ' The six Form580 trios, Col2250 to Col2267, in the same order as the
                    ' passphrase branch.
                    If Not ._Reference_Form580_NameOne_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Form580_NameOne_TbEncryptDecrypt = _Updated._Yes Then
                        ' Example: all three NameOne fields filled and nothing else chosen gives
                        ' "Col2250 , Col2251 , Col2252". The value list reads
                        ' "@Reference_Form580_NameOne_TbEncryptDecrypt ,
                        ' @Encrypt_Form580_NameOne_TbEncryptDecrypt ,
                        ' @Decrypt_Form580_NameOne_TbEncryptDecrypt".
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2250"
                        StrSqlValue &= "@Reference_Form580_NameOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_NameOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_NameOne_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Form580_NameOne, Col2251.
                    If Not ._Encrypt_Form580_NameOne_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Form580_NameOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2251"
                        StrSqlValue &= "@Encrypt_Form580_NameOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_NameOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Form580_NameOne, Col2252.
                    If Not ._Decrypt_Form580_NameOne_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Form580_NameOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2252"
                        StrSqlValue &= "@Decrypt_Form580_NameOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_NameOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If

                    ' Form580_FamilyOne, Col2253 to Col2255.
                    If Not ._Reference_Form580_FamilyOne_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Form580_FamilyOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2253"
                        StrSqlValue &= "@Reference_Form580_FamilyOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_FamilyOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_FamilyOne_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Form580_FamilyOne, Col2254.
                    If Not ._Encrypt_Form580_FamilyOne_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Form580_FamilyOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2254"
                        StrSqlValue &= "@Encrypt_Form580_FamilyOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Form580_FamilyOne, Col2255.
                    If Not ._Decrypt_Form580_FamilyOne_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Form580_FamilyOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2255"
                        StrSqlValue &= "@Decrypt_Form580_FamilyOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If

                    ' Form580_PostOne, Col2256 to Col2258.
                    If Not ._Reference_Form580_PostOne_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Form580_PostOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2256"
                        StrSqlValue &= "@Reference_Form580_PostOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_PostOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_PostOne_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Form580_PostOne, Col2257.
                    If Not ._Encrypt_Form580_PostOne_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Form580_PostOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2257"
                        StrSqlValue &= "@Encrypt_Form580_PostOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_PostOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Form580_PostOne, Col2258.
                    If Not ._Decrypt_Form580_PostOne_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Form580_PostOne_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2258"
                        StrSqlValue &= "@Decrypt_Form580_PostOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_PostOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If

                    ' Form580_NameTwo, Col2259 to Col2261.
                    If Not ._Reference_Form580_NameTwo_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Form580_NameTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2259"
                        StrSqlValue &= "@Reference_Form580_NameTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_NameTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_NameTwo_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Form580_NameTwo, Col2260.
                    If Not ._Encrypt_Form580_NameTwo_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Form580_NameTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2260"
                        StrSqlValue &= "@Encrypt_Form580_NameTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_NameTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Form580_NameTwo, Col2261.
                    If Not ._Decrypt_Form580_NameTwo_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Form580_NameTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2261"
                        StrSqlValue &= "@Decrypt_Form580_NameTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_NameTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If

                    ' Form580_FamilyTwo, Col2262 to Col2264.
                    If Not ._Reference_Form580_FamilyTwo_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Form580_FamilyTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2262"
                        StrSqlValue &= "@Reference_Form580_FamilyTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_FamilyTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Form580_FamilyTwo, Col2263.
                    If Not ._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2263"
                        StrSqlValue &= "@Encrypt_Form580_FamilyTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Form580_FamilyTwo, Col2264.
                    If Not ._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2264"
                        StrSqlValue &= "@Decrypt_Form580_FamilyTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If

                    ' Form580_PostTwo, Col2265 to Col2267.
                    If Not ._Reference_Form580_PostTwo_TbEncryptDecrypt = String.Empty Or ._Update_Reference_Form580_PostTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2265"
                        StrSqlValue &= "@Reference_Form580_PostTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_PostTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_PostTwo_TbEncryptDecrypt)
                    End If

                    ' Encrypt_Form580_PostTwo, Col2266.
                    If Not ._Encrypt_Form580_PostTwo_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_Form580_PostTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2266"
                        StrSqlValue &= "@Encrypt_Form580_PostTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_PostTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If

                    ' Decrypt_Form580_PostTwo, Col2267.
                    If Not ._Decrypt_Form580_PostTwo_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_Form580_PostTwo_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2267"
                        StrSqlValue &= "@Decrypt_Form580_PostTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_PostTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If

                    ' The Misarel trios, Col2268 to Col2276.
                    If Not ._Reference_NameMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Reference_NameMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        ' Misarel blocks match the passphrase branch's blocks except for the value
                        ' entry. Moving a block between branches means swapping the helper call
                        ' for the "@" literal, or the reverse, and leaving the other four lines as
                        ' they are.
                        StrSqlCulomn &= "Col2268"
                        StrSqlValue &= "@Reference_NameMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_NameMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_NameMisarel_TbEncryptDecrypt)
                    End If

                    ' Encrypt_NameMisarel, Col2269.
                    If Not ._Encrypt_NameMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_NameMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2269"
                        StrSqlValue &= "@Encrypt_NameMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_NameMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_NameMisarel_TbEncryptDecrypt)
                    End If

                    ' Decrypt_NameMisarel, Col2270.
                    If Not ._Decrypt_NameMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_NameMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2270"
                        StrSqlValue &= "@Decrypt_NameMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_NameMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_NameMisarel_TbEncryptDecrypt)
                    End If

                    ' FamilyMisarel, Col2271 to Col2273.
                    If Not ._Reference_FamilyMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Reference_FamilyMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2271"
                        StrSqlValue &= "@Reference_FamilyMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_FamilyMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_FamilyMisarel_TbEncryptDecrypt)
                    End If

                    ' Encrypt_FamilyMisarel, Col2272.
                    If Not ._Encrypt_FamilyMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_FamilyMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2272"
                        StrSqlValue &= "@Encrypt_FamilyMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_FamilyMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If

                    ' Decrypt_FamilyMisarel, Col2273.
                    If Not ._Decrypt_FamilyMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_FamilyMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2273"
                        StrSqlValue &= "@Decrypt_FamilyMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_FamilyMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If

                    ' PostMisarel, Col2274 to Col2276.
                    If Not ._Reference_PostMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Reference_PostMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2274"
                        StrSqlValue &= "@Reference_PostMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_PostMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_PostMisarel_TbEncryptDecrypt)
                    End If

                    ' Encrypt_PostMisarel, Col2275.
                    If Not ._Encrypt_PostMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_PostMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2275"
                        StrSqlValue &= "@Encrypt_PostMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_PostMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_PostMisarel_TbEncryptDecrypt)
                    End If

                    ' Decrypt_PostMisarel, Col2276.
                    If Not ._Decrypt_PostMisarel_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_PostMisarel_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2276"
                        StrSqlValue &= "@Decrypt_PostMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_PostMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_PostMisarel_TbEncryptDecrypt)
                    End If

                    ' The Riasat trios, Col2277 to Col2285.
                    If Not ._Reference_NameRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Reference_NameRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        ' Riasat example: Reference_NameRiasat and Reference_PostRiasat filled,
                        ' nothing else chosen. That gives the columns "Col2277 , Col2283", two
                        ' markers and two parameters, with no separator before Col2277 because it
                        ' comes first.
                        StrSqlCulomn &= "Col2277"
                        StrSqlValue &= "@Reference_NameRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_NameRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_NameRiasat_TbEncryptDecrypt)
                    End If

                    ' Encrypt_NameRiasat, Col2278.
                    If Not ._Encrypt_NameRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_NameRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2278"
                        StrSqlValue &= "@Encrypt_NameRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_NameRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_NameRiasat_TbEncryptDecrypt)
                    End If

                    ' Decrypt_NameRiasat, Col2279.
                    If Not ._Decrypt_NameRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_NameRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2279"
                        StrSqlValue &= "@Decrypt_NameRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_NameRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_NameRiasat_TbEncryptDecrypt)
                    End If

                    ' FamilyRiasat, Col2280 to Col2282.
                    If Not ._Reference_FamilyRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Reference_FamilyRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2280"
                        StrSqlValue &= "@Reference_FamilyRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_FamilyRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_FamilyRiasat_TbEncryptDecrypt)
                    End If

                    ' Encrypt_FamilyRiasat, Col2281.
                    If Not ._Encrypt_FamilyRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_FamilyRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2281"
                        StrSqlValue &= "@Encrypt_FamilyRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_FamilyRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If

                    ' Decrypt_FamilyRiasat, Col2282.
                    If Not ._Decrypt_FamilyRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_FamilyRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2282"
                        StrSqlValue &= "@Decrypt_FamilyRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_FamilyRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If

                    ' PostRiasat, Col2283 to Col2285.
                    If Not ._Reference_PostRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Reference_PostRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2283"
                        StrSqlValue &= "@Reference_PostRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_PostRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_PostRiasat_TbEncryptDecrypt)
                    End If

                    ' Encrypt_PostRiasat, Col2284.
                    If Not ._Encrypt_PostRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Encrypt_PostRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2284"
                        StrSqlValue &= "@Encrypt_PostRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_PostRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_PostRiasat_TbEncryptDecrypt)
                    End If

                    ' This is the last block of the plain-parameter branch: 28 trios, so at most
                    ' 84 columns, each with one marker and one queued value.
                    If Not ._Decrypt_PostRiasat_TbEncryptDecrypt = String.Empty Or ._Update_Decrypt_PostRiasat_TbEncryptDecrypt = _Updated._Yes Then
                        If StrSqlCulomn <> String.Empty Then
                            StrSqlCulomn &= " , "
                            StrSqlValue &= " , "
                        End If
                        StrSqlCulomn &= "Col2285"
                        StrSqlValue &= "@Decrypt_PostRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_PostRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_PostRiasat_TbEncryptDecrypt)
                    End If

                End If
            End With

            ' Both strings are always appended together, so they are empty together. This catches
            ' the case where no field was filled or flagged, and it returns -1 before any SQL
            ' runs, since "( ) values ( )" is not a valid INSERT.
            If StrSqlCulomn.Trim = String.Empty Or StrSqlValue.Trim = String.Empty Then
                ' This early return does not go through the Catch, so no message is shown. A
                ' caller gets -1 silently when nothing qualifies, and -1 after a message box when
                ' an exception was raised.
                Return -1
            End If
            ' The statement is assembled only from column names, "@" markers and helper fragments.
            ' Field values never enter this text; they reach the database only through the
            ' parameter lists.
            Dim StrSql As String = String.Empty
            ' The table name is fixed in this text. The leading space and the spaces around each
            ' parenthesis are part of the literals, so the finished statement starts with a space
            ' and has spaces inside both lists, which SQL ignores.
            StrSql &= " Insert into Tb115"
            ' Example with only the Reference computer-name field filled, plain branch: " Insert
            ' into Tb115 ( Col2181 ) values ( @Reference_NameComputer_TbEncryptDecrypt )".
            StrSql &= " ( " & StrSqlCulomn & " ) values ( " & StrSqlValue & " )"
            ' The command text is set only after both parameter lists are complete, so the text
            ' and the queued parameters describe the same set of fields.
            ClsDataBase._StrSql = StrSql
            ' The value from _InsertData is passed back to the caller unchanged.
            Return ClsDataBase._InsertData(_TypeDataBase.None, "", False)
        Catch ex As Exception

            ' The user sees the exception's own message under a fixed title with an information
            ' icon; the stack trace is not shown or kept.
            MsgBox(ex.Message, vbInformation, "خطا در وارد کردن اطلاعات")
            ' Same -1 as the nothing-to-insert case above, so a caller that needs to tell the two
            ' apart cannot do so from the return value.
            Return -1
        End Try
    End Function

End Class
