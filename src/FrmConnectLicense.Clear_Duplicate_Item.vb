' Walks a ClsParameterView's rows as neighbouring pairs. When a pair shares an Id_TbMantaghe, it
' calls ClsParameterAccess._Delete with the later row's value of each ID_ column that differs from
' the earlier row's. For License and Key, a first gate on IS_Main, Region, TypeDataBase or
' Relation decides whether the pair is touched at all. A second gate then decides whether the
' other twenty-three columns follow, and it stays open only if Relation matched or none of the
' three leading deletions succeeded. Any other database type handles all twenty-six ID_ columns on
' the region match alone, and the routine keeps nothing between calls.
Partial Public Class FrmConnectLicense
    Inherits Form

    ''' <summary>
    ''' For each pair of neighbouring rows in the same region, deletes the later row's stored
    ''' entries whose ids differ from the earlier row's. The first row of a run keeps its entries.
    ''' The view's rows are never changed here, so every comparison uses the values as loaded,
    ''' including ids already deleted. _Var_TypeDataBase and _str_Path go unchanged to every _Delete
    ''' call.
    ''' </summary>
    Public Shared Sub _Clear_Duplicate_Item(ByRef _Var_ClsParameterView As ClsParameterView, _
                                            ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase, _
                                            Optional ByVal _str_Path As String = "")

        ' License and Key databases get the gated comparison that also looks at IS_Main, Region,
        ' TypeDataBase and Relation. Every other database type takes the simpler, region-only
        ' branch below.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.License Or _
                  _Var_TypeDataBase = ClsGlobal._TypeDataBase.Key Then
            ' Each flag records whether the two neighbouring rows agree on one column. Together
            ' they decide whether the pair's entries are deduplicated at all.
            Dim _Is_Main As Boolean
            ' Set when the two rows' Region values match, with null read as -1. A successful
            ' ID_Region delete clears it again, and the second gate reads that change.
            Dim _Region As Boolean
            ' Set when TypeDataBase matches between the rows. Only a successful ID_TypeDataBase
            ' delete clears it before the second gate, so TypeDataBase and ID_TypeDataBase are
            ' separate columns with separate roles.
            Dim _Type_Data_Base As Boolean
            ' Set when Relation matches. Nothing in the loop body clears it, so once True it holds
            ' both gates open until the next pair resets it.
            Dim _Is_Relation As Boolean

            ' Each row is compared only with the next one. The view must be sorted so that rows of
            ' one region are adjacent, because rows of a region that are not neighbours are never
            ' compared. With zero or one row, the range is empty and nothing is deleted. Example:
            ' three rows of one region with ID_IP 10, 11 and 12 (gate passing). The second
            ' comparison deletes 11 against 10, the third deletes 12 against 11, and 10 stays.
            For i As Integer = 0 To _Var_ClsParameterView.Rows.Count - 2
                ' The flags would otherwise carry over from the previous pair, so they are reset
                ' for every pair. When the regions differ, they stay False and the pair is
                ' skipped.
                _Is_Main = False
                _Region = False
                _Type_Data_Base = False
                ' Resetting _Is_Relation matters most here. A True carried over from the last pair
                ' would open both gates for a pair whose regions match but whose Relation values
                ' differ.
                _Is_Relation = False
                ' A null region id is read as -1, so two rows that both lack a region count as the
                ' same region and are deduplicated against each other. IIf evaluates both
                ' branches, so the column is read either way, and -1 only replaces DBNull in the
                ' comparison.
                If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("Id_TbMantaghe")), -1, _Var_ClsParameterView.Rows(i + 1).Item("Id_TbMantaghe")) = IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("Id_TbMantaghe")), -1, _Var_ClsParameterView.Rows(i).Item("Id_TbMantaghe")) Then
                    ' Two null IS_Main values compare equal as -1 on both sides. A null on only
                    ' one side compares -1 with the stored value, so the flag stays False.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("IS_Main")), -1, _Var_ClsParameterView.Rows(i + 1).Item("IS_Main")) = IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("IS_Main")), -1, _Var_ClsParameterView.Rows(i).Item("IS_Main")) Then
                        ' Example: IS_Main 1 and 1, Region 2 and 2, TypeDataBase 0 and 3, Relation
                        ' 5 and 5. Only _Type_Data_Base stays False, and the Relation match still
                        ' lets the pair be deduplicated.
                        _Is_Main = True
                    End If
                    ' The Region column follows the same null rule as IS_Main. It is separate from
                    ' Id_TbMantaghe, which was already required to match for the pair to get this
                    ' far.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("Region")), -1, _Var_ClsParameterView.Rows(i + 1).Item("Region")) = IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("Region")), -1, _Var_ClsParameterView.Rows(i).Item("Region")) Then
                        ' IIf returns Object, so this equality, like every comparison in the
                        ' routine, is resolved at run time from the types the column values
                        ' actually hold.
                        _Region = True
                    End If
                    ' TypeDataBase must also match for the three-column gate. Any single mismatch
                    ' among the three leaves the pair to Relation alone.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("TypeDataBase")), -1, _Var_ClsParameterView.Rows(i + 1).Item("TypeDataBase")) = IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("TypeDataBase")), -1, _Var_ClsParameterView.Rows(i).Item("TypeDataBase")) Then
                        ' Example: IS_Main, Region and TypeDataBase all equal, with Relation 4
                        ' against 7. The first gate opens through the three flags alone. The
                        ' second gate then depends entirely on whether any of the three leading
                        ' deletions succeeds.
                        _Type_Data_Base = True
                    End If
                    ' A matching Relation alone lets the pair through, even when IS_Main, Region
                    ' or TypeDataBase differ.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("Relation")), -1, _Var_ClsParameterView.Rows(i + 1).Item("Relation")) = IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("Relation")), -1, _Var_ClsParameterView.Rows(i).Item("Relation")) Then
                        ' With Relation null on both rows, -1 equals -1 and this flag is set. Two
                        ' rows that both lack Relation therefore pass both gates whatever IS_Main,
                        ' Region or TypeDataBase hold.
                        _Is_Relation = True
                    End If

                    ' Entries are deleted only when IS_Main, Region and TypeDataBase all match, or
                    ' when Relation matches. The Or means either condition on its own is enough.
                    If (_Is_Main = True And _Region = True And _Type_Data_Base = True) Or _Is_Relation = True Then

                        ' Only differing entries are deleted. When both rows hold the same id,
                        ' deleting it would remove the entry the earlier row keeps, so nothing
                        ' happens.
                        If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_IS_Main")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_IS_Main")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_IS_Main")), -1, _Var_ClsParameterView.Rows(i).Item("ID_IS_Main")) Then
                            ' Only the later row's id is passed to _Delete. The earlier row's
                            ' entry is always kept. If the later row's id is null while the
                            ' earlier one is not, -1 is what gets passed.
                            If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_IS_Main")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_IS_Main")), _Var_TypeDataBase, _str_Path) = True Then
                                ' Clearing the flag on a successful delete is what the repeated
                                ' gate below reads. If the delete fails, the flag stays True and
                                ' the later columns are still compared.
                                _Is_Main = False
                            End If
                        End If

                        ' Compared only after ID_IS_Main, so a delete there is already reflected
                        ' in the gate before ID_Region is handled.
                        If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Region")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Region")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Region")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Region")) Then
                            ' Example: ID_Region 20 on the earlier row and 21 on the later row
                            ' gives _Delete(21, ...). Whether 21 is removed is decided inside
                            ' _Delete, and this code reads only its Boolean result to update the
                            ' flag.
                            If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Region")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Region")), _Var_TypeDataBase, _str_Path) = True Then
                                ' A successful delete of the later row's ID_Region entry clears
                                ' this flag. Unless Relation matched, that skips the remaining
                                ' columns for this pair.
                                _Region = False
                            End If
                        End If

                        ' The last of the three gating columns. All three are processed before the
                        ' repeated gate decides whether the remaining columns are looked at.
                        If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_TypeDataBase")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_TypeDataBase")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_TypeDataBase")), -1, _Var_ClsParameterView.Rows(i).Item("ID_TypeDataBase")) Then
                            ' Passes the later row's ID_TypeDataBase, or -1 when it is null.
                            ' Suppose ID_IS_Main and ID_Region were equal and Relation differs: if
                            ' this delete succeeds, the other twenty-three columns are skipped for
                            ' this pair.
                            If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_TypeDataBase")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_TypeDataBase")), _Var_TypeDataBase, _str_Path) = True Then
                                ' As with ID_IS_Main and ID_Region, a successful delete here
                                ' closes the repeated gate for this pair unless Relation matched.
                                _Type_Data_Base = False
                            End If
                        End If

                        ' The gate is tested again after the three deletions above. Each
                        ' successful delete cleared its own flag, so the remaining columns are
                        ' compared for this pair only if none of the ID_IS_Main, ID_Region or
                        ' ID_TypeDataBase entries was removed. A matching Relation bypasses this
                        ' and lets them be compared anyway.
                        If (_Is_Main = True And _Region = True And _Type_Data_Base = True) Or _Is_Relation = True Then

                            ' Each column below is checked on its own. A failed or successful
                            ' delete of one column does not stop or enable the ones after it
                            ' within this pair.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Counter_Not_Identify_License")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Counter_Not_Identify_License")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Counter_Not_Identify_License")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Counter_Not_Identify_License")) Then
                                ' Each id is read twice, once for the comparison and once as the
                                ' argument, so the value sent to _Delete is the same later-row
                                ' value that was compared. A null becomes -1 in both places.
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Counter_Not_Identify_License")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Counter_Not_Identify_License")), _Var_TypeDataBase, _str_Path) = True Then
                                    ' The second gate has already been passed and is not tested
                                    ' again, so clearing _Is_Main here does not stop the columns
                                    ' below. The flag is reset when the next pair starts.
                                    _Is_Main = False
                                End If
                            End If

                            ' Example with the gate open: ID_Counter_Not_Identify_License 3
                            ' against 3 calls nothing, while ID_Date_Max 8 against 9 in the same
                            ' pair still calls _Delete(9).
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Date_Max")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Date_Max")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Date_Max")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Date_Max")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Date_Max")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Date_Max")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' Only neighbours are compared. Example: ID_Date_Max_For_Edition 10,
                            ' 11 and 10 on three rows of one region. The first pair deletes 11.
                            ' The second pair compares 11 with 10 and deletes 10, the same id the
                            ' first row holds.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Date_Max_For_Edition")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Date_Max_For_Edition")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Date_Max_For_Edition")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Date_Max_For_Edition")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Date_Max_For_Edition")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Date_Max_For_Edition")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' Two nulls in ID_EndDateLicense compare as -1 and -1, so no call is
                            ' made. A null on the later row beside 6 on the earlier row sends -1
                            ' to _Delete.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_EndDateLicense")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_EndDateLicense")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_EndDateLicense")), -1, _Var_ClsParameterView.Rows(i).Item("ID_EndDateLicense")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_EndDateLicense")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_EndDateLicense")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' Each _Delete call builds its own ClsParameterAccess, so a pair that
                            ' differs in all twenty-three columns creates twenty-three instances
                            ' here, none reused.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_IP")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_IP")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_IP")), -1, _Var_ClsParameterView.Rows(i).Item("ID_IP")) Then
                                ' No Try block surrounds any call. An exception from _Delete ends
                                ' the whole routine at that point, and the later columns and pairs
                                ' are never visited.
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_IP")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_IP")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' _Var_TypeDataBase is always License or Key in this branch, and it
                            ' goes to _Delete together with each id and _str_Path.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_MaxValue")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_MaxValue")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_MaxValue")), -1, _Var_ClsParameterView.Rows(i).Item("ID_MaxValue")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_MaxValue")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_MaxValue")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' The earlier row's ID_NameComputer is read only for the comparison
                            ' and is never passed to _Delete by this pair.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_NameComputer")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_NameComputer")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_NameComputer")), -1, _Var_ClsParameterView.Rows(i).Item("ID_NameComputer")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_NameComputer")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_NameComputer")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' Example: ID_VersionSoftware null on the earlier row and 7 on the
                            ' later one gives -1 against 7. These differ, so _Delete(7) is called.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_VersionSoftware")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_VersionSoftware")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_VersionSoftware")), -1, _Var_ClsParameterView.Rows(i).Item("ID_VersionSoftware")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_VersionSoftware")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_VersionSoftware")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' The four download address columns, Report and Software in One and
                            ' Two sets, are compared and deleted one by one with no link between
                            ' them.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadReportOne")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadReportOne")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadReportOne")), -1, _Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadReportOne")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadReportOne")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadReportOne")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' ID_AddressDownloadSoftwareOne is compared only with the same column
                            ' of the earlier row, never with the Report column before it.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadSoftwareOne")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadSoftwareOne")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadSoftwareOne")), -1, _Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadSoftwareOne")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadSoftwareOne")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadSoftwareOne")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' Example: ID_AddressDownloadReportTwo 30 and 31 calls _Delete(31),
                            ' even when ID_AddressDownloadReportOne on the same pair was equal.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadReportTwo")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadReportTwo")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadReportTwo")), -1, _Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadReportTwo")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadReportTwo")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadReportTwo")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' The view is never edited. On the next pair, the value compared here
                            ' is still the one just passed to _Delete, whether or not the delete
                            ' succeeded.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadSoftwareTwo")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadSoftwareTwo")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadSoftwareTwo")), -1, _Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadSoftwareTwo")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadSoftwareTwo")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_AddressDownloadSoftwareTwo")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' Like the columns before it, this one is reached for a pair only when
                            ' the second gate opened. When that gate stayed shut,
                            ' ID_DirectFromAddressDownload is never compared for the pair.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_DirectFromAddressDownload")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_DirectFromAddressDownload")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_DirectFromAddressDownload")), -1, _Var_ClsParameterView.Rows(i).Item("ID_DirectFromAddressDownload")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_DirectFromAddressDownload")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_DirectFromAddressDownload")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' Example: ID_CaptionVersionSoftware 5 and 5 on one pair calls
                            ' nothing. On the next pair, 5 against 6 calls _Delete(6).
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_CaptionVersionSoftware")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_CaptionVersionSoftware")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_CaptionVersionSoftware")), -1, _Var_ClsParameterView.Rows(i).Item("ID_CaptionVersionSoftware")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_CaptionVersionSoftware")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_CaptionVersionSoftware")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' The six Form580 columns form One and Two sets of name, family and
                            ' post ids. Each follows the same compare-then-delete rule as the
                            ' columns above.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_NameOne")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_NameOne")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_NameOne")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_NameOne")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_NameOne")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_NameOne")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' With both rows null in ID_Form580_FamilyOne, the pair compares -1
                            ' with -1 and makes no call.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_FamilyOne")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_FamilyOne")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_FamilyOne")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_FamilyOne")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_FamilyOne")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_FamilyOne")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' Equal values in ID_Form580_PostOne mean the two rows hold the same
                            ' id. No call is made, so that id stays for both rows.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_PostOne")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_PostOne")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_PostOne")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_PostOne")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_PostOne")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_PostOne")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' The Two set of Form580 columns is handled after the One set, with no
                            ' check shared between them.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_NameTwo")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_NameTwo")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_NameTwo")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_NameTwo")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_NameTwo")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_NameTwo")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' Example: ID_Form580_FamilyTwo 4 on the earlier row and null on the
                            ' later one gives 4 against -1, so _Delete receives -1.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_FamilyTwo")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_FamilyTwo")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_FamilyTwo")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_FamilyTwo")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_FamilyTwo")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_FamilyTwo")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_PostTwo")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_PostTwo")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_PostTwo")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_PostTwo")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_PostTwo")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_Form580_PostTwo")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' The Misarel name, family and post ids are compared in that order,
                            ' each only against the same column of the earlier row.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_NameMisarel")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_NameMisarel")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_NameMisarel")), -1, _Var_ClsParameterView.Rows(i).Item("ID_NameMisarel")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_NameMisarel")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_NameMisarel")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' ID_FamilyMisarel is compared even when ID_NameMisarel was just
                            ' deleted for this pair, because the columns never consult one
                            ' another.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_FamilyMisarel")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_FamilyMisarel")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_FamilyMisarel")), -1, _Var_ClsParameterView.Rows(i).Item("ID_FamilyMisarel")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_FamilyMisarel")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_FamilyMisarel")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_PostMisarel")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_PostMisarel")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_PostMisarel")), -1, _Var_ClsParameterView.Rows(i).Item("ID_PostMisarel")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_PostMisarel")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_PostMisarel")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' The Riasat columns end the second gate's list. With that gate shut,
                            ' none of these three is compared for the pair.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_NameRiasat")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_NameRiasat")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_NameRiasat")), -1, _Var_ClsParameterView.Rows(i).Item("ID_NameRiasat")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_NameRiasat")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_NameRiasat")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' Example: ID_FamilyRiasat 15 and 16 in a pair that passed the second
                            ' gate through Relation calls _Delete(16), whatever IS_Main holds.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_FamilyRiasat")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_FamilyRiasat")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_FamilyRiasat")), -1, _Var_ClsParameterView.Rows(i).Item("ID_FamilyRiasat")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_FamilyRiasat")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_FamilyRiasat")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                            ' ID_PostRiasat is the last column handled for a pair in this branch.
                            ' After it the loop moves to the next pair, which resets the four
                            ' flags.
                            If IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_PostRiasat")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_PostRiasat")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_PostRiasat")), -1, _Var_ClsParameterView.Rows(i).Item("ID_PostRiasat")) Then
                                If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i + 1).Item("ID_PostRiasat")), -1, _Var_ClsParameterView.Rows(i + 1).Item("ID_PostRiasat")), _Var_TypeDataBase, _str_Path) = True Then
                                    _Is_Main = False
                                End If
                            End If

                        End If

                    End If
                End If
            Next

        Else

            ' Same pairwise walk as the License and Key branch, but counted from the later row:
            ' row i is compared with row i - 1. With zero or one row, the loop body never runs.
            ' The view is not edited, so each pair still sees the loaded values. For ids 10, 11
            ' and 12 in one region, 11 and then 12 are deleted and 10 is kept.
            For i As Integer = 1 To _Var_ClsParameterView.Rows.Count - 1
                ' Only the region is compared in this branch. IS_Main, Region, TypeDataBase and
                ' Relation play no part, so every differing entry of the later row in the same
                ' region is deleted.
                If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("Id_TbMantaghe")), -1, _Var_ClsParameterView.Rows(i - 1).Item("Id_TbMantaghe")) = IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("Id_TbMantaghe")), -1, _Var_ClsParameterView.Rows(i).Item("Id_TbMantaghe")) Then

                    ' As in the other branch, a null id on either row is read as -1. Two nulls are
                    ' equal and nothing is deleted, while a null beside a stored id counts as
                    ' different.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_Counter_Not_Identify_License")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_Counter_Not_Identify_License")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Counter_Not_Identify_License")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Counter_Not_Identify_License")) Then
                        ' The result of _Delete is not used. A failed delete changes nothing here,
                        ' and the walk goes on with the next column and the next pair.
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Counter_Not_Identify_License")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Counter_Not_Identify_License")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' Rows(i) is the later row here, so its ID_Date_Max is what goes to _Delete.
                    ' Rows(i - 1) is read only for the comparison.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_Date_Max")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_Date_Max")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Date_Max")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Date_Max")) Then
                        ' -1 reaches _Delete when the later row's ID_Date_Max is null and the
                        ' earlier row's is not.
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Date_Max")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Date_Max")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' No flag exists in this branch. The Boolean from _Delete is produced and
                    ' discarded, and every differing column of a same-region pair gets its call.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_Date_Max_For_Edition")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_Date_Max_For_Edition")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Date_Max_For_Edition")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Date_Max_For_Edition")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Date_Max_For_Edition")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Date_Max_For_Edition")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' Example: ID_EndDateLicense 4, 5 and 5 on rows 0 to 2 of one region. Pair
                    ' (0,1) calls _Delete(5). Pair (1,2) sees 5 and 5 and calls nothing, because
                    ' the view still holds the loaded 5.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_EndDateLicense")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_EndDateLicense")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_EndDateLicense")), -1, _Var_ClsParameterView.Rows(i).Item("ID_EndDateLicense")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_EndDateLicense")), -1, _Var_ClsParameterView.Rows(i).Item("ID_EndDateLicense")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' Two rows that both lack ID_IP compare -1 with -1 and skip the call. The same
                    ' holds for every column below.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_IP")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_IP")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_IP")), -1, _Var_ClsParameterView.Rows(i).Item("ID_IP")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_IP")), -1, _Var_ClsParameterView.Rows(i).Item("ID_IP")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' Example: ID_MaxValue null on the earlier row and 9 on the later one gives -1
                    ' against 9, so _Delete(9) is called.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_MaxValue")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_MaxValue")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_MaxValue")), -1, _Var_ClsParameterView.Rows(i).Item("ID_MaxValue")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_MaxValue")), -1, _Var_ClsParameterView.Rows(i).Item("ID_MaxValue")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' _Var_TypeDataBase here is any type other than License or Key, and it goes
                    ' unchanged to _Delete with each id.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_NameComputer")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_NameComputer")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_NameComputer")), -1, _Var_ClsParameterView.Rows(i).Item("ID_NameComputer")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_NameComputer")), -1, _Var_ClsParameterView.Rows(i).Item("ID_NameComputer")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' ID_Region is handled like any other column in this branch. It is not a gate,
                    ' and its deletion does not affect the columns after it.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_Region")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_Region")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Region")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Region")) Then
                        ' Example: ID_Region 20 then 21 in the same Id_TbMantaghe calls
                        ' _Delete(21). The License and Key branch could also close its second gate
                        ' on this result, but here nothing follows from it.
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Region")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Region")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' ID_TypeDataBase is also just one more column here. Whether it is deleted has
                    ' no effect on the other deletions for this pair.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_TypeDataBase")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_TypeDataBase")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_TypeDataBase")), -1, _Var_ClsParameterView.Rows(i).Item("ID_TypeDataBase")) Then
                        ' Passes the later row's ID_TypeDataBase, or -1 when it is null. The
                        ' TypeDataBase column itself is never read in this branch.
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_TypeDataBase")), -1, _Var_ClsParameterView.Rows(i).Item("ID_TypeDataBase")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' From ID_VersionSoftware to ID_CaptionVersionSoftware, the columns run in the
                    ' same order as in the License and Key branch.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_VersionSoftware")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_VersionSoftware")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_VersionSoftware")), -1, _Var_ClsParameterView.Rows(i).Item("ID_VersionSoftware")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_VersionSoftware")), -1, _Var_ClsParameterView.Rows(i).Item("ID_VersionSoftware")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' Each of the four download address columns is compared only with the same
                    ' column of the previous row, never across the One and Two sets.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_AddressDownloadReportOne")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_AddressDownloadReportOne")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadReportOne")), -1, _Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadReportOne")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadReportOne")), -1, _Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadReportOne")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' A differing ID_AddressDownloadSoftwareOne is passed to _Delete whenever the
                    ' regions match, with no other column consulted.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_AddressDownloadSoftwareOne")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_AddressDownloadSoftwareOne")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadSoftwareOne")), -1, _Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadSoftwareOne")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadSoftwareOne")), -1, _Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadSoftwareOne")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_AddressDownloadReportTwo")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_AddressDownloadReportTwo")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadReportTwo")), -1, _Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadReportTwo")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadReportTwo")), -1, _Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadReportTwo")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' The rows are never edited, so on the next pair this column still compares
                    ' row i's loaded value, even if _Delete removed it.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_AddressDownloadSoftwareTwo")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_AddressDownloadSoftwareTwo")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadSoftwareTwo")), -1, _Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadSoftwareTwo")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadSoftwareTwo")), -1, _Var_ClsParameterView.Rows(i).Item("ID_AddressDownloadSoftwareTwo")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' Only consecutive rows are compared. Example: ID_DirectFromAddressDownload 2,
                    ' 3 and 2 in one region deletes 3 on the first pair and 2 on the second, the
                    ' id that row 0 also holds.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_DirectFromAddressDownload")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_DirectFromAddressDownload")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_DirectFromAddressDownload")), -1, _Var_ClsParameterView.Rows(i).Item("ID_DirectFromAddressDownload")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_DirectFromAddressDownload")), -1, _Var_ClsParameterView.Rows(i).Item("ID_DirectFromAddressDownload")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' Each call makes a new ClsParameterAccess, and this routine carries nothing
                    ' from one call to the next.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_CaptionVersionSoftware")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_CaptionVersionSoftware")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_CaptionVersionSoftware")), -1, _Var_ClsParameterView.Rows(i).Item("ID_CaptionVersionSoftware")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_CaptionVersionSoftware")), -1, _Var_ClsParameterView.Rows(i).Item("ID_CaptionVersionSoftware")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' In this branch ID_IS_Main comes after the address and caption columns rather
                    ' than first. No result is kept, so the order of these columns does not change
                    ' which ids are passed to _Delete.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_IS_Main")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_IS_Main")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_IS_Main")), -1, _Var_ClsParameterView.Rows(i).Item("ID_IS_Main")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_IS_Main")), -1, _Var_ClsParameterView.Rows(i).Item("ID_IS_Main")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_IS_Main")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_IS_Main")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_IS_Main")), -1, _Var_ClsParameterView.Rows(i).Item("ID_IS_Main")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_IS_Main")), -1, _Var_ClsParameterView.Rows(i).Item("ID_IS_Main")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' The Form580 columns follow. Each is compared with the row just before it,
                    ' and when they differ, the later row's id goes to _Delete.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_Form580_NameOne")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_Form580_NameOne")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_NameOne")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_NameOne")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_NameOne")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_NameOne")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' Example: ID_Form580_FamilyOne 7, 7 and 8 on rows 0 to 2 calls nothing for
                    ' the first pair and _Delete(8) for the second.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_Form580_FamilyOne")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_Form580_FamilyOne")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_FamilyOne")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_FamilyOne")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_FamilyOne")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_FamilyOne")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' Example: ID_Form580_PostOne 12 on the earlier row and null on the later one
                    ' compares 12 with -1, so -1 is passed to _Delete.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_Form580_PostOne")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_Form580_PostOne")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_PostOne")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_PostOne")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_PostOne")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_PostOne")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_Form580_NameTwo")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_Form580_NameTwo")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_NameTwo")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_NameTwo")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_NameTwo")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_NameTwo")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_Form580_FamilyTwo")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_Form580_FamilyTwo")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_FamilyTwo")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_FamilyTwo")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_FamilyTwo")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_FamilyTwo")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_Form580_PostTwo")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_Form580_PostTwo")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_PostTwo")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_PostTwo")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_Form580_PostTwo")), -1, _Var_ClsParameterView.Rows(i).Item("ID_Form580_PostTwo")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' The Misarel and Riasat columns end the list. They keep the same null rule: a
                    ' null is -1 both in the comparison and as the argument.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_NameMisarel")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_NameMisarel")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_NameMisarel")), -1, _Var_ClsParameterView.Rows(i).Item("ID_NameMisarel")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_NameMisarel")), -1, _Var_ClsParameterView.Rows(i).Item("ID_NameMisarel")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' ID_FamilyMisarel is compared only with the previous row's value, and the
                    ' later value, or -1, is what goes to _Delete.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_FamilyMisarel")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_FamilyMisarel")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_FamilyMisarel")), -1, _Var_ClsParameterView.Rows(i).Item("ID_FamilyMisarel")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_FamilyMisarel")), -1, _Var_ClsParameterView.Rows(i).Item("ID_FamilyMisarel")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_PostMisarel")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_PostMisarel")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_PostMisarel")), -1, _Var_ClsParameterView.Rows(i).Item("ID_PostMisarel")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_PostMisarel")), -1, _Var_ClsParameterView.Rows(i).Item("ID_PostMisarel")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' A region change between rows stops all of these comparisons for that pair,
                    ' even when the ids differ. Only rows with the same Id_TbMantaghe are touched.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_NameRiasat")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_NameRiasat")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_NameRiasat")), -1, _Var_ClsParameterView.Rows(i).Item("ID_NameRiasat")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_NameRiasat")), -1, _Var_ClsParameterView.Rows(i).Item("ID_NameRiasat")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    ' The Riasat name, family and post ids are the last three columns, compared
                    ' and deleted in that order.
                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_FamilyRiasat")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_FamilyRiasat")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_FamilyRiasat")), -1, _Var_ClsParameterView.Rows(i).Item("ID_FamilyRiasat")) Then
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_FamilyRiasat")), -1, _Var_ClsParameterView.Rows(i).Item("ID_FamilyRiasat")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                    If IIf(IsDBNull(_Var_ClsParameterView.Rows(i - 1).Item("ID_PostRiasat")), -1, _Var_ClsParameterView.Rows(i - 1).Item("ID_PostRiasat")) <> IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_PostRiasat")), -1, _Var_ClsParameterView.Rows(i).Item("ID_PostRiasat")) Then
                        ' ID_PostRiasat is the last column for a pair. The loop then moves on, and
                        ' row i becomes the earlier row of the next comparison.
                        If New ClsParameterAccess()._Delete(IIf(IsDBNull(_Var_ClsParameterView.Rows(i).Item("ID_PostRiasat")), -1, _Var_ClsParameterView.Rows(i).Item("ID_PostRiasat")), _Var_TypeDataBase, _str_Path) = True Then
                        End If
                    End If

                End If

            Next
        End If
    End Sub

End Class
