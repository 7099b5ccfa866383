' Checks one file picked for import into one base list, and leaves the file's data, with
' normalised headers, in objView.Table for later steps. It reads two pieces of form state,
' _FileNames and _Current_Tables, and writes a third, objView.Table, through _ReadData. The steps
' run in a fixed order: extension test, read, header renaming, a column test chosen by both the
' file type and _Current_Tables, and an empty-table warning. Each failing path shows at most one
' message box and ends in False. The Try around all of it means the function reports problems only
' through its return value and its messages.
Imports Janus.Windows.GridEX
Imports System.Data.OleDb
Imports System.Data.SqlServerCe
Partial Public Class FrmInsertData_Base
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the file named in _FileNames before it is imported into the list chosen in
    ''' _Current_Tables. It returns False after a single message box in three cases: the extension
    ''' is not supported, a required column is missing (only the first missing one is reported), or
    ''' one of the two matched lock errors occurs. It returns True once every required column is
    ''' found, even when the file holds no rows. If the read succeeds, objView.Table keeps the data
    ''' from the file with its column names already rewritten, whether the result is True or False.
    ''' Any later use of objView.Table therefore sees the trimmed, lowercased names and not the
    ''' headers as typed.
    ''' </summary>
    Public Function Validation_File() As Boolean
        ' Every step from the first GetFileInfo call through the column renaming runs inside this
        ' Try. A path that GetFileInfo rejects, a failure inside _ReadData, and a rename that
        ' clashes with another header all land in the Catch. So the caller gets back only True or
        ' False and never has to handle an exception from this function.
        Try
            ' Count is the index for the header renaming loop. The For statement assigns it before
            ' the first pass, so the 0 given here has no effect on where the loop starts.
            Dim Count As Integer = 0

            ' The test ignores case because both the file's extension and each literal are
            ' uppercased, so "LIST.XLSX" and "list.xlsx" both pass. The extension includes its
            ' leading dot. Any extension other than .xls, .xlsx or .kdf stops here, before
            ' _ReadData runs, so an unsupported file is never opened.
            If My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper <> ".Xls".ToUpper And My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper <> ".Xlsx".ToUpper And My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper <> ".kdf".ToUpper Then
                ' objView.Table is still untouched at this point, since the read happens only
                ' after the extension passes.
                MsgBox("نوع فایل را چك كنید", MsgBoxStyle.Critical, "")
                ' The three extension tests are joined with And, which in Visual Basic evaluates
                ' every operand, so GetFileInfo runs three times whatever the first comparison
                ' gives. For example, "report.csv" yields ".CSV", which differs from all three, so
                ' this branch runs. "data.old.xlsx" passes, because Extension holds only the text
                ' from the last dot onward.
                Return False
            End If

            ' This replaces whatever table objView held before. Errors raised while reading,
            ' including a file held open by another program, go to the Catch block below.
            objView.Table = _ReadData()
            ' The index runs from 0 to Columns.Count - 1. A table with no columns skips the loop,
            ' and the first required-name test below then fails.
            For Count = 0 To objView.Table.Columns.Count - 1
                ' This renaming must run before any Contains test below. Each header is trimmed,
                ' passed through ClsGlobal._FixFarsi_Hokm, and then lowercased. For example, a
                ' header typed as " Code " becomes "code" and matches the spreadsheet key. Without
                ' the Trim, a stray space in a header cell would make a present column look
                ' missing. If two headers end up with the same name after this step, setting
                ' ColumnName throws DuplicateNameException, which the Catch below turns into a
                ' plain False with no message.
                objView.Table.Columns.Item(Count).ColumnName = ClsGlobal._FixFarsi_Hokm(objView.Table.Columns(Count).ColumnName.Trim).ToLower

            Next

            Count = 0
            ' Spreadsheets and .kdf files follow different header rules. In an .xls or .xlsx file
            ' each header is the column name with its table suffix removed. In a .kdf file it is
            ' the full column name, suffix included. So the city list needs a header "code" in a
            ' spreadsheet but "code_tbxcity" in a .kdf file.
            If My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xls".ToUpper Or My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xlsx".ToUpper Then
                ' Each Case lists its required columns as an ElseIf chain, so only the first
                ' missing column is reported. A sheet missing two columns needs two attempts
                ' before the second one is named. A table value with no Case here gets no column
                ' test and goes straight to the row count.
                Select Case _Current_Tables
                    ' Only the Case equal to _Current_Tables runs, and its ElseIf chain alone
                    ' decides which headers a sheet must carry. Many lists share the keys code,
                    ' text and index, so a single sheet with just those three headers would pass
                    ' the test for several lists. _Current_Tables, not the headers, decides which
                    ' list the file is checked against.
                    Case ClsGlobal._BaseTables._XCity
                        ' Every spreadsheet key is built in two steps: lowercase the full column
                        ' name, then remove the lowercased table suffix. For example,
                        ' "Code_TbXCity" becomes "code_tbxcity" and then "code", and
                        ' "mali_TbXCity" becomes "mali". A city sheet therefore needs the headers
                        ' code, text, index, prov and mali. Because both sides are lowercased
                        ' before Replace, the case of the letters in either literal has no effect
                        ' on the key.
                        If objView.Table.Columns.Contains(("Code_TbXCity".ToLower.Replace(("_TbXCity").ToLower, "")).ToLower) = False Then

                            ' The title shown to the user comes from the list's data class through
                            ' _GetStringName, not from the lowercase key that was searched for.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXCityData._GetStringName("Code_TbXCity") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            ' Leaving here skips the rest of the chain and the row-count warning,
                            ' but objView.Table keeps the loaded rows and the renamed headers. A
                            ' city sheet lacking both code and prov therefore gets only this
                            ' message, about code.
                            Return False
                        ElseIf objView.Table.Columns.Contains(("TeXt_TbXCity".ToLower.Replace(("_TbXCity").ToLower, "")).ToLower) = False Then

                            ' The title is looked up by the full name "TeXt_TbXCity", not by the
                            ' derived key "text". The wording shown to the user therefore depends
                            ' only on what ClsTbXCityData._GetStringName returns for that full
                            ' name.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXCityData._GetStringName("TeXt_TbXCity") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("IndeX_TbXCity".ToLower.Replace(("_TbXCity").ToLower, "")).ToLower) = False Then

                            ' Index is the third city test. A sheet that reaches this point
                            ' already has code and text, so this message appears only when index
                            ' is the first gap in that order.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXCityData._GetStringName("IndeX_TbXCity") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Prov_TbXCity".ToLower.Replace(("_TbXCity").ToLower, "")).ToLower) = False Then

                            ' Prov comes fourth. A city sheet with code, text and index but
                            ' neither prov nor mali stops here. Mali is reported only on a later
                            ' attempt, once a prov header has been added.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXCityData._GetStringName("Prov_TbXCity") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("mali_TbXCity".ToLower.Replace(("_TbXCity").ToLower, "")).ToLower) = False Then

                            ' Mali is the last city test. When it passes, no branch of the chain
                            ' runs, the Select ends, and control moves on to the row-count check
                            ' and then to Return True.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXCityData._GetStringName("mali_TbXCity") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            ' This is the last of five possible exits for a city sheet. Each exit
                            ' shows exactly one message before returning False, and MsgBox is
                            ' modal, so the Return runs only after the user closes the box.
                            Return False
                        End If
                    ' Decree types need only code and text, and no index column is tested.
                    Case ClsGlobal._BaseTables._XDec
                        ' Only two tests run for decree types, so a sheet whose headers are just
                        ' code and text passes. Any further headers stay in objView.Table under
                        ' their renamed names and are neither checked nor removed.
                        If objView.Table.Columns.Contains(("Code_TbXDec".ToLower.Replace(("_TbXDec").ToLower, "")).ToLower) = False Then

                            ' The message follows the same pattern used for every list: a fixed
                            ' prefix, then the title that this list's data class gives for the
                            ' full name "Code_TbXDec", then a fixed suffix.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDecData._GetStringName("Code_TbXDec") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXDec".ToLower.Replace(("_TbXDec").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDecData._GetStringName("Text_TbXDec") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            ' When both decree tests pass, neither branch runs, and the row count
                            ' is the next thing checked.
                            Return False

                        End If
                    ' Matching compares whole names after normalisation, never a prefix or part of
                    ' a name. So a degree sheet whose header reads "indexes" still fails the index
                    ' test, even though that header begins with the required key.
                    Case ClsGlobal._BaseTables._XDEGREE
                        ' "TeXt_TbXDEGREE" reduces to "text" because the whole name is lowercased
                        ' before the suffix is removed. A degree sheet needs code, text and index.
                        If objView.Table.Columns.Contains(("Code_TbXDEGREE".ToLower.Replace(("_TbXDEGREE").ToLower, "")).ToLower) = False Then

                            ' A degree sheet without a code header fails here before text or index
                            ' is examined, whatever else the sheet holds.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDEGREEData._GetStringName("Code_TbXDEGREE") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("TeXt_TbXDEGREE".ToLower.Replace(("_TbXDEGREE").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDEGREEData._GetStringName("TeXt_TbXDEGREE") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("IndeX_TbXDEGREE".ToLower.Replace(("_TbXDEGREE").ToLower, "")).ToLower) = False Then

                            ' Index is the last degree test. Passing it ends the chain and sends
                            ' control to the row count.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDEGREEData._GetStringName("IndeX_TbXDEGREE") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' The first ToLower in each expression strips the case from mixed-case
                    ' literals such as "Index_TbXEduField". The derived keys, code, text and
                    ' index, therefore do not depend on how the literals are typed.
                    Case ClsGlobal._BaseTables._XEduField
                        ' An education-field sheet needs code, text and index.
                        If objView.Table.Columns.Contains(("Code_TbXEduField".ToLower.Replace(("_TbXEduField").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXEduFieldData._GetStringName("Code_TbXEduField") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXEduField".ToLower.Replace(("_TbXEduField").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXEduFieldData._GetStringName("Text_TbXEduField") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            ' Text is reported only once code is known to be present, because the
                            ' ElseIf chain stops at the first missing header.
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXEduField".ToLower.Replace(("_TbXEduField").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXEduFieldData._GetStringName("Index_TbXEduField") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' None of this list's keys is plain code or text. A sheet carrying only the
                    ' common code, text and index headers therefore fails at the very first test
                    ' here.
                    Case ClsGlobal._BaseTables._XHokmType
                        ' Each name keeps its own inner underscore before the suffix.
                        ' "Hokm_Code_TbXHokmType" reduces to "hokm_code", "Hokm_Desc_TbXHokmType"
                        ' to "hokm_desc", and "indexed_name_TbXHokmType" to "indexed_name". The
                        ' sheet headers must keep those inner underscores.
                        If objView.Table.Columns.Contains(("Hokm_Code_TbXHokmType".ToLower.Replace(("_TbXHokmType").ToLower, "")).ToLower) = False Then

                            ' The title comes from ClsTbXHokmTypeData for "Hokm_Code_TbXHokmType",
                            ' while the header searched for is the derived key "hokm_code". The
                            ' name shown and the name matched can therefore look different to the
                            ' user.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXHokmTypeData._GetStringName("Hokm_Code_TbXHokmType") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Hokm_Desc_TbXHokmType".ToLower.Replace(("_TbXHokmType").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXHokmTypeData._GetStringName("Hokm_Desc_TbXHokmType") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("indexed_name_TbXHokmType".ToLower.Replace(("_TbXHokmType").ToLower, "")).ToLower) = False Then

                            ' This third test is reached only after both hokm_code and hokm_desc
                            ' have been found, so indexed_name is always the last header named for
                            ' this list.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXHokmTypeData._GetStringName("indexed_name_TbXHokmType") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' This list needs two headers, code and text, the same pair the decree, law
                    ' and sort lists require.
                    Case ClsGlobal._BaseTables._XInc
                        ' This list needs only code and text.
                        If objView.Table.Columns.Contains(("Code_TbXInc".ToLower.Replace(("_TbXInc").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIncData._GetStringName("Code_TbXInc") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXInc".ToLower.Replace(("_TbXInc").ToLower, "")).ToLower) = False Then

                            ' When text is missing the function stops here. When it is present the
                            ' chain ends, because no index test exists for this list.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIncData._GetStringName("Text_TbXInc") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' Only code and text are tested here, so a sheet for this list needs no index
                    ' header.
                    Case ClsGlobal._BaseTables._XIncScreen
                        ' This list needs only code and text.
                        If objView.Table.Columns.Contains(("Code_TbXIncScreen".ToLower.Replace(("_TbXIncScreen").ToLower, "")).ToLower) = False Then

                            ' This title comes from ClsTbXIncScreenData.Get_ColumnName. The text
                            ' message below, like the messages for every other list, uses
                            ' _GetStringName instead, so the two messages for this list take their
                            ' wording from different members.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIncScreenData.Get_ColumnName("Code_TbXIncScreen") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("TeXt_TbXIncScreen".ToLower.Replace(("_TbXIncScreen").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIncScreenData._GetStringName("TeXt_TbXIncScreen") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' Removing "_tbxisar" from each full name leaves code, text and index, so an
                    ' Isar sheet needs those three headers.
                    Case ClsGlobal._BaseTables._XIsar
                        ' This list needs code, text and index.
                        If objView.Table.Columns.Contains(("Code_TbXIsar".ToLower.Replace(("_TbXIsar").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIsarData._GetStringName("Code_TbXIsar") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXIsar".ToLower.Replace(("_TbXIsar").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIsarData._GetStringName("Text_TbXIsar") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXIsar".ToLower.Replace(("_TbXIsar").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIsarData._GetStringName("Index_TbXIsar") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' The suffix removed here has to be the whole "_tbxisarrel". Removing only
                    ' "_tbxisar" from "code_tbxisarrel" would leave "coderel", which a sheet
                    ' header named code could never match.
                    Case ClsGlobal._BaseTables._XIsarRel
                        ' This list needs code, text and index.
                        If objView.Table.Columns.Contains(("Code_TbXIsarRel".ToLower.Replace(("_TbXIsarRel").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIsarRelData._GetStringName("Code_TbXIsarRel") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            ' As in every list, objView.Table keeps the renamed data after this
                            ' early return. A second call therefore reads the file again through
                            ' _ReadData rather than reusing the old table.
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXIsarRel".ToLower.Replace(("_TbXIsarRel").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIsarRelData._GetStringName("Text_TbXIsarRel") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXIsarRel".ToLower.Replace(("_TbXIsarRel").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIsarRelData._GetStringName("Index_TbXIsarRel") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    Case ClsGlobal._BaseTables._XJOBHAMS
                        ' "Job_Code_TbXJOBHAMS" reduces to "job_code" and "Job_Desc_TbXJOBHAMS" to
                        ' "job_desc", and these two are the only required headers.
                        If objView.Table.Columns.Contains(("Job_Code_TbXJOBHAMS".ToLower.Replace(("_TbXJOBHAMS").ToLower, "")).ToLower) = False Then

                            ' Only job_code and job_desc are required. A sheet that uses the
                            ' common code and text headers fails at this first test, because the
                            ' keys must match whole names.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXJOBHAMSData._GetStringName("Job_Code_TbXJOBHAMS") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Job_Desc_TbXJOBHAMS".ToLower.Replace(("_TbXJOBHAMS").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXJOBHAMSData._GetStringName("Job_Desc_TbXJOBHAMS") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A law sheet needs only the code and text headers, tested in that order.
                    Case ClsGlobal._BaseTables._XLaw
                        ' This list needs only code and text.
                        If objView.Table.Columns.Contains(("Code_TbXLaw".ToLower.Replace(("_TbXLaw").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXLawData._GetStringName("Code_TbXLaw") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXLaw".ToLower.Replace(("_TbXLaw").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXLawData._GetStringName("Text_TbXLaw") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' Four headers are tested here, in the order code, text, index and need. A
                    ' sheet that lacks only need passes three tests before it fails.
                    Case ClsGlobal._BaseTables._XMadrak
                        ' Besides code, text and index, this list also needs a need column.
                        If objView.Table.Columns.Contains(("Code_TbXMadrak".ToLower.Replace(("_TbXMadrak").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMadrakData._GetStringName("Code_TbXMadrak") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXMadrak".ToLower.Replace(("_TbXMadrak").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMadrakData._GetStringName("Text_TbXMadrak") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXMadrak".ToLower.Replace(("_TbXMadrak").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMadrakData._GetStringName("Index_TbXMadrak") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Need_TbXMadrak".ToLower.Replace(("_TbXMadrak").ToLower, "")).ToLower) = False Then

                            ' Need is the fourth and last test for this list. A sheet without it
                            ' fails here even when the other three headers are present.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMadrakData._GetStringName("Need_TbXMadrak") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' The suffix removed is the full "_tbxmadrakextra". Removing "_tbxmadrak" from
                    ' "code_tbxmadrakextra" would leave "codeextra", which is why each list
                    ' carries its own suffix literal.
                    Case ClsGlobal._BaseTables._XMadrakExtra
                        ' This list needs code, text and index, with no need column.
                        If objView.Table.Columns.Contains(("Code_TbXMadrakExtra".ToLower.Replace(("_TbXMadrakExtra").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMadrakExtraData._GetStringName("Code_TbXMadrakExtra") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXMadrakExtra".ToLower.Replace(("_TbXMadrakExtra").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMadrakExtraData._GetStringName("Text_TbXMadrakExtra") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXMadrakExtra".ToLower.Replace(("_TbXMadrakExtra").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMadrakExtraData._GetStringName("Index_TbXMadrakExtra") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' This list needs code, text and index, tested in that order, the same three
                    ' headers as the degree and sex lists.
                    Case ClsGlobal._BaseTables._XMartial
                        If objView.Table.Columns.Contains(("Code_TbXMartial".ToLower.Replace(("_TbXMartial").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMartialData._GetStringName("Code_TbXMartial") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXMartial".ToLower.Replace(("_TbXMartial").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMartialData._GetStringName("Text_TbXMartial") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXMartial".ToLower.Replace(("_TbXMartial").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMartialData._GetStringName("Index_TbXMartial") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            ' Reaching this return means code and text were found but index was
                            ' not, and the message names only the index column.
                            Return False

                        End If
                    ' Removing "_tbxmilitary" from each full name leaves code, text and index, so
                    ' those are the three headers this sheet needs.
                    Case ClsGlobal._BaseTables._XMilitary
                        If objView.Table.Columns.Contains(("Code_TbXMilitary".ToLower.Replace(("_TbXMilitary").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMilitaryData._GetStringName("Code_TbXMilitary") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXMilitary".ToLower.Replace(("_TbXMilitary").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMilitaryData._GetStringName("Text_TbXMilitary") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXMilitary".ToLower.Replace(("_TbXMilitary").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMilitaryData._GetStringName("Index_TbXMilitary") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            ' Index is the last military test. If it is present, control passes to
                            ' the row count.
                            Return False

                        End If
                    Case ClsGlobal._BaseTables._XPost
                        ' The suffix literal is "_TbXpost" while the column names say "_TbXPost".
                        ' Both are lowercased before Replace, so "Code_TbXPost" still reduces to
                        ' "code". A post sheet needs code, text, index and rasteh.
                        If objView.Table.Columns.Contains(("Code_TbXPost".ToLower.Replace(("_TbXpost").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXPostData._GetStringName("Code_TbXPost") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXPost".ToLower.Replace(("_TbXpost").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXPostData._GetStringName("Text_TbXPost") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXPost".ToLower.Replace(("_TbXpost").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXPostData._GetStringName("Index_TbXPost") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Rasteh_TbXPost".ToLower.Replace(("_TbXpost").ToLower, "")).ToLower) = False Then

                            ' Rasteh is the fourth post test. Its key is "rasteh" because
                            ' "Rasteh_TbXPost" loses only its "_tbxpost" suffix.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXPostData._GetStringName("Rasteh_TbXPost") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            ' A post sheet is accepted only when all four headers are present, one
                            ' more than most lists in this branch.
                            Return False

                        End If
                    Case ClsGlobal._BaseTables._XProv
                        ' Only the "_tbxprov" suffix is removed, so "Prov_TbXProv" reduces to
                        ' "prov" and not to an empty key. A province sheet needs code, text, index
                        ' and prov.
                        If objView.Table.Columns.Contains(("Code_TbXProv".ToLower.Replace(("_TbXprov").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXProvData._GetStringName("Code_TbXProv") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXProv".ToLower.Replace(("_TbXprov").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXProvData._GetStringName("Text_TbXProv") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXProv".ToLower.Replace(("_TbXprov").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXProvData._GetStringName("Index_TbXProv") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Prov_TbXProv".ToLower.Replace(("_TbXprov").ToLower, "")).ToLower) = False Then

                            ' A city sheet also carries code, text, index and prov, so it would
                            ' pass this province test as well. Extra headers such as mali are
                            ' never rejected.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXProvData._GetStringName("Prov_TbXProv") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    Case ClsGlobal._BaseTables._XProv2
                        ' The whole suffix "_tbxprov2" is removed here, so "Code_TbXProv2" reduces
                        ' to "code". Removing only "_tbxprov" would leave "code2" and never match
                        ' a "code" header. A second-province sheet needs code, text and index.
                        If objView.Table.Columns.Contains(("Code_TbXProv2".ToLower.Replace(("_TbXprov2").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXProv2Data._GetStringName("Code_TbXProv2") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            ' Code is checked first for this list as for every other, so a sheet
                            ' missing several headers always hears about code before the rest.
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXProv2".ToLower.Replace(("_TbXprov2").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXProv2Data._GetStringName("Text_TbXProv2") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXProv2".ToLower.Replace(("_TbXprov2").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXProv2Data._GetStringName("Index_TbXProv2") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    Case ClsGlobal._BaseTables._xRasteh
                        ' The suffix literal "_TbxRasteh" lowercases to the same "_tbxrasteh" as
                        ' the column names, so "Index_TbXRasteh" reduces to "index".
                        If objView.Table.Columns.Contains(("Code_TbXRasteh".ToLower.Replace(("_TbxRasteh").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRastehData._GetStringName("Code_TbXRasteh") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXRasteh".ToLower.Replace(("_TbxRasteh").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRastehData._GetStringName("Text_TbXRasteh") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXRasteh".ToLower.Replace(("_TbxRasteh").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRastehData._GetStringName("Index_TbXRasteh") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' Removing "_tbxreshjob" leaves code, text and index, so a sheet for this list
                    ' needs those three headers.
                    Case ClsGlobal._BaseTables._XRESHJOB
                        If objView.Table.Columns.Contains(("Code_TbXRESHJOB".ToLower.Replace(("_TbXRESHJOB").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRESHJOBData._GetStringName("Code_TbXRESHJOB") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXRESHJOB".ToLower.Replace(("_TbXRESHJOB").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRESHJOBData._GetStringName("Text_TbXRESHJOB") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXRESHJOB".ToLower.Replace(("_TbXRESHJOB").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRESHJOBData._GetStringName("Index_TbXRESHJOB") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A Rotbeh sheet needs code, text and index. The suffix "_tbxrotbeh" is
                    ' removed from each full name to build the keys.
                    Case ClsGlobal._BaseTables._XRotbeh
                        If objView.Table.Columns.Contains(("Code_TbXRotbeh".ToLower.Replace(("_TbXRotbeh").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRotbehData._GetStringName("Code_TbXRotbeh") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXRotbeh".ToLower.Replace(("_TbXRotbeh").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRotbehData._GetStringName("Text_TbXRotbeh") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXRotbeh".ToLower.Replace(("_TbXRotbeh").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRotbehData._GetStringName("Index_TbXRotbeh") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            ' Index is the final Rotbeh test. Once it passes, the chain ends and
                            ' the row count comes next.
                            Return False

                        End If
                    Case ClsGlobal._BaseTables._XSex
                        ' This list needs code, text and index.
                        If objView.Table.Columns.Contains(("Code_TbXSex".ToLower.Replace(("_TbXSex").ToLower, "")).ToLower) = False Then

                            ' Without a code header the sheet fails here, before text or index is
                            ' looked at.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXSexData._GetStringName("Code_TbXSex") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXSex".ToLower.Replace(("_TbXSex").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXSexData._GetStringName("Text_TbXSex") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXSex".ToLower.Replace(("_TbXSex").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXSexData._GetStringName("Index_TbXSex") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    Case ClsGlobal._BaseTables._XSort
                        ' This list needs only code and text.
                        If objView.Table.Columns.Contains(("Code_TbXSort".ToLower.Replace(("_TbXSort").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXSortData._GetStringName("Code_TbXSort") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            ' The sort list asks for code and then text. A sheet missing code
                            ' fails here even if text is also absent.
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXSort".ToLower.Replace(("_TbXSort").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXSortData._GetStringName("Text_TbXSort") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A state sheet needs code, text and index, found by removing "_tbxstate" from
                    ' each full name.
                    Case ClsGlobal._BaseTables._XState
                        If objView.Table.Columns.Contains(("Code_TbXState".ToLower.Replace(("_TbXState").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXStateData._GetStringName("Code_TbXState") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXState".ToLower.Replace(("_TbXState").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXStateData._GetStringName("Text_TbXState") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXState".ToLower.Replace(("_TbXState").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXStateData._GetStringName("Index_TbXState") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            ' As with the other three-header lists, passing this test is the last
                            ' step before the row count.
                            Return False

                        End If
                    Case ClsGlobal._BaseTables._XUNITS
                        ' Units need code, text and prov, with no index column. The literal
                        ' "_TbXunits" lowercases to the same suffix as "_TbXUNITS".
                        If objView.Table.Columns.Contains(("Code_TbXUNITS".ToLower.Replace(("_TbXunits").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXUNITSData._GetStringName("Code_TbXUNITS") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXUNITS".ToLower.Replace(("_TbXunits").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXUNITSData._GetStringName("Text_TbXUNITS") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Prov_TbXUNITS".ToLower.Replace(("_TbXunits").ToLower, "")).ToLower) = False Then

                            ' In most lists the third test is for index; here it is for prov. A
                            ' units sheet that carries index but no prov therefore fails here.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXUNITSData._GetStringName("Prov_TbXUNITS") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' "_TbXworkstate" and "_TbXWorkState" lowercase to the same suffix, so
                    ' "IndeX_TbXWorkState" reduces to "index". The sheet needs code, text and
                    ' index.
                    Case ClsGlobal._BaseTables._XWorkState
                        If objView.Table.Columns.Contains(("Code_TbXWorkState".ToLower.Replace(("_TbXworkstate").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXWorkStateData._GetStringName("Code_TbXWorkState") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("TeXt_TbXWorkState".ToLower.Replace(("_TbXworkstate").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXWorkStateData._GetStringName("TeXt_TbXWorkState") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("IndeX_TbXWorkState".ToLower.Replace(("_TbXworkstate").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXWorkStateData._GetStringName("IndeX_TbXWorkState") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            ' Reaching this return means both code and text were found and only
                            ' index is missing for this list.
                            Return False

                        End If
                    Case ClsGlobal._BaseTables._XDastgah
                        ' This list needs code, text and index.
                        If objView.Table.Columns.Contains(("Code_TbXDastgah".ToLower.Replace(("_TbXDastgah").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDastgahData._GetStringName("Code_TbXDastgah") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("TeXt_TbXDastgah".ToLower.Replace(("_TbXDastgah").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDastgahData._GetStringName("TeXt_TbXDastgah") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("IndeX_TbXDastgah".ToLower.Replace(("_TbXDastgah").ToLower, "")).ToLower) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDastgahData._GetStringName("IndeX_TbXDastgah") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            ' Index is the last test for this list. Passing it leaves the column
                            ' test complete.
                            Return False

                        End If
                    ' No statement follows this Case, so a spreadsheet for _XHokm gets no column
                    ' test and goes straight to the row count. The same holds in the .kdf branch,
                    ' which has no Case for _XHokm, and for spreadsheets for _Post and
                    ' _ReshteShoghli, which have Cases only in the .kdf branch.
                    Case ClsGlobal._BaseTables._XHokm

                End Select
            ElseIf My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".kdf".ToUpper Then
                ' The same rules as the spreadsheet branch hold here. Each message reports one
                ' missing column, and a table value with no Case skips the column test and reaches
                ' the row count.
                Select Case _Current_Tables
                    ' This branch runs only for .kdf files, so the renamed headers are compared
                    ' with full names such as code_tbxcity. A .kdf file that uses the short
                    ' spreadsheet headers, such as code, fails the first test.
                    Case ClsGlobal._BaseTables._XCity
                        ' In a .kdf file the names are searched in full, suffix included. The
                        ' mixed case of these literals does not stop a match. After the renaming
                        ' loop the headers are all lowercase, and DataColumnCollection.Contains
                        ' falls back to a case-insensitive search when no column has the exact
                        ' name. So "Code_TbXCity" finds "code_tbxcity".
                        If objView.Table.Columns.Contains(("Code_TbXCity")) = False Then

                            ' Once lowercased, the five names a .kdf city file needs are
                            ' code_tbxcity, text_tbxcity, index_tbxcity, prov_tbxcity and
                            ' mali_tbxcity, checked in that order.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXCityData._GetStringName("Code_TbXCity") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            ' Here too objView.Table keeps the loaded rows and renamed headers
                            ' when the function returns False.
                            Return False
                        ElseIf objView.Table.Columns.Contains(("TeXt_TbXCity")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXCityData._GetStringName("TeXt_TbXCity") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("IndeX_TbXCity")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXCityData._GetStringName("IndeX_TbXCity") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Prov_TbXCity")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXCityData._GetStringName("Prov_TbXCity") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("mali_TbXCity")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXCityData._GetStringName("mali_TbXCity") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        End If
                    Case ClsGlobal._BaseTables._XDec
                        ' A .kdf decree file needs code_tbxdec and text_tbxdec, matched without
                        ' regard to case.
                        If objView.Table.Columns.Contains(("Code_TbXDec")) = False Then

                            ' A .kdf decree file with a plain code header fails here, because
                            ' whole names are compared and no suffix is removed in this branch.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDecData._GetStringName("Code_TbXDec") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXDec")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDecData._GetStringName("Text_TbXDec") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' No suffix is removed in this branch, so a .kdf degree file needs
                    ' code_tbxdegree, text_tbxdegree and index_tbxdegree. A plain "code" header
                    ' fails the first test.
                    Case ClsGlobal._BaseTables._XDEGREE
                        If objView.Table.Columns.Contains(("Code_TbXDEGREE")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDEGREEData._GetStringName("Code_TbXDEGREE") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("TeXt_TbXDEGREE")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDEGREEData._GetStringName("TeXt_TbXDEGREE") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("IndeX_TbXDEGREE")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDEGREEData._GetStringName("IndeX_TbXDEGREE") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A .kdf education-field file needs code_tbxedufield, text_tbxedufield and
                    ' index_tbxedufield, in that order.
                    Case ClsGlobal._BaseTables._XEduField
                        If objView.Table.Columns.Contains(("Code_TbXEduField")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXEduFieldData._GetStringName("Code_TbXEduField") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXEduField")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXEduFieldData._GetStringName("Text_TbXEduField") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXEduField")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXEduFieldData._GetStringName("Index_TbXEduField") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    Case ClsGlobal._BaseTables._XHokmType
                        ' A .kdf file for this list needs the full names hokm_code_tbxhokmtype,
                        ' hokm_desc_tbxhokmtype and indexed_name_tbxhokmtype.
                        If objView.Table.Columns.Contains(("Hokm_Code_TbXHokmType")) = False Then

                            ' The header searched for is the same full name passed to
                            ' _GetStringName, so in this branch the lookup name and the title key
                            ' always agree.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXHokmTypeData._GetStringName("Hokm_Code_TbXHokmType") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Hokm_Desc_TbXHokmType")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXHokmTypeData._GetStringName("Hokm_Desc_TbXHokmType") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("indexed_name_TbXHokmType")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXHokmTypeData._GetStringName("indexed_name_TbXHokmType") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A .kdf file for this list needs code_tbxinc and text_tbxinc, and nothing
                    ' else is tested.
                    Case ClsGlobal._BaseTables._XInc
                        If objView.Table.Columns.Contains(("Code_TbXInc")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIncData._GetStringName("Code_TbXInc") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXInc")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIncData._GetStringName("Text_TbXInc") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A .kdf file for this list needs code_tbxincscreen and text_tbxincscreen. A
                    ' file built for the list above, with code_tbxinc, fails here, because whole
                    ' names are compared.
                    Case ClsGlobal._BaseTables._XIncScreen
                        If objView.Table.Columns.Contains(("Code_TbXIncScreen")) = False Then

                            ' As in the spreadsheet branch, the title for the code column here
                            ' comes from Get_ColumnName rather than _GetStringName.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIncScreenData.Get_ColumnName("Code_TbXIncScreen") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("TeXt_TbXIncScreen")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIncScreenData._GetStringName("TeXt_TbXIncScreen") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A .kdf Isar file needs code_tbxisar, text_tbxisar and index_tbxisar. A file
                    ' with code_tbxisarrel does not satisfy the first test, since Contains matches
                    ' whole names only.
                    Case ClsGlobal._BaseTables._XIsar
                        If objView.Table.Columns.Contains(("Code_TbXIsar")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIsarData._GetStringName("Code_TbXIsar") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXIsar")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIsarData._GetStringName("Text_TbXIsar") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXIsar")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIsarData._GetStringName("Index_TbXIsar") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A .kdf file for this list needs code_tbxisarrel, text_tbxisarrel and
                    ' index_tbxisarrel, checked in that order.
                    Case ClsGlobal._BaseTables._XIsarRel
                        If objView.Table.Columns.Contains(("Code_TbXIsarRel")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIsarRelData._GetStringName("Code_TbXIsarRel") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXIsarRel")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIsarRelData._GetStringName("Text_TbXIsarRel") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXIsarRel")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXIsarRelData._GetStringName("Index_TbXIsarRel") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' The two required names are job_code_tbxjobhams and job_desc_tbxjobhams, with
                    ' no index column tested.
                    Case ClsGlobal._BaseTables._XJOBHAMS
                        If objView.Table.Columns.Contains(("Job_Code_TbXJOBHAMS")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXJOBHAMSData._GetStringName("Job_Code_TbXJOBHAMS") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Job_Desc_TbXJOBHAMS")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXJOBHAMSData._GetStringName("Job_Desc_TbXJOBHAMS") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A .kdf law file needs code_tbxlaw and text_tbxlaw.
                    Case ClsGlobal._BaseTables._XLaw
                        If objView.Table.Columns.Contains(("Code_TbXLaw")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXLawData._GetStringName("Code_TbXLaw") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXLaw")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXLawData._GetStringName("Text_TbXLaw") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' Four full names ending in _tbxmadrak are required here, with need_tbxmadrak
                    ' checked last.
                    Case ClsGlobal._BaseTables._XMadrak
                        If objView.Table.Columns.Contains(("Code_TbXMadrak")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMadrakData._GetStringName("Code_TbXMadrak") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXMadrak")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMadrakData._GetStringName("Text_TbXMadrak") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXMadrak")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMadrakData._GetStringName("Index_TbXMadrak") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Need_TbXMadrak")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMadrakData._GetStringName("Need_TbXMadrak") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A .kdf file for this list needs names ending in _tbxmadrakextra. A file
                    ' carrying code_tbxmadrak fails the first test, because the whole name must
                    ' match.
                    Case ClsGlobal._BaseTables._XMadrakExtra
                        If objView.Table.Columns.Contains(("Code_TbXMadrakExtra")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMadrakExtraData._GetStringName("Code_TbXMadrakExtra") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXMadrakExtra")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMadrakExtraData._GetStringName("Text_TbXMadrakExtra") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXMadrakExtra")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMadrakExtraData._GetStringName("Index_TbXMadrakExtra") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' Code_tbxmartial, text_tbxmartial and index_tbxmartial are required, tested
                    ' in that order.
                    Case ClsGlobal._BaseTables._XMartial
                        If objView.Table.Columns.Contains(("Code_TbXMartial")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMartialData._GetStringName("Code_TbXMartial") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXMartial")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMartialData._GetStringName("Text_TbXMartial") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXMartial")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMartialData._GetStringName("Index_TbXMartial") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A .kdf military file needs code_tbxmilitary, text_tbxmilitary and
                    ' index_tbxmilitary.
                    Case ClsGlobal._BaseTables._XMilitary
                        If objView.Table.Columns.Contains(("Code_TbXMilitary")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMilitaryData._GetStringName("Code_TbXMilitary") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXMilitary")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMilitaryData._GetStringName("Text_TbXMilitary") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXMilitary")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXMilitaryData._GetStringName("Index_TbXMilitary") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' This list needs code_tbxpost, text_tbxpost, index_tbxpost and
                    ' rasteh_tbxpost. The _Post Case further below needs code_tbpost, name_tbpost
                    ' and index_tbpost, so neither list accepts the other's .kdf file.
                    Case ClsGlobal._BaseTables._XPost
                        If objView.Table.Columns.Contains(("Code_TbXPost")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXPostData._GetStringName("Code_TbXPost") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXPost")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXPostData._GetStringName("Text_TbXPost") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXPost")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXPostData._GetStringName("Index_TbXPost") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Rasteh_TbXPost")) = False Then

                            ' Rasteh_tbxpost is the fourth and last requirement. A .kdf post file
                            ' without it fails here even with the other three present.
                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXPostData._GetStringName("Rasteh_TbXPost") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' Four names ending in _tbxprov are required, and prov_tbxprov is the last of
                    ' them.
                    Case ClsGlobal._BaseTables._XProv
                        If objView.Table.Columns.Contains(("Code_TbXProv")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXProvData._GetStringName("Code_TbXProv") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXProv")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXProvData._GetStringName("Text_TbXProv") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXProv")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXProvData._GetStringName("Index_TbXProv") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Prov_TbXProv")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXProvData._GetStringName("Prov_TbXProv") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A .kdf file for this list needs names ending in _tbxprov2. A province file
                    ' with code_tbxprov fails the first test here, since no partial match is
                    ' accepted.
                    Case ClsGlobal._BaseTables._XProv2
                        If objView.Table.Columns.Contains(("Code_TbXProv2")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXProv2Data._GetStringName("Code_TbXProv2") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXProv2")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXProv2Data._GetStringName("Text_TbXProv2") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXProv2")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXProv2Data._GetStringName("Index_TbXProv2") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' Code_tbxrasteh, text_tbxrasteh and index_tbxrasteh are required for this
                    ' list.
                    Case ClsGlobal._BaseTables._xRasteh
                        If objView.Table.Columns.Contains(("Code_TbXRasteh")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRastehData._GetStringName("Code_TbXRasteh") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXRasteh")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRastehData._GetStringName("Text_TbXRasteh") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXRasteh")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRastehData._GetStringName("Index_TbXRasteh") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A .kdf file for this list needs code_tbxreshjob, text_tbxreshjob and
                    ' index_tbxreshjob.
                    Case ClsGlobal._BaseTables._XRESHJOB
                        If objView.Table.Columns.Contains(("Code_TbXRESHJOB")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRESHJOBData._GetStringName("Code_TbXRESHJOB") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXRESHJOB")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRESHJOBData._GetStringName("Text_TbXRESHJOB") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXRESHJOB")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRESHJOBData._GetStringName("Index_TbXRESHJOB") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' Code_tbxrotbeh, text_tbxrotbeh and index_tbxrotbeh are required, tested in
                    ' that order.
                    Case ClsGlobal._BaseTables._XRotbeh
                        If objView.Table.Columns.Contains(("Code_TbXRotbeh")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRotbehData._GetStringName("Code_TbXRotbeh") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXRotbeh")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRotbehData._GetStringName("Text_TbXRotbeh") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXRotbeh")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXRotbehData._GetStringName("Index_TbXRotbeh") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    Case ClsGlobal._BaseTables._XSex
                        ' Lowercasing this one key does not change the result, because Contains
                        ' already matches names regardless of case. The other keys in this branch
                        ' are passed as written.
                        If objView.Table.Columns.Contains(("Code_TbXSex".ToLower)) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXSexData._GetStringName("Code_TbXSex") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXSex")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXSexData._GetStringName("Text_TbXSex") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXSex")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXSexData._GetStringName("Index_TbXSex") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A .kdf sort file needs only code_tbxsort and text_tbxsort.
                    Case ClsGlobal._BaseTables._XSort
                        If objView.Table.Columns.Contains(("Code_TbXSort")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXSortData._GetStringName("Code_TbXSort") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXSort")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXSortData._GetStringName("Text_TbXSort") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' Code_tbxstate, text_tbxstate and index_tbxstate are the required names for
                    ' this list.
                    Case ClsGlobal._BaseTables._XState
                        If objView.Table.Columns.Contains(("Code_TbXState")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXStateData._GetStringName("Code_TbXState") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXState")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXStateData._GetStringName("Text_TbXState") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbXState")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXStateData._GetStringName("Index_TbXState") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A .kdf units file needs code_tbxunits, text_tbxunits and prov_tbxunits, with
                    ' no index test, matching the spreadsheet rule for units.
                    Case ClsGlobal._BaseTables._XUNITS
                        If objView.Table.Columns.Contains(("Code_TbXUNITS")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXUNITSData._GetStringName("Code_TbXUNITS") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Text_TbXUNITS")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXUNITSData._GetStringName("Text_TbXUNITS") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Prov_TbXUNITS")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXUNITSData._GetStringName("Prov_TbXUNITS") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' Code_tbxworkstate, text_tbxworkstate and index_tbxworkstate are required.
                    ' The mixed case of the literals does not matter, because the headers are
                    ' lowercase after the renaming loop.
                    Case ClsGlobal._BaseTables._XWorkState
                        If objView.Table.Columns.Contains(("Code_TbXWorkState")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXWorkStateData._GetStringName("Code_TbXWorkState") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("TeXt_TbXWorkState")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXWorkStateData._GetStringName("TeXt_TbXWorkState") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("IndeX_TbXWorkState")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXWorkStateData._GetStringName("IndeX_TbXWorkState") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' A .kdf file for this list needs code_tbxdastgah, text_tbxdastgah and
                    ' index_tbxdastgah.
                    Case ClsGlobal._BaseTables._XDastgah
                        If objView.Table.Columns.Contains(("Code_TbXDastgah")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDastgahData._GetStringName("Code_TbXDastgah") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("TeXt_TbXDastgah")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDastgahData._GetStringName("TeXt_TbXDastgah") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("IndeX_TbXDastgah")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbXDastgahData._GetStringName("IndeX_TbXDastgah") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' These two lists use a Name_ column for their description, not Text_. A .kdf
                    ' file for posts therefore needs code_tbpost, name_tbpost and index_tbpost.
                    Case ClsGlobal._BaseTables._Post
                        ' Code comes first here, then name_tbpost where other lists test a text
                        ' column, then index_tbpost.
                        If objView.Table.Columns.Contains(("Code_TbPost")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbPostData._GetStringName("Code_TbPost") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Name_TbPost")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbPostData._GetStringName("Name_TbPost") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbPost")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbPostData._GetStringName("Index_TbPost") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                    ' The required names follow the same pattern as the list above, with the
                    ' TbReshteShoghli suffix.
                    Case ClsGlobal._BaseTables._ReshteShoghli
                        ' A .kdf file for this list needs code_tbreshteshoghli,
                        ' name_tbreshteshoghli and index_tbreshteshoghli, checked in that order.
                        If objView.Table.Columns.Contains(("Code_TbReshteShoghli")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbReshteShoghliData._GetStringName("Code_TbReshteShoghli") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Name_TbReshteShoghli")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbReshteShoghliData._GetStringName("Name_TbReshteShoghli") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False
                        ElseIf objView.Table.Columns.Contains(("Index_TbReshteShoghli")) = False Then

                            MsgBox("در فایل انتخابی یك ستون با عنوان " & ClsTbReshteShoghliData._GetStringName("Index_TbReshteShoghli") & " باید وجود داشته باشد", MsgBoxStyle.Critical, "")
                            Return False

                        End If
                End Select
            End If

            ' An empty file only produces a warning. The message names the list through
            ' ClsGlobal.GetString_BaseTables, and execution still reaches Return True, so the
            ' caller may go on with zero rows. Rows are counted only after the column tests pass.
            ' A file that is both empty and missing a column therefore reports only the column.
            If objView.Table.Rows.Count = 0 Then
                ' This check is reached both after a passing column test and for lists that had no
                ' column test at all. An empty _XHokm spreadsheet therefore still shows this box.
                ' The Critical style matches the error messages, yet the function goes on to
                ' Return True.
                MsgBox(" جدول " & ClsGlobal.GetString_BaseTables(_Current_Tables) & " فاقد اطلاعات می باشد ", MsgBoxStyle.Critical, "هشدار")
            End If

            ' True means the extension was accepted and the column tests passed. The row count
            ' never changes the result.
            Return True
        Catch ex As Exception
            ' The two lock cases are recognised only by matching the English text of the exception
            ' message, so any other wording of the same error does not match. Both matched cases
            ' show the same request to close other programs. Any other exception, whether from
            ' reading the file or from renaming a column, returns False with no message at all.
            If ex.Message.Contains("'$' is not a valid name.  Make sure that it does not include invalid characters or punctuation and that it is not too long.") Then
                ' The text shown for this match is the shared request to close other programs that
                ' may hold the file.
                MsgBox("نرم افزار دیگری در حال اجرای فایل است . لطفا نرم افزار های دیگر را ببندید", MsgBoxStyle.Critical, "")
            ElseIf ex.Message.Contains("It is already opened exclusively by another user, or you need permission to view and write its data") Then
                ' The wording here matches the branch above exactly, so the user cannot tell which
                ' of the two errors was caught.
                MsgBox("نرم افزار دیگری در حال اجرای فایل است . لطفا نرم افزار های دیگر را ببندید", MsgBoxStyle.Critical, "")
            End If
            ' Every caught exception ends here, matched or not, so the caller always receives
            ' False after an exception.
            Return False
        End Try

    End Function
End Class
