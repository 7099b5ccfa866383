''' <summary>
''' Keeps one database table's physical column codes and readable caption names side by side, and
''' builds the matching in-memory table and SQL fragments from them. Two sets of string constants
''' hold the caption and the Col code for each field. The constructor uses the captions to give this
''' DataTable its columns, while the shared functions translate between the two sets, report length
''' limits, and emit comma-separated column lists for insert and select statements. Select lists
''' that alias physical columns return rows under the caption names, so results line up with the
''' columns this table creates. The nested InfoTable carries one record's values together with
''' per-field change flags.
''' </summary>
Public Class ClsTbVares
    Inherits DataTable

    ''' <summary>
    ''' Serves as this DataTable's TableName and also appears as the literal prefix Tb27. in every
    ''' select list in _GetSqlCommand. Those literals are not built from this constant, so renaming
    ''' the table means editing both by hand.
    ''' </summary>
    Public Const _TablesName As String = "Tb27"
    ''' <summary>
    ''' Caption names are the column names of this DataTable and the aliases that select lists give
    ''' to the physical columns. _GetMaxLength and _AddColumns compare a caller's string against
    ''' these exact values, so the caller must pass the same text. Under the default Option Compare
    ''' Binary that includes matching case.
    ''' </summary>
    Public Const _Name As String = "Name_TbVares"
    Public Const _Family As String = "Family_TbVares"
    Public Const _NFather As String = "NFather_TbVares"
    Public Const _Code As String = "Code_TbVares"
    Public Const _ShSh As String = "ShSh_TbVares"
    Public Const _MSodor As String = "Msodor_TbVares"
    Public Const _DtBorn As String = "DtBorn_TbVares"
    Public Const _Nesbat As String = "Nesbat_TbVares"
    Public Const _Jensiat As String = "Jens_TbVares"
    Public Const _Danesh As String = "Danesh_TbVares"
    Public Const _Bandg As String = "Bandg_TbVares"
    Public Const _Nbank As String = "Nbank_TbVares"
    Public Const _ShHesab As String = "ShHesab_TbVares"
    Public Const _Shobe As String = "Shobe_TbVares"
    Public Const _CShobe As String = "CShobe_TbVares"
    Public Const _Shahrestan As String = "Shahrestan_TbVares"
    Public Const _Sahm As String = "Sahm_TbVares"
    Public Const _Id_TbPrs As String = "ID_TbPrs_TbVares"
    Public Const _ID_TbVares As String = "ID_TbVares"
    Public Const _ID_TbH580 As String = "ID_TbH580"
    Public Const _Malol_TbVares As String = "Malol_TbVares"
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _ID_TbVares_Transfer As String = "ID_TbVares_Transfer"
    Public Const _MSodor_Calrorio As String = "Msodor_Calrorio_TbVares"
    ''' <summary>
    ''' The Text_ captions have no Col counterpart and are not added by _BuildTable. Passed to the
    ''' string lookups in this class, they fall through to the Case Else branches.
    ''' </summary>
    Public Const _Text_Danesh As String = "Text_Danesh_TbVares"
    Public Const _Text_Bandg As String = "Text_Bandg_TbVares"
    Public Const _Text_Malol As String = "Text_Malol_TbVares"
    Public Const _Text_Jensiat As String = "Text_Jens_TbVares"
    Public Const _Text_Nesbat As String = "Text_Nesbat_TbVares"

    ''' <summary>
    ''' Physical column codes in the database table, paired with the captions above by matching
    ''' suffix. The pairing exists only in the Select Case blocks and the literal select lists, and
    ''' all of them must agree with these values.
    ''' </summary>
    Public Const _Col_Name As String = "Col211"
    Public Const _Col_Family As String = "Col212"
    Public Const _Col_NFather As String = "Col213"
    Public Const _Col_Code As String = "Col214"
    Public Const _Col_ShSh As String = "Col215"
    Public Const _Col_MSodor As String = "Col216"
    Public Const _Col_DtBorn As String = "Col217"
    Public Const _Col_Nesbat As String = "Col218"
    Public Const _Col_Jensiat As String = "Col219"
    Public Const _Col_Danesh As String = "Col220"
    Public Const _Col_Bandg As String = "Col221"
    Public Const _Col_Nbank As String = "Col222"
    Public Const _Col_ShHesab As String = "Col223"
    Public Const _Col_Shobe As String = "Col224"
    Public Const _Col_CShobe As String = "Col225"
    Public Const _Col_Shahrestan As String = "Col226"
    Public Const _Col_Sahm As String = "Col227"
    Public Const _Col_Id_TbPrs As String = "Col228"
    Public Const _Col_ID_TbVares As String = "Col229"
    Public Const _Col_ID_TbH580 As String = "Col818"
    Public Const _Col_Malol_TbVares As String = "Col826"
    Public Const _Col_ID_TbUser As String = "Col838"
    Public Const _Col_ID_TbVares_Transfer As String = "Col850"
    Public Const _Col_MSodor_Calrorio As String = "Col2158"

    ''' <summary>
    ''' Every new instance has its caption columns in place before any row is added.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Sets the table name and adds 24 columns, one per caption except the Text_ ones. Columns.Add
    ''' with only a name creates a String column, so every field is held as text here, numeric ones
    ''' included. Running this a second time on the same instance would add names that already
    ''' exist, which DataColumnCollection rejects with an exception, so it works only once per
    ''' instance.
    ''' </summary>
    Public Sub _BuildTable()
        Me.TableName = _TablesName
        Me.Columns.Add(_Name)
        Me.Columns.Add(_Family)
        Me.Columns.Add(_NFather)
        Me.Columns.Add(_Code)
        Me.Columns.Add(_ShSh)
        Me.Columns.Add(_MSodor)
        Me.Columns.Add(_DtBorn)
        Me.Columns.Add(_Nesbat)
        Me.Columns.Add(_Jensiat)
        Me.Columns.Add(_Danesh)
        Me.Columns.Add(_Bandg)
        Me.Columns.Add(_Nbank)
        Me.Columns.Add(_ShHesab)
        Me.Columns.Add(_Shobe)
        Me.Columns.Add(_CShobe)
        Me.Columns.Add(_Shahrestan)
        Me.Columns.Add(_Sahm)
        Me.Columns.Add(_Id_TbPrs)
        Me.Columns.Add(_ID_TbVares)
        Me.Columns.Add(_ID_TbH580)
        ' ID_TbUser is added before Malol_TbVares, unlike the declaration order. The 0-based
        ' ordinals are therefore ID_TbH580 19, ID_TbUser 20, Malol_TbVares 21, ID_TbVares_Transfer
        ' 22 and Msodor_Calrorio 23.
        Me.Columns.Add(_ID_TbUser)
        Me.Columns.Add(_Malol_TbVares)
        Me.Columns.Add(_ID_TbVares_Transfer)
        Me.Columns.Add(_MSodor_Calrorio)
    End Sub

    ''' <summary>
    ''' Returns the character limit for a caption name; for example, "Code_TbVares" gives 10 and
    ''' "Family_TbVares" gives 100. The key is the caption, not the Col code, so "Col214" matches
    ''' nothing. Any unmatched input returns 0, which a caller has to tell apart from a real limit;
    ''' that covers the Text_ captions, an empty string and Nothing, which VB compares as an empty
    ''' string.
    ''' </summary>
    Public Shared Function _GetMaxLength(ByVal _str As String) As Integer

        Select Case _str
            ' Bandg, Danesh, Jensiat, Nesbat and Malol_TbVares each allow a single character;
            ' InfoTable holds these five as Integer.
            Case _Bandg
                Return 1
            Case _Code
                Return 10
            Case _CShobe
                Return 10
            Case _Danesh
                Return 1
            Case _DtBorn
                Return 10
            Case _Family
                Return 100
            ' Every ID caption returns 18 here, and so does Msodor_Calrorio_TbVares further down.
            Case _ID_TbH580
                Return 18
            Case _Id_TbPrs
                Return 18
            Case _ID_TbVares
                Return 18
            Case _Jensiat
                Return 1
            Case _MSodor
                Return 100
            Case _Name
                Return 100
            Case _Nbank
                Return 2
            Case _Nesbat
                Return 1
            Case _NFather
                Return 100
            ' Sahm allows 3 characters of text, although InfoTable keeps it as a Long.
            Case _Sahm
                Return 3
            Case _Shahrestan
                Return 100
            Case _ShHesab
                Return 13
            Case _Shobe
                Return 100
            Case _ShSh
                Return 10
            Case _Malol_TbVares
                Return 1
            Case _ID_TbUser
                Return 18
            Case _ID_TbVares_Transfer
                Return 18
            Case _MSodor_Calrorio
                Return 18
            ' Among the caption constants, only the Text_ ones reach this branch. The table name
            ' and the Col codes land here as well.
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Turns an enum member into a select-list item for its physical column. With _Var_Index left
    ''' at 0, the column is aliased to its caption; for example, _Code_TbVares gives "Col214 as
    ''' Code_TbVares". Any other index, negative values included, gives the bare "Col214".
    ''' </summary>
    Public Shared Function _GetString_Value(ByVal _Var_Str As ClsGlobal._Columns_TbVares, Optional ByVal _Var_Index As Integer = 0) As String

        If _Var_Index = 0 Then
            Select Case _Var_Str
                Case ClsGlobal._Columns_TbVares._Bandg_TbVares
                    Return _Col_Bandg & " as " & _Bandg
                Case ClsGlobal._Columns_TbVares._Code_TbVares
                    Return _Col_Code & " as " & _Code
                Case ClsGlobal._Columns_TbVares._Cshobe_TbVares
                    Return _Col_CShobe & " as " & _CShobe
                Case ClsGlobal._Columns_TbVares._Danesh_TbVares
                    Return _Col_Danesh & " as " & _Danesh
                Case ClsGlobal._Columns_TbVares._DtBorn_TbVares
                    Return _Col_DtBorn & " as " & _DtBorn
                Case ClsGlobal._Columns_TbVares._Family_TbVares
                    Return _Col_Family & " as " & _Family
                Case ClsGlobal._Columns_TbVares._Jensiat_TbVares
                    Return _Col_Jensiat & " as " & _Jensiat
                Case ClsGlobal._Columns_TbVares._MSodor_TbVares
                    Return _Col_MSodor & " as " & _MSodor
                Case ClsGlobal._Columns_TbVares._Name_TbVares
                    Return _Col_Name & " as " & _Name
                Case ClsGlobal._Columns_TbVares._Nbank_TbVares
                    Return _Col_Nbank & " as " & _Nbank
                Case ClsGlobal._Columns_TbVares._Nesbat_TbVares
                    Return _Col_Nesbat & " as " & _Nesbat
                Case ClsGlobal._Columns_TbVares._NFather_TbVares
                    Return _Col_NFather & " as " & _NFather
                Case ClsGlobal._Columns_TbVares._Sahm_TbVares
                    Return _Col_Sahm & " as " & _Sahm
                Case ClsGlobal._Columns_TbVares._Shahrestan_TbVares
                    Return _Col_Shahrestan & " as " & _Shahrestan
                Case ClsGlobal._Columns_TbVares._ShHesab_TbVares
                    Return _Col_ShHesab & " as " & _ShHesab
                Case ClsGlobal._Columns_TbVares._shobe_TbVares
                    Return _Col_Shobe & " as " & _Shobe
                Case ClsGlobal._Columns_TbVares._ShSh_TbVares
                    Return _Col_ShSh & " as " & _ShSh
                Case ClsGlobal._Columns_TbVares._Malol_Tbvares
                    Return _Col_Malol_TbVares & " as " & _Malol_TbVares
                Case ClsGlobal._Columns_TbVares._MSodor_Calrorio
                    Return _Col_MSodor_Calrorio & " as " & _MSodor_Calrorio
                ' Members with no case return Nothing, and none of the ID captions has a case in
                ' this function. Concatenating that Nothing with & in VB contributes an empty
                ' piece rather than raising an error.
                Case Else
                    Return Nothing
            End Select
        Else
            ' Mirrors the branch above without the alias. Both branches must list the same
            ' members, or the two index modes would cover different fields.
            Select Case _Var_Str
                Case ClsGlobal._Columns_TbVares._Bandg_TbVares
                    Return _Col_Bandg
                Case ClsGlobal._Columns_TbVares._Code_TbVares
                    Return _Col_Code
                Case ClsGlobal._Columns_TbVares._Cshobe_TbVares
                    Return _Col_CShobe
                Case ClsGlobal._Columns_TbVares._Danesh_TbVares
                    Return _Col_Danesh
                Case ClsGlobal._Columns_TbVares._DtBorn_TbVares
                    Return _Col_DtBorn
                Case ClsGlobal._Columns_TbVares._Family_TbVares
                    Return _Col_Family
                Case ClsGlobal._Columns_TbVares._Jensiat_TbVares
                    Return _Col_Jensiat
                Case ClsGlobal._Columns_TbVares._MSodor_TbVares
                    Return _Col_MSodor
                Case ClsGlobal._Columns_TbVares._Name_TbVares
                    Return _Col_Name
                Case ClsGlobal._Columns_TbVares._Nbank_TbVares
                    Return _Col_Nbank
                Case ClsGlobal._Columns_TbVares._Nesbat_TbVares
                    Return _Col_Nesbat
                Case ClsGlobal._Columns_TbVares._NFather_TbVares
                    Return _Col_NFather
                Case ClsGlobal._Columns_TbVares._Sahm_TbVares
                    Return _Col_Sahm
                Case ClsGlobal._Columns_TbVares._Shahrestan_TbVares
                    Return _Col_Shahrestan
                Case ClsGlobal._Columns_TbVares._ShHesab_TbVares
                    Return _Col_ShHesab
                Case ClsGlobal._Columns_TbVares._shobe_TbVares
                    Return _Col_Shobe
                Case ClsGlobal._Columns_TbVares._ShSh_TbVares
                    Return _Col_ShSh
                Case ClsGlobal._Columns_TbVares._Malol_Tbvares
                    Return _Col_Malol_TbVares
                Case ClsGlobal._Columns_TbVares._MSodor_Calrorio
                    Return _Col_MSodor_Calrorio
                Case Else
                    Return Nothing
            End Select
        End If

    End Function

    ''' <summary>
    ''' Translates a caption name to its physical Col code, the reverse of the aliasing in the
    ''' select lists; for example, "Sahm_TbVares" becomes "Col227". Unlike _GetString_Value, it also
    ''' covers the ID captions, such as "ID_TbVares_Transfer" to "Col850". Unmatched input returns
    ''' Nothing, and that includes the Text_ captions.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String

        Select Case _str
            Case _Bandg
                Return _Col_Bandg
            Case _Code
                Return _Col_Code
            Case _CShobe
                Return _Col_CShobe
            Case _Danesh
                Return _Col_Danesh
            Case _DtBorn
                Return _Col_DtBorn
            Case _Family
                Return _Col_Family
            Case _ID_TbH580
                Return _Col_ID_TbH580
            Case _Id_TbPrs
                Return _Col_Id_TbPrs
            Case _ID_TbVares
                Return _Col_ID_TbVares
            Case _Jensiat
                Return _Col_Jensiat
            Case _MSodor
                Return _Col_MSodor
            Case _Name
                Return _Col_Name
            Case _Nbank
                Return _Col_Nbank
            Case _Nesbat
                Return _Col_Nesbat
            Case _NFather
                Return _Col_NFather
            Case _Sahm
                Return _Col_Sahm
            Case _Shahrestan
                Return _Col_Shahrestan
            Case _ShHesab
                Return _Col_ShHesab
            Case _Shobe
                Return _Col_Shobe
            Case _ShSh
                Return _Col_ShSh
            Case _Malol_TbVares
                Return _Col_Malol_TbVares
            Case _ID_TbUser
                Return _Col_ID_TbUser
            Case _ID_TbVares_Transfer
                Return _Col_ID_TbVares_Transfer
            Case _MSodor_Calrorio
                Return _Col_MSodor_Calrorio
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Builds one comma-separated column list for the requested kind of statement by appending
    ''' fixed pieces to an empty string. The last item carries no trailing comma, so the result can
    ''' sit directly inside surrounding SQL text. A value that matches no case returns the empty
    ''' string rather than Nothing.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _Str_Sql As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Lists 22 physical codes. ID_TbVares and ID_TbVares_Transfer are not among them. The
            ' values of an insert have to follow this exact order, for example Col826 after Col227
            ' and Col2158 just before the final Col818.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                _Str_Sql &= _Col_Name & ","
                _Str_Sql &= _Col_Family & ","
                _Str_Sql &= _Col_NFather & ","
                _Str_Sql &= _Col_Code & ","
                _Str_Sql &= _Col_ShSh & ","
                _Str_Sql &= _Col_MSodor & ","
                _Str_Sql &= _Col_DtBorn & ","
                _Str_Sql &= _Col_Nesbat & ","
                _Str_Sql &= _Col_Jensiat & ","
                _Str_Sql &= _Col_Danesh & ","
                _Str_Sql &= _Col_Bandg & ","
                _Str_Sql &= _Col_Nbank & ","
                _Str_Sql &= _Col_ShHesab & ","
                _Str_Sql &= _Col_Shobe & ","
                _Str_Sql &= _Col_CShobe & ","
                _Str_Sql &= _Col_Shahrestan & ","
                _Str_Sql &= _Col_Sahm & ","
                _Str_Sql &= _Col_Malol_TbVares & ","
                _Str_Sql &= _Col_ID_TbUser & ","
                _Str_Sql &= _Col_Id_TbPrs & ","
                _Str_Sql &= _Col_MSodor_Calrorio & ","
                _Str_Sql &= _Col_ID_TbH580
            ' Produces text identical to _Insert_Header, item for item. If one of the two lists is
            ' edited, the other needs the same edit to keep both modes aligned.
            Case ClsGlobal._Type_Value_Return._insert_Value
                _Str_Sql &= _Col_Name & ","
                _Str_Sql &= _Col_Family & ","
                _Str_Sql &= _Col_NFather & ","
                _Str_Sql &= _Col_Code & ","
                _Str_Sql &= _Col_ShSh & ","
                _Str_Sql &= _Col_MSodor & ","
                _Str_Sql &= _Col_DtBorn & ","
                _Str_Sql &= _Col_Nesbat & ","
                _Str_Sql &= _Col_Jensiat & ","
                _Str_Sql &= _Col_Danesh & ","
                _Str_Sql &= _Col_Bandg & ","
                _Str_Sql &= _Col_Nbank & ","
                _Str_Sql &= _Col_ShHesab & ","
                _Str_Sql &= _Col_Shobe & ","
                _Str_Sql &= _Col_CShobe & ","
                _Str_Sql &= _Col_Shahrestan & ","
                _Str_Sql &= _Col_Sahm & ","
                _Str_Sql &= _Col_Malol_TbVares & ","
                _Str_Sql &= _Col_ID_TbUser & ","
                _Str_Sql &= _Col_Id_TbPrs & ","
                _Str_Sql &= _Col_MSodor_Calrorio & ","
                _Str_Sql &= _Col_ID_TbH580
            ' Names columns that already carry caption names in the source, each qualified with
            ' the literal Tb27 prefix. The list has 24 items ending with ID_TbVares, in the same
            ' order as every other select mode here.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _Str_Sql &= "Tb27.Name_TbVares,"
                _Str_Sql &= "Tb27.Family_TbVares,"
                _Str_Sql &= "Tb27.NFather_TbVares,"
                _Str_Sql &= "Tb27.Code_TbVares,"
                _Str_Sql &= "Tb27.ShSh_TbVares,"
                _Str_Sql &= "Tb27.Msodor_TbVares,"
                _Str_Sql &= "Tb27.DtBorn_TbVares,"
                _Str_Sql &= "Tb27.Nesbat_TbVares,"
                _Str_Sql &= "Tb27.Jens_TbVares,"
                _Str_Sql &= "Tb27.Danesh_TbVares,"
                _Str_Sql &= "Tb27.Bandg_TbVares,"
                _Str_Sql &= "Tb27.Nbank_TbVares,"
                _Str_Sql &= "Tb27.ShHesab_TbVares,"
                _Str_Sql &= "Tb27.Shobe_TbVares,"
                _Str_Sql &= "Tb27.CShobe_TbVares,"
                _Str_Sql &= "Tb27.Shahrestan_TbVares,"
                _Str_Sql &= "Tb27.Sahm_TbVares,"
                _Str_Sql &= "Tb27.Malol_TbVares,"
                _Str_Sql &= "Tb27.ID_TbPrs_TbVares,"
                _Str_Sql &= "Tb27.ID_TbH580,"
                _Str_Sql &= "Tb27.ID_TbUser,"
                _Str_Sql &= "Tb27.ID_TbVares_Transfer,"
                _Str_Sql &= "Tb27.Msodor_Calrorio_TbVares,"
                _Str_Sql &= "Tb27.ID_TbVares"
            ' Uses the same 24 caption-named columns, but each one except the trailing ID_TbVares
            ' is passed through ClsGlobal._GetString_DecryptByPassPhrase along with its caption.
            ' The helper's results are joined with commas, and ID_TbVares stays a plain column
            ' reference.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Name_TbVares", _Name, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Family_TbVares", _Family, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.NFather_TbVares", _NFather, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Code_TbVares", _Code, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.ShSh_TbVares", _ShSh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Msodor_TbVares", _MSodor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.DtBorn_TbVares", _DtBorn, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Nesbat_TbVares", _Nesbat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Jens_TbVares", _Jensiat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Danesh_TbVares", _Danesh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Bandg_TbVares", _Bandg, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Nbank_TbVares", _Nbank, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.ShHesab_TbVares", _ShHesab, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Shobe_TbVares", _Shobe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.CShobe_TbVares", _CShobe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Shahrestan_TbVares", _Shahrestan, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Sahm_TbVares", _Sahm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Malol_TbVares", _Malol_TbVares, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.ID_TbPrs_TbVares", _Id_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.ID_TbH580", _ID_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.ID_TbUser", _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.ID_TbVares_Transfer", _ID_TbVares_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Msodor_Calrorio_TbVares", _MSodor_Calrorio, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= "Tb27.ID_TbVares"
            ' Lists physical codes without aliases, so the result columns keep their Col names and
            ' do not match this DataTable's captions. The order follows the caption lists item for
            ' item. For example, Col826 sits between Col227 and Col228, just as Malol_TbVares sits
            ' between Sahm_TbVares and ID_TbPrs_TbVares.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _Str_Sql &= "Tb27.Col211,"
                _Str_Sql &= "Tb27.Col212,"
                _Str_Sql &= "Tb27.Col213,"
                _Str_Sql &= "Tb27.Col214,"
                _Str_Sql &= "Tb27.Col215,"
                _Str_Sql &= "Tb27.Col216,"
                _Str_Sql &= "Tb27.Col217,"
                _Str_Sql &= "Tb27.Col218,"
                _Str_Sql &= "Tb27.Col219,"
                _Str_Sql &= "Tb27.Col220,"
                _Str_Sql &= "Tb27.Col221,"
                _Str_Sql &= "Tb27.Col222,"
                _Str_Sql &= "Tb27.Col223,"
                _Str_Sql &= "Tb27.Col224,"
                _Str_Sql &= "Tb27.Col225,"
                _Str_Sql &= "Tb27.Col226,"
                _Str_Sql &= "Tb27.Col227,"
                _Str_Sql &= "Tb27.Col826,"
                _Str_Sql &= "Tb27.Col228,"
                _Str_Sql &= "Tb27.Col818,"
                _Str_Sql &= "Tb27.Col838,"
                _Str_Sql &= "Tb27.Col850,"
                _Str_Sql &= "Tb27.Col2158,"
                _Str_Sql &= "Tb27.Col229"
            ' Reads the physical columns but renames each to its caption, as in "Tb27.Col214 as
            ' Code_TbVares". A result filled from this list has the same column names that
            ' _BuildTable creates.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _Str_Sql &= "Tb27.Col211 as Name_TbVares,"
                _Str_Sql &= "Tb27.Col212 as Family_TbVares,"
                _Str_Sql &= "Tb27.Col213 as NFather_TbVares,"
                _Str_Sql &= "Tb27.Col214 as Code_TbVares,"
                _Str_Sql &= "Tb27.Col215 as ShSh_TbVares,"
                _Str_Sql &= "Tb27.Col216 as Msodor_TbVares,"
                _Str_Sql &= "Tb27.Col217 as DtBorn_TbVares,"
                _Str_Sql &= "Tb27.Col218 as Nesbat_TbVares,"
                _Str_Sql &= "Tb27.Col219 as Jens_TbVares,"
                _Str_Sql &= "Tb27.Col220 as Danesh_TbVares,"
                _Str_Sql &= "Tb27.Col221 as Bandg_TbVares,"
                _Str_Sql &= "Tb27.Col222 as Nbank_TbVares,"
                _Str_Sql &= "Tb27.Col223 as ShHesab_TbVares,"
                _Str_Sql &= "Tb27.Col224 as Shobe_TbVares,"
                _Str_Sql &= "Tb27.Col225 as CShobe_TbVares,"
                _Str_Sql &= "Tb27.Col226 as Shahrestan_TbVares,"
                _Str_Sql &= "Tb27.Col227 as Sahm_TbVares,"
                _Str_Sql &= "Tb27.Col826 as Malol_TbVares,"
                _Str_Sql &= "Tb27.Col228 as ID_TbPrs_TbVares,"
                _Str_Sql &= "Tb27.Col818 as ID_TbH580,"
                _Str_Sql &= "Tb27.Col838 as ID_TbUser,"
                _Str_Sql &= "Tb27.Col850 as ID_TbVares_Transfer,"
                _Str_Sql &= "Tb27.Col2158 as Msodor_Calrorio_TbVares,"
                _Str_Sql &= "Tb27.Col229 as ID_TbVares"
            ' Decrypting counterpart of the captioned source list. Each physical column goes
            ' through the ClsGlobal helper with its caption, and only the key Col229 is aliased
            ' here directly as ID_TbVares.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col211", _Name, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col212", _Family, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col213", _NFather, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col214", _Code, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col215", _ShSh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col216", _MSodor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col217", _DtBorn, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col218", _Nesbat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col219", _Jensiat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col220", _Danesh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col221", _Bandg, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col222", _Nbank, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col223", _ShHesab, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col224", _Shobe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col225", _CShobe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col226", _Shahrestan, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col227", _Sahm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col826", _Malol_TbVares, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col228", _Id_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col818", _ID_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col838", _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col850", _ID_TbVares_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= ClsGlobal._GetString_DecryptByPassPhrase("Tb27.Col2158", _MSodor_Calrorio, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str_Sql &= "Tb27.Col229 as ID_TbVares"
        End Select
        Return _Str_Sql
    End Function

    ''' <summary>
    ''' Holds one record in memory. The value fields mirror the captions, each starting at an empty
    ''' string or 0, and the _Update_ flags start at _No.
    ''' </summary>
    Public Class InfoTable

        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _NFather As String = String.Empty
        Public _Code As String = String.Empty
        Public _ShSh As String = String.Empty
        Public _MSodor As String = String.Empty
        Public _DtBorn As String = String.Empty
        ''' <summary>
        ''' Nesbat, Jensiat, Danesh and Bandg, along with Malol_TbVares below, are Integer here,
        ''' while the DataTable stores every column as String. Values therefore cross a
        ''' text-to-number conversion between the two.
        ''' </summary>
        Public _Nesbat As Integer = 0
        Public _Jensiat As Integer = 0
        Public _Danesh As Integer = 0
        Public _Bandg As Integer = 0
        Public _Nbank As String = String.Empty
        Public _ShHesab As String = String.Empty
        Public _Shobe As String = String.Empty
        Public _CShobe As String = String.Empty
        Public _Shahrestan As String = String.Empty
        ''' <summary>
        ''' Sahm, the ID fields and MSodor_Calrorio are Long and start at 0.
        ''' </summary>
        Public _Sahm As Long = 0
        Public _Id_TbPrs As Long = 0
        Public _ID_TbVares As Long = 0
        Public _ID_TbH580 As Long = 0
        Public _Malol_TbVares As Integer = 0
        Public _ID_TbUser As Long = 0
        Public _ID_TbVares_Transfer As Long = 0
        Public _MSodor_Calrorio As Long = 0
        Public _Selected As ClsGlobal._Selection = ClsGlobal._Selection._By_Prs
        ''' <summary>
        ''' Starts at the enum's zero value through CType, whichever ClsHokm.Selection member that
        ''' is.
        ''' </summary>
        Public _Selection As ClsHokm.Selection = CType(0, ClsHokm.Selection)
        ''' <summary>
        ''' One flag for each editable value, covering the text fields, the Integer codes, Sahm and
        ''' MSodor_Calrorio; the ID fields have no flag. Nothing in this class sets these flags, so
        ''' callers must keep them in step with the values.
        ''' </summary>
        Public _Update_Name As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Family As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_NFather As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ShSh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_MSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtBorn As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Nesbat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Jensiat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Danesh As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Bandg As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Nbank As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ShHesab As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Shobe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_CShobe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Shahrestan As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sahm As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Malol_TbVares As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_MSodor_Calrorio As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class

End Class
