''' <summary>
''' Insurance deduction rows for one month, carrying the person's identity columns alongside the
''' amounts.
''' </summary>
Public Class ClsTbRizKosorView
    Inherits DataTable

    ''' <summary>
    ''' BuildTable assigns this name to the table, and GetSqlCommand compares its argument against
    ''' the same text, so passing "TbRizKosor" selects the full joined column list in either
    ''' database branch.
    ''' </summary>
    Public Const _TablesName As String = "TbRizKosor"
    ''' <summary>
    ''' These constants double as DataColumn names and as the SQL aliases that GetSqlCommand spells
    ''' out literally, so renaming one means changing the matching alias strings too.
    ''' </summary>
    Public Const _Year_TbRizKosor As String = "Year_TbRizKosor"
    Public Const _Month_TbRizKosor As String = "Month_TbRizKosor"
    Public Const _Hoghogh_TbRizKosor As String = "Hoghogh_TbRizKosor"
    Public Const _Mazaya_TbRizKosor As String = "Mazaya_TbRizKosor"
    Public Const _SumRowHoghoghMazaya_TbRizKosor As String = "SumRowHoghoghMazaya_TbRizKosor"
    Public Const _MostakhdemKosorCurrent_TbRizKosor As String = "MostakhdemKosorCurrent_TbRizKosor"
    Public Const _MostakhdemKosorLast_TbRizKosor As String = "MostakhdemKosorLast_TbRizKosor"
    Public Const _KarfarmaKosorCurrent_TbRizKosor As String = "KarfarmaKosorCurrent_TbRizKosor"
    Public Const _KarfarmaKosorLast_TbRizKosor As String = "KarfarmaKosorLast_TbRizKosor"
    Public Const _FirstMogharari_TbRizKosor As String = "FirstMogharari_TbRizKosor"
    Public Const _TOneM72Current_TbRizKosor As String = "TOneM72Current_TbRizKosor"
    Public Const _TOneM72KosorLast_TbRizKosor As String = "TOneM72KosorLast_TbRizKosor"
    Public Const _SumAllRow_TbRizKosor As String = "SumAllRow_TbRizKosor"
    Public Const _SumMashmolKosor_TbRizKosor As String = "SumMashmolKosor_TbRizKosor"
    ''' <summary>
    ''' A constant exists for ID_TBRizKosor, and GetSqlCommand selects it, but BuildTable creates no
    ''' column under this name.
    ''' </summary>
    Public Const _ID_TBRizKosor As String = "ID_TBRizKosor"
    Public Const _ID_TbHeaderFormFiveOne As String = "ID_TbHeaderFormFiveOne"
    ''' <summary>
    ''' Besides naming a column, this text is the search string for the Replace that qualifies
    ''' ID_TbPrs with Tb22 in the decrypted joined list.
    ''' </summary>
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    ''' <summary>
    ''' Code through MSodor name the person columns that GetSqlCommand reads from Tb22, but
    ''' BuildTable creates none of them.
    ''' </summary>
    Public Const _Code As String = "Code"
    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _NFather As String = "NFather"
    Public Const _CMeli As String = "CMeli"
    Public Const _ShMostakhdem As String = "ShMostakhdem"
    Public Const _ShSh As String = "ShSh"
    Public Const _MSodor As String = "MSodor"


    ''' <summary>
    ''' No query path reads DtEjra from storage. Every path that supplies it emits the constant 0.
    ''' </summary>
    Public Const _DtEjra As String = "DtEjra"

    ''' <summary>
    ''' The schema is built in the constructor, so every new instance already has its columns and
    ''' table name before any row is added or filled.
    ''' </summary>
    Sub New()
        BuildTable()
    End Sub

    ''' <summary>
    ''' Every column built here is Long with default 0, so a row added in code holds 0 in any column
    ''' left unset.
    ''' </summary>
    Sub BuildTable()
        ' Setting TableName first ties this instance to the same name that GetSqlCommand tests for
        ' its joined case.
        TableName = _TablesName
        Dim column As New DataColumn(_Year_TbRizKosor, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

        column = New DataColumn(_Month_TbRizKosor, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

        column = New DataColumn(_Hoghogh_TbRizKosor, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

        column = New DataColumn(_Mazaya_TbRizKosor, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

        column = New DataColumn(_SumRowHoghoghMazaya_TbRizKosor, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

        column = New DataColumn(_MostakhdemKosorCurrent_TbRizKosor, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

        column = New DataColumn(_MostakhdemKosorLast_TbRizKosor, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

        column = New DataColumn(_KarfarmaKosorCurrent_TbRizKosor, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

        column = New DataColumn(_KarfarmaKosorLast_TbRizKosor, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

        column = New DataColumn(_FirstMogharari_TbRizKosor, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

        column = New DataColumn(_TOneM72Current_TbRizKosor, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

        column = New DataColumn(_TOneM72KosorLast_TbRizKosor, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

        column = New DataColumn(_SumAllRow_TbRizKosor, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

        column = New DataColumn(_SumMashmolKosor_TbRizKosor, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

        ' The header ID is the only key column built here; the row's own ID and the person ID have
        ' constants but no column.
        column = New DataColumn(_ID_TbHeaderFormFiveOne, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

        ' The default of 0 matches the constant 0 the SQL returns under this name.
        column = New DataColumn(_DtEjra, GetType(Long))
        column.DefaultValue = 0
        Columns.Add(column)

    End Sub

    ''' <summary>
    ''' A nested holder that pairs the deduction amounts with one _Update_ flag per amount, plus
    ''' form-header values with their own flags and a person ID, all as public fields.
    ''' </summary>
    Public Class InfoTable
        Public _Year_TbRizKosor As Long = 0
        Public _Month_TbRizKosor As Long = 0
        Public _Hoghogh_TbRizKosor As Long = 0
        Public _Mazaya_TbRizKosor As Long = 0
        Public _SumRowHoghoghMazaya_TbRizKosor As Long = 0
        Public _MostakhdemKosorCurrent_TbRizKosor As Long = 0
        Public _MostakhdemKosorLast_TbRizKosor As Long = 0
        Public _KarfarmaKosorCurrent_TbRizKosor As Long = 0
        Public _KarfarmaKosorLast_TbRizKosor As Long = 0
        Public _FirstMogharari_TbRizKosor As Long = 0
        Public _TOneM72Current_TbRizKosor As Long = 0
        Public _TOneM72KosorLast_TbRizKosor As Long = 0
        Public _SumAllRow_TbRizKosor As Long = 0
        Public _SumMashmolKosor_TbRizKosor As Long = 0
        Public _ID_TBRizKosor As Long = 0
        Public _ID_TbHeaderFormFiveOne As Long = 0
        ''' <summary>
        ''' Each amount flag starts explicitly at _No, whatever value the matching amount field
        ''' holds.
        ''' </summary>
        Public _Update_Year_TbRizKosor As _Updated = _Updated._No
        Public _Update_Month_TbRizKosor As _Updated = _Updated._No
        Public _Update_Hoghogh_TbRizKosor As _Updated = _Updated._No
        Public _Update_Mazaya_TbRizKosor As _Updated = _Updated._No
        Public _Update_SumRowHoghoghMazaya_TbRizKosor As _Updated = _Updated._No
        Public _Update_MostakhdemKosorCurrent_TbRizKosor As _Updated = _Updated._No
        Public _Update_MostakhdemKosorLast_TbRizKosor As _Updated = _Updated._No
        Public _Update_KarfarmaKosorCurrent_TbRizKosor As _Updated = _Updated._No
        Public _Update_KarfarmaKosorLast_TbRizKosor As _Updated = _Updated._No
        Public _Update_FirstMogharari_TbRizKosor As _Updated = _Updated._No
        Public _Update_TOneM72Current_TbRizKosor As _Updated = _Updated._No
        Public _Update_TOneM72KosorLast_TbRizKosor As _Updated = _Updated._No
        Public _Update_SumAllRow_TbRizKosor As _Updated = _Updated._No
        Public _Update_SumMashmolKosor_TbRizKosor As _Updated = _Updated._No

        ''' <summary>
        ''' Unlike the fields above, these have no initializer. Strings start as Nothing rather than
        ''' empty, and numbers start at 0.
        ''' </summary>
        Public _ID_Log_TbHeaderFormFiveOne As Long
        Public _Sn_TbHeaderFormFiveOne As String
        Public _DtSodor_TbHeaderFormFiveOne As String
        Public _DtRegister_TbHeaderFormFiveOne As String
        Public _ID_TbUser_TbHeaderFormFiveOne As Long
        Public _TimeRegister_TbHeaderFormFiveOne As String
        Public _Sum_TbHeaderFormFiveOne As Long
        Public _Status_TbHeaderFormFiveOne As Long
        Public _DtStart_TbHeaderFormFiveOne As String
        Public _DtEnd_TbHeaderFormFiveOne As String
        Public _Serial_TbHeaderFormFiveOne As Long
        Public _ID_TbRegion As Long
        Public _ID_TbHeaderFormFiveOne_Transfer As Long
        ''' <summary>
        ''' As an enum field with no initializer, this holds the zero value of _Type_FormFiveOne
        ''' until it is set.
        ''' </summary>
        Public _Type_TbHeaderFormFiveOne As _Type_FormFiveOne

        ''' <summary>
        ''' These header flags have no initializer, so they hold the zero value of _Updated rather
        ''' than an explicitly assigned _No like the amount flags above.
        ''' </summary>
        Public _Update_ID_Log_TbHeaderFormFiveOne As _Updated
        Public _Update_Sn_TbHeaderFormFiveOne As _Updated
        Public _Update_DtSodor_TbHeaderFormFiveOne As _Updated
        Public _Update_DtRegister_TbHeaderFormFiveOne As _Updated
        Public _Update_ID_TbUser_TbHeaderFormFiveOne As _Updated
        Public _Update_TimeRegister_TbHeaderFormFiveOne As _Updated
        Public _Update_Sum_TbHeaderFormFiveOne As _Updated
        Public _Update_Status_TbHeaderFormFiveOne As _Updated
        Public _Update_DtStart_TbHeaderFormFiveOne As _Updated
        Public _Update_DtEnd_TbHeaderFormFiveOne As _Updated
        Public _Update_Serial_TbHeaderFormFiveOne As _Updated
        Public _Update_ID_TbRegion As _Updated
        Public _Update_ID_TbHeaderFormFiveOne_Transfer As _Updated
        Public _Update_Type_TbHeaderFormFiveOne As _Updated
        ''' <summary>
        ''' The person ID sits apart from both groups and has no matching _Update_ flag.
        ''' </summary>
        Public _ID_Tbprs As Long = 0
    End Class

    ''' <summary>
    ''' Returns a column list for the given table alias, with no SELECT or FROM. Network and local
    ''' SQL Express databases read encrypted columns through decryption. Any other database type
    ''' reads the stored columns by name. Case Else covers every other name, so the result is never
    ''' empty.
    ''' </summary>
    Shared Function GetSqlCommand(ByVal _Var_TableName As String) As String
        ' Because strQuery starts empty, the cases that assign with = and those that append with
        ' &= give the same result.
        Dim strQuery As String = String.Empty

        ' Either of the two SQL Server database types selects the branch that wraps stored columns
        ' in decryption; every other type falls to the plain branch below.
        If _Current_DataBase = _TypeDataBase.Network _
            Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then

            Select Case _Var_TableName
                Case _TablesName
                    ' The joined list is built in a fixed order: deduction header columns, a
                    ' comma, the person columns, a comma, then DtEjra last with no trailing comma,
                    ' so the caller can append FROM directly.
                    strQuery &= ClsTbRizKosorData._GetSqlCommand(_Type_Value_Return._Select_Header) & ","
                    ' String.Replace is case-sensitive and replaces every occurrence. Each
                    ' ID_TbPrs in the person list becomes Tb22.ID_TbPrs, including inside any
                    ' longer name that contains that text.
                    strQuery &= ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Header, _AllTypeHokm._Test, _StateHokm._None).Replace(_ID_TbPrs, "Tb22.ID_TbPrs") & ","
                    ' The leading space only separates the constant from the preceding comma; the
                    ' result is "..., 0 as DtEjra".
                    strQuery &= " 0 as DtEjra"

                Case "Tb76"
                    ' Only the person ID and header ID are read from Tb76, both decrypted, under
                    ' the same aliases as the table columns.
                    strQuery = _GetString_DecryptByPassPhrase("Tb76.Col1039", _ID_TbPrs, _TypeItem._Select_Hedear) & ","
                    ' With two items joined by a single comma, the Tb76 list has no trailing
                    ' comma, just like every other case.
                    strQuery &= _GetString_DecryptByPassPhrase("Tb76.Col1031", _ID_TbHeaderFormFiveOne, _TypeItem._Select_Hedear)

                Case "Tb73"
                    ' The Tb73 list comes entirely from the header-form data class in its
                    ' decrypting mode; this case assigns rather than appends.
                    strQuery = ClsTbHeaderFormFiveOneData.GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase)

                Case "Tb75"
                    ' The Tb75 case returns only the deduction table's own decrypted source
                    ' columns, with no person columns.
                    strQuery &= ClsTbRizKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase)

                Case "Tb22"
                    ' The Tb22 case returns only the person source columns, with the same hokm
                    ' arguments used by the joined cases.
                    strQuery &= ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _AllTypeHokm._Test, _StateHokm._None)


                ' Same as the _TablesName case, but without the Tb22 qualification of ID_TbPrs and
                ' without DtEjra.
                Case Else
                    strQuery &= ClsTbRizKosorData._GetSqlCommand(_Type_Value_Return._Select_Header) & ","
                    strQuery &= ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Header, _AllTypeHokm._Test, _StateHokm._None)

            End Select
        Else

            ' In this branch every column is either read by its stored name or aliased from a
            ' numbered column, with no decryption calls.
            Select Case _Var_TableName
                Case _TablesName

                    ' This path reads named columns directly. Case Else below maps numbered
                    ' columns to the same aliases in the same order, except for the trailing
                    ' DtEjra.
                    strQuery &= "Tb75.Year_TbRizKosor,"
                    strQuery &= "Tb75.Month_TbRizKosor,"
                    strQuery &= "Tb75.Hoghogh_TbRizKosor,"
                    strQuery &= "Tb75.Mazaya_TbRizKosor,"
                    strQuery &= "Tb75.SumRowHoghoghMazaya_TbRizKosor,"
                    strQuery &= "Tb75.MostakhdemKosorCurrent_TbRizKosor,"
                    strQuery &= "Tb75.MostakhdemKosorLast_TbRizKosor,"
                    strQuery &= "Tb75.KarfarmaKosorCurrent_TbRizKosor,"
                    strQuery &= "Tb75.KarfarmaKosorLast_TbRizKosor,"
                    strQuery &= "Tb75.FirstMogharari_TbRizKosor,"
                    strQuery &= "Tb75.TOneM72Current_TbRizKosor,"
                    strQuery &= "Tb75.TOneM72KosorLast_TbRizKosor,"
                    strQuery &= "Tb75.SumAllRow_TbRizKosor,"
                    strQuery &= "Tb75.SumMashmolKosor_TbRizKosor,"
                    ' The row ID is selected here between the amounts and the header ID, the same
                    ' position Case Else gives it, so both paths yield the same column order.
                    strQuery &= "Tb75.ID_TBRizKosor,"
                    strQuery &= "Tb75.ID_TbHeaderFormFiveOne,"

                    ' The person columns carry the Tb22 prefix and the deduction columns the Tb75
                    ' prefix, so the FROM clause the caller adds must define both aliases.
                    strQuery &= "Tb22.ID_TbPrs,"
                    strQuery &= "Tb22.Code,"
                    strQuery &= "Tb22.Name,"
                    strQuery &= "Tb22.Family,"
                    strQuery &= "Tb22.NFather,"
                    strQuery &= "Tb22.CMeli,"
                    strQuery &= "Tb22.ShMostakhdem,"
                    strQuery &= "Tb22.ShSh,"
                    strQuery &= "Tb22.MSodor,"
                    strQuery &= " 0 as DtEjra"
                Case "Tb76"
                    ' Same two keys as the decrypted Tb76 case, read as stored.
                    strQuery = "Tb76.Col1039 as ID_TbPrs,"
                    strQuery &= "Tb76.Col1031 as ID_TbHeaderFormFiveOne"
                Case "Tb73"
                    ' Here the header-form data class is asked for its caption-based source list
                    ' instead of the decrypting one.
                    strQuery = ClsTbHeaderFormFiveOneData.GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption)
                Case "Tb75"
                    ' The deduction table's own caption-based source list, again without person
                    ' columns.
                    strQuery &= ClsTbRizKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption)
                Case "Tb22"

                    ' Numbered columns are aliased to the person constants declared above, so
                    ' alias spelling must match them exactly.
                    strQuery &= "Tb22.Col170 as ID_TbPrs,"
                    strQuery &= "Tb22.Col135 as Code,"
                    strQuery &= "Tb22.Col136 as Name,"
                    strQuery &= "Tb22.Col137 as Family,"
                    strQuery &= "Tb22.Col138 as NFather,"
                    strQuery &= "Tb22.Col139 as CMeli,"
                    strQuery &= "Tb22.Col168 as ShMostakhdem,"
                    strQuery &= "Tb22.Col140 as ShSh,"
                    ' The last person column ends without a comma, so this list can be returned on
                    ' its own or followed directly by FROM.
                    strQuery &= "Tb22.Col143 as MSodor"
                Case Else
                    ' Aliases, not storage order, set the result layout. ID_TBRizKosor comes from
                    ' Col1013 but is listed after the amounts, matching the named path above.
                    strQuery &= "Tb75.Col1014 as Year_TbRizKosor,"
                    strQuery &= "Tb75.Col1015 as Month_TbRizKosor,"
                    strQuery &= "Tb75.Col1016 as Hoghogh_TbRizKosor,"
                    strQuery &= "Tb75.Col1017 as Mazaya_TbRizKosor,"
                    strQuery &= "Tb75.Col1018 as SumRowHoghoghMazaya_TbRizKosor,"
                    strQuery &= "Tb75.Col1019 as MostakhdemKosorCurrent_TbRizKosor,"
                    strQuery &= "Tb75.Col1020 as MostakhdemKosorLast_TbRizKosor,"
                    strQuery &= "Tb75.Col1021 as KarfarmaKosorCurrent_TbRizKosor,"
                    strQuery &= "Tb75.Col1022 as KarfarmaKosorLast_TbRizKosor,"
                    strQuery &= "Tb75.Col1023 as FirstMogharari_TbRizKosor,"
                    strQuery &= "Tb75.Col1024 as TOneM72Current_TbRizKosor,"
                    strQuery &= "Tb75.Col1025 as TOneM72KosorLast_TbRizKosor,"
                    strQuery &= "Tb75.Col1026 as SumAllRow_TbRizKosor,"
                    ' Col1013 is read out of storage order, after Col1027, so the aliased layout
                    ' matches the named list above.
                    strQuery &= "Tb75.Col1027 as SumMashmolKosor_TbRizKosor,"
                    strQuery &= "Tb75.Col1013 as ID_TBRizKosor,"
                    strQuery &= "Tb75.Col1028 as ID_TbHeaderFormFiveOne,"

                    ' This Tb22 block repeats the Tb22 case word for word, so a change to the
                    ' person mapping has to be made in both places.
                    strQuery &= "Tb22.Col170 as ID_TbPrs,"
                    strQuery &= "Tb22.Col135 as Code,"
                    strQuery &= "Tb22.Col136 as Name,"
                    strQuery &= "Tb22.Col137 as Family,"
                    strQuery &= "Tb22.Col138 as NFather,"
                    strQuery &= "Tb22.Col139 as CMeli,"
                    strQuery &= "Tb22.Col168 as ShMostakhdem,"
                    strQuery &= "Tb22.Col140 as ShSh,"
                    strQuery &= "Tb22.Col143 as MSodor"
            End Select
        End If

        ' The returned text is only a column list for a SELECT; the caller supplies SELECT, FROM,
        ' joins and any filter around it.
        Return strQuery
    End Function

End Class
