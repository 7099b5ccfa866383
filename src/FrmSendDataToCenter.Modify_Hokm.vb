' Copies one person's decree rows between the local database and a transfer file, one row at a
' time, and reports through its Boolean result whether every write succeeded. A header-level
' search first reads the rows: from the local database when sending, or from the file at _StrPath
' otherwise. Each row is unpacked into a fresh ClsHokm.InfoTable, and columns holding DBNull are
' skipped. On send, the record is stamped with the current calculator parameters and inserted into
' the file. On receive, it is moved to the receiving person and 580 record, then merged into the
' local table by update, replace or insert, keyed on the sender's decree id. The form fields
' _Current_SubTable and _Max_subTable carry progress, which bgwMain reports after each row and
' once at the end.
Imports System.Data.SqlClient
Partial Public Class FrmSendDataToCenter
    Inherits System.Windows.Forms.Form
#Region " Parameters "
#Region " Prs 1 logic "
    ''' <summary>
    ''' Copies every decree row of one person between the local database and the transfer file. The
    ''' direction is set by _Type_DataTrasfer. Returns False when any write failed.
    ''' </summary>
    Public Function _Modify_Hokm(ByVal _Var_NSerial_Prs_Send As Long, ByVal _Var_NSerial_Prs_Receive As Long, _
                                 ByVal _Var_NSerial_TbH580_Send As Long, ByVal _Var_NSerial_TbH580_Receive As Long) As Boolean
        ' Continue_ starts True and is only ever And-ed with write results, so one failure keeps
        ' it False. Because VB's And does not short-circuit, later rows are still written after a
        ' failure. The copy runs only when the send 580 serial is not -1 or the receive serial is
        ' not 0. With Send = -1 and Receive = 0 nothing is read, True is returned, and only the
        ' final progress report is made.
        Dim Continue_ = True
        '-----For Modify Or get Current Record in 580 Table.
        If _Var_NSerial_TbH580_Send <> -1 Or _Var_NSerial_TbH580_Receive <> 0 Then
            '---Initialize to Search
            Dim _Info_Search As New ClsHokm.InfoTable
            ' Declared as ClsHokm, but the search result is read through its Rows collection like
            ' a data table.
            Dim _DT_Search As ClsHokm

            '---Search Structure of TbHokm

            _Info_Search._Id_TbPrs = _Var_NSerial_Prs_Send
            '--For Load_Score
            _Info_Search._ID_TbH580 = IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Receive,
                                          _Var_NSerial_TbH580_Send, 0)

            ' The filter is the person (the send serial) plus ID_TbH580. On receive, ID_TbH580 is
            ' the send 580 serial; on send it is 0, and how 0 is treated is decided inside
            ' ClsHokmAccess._Search.
            _Info_Search._selected = ClsGlobal._Selection._By_Header
            '---Store Data in _DT_Search
            Dim Access_Search As New ClsHokmAccess
            ' When sending, the search reads the local database (type None, empty path). When
            ' receiving, it passes _Type_DataTrasfer and _StrPath, so rows come from the transfer
            ' file. Both arms of each IIf are evaluated, which does no harm here because they are
            ' plain values.
            _DT_Search = Access_Search._Search(_Info_Search, Nothing,
                                              IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send,
                                                 ClsGlobal._TypeDataBase.None, _Type_DataTrasfer),
                                              IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send,
                                                  String.Empty, _StrPath)
                                              )

            '---Insert Code to Send
            Dim _Info As ClsHokm.InfoTable
            ' The progress counter is reset before the loop and serves as the first argument of
            ' each ReportProgress call below.
            _Current_SubTable = 0
            ' The row total is sent as user state with every progress report. With zero rows the
            ' loop body never runs, and the final report passes 1 instead of 0.
            _Max_subTable = _DT_Search.Rows.Count
            ' Each row gets its own new InfoTable, so values from one row never carry into the
            ' next.
            For Each _Dr As DataRow In _DT_Search.Rows
                _Info = New ClsHokm.InfoTable
                ' A column is copied only when it is not DBNull; otherwise the member keeps the
                ' default of a new InfoTable. A column name absent from the result makes the
                ' DataRow indexer throw instead of being skipped, so the column list must match
                ' what _Search returns.
                If Not IsDBNull(_Dr("Barjestegi")) Then _Info._Barjestegi = _Dr("Barjestegi")
                If Not IsDBNull(_Dr("ChildNo")) Then _Info._ChildNo = _Dr("ChildNo")
                If Not IsDBNull(_Dr("Course")) Then _Info._Course = _Dr("Course")
                If Not IsDBNull(_Dr("DtEnd")) Then _Info._DtEnd = _Dr("DtEnd")
                If Not IsDBNull(_Dr("Dtstart")) Then _Info._DtStart = _Dr("Dtstart")
                If Not IsDBNull(_Dr("Aelemandi")) Then _Info._Aelemandi = _Dr("Aelemandi")
                If Not IsDBNull(_Dr("Aelemandi_Hokm")) Then _Info._Aelemandi_Hokm = _Dr("Aelemandi_Hokm")
                If Not IsDBNull(_Dr("BadiAbohava")) Then _Info._BadiAbohava = _Dr("BadiAbohava")
                If Not IsDBNull(_Dr("BadiAbohava_Hokm")) Then _Info._BadiAbohava_Hokm = _Dr("BadiAbohava_Hokm")
                If Not IsDBNull(_Dr("Olad")) Then _Info._Olad = _Dr("Olad")
                If Not IsDBNull(_Dr("Olad_Hokm")) Then _Info._Olad_Hokm = _Dr("Olad_Hokm")
                ' Fi_Tadil_Calc is copied like any other column. The three Update_ flags further
                ' down are set unconditionally, not from the row.
                If Not IsDBNull(_Dr("Fi_Tadil_Calc")) Then _Info._Fi_Tadil_Calc = _Dr("Fi_Tadil_Calc")

                '` New
                If Not IsDBNull(_Dr("Score_Tadil_Hokm")) Then _Info._Score_Tadil_Hokm = _Dr("Score_Tadil_Hokm")
                If Not IsDBNull(_Dr("Score_TafavotBandYe98_Hokm")) Then _Info._Score_TafavotBandYe98_Hokm = _Dr("Score_TafavotBandYe98_Hokm")

                If Not IsDBNull(_Dr("ToseaYafteh")) Then _Info._ToseaYafteh = _Dr("ToseaYafteh")
                If Not IsDBNull(_Dr("ToseaYafteh_Hokm")) Then _Info._ToseaYafteh_Hokm = _Dr("ToseaYafteh_Hokm")
                If Not IsDBNull(_Dr("Load_From_Personli")) Then _Info._Load_From_Personli = _Dr("Load_From_Personli")
                If Not IsDBNull(_Dr("FogholadeSakhtiKar")) Then _Info._FogholadeSakhtiKar = _Dr("FogholadeSakhtiKar")
                If Not IsDBNull(_Dr("FogholadeShoghl")) Then _Info._FogholadeShoghl = _Dr("FogholadeShoghl")
                If Not IsDBNull(_Dr("GradeRotbe")) Then _Info._GradeRotbe = _Dr("GradeRotbe")
                If Not IsDBNull(_Dr("ID_TbH580")) Then _Info._ID_TbH580 = _Dr("ID_TbH580")
                If Not IsDBNull(_Dr("Id_TbHokm")) Then _Info._Id_TbHokm = _Dr("Id_TbHokm")
                If Not IsDBNull(_Dr("Id_TbPrs")) Then _Info._Id_TbPrs = _Dr("Id_TbPrs")
                If Not IsDBNull(_Dr("ID_TbUser")) Then _Info._ID_TbUser = _Dr("ID_TbUser")
                If Not IsDBNull(_Dr("FogholadeIsarGari")) Then _Info._FogholadeIsargari = _Dr("FogholadeIsarGari")
                If Not IsDBNull(_Dr("FogholadeIsarGari51")) Then _Info._FogholadeIsargari51 = _Dr("FogholadeIsarGari51")
                If Not IsDBNull(_Dr("KhGang")) Then _Info._KhGang = _Dr("KhGang")
                If Not IsDBNull(_Dr("MabeoTefavoteT2BandZM87Isaragran")) Then _Info._MabeoTefavoteT2BandZM87Isaragran = _Dr("MabeoTefavoteT2BandZM87Isaragran")
                If Not IsDBNull(_Dr("FogholadeModiriat")) Then _Info._FogholadeModiriat = _Dr("FogholadeModiriat")
                If Not IsDBNull(_Dr("MSum")) Then _Info._MSum = _Dr("MSum")
                If Not IsDBNull(_Dr("Per")) Then _Info._Per = _Dr("Per")
                If Not IsDBNull(_Dr("Post")) Then _Info._Post = _Dr("Post")
                If Not IsDBNull(_Dr("ID_TbPost")) Then _Info._ID_TbPost = _Dr("ID_TbPost")
                If Not IsDBNull(_Dr("CodePost_Calrorio")) Then _Info._CodePost_Calrorio = _Dr("CodePost_Calrorio")
                If Not IsDBNull(_Dr("RotbeHerfei")) Then _Info._RotbeHerfei = _Dr("RotbeHerfei")
                ' Column and member names differ here: RotbeShoghli fills _Rotbe. Renaming either
                ' side must keep the pair, as with Show, FogholadeRotbeBandi and
                ' Score_FogholadeRotbeBandi below.
                If Not IsDBNull(_Dr("RotbeShoghli")) Then _Info._Rotbe = _Dr("RotbeShoghli")
                If Not IsDBNull(_Dr("PerfectTalent")) Then _Info._PerfectTalent = _Dr("PerfectTalent")
                If Not IsDBNull(_Dr("Rank")) Then _Info._Rank = _Dr("Rank")
                If Not IsDBNull(_Dr("Rank_Hokm")) Then _Info._Rank_Hokm = _Dr("Rank_Hokm")
                If Not IsDBNull(_Dr("Tarmim")) Then _Info._Tarmim = _Dr("Tarmim")
                If Not IsDBNull(_Dr("Tarmim_Hokm")) Then _Info._Tarmim_Hokm = _Dr("Tarmim_Hokm")
                If Not IsDBNull(_Dr("FogholadeTakhassosi")) Then _Info._FogholadeTakhassosi = _Dr("FogholadeTakhassosi")
                If Not IsDBNull(_Dr("FogholadeTakhassosi_Hokm")) Then _Info._FogholadeTakhassosi_Hokm = _Dr("FogholadeTakhassosi_Hokm")
                ' The FogholadeRotbeBandi columns map to members without the Foghola prefix
                ' (_RotbeBandi and _RotbeBandi_Hokm).
                If Not IsDBNull(_Dr("FogholadeRotbeBandi")) Then _Info._RotbeBandi = _Dr("FogholadeRotbeBandi")
                If Not IsDBNull(_Dr("FogholadeRotbeBandi_Hokm")) Then _Info._RotbeBandi_Hokm = _Dr("FogholadeRotbeBandi_Hokm")
                If Not IsDBNull(_Dr("Sal")) Then _Info._Sal = _Dr("Sal")
                If Not IsDBNull(_Dr("Score")) Then _Info._Score = _Dr("Score")
                If Not IsDBNull(_Dr("Shaghel")) Then _Info._Shaghel = _Dr("Shaghel")
                If Not IsDBNull(_Dr("Shoghl")) Then _Info._Shoghl = _Dr("Shoghl")
                ' The Show column lands in _Show_None_Calc.
                If Not IsDBNull(_Dr("Show")) Then _Info._Show_None_Calc = _Dr("Show")
                If Not IsDBNull(_Dr("Raste")) Then _Info._Raste = _Dr("Raste")
                If Not IsDBNull(_Dr("Tabaghe")) Then _Info._Tabaghe = _Dr("Tabaghe")
                If Not IsDBNull(_Dr("Tadil")) Then _Info._Tadil = _Dr("Tadil")
                If Not IsDBNull(_Dr("TafavotBandYe98")) Then _Info._TafavotBandYe98 = _Dr("TafavotBandYe98")
                If Not IsDBNull(_Dr("TafavotTatbigh")) Then _Info._TafavotTatbigh = _Dr("TafavotTatbigh")
                If Not IsDBNull(_Dr("Type")) Then _Info._Type = _Dr("Type")
                If Not IsDBNull(_Dr("TypeEstekhdam_Hokm")) Then _Info._TypeEstekhdam_Hokm = _Dr("TypeEstekhdam_Hokm")
                If Not IsDBNull(_Dr("TypeIsar_Hokm")) Then _Info._TypeIsar_Hokm = _Dr("TypeIsar_Hokm")

                If Not IsDBNull(_Dr("Vige")) Then _Info._Vige = _Dr("Vige")
                If Not IsDBNull(_Dr("Score_Vige")) Then _Info._Score_Vige = _Dr("Score_Vige")

                If Not IsDBNull(_Dr("TafavotTatbigh_Maghamat")) Then _Info._TafavotTatbigh_Maghamat = _Dr("TafavotTatbigh_Maghamat")
                If Not IsDBNull(_Dr("Post_Maghamat")) Then _Info._Post_Maghamat = _Dr("Post_Maghamat")

                If Not IsDBNull(_Dr("Tabaghe_Hokm")) Then _Info._Tabaghe_Hokm = _Dr("Tabaghe_Hokm")
                If Not IsDBNull(_Dr("Rotbe_Hokm")) Then _Info._Rotbe_Hokm = _Dr("Rotbe_Hokm")
                If Not IsDBNull(_Dr("PerfectTalent_Hokm")) Then _Info._PerfectTalent_Hokm = _Dr("PerfectTalent_Hokm")
                If Not IsDBNull(_Dr("Shoghl_Hokm")) Then _Info._Shoghl_Hokm = _Dr("Shoghl_Hokm")
                If Not IsDBNull(_Dr("FogholadeModiriat_Hokm")) Then _Info._FogholadeModiriat_Hokm = _Dr("FogholadeModiriat_Hokm")
                If Not IsDBNull(_Dr("Shaghel_Hokm")) Then _Info._Shaghel_Hokm = _Dr("Shaghel_Hokm")
                If Not IsDBNull(_Dr("TafavotTatbigh_Hokm")) Then _Info._TafavotTatbigh_Hokm = _Dr("TafavotTatbigh_Hokm")
                If Not IsDBNull(_Dr("FogholadeIsarGari_Hokm")) Then _Info._FogholadeIsargari_Hokm = _Dr("FogholadeIsarGari_Hokm")
                If Not IsDBNull(_Dr("KhGang_Hokm")) Then _Info._KhGang_Hokm = _Dr("KhGang_Hokm")
                If Not IsDBNull(_Dr("Barjestegi_Hokm")) Then _Info._Barjestegi_Hokm = _Dr("Barjestegi_Hokm")
                If Not IsDBNull(_Dr("FogholadeShoghl_Hokm")) Then _Info._FogholadeShoghl_Hokm = _Dr("FogholadeShoghl_Hokm")
                If Not IsDBNull(_Dr("FogholadeSakhtiKar_Hokm")) Then _Info._FogholadeSakhtiKar_Hokm = _Dr("FogholadeSakhtiKar_Hokm")
                If Not IsDBNull(_Dr("FogholadeIsarGari51_Hokm")) Then _Info._FogholadeIsargari51_Hokm = _Dr("FogholadeIsarGari51_Hokm")

                If Not IsDBNull(_Dr("MabeoTefavoteT2BandZM87Isaragran_Hokm")) Then _Info._MabeoTefavoteT2BandZM87Isaragran_Hokm = _Dr("MabeoTefavoteT2BandZM87Isaragran_Hokm")

                If Not IsDBNull(_Dr("Vige_Hokm")) Then _Info._Vige_Hokm = _Dr("Vige_Hokm")
                If Not IsDBNull(_Dr("RotbeHerfei_Hokm")) Then _Info._RotbeHerfei_Hokm = _Dr("RotbeHerfei_Hokm")
                If Not IsDBNull(_Dr("GradeRotbe_Hokm")) Then _Info._GradeRotbe_Hokm = _Dr("GradeRotbe_Hokm")

                '`*******
                If Not IsDBNull(_Dr("HadeaghlDaryafti_Hokm")) Then _Info._HadeaghlDaryafti_Hokm = _Dr("HadeaghlDaryafti_Hokm")
                If Not IsDBNull(_Dr("FogholAdeNeshanhaiDolai_Hokm")) Then _Info._FogholAdeNeshanhaiDolai_Hokm = _Dr("FogholAdeNeshanhaiDolai_Hokm")
                If Not IsDBNull(_Dr("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm")) Then _Info._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = _Dr("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm")
                If Not IsDBNull(_Dr("DarsadZarib")) Then _Info._DarsadZarib = _Dr("DarsadZarib")
                '`*******

                '`***** New 82/01/25
                If Not IsDBNull(_Dr("Course_Hokm")) Then _Info._Course_Hokm = _Dr("Course_Hokm")
                If Not IsDBNull(_Dr("Raste_Hokm")) Then _Info._Raste_Hokm = _Dr("Raste_Hokm")
                If Not IsDBNull(_Dr("Post_Maghamat_Hokm")) Then _Info._Post_Maghamat_Hokm = _Dr("Post_Maghamat_Hokm")
                If Not IsDBNull(_Dr("TafavotTatbigh_Maghamat_Hokm")) Then _Info._TafavotTatbigh_Maghamat_Hokm = _Dr("TafavotTatbigh_Maghamat_Hokm")
                If Not IsDBNull(_Dr("Calculated_Parameter")) Then _Info._Calculated_Parameter = _Dr("Calculated_Parameter")

                If Not IsDBNull(_Dr("Score_Aelemandi")) Then _Info._Score_Aelemandi = _Dr("Score_Aelemandi")
                If Not IsDBNull(_Dr("Score_Aelemandi_Hokm")) Then _Info._Score_Aelemandi_Hokm = _Dr("Score_Aelemandi_Hokm")
                If Not IsDBNull(_Dr("Score_FogholadeHemayatGhazai")) Then _Info._Score_FogholadeHemayatGhazai = _Dr("Score_FogholadeHemayatGhazai")
                If Not IsDBNull(_Dr("Score_FogholadeHemayatGhazai_Hokm")) Then _Info._Score_FogholadeHemayatGhazai_Hokm = _Dr("Score_FogholadeHemayatGhazai_Hokm")
                If Not IsDBNull(_Dr("Score_FogholadeIsarGari")) Then _Info._Score_FogholadeIsargari = _Dr("Score_FogholadeIsarGari")
                If Not IsDBNull(_Dr("Score_FogholadeIsarGari_Hokm")) Then _Info._Score_FogholadeIsargari_Hokm = _Dr("Score_FogholadeIsarGari_Hokm")
                If Not IsDBNull(_Dr("Score_FogholadeModiriat")) Then _Info._Score_FogholadeModiriat = _Dr("Score_FogholadeModiriat")
                If Not IsDBNull(_Dr("Score_FogholadeModiriat_Hokm")) Then _Info._Score_FogholadeModiriat_Hokm = _Dr("Score_FogholadeModiriat_Hokm")
                If Not IsDBNull(_Dr("Score_FogholAdeNeshanhaiDolai")) Then _Info._Score_FogholAdeNeshanhaiDolai = _Dr("Score_FogholAdeNeshanhaiDolai")
                If Not IsDBNull(_Dr("Score_FogholAdeNeshanhaiDolai_Hokm")) Then _Info._Score_FogholAdeNeshanhaiDolai_Hokm = _Dr("Score_FogholAdeNeshanhaiDolai_Hokm")
                If Not IsDBNull(_Dr("Score_FogholadeSakhtiKar")) Then _Info._Score_FogholadeSakhtiKar = _Dr("Score_FogholadeSakhtiKar")
                If Not IsDBNull(_Dr("Score_FogholadeSakhtiKar_Hokm")) Then _Info._Score_FogholadeSakhtiKar_Hokm = _Dr("Score_FogholadeSakhtiKar_Hokm")
                If Not IsDBNull(_Dr("Score_FogholadeShoghl")) Then _Info._Score_FogholadeShoghl = _Dr("Score_FogholadeShoghl")
                If Not IsDBNull(_Dr("Score_FogholadeShoghl_Hokm")) Then _Info._Score_FogholadeShoghl_Hokm = _Dr("Score_FogholadeShoghl_Hokm")
                If Not IsDBNull(_Dr("Score_KhGang")) Then _Info._Score_KhGang = _Dr("Score_KhGang")
                If Not IsDBNull(_Dr("Score_KhGang_Hokm")) Then _Info._Score_KhGang_Hokm = _Dr("Score_KhGang_Hokm")
                If Not IsDBNull(_Dr("Score_Olad")) Then _Info._Score_Olad = _Dr("Score_Olad")
                If Not IsDBNull(_Dr("Score_Olad_Hokm")) Then _Info._Score_Olad_Hokm = _Dr("Score_Olad_Hokm")
                ' Score_FogholadeRotbeBandi fills _Score_RotbeBandi, while the _Hokm twin on the
                ' next line is read from a column already named Score_RotbeBandi_Hokm.
                If Not IsDBNull(_Dr("Score_FogholadeRotbeBandi")) Then _Info._Score_RotbeBandi = _Dr("Score_FogholadeRotbeBandi")
                If Not IsDBNull(_Dr("Score_RotbeBandi_Hokm")) Then _Info._Score_RotbeBandi_Hokm = _Dr("Score_RotbeBandi_Hokm")
                If Not IsDBNull(_Dr("Score_Shaghel")) Then _Info._Score_Shaghel = _Dr("Score_Shaghel")
                If Not IsDBNull(_Dr("Score_Shaghel_Hokm")) Then _Info._Score_Shaghel_Hokm = _Dr("Score_Shaghel_Hokm")
                If Not IsDBNull(_Dr("Score_Shoghl")) Then _Info._Score_Shoghl = _Dr("Score_Shoghl")
                If Not IsDBNull(_Dr("Score_Shoghl_Hokm")) Then _Info._Score_Shoghl_Hokm = _Dr("Score_Shoghl_Hokm")

                If Not IsDBNull(_Dr("Score_Tadil")) Then _Info._Score_Tadil = _Dr("Score_Tadil")
                If Not IsDBNull(_Dr("Score_Tadil_Hokm")) Then _Info._Score_Tadil_Hokm = _Dr("Score_Tadil_Hokm")
                If Not IsDBNull(_Dr("Score_TafavotBandYe98")) Then _Info._Score_TafavotBandYe98 = _Dr("Score_TafavotBandYe98")
                If Not IsDBNull(_Dr("Score_TafavotBandYe98_Hokm")) Then _Info._Score_TafavotBandYe98_Hokm = _Dr("Score_TafavotBandYe98_Hokm")
                If Not IsDBNull(_Dr("Score_Tarmim")) Then _Info._Score_Tarmim = _Dr("Score_Tarmim")
                If Not IsDBNull(_Dr("Score_Tarmim_Hokm")) Then _Info._Score_Tarmim_Hokm = _Dr("Score_Tarmim_Hokm")
                If Not IsDBNull(_Dr("Score_Vige")) Then _Info._Score_Vige = _Dr("Score_Vige")
                If Not IsDBNull(_Dr("Score_Vige_Hokm")) Then _Info._Score_Vige_Hokm = _Dr("Score_Vige_Hokm")
                If Not IsDBNull(_Dr("Max_Score_TafavotBandYe98")) Then _Info._Max_Score_TafavotBandYe98 = _Dr("Max_Score_TafavotBandYe98")
                If Not IsDBNull(_Dr("Max_Score_TafavotBandYe98_Hokm")) Then _Info._Max_Score_TafavotBandYe98_Hokm = _Dr("Max_Score_TafavotBandYe98_Hokm")
                If Not IsDBNull(_Dr("Max_Score_Tadil")) Then _Info._Max_Score_Tadil = _Dr("Max_Score_Tadil")
                If Not IsDBNull(_Dr("Max_Score_Tadil_Hokm")) Then _Info._Max_Score_Tadil_Hokm = _Dr("Max_Score_Tadil_Hokm")

                If Not IsDBNull(_Dr("Last_TafavotBandYe98_Hokm")) Then _Info._Last_TafavotBandYe98_Hokm = _Dr("Last_TafavotBandYe98_Hokm")
                If Not IsDBNull(_Dr("Last_Tadil_Hokm")) Then _Info._Last_Tadil_Hokm = _Dr("Last_Tadil_Hokm")

                ' This Update flag is set to Yes whether or not the value above was null, so the
                ' write path is told to write the field even when it kept its default. The two
                ' Year_Last flags below follow the same rule.
                _Info._Update_Last_Tadil_Hokm = ClsGlobal._Updated._Yes

                If Not IsDBNull(_Dr("Year_Last_Fi_Tadil")) Then _Info._Year_Last_Fi_Tadil = _Dr("Year_Last_Fi_Tadil")
                _Info._Update_Year_Last_Fi_Tadil = ClsGlobal._Updated._Yes

                If Not IsDBNull(_Dr("Year_Last_Fi_TafavotBandYe98")) Then _Info._Year_Last_Fi_TafavotBandYe98 = _Dr("Year_Last_Fi_TafavotBandYe98")
                _Info._Update_Year_Last_Fi_TafavotBandYe98 = ClsGlobal._Updated._Yes

                ' The direction decides the target: sending inserts into the transfer file, and
                ' anything else merges into the local database.
                If _Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then
                    ' On send, the parameter snapshot comes from the calculator options FrmMain
                    ' currently holds, not from the row, so the file carries the sender's present
                    ' settings. On receive, the row's own Current_Parameter is used instead.
                    _Info._Current_Parameter = FrmMain._Write_Parameter_Calculate("", ClsParameter._Selection._Form580_Options_Calculator)

                    ' Both keys are reassigned from the same columns already copied above, so the
                    ' file row keeps the sender's local decree and 580 ids.
                    If Not IsDBNull(_Dr("Id_TbHokm")) Then _Info._Id_TbHokm = _Dr("Id_TbHokm")
                    If Not IsDBNull(_Dr("ID_TbH580")) Then _Info._ID_TbH580 = _Dr("ID_TbH580")
                    ' The person id is forced to the send serial, the same value the search
                    ' filtered on.
                    _Info._Id_TbPrs = _Var_NSerial_Prs_Send
                    Dim _Access As New ClsHokmAccess
                    ' Insert success is judged by the return value not being -1. Comparison binds
                    ' tighter than Not, so this reads Not (result = -1): a return of 57 gives
                    ' True, and -1 gives False.
                    Continue_ = Continue_ And Not _Access._Insert(_Info, ClsGlobal._TypeDataBase.Send, _StrPath) = -1
                Else
                    ' Receive keeps the parameter snapshot that travelled in the file, so the
                    ' local record shows the settings it was calculated with.
                    If Not IsDBNull(_Dr("Current_Parameter")) Then _Info._Current_Parameter = _Dr("Current_Parameter")
                    ' The sender's decree id is kept in _ID_TbHokm_Transfer, the key used below to
                    ' find an earlier copy of this row. _Id_TbHokm still holds the file value
                    ' until the single-match path replaces it.
                    If Not IsDBNull(_Dr("Id_TbHokm")) Then _Info._ID_TbHokm_Transfer = _Dr("Id_TbHokm")

                    ' The row is moved to the receiving person. This must happen before the lookup
                    ' below, which copies these two ids into its filter.
                    _Info._Id_TbPrs = _Var_NSerial_Prs_Receive
                    ' The same applies to the 580 record: the receive serial replaces the one read
                    ' from the file.
                    _Info._ID_TbH580 = _Var_NSerial_TbH580_Receive

                    '`Search For Id_Tbhokm
                    Dim _Info_Search_Id_Tbhokm As New ClsHokm.InfoTable
                    Dim _DT_Search_Id_Tbhokm As ClsHokm

                    '---Search Structure of TbHokm
                    _Info_Search_Id_Tbhokm._ID_TbH580 = _Info._ID_TbH580
                    ' The match needs all three of the same 580 record, the same receiving person
                    ' and the same transfer id. A row re-sent for another person or 580 record
                    ' therefore counts as new.
                    _Info_Search_Id_Tbhokm._Id_TbPrs = _Info._Id_TbPrs
                    _Info_Search_Id_Tbhokm._ID_TbHokm_Transfer = _Info._ID_TbHokm_Transfer
                    _Info_Search_Id_Tbhokm._selected = ClsGlobal._Selection._By_Header

                    '---Store Data in _DT_Search_Id_Tbhokm
                    Dim Access_Search_Id_Tbhokm As New ClsHokmAccess
                    ' This lookup always runs against the local database (type None, empty path),
                    ' whatever _Type_DataTrasfer says.
                    _DT_Search_Id_Tbhokm = Access_Search_Id_Tbhokm._Search(_Info_Search_Id_Tbhokm, Nothing,
                                                      ClsGlobal._TypeDataBase.None,
                                                      ""
                                                      )
                    ' There are three outcomes. One match means the row is updated in place,
                    ' several mean all are deleted and one is inserted, and none means a plain
                    ' insert. When every write succeeds, each sender row ends up as exactly one
                    ' local row for this person and 580 record.
                    If _DT_Search_Id_Tbhokm.Rows.Count = 1 Then
                        ' The local key is taken from the match, so the update targets the
                        ' existing row rather than the id that came from the sender.
                        _Info._Id_TbHokm = _DT_Search_Id_Tbhokm.Rows(0)("Id_TbHokm")
                        '`Update
                        Dim _Access As New ClsHokmAccess
                        ' _Update returns a Boolean that is And-ed in directly, unlike the -1 test
                        ' used for inserts.
                        Continue_ = Continue_ And _Access._Update(_Info, ClsGlobal._TypeDataBase.None, "")

                    ElseIf _DT_Search_Id_Tbhokm.Rows.Count > 1 Then
                        '`if Repeated in Table Then Delete All
                        For Each _Dr_Id_Tbhokm As DataRow In _DT_Search_Id_Tbhokm.Rows
                            ' A new ClsHokmAccess is created for each duplicate, and every delete
                            ' runs even after an earlier one has failed.
                            Dim _Access_Delete_Factor As New ClsHokmAccess
                            ' Each duplicate is deleted by its own Id_TbHokm value, not by the
                            ' shared ID_TbH580. A failed delete leaves Continue_ False.
                            Continue_ = Continue_ And _Access_Delete_Factor._Delete(_Dr_Id_Tbhokm("Id_TbHokm"), ClsGlobal._TypeDataBase.None, "")
                        Next
                        '`Then Insert Again
                        Dim _Access As New ClsHokmAccess
                        ' The insert runs even if a delete failed, and Continue_ is already False
                        ' in that case. Leftover duplicates would then raise the match count on
                        ' the next receive.
                        Continue_ = Continue_ And Not _Access._Insert(_Info, ClsGlobal._TypeDataBase.None, "") = -1
                    Else
                        '`Insert
                        Dim _Access As New ClsHokmAccess
                        ' No earlier copy exists, so this is the first time this sender row has
                        ' arrived for this person and 580 record.
                        Continue_ = Continue_ And Not _Access._Insert(_Info, ClsGlobal._TypeDataBase.None, "") = -1

                    End If
                End If

                ' The counter advances after the write, whether or not it succeeded. With 3 rows,
                ' the reports go 1/3, 2/3 and 3/3.
                _Current_SubTable += 1
                ' The row count is passed as the percent argument and the total as user state. The
                ' ProgressChanged handler decides how to show them.
                bgwMain.ReportProgress(_Current_SubTable, _Max_subTable)
            Next
        End If
        ' The closing report passes the counter with user state 1, and passes 1 when the counter
        ' is 0. After 3 rows it is (3, 1), and with no rows it is (1, 1). When the outer block was
        ' skipped, the counter still holds whatever value the field had before this call.
        bgwMain.ReportProgress(IIf(_Current_SubTable = 0, 1, _Current_SubTable), 1)
        ' Continue_ is False when any insert, update or delete in the loop failed.
        Return Continue_
    End Function

#End Region
#Region " Prs 2 logic "
#End Region
#End Region

End Class
