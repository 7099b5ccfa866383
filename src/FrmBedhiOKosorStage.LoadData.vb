' Fills the form's controls for one person and one ClsTbHokms record, then binds the item grid and
' calls _Calc_Bedehi. _LoadData first looks the person up by _Id_Prs and copies each column into
' its text box, turning DBNull into an empty string, and then calls _LoadData_Detail. It then
' chooses where the remaining fields come from. It uses _Nserial_Hokm when that isn't -1,
' otherwise _Nserial_Hokm_Temp, otherwise _Load_LastHokm when _Show_FormInsert is False, and
' otherwise nothing. The grid is searched with the same id only when the chosen search returned
' rows, and _Calc_Bedehi runs last so it works on the values just loaded.
Partial Public Class FrmBedhiOKosorStage
    Inherits System.Windows.Forms.Form

#Region "Load Data"
    ''' <summary>
    ''' The order matters: person fields, then _LoadData_Detail, then the ClsTbHokms fields, then
    ''' the grid, and finally _Calc_Bedehi.
    ''' </summary>
    Public Sub _LoadData()
        ' The person id is passed to the search as a string through CStr.
        Dim Infount_Prs As New ClsPrs.InfoTable
        Infount_Prs._ID_TbPrs = CStr(_Id_Prs)
        Dim Infoprs As ClsPrs = New ClsPrsAccess()._Search(Infount_Prs, ClsGlobal._TypeDataBase.None, "")
        ' Only an exact single match fills the boxes; with zero or several rows the text boxes
        ' keep whatever they held before.
        If Infoprs.Rows.Count = 1 Then
            ' Each column is checked for DBNull first, because assigning DBNull.Value to a String
            ' property throws InvalidCastException.
            If IsDBNull(Infoprs.Rows(0).Item("Code")) Then
                TxtCode.Text = String.Empty
            Else
                TxtCode.Text = Infoprs.Rows(0).Item("Code")
            End If
            If IsDBNull(Infoprs.Rows(0).Item("Name")) Then
                TxtName.Text = String.Empty
            Else
                TxtName.Text = Infoprs.Rows(0).Item("Name")
            End If
            If IsDBNull(Infoprs.Rows(0).Item("Family")) Then
                TxtFamily.Text = String.Empty
            Else
                TxtFamily.Text = Infoprs.Rows(0).Item("Family")
            End If

            If IsDBNull(Infoprs.Rows(0).Item("NFather")) Then
                TxtNFather.Text = String.Empty
            Else
                TxtNFather.Text = Infoprs.Rows(0).Item("NFather")
            End If
            If IsDBNull(Infoprs.Rows(0).Item("DtBorn")) Then
                TxtDtBorn.Text = String.Empty
            Else
                TxtDtBorn.Text = Infoprs.Rows(0).Item("DtBorn")
            End If

            If IsDBNull(Infoprs.Rows(0).Item("MSodor")) Then
                TxtMSodor.Text = String.Empty
            Else
                TxtMSodor.Text = Infoprs.Rows(0).Item("MSodor")
            End If

            If IsDBNull(Infoprs.Rows(0).Item("Mborn")) Then
                TxtMborn.Text = String.Empty
            Else
                TxtMborn.Text = Infoprs.Rows(0).Item("Mborn")
            End If

            If IsDBNull(Infoprs.Rows(0).Item("ShSh")) Then
                TxtShSh.Text = String.Empty
            Else
                TxtShSh.Text = Infoprs.Rows(0).Item("ShSh")
            End If
        End If
        ' This runs whether or not the person lookup found a row.
        _LoadData_Detail()

        Dim InfoHokm As New ClsTbHokms.InfoTable
        Dim InfoItemHokm As New ClsTbItemHokm.InfoTable
        Dim infoTbHokms As ClsTbHokms
        ' -1 marks "no id supplied"; _Nserial_Hokm takes priority over _Nserial_Hokm_Temp.
        If _Nserial_Hokm <> -1 Then
            ' InfoItemHokm gets its key here, but it is only used further down when the grid is
            ' searched.
            InfoItemHokm._ID_TbHokm = _Nserial_Hokm
            InfoHokm = New ClsTbHokms.InfoTable
            InfoHokm._Id_TbHokms = _Nserial_Hokm
            infoTbHokms = New ClsTbHokmsAccess()._Search(InfoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
            ' The fields are filled only for exactly one row. With several rows the controls stay
            ' unchanged, yet the grid search below still runs because Rows.Count is not 0.
            If infoTbHokms.Rows.Count = 1 Then
                If IsDBNull(infoTbHokms.Rows(0).Item("Goroh")) Then
                    NumGoroh.Value = 0
                Else
                    NumGoroh.Value = infoTbHokms.Rows(0).Item("Goroh")
                End If
                If IsDBNull(infoTbHokms.Rows(0).Item("DtSodor")) Then
                    TxtSodorHokm.Text = String.Empty
                Else
                    TxtSodorHokm.Text = infoTbHokms.Rows(0).Item("DtSodor")
                End If
                If IsDBNull(infoTbHokms.Rows(0).Item("SnHokm")) Then
                    TxtSnHokm.Text = String.Empty
                Else
                    TxtSnHokm.Text = infoTbHokms.Rows(0).Item("SnHokm")
                End If

                If IsDBNull(infoTbHokms.Rows(0).Item("Madrak")) Then
                    ' A null Madrak sets SelectedValue to 0, while the other combo boxes below
                    ' clear their selection with SelectedIndex = -1.
                    CmbMadrak.SelectedValue = 0
                Else
                    CmbMadrak.SelectedValue = infoTbHokms.Rows(0).Item("Madrak")
                End If
                If IsDBNull(infoTbHokms.Rows(0).Item("Reshte_Madrak")) Then
                    TxtReshteMadrak.Text = String.Empty
                Else
                    TxtReshteMadrak.Text = infoTbHokms.Rows(0).Item("Reshte_Madrak")
                End If
                ' The remaining combo boxes test IsDBNull(...) = False or Not IsDBNull in place of
                ' the positive test above. The outcome is the same: a value selects the matching
                ' item, and a null clears the selection.
                If IsDBNull(infoTbHokms.Rows(0).Item("RotbeShoghli")) = False Then
                    CmbRotbe.SelectedValue = infoTbHokms.Rows(0).Item("RotbeShoghli")
                Else
                    CmbRotbe.SelectedIndex = -1
                End If
                If IsDBNull(infoTbHokms.Rows(0).Item("RASTEH")) = False Then
                    CmbRasteh.SelectedValue = infoTbHokms.Rows(0).Item("RASTEH")
                Else
                    CmbRasteh.SelectedIndex = -1
                End If
                If IsDBNull(infoTbHokms.Rows(0).Item("Reshteh_Shoghli")) = False Then
                    CmbReshtehShoghli.SelectedValue = infoTbHokms.Rows(0).Item("Reshteh_Shoghli")
                Else
                    CmbReshtehShoghli.SelectedIndex = -1
                End If
                If IsDBNull(infoTbHokms.Rows(0).Item("Taahol")) = False Then
                    CmbTaahol.SelectedValue = infoTbHokms.Rows(0).Item("Taahol")
                Else
                    CmbTaahol.SelectedIndex = -1
                End If
                If Not IsDBNull(infoTbHokms.Rows(0).Item("Post")) Then
                    TxtPost.Text = infoTbHokms.Rows(0).Item("Post")
                Else
                    TxtPost.Text = String.Empty
                End If
                ' A null Paye resets numPaye to 0 so that no earlier value remains.
                If Not IsDBNull(infoTbHokms.Rows(0).Item("Paye")) Then
                    numPaye.Value = infoTbHokms.Rows(0).Item("Paye")
                Else
                    numPaye.Value = 0
                End If
                If Not IsDBNull(infoTbHokms.Rows(0).Item("Maghta")) Then
                    CmbMaghta.SelectedValue = infoTbHokms.Rows(0).Item("Maghta")
                Else
                    CmbMaghta.SelectedIndex = -1
                End If
            End If
        ElseIf _Nserial_Hokm_Temp <> -1 Then
            ' This is reached only when _Nserial_Hokm is -1. It applies the same column-to-control
            ' mapping as the branch above, keyed by _Nserial_Hokm_Temp, and reads Rows(0) directly
            ' without checking the row count.
            InfoItemHokm._ID_TbHokm = _Nserial_Hokm_Temp
            InfoHokm = New ClsTbHokms.InfoTable
            InfoHokm._Id_TbHokms = _Nserial_Hokm_Temp
            infoTbHokms = New ClsTbHokmsAccess()._Search(InfoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
            If IsDBNull(infoTbHokms.Rows(0).Item("Goroh")) Then
                NumGoroh.Value = 0
            Else
                NumGoroh.Value = infoTbHokms.Rows(0).Item("Goroh")
            End If
            If IsDBNull(infoTbHokms.Rows(0).Item("DtSodor")) Then
                TxtSodorHokm.Text = String.Empty
            Else
                TxtSodorHokm.Text = infoTbHokms.Rows(0).Item("DtSodor")
            End If
            If IsDBNull(infoTbHokms.Rows(0).Item("SnHokm")) Then
                TxtSnHokm.Text = String.Empty
            Else
                TxtSnHokm.Text = infoTbHokms.Rows(0).Item("SnHokm")
            End If

            If IsDBNull(infoTbHokms.Rows(0).Item("Madrak")) Then
                CmbMadrak.SelectedValue = 0
            Else
                CmbMadrak.SelectedValue = infoTbHokms.Rows(0).Item("Madrak")
            End If
            If IsDBNull(infoTbHokms.Rows(0).Item("Reshte_Madrak")) Then
                TxtReshteMadrak.Text = String.Empty
            Else
                TxtReshteMadrak.Text = infoTbHokms.Rows(0).Item("Reshte_Madrak")
            End If
            If IsDBNull(infoTbHokms.Rows(0).Item("RotbeShoghli")) = False Then
                CmbRotbe.SelectedValue = infoTbHokms.Rows(0).Item("RotbeShoghli")
            Else
                CmbRotbe.SelectedIndex = -1
            End If
            If IsDBNull(infoTbHokms.Rows(0).Item("RASTEH")) = False Then
                CmbRasteh.SelectedValue = infoTbHokms.Rows(0).Item("RASTEH")
            Else
                CmbRasteh.SelectedIndex = -1
            End If
            If IsDBNull(infoTbHokms.Rows(0).Item("Reshteh_Shoghli")) = False Then
                CmbReshtehShoghli.SelectedValue = infoTbHokms.Rows(0).Item("Reshteh_Shoghli")
            Else
                CmbReshtehShoghli.SelectedIndex = -1
            End If
            If IsDBNull(infoTbHokms.Rows(0).Item("Taahol")) = False Then
                CmbTaahol.SelectedValue = infoTbHokms.Rows(0).Item("Taahol")
            Else
                CmbTaahol.SelectedIndex = -1
            End If
            If Not IsDBNull(infoTbHokms.Rows(0).Item("Post")) Then
                TxtPost.Text = infoTbHokms.Rows(0).Item("Post")
            Else
                TxtPost.Text = String.Empty
            End If
            If Not IsDBNull(infoTbHokms.Rows(0).Item("Paye")) Then
                numPaye.Value = infoTbHokms.Rows(0).Item("Paye")
            Else
                numPaye.Value = 0
            End If
            If Not IsDBNull(infoTbHokms.Rows(0).Item("Maghta")) Then
                CmbMaghta.SelectedValue = infoTbHokms.Rows(0).Item("Maghta")
            Else
                CmbMaghta.SelectedIndex = -1
            End If
        ElseIf _Show_FormInsert = False Then
            ' Neither id is set and the form is not in insert mode, so _Load_LastHokm supplies the
            ' fields. infoTbHokms is a freshly constructed ClsTbHokms, and its row count drives
            ' the grid step below.
            infoTbHokms = New ClsTbHokms
            _Load_LastHokm()
        Else
            ' In insert mode with no id, no fields are loaded here. infoTbHokms is still assigned
            ' so the row-count test below does not hit an unassigned variable.
            infoTbHokms = New ClsTbHokms
        End If
        ' The grid is rebound from the database only when the hokm search produced rows. For
        ' example, with _Nserial_Hokm = 5 and one matching row, the items searched by _ID_TbHokm =
        ' 5 become the grid's DataSource.
        If infoTbHokms.Rows.Count <> 0 Then
            GrdinfoHokm.DataSource = New ClsTbItemHokmAccess()._Search(InfoItemHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
        Else
            ' Otherwise an empty-looking grid gets a new ClsTbItemHokm as its source, and a grid
            ' that already shows records is left untouched, so rows placed there earlier survive.
            If GrdinfoHokm.RecordCount = 0 Then
                GrdinfoHokm.DataSource = New ClsTbItemHokm
            End If
        End If
        ' _Calc_Bedehi runs after every control and the grid are populated, so it sees the final
        ' loaded state.
        _Calc_Bedehi()

    End Sub
#End Region
End Class
