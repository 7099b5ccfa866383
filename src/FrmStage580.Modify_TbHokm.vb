' Saves one Form580 Hokm record and returns its database id, choosing between two storage layouts
' through the shared _InputDataTwo setting. In the CodePardakht layout it fills a
' ClsTbHeaderHokm580Data.InfoTable with a summed MSum and the record's attributes, inserts or
' updates it, and then deletes and re-creates one detail row per CodePardakht under that header
' id, either row by row or in DataTable batches depending on _Current_DataBase. In the other
' layout it copies everything into a new ClsHokm.InfoTable carrying two sums, MSum and MSum_Hokm,
' and inserts or updates it through ClsHokmAccess. Both sums read shared _Form580_ switches and
' date thresholds that are compared against the start date as a yyyymmdd number, so those settings
' must already be loaded before the call.
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

#Region "Hokm Functions"

    ''' <summary>
    ''' Shared entry point that persists the values in infoClsHokm and returns the id of the saved
    ''' row. On the CodePardakht path that is the header id, or -1 when the header insert or update
    ''' fails. On the other path it is the id from ClsHokmAccess._Insert, or the existing
    ''' _Id_TbHokm, or -1 when the update fails. _Var_Nserial_Prs becomes ID_TbPrs on every detail
    ''' row. _Var_Load_From_Personli defaults to 1, and only a caller that passes 0 changes the
    ''' stored _Load_From_Personli flag. infoClsHokm must hold a non-empty _DtStart in yyyy?mm?dd
    ''' form, because several steps cut it by fixed positions.
    ''' </summary>
    Public Shared Function _Modify_TbHokm(infoClsHokm As ClsHokm.InfoTable,
                                          _Var_DtEjra_Global As String,
                                          _Var_Nserial_Main As Long,
                                          _Var_Nserial_Prs As Long,
                                          _Var_ClsHokm As ClsHokm,
                                          Optional _Var_Load_From_Personli As Integer = 1) As Long
        ' Every step in both layouts runs inside this Try. A failed Substring or CDbl on a short
        ' or non-numeric _DtStart, a database exception, or a failed conversion of a DataRow value
        ' all land in the Catch at the end. The Catch shows the message and has no Return, so in
        ' that case the function reaches End Function and returns the Long default of 0, a value
        ' that differs from both a real id and -1.
        Try
            ' _InputDataTwo is read from shared state and decides the whole storage model.
            ' _ByCodepardakht writes a header row plus one detail row per payment code. Any other
            ' value writes a single wide ClsHokm row that carries every component and its _Hokm
            ' counterpart as columns. Nothing later in the method switches between the two paths,
            ' so one call touches only one set of tables.
            If _InputDataTwo = InputDataTwo._ByCodepardakht Then
                ' Ok starts as False. It becomes True only when the header insert returns an id
                ' other than -1, or when the header update reports success. It gates both the
                ' detail rewrite and the return value, so detail rows are never written under a
                ' header that failed to save.
                Dim Ok As Boolean
                '-------------------------------
                'Update Header Hokm
                '-------------------------------
                Dim _Var_InfoClsTbHeaderHokm580 As New ClsTbHeaderHokm580Data.InfoTable
                ' _Type_For_Form_TbHeaderHokm580 takes the form type from the input before any sum
                ' is built. The else layout copies the same field into _Type_For_Form_Hokm.
                _Var_InfoClsTbHeaderHokm580._Type_For_Form_TbHeaderHokm580 = infoClsHokm._Type_For_Form_Hokm
                ' The header total starts from the CLng of _FogholadeSakhtiKar. CLng rounds to the
                ' nearest whole number, and an exact half goes to the even neighbour, so 2.5
                ' becomes 2 and 3.5 becomes 4. Later additions accumulate onto this Long.
                _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 = CLng(infoClsHokm._FogholadeSakhtiKar)
                _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += infoClsHokm._FogholadeShoghl
                _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += infoClsHokm._FogholAdeNeshanhaiDolai
                _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += infoClsHokm._FogholadeIsargari
                _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += infoClsHokm._KhGang
                _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += infoClsHokm._MabeoTefavoteT2BandZM87Isaragran
                _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += infoClsHokm._FogholadeModiriat
                _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += infoClsHokm._Shaghel
                _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += infoClsHokm._Shoghl
                _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += infoClsHokm._Vige
                _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += infoClsHokm._Tadil
                _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += infoClsHokm._TafavotBandYe98
                _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += infoClsHokm._HadeaghlDaryafti
                ' The switch is a deletion flag, so the term is added when the flag is False. With
                ' _Form580_FogholadeIsargari51_Delete = True, the Isargari51 amount stays out of
                ' MSum, but the FogholadeIsargariMade51 detail row is still written further down
                ' with its value.
                If _Form580_FogholadeIsargari51_Delete = False Then
                    _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += infoClsHokm._FogholadeIsargari51
                End If
                ' RotbeBandi counts toward MSum only while _Form580_RotbeBandi_Show is True. Its
                ' FogholadeRotbeBandi detail row is written either way, so the detail rows can
                ' carry an amount that the header total left out.
                If _Form580_RotbeBandi_Show = True Then
                    _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += CLng(infoClsHokm._RotbeBandi)
                End If
                ' TafavotTatbigh enters MSum with no switch, after its own CLng rounding.
                _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += CLng(infoClsHokm._TafavotTatbigh)
                ' When the switch is on, the 1403, 1402 and 1401 J_1_B_Alef_T_12 amounts are added
                ' together first and then passed through one CLng, so any rounding happens once on
                ' their total and not on each term. The 1400 and 1399 amounts of the same family
                ' never join MSum here, although detail rows are written for them.
                If _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show = True Then
                    _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += CLng(infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1403 + infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1402 + infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1401)
                End If
                ' The start date is turned into a yyyymmdd number by cutting fixed positions:
                ' characters 0 to 3 are the year, 5 to 6 the month, and 8 to 9 the day. For
                ' "1402/07/15" that gives 1402*10000 + 7*100 + 15 = 14020715. Tarmim is added only
                ' when the switch is on and this number is at least _Form580_Tarmim_From_Date, so
                ' the threshold must use the same yyyymmdd scale. A _DtStart shorter than 10
                ' characters throws, and the Catch handles it.
                If _Form580_Tarmim = True AndAlso
                   (CDbl(infoClsHokm._DtStart.Substring(0, 4)) * 10000) + (CDbl(infoClsHokm._DtStart.Substring(5, 2)) * 100) + CDbl(infoClsHokm._DtStart.Substring(8, 2)) _
                   >= _Form580_Tarmim_From_Date Then
                    _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += CLng(infoClsHokm._Tarmim)
                End If

                ' The same yyyymmdd value is recomputed from _DtStart for each gated component.
                ' Takhassosi is included when its show switch is on and the start date is on or
                ' after _Form580_FogholadeTakhassosi_From_Date. A start of 14020715 against a
                ' threshold of 14030101 leaves it out, and the same start against 14020101
                ' includes it.
                If _Form580_FogholadeTakhassosi_Show = True AndAlso
                   (CDbl(infoClsHokm._DtStart.Substring(0, 4)) * 10000) + (CDbl(infoClsHokm._DtStart.Substring(5, 2)) * 100) + CDbl(infoClsHokm._DtStart.Substring(8, 2)) _
                   >= _Form580_FogholadeTakhassosi_From_Date Then
                    _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += CLng(infoClsHokm._FogholadeTakhassosi)
                End If

                ' Khas follows the same rule with its own switch and threshold. Because AndAlso
                ' stops at a False switch, the date is not parsed for this term when the switch is
                ' off.
                If _Form580_FogholadeKhas_Show = True AndAlso
                    (CDbl(infoClsHokm._DtStart.Substring(0, 4)) * 10000) + (CDbl(infoClsHokm._DtStart.Substring(5, 2)) * 100) + CDbl(infoClsHokm._DtStart.Substring(8, 2)) _
                    >= _Form580_FogholadeKhas_From_Date Then
                    _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += CLng(infoClsHokm._FogholadeKhas)
                End If

                ' MashaghelKhadamati is gated by its own switch and its own from-date. The
                ' inclusion test is >=, so a start date equal to the threshold counts.
                If _Form580_FogholadeMashaghelKhadamati_Show = True AndAlso
                    (CDbl(infoClsHokm._DtStart.Substring(0, 4)) * 10000) + (CDbl(infoClsHokm._DtStart.Substring(5, 2)) * 100) + CDbl(infoClsHokm._DtStart.Substring(8, 2)) _
                    >= _Form580_FogholadeMashaghelKhadamati_From_Date Then
                    _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += CLng(infoClsHokm._FogholadeMashaghelKhadamati)
                End If
                ' The switch and threshold are spelled _FogholadeHemayatGhazaei, while the amount
                ' added is _FogholadeHemayatGhazai. The rule is the same as the other dated
                ' components: it is included only when the switch is on and the start date has
                ' reached the threshold.
                If _Form580_FogholadeHemayatGhazaei_Show = True AndAlso
                   (CDbl(infoClsHokm._DtStart.Substring(0, 4)) * 10000) + (CDbl(infoClsHokm._DtStart.Substring(5, 2)) * 100) + CDbl(infoClsHokm._DtStart.Substring(8, 2)) _
                   >= _Form580_FogholadeHemayatGhazaei_From_Date Then
                    _Var_InfoClsTbHeaderHokm580._MSum_TbHeaderHokm580 += CLng(infoClsHokm._FogholadeHemayatGhazai)
                End If

                ' The total is complete at this point and is flagged as updated. Adding a new
                ' component to the header total means inserting it above this line and choosing
                ' the same kind of switch or date gate used for its neighbours.
                _Var_InfoClsTbHeaderHokm580._Update_MSum_TbHeaderHokm580 = _Updated._Yes
                ' From here the header receives the Hokm's descriptive values unchanged:
                ' percentage, score, child count, course, dates, grade and rank fields. Score and
                ' DarsadZarib are passed through CLng, and the rest are assigned as they are.
                _Var_InfoClsTbHeaderHokm580._Per_TbHeaderHokm580 = infoClsHokm._Per
                _Var_InfoClsTbHeaderHokm580._Score_TbHeaderHokm580 = CLng(infoClsHokm._Score)
                _Var_InfoClsTbHeaderHokm580._ChildNo_TbHeaderHokm580 = infoClsHokm._ChildNo
                _Var_InfoClsTbHeaderHokm580._Course_TbHeaderHokm580 = infoClsHokm._Course
                _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580 = infoClsHokm._DtStart
                _Var_InfoClsTbHeaderHokm580._DtEnd_TbHeaderHokm580 = infoClsHokm._DtEnd
                _Var_InfoClsTbHeaderHokm580._GradeRotbe_TbHeaderHokm580 = infoClsHokm._GradeRotbe
                _Var_InfoClsTbHeaderHokm580._ID_TbH580 = infoClsHokm._ID_TbH580
                _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580 = infoClsHokm._Id_TbHokm
                _Var_InfoClsTbHeaderHokm580._ID_TbHeaderHokm580_Transfer = infoClsHokm._ID_TbHokm_Transfer
                ' The person, region and user ids on the header come from infoClsHokm. Detail rows
                ' instead take their ID_TbPrs from the _Var_Nserial_Prs parameter, so the two can
                ' differ if the caller passes mismatched values.
                _Var_InfoClsTbHeaderHokm580._Id_TbPrs = infoClsHokm._Id_TbPrs
                _Var_InfoClsTbHeaderHokm580._ID_TbRegion_TbHeaderHokm580 = infoClsHokm._ID_TbRegion
                _Var_InfoClsTbHeaderHokm580._ID_TbUser = infoClsHokm._ID_TbUser
                _Var_InfoClsTbHeaderHokm580._Post_TbHeaderHokm580 = infoClsHokm._Post
                _Var_InfoClsTbHeaderHokm580._ID_TbPost = infoClsHokm._ID_TbPost
                _Var_InfoClsTbHeaderHokm580._CodePost_Calrorio_TbHeaderHokm580 = infoClsHokm._CodePost_Calrorio
                _Var_InfoClsTbHeaderHokm580._RotbeHerfei_TbHeaderHokm580 = infoClsHokm._RotbeHerfei
                _Var_InfoClsTbHeaderHokm580._RotbeShoghli_TbHeaderHokm580 = infoClsHokm._Rotbe
                _Var_InfoClsTbHeaderHokm580._PerfectTalent_TbHeaderHokm580 = infoClsHokm._PerfectTalent
                _Var_InfoClsTbHeaderHokm580._Rank_TbHeaderHokm580 = infoClsHokm._Rank
                _Var_InfoClsTbHeaderHokm580._Sal_TbHeaderHokm580 = infoClsHokm._Sal
                _Var_InfoClsTbHeaderHokm580._Raste_TbHeaderHokm580 = infoClsHokm._Raste
                _Var_InfoClsTbHeaderHokm580._Tabaghe_TbHeaderHokm580 = infoClsHokm._Tabaghe
                _Var_InfoClsTbHeaderHokm580._Type_TbHeaderHokm580 = infoClsHokm._Type
                _Var_InfoClsTbHeaderHokm580._TypeEstekhdam_TbHeaderHokm580 = infoClsHokm._TypeEstekhdam_Hokm
                _Var_InfoClsTbHeaderHokm580._TypeIsar_TbHeaderHokm580 = infoClsHokm._TypeIsar_Hokm
                _Var_InfoClsTbHeaderHokm580._Post_Maghamat_TbHeaderHokm580 = infoClsHokm._Post_Maghamat
                _Var_InfoClsTbHeaderHokm580._Last_TafavotBandYe98_Hokm_TbHeaderHokm580 = infoClsHokm._Last_TafavotBandYe98_Hokm
                _Var_InfoClsTbHeaderHokm580._Last_Tadil_Hokm_TbHeaderHokm580 = infoClsHokm._Last_Tadil_Hokm
                _Var_InfoClsTbHeaderHokm580._Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 = infoClsHokm._Max_Score_TafavotBandYe98_Hokm
                _Var_InfoClsTbHeaderHokm580._Max_Score_Tadil_Hokm_TbHeaderHokm580 = infoClsHokm._Max_Score_Tadil_Hokm
                _Var_InfoClsTbHeaderHokm580._Max_Score_TafavotBandYe98_TbHeaderHokm580 = infoClsHokm._Max_Score_TafavotBandYe98
                _Var_InfoClsTbHeaderHokm580._Max_Score_Tadil_TbHeaderHokm580 = infoClsHokm._Max_Score_Tadil
                _Var_InfoClsTbHeaderHokm580._Update_Last_TafavotBandYe98_Hokm_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Last_Tadil_Hokm_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Max_Score_Tadil_Hokm_TbHeaderHokm580 = _Updated._Yes
                ' The current Form580 calculator option settings are produced by
                ' FrmMain._Write_Parameter_Calculate and stored with the header. Each save records
                ' the options that were in force when the total was computed.
                _Var_InfoClsTbHeaderHokm580._Calculated_Parameter_TbHeaderHokm580 = FrmMain._Write_Parameter_Calculate("", ClsParameter._Selection._Form580_Options_Calculator)
                _Var_InfoClsTbHeaderHokm580._Show_None_Calc_TbHeaderHokm580 = infoClsHokm._Show_None_Calc
                ' DarsadZarib is rounded with CLng before it is stored, so 12.5 is stored as 12
                ' and 13.5 as 14.
                _Var_InfoClsTbHeaderHokm580._DarsadZarib_TbHeaderHokm580 = CLng(infoClsHokm._DarsadZarib)
                ' The _Hokm-suffixed attributes sit beside the computed ones so the header keeps
                ' both sets of classification values.
                _Var_InfoClsTbHeaderHokm580._Raste_Hokm_TbHeaderHokm580 = infoClsHokm._Raste_Hokm
                _Var_InfoClsTbHeaderHokm580._Tabaghe_Hokm_TbHeaderHokm580 = infoClsHokm._Tabaghe_Hokm
                _Var_InfoClsTbHeaderHokm580._RotbeShoghli_Hokm_TbHeaderHokm580 = infoClsHokm._Rotbe_Hokm
                _Var_InfoClsTbHeaderHokm580._PerfectTalent_Hokm_TbHeaderHokm580 = infoClsHokm._PerfectTalent_Hokm
                _Var_InfoClsTbHeaderHokm580._Rank_Hokm_TbHeaderHokm580 = infoClsHokm._Rank_Hokm
                _Var_InfoClsTbHeaderHokm580._RotbeHerfei_Hokm_TbHeaderHokm580 = infoClsHokm._RotbeHerfei_Hokm
                _Var_InfoClsTbHeaderHokm580._Post_Maghamat_Hokm_TbHeaderHokm580 = infoClsHokm._Post_Maghamat
                _Var_InfoClsTbHeaderHokm580._Course_Hokm_TbHeaderHokm580 = infoClsHokm._Course_Hokm
                _Var_InfoClsTbHeaderHokm580._Raste_Hokm_TbHeaderHokm580 = infoClsHokm._Raste_Hokm
                _Var_InfoClsTbHeaderHokm580._Update_Tabaghe_Hokm_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_RotbeShoghli_Hokm_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_PerfectTalent_Hokm_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Rank_Hokm_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_RotbeHerfei_Hokm_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_GradeRotbe_Hokm_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_DarsadZarib_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Course_Hokm_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Raste_Hokm_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Load_From_Personli_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_ChildNo_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_DtEnd_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_DtStart_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_GradeRotbe_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Post_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Raste_Hokm_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_RotbeHerfei_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_RotbeShoghli_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_PerfectTalent_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Rank_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Sal_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Score_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Show_None_Calc_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Raste_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Tabaghe_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_Type_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_TypeEstekhdam_TbHeaderHokm580 = _Updated._Yes
                _Var_InfoClsTbHeaderHokm580._Update_TypeIsar_TbHeaderHokm580 = _Updated._Yes
                ' The optional parameter defaults to 1. A caller passing 0 sets the stored
                ' _Load_From_Personli_TbHeaderHokm580 to 1. Any other value leaves the field at
                ' the new InfoTable's default.
                If _Var_Load_From_Personli = 0 Then
                    _Var_InfoClsTbHeaderHokm580._Load_From_Personli_TbHeaderHokm580 = 1
                End If

                ' The header id decides between insert and update. Insert gives the header a new
                ' id, and update keeps the id passed in.
                If infoClsHokm._Id_TbHokm = 0 Then
                    ' The id returned by _Insert is written back into the header object right
                    ' away, because every detail row below copies _Id_TbHeaderHokm580 as its
                    ' foreign key.
                    _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580 = New ClsTbHeaderHokm580Access()._Insert(_Var_InfoClsTbHeaderHokm580, _TypeDataBase.None, "")
                    ' The insert reports failure by returning -1, so any other value is taken as
                    ' success. If -1 comes back, Ok stays False, no detail rows are written, and
                    ' the function returns -1.
                    Ok = If(_Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580 <> -1, True, False)
                Else
                    ' _Update returns a Boolean, and the header id passed in stays as it is for
                    ' the detail rows and the return value.
                    Ok = New ClsTbHeaderHokm580Access()._Update(_Var_InfoClsTbHeaderHokm580, _TypeDataBase.None, "")
                End If

                '-------------------------------
                'delete & Insert All Detail
                '-------------------------------
                If Ok Then
                    ' All existing detail rows of this header are removed before the new set is
                    ' written. Without this step, saving the same header twice would leave two
                    ' rows for each CodePardakht. For a newly inserted header the delete finds
                    ' nothing, and the insert sequence runs the same way.
                    Call New ClsTbDetailHokm580Access()._Delete_ID_TbHeaderHokm580(_Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580)

                    ' This InfoTable is reused as the carrier for one detail row at a time. It is
                    ' replaced with a new instance after each insert, so no field from the
                    ' previous payment code carries over into the next row.
                    Dim _Var_InfoClsTbDetailHokm580 As New ClsTbDetailHokm580Data.InfoTable
                    ' Network and Local_SqlExperss databases receive one _Insert call per payment
                    ' code. Every other database type goes to the Else branch, which fills a
                    ' DataTable and sends its rows through _Insert_By_Table in three batches. Both
                    ' branches write the same 34 payment codes, so a new code has to be added in
                    ' both places.
                    If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                        ' Each detail row pairs two value sets for one CodePardakht. Fi_Form580
                        ' and Score_Form580 come from the computed fields, and Fi_Hokm and
                        ' Score_Hokm come from the matching _Hokm fields. Fi values pass through
                        ' CLng here, except where a line assigns them directly.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.HaghShoghl
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._Shoghl)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_Shoghl
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._Shoghl_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_Shoghl_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        ' Sal is the first four characters of the header start date converted to
                        ' Long. For "1402/07/15" it is 1402. The same expression repeats for every
                        ' row, so all 34 detail rows of one header share one year.
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        ' ID_TbPrs comes from the _Var_Nserial_Prs argument, not from
                        ' infoClsHokm._Id_TbPrs, which only goes onto the header.
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        ' All four value fields of the detail row are flagged as updated, so a
                        ' zero amount is written as well as a non-zero one.
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        ' The row is inserted before the carrier is replaced, and each insert is a
                        ' separate call with the header id already fixed.
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        ' A fresh carrier is created for the next payment code, so the HaghShaghel
                        ' row starts from defaults.
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The Shaghel row follows the same pattern: the computed amount and score
                        ' beside the _Hokm amount and score.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.HaghShaghel
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._Shaghel)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_Shaghel
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._Shaghel_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_Shaghel_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The FogholadeShoghl amount is written here whatever switches applied to
                        ' the header. This holds for every detail row: the Form580 switches and
                        ' date gates affect only the header total, never which rows exist.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.FogholadeShoghl
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._FogholadeShoghl)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_FogholadeShoghl
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._FogholadeShoghl_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_FogholadeShoghl_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' TafavotTatbigh has no score, so both score columns are fixed at 0. Both
                        ' amounts are assigned without CLng.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.TafavotTatbigh
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = infoClsHokm._TafavotTatbigh
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = 0
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = infoClsHokm._TafavotTatbigh_Hokm
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = 0
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The Modiriat row carries the computed and _Hokm amounts and scores. The
                        ' BandZ Modiriat values are not written to detail rows; the else layout
                        ' copies them as separate columns.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.FogholAdeModiriat
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._FogholadeModiriat)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_FogholadeModiriat
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._FogholadeModiriat_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_FogholadeModiriat_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The Isargari row copies both scores along with the two CLng-rounded
                        ' amounts.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.FogholAdeIsargari
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._FogholadeIsargari)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_FogholadeIsargari
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._FogholadeIsargari_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_FogholadeIsargari_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.FogholadeSakhtiKar
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._FogholadeSakhtiKar)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_FogholadeSakhtiKar
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._FogholadeSakhtiKar_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_FogholadeSakhtiKar_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The CodePardakht is FogholAdeVizheh, and its values come from the _Vige
                        ' fields.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.FogholAdeVizheh
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._Vige)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_Vige
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._Vige_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_Vige_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The Tadil row assigns Fi_Hokm directly from _Tadil_Hokm, while
                        ' Fi_Form580 is rounded through CLng.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.Tadil
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._Tadil)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_Tadil
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = infoClsHokm._Tadil_Hokm
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_Tadil_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The TafavotBandYe98 row assigns both amounts directly, with no CLng, and
                        ' copies both scores.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.TafavotBandYe98
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = infoClsHokm._TafavotBandYe98
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_TafavotBandYe98
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = infoClsHokm._TafavotBandYe98_Hokm
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_TafavotBandYe98_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The CodePardakht is KhadamatDarManateghJangZadeh, and its values come
                        ' from the _KhGang fields.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.KhadamatDarManateghJangZadeh
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._KhGang)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_KhGang
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._KhGang_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_KhGang_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' HadeaghlDaryafti has zero scores. Its computed amount goes in as is, and
                        ' its _Hokm amount is rounded.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.HadeaghlDaryafti
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = infoClsHokm._HadeaghlDaryafti
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = 0
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._HadeaghlDaryafti_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = 0
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' NeshanhaiDolai's computed amount is assigned directly, and its _Hokm
                        ' amount is rounded. Both scores are copied.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.FogholAdeNeshanhaiDolai
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = infoClsHokm._FogholAdeNeshanhaiDolai
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_FogholAdeNeshanhaiDolai
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._FogholAdeNeshanhaiDolai_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_FogholAdeNeshanhaiDolai_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' This row is written even when _Form580_FogholadeIsargari51_Delete kept
                        ' the amount out of the header total. Both scores are 0.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.FogholadeIsargariMade51
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._FogholadeIsargari51)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = 0
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._FogholadeIsargari51_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = 0
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The Mabeo…Isaragran amounts are stored with zero scores. The same
                        ' computed amount is one of the unconditional header terms.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.MabeoTefavoteT2BandZM87Isaragran
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._MabeoTefavoteT2BandZM87Isaragran)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = 0
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._MabeoTefavoteT2BandZM87Isaragran_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = 0
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The TafavotTatbighMaghamat amounts go into the detail table with zero
                        ' scores. They are not part of the header MSum.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.TafavotTatbighMaghamat
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = infoClsHokm._TafavotTatbigh_Maghamat
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = 0
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = infoClsHokm._TafavotTatbigh_Maghamat_Hokm
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = 0
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The KaheshNashiazAjraie 1400 amounts are stored with zero scores and are
                        ' not included in the header total.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = 0
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = 0
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The 1402 J_1 row holds an amount that counts toward MSum only while
                        ' _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show is on. The row itself is
                        ' always written.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1402)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = 0
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = 0
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The RotbeBandi row keeps both scores, which makes it one of the few rows
                        ' in this group with non-zero score columns. It is written whether or not
                        ' _Form580_RotbeBandi_Show included the amount in MSum.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.FogholadeRotbeBandi
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._RotbeBandi)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_RotbeBandi
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._RotbeBandi_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_RotbeBandi_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The Tarmim row is written even when the start date falls before
                        ' _Form580_Tarmim_From_Date and the header total therefore excluded it.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.Tarmim
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._Tarmim)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_Tarmim
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._Tarmim_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_Tarmim_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The 1401 J_1 row is stored with zero scores, under the same show switch
                        ' rule as the 1402 and 1403 rows.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.Tatbigh_J_1_B_Alef_T_12_1401
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1401)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = 0
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = 0
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' Badi_Ab_O_Hava takes its values from the _BadiAbohava fields. The
                        ' computed amount is assigned as is, and only the _Hokm amount is rounded.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.Badi_Ab_O_Hava
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = infoClsHokm._BadiAbohava
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = 0
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._BadiAbohava_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = 0
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The AeleMandi row keeps both scores. Its amounts are stored here but are
                        ' not terms of the header MSum.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.AeleMandi
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._Aelemandi)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_Aelemandi
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._Aelemandi_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_Aelemandi_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The olad row stores the _Olad amounts and scores, again outside the
                        ' header total.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.olad
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._Olad)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_Olad
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._Olad_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_Olad_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.FogholadeHemayatGhazai
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._FogholadeHemayatGhazai)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_FogholadeHemayatGhazai
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._FogholadeHemayatGhazai_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_FogholadeHemayatGhazai_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' fogholadeManateghKamtarToseaYafeth takes its values from the
                        ' _ToseaYafteh fields and has zero scores.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.fogholadeManateghKamtarToseaYafeth
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = infoClsHokm._ToseaYafteh
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = 0
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._ToseaYafteh_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = 0
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The 1399 J_1 amounts are written here. The header's J_1 sum uses only
                        ' 1401 to 1403, so this row never affects MSum.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.tatbigh_J_1_B_Alef_T_12_1399
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1399)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = 0
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = 0
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The row with CodePardakht tatbigh_J_3_B_Alef_T_12_1400 takes its values
                        ' from the _TafavotTatbigh_J_1_B_Alef_T_12_1400 pair.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.tatbigh_J_3_B_Alef_T_12_1400
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1400)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = 0
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = 0
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The KalanShahr amounts are assigned directly with zero scores and are
                        ' not included in the header total.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.TafavotTatbighKalanShahr
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = infoClsHokm._TafavotTatbighKalanshahr
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = 0
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = infoClsHokm._TafavotTatbighKalanshahr_Hokm
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = 0
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The TafavotTatbighSal90 amounts are stored with zero scores and are not
                        ' part of MSum.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.TafavotTatbighSal90
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = infoClsHokm._TafavotTatbighSal90
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = 0
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = infoClsHokm._TafavotTatbighSal90_Hokm
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = 0
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1403)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = 0
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = 0
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' Takhassosi is the first of three rows whose amounts were date-gated for
                        ' the header. Here they are written unconditionally with their scores.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.FogholadeTakhassosi
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._FogholadeTakhassosi)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_FogholadeTakhassosi
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._FogholadeTakhassosi_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_FogholadeTakhassosi_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' The Khas row is written with its scores whatever
                        ' _Form580_FogholadeKhas_From_Date says.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.FogholadeKhas
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._FogholadeKhas)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_FogholadeKhas
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._FogholadeKhas_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_FogholadeKhas_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                        _Var_InfoClsTbDetailHokm580 = New ClsTbDetailHokm580Data.InfoTable

                        ' MashaghelKhadamati is the last of the 34 payment codes in the per-row
                        ' sequence. Its insert closes the Network and Local_SqlExperss branch.
                        _Var_InfoClsTbDetailHokm580._CodePardakht = CodePardakht.FogholadeMashaghelKhadamati
                        _Var_InfoClsTbDetailHokm580._Fi_Form580 = CLng(infoClsHokm._FogholadeMashaghelKhadamati)
                        _Var_InfoClsTbDetailHokm580._Score_Form580 = infoClsHokm._Score_FogholadeMashaghelKhadamati
                        _Var_InfoClsTbDetailHokm580._Fi_Hokm = CLng(infoClsHokm._FogholadeMashaghelKhadamati_Hokm)
                        _Var_InfoClsTbDetailHokm580._Score_Hokm = infoClsHokm._Score_FogholadeMashaghelKhadamati_Hokm
                        _Var_InfoClsTbDetailHokm580._ID_TbHeaderHokm580 = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_InfoClsTbDetailHokm580._Sal_TbDetailHokm580 = CLng(_Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4))
                        _Var_InfoClsTbDetailHokm580._ID_TbPrs = _Var_Nserial_Prs
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Form580 = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Fi_Hokm = _Updated._Yes
                        _Var_InfoClsTbDetailHokm580._Update_Score_Hokm = _Updated._Yes
                        If New ClsTbDetailHokm580Access()._Insert(_Var_InfoClsTbDetailHokm580, _TypeDataBase.None, "") <> 0 Then

                        End If
                    Else
                        ' ClsTbDetailHokm580Data is used here as a DataTable. NewRow, Rows.Add and
                        ' Rows.Clear come from that base, so its columns must be named exactly as
                        ' the string keys below.
                        Dim _Var_TableClsTbDetailHokm580 As New ClsTbDetailHokm580Data
                        ' One DataRow variable is reused. Each NewRow call returns a new detached
                        ' row, so after Rows.Add the previous row stays in the table unchanged.
                        Dim _Var_RowInfoClsTbDetailHokm580 As DataRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.HaghShoghl
                        ' Unlike the per-row branch, amounts go into the row without CLng. The
                        ' DataRow column types decide how the values are stored.
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._Shoghl
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_Shoghl
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._Shoghl_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_Shoghl_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        ' The year is stored as the four-character substring of the start date,
                        ' with no Long conversion in this branch.
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        ' Rows.Add attaches the row. Until then NewRow's result is not part of the
                        ' table and would not be sent by _Insert_By_Table.
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        ' A new row is taken for each payment code. Reusing an attached row would
                        ' overwrite the HaghShoghl values instead of adding a second row.
                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.HaghShaghel
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._Shaghel
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_Shaghel
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._Shaghel_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_Shaghel_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.FogholadeShoghl
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._FogholadeShoghl
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_FogholadeShoghl
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._FogholadeShoghl_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_FogholadeShoghl_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        ' TafavotTatbigh gets fixed zero scores in this branch as well, which
                        ' keeps both branches' rows identical apart from rounding and the year
                        ' type.
                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.TafavotTatbigh
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._TafavotTatbigh
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = 0
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._TafavotTatbigh_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = 0
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.FogholAdeModiriat
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._FogholadeModiriat
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_FogholadeModiriat
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._FogholadeModiriat_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_FogholadeModiriat_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.FogholAdeIsargari
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._FogholadeIsargari
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_FogholadeIsargari
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._FogholadeIsargari_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_FogholadeIsargari_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.FogholadeSakhtiKar
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._FogholadeSakhtiKar
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_FogholadeSakhtiKar
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._FogholadeSakhtiKar_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_FogholadeSakhtiKar_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.FogholAdeVizheh
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._Vige
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_Vige
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._Vige_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_Vige_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.Tadil
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._Tadil
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_Tadil
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._Tadil_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_Tadil_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.TafavotBandYe98
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._TafavotBandYe98
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_TafavotBandYe98
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._TafavotBandYe98_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_TafavotBandYe98_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.KhadamatDarManateghJangZadeh
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._KhGang
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_KhGang
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._KhGang_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_KhGang_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        ' HadeaghlDaryafti's _Hokm amount goes in unrounded here, while the
                        ' per-row branch applies CLng to it.
                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.HadeaghlDaryafti
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._HadeaghlDaryafti
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = 0
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._HadeaghlDaryafti_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = 0
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.FogholAdeNeshanhaiDolai
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._FogholAdeNeshanhaiDolai
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_FogholAdeNeshanhaiDolai
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._FogholAdeNeshanhaiDolai_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_FogholAdeNeshanhaiDolai_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.FogholadeIsargariMade51
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._FogholadeIsargari51
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = 0
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._FogholadeIsargari51_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = 0
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.MabeoTefavoteT2BandZM87Isaragran
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._MabeoTefavoteT2BandZM87Isaragran
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = 0
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._MabeoTefavoteT2BandZM87Isaragran_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = 0
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.TafavotTatbighMaghamat
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._TafavotTatbigh_Maghamat
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = 0
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._TafavotTatbigh_Maghamat_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = 0
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = 0
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = 0
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.Tatbigh_J_1_B_Alef_T_12_1402
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1402
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = 0
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = 0
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        ' The RotbeBandi row is added regardless of the show switch, as in the
                        ' per-row branch.
                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.FogholadeRotbeBandi
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._RotbeBandi
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_RotbeBandi
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._RotbeBandi_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_RotbeBandi_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.Tarmim
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._Tarmim
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_Tarmim
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._Tarmim_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_Tarmim_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.Tatbigh_J_1_B_Alef_T_12_1401
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1401
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = 0
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = 0
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.Badi_Ab_O_Hava
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._BadiAbohava
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = 0
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._BadiAbohava_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = 0
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.AeleMandi
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._Aelemandi
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_Aelemandi
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._Aelemandi_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_Aelemandi_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.olad
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._Olad
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_Olad
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._Olad_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_Olad_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.FogholadeHemayatGhazai
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._FogholadeHemayatGhazai
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_FogholadeHemayatGhazai
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._FogholadeHemayatGhazai_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_FogholadeHemayatGhazai_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.fogholadeManateghKamtarToseaYafeth
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._ToseaYafteh
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = 0
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._ToseaYafteh_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = 0
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        ' The 1399 and J_3 1400 rows follow, using the same source fields as the
                        ' per-row branch.
                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.tatbigh_J_1_B_Alef_T_12_1399
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1399
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = 0
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = 0
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.tatbigh_J_3_B_Alef_T_12_1400
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1400
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = 0
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = 0
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.TafavotTatbighKalanShahr
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._TafavotTatbighKalanshahr
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = 0
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._TafavotTatbighKalanshahr_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = 0
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.TafavotTatbighSal90
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._TafavotTatbighSal90
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = 0
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._TafavotTatbighSal90_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = 0
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.Tatbigh_J_1_B_Alef_T_12_1403
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1403
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = 0
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = 0
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)

                        ' Takhassosi is the 32nd row of the first batch.
                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.FogholadeTakhassosi
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._FogholadeTakhassosi
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_FogholadeTakhassosi
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._FogholadeTakhassosi_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_FogholadeTakhassosi_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)


                        ' The first batch writes the 32 rows gathered so far in one call, all with
                        ' the same header id and person id.
                        Call New ClsTbDetailHokm580Access()._Insert_By_Table(_Var_TableClsTbDetailHokm580, _TypeDataBase.None, "")
                        ' The table is emptied so the next batch sends only its new row. Without
                        ' the Clear, the second call would insert the first 32 rows again.
                        _Var_TableClsTbDetailHokm580.Rows.Clear()

                        ' FogholadeKhas is built and sent as a batch of its own.
                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.FogholadeKhas
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._FogholadeKhas
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_FogholadeKhas
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._FogholadeKhas_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_FogholadeKhas_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)


                        Call New ClsTbDetailHokm580Access()._Insert_By_Table(_Var_TableClsTbDetailHokm580, _TypeDataBase.None, "")
                        ' The table is cleared again before the MashaghelKhadamati row, for the
                        ' same reason.
                        _Var_TableClsTbDetailHokm580.Rows.Clear()

                        ' MashaghelKhadamati forms the third batch of one row.
                        _Var_RowInfoClsTbDetailHokm580 = _Var_TableClsTbDetailHokm580.NewRow
                        '-----------------------------------
                        _Var_RowInfoClsTbDetailHokm580("CodePardakht") = CodePardakht.FogholadeMashaghelKhadamati
                        _Var_RowInfoClsTbDetailHokm580("Fi_Form580") = infoClsHokm._FogholadeMashaghelKhadamati
                        _Var_RowInfoClsTbDetailHokm580("Score_Form580") = infoClsHokm._Score_FogholadeMashaghelKhadamati
                        _Var_RowInfoClsTbDetailHokm580("Fi_Hokm") = infoClsHokm._FogholadeMashaghelKhadamati_Hokm
                        _Var_RowInfoClsTbDetailHokm580("Score_Hokm") = infoClsHokm._Score_FogholadeMashaghelKhadamati_Hokm
                        _Var_RowInfoClsTbDetailHokm580("ID_TbHeaderHokm580") = _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580
                        _Var_RowInfoClsTbDetailHokm580("Sal_TbDetailHokm580") = _Var_InfoClsTbHeaderHokm580._DtStart_TbHeaderHokm580.Substring(0, 4)
                        _Var_RowInfoClsTbDetailHokm580("ID_TbPrs") = _Var_Nserial_Prs
                        _Var_TableClsTbDetailHokm580.Rows.Add(_Var_RowInfoClsTbDetailHokm580)


                        ' The last batch is sent without a following Clear. The table is local and
                        ' is dropped when the method returns.
                        Call New ClsTbDetailHokm580Access()._Insert_By_Table(_Var_TableClsTbDetailHokm580, _TypeDataBase.None, "")

                    End If

                End If
                ' The header id is returned only when the header save succeeded. Detail insert
                ' outcomes do not change this value, and any exception raised along the way goes
                ' to the Catch instead.
                Return If(Ok, _Var_InfoClsTbHeaderHokm580._Id_TbHeaderHokm580, -1)

            Else
                ' The non-CodePardakht layout builds one ClsHokm.InfoTable holding every component
                ' and its _Hokm counterpart as columns, with no separate detail rows.
                Dim _Var_InfoClsHokm As New ClsHokm.InfoTable
                '----حقوق
                _Var_InfoClsHokm._DtStart = infoClsHokm._DtStart
                _Var_InfoClsHokm._DtEnd = infoClsHokm._DtEnd
                _Var_InfoClsHokm._Type_For_Form_Hokm = infoClsHokm._Type_For_Form_Hokm
                _Var_InfoClsHokm._MSum = CLng(infoClsHokm._FogholadeSakhtiKar)
                _Var_InfoClsHokm._MSum += infoClsHokm._FogholadeShoghl
                _Var_InfoClsHokm._MSum += infoClsHokm._FogholAdeNeshanhaiDolai
                _Var_InfoClsHokm._MSum += infoClsHokm._FogholadeIsargari
                _Var_InfoClsHokm._MSum += infoClsHokm._KhGang
                _Var_InfoClsHokm._MSum += infoClsHokm._MabeoTefavoteT2BandZM87Isaragran
                _Var_InfoClsHokm._MSum += infoClsHokm._FogholadeModiriat
                _Var_InfoClsHokm._MSum += infoClsHokm._Shaghel
                _Var_InfoClsHokm._MSum += infoClsHokm._Shoghl
                _Var_InfoClsHokm._MSum += infoClsHokm._Vige
                _Var_InfoClsHokm._MSum += infoClsHokm._Tadil
                _Var_InfoClsHokm._MSum += infoClsHokm._TafavotBandYe98
                _Var_InfoClsHokm._MSum += infoClsHokm._HadeaghlDaryafti
                ' The Isargari51 term is added only when the delete switch is off, as in the
                ' header sum.
                If Not _Form580_FogholadeIsargari51_Delete Then
                    _Var_InfoClsHokm._MSum += infoClsHokm._FogholadeIsargari51
                End If
                If _Form580_RotbeBandi_Show Then
                    _Var_InfoClsHokm._MSum += CLng(infoClsHokm._RotbeBandi)
                End If
                ' TafavotTatbigh is always included after rounding.
                _Var_InfoClsHokm._MSum += CLng(infoClsHokm._TafavotTatbigh)
                _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1403 = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1403
                _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1402 = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1402
                _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1401 = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1401
                _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1400 = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1400
                _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1399 = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1399
                ' All five J_1 values are flagged as updated, including 1400 and 1399, which never
                ' enter MSum.
                _Var_InfoClsHokm._Update_TafavotTatbigh_J_1_B_Alef_T_12_1403 = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbigh_J_1_B_Alef_T_12_1402 = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbigh_J_1_B_Alef_T_12_1401 = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbigh_J_1_B_Alef_T_12_1400 = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbigh_J_1_B_Alef_T_12_1399 = _Updated._Yes
                ' Only the 1403, 1402 and 1401 copies are added, rounded once as a group, and only
                ' while the show switch is on.
                If _Form580_TafavotTatbigh_J_1_B_Alef_T_12_Show = True Then
                    _Var_InfoClsHokm._MSum += CLng(_Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1403 + _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1402 + _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1401)
                End If
                If _Form580_Tarmim = True AndAlso
                   (CDbl(infoClsHokm._DtStart.Substring(0, 4)) * 10000) + (CDbl(infoClsHokm._DtStart.Substring(5, 2)) * 100) + CDbl(infoClsHokm._DtStart.Substring(8, 2)) _
                   >= _Form580_Tarmim_From_Date Then
                    _Var_InfoClsHokm._MSum += CLng(infoClsHokm._Tarmim)
                End If
                ' Takhassosi is included when its switch is on and the copied start date is at or
                ' after its threshold.
                If _Form580_FogholadeTakhassosi_Show = True AndAlso
                   (CDbl(_Var_InfoClsHokm._DtStart.Substring(0, 4)) * 10000) + (CDbl(_Var_InfoClsHokm._DtStart.Substring(5, 2)) * 100) + CDbl(_Var_InfoClsHokm._DtStart.Substring(8, 2)) _
                   >= _Form580_FogholadeTakhassosi_From_Date Then
                    _Var_InfoClsHokm._MSum += CLng(infoClsHokm._FogholadeTakhassosi)
                End If

                If _Form580_FogholadeKhas_Show = True AndAlso
                   (CDbl(_Var_InfoClsHokm._DtStart.Substring(0, 4)) * 10000) + (CDbl(_Var_InfoClsHokm._DtStart.Substring(5, 2)) * 100) + CDbl(_Var_InfoClsHokm._DtStart.Substring(8, 2)) _
                   >= _Form580_FogholadeKhas_From_Date Then
                    _Var_InfoClsHokm._MSum += CLng(infoClsHokm._FogholadeKhas)
                End If

                If _Form580_FogholadeMashaghelKhadamati_Show = True AndAlso
                   (CDbl(_Var_InfoClsHokm._DtStart.Substring(0, 4)) * 10000) + (CDbl(_Var_InfoClsHokm._DtStart.Substring(5, 2)) * 100) + CDbl(_Var_InfoClsHokm._DtStart.Substring(8, 2)) _
                   >= _Form580_FogholadeMashaghelKhadamati_From_Date Then
                    _Var_InfoClsHokm._MSum += CLng(infoClsHokm._FogholadeMashaghelKhadamati)
                End If

                If _Form580_FogholadeHemayatGhazaei_Show = True AndAlso
                   (CDbl(_Var_InfoClsHokm._DtStart.Substring(0, 4)) * 10000) + (CDbl(_Var_InfoClsHokm._DtStart.Substring(5, 2)) * 100) + CDbl(_Var_InfoClsHokm._DtStart.Substring(8, 2)) _
                   >= _Form580_FogholadeHemayatGhazaei_From_Date Then
                    _Var_InfoClsHokm._MSum += CLng(infoClsHokm._FogholadeHemayatGhazai)
                End If
                ' The MSum update flag is set once, after all conditional terms have been added.
                _Var_InfoClsHokm._Update_MSum = _Updated._Yes
                '----حقوق--حقوق پر داخت نشده با ظرایب
                _Var_InfoClsHokm._MSum_Hokm = CLng(infoClsHokm._FogholadeSakhtiKar_Hokm)
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._FogholadeShoghl_Hokm
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._FogholAdeNeshanhaiDolai_Hokm
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._FogholadeIsargari_Hokm
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._KhGang_Hokm
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._MabeoTefavoteT2BandZM87Isaragran_Hokm
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._FogholadeModiriat_Hokm
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._Shaghel_Hokm
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._Shoghl_Hokm
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._Vige_Hokm
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._Tadil_Hokm
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._TafavotBandYe98_Hokm
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._HadeaghlDaryafti_Hokm
                ' The Isargari51 and RotbeBandi _Hokm amounts use the same two switches as MSum.
                If _Form580_FogholadeIsargari51_Delete = False Then
                    _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._FogholadeIsargari51_Hokm
                End If
                If _Form580_RotbeBandi_Show = True Then
                    _Var_InfoClsHokm._MSum_Hokm += CLng(infoClsHokm._RotbeBandi_Hokm)
                End If
                _Var_InfoClsHokm._MSum_Hokm += CLng(infoClsHokm._TafavotTatbigh_Hokm)
                _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm
                _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm
                _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm
                _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm
                _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm
                _Var_InfoClsHokm._Update_TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm = _Updated._Yes
                _Var_InfoClsHokm._MSum_Hokm += (_Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm + _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm + _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm)
                ' Tarmim, Takhassosi, Khas and MashaghelKhadamati _Hokm amounts are added
                ' unconditionally, while their computed counterparts in MSum depend on switches
                ' and from-dates. For the same input, MSum_Hokm can therefore include terms that
                ' MSum leaves out.
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._Tarmim_Hokm
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._FogholadeTakhassosi_Hokm
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._FogholadeKhas_Hokm
                _Var_InfoClsHokm._MSum_Hokm += infoClsHokm._FogholadeMashaghelKhadamati_Hokm
                ' MSum_Hokm is complete and flagged. The following lines copy the remaining input
                ' values across.
                _Var_InfoClsHokm._Update_MSum_Hokm = _Updated._Yes
                ' From here most fields are copied one to one from the input, often with a paired
                ' _Update_ flag set to _Yes on a nearby line.
                _Var_InfoClsHokm._Score = infoClsHokm._Score
                _Var_InfoClsHokm._Last_TafavotBandYe98_Hokm = infoClsHokm._Last_TafavotBandYe98_Hokm
                _Var_InfoClsHokm._Max_Score_TafavotBandYe98_Hokm = infoClsHokm._Max_Score_TafavotBandYe98_Hokm
                _Var_InfoClsHokm._Max_Score_TafavotBandYe98 = infoClsHokm._Max_Score_TafavotBandYe98
                _Var_InfoClsHokm._Last_Tadil_Hokm = infoClsHokm._Last_Tadil_Hokm
                _Var_InfoClsHokm._Max_Score_Tadil_Hokm = infoClsHokm._Max_Score_Tadil_Hokm
                _Var_InfoClsHokm._Max_Score_Tadil = infoClsHokm._Max_Score_Tadil
                _Var_InfoClsHokm._Per = infoClsHokm._Per
                _Var_InfoClsHokm._Barjestegi = infoClsHokm._Barjestegi
                _Var_InfoClsHokm._ChildNo = infoClsHokm._ChildNo
                _Var_InfoClsHokm._Course = infoClsHokm._Course
                _Var_InfoClsHokm._DtStart = infoClsHokm._DtStart
                _Var_InfoClsHokm._DtEnd = infoClsHokm._DtEnd
                ' Aelemandi, BadiAbohava, Olad and ToseaYafteh are stored as columns here. They
                ' appear in neither MSum nor MSum_Hokm.
                _Var_InfoClsHokm._Aelemandi = infoClsHokm._Aelemandi
                _Var_InfoClsHokm._BadiAbohava = infoClsHokm._BadiAbohava
                _Var_InfoClsHokm._Olad = infoClsHokm._Olad
                _Var_InfoClsHokm._ToseaYafteh = infoClsHokm._ToseaYafteh
                _Var_InfoClsHokm._Fi_Tadil_Calc = infoClsHokm._Fi_Tadil_Calc
                _Var_InfoClsHokm._FogholadeSakhtiKar = infoClsHokm._FogholadeSakhtiKar
                _Var_InfoClsHokm._FogholadeShoghl = infoClsHokm._FogholadeShoghl
                _Var_InfoClsHokm._FogholAdeNeshanhaiDolai = infoClsHokm._FogholAdeNeshanhaiDolai
                _Var_InfoClsHokm._GradeRotbe = infoClsHokm._GradeRotbe
                _Var_InfoClsHokm._HadeaghlDaryafti = infoClsHokm._HadeaghlDaryafti
                _Var_InfoClsHokm._FogholAdeNeshanhaiDolai = infoClsHokm._FogholAdeNeshanhaiDolai
                _Var_InfoClsHokm._ID_TbH580 = infoClsHokm._ID_TbH580
                _Var_InfoClsHokm._Id_TbHokm = infoClsHokm._Id_TbHokm
                _Var_InfoClsHokm._ID_TbHokm_Transfer = infoClsHokm._ID_TbHokm_Transfer
                _Var_InfoClsHokm._Id_TbPrs = infoClsHokm._Id_TbPrs
                _Var_InfoClsHokm._ID_TbRegion = infoClsHokm._ID_TbRegion
                _Var_InfoClsHokm._ID_TbUser = infoClsHokm._ID_TbUser
                _Var_InfoClsHokm._FogholadeIsargari = infoClsHokm._FogholadeIsargari
                _Var_InfoClsHokm._FogholadeIsargari51 = infoClsHokm._FogholadeIsargari51
                _Var_InfoClsHokm._KhGang = infoClsHokm._KhGang
                _Var_InfoClsHokm._MabeoTefavoteT2BandZM87Isaragran = infoClsHokm._MabeoTefavoteT2BandZM87Isaragran
                _Var_InfoClsHokm._FogholadeModiriat = infoClsHokm._FogholadeModiriat
                _Var_InfoClsHokm._Post = infoClsHokm._Post
                _Var_InfoClsHokm._ID_TbPost = infoClsHokm._ID_TbPost
                _Var_InfoClsHokm._CodePost_Calrorio = infoClsHokm._CodePost_Calrorio
                _Var_InfoClsHokm._Raste_Hokm = infoClsHokm._Raste_Hokm
                _Var_InfoClsHokm._RotbeHerfei = infoClsHokm._RotbeHerfei
                _Var_InfoClsHokm._Rotbe = infoClsHokm._Rotbe
                _Var_InfoClsHokm._PerfectTalent = infoClsHokm._PerfectTalent
                _Var_InfoClsHokm._Rank = infoClsHokm._Rank
                _Var_InfoClsHokm._Sal = infoClsHokm._Sal
                _Var_InfoClsHokm._Score_Tadil_Hokm = infoClsHokm._Score_Tadil_Hokm
                _Var_InfoClsHokm._Score_TafavotBandYe98_Hokm = infoClsHokm._Score_TafavotBandYe98_Hokm
                _Var_InfoClsHokm._Shaghel = infoClsHokm._Shaghel
                _Var_InfoClsHokm._Shoghl = infoClsHokm._Shoghl
                _Var_InfoClsHokm._Show_None_Calc = infoClsHokm._Show_None_Calc
                _Var_InfoClsHokm._Raste = infoClsHokm._Raste
                _Var_InfoClsHokm._Tabaghe = infoClsHokm._Tabaghe
                _Var_InfoClsHokm._TafavotTatbigh = infoClsHokm._TafavotTatbigh
                _Var_InfoClsHokm._Post_Maghamat = infoClsHokm._Post_Maghamat
                _Var_InfoClsHokm._TafavotTatbigh_Maghamat = infoClsHokm._TafavotTatbigh_Maghamat
                _Var_InfoClsHokm._Type = infoClsHokm._Type
                _Var_InfoClsHokm._TypeEstekhdam_Hokm = infoClsHokm._TypeEstekhdam_Hokm
                _Var_InfoClsHokm._TypeIsar_Hokm = infoClsHokm._TypeIsar_Hokm
                _Var_InfoClsHokm._Tadil = infoClsHokm._Tadil
                _Var_InfoClsHokm._TafavotBandYe98 = infoClsHokm._TafavotBandYe98
                _Var_InfoClsHokm._Vige = infoClsHokm._Vige
                _Var_InfoClsHokm._Score_Vige = infoClsHokm._Score_Vige
                _Var_InfoClsHokm._Score_RotbeBandi = infoClsHokm._Score_RotbeBandi
                ' The calculator option snapshot is stored here too, so either layout records the
                ' options used for the sums.
                _Var_InfoClsHokm._Calculated_Parameter = FrmMain._Write_Parameter_Calculate("", ClsParameter._Selection._Form580_Options_Calculator)
                _Var_InfoClsHokm._DarsadZarib = infoClsHokm._DarsadZarib
                _Var_InfoClsHokm._Tabaghe_Hokm = infoClsHokm._Tabaghe_Hokm
                _Var_InfoClsHokm._Rotbe_Hokm = infoClsHokm._Rotbe_Hokm
                _Var_InfoClsHokm._PerfectTalent_Hokm = infoClsHokm._PerfectTalent_Hokm
                _Var_InfoClsHokm._Rank_Hokm = infoClsHokm._Rank_Hokm
                _Var_InfoClsHokm._RotbeHerfei_Hokm = infoClsHokm._RotbeHerfei_Hokm
                _Var_InfoClsHokm._Shoghl_Hokm = infoClsHokm._Shoghl_Hokm
                _Var_InfoClsHokm._FogholadeModiriat_Hokm = infoClsHokm._FogholadeModiriat_Hokm
                _Var_InfoClsHokm._Shaghel_Hokm = infoClsHokm._Shaghel_Hokm
                _Var_InfoClsHokm._TafavotTatbigh_Hokm = infoClsHokm._TafavotTatbigh_Hokm
                _Var_InfoClsHokm._FogholadeIsargari_Hokm = infoClsHokm._FogholadeIsargari_Hokm
                _Var_InfoClsHokm._KhGang_Hokm = infoClsHokm._KhGang_Hokm
                _Var_InfoClsHokm._Barjestegi_Hokm = infoClsHokm._Barjestegi_Hokm
                _Var_InfoClsHokm._FogholadeShoghl_Hokm = infoClsHokm._FogholadeShoghl_Hokm
                _Var_InfoClsHokm._FogholadeSakhtiKar_Hokm = infoClsHokm._FogholadeSakhtiKar_Hokm
                _Var_InfoClsHokm._FogholadeIsargari51_Hokm = infoClsHokm._FogholadeIsargari51_Hokm
                _Var_InfoClsHokm._MabeoTefavoteT2BandZM87Isaragran_Hokm = infoClsHokm._MabeoTefavoteT2BandZM87Isaragran_Hokm
                _Var_InfoClsHokm._Vige_Hokm = infoClsHokm._Vige_Hokm
                _Var_InfoClsHokm._GradeRotbe_Hokm = infoClsHokm._GradeRotbe_Hokm
                _Var_InfoClsHokm._HadeaghlDaryafti_Hokm = infoClsHokm._HadeaghlDaryafti_Hokm
                _Var_InfoClsHokm._FogholAdeNeshanhaiDolai_Hokm = infoClsHokm._FogholAdeNeshanhaiDolai_Hokm
                _Var_InfoClsHokm._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = infoClsHokm._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm
                _Var_InfoClsHokm._TafavotTatbigh_Maghamat_Hokm = infoClsHokm._TafavotTatbigh_Maghamat_Hokm
                _Var_InfoClsHokm._Tarmim_Hokm = infoClsHokm._Tarmim_Hokm
                _Var_InfoClsHokm._Tarmim = infoClsHokm._Tarmim
                _Var_InfoClsHokm._FogholadeTakhassosi_Hokm = infoClsHokm._FogholadeTakhassosi_Hokm
                _Var_InfoClsHokm._FogholadeTakhassosi = infoClsHokm._FogholadeTakhassosi
                _Var_InfoClsHokm._FogholadeKhas_Hokm = infoClsHokm._FogholadeKhas_Hokm
                _Var_InfoClsHokm._FogholadeKhas = infoClsHokm._FogholadeKhas
                _Var_InfoClsHokm._FogholadeMashaghelKhadamati_Hokm = infoClsHokm._FogholadeMashaghelKhadamati_Hokm
                _Var_InfoClsHokm._FogholadeMashaghelKhadamati = infoClsHokm._FogholadeMashaghelKhadamati
                _Var_InfoClsHokm._Post_Maghamat_Hokm = infoClsHokm._Post_Maghamat
                _Var_InfoClsHokm._DarsadZarib = infoClsHokm._DarsadZarib
                _Var_InfoClsHokm._Course_Hokm = infoClsHokm._Course_Hokm
                _Var_InfoClsHokm._Raste_Hokm = infoClsHokm._Raste_Hokm
                _Var_InfoClsHokm._Aelemandi_Hokm = infoClsHokm._Aelemandi_Hokm
                _Var_InfoClsHokm._Olad_Hokm = infoClsHokm._Olad_Hokm
                _Var_InfoClsHokm._ToseaYafteh_Hokm = infoClsHokm._ToseaYafteh_Hokm
                _Var_InfoClsHokm._BadiAbohava_Hokm = infoClsHokm._BadiAbohava_Hokm
                _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm
                _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm
                _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm
                _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm
                _Var_InfoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm = infoClsHokm._TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm
                _Var_InfoClsHokm._TafavotTatbighSal90 = infoClsHokm._TafavotTatbighSal90
                _Var_InfoClsHokm._TafavotTatbighSal90_Hokm = infoClsHokm._TafavotTatbighSal90_Hokm
                _Var_InfoClsHokm._Update_TafavotTatbighSal90 = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbighSal90_Hokm = _Updated._Yes
                _Var_InfoClsHokm._RotbeBandi_Hokm = infoClsHokm._RotbeBandi_Hokm
                _Var_InfoClsHokm._RotbeBandi = infoClsHokm._RotbeBandi
                _Var_InfoClsHokm._Load_From_Personli = infoClsHokm._Load_From_Personli
                _Var_InfoClsHokm._Tadil_Hokm = infoClsHokm._Tadil_Hokm
                _Var_InfoClsHokm._Update_Tadil_Hokm = _Updated._Yes
                _Var_InfoClsHokm._TafavotBandYe98_Hokm = infoClsHokm._TafavotBandYe98_Hokm
                _Var_InfoClsHokm._Update_TafavotBandYe98_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_Aelemandi = infoClsHokm._Score_Aelemandi
                _Var_InfoClsHokm._Update_Score_Aelemandi = _Updated._Yes
                _Var_InfoClsHokm._Score_Aelemandi_Hokm = infoClsHokm._Score_Aelemandi_Hokm
                _Var_InfoClsHokm._Update_Score_Aelemandi_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeHemayatGhazai = infoClsHokm._Score_FogholadeHemayatGhazai
                _Var_InfoClsHokm._Update_Score_FogholadeHemayatGhazai = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeHemayatGhazai_Hokm = infoClsHokm._Score_FogholadeHemayatGhazai_Hokm
                _Var_InfoClsHokm._Update_Score_FogholadeHemayatGhazai_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeIsargari = infoClsHokm._Score_FogholadeIsargari
                _Var_InfoClsHokm._Update_Score_FogholadeIsargari = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeIsargari_Hokm = infoClsHokm._Score_FogholadeIsargari_Hokm
                _Var_InfoClsHokm._Update_Score_FogholadeIsargari_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeModiriat = infoClsHokm._Score_FogholadeModiriat
                _Var_InfoClsHokm._Update_Score_FogholadeModiriat = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeModiriat_Hokm = infoClsHokm._Score_FogholadeModiriat_Hokm
                _Var_InfoClsHokm._Update_Score_FogholadeModiriat_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholAdeNeshanhaiDolai = infoClsHokm._Score_FogholAdeNeshanhaiDolai
                _Var_InfoClsHokm._Update_Score_FogholAdeNeshanhaiDolai = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholAdeNeshanhaiDolai_Hokm = infoClsHokm._Score_FogholAdeNeshanhaiDolai_Hokm
                _Var_InfoClsHokm._Update_Score_FogholAdeNeshanhaiDolai_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeSakhtiKar = infoClsHokm._Score_FogholadeSakhtiKar
                _Var_InfoClsHokm._Update_Score_FogholadeSakhtiKar = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeSakhtiKar_Hokm = infoClsHokm._Score_FogholadeSakhtiKar_Hokm
                _Var_InfoClsHokm._Update_Score_FogholadeSakhtiKar_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeShoghl = infoClsHokm._Score_FogholadeShoghl
                _Var_InfoClsHokm._Update_Score_FogholadeShoghl = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeShoghl_Hokm = infoClsHokm._Score_FogholadeShoghl_Hokm
                _Var_InfoClsHokm._Update_Score_FogholadeShoghl_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_KhGang = infoClsHokm._Score_KhGang
                _Var_InfoClsHokm._Update_Score_KhGang = _Updated._Yes
                _Var_InfoClsHokm._Score_KhGang_Hokm = infoClsHokm._Score_KhGang_Hokm
                _Var_InfoClsHokm._Update_Score_KhGang_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_Olad = infoClsHokm._Score_Olad
                _Var_InfoClsHokm._Update_Score_Olad = _Updated._Yes
                _Var_InfoClsHokm._Score_Olad_Hokm = infoClsHokm._Score_Olad_Hokm
                _Var_InfoClsHokm._Update_Score_Olad_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_RotbeBandi = infoClsHokm._Score_RotbeBandi
                _Var_InfoClsHokm._Update_Score_RotbeBandi = _Updated._Yes
                _Var_InfoClsHokm._Score_RotbeBandi_Hokm = infoClsHokm._Score_RotbeBandi_Hokm
                _Var_InfoClsHokm._Update_Score_RotbeBandi_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_Shaghel = infoClsHokm._Score_Shaghel
                _Var_InfoClsHokm._Update_Score_Shaghel = _Updated._Yes
                _Var_InfoClsHokm._Score_Shaghel_Hokm = infoClsHokm._Score_Shaghel_Hokm
                _Var_InfoClsHokm._Update_Score_Shaghel_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_Shoghl = infoClsHokm._Score_Shoghl
                _Var_InfoClsHokm._Update_Score_Shoghl = _Updated._Yes
                _Var_InfoClsHokm._Score_Shoghl_Hokm = infoClsHokm._Score_Shoghl_Hokm
                _Var_InfoClsHokm._Update_Score_Shoghl_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_Tadil = infoClsHokm._Score_Tadil
                _Var_InfoClsHokm._Update_Score_Tadil = _Updated._Yes
                _Var_InfoClsHokm._Score_Tadil_Hokm = infoClsHokm._Score_Tadil_Hokm
                _Var_InfoClsHokm._Update_Score_Tadil_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_TafavotBandYe98 = infoClsHokm._Score_TafavotBandYe98
                _Var_InfoClsHokm._Update_Score_TafavotBandYe98 = _Updated._Yes
                _Var_InfoClsHokm._Score_TafavotBandYe98_Hokm = infoClsHokm._Score_TafavotBandYe98_Hokm
                _Var_InfoClsHokm._Update_Score_TafavotBandYe98_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_Tarmim = infoClsHokm._Score_Tarmim
                _Var_InfoClsHokm._Update_Score_Tarmim = _Updated._Yes
                _Var_InfoClsHokm._Score_Tarmim_Hokm = infoClsHokm._Score_Tarmim_Hokm
                _Var_InfoClsHokm._Update_Score_Tarmim_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeTakhassosi = infoClsHokm._Score_FogholadeTakhassosi
                _Var_InfoClsHokm._Update_Score_FogholadeTakhassosi = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeTakhassosi_Hokm = infoClsHokm._Score_FogholadeTakhassosi_Hokm
                _Var_InfoClsHokm._Update_Score_FogholadeTakhassosi_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeKhas = infoClsHokm._Score_FogholadeKhas
                _Var_InfoClsHokm._Update_Score_FogholadeKhas = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeKhas_Hokm = infoClsHokm._Score_FogholadeKhas_Hokm
                _Var_InfoClsHokm._Update_Score_FogholadeKhas_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeMashaghelKhadamati = infoClsHokm._Score_FogholadeMashaghelKhadamati
                _Var_InfoClsHokm._Update_Score_FogholadeMashaghelKhadamati = _Updated._Yes
                _Var_InfoClsHokm._Score_FogholadeMashaghelKhadamati_Hokm = infoClsHokm._Score_FogholadeMashaghelKhadamati_Hokm
                _Var_InfoClsHokm._Update_Score_FogholadeMashaghelKhadamati_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Score_Vige = infoClsHokm._Score_Vige
                _Var_InfoClsHokm._Update_Score_Vige = _Updated._Yes
                _Var_InfoClsHokm._Score_Vige_Hokm = infoClsHokm._Score_Vige_Hokm
                _Var_InfoClsHokm._Update_Score_Vige_Hokm = _Updated._Yes
                ' The year markers for the last Tadil and TafavotBandYe98 values, BandZ, and the
                ' BandZ Modiriat and Shoghl pairs exist only in this layout. The header and detail
                ' layout does not store them.
                _Var_InfoClsHokm._Year_Last_Fi_Tadil = infoClsHokm._Year_Last_Fi_Tadil
                _Var_InfoClsHokm._Year_Last_Fi_TafavotBandYe98 = infoClsHokm._Year_Last_Fi_TafavotBandYe98
                _Var_InfoClsHokm._BandZ = infoClsHokm._BandZ
                _Var_InfoClsHokm._Type_For_Form_Hokm = infoClsHokm._Type_For_Form_Hokm
                _Var_InfoClsHokm._Score_FogholadeModiriat_BandZ = infoClsHokm._Score_FogholadeModiriat_BandZ
                _Var_InfoClsHokm._FogholadeModiriat_BandZ = infoClsHokm._FogholadeModiriat_BandZ
                _Var_InfoClsHokm._Score_FogholadeModiriat_BandZ_Hokm = infoClsHokm._Score_FogholadeModiriat_BandZ_Hokm
                _Var_InfoClsHokm._FogholadeModiriat_BandZ_Hokm = infoClsHokm._FogholadeModiriat_BandZ_Hokm
                _Var_InfoClsHokm._Score_FogholadeShoghl_BandZ = infoClsHokm._Score_FogholadeShoghl_BandZ
                _Var_InfoClsHokm._FogholadeShoghl_BandZ = infoClsHokm._FogholadeShoghl_BandZ
                _Var_InfoClsHokm._Score_FogholadeShoghl_BandZ_Hokm = infoClsHokm._Score_FogholadeShoghl_BandZ_Hokm
                _Var_InfoClsHokm._FogholadeShoghl_BandZ_Hokm = infoClsHokm._FogholadeShoghl_BandZ_Hokm
                _Var_InfoClsHokm._Update_Year_Last_Fi_Tadil = _Updated._Yes
                _Var_InfoClsHokm._Update_Year_Last_Fi_TafavotBandYe98 = _Updated._Yes
                _Var_InfoClsHokm._Update_BandZ = _Updated._Yes
                _Var_InfoClsHokm._Update_Score_FogholadeModiriat_BandZ = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholadeModiriat_BandZ = _Updated._Yes
                _Var_InfoClsHokm._Update_Score_FogholadeModiriat_BandZ_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholadeModiriat_BandZ_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_Score_FogholadeShoghl_BandZ = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholadeShoghl_BandZ = _Updated._Yes
                _Var_InfoClsHokm._Update_Score_FogholadeShoghl_BandZ_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholadeShoghl_BandZ_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_Tabaghe_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_Rotbe_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_PerfectTalent_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_Rank_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_Vige = _Updated._Yes
                _Var_InfoClsHokm._Update_Shoghl_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholadeModiriat_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_Shaghel_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbigh_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholadeIsargari_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_KhGang_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_Barjestegi_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholadeShoghl_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholadeSakhtiKar_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholadeIsargari51_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_MabeoTefavoteT2BandZM87Isaragran_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_Vige_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_RotbeHerfei_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_GradeRotbe_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_HadeaghlDaryafti_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholAdeNeshanhaiDolai_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_DarsadZarib = _Updated._Yes
                _Var_InfoClsHokm._Update_Course_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_Raste_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_Aelemandi_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_Olad_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_ToseaYafteh_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_BadiAbohava_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbigh_J_1_B_Alef_T_12_1403 = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbigh_J_1_B_Alef_T_12_1402 = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbigh_J_1_B_Alef_T_12_1401 = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbigh_J_1_B_Alef_T_12_1400 = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbigh_J_1_B_Alef_T_12_1399 = _Updated._Yes
                _Var_InfoClsHokm._Update_RotbeBandi = _Updated._Yes
                _Var_InfoClsHokm._Update_Load_From_Personli = _Updated._Yes
                _Var_InfoClsHokm._Update_Barjestegi = _Updated._Yes
                _Var_InfoClsHokm._Update_ChildNo = _Updated._Yes
                _Var_InfoClsHokm._Update_DtEnd = _Updated._Yes
                _Var_InfoClsHokm._Update_DtStart = _Updated._Yes
                _Var_InfoClsHokm._Update_Aelemandi = _Updated._Yes
                _Var_InfoClsHokm._Update_BadiAbohava = _Updated._Yes
                _Var_InfoClsHokm._Update_Score_TafavotBandYe98_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_Olad = _Updated._Yes
                _Var_InfoClsHokm._Update_Fi_Tadil_Calc = _Updated._Yes
                _Var_InfoClsHokm._Update_Score_Tadil_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_ToseaYafteh = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholadeSakhtiKar = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholadeShoghl = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholAdeNeshanhaiDolai = _Updated._Yes
                _Var_InfoClsHokm._Update_GradeRotbe = _Updated._Yes
                _Var_InfoClsHokm._Update_HadeaghlDaryafti = _Updated._Yes
                _Var_InfoClsHokm._Update_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholadeIsargari = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholadeIsargari51 = _Updated._Yes
                _Var_InfoClsHokm._Update_KhGang = _Updated._Yes
                _Var_InfoClsHokm._Update_MabeoTefavoteT2BandZM87Isaragran = _Updated._Yes
                _Var_InfoClsHokm._Update_FogholadeModiriat = _Updated._Yes
                _Var_InfoClsHokm._Update_Post = _Updated._Yes
                _Var_InfoClsHokm._Update_Raste_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_RotbeHerfei = _Updated._Yes
                _Var_InfoClsHokm._Update_Rotbe = _Updated._Yes
                _Var_InfoClsHokm._Update_PerfectTalent = _Updated._Yes
                _Var_InfoClsHokm._Update_Rank = _Updated._Yes
                _Var_InfoClsHokm._Update_Sal = _Updated._Yes
                _Var_InfoClsHokm._Update_Score = _Updated._Yes
                _Var_InfoClsHokm._Update_Shaghel = _Updated._Yes
                _Var_InfoClsHokm._Update_Shoghl = _Updated._Yes
                _Var_InfoClsHokm._Update_Show_None_Calc = _Updated._Yes
                _Var_InfoClsHokm._Update_Raste = _Updated._Yes
                _Var_InfoClsHokm._Update_Tabaghe = _Updated._Yes
                _Var_InfoClsHokm._Update_Tadil = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotBandYe98 = _Updated._Yes
                _Var_InfoClsHokm._Update_TafavotTatbigh = _Updated._Yes
                _Var_InfoClsHokm._Update_Type = _Updated._Yes
                _Var_InfoClsHokm._Update_TypeEstekhdam_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_TypeIsar_Hokm = _Updated._Yes
                _Var_InfoClsHokm._Update_Vige = _Updated._Yes
                _Var_InfoClsHokm._Update_Score_Vige = _Updated._Yes
                _Var_InfoClsHokm._Update_Score_RotbeBandi = _Updated._Yes
                _Var_InfoClsHokm._Update_Score_Tadil = _Updated._Yes
                _Var_InfoClsHokm._Update_Score_TafavotBandYe98 = _Updated._Yes
                _Var_InfoClsHokm._Update_Score_Tarmim = _Updated._Yes
                _Var_InfoClsHokm._Update_Score_FogholadeTakhassosi = _Updated._Yes
                _Var_InfoClsHokm._Update_Score_FogholadeKhas = _Updated._Yes
                _Var_InfoClsHokm._Update_Score_FogholadeMashaghelKhadamati = _Updated._Yes
                _Var_InfoClsHokm._Update_CodePost_Calrorio = _Updated._Yes
                ' The six Max_Score and Last flags depend on two tests: _Shoghl must be non-zero
                ' and _Type must be none of 9, 3 or 5. Shoghl 4,000,000 with Type 1 sets them to
                ' _Yes. Shoghl 0, or Type 3, sets them to _No. And evaluates all comparisons,
                ' which is harmless here because none of them has side effects.
                If _Var_InfoClsHokm._Shoghl <> 0 And _Var_InfoClsHokm._Type <> 9 And _Var_InfoClsHokm._Type <> 3 And _Var_InfoClsHokm._Type <> 5 Then
                    _Var_InfoClsHokm._Update_Max_Score_Tadil_Hokm = _Updated._Yes
                    _Var_InfoClsHokm._Update_Max_Score_TafavotBandYe98_Hokm = _Updated._Yes
                    _Var_InfoClsHokm._Update_Max_Score_Tadil = _Updated._Yes
                    _Var_InfoClsHokm._Update_Max_Score_TafavotBandYe98 = _Updated._Yes
                    _Var_InfoClsHokm._Update_Last_Tadil_Hokm = _Updated._Yes
                    _Var_InfoClsHokm._Update_Last_TafavotBandYe98_Hokm = _Updated._Yes
                Else
                    ' In the _No case the Max_Score and Last values are still assigned to the
                    ' object, but their flags are set to _No, which differs from the unconditional
                    ' _Yes on the header layout.
                    _Var_InfoClsHokm._Update_Max_Score_Tadil_Hokm = _Updated._No
                    _Var_InfoClsHokm._Update_Max_Score_TafavotBandYe98_Hokm = _Updated._No
                    _Var_InfoClsHokm._Update_Max_Score_Tadil = _Updated._No
                    _Var_InfoClsHokm._Update_Max_Score_TafavotBandYe98 = _Updated._No
                    _Var_InfoClsHokm._Update_Last_Tadil_Hokm = _Updated._No
                    _Var_InfoClsHokm._Update_Last_TafavotBandYe98_Hokm = _Updated._No
                End If
                ' A caller passing 0 sets the stored flag to 1. The default of 1 keeps whatever
                ' value was copied from infoClsHokm.
                If _Var_Load_From_Personli = 0 Then
                    _Var_InfoClsHokm._Load_From_Personli = 1
                End If
                _Var_InfoClsHokm._Type_For_Form_Hokm = infoClsHokm._Type_For_Form_Hokm
                ' An _Id_TbHokm of 0 means no ClsHokm row exists yet.
                If infoClsHokm._Id_TbHokm = 0 Then
                    ' The new id is written into infoClsHokm before it is returned, and the value
                    ' _Insert returns is passed on unchanged.
                    infoClsHokm._Id_TbHokm = New ClsHokmAccess()._Insert(_Var_InfoClsHokm, _TypeDataBase.None, "")
                    Return infoClsHokm._Id_TbHokm
                Else
                    ' IIf evaluates both the id and -1 before choosing, then returns an Object
                    ' that becomes the Long result. A successful update returns the id passed in,
                    ' and a failed one returns -1.
                    Return IIf(New ClsHokmAccess()._Update(_Var_InfoClsHokm, _TypeDataBase.None, ""), infoClsHokm._Id_TbHokm, -1)
                End If
                '----End حقوق
            End If

        Catch ex As Exception
            ' Any exception from parsing, conversion or the access classes is shown in a message
            ' box with an empty caption. The function then returns 0.
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Function


#End Region


End Class
