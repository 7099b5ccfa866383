' Turns the rows of a ClsHokm table into a ClsTbHokmBedehiShahedView laid out as blocks of 20
' rows, one row per item label, where each row takes its Fi and Score values from paired source
' columns: the name ending in _Hokm feeds the Hokm side and the plain name feeds the OK side. One
' DataView over the input is filtered twice. The first filter picks the Show = 1 row, whose values
' go into the unsuffixed columns of rows 0 to 19. The second picks the Show > 1000 rows, whose
' values go into columns suffixed _1 to _7, seven source rows per block, with 20 fresh rows
' appended whenever a block is full. Two counters carry this state across loop passes: Ghalb is
' the slot within the block and BarcodeRowId is the first row of the block. The Show = 1 pass must
' run first, because the second pass writes into the same rows 0 to 19 and overwrites
' SharhePardakht and ID_TbHBedehiKosor there.
Partial Class FrmMain
    Inherits Form

    ''' <summary>
    ''' Reads the input only through a DataView, so filtering never changes the table passed in, and
    ''' returns the view built in this call. Every source cell goes through IIf(IsDBNull(x), 0, x),
    ''' so a null becomes the integer 0 rather than an error. Both IIf arguments are evaluated, but
    ''' each is a plain column read. A missing source column name makes the read throw, so every
    ''' name used below must exist in ClsHokm.
    ''' </summary>
    Public Function _Fill_TBHokmBedehiShahedView(_Var_ClsHokm As ClsHokm) As ClsTbHokmBedehiShahedView
        ' A DataView lets the same table be seen through two different RowFilter values in turn,
        ' without copying rows.
        Dim DvHokm As New DataView
        DvHokm.Table = _Var_ClsHokm
        DvHokm.RowFilter = "Show = 1 "
        ' Slot counter inside the current block, kept from 0 to 6. Column suffixes are Ghalb + 1,
        ' so the seven slots map to _1 through _7.
        Dim Ghalb As Integer = 0
        Dim BarcodeRowId As Integer = 0
        Dim _Get_View1 As New ClsTbHokmBedehiShahedView
        ' Zero matches or two or more matches skip the whole block, leaving the unsuffixed columns
        ' as the view was built; every read inside uses item 0 of the filtered view.
        If DvHokm.Count = 1 Then
            ' DtStart, ID_TbHBedehiKosor and Id_TbHokm are set only on the block's first row; a
            ' null start value is stored as the number 0, not a date.
            _Get_View1(BarcodeRowId).Item("DtStart") = IIf(IsDBNull(DvHokm.Item(0).Item("Dtstart")), 0, DvHokm.Item(0).Item("Dtstart"))
            _Get_View1(BarcodeRowId).Item("ID_TbHBedehiKosor") = IIf(IsDBNull(DvHokm.Item(0).Item("ID_TbH580")), 0, DvHokm.Item(0).Item("ID_TbH580"))
            _Get_View1(BarcodeRowId).Item("Id_TbHokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Id_TbHokm")), 0, DvHokm.Item(0).Item("Id_TbHokm"))

            ' Rows 0 to 16 share one pattern: a fixed label in SharhePardakht, Fi_Hokm from
            ' X_Hokm, Score_Hokm from Score_X_Hokm, Fi_OK from X and Score_OK from Score_X, where
            ' X is the row's own source column. The row index fixes which label a value sits next
            ' to, so adding or reordering items means keeping this block and the loop below in
            ' step.
            _Get_View1(BarcodeRowId).Item("SharhePardakht") = "حق شغل / حقوق مبنا"
            _Get_View1(BarcodeRowId).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Shoghl_Hokm")), 0, DvHokm.Item(0).Item("Shoghl_Hokm"))
            _Get_View1(BarcodeRowId).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_Shoghl_Hokm")), 0, DvHokm.Item(0).Item("Score_Shoghl_Hokm"))

            ' The OK side reads the same source names without the _Hokm ending.
            _Get_View1(BarcodeRowId).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Shoghl")), 0, DvHokm.Item(0).Item("Shoghl"))
            _Get_View1(BarcodeRowId).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_Shoghl")), 0, DvHokm.Item(0).Item("Score_Shoghl"))

            _Get_View1(BarcodeRowId + 1).Item("SharhePardakht") = "حق مدیریت / سرپرستی"
            _Get_View1(BarcodeRowId + 1).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeModiriat_Hokm")), 0, DvHokm.Item(0).Item("FogholadeModiriat_Hokm"))
            _Get_View1(BarcodeRowId + 1).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholadeModiriat_Hokm")), 0, DvHokm.Item(0).Item("Score_FogholadeModiriat_Hokm"))

            _Get_View1(BarcodeRowId + 1).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeModiriat")), 0, DvHokm.Item(0).Item("FogholadeModiriat"))
            _Get_View1(BarcodeRowId + 1).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholadeModiriat")), 0, DvHokm.Item(0).Item("Score_FogholadeModiriat"))

            _Get_View1(BarcodeRowId + 2).Item("SharhePardakht") = "حق شاغل / افزایش سنواتی"
            _Get_View1(BarcodeRowId + 2).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Shaghel_Hokm")), 0, DvHokm.Item(0).Item("Shaghel_Hokm"))
            _Get_View1(BarcodeRowId + 2).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_Shaghel_Hokm")), 0, DvHokm.Item(0).Item("Score_Shaghel_Hokm"))

            _Get_View1(BarcodeRowId + 2).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Shaghel")), 0, DvHokm.Item(0).Item("Shaghel"))
            _Get_View1(BarcodeRowId + 2).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_Shaghel")), 0, DvHokm.Item(0).Item("Score_Shaghel"))

            _Get_View1(BarcodeRowId + 3).Item("SharhePardakht") = "تفاوت تطبیق"
            _Get_View1(BarcodeRowId + 3).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("TafavotTatbigh_Hokm")), 0, DvHokm.Item(0).Item("TafavotTatbigh_Hokm"))
            ' Row 3 has no score source columns, so both scores are written as a literal 0 instead
            ' of being left as the view's defaults.
            _Get_View1(BarcodeRowId + 3).Item("Score_Hokm") = 0
            _Get_View1(BarcodeRowId + 3).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("TafavotTatbigh")), 0, DvHokm.Item(0).Item("TafavotTatbigh"))
            _Get_View1(BarcodeRowId + 3).Item("Score_OK") = 0

            _Get_View1(BarcodeRowId + 4).Item("SharhePardakht") = "فوق العاده ایثارگری"
            _Get_View1(BarcodeRowId + 4).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeIsarGari_Hokm")), 0, DvHokm.Item(0).Item("FogholadeIsarGari_Hokm"))
            _Get_View1(BarcodeRowId + 4).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholadeIsarGari_Hokm")), 0, DvHokm.Item(0).Item("Score_FogholadeIsarGari_Hokm"))

            _Get_View1(BarcodeRowId + 4).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeIsarGari")), 0, DvHokm.Item(0).Item("FogholadeIsarGari"))
            _Get_View1(BarcodeRowId + 4).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholadeIsarGari")), 0, DvHokm.Item(0).Item("Score_FogholadeIsarGari"))

            _Get_View1(BarcodeRowId + 5).Item("SharhePardakht") = "خدمت در مناطق جنگی / جذب"
            _Get_View1(BarcodeRowId + 5).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("KhGang_Hokm")), 0, DvHokm.Item(0).Item("KhGang_Hokm"))
            _Get_View1(BarcodeRowId + 5).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_KhGang_Hokm")), 0, DvHokm.Item(0).Item("Score_KhGang_Hokm"))

            _Get_View1(BarcodeRowId + 5).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("KhGang")), 0, DvHokm.Item(0).Item("KhGang"))
            _Get_View1(BarcodeRowId + 5).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_KhGang")), 0, DvHokm.Item(0).Item("Score_KhGang"))

            _Get_View1(BarcodeRowId + 6).Item("SharhePardakht") = "نشان دولتی / برجستگی"
            _Get_View1(BarcodeRowId + 6).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholAdeNeshanhaiDolai_Hokm")), 0, DvHokm.Item(0).Item("FogholAdeNeshanhaiDolai_Hokm"))
            _Get_View1(BarcodeRowId + 6).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholAdeNeshanhaiDolai_Hokm")), 0, DvHokm.Item(0).Item("Score_FogholAdeNeshanhaiDolai_Hokm"))

            _Get_View1(BarcodeRowId + 6).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholAdeNeshanhaiDolai")), 0, DvHokm.Item(0).Item("FogholAdeNeshanhaiDolai"))
            _Get_View1(BarcodeRowId + 6).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholAdeNeshanhaiDolai")), 0, DvHokm.Item(0).Item("Score_FogholAdeNeshanhaiDolai"))

            _Get_View1(BarcodeRowId + 7).Item("SharhePardakht") = "فوق العاده شغل"
            _Get_View1(BarcodeRowId + 7).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeShoghl_Hokm")), 0, DvHokm.Item(0).Item("FogholadeShoghl_Hokm"))
            _Get_View1(BarcodeRowId + 7).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholadeShoghl_Hokm")), 0, DvHokm.Item(0).Item("Score_FogholadeShoghl_Hokm"))

            _Get_View1(BarcodeRowId + 7).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeShoghl")), 0, DvHokm.Item(0).Item("FogholadeShoghl"))
            _Get_View1(BarcodeRowId + 7).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholadeShoghl")), 0, DvHokm.Item(0).Item("Score_FogholadeShoghl"))

            _Get_View1(BarcodeRowId + 8).Item("SharhePardakht") = "فوق العاده سختی کار"
            _Get_View1(BarcodeRowId + 8).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeSakhtiKar_Hokm")), 0, DvHokm.Item(0).Item("FogholadeSakhtiKar_Hokm"))
            _Get_View1(BarcodeRowId + 8).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholadeSakhtiKar_Hokm")), 0, DvHokm.Item(0).Item("Score_FogholadeSakhtiKar_Hokm"))

            _Get_View1(BarcodeRowId + 8).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeSakhtiKar")), 0, DvHokm.Item(0).Item("FogholadeSakhtiKar"))
            _Get_View1(BarcodeRowId + 8).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholadeSakhtiKar")), 0, DvHokm.Item(0).Item("Score_FogholadeSakhtiKar"))


            _Get_View1(BarcodeRowId + 9).Item("SharhePardakht") = "تفاوت تعدیل 97 تفاوت جزء(1) بند الف تبصره 12 ق.ب سال 97"
            _Get_View1(BarcodeRowId + 9).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Tadil_Hokm")), 0, DvHokm.Item(0).Item("Tadil_Hokm"))
            _Get_View1(BarcodeRowId + 9).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_Tadil_Hokm")), 0, DvHokm.Item(0).Item("Score_Tadil_Hokm"))

            _Get_View1(BarcodeRowId + 9).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Tadil")), 0, DvHokm.Item(0).Item("Tadil"))
            _Get_View1(BarcodeRowId + 9).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_Tadil")), 0, DvHokm.Item(0).Item("Score_Tadil"))

            _Get_View1(BarcodeRowId + 10).Item("SharhePardakht") = "تفاوت بند (ی) تبصره 12 ق.ب سال 98"
            _Get_View1(BarcodeRowId + 10).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("TafavotBandYe98_Hokm")), 0, DvHokm.Item(0).Item("TafavotBandYe98_Hokm"))
            _Get_View1(BarcodeRowId + 10).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_TafavotBandYe98_Hokm")), 0, DvHokm.Item(0).Item("Score_TafavotBandYe98_Hokm"))

            _Get_View1(BarcodeRowId + 10).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("TafavotBandYe98")), 0, DvHokm.Item(0).Item("TafavotBandYe98"))
            _Get_View1(BarcodeRowId + 10).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_TafavotBandYe98")), 0, DvHokm.Item(0).Item("Score_TafavotBandYe98"))

            _Get_View1(BarcodeRowId + 11).Item("SharhePardakht") = "فوق العاده رتبه بندی"
            _Get_View1(BarcodeRowId + 11).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeRotbeBandi_Hokm")), 0, DvHokm.Item(0).Item("FogholadeRotbeBandi_Hokm"))
            _Get_View1(BarcodeRowId + 11).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_RotbeBandi_Hokm")), 0, DvHokm.Item(0).Item("Score_RotbeBandi_Hokm"))
            _Get_View1(BarcodeRowId + 11).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeRotbeBandi")), 0, DvHokm.Item(0).Item("FogholadeRotbeBandi"))
            _Get_View1(BarcodeRowId + 11).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholadeRotbeBandi")), 0, DvHokm.Item(0).Item("Score_FogholadeRotbeBandi"))

            _Get_View1(BarcodeRowId + 12).Item("SharhePardakht") = "فوق العاده ویژه"
            _Get_View1(BarcodeRowId + 12).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Vige_Hokm")), 0, DvHokm.Item(0).Item("Vige_Hokm"))
            _Get_View1(BarcodeRowId + 12).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_Vige_Hokm")), 0, DvHokm.Item(0).Item("Score_Vige_Hokm"))
            _Get_View1(BarcodeRowId + 12).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Vige")), 0, DvHokm.Item(0).Item("Vige"))
            _Get_View1(BarcodeRowId + 12).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_Vige")), 0, DvHokm.Item(0).Item("Score_Vige"))

            _Get_View1(BarcodeRowId + 13).Item("SharhePardakht") = "ترمیم حقوق"
            _Get_View1(BarcodeRowId + 13).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Tarmim_Hokm")), 0, DvHokm.Item(0).Item("Tarmim_Hokm"))
            _Get_View1(BarcodeRowId + 13).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_Tarmim_Hokm")), 0, DvHokm.Item(0).Item("Score_Tarmim_Hokm"))
            _Get_View1(BarcodeRowId + 13).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Tarmim")), 0, DvHokm.Item(0).Item("Tarmim"))
            _Get_View1(BarcodeRowId + 13).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_Tarmim")), 0, DvHokm.Item(0).Item("Score_Tarmim"))


            _Get_View1(BarcodeRowId + 14).Item("SharhePardakht") = "فوق العاده تخصصی"
            _Get_View1(BarcodeRowId + 14).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeTakhassosi_Hokm")), 0, DvHokm.Item(0).Item("FogholadeTakhassosi_Hokm"))
            _Get_View1(BarcodeRowId + 14).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholadeTakhassosi_Hokm")), 0, DvHokm.Item(0).Item("Score_FogholadeTakhassosi_Hokm"))

            _Get_View1(BarcodeRowId + 14).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeTakhassosi")), 0, DvHokm.Item(0).Item("FogholadeTakhassosi"))
            _Get_View1(BarcodeRowId + 14).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholadeTakhassosi")), 0, DvHokm.Item(0).Item("Score_FogholadeTakhassosi"))

            _Get_View1(BarcodeRowId + 15).Item("SharhePardakht") = "فوق العاده مدرسه یاران"
            _Get_View1(BarcodeRowId + 15).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeMashaghelKhadamati_Hokm")), 0, DvHokm.Item(0).Item("FogholadeMashaghelKhadamati_Hokm"))
            _Get_View1(BarcodeRowId + 15).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholadeMashaghelKhadamati_Hokm")), 0, DvHokm.Item(0).Item("Score_FogholadeMashaghelKhadamati_Hokm"))

            _Get_View1(BarcodeRowId + 15).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeMashaghelKhadamati")), 0, DvHokm.Item(0).Item("FogholadeMashaghelKhadamati"))
            _Get_View1(BarcodeRowId + 15).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholadeMashaghelKhadamati")), 0, DvHokm.Item(0).Item("Score_FogholadeMashaghelKhadamati"))

            _Get_View1(BarcodeRowId + 16).Item("SharhePardakht") = "فوق العاده خاص"
            _Get_View1(BarcodeRowId + 16).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeKhas_Hokm")), 0, DvHokm.Item(0).Item("FogholadeKhas_Hokm"))
            _Get_View1(BarcodeRowId + 16).Item("Score_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholadeKhas_Hokm")), 0, DvHokm.Item(0).Item("Score_FogholadeKhas_Hokm"))
            _Get_View1(BarcodeRowId + 16).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("FogholadeKhas")), 0, DvHokm.Item(0).Item("FogholadeKhas"))
            _Get_View1(BarcodeRowId + 16).Item("Score_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("Score_FogholadeKhas")), 0, DvHokm.Item(0).Item("Score_FogholadeKhas"))


            ' Rows 17 to 19 carry only Fi values; their Score_Hokm and Score_OK cells are never
            ' written by this method.
            _Get_View1(BarcodeRowId + 17).Item("SharhePardakht") = "حداقل دریافتی"
            _Get_View1(BarcodeRowId + 17).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("HadeaghlDaryafti_Hokm")), 0, DvHokm.Item(0).Item("HadeaghlDaryafti_Hokm"))
            _Get_View1(BarcodeRowId + 17).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("HadeaghlDaryafti")), 0, DvHokm.Item(0).Item("HadeaghlDaryafti"))

            _Get_View1(BarcodeRowId + 18).Item("SharhePardakht") = "تفاوت با حداقل حقوق سال"
            _Get_View1(BarcodeRowId + 18).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("TafavotTatbigh_J_1_B_Alef_T_12_Hokm")), 0, DvHokm.Item(0).Item("TafavotTatbigh_J_1_B_Alef_T_12_Hokm"))
            _Get_View1(BarcodeRowId + 18).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("TafavotTatbigh_J_1_B_Alef_T_12")), 0, DvHokm.Item(0).Item("TafavotTatbigh_J_1_B_Alef_T_12"))

            ' Row 19 copies MSum_Hokm and MSum as stored in the source; this code does not add up
            ' the rows above it.
            _Get_View1(BarcodeRowId + 19).Item("SharhePardakht") = "مجموع"
            _Get_View1(BarcodeRowId + 19).Item("Fi_Hokm") = IIf(IsDBNull(DvHokm.Item(0).Item("MSum_Hokm")), 0, DvHokm.Item(0).Item("MSum_Hokm"))
            _Get_View1(BarcodeRowId + 19).Item("Fi_OK") = IIf(IsDBNull(DvHokm.Item(0).Item("MSum")), 0, DvHokm.Item(0).Item("MSum"))

        End If

        ' Replacing the filter reuses the same view: from here Count and Item(I) refer only to
        ' rows whose Show exceeds 1000, so the Show = 1 row is excluded from the loop.
        DvHokm.RowFilter = "Show > 1000 "
        For I As Integer = 0 To DvHokm.Count
            If Ghalb < 7 And I <> DvHokm.Count Then
                ' The + binds tighter than &, so with Ghalb = 0 the name is "DtStart_" & 1, giving
                ' DtStart_1, not a text concatenation of Ghalb and 1.
                _Get_View1(BarcodeRowId).Item("DtStart_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Dtstart")), 0, DvHokm.Item(I).Item("Dtstart"))
                _Get_View1(BarcodeRowId).Item("DtEnd_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("DtEnd")), 0, DvHokm.Item(I).Item("DtEnd"))
                _Get_View1(BarcodeRowId).Item("Per_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Per")), 0, DvHokm.Item(I).Item("Per"))
                _Get_View1(BarcodeRowId).Item("ID_TbHBedehiKosor") = IIf(IsDBNull(DvHokm.Item(I).Item("ID_TbH580")), 0, DvHokm.Item(I).Item("ID_TbH580"))
                _Get_View1(BarcodeRowId).Item("Id_TbHokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Id_TbHokm")), 0, DvHokm.Item(I).Item("Id_TbHokm"))

                _Get_View1(BarcodeRowId).Item("SharhePardakht") = "حق شغل / حقوق مبنا"
                ' Each slot repeats the per-row pattern of the first pass, but into columns named
                ' with the slot suffix, so seven source rows sit side by side across the same 20
                ' item rows.
                _Get_View1(BarcodeRowId).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Shoghl_Hokm")), 0, DvHokm.Item(I).Item("Shoghl_Hokm"))
                _Get_View1(BarcodeRowId).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_Shoghl_Hokm")), 0, DvHokm.Item(I).Item("Score_Shoghl_Hokm"))
                _Get_View1(BarcodeRowId).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Shoghl")), 0, DvHokm.Item(I).Item("Shoghl"))
                _Get_View1(BarcodeRowId).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_Shoghl")), 0, DvHokm.Item(I).Item("Score_Shoghl"))


                _Get_View1(BarcodeRowId + 1).Item("SharhePardakht") = "حق مدیریت / سرپرستی"
                _Get_View1(BarcodeRowId + 1).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeModiriat_Hokm")), 0, DvHokm.Item(I).Item("FogholadeModiriat_Hokm"))
                _Get_View1(BarcodeRowId + 1).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholadeModiriat_Hokm")), 0, DvHokm.Item(I).Item("Score_FogholadeModiriat_Hokm"))
                _Get_View1(BarcodeRowId + 1).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeModiriat")), 0, DvHokm.Item(I).Item("FogholadeModiriat"))
                _Get_View1(BarcodeRowId + 1).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholadeModiriat")), 0, DvHokm.Item(I).Item("Score_FogholadeModiriat"))

                _Get_View1(BarcodeRowId + 2).Item("SharhePardakht") = "حق شاغل / افزایش سنواتی"
                _Get_View1(BarcodeRowId + 2).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Shaghel_Hokm")), 0, DvHokm.Item(I).Item("Shaghel_Hokm"))
                _Get_View1(BarcodeRowId + 2).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_Shaghel_Hokm")), 0, DvHokm.Item(I).Item("Score_Shaghel_Hokm"))
                _Get_View1(BarcodeRowId + 2).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Shaghel")), 0, DvHokm.Item(I).Item("Shaghel"))
                _Get_View1(BarcodeRowId + 2).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_Shaghel")), 0, DvHokm.Item(I).Item("Score_Shaghel"))


                _Get_View1(BarcodeRowId + 3).Item("SharhePardakht") = "تفاوت تطبیق"
                _Get_View1(BarcodeRowId + 3).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("TafavotTatbigh_Hokm")), 0, DvHokm.Item(I).Item("TafavotTatbigh_Hokm"))
                _Get_View1(BarcodeRowId + 3).Item("Score_Hokm_" & Ghalb + 1) = 0
                _Get_View1(BarcodeRowId + 3).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("TafavotTatbigh")), 0, DvHokm.Item(I).Item("TafavotTatbigh"))
                _Get_View1(BarcodeRowId + 3).Item("Score_OK_" & Ghalb + 1) = 0

                _Get_View1(BarcodeRowId + 4).Item("SharhePardakht") = "فوق العاده ایثارگری"
                _Get_View1(BarcodeRowId + 4).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeIsarGari_Hokm")), 0, DvHokm.Item(I).Item("FogholadeIsarGari_Hokm"))
                _Get_View1(BarcodeRowId + 4).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholadeIsarGari_Hokm")), 0, DvHokm.Item(I).Item("Score_FogholadeIsarGari_Hokm"))
                _Get_View1(BarcodeRowId + 4).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeIsarGari")), 0, DvHokm.Item(I).Item("FogholadeIsarGari"))
                _Get_View1(BarcodeRowId + 4).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholadeIsarGari")), 0, DvHokm.Item(I).Item("Score_FogholadeIsarGari"))

                _Get_View1(BarcodeRowId + 5).Item("SharhePardakht") = "خدمت در مناطق جنگی / جذب"
                _Get_View1(BarcodeRowId + 5).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("KhGang_Hokm")), 0, DvHokm.Item(I).Item("KhGang_Hokm"))
                _Get_View1(BarcodeRowId + 5).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_KhGang_Hokm")), 0, DvHokm.Item(I).Item("Score_KhGang_Hokm"))
                _Get_View1(BarcodeRowId + 5).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("KhGang")), 0, DvHokm.Item(I).Item("KhGang"))
                _Get_View1(BarcodeRowId + 5).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_KhGang")), 0, DvHokm.Item(I).Item("Score_KhGang"))


                _Get_View1(BarcodeRowId + 6).Item("SharhePardakht") = "نشان دولتی / برجستگی"
                _Get_View1(BarcodeRowId + 6).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholAdeNeshanhaiDolai_Hokm")), 0, DvHokm.Item(I).Item("FogholAdeNeshanhaiDolai_Hokm"))
                _Get_View1(BarcodeRowId + 6).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholAdeNeshanhaiDolai_Hokm")), 0, DvHokm.Item(I).Item("Score_FogholAdeNeshanhaiDolai_Hokm"))
                _Get_View1(BarcodeRowId + 6).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholAdeNeshanhaiDolai")), 0, DvHokm.Item(I).Item("FogholAdeNeshanhaiDolai"))
                _Get_View1(BarcodeRowId + 6).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholAdeNeshanhaiDolai")), 0, DvHokm.Item(I).Item("Score_FogholAdeNeshanhaiDolai"))


                _Get_View1(BarcodeRowId + 7).Item("SharhePardakht") = "فوق العاده شغل"
                _Get_View1(BarcodeRowId + 7).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeShoghl_Hokm")), 0, DvHokm.Item(I).Item("FogholadeShoghl_Hokm"))
                _Get_View1(BarcodeRowId + 7).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholadeShoghl_Hokm")), 0, DvHokm.Item(I).Item("Score_FogholadeShoghl_Hokm"))
                _Get_View1(BarcodeRowId + 7).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeShoghl")), 0, DvHokm.Item(I).Item("FogholadeShoghl"))
                _Get_View1(BarcodeRowId + 7).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholadeShoghl")), 0, DvHokm.Item(I).Item("Score_FogholadeShoghl"))


                _Get_View1(BarcodeRowId + 8).Item("SharhePardakht") = "فوق العاده سختی کار"
                _Get_View1(BarcodeRowId + 8).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeSakhtiKar_Hokm")), 0, DvHokm.Item(I).Item("FogholadeSakhtiKar_Hokm"))
                _Get_View1(BarcodeRowId + 8).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholadeSakhtiKar_Hokm")), 0, DvHokm.Item(I).Item("Score_FogholadeSakhtiKar_Hokm"))
                _Get_View1(BarcodeRowId + 8).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeSakhtiKar")), 0, DvHokm.Item(I).Item("FogholadeSakhtiKar"))
                _Get_View1(BarcodeRowId + 8).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholadeSakhtiKar")), 0, DvHokm.Item(I).Item("Score_FogholadeSakhtiKar"))

                _Get_View1(BarcodeRowId + 9).Item("SharhePardakht") = "تفاوت تعدیل 97 تفاوت جزء(1) بند الف تبصره 12 ق.ب سال 97"
                _Get_View1(BarcodeRowId + 9).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Tadil_Hokm")), 0, DvHokm.Item(I).Item("Tadil_Hokm"))
                _Get_View1(BarcodeRowId + 9).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_Tadil_Hokm")), 0, DvHokm.Item(I).Item("Score_Tadil_Hokm"))

                _Get_View1(BarcodeRowId + 9).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Tadil")), 0, DvHokm.Item(I).Item("Tadil"))
                _Get_View1(BarcodeRowId + 9).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_Tadil")), 0, DvHokm.Item(I).Item("Score_Tadil"))

                _Get_View1(BarcodeRowId + 10).Item("SharhePardakht") = "تفاوت بند (ی) تبصره 12 ق.ب سال 98"
                _Get_View1(BarcodeRowId + 10).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("TafavotBandYe98_Hokm")), 0, DvHokm.Item(I).Item("TafavotBandYe98_Hokm"))
                _Get_View1(BarcodeRowId + 10).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_TafavotBandYe98_Hokm")), 0, DvHokm.Item(I).Item("Score_TafavotBandYe98_Hokm"))

                _Get_View1(BarcodeRowId + 10).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("TafavotBandYe98")), 0, DvHokm.Item(I).Item("TafavotBandYe98"))
                _Get_View1(BarcodeRowId + 10).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_TafavotBandYe98")), 0, DvHokm.Item(I).Item("Score_TafavotBandYe98"))

                _Get_View1(BarcodeRowId + 11).Item("SharhePardakht") = "فوق العاده رتبه بندی"
                _Get_View1(BarcodeRowId + 11).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeRotbeBandi_Hokm")), 0, DvHokm.Item(I).Item("FogholadeRotbeBandi_Hokm"))
                _Get_View1(BarcodeRowId + 11).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_RotbeBandi_Hokm")), 0, DvHokm.Item(I).Item("Score_RotbeBandi_Hokm"))
                _Get_View1(BarcodeRowId + 11).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeRotbeBandi")), 0, DvHokm.Item(I).Item("FogholadeRotbeBandi"))
                _Get_View1(BarcodeRowId + 11).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholadeRotbeBandi")), 0, DvHokm.Item(I).Item("Score_FogholadeRotbeBandi"))

                _Get_View1(BarcodeRowId + 12).Item("SharhePardakht") = "فوق العاده ویژه"
                _Get_View1(BarcodeRowId + 12).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Vige_Hokm")), 0, DvHokm.Item(I).Item("Vige_Hokm"))
                _Get_View1(BarcodeRowId + 12).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_Vige_Hokm")), 0, DvHokm.Item(I).Item("Score_Vige_Hokm"))
                _Get_View1(BarcodeRowId + 12).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Vige")), 0, DvHokm.Item(I).Item("Vige"))
                _Get_View1(BarcodeRowId + 12).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_Vige")), 0, DvHokm.Item(I).Item("Score_Vige"))

                _Get_View1(BarcodeRowId + 13).Item("SharhePardakht") = "ترمیم حقوق"
                _Get_View1(BarcodeRowId + 13).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Tarmim_Hokm")), 0, DvHokm.Item(I).Item("Tarmim_Hokm"))
                _Get_View1(BarcodeRowId + 13).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_Tarmim_Hokm")), 0, DvHokm.Item(I).Item("Score_Tarmim_Hokm"))
                _Get_View1(BarcodeRowId + 13).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Tarmim")), 0, DvHokm.Item(I).Item("Tarmim"))
                _Get_View1(BarcodeRowId + 13).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_Tarmim")), 0, DvHokm.Item(I).Item("Score_Tarmim"))


                _Get_View1(BarcodeRowId + 14).Item("SharhePardakht") = "فوق العاده تخصصی"
                _Get_View1(BarcodeRowId + 14).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeTakhassosi_Hokm")), 0, DvHokm.Item(I).Item("FogholadeTakhassosi_Hokm"))
                _Get_View1(BarcodeRowId + 14).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholadeTakhassosi_Hokm")), 0, DvHokm.Item(I).Item("Score_FogholadeTakhassosi_Hokm"))
                _Get_View1(BarcodeRowId + 14).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeTakhassosi")), 0, DvHokm.Item(I).Item("FogholadeTakhassosi"))
                _Get_View1(BarcodeRowId + 14).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholadeTakhassosi")), 0, DvHokm.Item(I).Item("Score_FogholadeTakhassosi"))

                _Get_View1(BarcodeRowId + 15).Item("SharhePardakht") = "فوق العاده مدرسه یاران"
                _Get_View1(BarcodeRowId + 15).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeMashaghelKhadamati_Hokm")), 0, DvHokm.Item(I).Item("FogholadeMashaghelKhadamati_Hokm"))
                _Get_View1(BarcodeRowId + 15).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholadeMashaghelKhadamati_Hokm")), 0, DvHokm.Item(I).Item("Score_FogholadeMashaghelKhadamati_Hokm"))
                _Get_View1(BarcodeRowId + 15).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeMashaghelKhadamati")), 0, DvHokm.Item(I).Item("FogholadeMashaghelKhadamati"))
                _Get_View1(BarcodeRowId + 15).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholadeMashaghelKhadamati")), 0, DvHokm.Item(I).Item("Score_FogholadeMashaghelKhadamati"))

                _Get_View1(BarcodeRowId + 16).Item("SharhePardakht") = "فوق العاده خاص"
                _Get_View1(BarcodeRowId + 16).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeKhas_Hokm")), 0, DvHokm.Item(I).Item("FogholadeKhas_Hokm"))
                _Get_View1(BarcodeRowId + 16).Item("Score_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholadeKhas_Hokm")), 0, DvHokm.Item(I).Item("Score_FogholadeKhas_Hokm"))
                _Get_View1(BarcodeRowId + 16).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("FogholadeKhas")), 0, DvHokm.Item(I).Item("FogholadeKhas"))
                _Get_View1(BarcodeRowId + 16).Item("Score_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("Score_FogholadeKhas")), 0, DvHokm.Item(I).Item("Score_FogholadeKhas"))

                ' As in the first pass, rows 17 to 19 get only Fi values per slot and no suffixed
                ' scores.
                _Get_View1(BarcodeRowId + 17).Item("SharhePardakht") = "حداقل دریافتی"
                _Get_View1(BarcodeRowId + 17).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("HadeaghlDaryafti_Hokm")), 0, DvHokm.Item(I).Item("HadeaghlDaryafti_Hokm"))
                _Get_View1(BarcodeRowId + 17).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("HadeaghlDaryafti")), 0, DvHokm.Item(I).Item("HadeaghlDaryafti"))

                _Get_View1(BarcodeRowId + 18).Item("SharhePardakht") = "تفاوت با حداقل حقوق سال"
                _Get_View1(BarcodeRowId + 18).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("TafavotTatbigh_J_1_B_Alef_T_12_Hokm")), 0, DvHokm.Item(I).Item("TafavotTatbigh_J_1_B_Alef_T_12_Hokm"))
                _Get_View1(BarcodeRowId + 18).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("TafavotTatbigh_J_1_B_Alef_T_12")), 0, DvHokm.Item(I).Item("TafavotTatbigh_J_1_B_Alef_T_12"))


                ' The last item row of the block, holding the stored MSum_Hokm and MSum values for
                ' this slot.
                _Get_View1(BarcodeRowId + 19).Item("SharhePardakht") = "مجموع"
                _Get_View1(BarcodeRowId + 19).Item("Fi_Hokm_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("MSum_Hokm")), 0, DvHokm.Item(I).Item("MSum_Hokm"))
                _Get_View1(BarcodeRowId + 19).Item("Fi_OK_" & Ghalb + 1) = IIf(IsDBNull(DvHokm.Item(I).Item("MSum")), 0, DvHokm.Item(I).Item("MSum"))

                ' After the seventh row of a block Ghalb reaches 7, so the next real row falls
                ' through to the ElseIf and opens a new block instead of writing a _8 column.
                Ghalb += 1
            ElseIf I <> DvHokm.Count Then
                ' Exactly 20 rows are appended, one per item row of the layout. NewRow gives each
                ' one the table's schema and column defaults, so the new rows hold no values until
                ' the loop writes them.
                For R As Integer = 1 To 20
                    _Get_View1.Rows.Add(_Get_View1.NewRow)
                Next
                ' Moves the base to the first appended row. This matches the rows just added only
                ' if the view held exactly BarcodeRowId + 20 rows before the append, which holds
                ' when it started with 20.
                BarcodeRowId = BarcodeRowId + 20
                ' The new block starts filling at slot _1 again.
                Ghalb = 0
                ' Offsets the For loop's increment, so the source row that found the block full is
                ' placed in slot _1 of the new block on the next pass instead of being skipped.
                ' Without it, one row in every eight would be lost.
                I -= 1
            End If
        Next
        ' The result holds 20 rows per block used. For example, 15 Show > 1000 rows fill blocks of
        ' 7, 7 and 1, giving 60 rows. With no Show > 1000 rows and no single Show = 1 row, the
        ' view is returned exactly as constructed.
        Return _Get_View1
    End Function


End Class
