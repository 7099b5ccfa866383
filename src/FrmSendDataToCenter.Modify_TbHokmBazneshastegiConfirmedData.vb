' Copies one person's records from a source store to a destination store, then tracks and reports
' progress. The single function searches the source by the sending serial. It rebuilds each
' returned row into a fresh InfoTable, turning domain-coded columns into Id_Domain values through
' ClsDomain tables filtered by a DataView. In Send mode each rebuilt record is inserted into the
' store named by _StrPath. In every other mode the record is moved to the receiving serial and
' then updated or inserted, matched on person and Serial. The function reads form state
' (_Type_DataTrasfer, _StrPath, _Current_DataBase), advances the shared counters _Current_Table
' and _Current_Stage, and reports both through bgwMain.ReportProgress.
Partial Public Class FrmSendDataToCenter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the confirmed retirement-decree records of one employee, read under the sending
    ''' serial and written under the receiving serial. Returns False when any write made fails.
    ''' </summary>
    Public Function _Modify_TbHokmBazneshastegiConfirmedData(ByVal _Var_NSerial_Prs_Send As Long, ByVal _Var_NSerial_Prs_Receive As Long) As Boolean

        ' Starts True and is only ever ANDed with write outcomes, so a search that returns no
        ' rows, or rows that lead to no write, still gives True.
        Dim _Bl_Return As Boolean = True
        ' Used first as the search filter, holding only the sending serial, and then replaced by a
        ' new instance for every row.
        Dim _Info As ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
        Dim _Result As ClsTbHokmBazneshastegiConfirmed_ForForm580Data
        ' One DataView serves every domain lookup; each lookup sets both Table and RowFilter
        ' before reading Count, so no earlier filter affects it.
        Dim _DataView As DataView

        ' Work is skipped only when both serials are -1; if only one of them is -1 the block still
        ' runs.
        If _Var_NSerial_Prs_Send <> -1 Or _Var_NSerial_Prs_Receive <> -1 Then

            _DataView = New DataView
            _Info = New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
            _Info._ID_TbPrs = _Var_NSerial_Prs_Send
            Dim accConfirmed As New ClsTbHokmBazneshastegiConfirmedAccess
            ' In Send mode the source is searched with TypeDataBase.None and an empty path. In any
            ' other mode the current _Type_DataTrasfer and _StrPath are passed on, so the read
            ' comes from the store that mode selects.
            _Result = accConfirmed._Search(_Info, IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, _Type_DataTrasfer), IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, _StrPath))

            ' _Current_Table counts the rows handled and _Max_Table is their total; this pair is
            ' reported after each row. With zero rows nothing is reported here, and only the stage
            ' report at the end runs.
            _Current_Table = 0
            _Max_Table = _Result.Rows.Count
            For Each R As DataRow In _Result.Rows
                ' A fresh InfoTable per row keeps values from the previous row out; a DBNull
                ' column leaves its field at its default.
                _Info = New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                ' Plain columns are copied only when not DBNull. Column and property names do not
                ' always line up: the Fi_ prefix is dropped, and Score_FogholadeRotbeBandi fills
                ' _Score_RotbeBandi.
                If Not IsDBNull(R.Item("Fi_Aelemandi")) Then
                    _Info._Aelemandi = R.Item("Fi_Aelemandi")
                End If
                If Not IsDBNull(R.Item("Fi_AfzayeshJezeBBand11")) Then
                    _Info._AfzayeshJezeBBand11 = R.Item("Fi_AfzayeshJezeBBand11")
                End If
                If Not IsDBNull(R.Item("Fi_BadiAbohava")) Then
                    _Info._BadiAbohava = R.Item("Fi_BadiAbohava")
                End If
                If Not IsDBNull(R.Item("Fi_TafavotBandYe98")) Then
                    _Info._TafavotBandYe98 = R.Item("Fi_TafavotBandYe98")
                End If
                If Not IsDBNull(R.Item("Fi_FogholadeHemayatGhazai")) Then
                    _Info._FogholadeHemayatGhazai = R.Item("Fi_FogholadeHemayatGhazai")
                End If
                If Not IsDBNull(R.Item("Score_FogholadeHemayatGhazai")) Then
                    _Info._Score_FogholadeHemayatGhazai = R.Item("Score_FogholadeHemayatGhazai")
                End If
                If Not IsDBNull(R.Item("Fi_Barjestegi")) Then
                    _Info._Barjestegi = R.Item("Fi_Barjestegi")
                End If
                If Not IsDBNull(R.Item("ChildNo")) Then
                    _Info._ChildNo = R.Item("ChildNo")
                End If
                ' The source may hold either the numeric Id_Domain or the display name. A numeric
                ' value filters on Id_Domain. Text is passed through _FixFarsi and its single
                ' quotes are doubled for the filter literal, so a name O'X becomes
                ' Name_Domain='O''X'. Only exactly one match sets _Course.
                If Not IsDBNull(R.Item("Course")) Then
                    ' A new course domain table is built for every row that has this column.
                    _DataView.Table = New ClsDomain(ClsGlobal._Enum._Course, False)
                    If IsNumeric(R.Item("Course")) Then
                        _DataView.RowFilter = "Id_Domain=" & R.Item("Course")
                    Else
                        _DataView.RowFilter = "Name_Domain='" & Replace(_FixFarsi(CStr(R.Item("Course"))), "'", "''") & "'"
                    End If
                    If _DataView.Count = 1 Then
                        _Info._Course = _DataView(0).Item("Id_Domain")
                    End If
                    ' This flag is set whenever the source column is non-null, even when zero or
                    ' several domain rows matched and _Course stayed unset.
                    _Info._Update_Course = ClsGlobal._Updated._Yes
                End If
                If Not IsDBNull(R.Item("Score_FogholadeRotbeBandi")) Then
                    _Info._Score_RotbeBandi = R.Item("Score_FogholadeRotbeBandi")
                End If
                If Not IsDBNull(R.Item("DtEnd")) Then
                    _Info._DtEnd = R.Item("DtEnd")
                End If
                If Not IsDBNull(R.Item("DtSodor")) Then
                    _Info._DtSodor = R.Item("DtSodor")
                End If
                If Not IsDBNull(R.Item("Dtstart")) Then
                    _Info._DtStart = R.Item("Dtstart")
                End If
                If Not IsDBNull(R.Item("DtTimeModified")) Then
                    _Info._DtTimeModified = R.Item("DtTimeModified")
                End If
                If Not IsDBNull(R.Item("EventCode")) Then
                    _Info._EventCode = R.Item("EventCode")
                End If
                If Not IsDBNull(R.Item("Fi_FogholadeSakhtiKar")) Then
                    _Info._FogholadeSakhtiKar = R.Item("Fi_FogholadeSakhtiKar")
                End If
                If Not IsDBNull(R.Item("Fi_FogholadeShoghl")) Then
                    _Info._FogholadeShoghl = R.Item("Fi_FogholadeShoghl")
                End If
                If Not IsDBNull(R.Item("Fi_FogholAdeNeshanhaiDolai")) Then
                    _Info._FogholAdeNeshanhaiDolai = R.Item("Fi_FogholAdeNeshanhaiDolai")
                End If
                If Not IsDBNull(R.Item("GradeRotbe")) Then
                    _Info._GradeRotbe = R.Item("GradeRotbe")
                End If
                If Not IsDBNull(R.Item("Fi_HadeaghlDaryafti")) Then
                    _Info._HadeaghlDaryafti = R.Item("Fi_HadeaghlDaryafti")
                End If
                If Not IsDBNull(R.Item("Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")) Then
                    _Info._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = R.Item("Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")
                End If
                If Not IsDBNull(R.Item("Fi_FogholadeIsargari")) Then
                    _Info._FogholadeIsargari = R.Item("Fi_FogholadeIsargari")
                End If
                If Not IsDBNull(R.Item("Fi_FogholadeIsargari51")) Then
                    _Info._FogholadeIsargari51 = R.Item("Fi_FogholadeIsargari51")
                End If
                If Not IsDBNull(R.Item("Fi_KhGang")) Then
                    _Info._KhGang = R.Item("Fi_KhGang")
                End If
                If Not IsDBNull(R.Item("Fi_MabeoTefavoteT2BandZM87Isaragran")) Then
                    _Info._MabeoTefavoteT2BandZM87Isaragran = R.Item("Fi_MabeoTefavoteT2BandZM87Isaragran")
                End If
                ' Madrak is flagged as updated and copied raw, with no domain lookup.
                If Not IsDBNull(R.Item("Madrak")) Then
                    _Info._Update_Madrak = ClsGlobal._Updated._Yes
                    _Info._Madrak = R.Item("Madrak")
                End If
                If Not IsDBNull(R.Item("Fi_FogholadeModiriat")) Then
                    _Info._FogholadeModiriat = R.Item("Fi_FogholadeModiriat")
                End If
                If Not IsDBNull(R.Item("NoSodor")) Then
                    _Info._NoSodor = R.Item("NoSodor")
                End If
                If Not IsDBNull(R.Item("Fi_Olad")) Then
                    _Info._Olad = R.Item("Fi_Olad")
                End If
                If Not IsDBNull(R.Item("Per")) Then
                    _Info._Per = R.Item("Per")
                End If
                If Not IsDBNull(R.Item("Post")) Then
                    _Info._Post = R.Item("Post")
                End If
                ' Same lookup pattern as Course, against the Rank domain; _Update_Rank is set even
                ' without a match.
                If Not IsDBNull(R.Item("Rank")) Then
                    _DataView.Table = New ClsDomain(ClsGlobal._Enum._Rank, False)
                    If IsNumeric(R.Item("Rank")) Then
                        _DataView.RowFilter = "Id_Domain=" & R.Item("Rank")
                    Else
                        _DataView.RowFilter = "Name_Domain='" & Replace(_FixFarsi(CStr(R.Item("Rank"))), "'", "''") & "'"
                    End If
                    If _DataView.Count = 1 Then
                        _Info._Rank = _DataView(0).Item("Id_Domain")
                    End If
                    _Info._Update_Rank = ClsGlobal._Updated._Yes
                End If
                ' Same lookup pattern, against the Rasteh domain.
                If Not IsDBNull(R.Item("Raste_TbItemHokmBazneshastegiConfirmed")) Then
                    _DataView.Table = New ClsDomain(ClsGlobal._Enum._Rasteh, False)
                    If IsNumeric(R.Item("Raste_TbItemHokmBazneshastegiConfirmed")) Then
                        _DataView.RowFilter = "Id_Domain=" & R.Item("Raste_TbItemHokmBazneshastegiConfirmed")
                    Else
                        _DataView.RowFilter = "Name_Domain='" & Replace(_FixFarsi(CStr(R.Item("Raste_TbItemHokmBazneshastegiConfirmed"))), "'", "''") & "'"
                    End If
                    If _DataView.Count = 1 Then
                        _Info._Raste_TbItemHokmBazneshastegiConfirmed = _DataView(0).Item("Id_Domain")
                    End If
                    _Info._Update_Raste_TbItemHokmBazneshastegiConfirmed = ClsGlobal._Updated._Yes
                End If
                If Not IsDBNull(R.Item("ReshteMadrak")) Then
                    _Info._ReshteMadrak = R.Item("ReshteMadrak")
                End If
                If Not IsDBNull(R.Item("Fi_FogholadeRotbeBandi")) Then
                    _Info._Rotbebandi = R.Item("Fi_FogholadeRotbeBandi")
                End If
                ' Same lookup pattern, against the RotbeHerfei_Hokm domain.
                If Not IsDBNull(R.Item("RotbeHerfei")) Then
                    _DataView.Table = New ClsDomain(ClsGlobal._Enum._RotbeHerfei_Hokm, False)
                    If IsNumeric(R.Item("RotbeHerfei")) Then
                        _DataView.RowFilter = "Id_Domain=" & R.Item("RotbeHerfei")
                    Else
                        _DataView.RowFilter = "Name_Domain='" & Replace(_FixFarsi(CStr(R.Item("RotbeHerfei"))), "'", "''") & "'"
                    End If
                    If _DataView.Count = 1 Then
                        _Info._RotbeHerfei = _DataView(0).Item("Id_Domain")
                    End If
                    _Info._Update_RotbeHerfei = ClsGlobal._Updated._Yes
                End If
                ' This column has a fallback. If the Rotbe domain does not give exactly one match,
                ' the same raw value is looked up in the RotbeHerfei_Hokm domain.
                If Not IsDBNull(R.Item("RotbehShoghli")) Then
                    _DataView.Table = New ClsDomain(ClsGlobal._Enum._Rotbe, False)
                    If IsNumeric(R.Item("RotbehShoghli")) Then
                        _DataView.RowFilter = "Id_Domain=" & R.Item("RotbehShoghli")
                    Else
                        _DataView.RowFilter = "Name_Domain='" & Replace(_FixFarsi(CStr(R.Item("RotbehShoghli"))), "'", "''") & "'"
                    End If
                    If _DataView.Count = 1 Then
                        _Info._RotbehShoghli = _DataView(0).Item("Id_Domain")
                    Else
                        ' Replacing Table and rebuilding RowFilter from the same raw value repeats
                        ' the first lookup against the second domain.
                        _DataView.Table = New ClsDomain(ClsGlobal._Enum._RotbeHerfei_Hokm, False)
                        If IsNumeric(R.Item("RotbehShoghli")) Then
                            _DataView.RowFilter = "Id_Domain=" & R.Item("RotbehShoghli")
                        Else
                            _DataView.RowFilter = "Name_Domain='" & Replace(_FixFarsi(CStr(R.Item("RotbehShoghli"))), "'", "''") & "'"
                        End If
                        If _DataView.Count = 1 Then
                            ' A fallback match is stored as its Id_Domain minus
                            ' ClsGlobal._Num_Rotbe; a match with Id_Domain N is saved as N -
                            ' _Num_Rotbe, while a direct Rotbe match is saved unchanged.
                            _Info._RotbehShoghli = _DataView(0).Item("Id_Domain") - ClsGlobal._Num_Rotbe
                        End If
                    End If
                    _Info._Update_RotbehShoghli = ClsGlobal._Updated._Yes
                End If
                ' Same lookup pattern, against the Estedad domain.
                If Not IsDBNull(R.Item("PerfectTalent")) Then
                    _DataView.Table = New ClsDomain(ClsGlobal._Enum._Estedad, False)
                    If IsNumeric(R.Item("PerfectTalent")) Then
                        _DataView.RowFilter = "Id_Domain=" & R.Item("PerfectTalent")
                    Else
                        _DataView.RowFilter = "Name_Domain='" & Replace(_FixFarsi(CStr(R.Item("PerfectTalent"))), "'", "''") & "'"
                    End If
                    If _DataView.Count = 1 Then
                        _Info._PerfectTalent = _DataView(0).Item("Id_Domain")
                    End If
                    _Info._Update_PerfectTalent = ClsGlobal._Updated._Yes
                End If
                If Not IsDBNull(R.Item("Score_Aelemandi")) Then
                    _Info._Score_Aelemandi = R.Item("Score_Aelemandi")
                End If
                If Not IsDBNull(R.Item("Score_TafavotBandYe98")) Then
                    _Info._Score_TafavotBandYe98 = R.Item("Score_TafavotBandYe98")
                End If
                If Not IsDBNull(R.Item("Score_FogholadeSakhtiKar")) Then
                    _Info._Score_FogholadeSakhtiKar = R.Item("Score_FogholadeSakhtiKar")
                End If
                If Not IsDBNull(R.Item("Score_FogholadeShoghl")) Then
                    _Info._Score_FogholadeShoghl = R.Item("Score_FogholadeShoghl")
                End If
                If Not IsDBNull(R.Item("Score_FogholAdeNeshanhaiDolai")) Then
                    _Info._Score_FogholAdeNeshanhaiDolai = R.Item("Score_FogholAdeNeshanhaiDolai")
                End If
                If Not IsDBNull(R.Item("Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")) Then
                    _Info._Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = R.Item("Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")
                End If
                If Not IsDBNull(R.Item("Score_FogholadeIsargari")) Then
                    _Info._Score_FogholadeIsargari = R.Item("Score_FogholadeIsargari")
                End If
                If Not IsDBNull(R.Item("Score_KhGang")) Then
                    _Info._Score_KhGang = R.Item("Score_KhGang")
                End If
                If Not IsDBNull(R.Item("Score_FogholadeModiriat")) Then
                    _Info._Score_FogholadeModiriat = R.Item("Score_FogholadeModiriat")
                End If
                If Not IsDBNull(R.Item("Score_Olad")) Then
                    _Info._Score_Olad = R.Item("Score_Olad")
                End If
                If Not IsDBNull(R.Item("Score_Shaghel")) Then
                    _Info._Score_Shaghel = R.Item("Score_Shaghel")
                End If
                If Not IsDBNull(R.Item("Score_Shoghl")) Then
                    _Info._Score_Shoghl = R.Item("Score_Shoghl")
                End If
                If Not IsDBNull(R.Item("Score_Shoghl_Herfei")) Then
                    _Info._Score_Shoghl_Herfei = R.Item("Score_Shoghl_Herfei")
                End If
                If Not IsDBNull(R.Item("Score_Tadil")) Then
                    _Info._Score_Tadil = R.Item("Score_Tadil")
                End If
                If Not IsDBNull(R.Item("Score_Tarmim")) Then
                    _Info._Score_Tarmim = R.Item("Score_Tarmim")
                End If
                ' Serial is copied for every row here; in non-Send mode it also becomes part of
                ' the key that finds an existing destination record.
                If Not IsDBNull(R.Item("Serial")) Then
                    _Info._Serial = R.Item("Serial")
                End If
                If Not IsDBNull(R.Item("Fi_Shaghel")) Then
                    _Info._Shaghel = R.Item("Fi_Shaghel")
                End If
                If Not IsDBNull(R.Item("Fi_Shoghl")) Then
                    _Info._Shoghl = R.Item("Fi_Shoghl")
                End If
                If Not IsDBNull(R.Item("Fi_Shoghl_Herfei")) Then
                    _Info._Shoghl_Herfei = R.Item("Fi_Shoghl_Herfei")
                End If
                If Not IsDBNull(R.Item("Tabaghe")) Then
                    _Info._Tabaghe = R.Item("Tabaghe")
                End If
                If Not IsDBNull(R.Item("Fi_Tadil")) Then
                    _Info._Tadil = R.Item("Fi_Tadil")
                End If
                If Not IsDBNull(R.Item("Fi_TafavotTatbighHedeaghlAfzayesh")) Then
                    _Info._TafavotTatbighHedeaghlAfzayesh = R.Item("Fi_TafavotTatbighHedeaghlAfzayesh")
                End If
                If Not IsDBNull(R.Item("Fi_TafavotTatbighIsargaran")) Then
                    _Info._TafavotTatbighIsargaran = R.Item("Fi_TafavotTatbighIsargaran")
                End If
                If Not IsDBNull(R.Item("Fi_TafavotTatbighModiriat")) Then
                    _Info._TafavotTatbighModiriat = R.Item("Fi_TafavotTatbighModiriat")
                End If
                If Not IsDBNull(R.Item("Fi_Tarmim")) Then
                    _Info._Tarmim = R.Item("Fi_Tarmim")
                End If
                If Not IsDBNull(R.Item("Fi_TafavotTatbigh")) Then
                    _Info._TafavotTatbigh = R.Item("Fi_TafavotTatbigh")
                End If
                If Not IsDBNull(R.Item("TafavotTatbigh_J_1_B_Alef_T_12_1402")) Then
                    _Info._TafavotTatbigh_J_1_B_Alef_T_12_1402 = R.Item("TafavotTatbigh_J_1_B_Alef_T_12_1402")
                End If
                If Not IsDBNull(R.Item("TafavotTatbigh_J_1_B_Alef_T_12_1401")) Then
                    _Info._TafavotTatbigh_J_1_B_Alef_T_12_1401 = R.Item("TafavotTatbigh_J_1_B_Alef_T_12_1401")
                End If
                If Not IsDBNull(R.Item("TafavotTatbigh_J_1_B_Alef_T_12_1400")) Then
                    _Info._TafavotTatbigh_J_1_B_Alef_T_12_1400 = R.Item("TafavotTatbigh_J_1_B_Alef_T_12_1400")
                End If
                If Not IsDBNull(R.Item("TafavotTatbigh_J_1_B_Alef_T_12_1399")) Then
                    _Info._TafavotTatbigh_J_1_B_Alef_T_12_1399 = R.Item("TafavotTatbigh_J_1_B_Alef_T_12_1399")
                End If
                If Not IsDBNull(R.Item("Fi_TafavotTatbigh_Maghamat")) Then
                    _Info._TafavotTatbighMaghamat = R.Item("Fi_TafavotTatbigh_Maghamat")
                End If
                If Not IsDBNull(R.Item("Fi_ToseaYafteh")) Then
                    _Info._ToseaYafteh = R.Item("Fi_ToseaYafteh")
                End If

                ' Same lookup pattern, against the TypeEstekhdam domain.
                If Not IsDBNull(R.Item("TypeEstekhdam_TbItemHokmBazneshastegiConfirmed")) Then
                    _DataView.Table = New ClsDomain(ClsGlobal._Enum._TypeEstekhdam, False)
                    If IsNumeric(R.Item("TypeEstekhdam_TbItemHokmBazneshastegiConfirmed")) Then
                        _DataView.RowFilter = "Id_Domain=" & R.Item("TypeEstekhdam_TbItemHokmBazneshastegiConfirmed")
                    Else
                        _DataView.RowFilter = "Name_Domain='" & Replace(_FixFarsi(CStr(R.Item("TypeEstekhdam_TbItemHokmBazneshastegiConfirmed"))), "'", "''") & "'"
                    End If
                    If _DataView.Count = 1 Then
                        _Info._TypeEstekhdam_TbItemHokmBazneshastegiConfirmed = _DataView(0).Item("Id_Domain")
                    End If
                    _Info._Update_TypeEstekhdam_TbItemHokmBazneshastegiConfirmed = ClsGlobal._Updated._Yes
                End If
                ' Same lookup pattern, against the Isargari domain.
                If Not IsDBNull(R.Item("TypeIsar_TbItemHokmBazneshastegiConfirmed")) Then
                    _DataView.Table = New ClsDomain(ClsGlobal._Enum._Isargari, False)
                    If IsNumeric(R.Item("TypeIsar_TbItemHokmBazneshastegiConfirmed")) Then
                        _DataView.RowFilter = "Id_Domain=" & R.Item("TypeIsar_TbItemHokmBazneshastegiConfirmed")
                    Else
                        _DataView.RowFilter = "Name_Domain='" & Replace(_FixFarsi(CStr(R.Item("TypeIsar_TbItemHokmBazneshastegiConfirmed"))), "'", "''") & "'"
                    End If
                    If _DataView.Count = 1 Then
                        _Info._TypeIsar_TbItemHokmBazneshastegiConfirmed = _DataView(0).Item("Id_Domain")
                    End If
                    _Info._Update_TypeIsar_TbItemHokmBazneshastegiConfirmed = ClsGlobal._Updated._Yes
                End If
                If Not IsDBNull(R.Item("Fi_Vige")) Then
                    _Info._Vige = R.Item("Fi_Vige")
                End If

                ' Send keeps the person serial found in each source row. Every other mode moves
                ' the record to the receiving person and then updates or inserts it.
                If _Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then

                    ' The person id comes from the row itself, not from _Var_NSerial_Prs_Send; if
                    ' that column is null, _ID_TbPrs keeps its default.
                    If Not IsDBNull(R.Item("ID_TbPrs")) Then
                        _Info._ID_TbPrs = R.Item("ID_TbPrs")
                    End If

                    Dim _Tb As New ClsTbHokmBazneshastegiConfirmedAccess
                    ' _Insert returns -1 on failure. _Bl_Return turns False at the first failed
                    ' write and stays so.
                    _Bl_Return = Not (_Tb._Insert(_Info, ClsGlobal._TypeDataBase.Send, _StrPath) = -1) And _Bl_Return

                Else

                    If Not IsDBNull(R.Item("Serial")) Then
                        _Info._Serial = R.Item("Serial")
                    End If


                    ' This overwrites any person id taken from the row, so every record written in
                    ' this branch belongs to the receiving person.
                    _Info._ID_TbPrs = _Var_NSerial_Prs_Receive

                    ' This separate filter holds only person and Serial, so those two values
                    ' together decide whether the destination already has the record.
                    Dim _Info_Infotable As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable
                    Dim _Result_Search As ClsTbHokmBazneshastegiConfirmed_ForForm580Data

                    _Info_Infotable._ID_TbPrs = _Info._ID_TbPrs
                    _Info_Infotable._Serial = _Info._Serial

                    Dim _Tb_Search As New ClsTbHokmBazneshastegiConfirmedAccess
                    ' Network and Local_SqlExperss databases are searched with TypeDataBase.None;
                    ' any other current database uses FromTemp. The update and the insert below
                    ' make the same choice, so the search and the write target the same store.
                    _Result_Search = _Tb_Search._Search(_Info_Infotable, IIf(_Current_DataBase = ClsGlobal._TypeDataBase.Network Or _Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), "")

                    ' Exactly one match is updated in place, with its
                    ' ID_TbHokmBazneshastegiConfirmed_ForForm580 copied over, or 0 if that value
                    ' is null. Zero matches lead to an insert. Two or more matches write nothing
                    ' and leave _Bl_Return unchanged.
                    If _Result_Search.Rows.Count = 1 Then
                        _Info._ID_TbHokmBazneshastegiConfirmed_ForForm580 = IIf(IsDBNull(_Result_Search.Rows(0).Item("ID_TbHokmBazneshastegiConfirmed_ForForm580")), 0, _Result_Search.Rows(0).Item("ID_TbHokmBazneshastegiConfirmed_ForForm580"))
                        Dim _tb As New ClsTbHokmBazneshastegiConfirmedAccess
                        ' _Update's Boolean is ANDed in, so one failed update makes the function
                        ' return False; later rows are still processed.
                        _Bl_Return = _tb._Update(_Info, IIf(_Current_DataBase = ClsGlobal._TypeDataBase.Network Or _Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), "") And _Bl_Return

                    ElseIf _Result_Search.Rows.Count = 0 Then

                        Dim _Tb As New ClsTbHokmBazneshastegiConfirmedAccess

                        ' As in Send mode, an insert result of -1 counts as a failure.
                        _Bl_Return = Not (_Tb._Insert(_Info, IIf(_Current_DataBase = ClsGlobal._TypeDataBase.Network Or _Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), "") = -1) And _Bl_Return

                    End If

                End If

                ' Progress advances once per row, whichever branch ran, including rows where
                ' nothing was written.
                _Current_Table = _Current_Table + 1
                bgwMain.ReportProgress(_Current_Table, _Max_Table)

            Next

        Else
            ' When both serials are -1, one step is reported against a total of 1, and the value
            ' passed is never 0.
            _Current_Table = _Current_Table + 1
            bgwMain.ReportProgress(IIf(_Current_Table = 0, 1, _Current_Table), 1)
        End If


        ' The stage counter advances once per call on every path, so _Max_Stage must count one
        ' stage for each call of this function.
        _Current_Stage = _Current_Stage + 1
        bgwMain.ReportProgress(_Current_Stage, _Max_Stage)

        ' True unless an insert returned -1 or an update returned False.
        Return _Bl_Return

    End Function

End Class
