' Runs a fixed list of table-alteration routines on FrmUpdateDataBase against one or two database
' targets, and reports whether they all succeeded. _Update_File chooses the targets from
' _VAR_TypeDataBase and from the extension of _FileNames. In Calrorio_Send mode it alters only the
' file named in TxtFile.Text. In any other mode it first alters that file when _FileNames ends in
' .kdf, then always alters ClsGlobal._Current_DataBase. Each routine's Boolean outcome adds 0 or 1
' to a tally, which is compared with a count derived from the _BaseTables enum, so TxtFile,
' _FileNames and _VAR_TypeDataBase must be set before the call.
Option Infer Off
Imports Janus.Windows.GridEX
Partial Public Class FrmInsertData_Base
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the success tally matches the count computed in the Return statement.
    ''' A False does not say which routine failed. No call is skipped after a failure, so every
    ''' routine in the chosen passes runs even when an earlier one returned False.
    ''' </summary>
    Public Function _Update_File() As Boolean
        ' Tally of successes across all passes, where each call adds 1 for True and 0 for False;
        ' for example, 29 successes and one failure in a 30-call pass leave 29.
        Dim Result As Integer = 0
        ' Send mode makes exactly one pass, aimed at the path in TxtFile.Text with the Send type,
        ' and never reaches the current-database pass in the Else branch.
        If _VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then
            ' IIf returns Object, so each addition converts the boxed 1 or 0 back to Integer. IIf
            ' evaluates both arms, but they are constants here, so that has no side effect.
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXCityData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXDastgahData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXDecData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXDEGREEData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXEduFieldData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXHokmData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXHokmTypeData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXIncData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXIncScreenData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXIsarData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXIsarRelData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXJOBHAMSData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXLawData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXMadrakData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXMadrakExtraData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXMartialData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXMilitaryData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXPostData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXProv2Data(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXProvData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbxRastehData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXRESHJOBData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXRotbehData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXSexData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXSortData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXStateData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXUNITSData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXWorkStateData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbPost(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbReshteShoghli(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
        Else
            ' The extension is compared after upper-casing both sides, so .KDF, .kdf and .Kdf all
            ' match. The test reads _FileNames while the calls below receive TxtFile.Text, so the
            ' two values are read separately and each must hold the intended file.
            If My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".kdf".ToUpper Then

                ' First pass in non-Send modes. It calls the same routines in the same order as
                ' the Send list and still passes _VAR_TypeDataBase and the file path, so the
                ' external file is altered before the current database.
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXCityData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXDastgahData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXDecData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXDEGREEData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXEduFieldData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXHokmData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXHokmTypeData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXIncData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXIncScreenData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXIsarData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXIsarRelData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXJOBHAMSData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXLawData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXMadrakData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXMadrakExtraData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXMartialData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXMilitaryData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXPostData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXProv2Data(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXProvData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbxRastehData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXRESHJOBData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXRotbehData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXSexData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXSortData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXStateData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXUNITSData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbXWorkStateData(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbPost(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
                Result += IIf(FrmUpdateDataBase._Alter_ClsTbReshteShoghli(_VAR_TypeDataBase, TxtFile.Text), 1, 0)
            End If
            ' This pass runs in every non-Send mode, with or without a .kdf file, and targets
            ' ClsGlobal._Current_DataBase with an empty path in place of a file name. Example:
            ' Calrorio_Receive with a non-.kdf file skips the first pass, so only these 30 calls
            ' add to Result and the expected total uses a multiplier of 1.
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXCityData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXDastgahData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXDecData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXDEGREEData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXEduFieldData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXHokmData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXHokmTypeData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXIncData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXIncScreenData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXIsarData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXIsarRelData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXJOBHAMSData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXLawData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXMadrakData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXMadrakExtraData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXMartialData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXMilitaryData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXPostData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXProv2Data(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXProvData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbxRastehData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXRESHJOBData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXRotbehData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXSexData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXSortData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXStateData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXUNITSData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbXWorkStateData(ClsGlobal._Current_DataBase, ""), 1, 0)
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbPost(ClsGlobal._Current_DataBase, ""), 1, 0)
            ' After this line Result lies between 0 and 60 when both non-Send passes ran, and
            ' between 0 and 30 otherwise, because each of the 30 calls in a pass adds at most 1.
            Result += IIf(FrmUpdateDataBase._Alter_ClsTbReshteShoghli(ClsGlobal._Current_DataBase, ""), 1, 0)

        End If


        ' The expected count is one success per _BaseTables member for each pass: two passes for
        ' Calrorio_Receive with a .kdf file, otherwise one. For example, if the enum lists 30 tables,
        ' that receive needs 60 successes, and 59 returns False. Adding a table therefore means
        ' adding a call to every list above and a member to the enum; otherwise the totals never
        ' match. And does not short-circuit, so _FileNames is inspected here in every mode, Send
        ' included.
        ' GroookoCore and Customer are stages without a table of their own, so they are not counted.
        Return Result = ([Enum].GetValues(GetType(ClsGlobal._BaseTables)).LongLength - 2) * IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive And My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".kdf".ToUpper, 2, 1)
    End Function


End Class
