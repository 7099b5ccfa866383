' Reads one staff member's rows through ClsTbInputRowHokm_ForForm580Access and rebuilds each row
' as a fresh InfoTable. It then writes each row back through the same access class. When sending,
' every row is inserted into the file at _StrPath. When receiving, each row is matched against the
' local database and updated or inserted. Form state shared with the caller decides the run:
' _Type_DataTrasfer picks the direction and _StrPath names the file. _Current_Table, _Max_Table,
' _Current_Stage and _Max_Stage are the counters reported through bgwMain, so that worker must
' have progress reporting enabled or ReportProgress throws.
Imports Janus.Windows.GridEX
Imports System.ComponentModel
Partial Public Class FrmSendDataToCenter
    Inherits System.Windows.Forms.Form


#Region "TbInputRowHokm_ForForm580"

    ''' <summary>
    ''' Copies one staff member's rows of this table. On Send it writes them from the live database
    ''' into the transfer file. Otherwise it writes them from the transfer file into the live
    ''' database. The return value is True only when every row written succeeded.
    ''' </summary>
    Public Function _Modify_TbInputRowHokm_ForForm580(ByVal _Var_NSerial_Prs_Send As Long, ByVal _Var_NSerial_Prs_Receive As Long) As Boolean

        ' Starts True and is combined with And after every write, so a single failed row makes the
        ' whole call return False. A person with no rows at all also returns True.
        Dim _Result As Boolean = True

        ' Or evaluates both sides, and the body runs when either serial is set. When both are -1
        ' nothing is read or written and only the progress steps in the Else branch happen.
        If _Var_NSerial_Prs_Send <> -1 Or _Var_NSerial_Prs_Receive <> -1 Then

            ' The search key is always the send-side person serial, in both directions. On Receive
            ' that serial identifies the person inside the transfer file. The receive serial is
            ' only applied later, row by row.
            Dim _Cls_Info As New ClsTbInputRowHokm_ForForm580Data.InfoTable
            _Cls_Info._ID_TbPrs = _Var_NSerial_Prs_Send
            Dim _Cls_Access As New ClsTbInputRowHokm_ForForm580Access
            ' When sending, the rows come from the live database, using type None and an empty
            ' path. Otherwise they come from the source named by _Type_DataTrasfer at _StrPath.
            ' IIf evaluates both arms, which is harmless here because both are plain values.
            Dim _Cls_Data As ClsTbInputRowHokm_ForForm580Data = _Cls_Access._Search_ClsTbInputRowHokm_ForForm580Data(_Cls_Info, IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, ClsGlobal._TypeDataBase.None, _Type_DataTrasfer), IIf(_Type_DataTrasfer = ClsGlobal._TypeDataBase.Send, String.Empty, _StrPath))

            ' Per-table progress restarts for each call. For example, 3 rows report (1,3), (2,3)
            ' and (3,3).
            _Current_Table = 0
            _Max_Table = _Cls_Data.Rows.Count

            For Each _Data_Row As DataRow In _Cls_Data.Rows

                ' A new InfoTable per row keeps values from the previous row from leaking in. Any
                ' column that is DBNull simply leaves the field at its InfoTable default.
                _Cls_Info = New ClsTbInputRowHokm_ForForm580Data.InfoTable

                ' Every column named below must exist in the search result of both sources.
                ' DataRow.Item throws ArgumentException for an unknown name, and a non-null value
                ' that CType cannot convert throws as well. Either exception ends the method with
                ' no value returned.
                If IsDBNull(_Data_Row.Item("Course")) = False Then
                    _Cls_Info._Course = CType(_Data_Row.Item("Course"), String)
                End If

                If IsDBNull(_Data_Row.Item("DtSodor")) = False Then
                    _Cls_Info._DtSodor = CType(_Data_Row.Item("DtSodor"), String)
                End If

                If IsDBNull(_Data_Row.Item("DtTimeModified_TbInputRowHokm_ForForm580")) = False Then
                    ' The DtTimeModified_TbInputRowHokm_ForForm580 column is stored in the
                    ' property _DtTimeModified_TbInputRowHokm_FullItemBazneshastegi, so a search
                    ' for where this column lands must use that property name.
                    _Cls_Info._DtTimeModified_TbInputRowHokm_FullItemBazneshastegi = CType(_Data_Row.Item("DtTimeModified_TbInputRowHokm_ForForm580"), Long)
                End If

                If IsDBNull(_Data_Row.Item("EventCode")) = False Then
                    _Cls_Info._EventCode = CType(_Data_Row.Item("EventCode"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_Aelemandi")) = False Then
                    _Cls_Info._Fi_Aelemandi = CType(_Data_Row.Item("Fi_Aelemandi"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_AfzayeshJezeBBand11")) = False Then
                    _Cls_Info._Fi_AfzayeshJezeBBand11 = CType(_Data_Row.Item("Fi_AfzayeshJezeBBand11"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_BadiAbohava")) = False Then
                    _Cls_Info._Fi_BadiAbohava = CType(_Data_Row.Item("Fi_BadiAbohava"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_FogholadeSakhtiKar")) = False Then
                    _Cls_Info._Fi_FogholadeSakhtiKar = CType(_Data_Row.Item("Fi_FogholadeSakhtiKar"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_FogholadeShoghl")) = False Then
                    _Cls_Info._Fi_FogholadeShoghl = CType(_Data_Row.Item("Fi_FogholadeShoghl"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_FogholadeHemayatGhazai")) = False Then
                    _Cls_Info._Fi_FogholadeHemayatGhazai = CType(_Data_Row.Item("Fi_FogholadeHemayatGhazai"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_FogholAdeNeshanhaiDolai")) = False Then
                    _Cls_Info._Fi_FogholAdeNeshanhaiDolai = CType(_Data_Row.Item("Fi_FogholAdeNeshanhaiDolai"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_HadeaghlDaryafti")) = False Then
                    _Cls_Info._Fi_HadeaghlDaryafti = CType(_Data_Row.Item("Fi_HadeaghlDaryafti"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")) = False Then
                    _Cls_Info._Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = CType(_Data_Row.Item("Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_FogholadeIsargari")) = False Then
                    _Cls_Info._Fi_FogholadeIsargari = CType(_Data_Row.Item("Fi_FogholadeIsargari"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_FogholadeIsargari51")) = False Then
                    _Cls_Info._Fi_FogholadeIsargari51 = CType(_Data_Row.Item("Fi_FogholadeIsargari51"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_KhGang")) = False Then
                    _Cls_Info._Fi_KhGang = CType(_Data_Row.Item("Fi_KhGang"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_MabeoTefavoteT2BandZM87Isaragran")) = False Then
                    _Cls_Info._Fi_MabeoTefavoteT2BandZM87Isaragran = CType(_Data_Row.Item("Fi_MabeoTefavoteT2BandZM87Isaragran"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_FogholadeModiriat")) = False Then
                    _Cls_Info._Fi_FogholadeModiriat = CType(_Data_Row.Item("Fi_FogholadeModiriat"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_Olad")) = False Then
                    _Cls_Info._Fi_Olad = CType(_Data_Row.Item("Fi_Olad"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_FogholadeRotbeBandi")) = False Then
                    ' The column Fi_FogholadeRotbeBandi lands in the property _Fi_RotbeBandi, not
                    ' in a property with the column's own name.
                    _Cls_Info._Fi_RotbeBandi = CType(_Data_Row.Item("Fi_FogholadeRotbeBandi"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_Shaghel")) = False Then
                    _Cls_Info._Fi_Shaghel = CType(_Data_Row.Item("Fi_Shaghel"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_Shoghl")) = False Then
                    _Cls_Info._Fi_Shoghl = CType(_Data_Row.Item("Fi_Shoghl"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_Shoghl_Herfei")) = False Then
                    _Cls_Info._Fi_Shoghl_Herfei = CType(_Data_Row.Item("Fi_Shoghl_Herfei"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_Tadil")) = False Then
                    _Cls_Info._Fi_Tadil = CType(_Data_Row.Item("Fi_Tadil"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_TafavotBandYe98")) = False Then
                    _Cls_Info._Fi_TafavotBandYe98 = CType(_Data_Row.Item("Fi_TafavotBandYe98"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_TafavotTatbighSal90")) = False Then
                    _Cls_Info._Fi_TafavotTatbighSal90 = CType(_Data_Row.Item("Fi_TafavotTatbighSal90"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399")) = False Then
                    ' The column spells B_Alef but the property spells BandAlef. The 1401 pair
                    ' below uses BandAlef on both sides.
                    _Cls_Info._Fi_TafavotTatbigh_J_1_BandAlef_T_12_1399 = CType(_Data_Row.Item("Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401")) = False Then
                    _Cls_Info._Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401 = CType(_Data_Row.Item("Fi_TafavotTatbigh_J_1_BandAlef_T_12_1401"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_TafavotTatbighKalanshahr")) = False Then
                    _Cls_Info._Fi_TafavotTatbighKalanshahr = CType(_Data_Row.Item("Fi_TafavotTatbighKalanshahr"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_TafavotTatbighHedeaghlAfzayesh")) = False Then
                    _Cls_Info._Fi_TafavotTatbighHedeaghlAfzayesh = CType(_Data_Row.Item("Fi_TafavotTatbighHedeaghlAfzayesh"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_TafavotTatbighIsargaran")) = False Then
                    _Cls_Info._Fi_TafavotTatbighIsargaran = CType(_Data_Row.Item("Fi_TafavotTatbighIsargaran"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_TafavotTatbighModiriat")) = False Then
                    _Cls_Info._Fi_TafavotTatbighModiriat = CType(_Data_Row.Item("Fi_TafavotTatbighModiriat"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_Tarmim")) = False Then
                    _Cls_Info._Fi_Tarmim = CType(_Data_Row.Item("Fi_Tarmim"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_TafavotTatbigh")) = False Then
                    _Cls_Info._Fi_TafavotTatbigh = CType(_Data_Row.Item("Fi_TafavotTatbigh"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_TafavotTatbigh_Maghamat")) = False Then
                    _Cls_Info._Fi_TafavotTatbigh_Maghamat = CType(_Data_Row.Item("Fi_TafavotTatbigh_Maghamat"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_ToseaYafteh")) = False Then
                    _Cls_Info._Fi_ToseaYafteh = CType(_Data_Row.Item("Fi_ToseaYafteh"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Fi_Vige")) = False Then
                    _Cls_Info._Fi_Vige = CType(_Data_Row.Item("Fi_Vige"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Madrak")) = False Then
                    _Cls_Info._Madrak = CType(_Data_Row.Item("Madrak"), String)
                End If

                If IsDBNull(_Data_Row.Item("NoSodor")) = False Then
                    _Cls_Info._NoSodor = CType(_Data_Row.Item("NoSodor"), String)
                End If

                If IsDBNull(_Data_Row.Item("Post")) = False Then
                    _Cls_Info._Post = CType(_Data_Row.Item("Post"), String)
                End If

                If IsDBNull(_Data_Row.Item("Rank")) = False Then
                    _Cls_Info._Rank = CType(_Data_Row.Item("Rank"), String)
                End If

                If IsDBNull(_Data_Row.Item("Raste")) = False Then
                    _Cls_Info._Raste = CType(_Data_Row.Item("Raste"), String)
                End If

                If IsDBNull(_Data_Row.Item("ReshteMadrak")) = False Then
                    _Cls_Info._ReshteMadrak = CType(_Data_Row.Item("ReshteMadrak"), String)
                End If

                If IsDBNull(_Data_Row.Item("RotbeHerfei")) = False Then
                    _Cls_Info._RotbeHerfei = CType(_Data_Row.Item("RotbeHerfei"), String)
                End If

                If IsDBNull(_Data_Row.Item("RotbehShoghli")) = False Then
                    _Cls_Info._RotbehShoghli = CType(_Data_Row.Item("RotbehShoghli"), String)
                End If

                If IsDBNull(_Data_Row.Item("PerfectTalent")) = False Then
                    _Cls_Info._PerfectTalent = CType(_Data_Row.Item("PerfectTalent"), String)
                End If

                If IsDBNull(_Data_Row.Item("Score_Aelemandi")) = False Then
                    ' The Score_ fields are read as Double, while the Fi_ amounts above are read
                    ' as Long.
                    _Cls_Info._Score_Aelemandi = CType(_Data_Row.Item("Score_Aelemandi"), Double)
                End If

                If IsDBNull(_Data_Row.Item("Score_FogholadeSakhtiKar")) = False Then
                    _Cls_Info._Score_FogholadeSakhtiKar = CType(_Data_Row.Item("Score_FogholadeSakhtiKar"), Double)
                End If

                If IsDBNull(_Data_Row.Item("Score_FogholadeShoghl")) = False Then
                    _Cls_Info._Score_FogholadeShoghl = CType(_Data_Row.Item("Score_FogholadeShoghl"), Double)
                End If

                If IsDBNull(_Data_Row.Item("Score_FogholadeHemayatGhazai")) = False Then
                    _Cls_Info._Score_FogholadeHemayatGhazai = CType(_Data_Row.Item("Score_FogholadeHemayatGhazai"), Double)
                End If

                If IsDBNull(_Data_Row.Item("Score_FogholAdeNeshanhaiDolai")) = False Then
                    _Cls_Info._Score_FogholAdeNeshanhaiDolai = CType(_Data_Row.Item("Score_FogholAdeNeshanhaiDolai"), Double)
                End If

                If IsDBNull(_Data_Row.Item("Score_FogholadeIsargari")) = False Then
                    _Cls_Info._Score_FogholadeIsargari = CType(_Data_Row.Item("Score_FogholadeIsargari"), Double)
                End If


                If IsDBNull(_Data_Row.Item("Score_KhGang")) = False Then
                    _Cls_Info._Score_KhGang = CType(_Data_Row.Item("Score_KhGang"), Double)
                End If

                If IsDBNull(_Data_Row.Item("Score_FogholadeModiriat")) = False Then
                    _Cls_Info._Score_FogholadeModiriat = CType(_Data_Row.Item("Score_FogholadeModiriat"), Double)
                End If

                If IsDBNull(_Data_Row.Item("Score_Olad")) = False Then
                    _Cls_Info._Score_Olad = CType(_Data_Row.Item("Score_Olad"), Double)
                End If

                If IsDBNull(_Data_Row.Item("Score_Shaghel")) = False Then
                    _Cls_Info._Score_Shaghel = CType(_Data_Row.Item("Score_Shaghel"), Double)
                End If

                If IsDBNull(_Data_Row.Item("Score_Shoghl")) = False Then
                    _Cls_Info._Score_Shoghl = CType(_Data_Row.Item("Score_Shoghl"), Double)
                End If

                If IsDBNull(_Data_Row.Item("Score_Shoghl_Herfei")) = False Then
                    _Cls_Info._Score_Shoghl_Herfei = CType(_Data_Row.Item("Score_Shoghl_Herfei"), Double)
                End If

                If IsDBNull(_Data_Row.Item("Score_Tadil")) = False Then
                    _Cls_Info._Score_Tadil = CType(_Data_Row.Item("Score_Tadil"), Double)
                End If

                If IsDBNull(_Data_Row.Item("Score_TafavotBandYe98")) = False Then
                    _Cls_Info._Score_TafavotBandYe98 = CType(_Data_Row.Item("Score_TafavotBandYe98"), Double)
                End If

                If IsDBNull(_Data_Row.Item("Score_Tarmim")) = False Then
                    _Cls_Info._Score_Tarmim = CType(_Data_Row.Item("Score_Tarmim"), Double)
                End If

                ' Serial is half of the key that the Receive branch uses to find an existing local
                ' row. If it is null here, that search runs with the field's default value.
                If IsDBNull(_Data_Row.Item("Serial")) = False Then
                    _Cls_Info._Serial = CType(_Data_Row.Item("Serial"), Long)
                End If

                If IsDBNull(_Data_Row.Item("Tabaghe")) = False Then
                    _Cls_Info._Tabaghe = CType(_Data_Row.Item("Tabaghe"), Long)
                End If

                If IsDBNull(_Data_Row.Item("TypeEstekhdam")) = False Then
                    _Cls_Info._TypeEstekhdam = CType(_Data_Row.Item("TypeEstekhdam"), String)
                End If

                If IsDBNull(_Data_Row.Item("TypeIsargari")) = False Then
                    _Cls_Info._TypeIsargari = CType(_Data_Row.Item("TypeIsargari"), String)
                End If

                ' Direction is checked per row, but _Type_DataTrasfer does not change inside the
                ' loop, so every row takes the same branch.
                If _Type_DataTrasfer = ClsGlobal._TypeDataBase.Send Then

                    ' On Send the person id is taken from the row itself, so the file receives the
                    ' live database's own person serial.
                    If IsDBNull(_Data_Row.Item("ID_TbPrs")) = False Then
                        _Cls_Info._ID_TbPrs = CType(_Data_Row.Item("ID_TbPrs"), Long)
                    End If

                    Dim _ClsAccess As New ClsTbInputRowHokm_ForForm580Access
                    ' _Insert signals failure by returning -1, and any other value counts as
                    ' success. And does not short-circuit, so every row is still inserted after an
                    ' earlier failure.
                    _Result = (Not _ClsAccess._Insert(_Cls_Info, ClsGlobal._TypeDataBase.Send, _StrPath) = -1) And _Result

                Else

                    ' On Receive the person id from the file is replaced by the local person
                    ' serial given by the caller, so the rows attach to the local person record.
                    _Cls_Info._ID_TbPrs = _Var_NSerial_Prs_Receive

                    Dim _InfoSearch As New ClsTbInputRowHokm_ForForm580Data.InfoTable
                    ' Two assignments are joined on one logical line by the line continuation and
                    ' the colon separator. The search key is the local person plus the row's
                    ' Serial.
                    _InfoSearch._ID_TbPrs = _Cls_Info._ID_TbPrs _
                        : _InfoSearch._Serial = _Cls_Info._Serial

                    Dim _Access As New ClsTbInputRowHokm_ForForm580Access
                    Dim _Data As ClsTbInputRowHokm_ForForm580Data

                    ' This lookup always targets the local database with type None and an empty
                    ' path, whatever _Type_DataTrasfer says.
                    _Data = _Access._Search_ClsTbInputRowHokm_ForForm580Data(_InfoSearch, ClsGlobal._TypeDataBase.None, "")

                    ' Only an exact single match is updated. Zero matches, or more than one, fall
                    ' through to an insert.
                    If _Data.Rows.Count = 1 Then

                        ' The matched row's primary key is copied into the InfoTable so that
                        ' _Update has the key of the row to change. The other fields come from the
                        ' incoming row.
                        _Cls_Info._ID_TbInputRowHokm_ForForm580 = CType(_Data.Rows(0).Item("ID_TbInputRowHokm_ForForm580"), Long)

                        Dim _ClsAccess As New ClsTbInputRowHokm_ForForm580Access
                        ' The target is None when the current database is Network or
                        ' Local_SqlExperss, and FromTemp for any other current database. The same
                        ' choice is repeated for the insert below.
                        _Result = _ClsAccess._Update(_Cls_Info, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), "") And _Result

                    Else

                        Dim _ClsAccess As New ClsTbInputRowHokm_ForForm580Access
                        ' As with the Send insert, only a return of -1 counts as failure.
                        _Result = (Not _ClsAccess._Insert(_Cls_Info, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), "") = -1) And _Result

                    End If

                End If

                ' Progress is reported after each row, whether its write succeeded or failed.
                ' _Current_Table is passed as the progress value and _Max_Table as the user state,
                ' so the receiving handler sees both numbers.
                _Current_Table += 1
                bgwMain.ReportProgress(_Current_Table, _Max_Table)

            Next

        Else

            ' _Current_Table is not reset on this path, so it continues from whatever value it
            ' held before the call. The reported total of 1 stands for the skipped table.
            _Current_Table += 1
            bgwMain.ReportProgress(_Current_Table, 1)

        End If

        ' The stage counter advances once per call on both paths, after the table's rows are done
        ' or skipped, so callers can count one stage per table function.
        _Current_Stage += 1
        bgwMain.ReportProgress(_Current_Stage, _Max_Stage)

        ' The result is True when no rows were found, or when the person was skipped because both
        ' serials were -1.
        Return _Result

    End Function

#End Region

End Class
