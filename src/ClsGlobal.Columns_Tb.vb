' Holds, inside the partial class ClsGlobal, nested enums in which every member has an explicit
' integer value. Together the values form one numbering from 1 to 563. Most numbers belong to
' exactly one member. Reused numbers such as 228, 229 and 303–307 keep the same member name
' wherever they appear. Because each member has its own initializer, reordering members leaves
' values unchanged. A member added without an initializer would take the previous member's value
' plus one, which could collide with a number another enum already uses. With no modifier or As
' clause, each enum is Public with Integer underlying type.
Partial Public Class ClsGlobal
#Region "Declare Columns"
    ''' <summary>
    ''' Covers 239–250 except 247. _Columns_Prs holds 247 as _Dt_Ejra, so a new member here must not
    ''' reuse it.
    ''' </summary>
    Enum _Columns_TbTakafol
        _Name_TbTakafol = 239
        _Family_TbTakafol = 240
        _NFather_TbTakafol = 241
        _Code_TbTakafol = 242
        _DtBorn_TbTakafol = 243
        _Nesbat_TbTakafol = 244
        _Jensiat_TbTakafol = 245
        _OccupationState_TbTakafol = 246
        ''' <summary>
        ''' Jumps from 246 to 248 because 247 belongs to _Columns_Prs.
        ''' </summary>
        _ID_Log_TbTakafol = 248
        _DateModified_TbTakafol = 249
        _Status_Taahol_TbTakafol = 250
    End Enum
    ''' <summary>
    ''' The largest enum here. It mostly pairs a plain member with a _Hokm member of the same stem,
    ''' and the two sides get unrelated numbers. For example, _Tabaghe is 81 and _Tabaghe_Hokm is
    ''' 255. A stem's value therefore cannot be derived from its partner's.
    ''' </summary>
    Enum _Columns_HokmLastTwoYear

        ''' <summary>
        ''' _DtStart and _Type also exist in _Columns_DBedehiKosor with values 67 and 73, versus 78
        ''' and 100 here. A member name alone does not fix a value, so callers must qualify with the
        ''' enum name.
        ''' </summary>
        _DtStart = 78
        _DtEnd = 79
        _Per = 80
        _Tabaghe = 81
        _Rotbe = 82
        _Post = 83
        _Shoghl = 84
        _FogholadeModiriat = 85
        _Shaghel = 86
        _TafavotTatbigh = 87
        _FogholadeIsargari = 88
        _KhGang = 89
        _Barjestegi = 90
        _FogholadeShoghl = 91
        _FogholadeSakhtiKar = 92
        _Tadil = 93
        _FogholadeIsargari51 = 94
        _MabeoTefavoteT2BandZM87Isaragran = 95
        _Vige = 96
        _MSum = 97
        _Sal = 98
        _Raste = 99
        _Type = 100
        ''' <summary>
        ''' The sequence jumps from 100 to 210. Values 101–208 are used by _Columns_TbOne,
        ''' _Columns_TbThree, _Columns_TbFour and _Columns_TbH580.
        ''' </summary>
        _TypeEstekhdam_Hokm = 210
        _TypeIsar_Hokm = 211
        ''' <summary>
        ''' Resumes at 221 after the 210–211 pair. 220 appears in no enum here.
        ''' </summary>
        _RotbeHerfei = 221
        _Score = 222
        _TafavotBandYe98 = 223
        _Aelemandi = 224
        _Olad = 225
        _ToseaYafteh = 226
        _BadiAbohava = 227
        _GradeRotbe = 228
        ''' <summary>
        ''' 228 and 229 also appear, with the same names, in _Columns_TbH580 and _Columns_Prs.
        ''' Changing one copy alone breaks that match.
        ''' </summary>
        _ChildNo = 229
        _Show_None_Calc = 230
        _Course = 231
        _Score_Tadil_Hokm = 232
        _Fi_Tadil_Calc = 233
        ''' <summary>
        ''' A new block starts at 251, right after _Columns_TbTakafol ends at 250.
        ''' </summary>
        _FogholAdeNeshanhaiDolai = 251
        _HadeaghlDaryafti = 252
        _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = 253
        _Score_TafavotBandYe98_Hokm = 254
        _Tabaghe_Hokm = 255
        _Rotbe_Hokm = 256
        _Shoghl_Hokm = 257
        _FogholadeModiriat_Hokm = 258
        _Shaghel_Hokm = 259
        _TafavotTatbigh_Hokm = 260
        _FogholadeIsargari_Hokm = 261
        _KhGang_Hokm = 262
        _Barjestegi_Hokm = 263
        _FogholadeShoghl_Hokm = 264
        _FogholadeSakhtiKar_Hokm = 265
        _FogholadeIsargari51_Hokm = 266
        _MabeoTefavoteT2BandZM87Isaragran_Hokm = 267
        _Vige_Hokm = 268
        _RotbeHerfei_Hokm = 269
        _GradeRotbe_Hokm = 270
        _HadeaghlDaryafti_Hokm = 271
        _FogholAdeNeshanhaiDolai_Hokm = 272
        _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm = 273
        ''' <summary>
        ''' _DarsadZarib has no _Hokm partner. The next value skips 275 and 276, which appear in no
        ''' enum here.
        ''' </summary>
        _DarsadZarib = 274
        _Course_Hokm = 277
        ''' <summary>
        ''' Set to 209 while its neighbours are in the 270s and 280s. This number comes from the gap
        ''' in _Columns_TbH580 between 208 and 212, next to 210 and 211 above.
        ''' </summary>
        _Raste_Hokm = 209
        _Aelemandi_Hokm = 278
        _Olad_Hokm = 279
        _ToseaYafteh_Hokm = 280
        _BadiAbohava_Hokm = 281
        _Load_From_Personli = 282
        _Post_Maghamat = 283
        _TafavotTatbigh_Maghamat = 284
        _Post_Maghamat_Hokm = 285
        _TafavotTatbigh_Maghamat_Hokm = 286
        _Score_Vige = 287
        ''' <summary>
        ''' Skips 288 and 289, which are _Calculated_Parameter_TbH580 and _Current_Parameter_TbH580.
        ''' </summary>
        _Calculated_Parameter = 290
        _Current_Parameter = 291
        ''' <summary>
        ''' Skips 292, which belongs to _Columns_HBedehiKosor.
        ''' </summary>
        _TafavotTatbigh_J_1_B_Alef_T_12_1402 = 293
        _TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm = 294
        _TafavotTatbighSal90 = 295
        _TafavotTatbighKalanshahr = 296
        _TafavotTatbighSal90_Hokm = 297
        _TafavotTatbighKalanshahr_Hokm = 298
        _FogholadeHemayatGhazai = 299
        _FogholadeHemayatGhazai_Hokm = 300
        _RotbeBandi = 301
        _RotbeBandi_Hokm = 302
        ''' <summary>
        ''' 303–307 are repeated with identical names in _Columns_TbH580, and 303 is also _rank in
        ''' _Columns_Prs. VB compares names without regard to case.
        ''' </summary>
        _Rank = 303
        _Rank_Hokm = 304
        _Tarmim1400 = 305
        _Tarmim1400_hokm = 306
        _Score_RotbeBandi = 307
        _Tadil_Hokm = 308
        _TafavotBandYe98_Hokm = 309
        _Last_Tadil_Hokm = 310
        _Last_TafavotBandYe98_Hokm = 311
        _Max_Score_Tadil_Hokm = 312
        _Max_Score_TafavotBandYe98_Hokm = 313
        ''' <summary>
        ''' Jumps to 350 because 314–349 belong to _Columns_HeaderHokm580. 356–361 follow in
        ''' _Columns_TbH580.
        ''' </summary>
        _TafavotTatbigh_J_1_B_Alef_T_12_1401 = 350
        _TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm = 351
        _TafavotTatbigh_J_1_B_Alef_T_12_1400 = 352
        _TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm = 353
        _TafavotTatbigh_J_1_B_Alef_T_12_1399 = 354
        _TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm = 355
        ''' <summary>
        ''' 362–371 alternate among this enum, _Columns_HeaderHokm580, _Columns_TbH580 and
        ''' _Columns_Prs, one or two numbers each.
        ''' </summary>
        _CodePostHokm_Calrorio = 362
        _ID_TbPost_Hokm = 365
        _PerfectTalent_Hokm = 369
        _Max_Score_Tadil = 372
        _Max_Score_TafavotBandYe98 = 373
        _FogholadeTakhassosi = 376
        _Score_FogholadeTakhassosi = 377
        _FogholadeTakhassosi_Hokm = 378
        _Score_FogholadeTakhassosi_Hokm = 379
        ''' <summary>
        ''' In this 1403 pair the _Hokm member has the lower number (380 before 381). The other year
        ''' pairs above give the plain member the lower number.
        ''' </summary>
        _TafavotTatbigh_J_1_B_Alef_T_12_1403_Hokm = 380
        _TafavotTatbigh_J_1_B_Alef_T_12_1403 = 381
        ''' <summary>
        ''' 527–531 give _Type_For_Form members to several enums. This enum, _Columns_TbOne,
        ''' _Columns_TbThree and _Columns_HeaderHokm580 take 527, 528, 530 and 531.
        ''' </summary>
        _Type_For_Form_Hokm = 527
        _FogholadeKhas = 532
        _Score_FogholadeKhas = 533
        _FogholadeKhas_Hokm = 534
        _Score_FogholadeKhas_Hokm = 535
        _FogholadeMashaghelKhadamati = 540
        _Score_FogholadeMashaghelKhadamati = 541
        _FogholadeMashaghelKhadamati_Hokm = 542
        _Score_FogholadeMashaghelKhadamati_Hokm = 543
        ''' <summary>
        ''' 563 is the highest value in any enum here.
        ''' </summary>
        _MSum_Hokm = 563
    End Enum
    ''' <summary>
    ''' Runs 314–349 with no gaps. The last three members sit at 363, 370–371, 374–375 and 531,
    ''' spread among other enums' numbers.
    ''' </summary>
    Enum _Columns_HeaderHokm580
        _DtStart_TbHeaderHokm580 = 314
        _DtEnd_TbHeaderHokm580 = 315
        _Per_TbHeaderHokm580 = 316
        _Tabaghe_TbHeaderHokm580 = 317
        _RotbeShoghli_TbHeaderHokm580 = 318
        _Post_TbHeaderHokm580 = 319
        _MSum_TbHeaderHokm580 = 320
        _Sal_TbHeaderHokm580 = 321
        _Raste_TbHeaderHokm580 = 322
        _Type_TbHeaderHokm580 = 323
        _TypeEstekhdam_Hokm_TbHeaderHokm580 = 324
        _TypeIsar_Hokm_TbHeaderHokm580 = 325
        _RotbeHerfei_TbHeaderHokm580 = 326
        _Score_TbHeaderHokm580 = 327
        _GradeRotbe_TbHeaderHokm580 = 328
        _ChildNo_TbHeaderHokm580 = 329
        _Show_None_Calc_TbHeaderHokm580 = 330
        _Course_TbHeaderHokm580 = 331
        _Tabaghe_Hokm_TbHeaderHokm580 = 332
        _RotbeShoghli_Hokm_TbHeaderHokm580 = 333
        _RotbeHerfei_Hokm_TbHeaderHokm580 = 334
        _GradeRotbe_Hokm_TbHeaderHokm580 = 335
        _DarsadZarib_TbHeaderHokm580 = 336
        _Course_Hokm_TbHeaderHokm580 = 337
        _Raste_Hokm_TbHeaderHokm580 = 338
        _Load_From_Personli_TbHeaderHokm580 = 339
        _Post_Maghamat_TbHeaderHokm580 = 340
        _Post_Maghamat_Hokm_TbHeaderHokm580 = 341
        _Max_Score_Tadil_Hokm_TbHeaderHokm580 = 342
        _Calculated_Parameter_TbHeaderHokm580 = 343
        _Current_Parameter_TbHeaderHokm580 = 344
        _Rank_TbHeaderHokm580 = 345
        _Rank_Hokm_TbHeaderHokm580 = 346
        _Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 = 347
        _Last_Tadil_Hokm_TbHeaderHokm580 = 348
        _Last_TafavotBandYe98_Hokm_TbHeaderHokm580 = 349
        ''' <summary>
        ''' 363 sits between _CodePostHokm_Calrorio (362) and _ID_TbPost_TbH580 (364).
        ''' </summary>
        _CodePost_Calrorio_TbHeaderHokm580 = 363
        _PerfectTalent_TbHeaderHokm580 = 370
        _PerfectTalent_Hokm_TbHeaderHokm580 = 371
        _Max_Score_Tadil_TbHeaderHokm580 = 374
        _Max_Score_TafavotBandYe98_TbHeaderHokm580 = 375
        _Type_For_Form_TbHeaderHokm580 = 531
    End Enum
    ''' <summary>
    ''' Listed out of numeric order: 101–106, then 528 and 562, then 116, then 107–115. Only the
    ''' initializers set the values.
    ''' </summary>
    Enum _Columns_TbOne
        _Sharhe_Tbone = 101
        _StartDate_Tbone = 102
        _EndDate_Tbone = 103
        _Days_Tbone = 104
        _Month_Tbone = 105
        _Years_Tbone = 106
        ''' <summary>
        ''' _Type_For_Form_TbFour is 552, far from 527–531, with _Columns_TbHMoafiatAzKosor starting
        ''' right after it.
        ''' </summary>
        _Type_For_Form_TbOne = 528
        ''' <summary>
        ''' 562 lies far from this enum's 101–116 block. Its value must stay as set, not follow its
        ''' position.
        ''' </summary>
        _By_Sanavat_Bime_TbOne = 562
        ''' <summary>
        ''' Value 116 is listed before 107. Removing its initializer would make it 563 (previous
        ''' member plus one), which duplicates _MSum_Hokm.
        ''' </summary>
        _SharheBime_Tbone = 116
        _DaysBime_Tbone = 107
        _MonthsBime_Tbone = 108
        _YearsBime_Tbone = 109
        _SumYears_Tbone = 110
        _SumMonths_Tbone = 111
        _SumDays_Tbone = 112
        _SumYearsBime_Tbone = 113
        _SumMonthsBime_Tbone = 114
        _SumDaysBime_Tbone = 115
    End Enum
    ''' <summary>
    ''' Continues directly after _Columns_TbOne (ends at 116) with 117–122. Later members take 234
    ''' and 530.
    ''' </summary>
    Enum _Columns_TbThree
        _Sharhe_TbThree = 117
        _StartDate_TbThree = 118
        _EndDate_TbThree = 119
        _Days_TbThree = 120
        _Months_TbThree = 121
        _Years_TbThree = 122
        ''' <summary>
        ''' 234 sits just before _Columns_Prs's 235–238 block.
        ''' </summary>
        _AccetedInSanavat_TbThree = 234
        _Type_For_Form_TbThree = 530
    End Enum
    ''' <summary>
    ''' 123–135 follow on from _Columns_TbThree. _Type_For_Form_TbFour is placed separately at 552.
    ''' </summary>
    Enum _Columns_TbFour
        _Sharhe_TbFour = 123
        _StartDate_TbFour = 124
        _EndDate_TbFour = 125
        _Days_TbFour = 126
        _Months_TbFour = 127
        _Years_TbFour = 128
        _DayToDay_TbFour = 129
        _DtMadrak_TbFour = 130
        _SnMadrak_TbFour = 131
        _DtVariz_TbFour = 132
        _Tozih_TbFour = 133
        _Bedhi_TbFour = 134
        _MabKsr_TbFour = 135
        _Type_For_Form_TbFour = 552
    End Enum
    ''' <summary>
    ''' Covers 153–219 with gaps. 173 is used nowhere here, and 209–211 are in
    ''' _Columns_HokmLastTwoYear. Later members reuse or extend numbers held by other enums.
    ''' </summary>
    Enum _Columns_TbH580
        _Name_TbH580 = 153
        _Family_TbH580 = 154
        _NFather_TbH580 = 155
        _CMeli_TbH580 = 156
        _ShSh_TbH580 = 157
        _serialSh_TbH580 = 158
        _DtBorn_TbH580 = 159
        _MSodor_TbH580 = 160
        _Jensiat_TbH580 = 161
        _madrak_TbH580 = 162
        _DtMadrak_TbH580 = 163
        _ReshteMadrak_TbH580 = 164
        _Isar_TbH580 = 165
        _TypeSandoughBazneshastegi_TbH580 = 166
        _dtEstekhdam_TbH580 = 167
        _Raste_TbH580 = 168
        _Post_TbH580 = 169
        _Rotbe_TbH580 = 170
        _Tabaghe_TbH580 = 171
        _Bimeh_TbH580 = 172
        ''' <summary>
        ''' 173 is skipped and appears in no enum here.
        ''' </summary>
        _MsBargharari_TbH580 = 174
        _DtEjra_TbH580 = 175
        _DtBargharari_TbH580 = 176
        _mBargharariHoghogh_TbH580 = 177
        _Nbank_TbH580 = 178
        _ShHesab_TbH580 = 179
        _Nshobe_TbH580 = 180
        _Cshobe_TbH580 = 181
        _Adress_TbH580 = 182
        _Tel_TbH580 = 183
        _Mob_TbH580 = 184
        _kPosti_TbH580 = 185
        _ShMostakhdem_TbH580 = 186
        _Sabghe_TbH580 = 187
        _Tedad_TbH580 = 188
        _Month_TbH580 = 189
        _Day_TbH580 = 190
        _SeriHarf_TbH580 = 191
        _SeriNumber_TbH580 = 192
        _StateBaz_TbH580 = 193
        _MBorn_TbH580 = 194
        _TypeEstekhdam_TbH580 = 195
        _SnDaftarKol_TbH580 = 196
        _SnForm_TbH580 = 197
        _DtForm_TbH580 = 198
        _GorohTashvighi_TbH580 = 199
        _GorohErfaghi_TbH580 = 200
        _ID_Mantaghe_TbH580 = 201
        _ID_TbH580 = 202
        _ID_Log_TbH580 = 203
        _DtRegister_TbH580 = 204
        ''' <summary>
        ''' From 205 to 208, some members drop the _TbH580 suffix. Their values still stay in this
        ''' enum's 153–219 run.
        ''' </summary>
        _TabagheTashvighi = 205
        _User_Modified = 206
        _Status_TbH580 = 207
        _Type_TbH580 = 208
        _TimeRegister_TbH580 = 212
        _Sal_Tajil_TbH580 = 213
        _Mah_Tajil_TbH580 = 214
        _Roz_Tajil_TbH580 = 215
        _SabegheModiriat_TbH580 = 216
        _Ave_TbH580 = 217
        _Hogh_TbH580 = 218
        _Serial_TbH580 = 219
        ''' <summary>
        ''' 288 and 289 lie inside _Columns_HokmLastTwoYear's 251–313 span but are not used by it.
        ''' </summary>
        _Calculated_Parameter_TbH580 = 288
        _Current_Parameter_TbH580 = 289
        ''' <summary>
        ''' These members share value and name with _Columns_HokmLastTwoYear, and partly with
        ''' _Columns_Prs. Renumbering any one copy breaks the match.
        ''' </summary>
        _GradeRotbe = 228
        _ChildNo = 229
        _Rank = 303
        _Rank_Hokm = 304
        _Tarmim1400 = 305
        _Tarmim1400_hokm = 306
        _Score_RotbeBandi = 307
        ''' <summary>
        ''' The _Calrorio codes here (356–361) sit right after the 350–355 block of
        ''' _Columns_HokmLastTwoYear. Related _Calrorio members elsewhere use 362, 363 and 515.
        ''' </summary>
        _CodePost_Calrorio = 356
        _CodeDastgah_Calrorio = 357
        _CodeShahresatanMahalKhedmat_Calrorio = 358
        _CodeMSodor_Calrorio = 359
        _CodeMadrak_Calrorio = 360
        _CodeReshtehMadrak_Calrorio = 361
        ''' <summary>
        ''' 364 sits between 363 in _Columns_HeaderHokm580 and 365 in _Columns_HokmLastTwoYear.
        ''' </summary>
        _ID_TbPost_TbH580 = 364
        _PerfectTalent_Tbh580 = 367
        _ID_Mantaghe_Sodor_TbH580 = 382
        ''' <summary>
        ''' 561 falls just after _Columns_TbHMoafiatAzKosor (553–560) and before
        ''' _By_Sanavat_Bime_TbOne (562).
        ''' </summary>
        _Registered_Calrorio = 561
    End Enum
    ''' <summary>
    ''' Covers 67–77, directly after _Columns_HBedehiKosor's 54–66. _For_TypeBedehi_TbdBedehiKosor
    ''' is placed at 549.
    ''' </summary>
    Enum _Columns_DBedehiKosor
        ''' <summary>
        ''' Same name as _Columns_HokmLastTwoYear._DtStart (78), but a different value. Unqualified
        ''' use resolves by enum type, not by name.
        ''' </summary>
        _DtStart = 67
        _DtEnd = 68
        _Sharhe = 69
        _sal_TbDBedehiKosor = 70
        _mah_TbDBedehiKosor = 71
        _roz_TbDBedehiKosor = 72
        _Type = 73
        _Dt_Register = 74
        _ID_Log_TbDBedehiKosor = 75
        _Sn_Govahi = 76
        _Dt_Sodor_Govahi = 77
        ''' <summary>
        ''' 549 follows _ID_Mantaghe_TbHBedhiKosor (548) in the enum below.
        ''' </summary>
        _For_TypeBedehi_TbdBedehiKosor = 549
    End Enum
    ''' <summary>
    ''' Covers 54–66 directly after _Columns_Prs's 1–53. Its two later members take 292 and 548.
    ''' </summary>
    Enum _Columns_HBedehiKosor
        _Mabna = 54
        _Sahm_Mostakhdem = 55
        _sal = 56
        _mah = 57
        _roz = 58
        _Type_Bedhi = 59
        _Sn_HBedehiKosor = 60
        _Dt_HBedehiKosor = 61
        _DtSodor_HBedehiKosor = 62
        _TedadGhest = 63
        _FiGhest = 64
        _Status = 65
        _Sahm_Mostakhdem_H = 66
        ''' <summary>
        ''' 292 lies inside _Columns_HokmLastTwoYear's 251–313 span and fills its gap between 291
        ''' and 293.
        ''' </summary>
        _DtEjra_TbHBedehiKosor = 292
        _ID_Mantaghe_TbHBedhiKosor = 548
    End Enum
    ''' <summary>
    ''' A contiguous run, 385–411, listed in value order. 383 and 384 appear in no enum here.
    ''' </summary>
    Enum _Columns_TbBedehiKosorJanbazan
        _ID_TbBedehiKosorJanbazan = 385
        _Id_TbPrs = 386
        _Id_TbMantaghe = 387
        _Days_Rasmi_GhirRasmi_TbBedehiKosorJanbazan = 388
        _Month_Rasmi_GhirRasmi_TbBedehiKosorJanbazan = 389
        _Years_Rasmi_GhirRasmi_TbBedehiKosorJanbazan = 390
        _Days_Erfaghi_TbBedehiKosorJanbazan = 391
        _Month_Erfaghi_TbBedehiKosorJanbazan = 392
        _Years_Erfaghi_TbBedehiKosorJanbazan = 393
        _Days_Bazneshastegi_TbBedehiKosorJanbazan = 394
        _Month_Bazneshastegi_TbBedehiKosorJanbazan = 395
        _Years_Bazneshastegi_TbBedehiKosorJanbazan = 396
        _Last_Hoghogh_MashmolKosor_Hokm_TbBedehiKosorJanbazan = 397
        _Last_Hoghogh_MashmolKosor_Form580_TbBedehiKosorJanbazan = 398
        _Darsad_MashmolKosor_TbBedehiKosorJanbazan = 399
        _Bedehi_Last_Hoghogh_MashmolKosor_Hokm_TbBedehiKosorJanbazan = 400
        _Bedehi_Last_Hoghogh_MashmolKosor_Form580_TbBedehiKosorJanbazan = 401
        _Mabeotafavot_Hoghogh_SanavatErfaghi_Hokm_TbBedehiKosorJanbazan = 402
        _Mabeotafavot_Hoghogh_SanavatErfaghi_Form580_TbBedehiKosorJanbazan = 403
        _Bedehi_Mabeotafavot_Hoghogh_SanavatErfaghi_Hokm_TbBedehiKosorJanbazan = 404
        _Bedehi_Mabeotafavot_Hoghogh_SanavatErfaghi_Form580_TbBedehiKosorJanbazan = 405
        _Sum_Bedehi_Hokm_TbBedehiKosorJanbazan = 406
        _Sum_Bedehi_Form580_TbBedehiKosorJanbazan = 407
        _ID_TbUser = 408
        _DtTimeRegister_TbBedehiKosorJanbazan = 409
        _SnSodor_TbBedehiKosorJanbazan = 410
        _DtSodor_TbBedehiKosorJanbazan = 411
    End Enum
    ''' <summary>
    ''' Runs 412–526 contiguously, then 536–539 and 544–547. Its stems largely match
    ''' _Columns_HokmLastTwoYear with a _TbHokmBedehiKosorJanbazan suffix, but in one ascending
    ''' order. It does not keep the other enum's numbering.
    ''' </summary>
    Enum _Columns_TbHokmBedehiKosorJanbazan
        _DtStart_TbHokmBedehiKosorJanbazan = 412
        _DtEnd_TbHokmBedehiKosorJanbazan = 413
        _Per_TbHokmBedehiKosorJanbazan = 414
        _Tabaghe_TbHokmBedehiKosorJanbazan = 415
        _Rotbe_TbHokmBedehiKosorJanbazan = 416
        _Post_TbHokmBedehiKosorJanbazan = 417
        _Shoghl_TbHokmBedehiKosorJanbazan = 418
        _FogholadeModiriat_TbHokmBedehiKosorJanbazan = 419
        _Shaghel_TbHokmBedehiKosorJanbazan = 420
        _TafavotTatbigh_TbHokmBedehiKosorJanbazan = 421
        _FogholadeIsargari_TbHokmBedehiKosorJanbazan = 422
        _KhGang_TbHokmBedehiKosorJanbazan = 423
        _Barjestegi_TbHokmBedehiKosorJanbazan = 424
        _FogholadeShoghl_TbHokmBedehiKosorJanbazan = 425
        _FogholadeSakhtiKar_TbHokmBedehiKosorJanbazan = 426
        _Tadil_TbHokmBedehiKosorJanbazan = 427
        _FogholadeIsargari51_TbHokmBedehiKosorJanbazan = 428
        _MabeoTefavoteT2BandZM87Isaragran_TbHokmBedehiKosorJanbazan = 429
        _Vige_TbHokmBedehiKosorJanbazan = 430
        _MSum_TbHokmBedehiKosorJanbazan = 431
        _Sal_TbHokmBedehiKosorJanbazan = 432
        _Raste_TbHokmBedehiKosorJanbazan = 433
        _Type_TbHokmBedehiKosorJanbazan = 434
        _TypeEstekhdamHokm_TbHokmBedehiKosorJanbazan = 435
        _TypeIsarHokm_TbHokmBedehiKosorJanbazan = 436
        _RotbeHerfei_TbHokmBedehiKosorJanbazan = 437
        _Score_TbHokmBedehiKosorJanbazan = 438
        _TafavotBandYe98_TbHokmBedehiKosorJanbazan = 439
        _Aelemandi_TbHokmBedehiKosorJanbazan = 440
        _Olad_TbHokmBedehiKosorJanbazan = 441
        _ToseaYafteh_TbHokmBedehiKosorJanbazan = 442
        _BadiAbohava_TbHokmBedehiKosorJanbazan = 443
        _GradeRotbe_TbHokmBedehiKosorJanbazan = 444
        _ChildNo_TbHokmBedehiKosorJanbazan = 445
        _Show_None_Calc_TbHokmBedehiKosorJanbazan = 446
        _Course_TbHokmBedehiKosorJanbazan = 447
        _Score_TadilHokm_TbHokmBedehiKosorJanbazan = 448
        _Fi_Tadil_Calc_TbHokmBedehiKosorJanbazan = 449
        _FogholAdeNeshanhaiDolai_TbHokmBedehiKosorJanbazan = 450
        _HadeaghlDaryafti_TbHokmBedehiKosorJanbazan = 451
        _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_TbHokmBedehiKosorJanbazan = 452
        _Score_TafavotBandYe98Hokm_TbHokmBedehiKosorJanbazan = 453
        _TabagheHokm_TbHokmBedehiKosorJanbazan = 454
        _RotbeHokm_TbHokmBedehiKosorJanbazan = 455
        _ShoghlHokm_TbHokmBedehiKosorJanbazan = 456
        _FogholadeModiriatHokm_TbHokmBedehiKosorJanbazan = 457
        _ShaghelHokm_TbHokmBedehiKosorJanbazan = 458
        _TafavotTatbighHokm_TbHokmBedehiKosorJanbazan = 459
        _FogholadeIsargariHokm_TbHokmBedehiKosorJanbazan = 460
        _KhGangHokm_TbHokmBedehiKosorJanbazan = 461
        _BarjestegiHokm_TbHokmBedehiKosorJanbazan = 462
        _FogholadeShoghlHokm_TbHokmBedehiKosorJanbazan = 463
        _FogholadeSakhtiKarHokm_TbHokmBedehiKosorJanbazan = 464
        _FogholadeIsargari51Hokm_TbHokmBedehiKosorJanbazan = 465
        _MabeoTefavoteT2BandZM87IsaragranHokm_TbHokmBedehiKosorJanbazan = 466
        _VigeHokm_TbHokmBedehiKosorJanbazan = 467
        _RotbeHerfeiHokm_TbHokmBedehiKosorJanbazan = 468
        _GradeRotbeHokm_TbHokmBedehiKosorJanbazan = 469
        _HadeaghlDaryaftiHokm_TbHokmBedehiKosorJanbazan = 470
        _FogholAdeNeshanhaiDolaiHokm_TbHokmBedehiKosorJanbazan = 471
        _KaheshNashiazAjraie_J_1_B_Alef_T_12_1400Hokm_TbHokmBedehiKosorJanbazan = 472
        _DarsadZarib_TbHokmBedehiKosorJanbazan = 473
        _CourseHokm_TbHokmBedehiKosorJanbazan = 474
        _RasteHokm_TbHokmBedehiKosorJanbazan = 475
        _AelemandiHokm_TbHokmBedehiKosorJanbazan = 476
        _OladHokm_TbHokmBedehiKosorJanbazan = 477
        _ToseaYaftehHokm_TbHokmBedehiKosorJanbazan = 478
        _BadiAbohavaHokm_TbHokmBedehiKosorJanbazan = 479
        _Load_From_Personli_TbHokmBedehiKosorJanbazan = 480
        _Post_Maghamat_TbHokmBedehiKosorJanbazan = 481
        _TafavotTatbigh_Maghamat_TbHokmBedehiKosorJanbazan = 482
        _Post_MaghamatHokm_TbHokmBedehiKosorJanbazan = 483
        _TafavotTatbigh_MaghamatHokm_TbHokmBedehiKosorJanbazan = 484
        _Score_Vige_TbHokmBedehiKosorJanbazan = 485
        _Calculated_Parameter_TbHokmBedehiKosorJanbazan = 486
        _Current_Parameter_TbHokmBedehiKosorJanbazan = 487
        _TafavotTatbigh_J_1_B_Alef_T_12_1402_TbHokmBedehiKosorJanbazan = 488
        _TafavotTatbigh_J_1_B_Alef_T_12_1402Hokm_TbHokmBedehiKosorJanbazan = 489
        _TafavotTatbighSal90_TbHokmBedehiKosorJanbazan = 490
        _TafavotTatbighKalanshahr_TbHokmBedehiKosorJanbazan = 491
        _TafavotTatbighSal90Hokm_TbHokmBedehiKosorJanbazan = 492
        _TafavotTatbighKalanshahrHokm_TbHokmBedehiKosorJanbazan = 493
        _FogholadeHemayatGhazai_TbHokmBedehiKosorJanbazan = 494
        _FogholadeHemayatGhazaiHokm_TbHokmBedehiKosorJanbazan = 495
        _RotbeBandi_TbHokmBedehiKosorJanbazan = 496
        _RotbeBandiHokm_TbHokmBedehiKosorJanbazan = 497
        _Rank_TbHokmBedehiKosorJanbazan = 498
        _RankHokm_TbHokmBedehiKosorJanbazan = 499
        _Tarmim1400_TbHokmBedehiKosorJanbazan = 500
        _Tarmim1400Hokm_TbHokmBedehiKosorJanbazan = 501
        _Score_RotbeBandi_TbHokmBedehiKosorJanbazan = 502
        _TadilHokm_TbHokmBedehiKosorJanbazan = 503
        _TafavotBandYe98Hokm_TbHokmBedehiKosorJanbazan = 504
        _Last_TadilHokm_TbHokmBedehiKosorJanbazan = 505
        _Last_TafavotBandYe98Hokm_TbHokmBedehiKosorJanbazan = 506
        _Max_Score_TadilHokm_TbHokmBedehiKosorJanbazan = 507
        _Max_Score_TafavotBandYe98Hokm_TbHokmBedehiKosorJanbazan = 508
        _TafavotTatbigh_J_1_B_Alef_T_12_1401_TbHokmBedehiKosorJanbazan = 509
        _TafavotTatbigh_J_1_B_Alef_T_12_1401Hokm_TbHokmBedehiKosorJanbazan = 510
        _TafavotTatbigh_J_1_B_Alef_T_12_1400_TbHokmBedehiKosorJanbazan = 511
        _TafavotTatbigh_J_1_B_Alef_T_12_1400Hokm_TbHokmBedehiKosorJanbazan = 512
        _TafavotTatbigh_J_1_B_Alef_T_12_1399_TbHokmBedehiKosorJanbazan = 513
        _TafavotTatbigh_J_1_B_Alef_T_12_1399Hokm_TbHokmBedehiKosorJanbazan = 514
        ''' <summary>
        ''' 515 is the third _Calrorio code outside _Columns_TbH580, along with 362 and 363.
        ''' </summary>
        _CodePostHokm_Calrorio_TbHokmBedehiKosorJanbazan = 515
        _ID_TbPostHokm_TbHokmBedehiKosorJanbazan = 516
        _PerfectTalentHokm_TbHokmBedehiKosorJanbazan = 517
        _Max_Score_Tadil_TbHokmBedehiKosorJanbazan = 518
        _Max_Score_TafavotBandYe98_TbHokmBedehiKosorJanbazan = 519
        _FogholadeTakhassosi_TbHokmBedehiKosorJanbazan = 520
        _Score_FogholadeTakhassosi_TbHokmBedehiKosorJanbazan = 521
        _FogholadeTakhassosiHokm_TbHokmBedehiKosorJanbazan = 522
        _Score_FogholadeTakhassosiHokm_TbHokmBedehiKosorJanbazan = 523
        ''' <summary>
        ''' As in _Columns_HokmLastTwoYear, the 1403 pair lists its Hokm member (524) before the
        ''' plain one (525).
        ''' </summary>
        _TafavotTatbigh_J_1_B_Alef_T_12_1403Hokm_TbHokmBedehiKosorJanbazan = 524
        _TafavotTatbigh_J_1_B_Alef_T_12_1403_TbHokmBedehiKosorJanbazan = 525
        ''' <summary>
        ''' 527–535 are used by other enums, so the next member resumes at 536.
        ''' </summary>
        _MSumHokm_TbHokmBedehiKosorJanbazan = 526
        ''' <summary>
        ''' 536–539 and 544–547 interleave with _Columns_HokmLastTwoYear's 532–535 and 540–543
        ''' blocks of the same stems.
        ''' </summary>
        _FogholadeKhas_TbHokmBedehiKosorJanbazan = 536
        _Score_FogholadeKhas_TbHokmBedehiKosorJanbazan = 537
        _FogholadeKhasHokm_TbHokmBedehiKosorJanbazan = 538
        _Score_FogholadeKhasHokm_TbHokmBedehiKosorJanbazan = 539
        _FogholadeMashaghelKhadamati_TbHokmBedehiKosorJanbazan = 544
        _Score_FogholadeMashaghelKhadamati_TbHokmBedehiKosorJanbazan = 545
        _FogholadeMashaghelKhadamatiHokm_TbHokmBedehiKosorJanbazan = 546
        _Score_FogholadeMashaghelKhadamatiHokm_TbHokmBedehiKosorJanbazan = 547
    End Enum
    ''' <summary>
    ''' 553–560, listed in value order, right after _Type_For_Form_TbFour (552).
    ''' </summary>
    Enum _Columns_TbHMoafiatAzKosor
        _ID_Mantaghe_TbHMoafiatAzKosor = 553
        _Sn_TBHMoafiatAzKosor = 554
        _Dt_TBHMoafiatAzKosor = 555
        _DtSodor_TbHMoafiatAzKosor = 556
        _Status_TbHMoafiatAzKosor = 557
        _Serial_TbHMoafiatAzKosor = 558
        _ID_TBUser_TbHMoafiatAzKosor = 559
        _DtEjra_TbHMoafiatAzKosor = 560
    End Enum
    ''' <summary>
    ''' Starts the numbering at 1 and runs 1–53 without gaps. The later members take 235–238, 247,
    ''' the shared 228, 229 and 303, then 366, 368 and 551.
    ''' </summary>
    Enum _Columns_Prs
        _Code = 1
        _Name = 2
        _Family = 3
        _NFather = 4
        _CMeli = 5
        _ShSh = 6
        _serialSh = 7
        _DtBorn = 8
        _MSodor = 9
        _Jensiat = 10
        _madrak = 11
        _DtMadrak = 12
        _ReshteMadrak = 13
        _Isar = 14
        _TypeSandoughBazneshastegi = 15
        _dtEstekhdam = 16
        _Raste = 17
        _Post = 18
        _Rotbe = 19
        _Tabaghe = 20
        _Bimeh = 21
        _MsBargharari = 22
        _dtBazneshastegi = 23
        _DtFot = 24
        _DtBargharari = 25
        _mBargharariHoghogh = 26
        _Nbank = 27
        _ShHesab = 28
        _Nshobe = 29
        _Cshobe = 30
        _Adress = 31
        _Tel = 32
        _Mob = 33
        _kPosti = 34
        _ShMostakhdem = 35
        _Sabghe = 36
        _Tedad = 37
        _Month = 38
        _Day = 39
        _SeriHarf = 40
        _SeriNumber = 41
        _StateBaz = 42
        _MBorn = 43
        _TypeEstekhdam = 44
        _SalTagrobe = 45
        _MahTagrobe = 46
        _RozTagrobe = 47
        _SnDaftarKol = 48
        _SnForm = 49
        _DtForm = 50
        _GorohTashvighi = 51
        _GorohErfaghi = 52
        _ID_Mantaghe = 53
        ''' <summary>
        ''' 235–238 fill the space between _Columns_TbThree's 234 and _Columns_TbTakafol's 239.
        ''' </summary>
        _Status_Tahhol_TbPrs = 235
        _RegionShahrdari_TbPrs = 236
        _InsuranceOmr_TbPrs = 237
        _StatusWife_TbPrs = 238
        ''' <summary>
        ''' 247 is the single gap inside _Columns_TbTakafol's 239–250 run.
        ''' </summary>
        _Dt_Ejra = 247
        ''' <summary>
        ''' Same names and values as in _Columns_HokmLastTwoYear and _Columns_TbH580. The value 303
        ''' appears as _rank here and _Rank there, which VB treats as the same name.
        ''' </summary>
        _GradeRotbe = 228
        _ChildNo = 229
        _rank = 303
        ''' <summary>
        ''' 366 and 368 interleave with _Columns_TbH580's 367 and _Columns_HokmLastTwoYear's 365 and
        ''' 369.
        ''' </summary>
        _ID_TbPost_Prs = 366
        _PerfectTalent = 368
        ''' <summary>
        ''' 551 follows 549 and sits before _Columns_TbFour's 552. 550 appears in no enum here.
        ''' </summary>
        _FlgCheck_Id_Mantaghe_TbPrs = 551
    End Enum
#End Region 'Declare Columns

End Class
