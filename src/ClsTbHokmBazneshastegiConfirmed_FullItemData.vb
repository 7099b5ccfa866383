''' <summary>
''' Describes the database table Tb83 as a DataTable whose constructor creates 139 text columns
''' through _BuildTable. Each field has an internal name, which serves as column name and SQL alias.
''' It also has a Persian display label reached through _GetStringName and a ColNNNN database code
''' reached through _AddColumns; both lookups work in either direction and give Nothing for unknown
''' text. _GetSqlCommand writes the select list that renames stored codes to internal names, so
''' query results match these columns by name, except four columns it leaves out. InfoTable holds
''' one record as typed fields with change flags, and Selection is a separate numbered list of
''' options.
''' </summary>
Public Class ClsTbHokmBazneshastegiConfirmed_FullItemData
    Inherits DataTable
    'Const
    Public Const _TablesName As String = "Tb83"

    ''' <summary>
    ''' The internal names are used as DataTable column names, as SQL aliases and as keys in both
    ''' lookup functions. Renaming one changes all of these at once, so every lookup case that
    ''' compares against the constant follows the change.
    ''' </summary>
    Public Const _ID_TbHokmBazneshastegiConfirmed_FullItem As String = "ID_TbHokmBazneshastegiConfirmed_FullItem"
    ''' <summary>
    ''' Followed through the class, ID_TbPrs has the label "شماره پرسنلی" and the code Col1195. It
    ''' is an Int64 field in InfoTable with no _Update_ flag. It is the second item of the query
    ''' list and the second column added by _BuildTable. Tracing one name through every place it
    ''' appears is the quickest check that a rename or a new field was carried everywhere.
    ''' </summary>
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    ''' <summary>
    ''' Serial has the label "سریال" and the code Col1196. Like ID_TbPrs and the record ID, it is an
    ''' Int64 in InfoTable and has no _Update_ flag, so there is no flag that could mark a changed
    ''' serial.
    ''' </summary>
    Public Const _Serial As String = "Serial"
    ''' <summary>
    ''' DtEjra has code Col1197, one below EventCode's Col1198, and it is the fourth column of the
    ''' DataTable. Yet the query lists EventCode first, and _GetStringName tests EventCode first as
    ''' well. Its InfoTable field is Int64, and its _Update_ flag is declared after the flag for
    ''' Course rather than in field order.
    ''' </summary>
    Public Const _DtEjra As String = "DtEjra"
    ''' <summary>
    ''' EventCode maps to Col1198 and to the label "نوع حکم". Its InfoTable field is an Integer, so
    ''' a stored value above 2,147,483,647 cannot be carried in it, even though the text column of
    ''' the DataTable would hold such a value without complaint.
    ''' </summary>
    Public Const _EventCode As String = "EventCode"
    Public Const _TypeEstekhdam As String = "TypeEstekhdam"
    Public Const _Raste As String = "Raste"
    Public Const _TypeIsargari As String = "TypeIsargari"
    Public Const _RotbehShoghli As String = "RotbehShoghli"
    Public Const _Tabaghe As String = "Tabaghe"
    ''' <summary>
    ''' Post has code Col1204 and the label "پست". That label is a single word and the shortest in
    ''' the map, so an input with any extra word or inner space does not match it.
    ''' </summary>
    Public Const _Post As String = "Post"
    Public Const _RotbeHerfei As String = "RotbeHerfei"
    ''' <summary>
    ''' ChildNo is declared between RotbeHerfei and GradeRotbe, and _BuildTable adds its column in
    ''' that same place. Both lookups, however, test it near the end of the scalar cases. Because
    ''' every name and code is distinct, that order changes no result. Its code Col1206 is the only
    ''' code in the Col1195 to Col1209 run that _GetSqlCommand does not select.
    ''' </summary>
    Public Const _ChildNo As String = "ChildNo"
    Public Const _GradeRotbe As String = "GradeRotbe"
    Public Const _Rank As String = "Rank"
    ''' <summary>
    ''' Course ends the first run of scalars, with Col1209, the label "مقطع" and an Integer field in
    ''' InfoTable. DtTimeModified follows it directly, both in the code numbering (Col1210) and in
    ''' the column order of _BuildTable.
    ''' </summary>
    Public Const _Course As String = "Course"

    ''' <summary>
    ''' This field has a column and a column code but no Persian label in _GetStringName.
    ''' </summary>
    Public Const _DtTimeModified_TbHokmBazneshastegiConfirmed_FullItem As String = "DtTimeModified_TbHokmBazneshastegiConfirmed_FullItem"


    ''' <summary>
    ''' DtSodor and NoSodor, Col1211 and Col1212, are the last scalar fields that _GetSqlCommand
    ''' selects. Every field declared from Madrak to StatusTaahol is left out of that list.
    ''' </summary>
    Public Const _DtSodor As String = "DtSodor"
    ''' <summary>
    ''' NoSodor has the label "شماره حکم" and is a String in InfoTable. Its text is therefore kept
    ''' as it is rather than parsed, so characters such as leading zeros survive a copy into the
    ''' record.
    ''' </summary>
    Public Const _NoSodor As String = "NoSodor"
    ''' <summary>
    ''' Madrak (Col1213) is an Integer in InfoTable, while ReshteMadrak (Col1214) is a String. The
    ''' two neighbouring fields therefore need different conversions when they are copied from the
    ''' text columns of this table.
    ''' </summary>
    Public Const _Madrak As String = "Madrak"
    Public Const _ReshteMadrak As String = "ReshteMadrak"

    ''' <summary>
    ''' StatusTaahol is the last scalar field everywhere: its code is Col1215, its column comes just
    ''' before Fi_1, and its case is the last scalar case in each half of both lookups. Its label is
    ''' "وضعیت تاهل".
    ''' </summary>
    Public Const _StatusTaahol As String = "StatusTaahol"

    ''' <summary>
    ''' The Fi, Score and Code groups run in parallel from 1 to 39. Item n of a group appears in
    ''' both halves of _GetStringName, in both halves of _AddColumns, in the _Col_ constants, in
    ''' InfoTable with its _Update_ flag, in _BuildTable and in _GetSqlCommand. A new item must be
    ''' added in all of these places.
    ''' </summary>
    Public Const _Fi_1 As String = "Fi_1"
    Public Const _Fi_2 As String = "Fi_2"
    Public Const _Fi_3 As String = "Fi_3"
    Public Const _Fi_4 As String = "Fi_4"
    Public Const _Fi_5 As String = "Fi_5"
    Public Const _Fi_6 As String = "Fi_6"
    Public Const _Fi_7 As String = "Fi_7"
    Public Const _Fi_8 As String = "Fi_8"
    Public Const _Fi_9 As String = "Fi_9"
    Public Const _Fi_10 As String = "Fi_10"
    Public Const _Fi_11 As String = "Fi_11"
    Public Const _Fi_12 As String = "Fi_12"
    Public Const _Fi_13 As String = "Fi_13"
    Public Const _Fi_14 As String = "Fi_14"
    Public Const _Fi_15 As String = "Fi_15"
    Public Const _Fi_16 As String = "Fi_16"
    Public Const _Fi_17 As String = "Fi_17"
    Public Const _Fi_18 As String = "Fi_18"
    Public Const _Fi_19 As String = "Fi_19"
    Public Const _Fi_20 As String = "Fi_20"
    Public Const _Fi_21 As String = "Fi_21"
    Public Const _Fi_22 As String = "Fi_22"
    Public Const _Fi_23 As String = "Fi_23"
    Public Const _Fi_24 As String = "Fi_24"
    Public Const _Fi_25 As String = "Fi_25"
    Public Const _Fi_26 As String = "Fi_26"
    Public Const _Fi_27 As String = "Fi_27"
    Public Const _Fi_28 As String = "Fi_28"
    Public Const _Fi_29 As String = "Fi_29"
    Public Const _Fi_30 As String = "Fi_30"
    Public Const _Fi_31 As String = "Fi_31"
    Public Const _Fi_32 As String = "Fi_32"
    Public Const _Fi_33 As String = "Fi_33"
    Public Const _Fi_34 As String = "Fi_34"
    Public Const _Fi_35 As String = "Fi_35"
    Public Const _Fi_36 As String = "Fi_36"
    Public Const _Fi_37 As String = "Fi_37"
    Public Const _Fi_38 As String = "Fi_38"
    ''' <summary>
    ''' Fi_39 is the highest item. No lookup rejects or generates numbers, so text such as "Fi_40"
    ''' matches no case and both lookups return Nothing for it.
    ''' </summary>
    Public Const _Fi_39 As String = "Fi_39"

    ''' <summary>
    ''' Score_n mirrors Fi_n. Its label is "امتیاز" followed by the number in Persian words, its
    ''' code is Col(1251 + n) for n up to 36, and InfoTable keeps its value as a Double. For n = 5
    ''' that gives "امتیاز پنج" and Col1256.
    ''' </summary>
    Public Const _Score_1 As String = "Score_1"
    Public Const _Score_2 As String = "Score_2"
    Public Const _Score_3 As String = "Score_3"
    Public Const _Score_4 As String = "Score_4"
    Public Const _Score_5 As String = "Score_5"
    Public Const _Score_6 As String = "Score_6"
    Public Const _Score_7 As String = "Score_7"
    Public Const _Score_8 As String = "Score_8"
    Public Const _Score_9 As String = "Score_9"
    Public Const _Score_10 As String = "Score_10"
    Public Const _Score_11 As String = "Score_11"
    Public Const _Score_12 As String = "Score_12"
    Public Const _Score_13 As String = "Score_13"
    Public Const _Score_14 As String = "Score_14"
    Public Const _Score_15 As String = "Score_15"
    Public Const _Score_16 As String = "Score_16"
    Public Const _Score_17 As String = "Score_17"
    Public Const _Score_18 As String = "Score_18"
    Public Const _Score_19 As String = "Score_19"
    Public Const _Score_20 As String = "Score_20"
    Public Const _Score_21 As String = "Score_21"
    Public Const _Score_22 As String = "Score_22"
    Public Const _Score_23 As String = "Score_23"
    Public Const _Score_24 As String = "Score_24"
    Public Const _Score_25 As String = "Score_25"
    Public Const _Score_26 As String = "Score_26"
    Public Const _Score_27 As String = "Score_27"
    Public Const _Score_28 As String = "Score_28"
    Public Const _Score_29 As String = "Score_29"
    Public Const _Score_30 As String = "Score_30"
    Public Const _Score_31 As String = "Score_31"
    Public Const _Score_32 As String = "Score_32"
    Public Const _Score_33 As String = "Score_33"
    Public Const _Score_34 As String = "Score_34"
    Public Const _Score_35 As String = "Score_35"
    Public Const _Score_36 As String = "Score_36"
    Public Const _Score_37 As String = "Score_37"
    Public Const _Score_38 As String = "Score_38"
    Public Const _Score_39 As String = "Score_39"

    ''' <summary>
    ''' Code_n follows the same plan. Its label is "کد" plus the number in words, and its code is
    ''' Col(1287 + n) for n up to 36. For n = 36 that gives "کد سی و شش" and Col1323, which is the
    ''' highest code in the unbroken run that starts at Col1194.
    ''' </summary>
    Public Const _Code_1 As String = "Code_1"
    Public Const _Code_2 As String = "Code_2"
    Public Const _Code_3 As String = "Code_3"
    Public Const _Code_4 As String = "Code_4"
    Public Const _Code_5 As String = "Code_5"
    Public Const _Code_6 As String = "Code_6"
    Public Const _Code_7 As String = "Code_7"
    Public Const _Code_8 As String = "Code_8"
    Public Const _Code_9 As String = "Code_9"
    Public Const _Code_10 As String = "Code_10"
    Public Const _Code_11 As String = "Code_11"
    Public Const _Code_12 As String = "Code_12"
    Public Const _Code_13 As String = "Code_13"
    Public Const _Code_14 As String = "Code_14"
    Public Const _Code_15 As String = "Code_15"
    Public Const _Code_16 As String = "Code_16"
    Public Const _Code_17 As String = "Code_17"
    Public Const _Code_18 As String = "Code_18"
    Public Const _Code_19 As String = "Code_19"
    Public Const _Code_20 As String = "Code_20"
    Public Const _Code_21 As String = "Code_21"
    Public Const _Code_22 As String = "Code_22"
    Public Const _Code_23 As String = "Code_23"
    Public Const _Code_24 As String = "Code_24"
    Public Const _Code_25 As String = "Code_25"
    Public Const _Code_26 As String = "Code_26"
    Public Const _Code_27 As String = "Code_27"
    Public Const _Code_28 As String = "Code_28"
    Public Const _Code_29 As String = "Code_29"
    Public Const _Code_30 As String = "Code_30"
    Public Const _Code_31 As String = "Code_31"
    Public Const _Code_32 As String = "Code_32"
    Public Const _Code_33 As String = "Code_33"
    Public Const _Code_34 As String = "Code_34"
    Public Const _Code_35 As String = "Code_35"
    Public Const _Code_36 As String = "Code_36"
    Public Const _Code_37 As String = "Code_37"
    Public Const _Code_38 As String = "Code_38"
    Public Const _Code_39 As String = "Code_39"

    ''' <summary>
    ''' These are the stems of the numbered names. _Fi &amp; "_" &amp; n gives the name of item n,
    ''' so n = 7 gives "Fi_7", and the same holds for _Score and _Code.
    ''' </summary>
    Public Const _Fi As String = "Fi"
    ''' <summary>
    ''' The &amp; operator turns an Integer into its plain decimal text, so no padding appears. For
    ''' example, _Score &amp; "_" &amp; 7 gives "Score_7", not "Score_07", which is exactly the
    ''' constant _Score_7.
    ''' </summary>
    Public Const _Score As String = "Score"
    ''' <summary>
    ''' A name built from a stem passes through the lookups exactly like the matching constant,
    ''' because it is the same text. For example, _Code &amp; "_" &amp; 12 gives "Code_12".
    ''' _AddColumns returns "Col1299" for it, and _GetStringName returns the normalized "کد دوازده".
    ''' Numbers outside 1 to 39 build names that both lookups answer with Nothing.
    ''' </summary>
    Public Const _Code As String = "Code"


    ''' <summary>
    ''' Two-way map between an internal name and its Persian display label. An internal name returns
    ''' the label after _FixFarsi_Hokm, a label returns the internal name, and anything else returns
    ''' Nothing. For example "Fi_3" gives the normalized form of "مبلغ سه", and that text gives back
    ''' "Fi_3". The record ID and DtTimeModified have no case, so they return Nothing.
    ''' </summary>
    Shared Function _GetStringName(ByVal _Var_Str As String) As String
        ' The input is trimmed and normalized before any comparison. The first half of the Select
        ' compares it with the raw ASCII constants, so those cases match only while _FixFarsi_Hokm
        ' leaves the internal names unchanged. Passing Nothing throws a NullReferenceException at
        ' Trim.
        _Var_Str = ClsGlobal._FixFarsi_Hokm(_Var_Str.Trim())

        ' Every matched forward case stores a label produced by _FixFarsi_Hokm, and every matched
        ' reverse case stores one of the ASCII constants above. The variable stays Nothing only on
        ' the Case Else path.
        Dim _Var_Result As String = Nothing

        ' Select Case tests the cases from top to bottom and stops at the first match. All forward
        ' cases come first and are plain constants. An internal name that normalization leaves
        ' unchanged, such as "Serial", is therefore found after two string comparisons and never
        ' reaches the reverse half, where each case costs a _FixFarsi_Hokm call.
        Select Case _Var_Str
            Case _ID_TbPrs
                ' Each forward label is normalized by the same function that the reverse half
                ' applies to its case strings. The text returned here is therefore exactly what
                ' the reverse case compares against. A round trip from name to label and back
                ' works only if _FixFarsi_Hokm gives the same text when applied a second time,
                ' because the returned label is normalized again on entry.
                _Var_Result = ClsGlobal._FixFarsi_Hokm("شماره پرسنلی")
            Case _Serial
                _Var_Result = ClsGlobal._FixFarsi_Hokm("سریال")
            Case _EventCode
                _Var_Result = ClsGlobal._FixFarsi_Hokm("نوع حکم")
            Case _DtEjra
                _Var_Result = ClsGlobal._FixFarsi_Hokm("تاریخ اجرا")
            Case _TypeEstekhdam
                _Var_Result = ClsGlobal._FixFarsi_Hokm("نوع استخدام")
            Case _Raste
                _Var_Result = ClsGlobal._FixFarsi_Hokm("رسته شغلی")
            Case _TypeIsargari
                _Var_Result = ClsGlobal._FixFarsi_Hokm("نوع ایثارگری")
            Case _RotbehShoghli
                _Var_Result = ClsGlobal._FixFarsi_Hokm("رتبه شغلی")
            Case _Tabaghe
                _Var_Result = ClsGlobal._FixFarsi_Hokm("طبقه شغلی")
            Case _Post
                _Var_Result = ClsGlobal._FixFarsi_Hokm("پست")
            Case _RotbeHerfei
                ' This label begins with the whole RotbehShoghli label "رتبه شغلی". Matching is
                ' whole-string equality, not a prefix test, so in either half each of the two
                ' labels finds only its own case.
                _Var_Result = ClsGlobal._FixFarsi_Hokm("رتبه شغلی حرفه ای")
            Case _GradeRotbe
                _Var_Result = ClsGlobal._FixFarsi_Hokm("رتبه معلم")
            Case _Rank
                ' This label spells بندي with ي, unlike the ی used in the other labels. The
                ' reverse case uses the same spelling, and the two must stay identical.
                _Var_Result = ClsGlobal._FixFarsi_Hokm("رتبه بندي معلمان")
            Case _Course
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مقطع")
            Case _DtSodor
                ' The two spaces inside this label are part of the text. Trim removes only outer
                ' spaces, and the reverse case for this label repeats both inner spaces, so both
                ' copies must keep them.
                _Var_Result = ClsGlobal._FixFarsi_Hokm("تاریخ  صدور")
            Case _NoSodor
                _Var_Result = ClsGlobal._FixFarsi_Hokm("شماره حکم")
            Case _Madrak
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مدرک تحصیلی")
            Case _ReshteMadrak
                _Var_Result = ClsGlobal._FixFarsi_Hokm("رشته تحصیلی")
            Case _ChildNo
                _Var_Result = ClsGlobal._FixFarsi_Hokm("تعداد فرزند")
            Case _StatusTaahol
                _Var_Result = ClsGlobal._FixFarsi_Hokm("وضعیت تاهل")

            ' Each numbered label is its group stem followed by the number written out in Persian
            ' words. For example Fi_21 is "مبلغ بیست و یک" and Code_30 is "کد سی". A new item 40
            ' needs a forward case and a reverse case in each of the three groups.
            Case _Fi_1
                ' Fi_1 opens the 117 numbered forward cases, 39 in each group. Together with the
                ' 20 scalar cases, they bring the forward half to 137 cases, and each of them is a
                ' comparison with a constant.
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ یک")
            Case _Fi_2
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ دو")
            Case _Fi_3
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ سه")
            Case _Fi_4
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ چهار")
            Case _Fi_5
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ پنج")
            Case _Fi_6
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ شش")
            Case _Fi_7
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ هفت")
            Case _Fi_8
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ هشت")
            Case _Fi_9
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ نه")
            Case _Fi_10
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ ده")
            Case _Fi_11
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ یازده")
            Case _Fi_12
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ دوازده")
            Case _Fi_13
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ سیزده")
            Case _Fi_14
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ چهارده")
            Case _Fi_15
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ پانزده")
            Case _Fi_16
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ شانزده")
            Case _Fi_17
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ هفده")
            Case _Fi_18
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ هجده")
            Case _Fi_19
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ نوزده")
            Case _Fi_20
                ' The Fi_20 label "مبلغ بیست" is the leading part of the labels for Fi_21 to
                ' Fi_29, and the Fi_30 label leads those of Fi_31 to Fi_39 in the same way. Exact
                ' matching keeps them apart, so "مبلغ بیست و یک" reaches Fi_21 and never Fi_20.
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ بیست")
            Case _Fi_21
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و یک")
            Case _Fi_22
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و دو")
            Case _Fi_23
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و سه")
            Case _Fi_24
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و چهار")
            Case _Fi_25
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و پنج")
            Case _Fi_26
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و شش")
            Case _Fi_27
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و هفت")
            Case _Fi_28
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و هشت")
            Case _Fi_29
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ بیست و نه")
            Case _Fi_30
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ سی")
            Case _Fi_31
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ سی و یک")
            Case _Fi_32
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ سی و دو")
            Case _Fi_33
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ سی و سه")
            Case _Fi_34
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ سی و چهار")
            Case _Fi_35
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ سی و پنج")
            Case _Fi_36
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ سی و شش")
            Case _Fi_37
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ سی و هفت")
            Case _Fi_38
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ سی و هشت")
            Case _Fi_39
                _Var_Result = ClsGlobal._FixFarsi_Hokm("مبلغ سی و نه")

            Case _Score_1
                ' The Score labels use "امتیاز" as their first word and the same number words as
                ' the Fi labels, so two items with the same n differ only in that first word. For
                ' example, Fi_7 is "مبلغ هفت" and Score_7 is "امتیاز هفت".
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز یک")
            Case _Score_2
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز دو")
            Case _Score_3
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز سه")
            Case _Score_4
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز چهار")
            Case _Score_5
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز پنج")
            Case _Score_6
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز شش")
            Case _Score_7
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز هفت")
            Case _Score_8
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز هشت")
            Case _Score_9
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز نه")
            Case _Score_10
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز ده")
            Case _Score_11
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز یازده")
            Case _Score_12
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز دوازده")
            Case _Score_13
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز سیزده")
            Case _Score_14
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز چهارده")
            Case _Score_15
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز پانزده")
            Case _Score_16
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز شانزده")
            Case _Score_17
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز هفده")
            Case _Score_18
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز هجده")
            Case _Score_19
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز نوزده")
            Case _Score_20
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز بیست")
            Case _Score_21
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و یک")
            Case _Score_22
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و دو")
            Case _Score_23
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و سه")
            Case _Score_24
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و چهار")
            Case _Score_25
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و پنج")
            Case _Score_26
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و شش")
            Case _Score_27
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و هفت")
            Case _Score_28
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و هشت")
            Case _Score_29
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز بیست و نه")
            Case _Score_30
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز سی")
            Case _Score_31
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز سی و یک")
            Case _Score_32
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز سی و دو")
            Case _Score_33
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز سی و سه")
            Case _Score_34
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز سی و چهار")
            Case _Score_35
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز سی و پنج")
            Case _Score_36
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز سی و شش")
            Case _Score_37
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز سی و هفت")
            Case _Score_38
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز سی و هشت")
            Case _Score_39
                _Var_Result = ClsGlobal._FixFarsi_Hokm("امتیاز سی و نه")

            Case _Code_1
                ' In every label the number appears only as Persian words, never as digits. Only
                ' text that normalizes to one of these word forms maps back to a Code item.
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد یک")
            Case _Code_2
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد دو")
            Case _Code_3
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد سه")
            Case _Code_4
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد چهار")
            Case _Code_5
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد پنج")
            Case _Code_6
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد شش")
            Case _Code_7
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد هفت")
            Case _Code_8
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد هشت")
            Case _Code_9
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد نه")
            Case _Code_10
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد ده")
            Case _Code_11
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد یازده")
            Case _Code_12
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد دوازده")
            Case _Code_13
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد سیزده")
            Case _Code_14
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد چهارده")
            Case _Code_15
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد پانزده")
            Case _Code_16
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد شانزده")
            Case _Code_17
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد هفده")
            Case _Code_18
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد هجده")
            Case _Code_19
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد نوزده")
            Case _Code_20
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد بیست")
            Case _Code_21
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد بیست و یک")
            Case _Code_22
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد بیست و دو")
            Case _Code_23
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد بیست و سه")
            Case _Code_24
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد بیست و چهار")
            Case _Code_25
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد بیست و پنج")
            Case _Code_26
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد بیست و شش")
            Case _Code_27
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد بیست و هفت")
            Case _Code_28
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد بیست و هشت")
            Case _Code_29
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد بیست و نه")
            Case _Code_30
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد سی")
            Case _Code_31
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد سی و یک")
            Case _Code_32
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد سی و دو")
            Case _Code_33
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد سی و سه")
            Case _Code_34
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد سی و چهار")
            Case _Code_35
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد سی و پنج")
            Case _Code_36
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد سی و شش")
            Case _Code_37
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد سی و هفت")
            Case _Code_38
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد سی و هشت")
            Case _Code_39
                ' Code_39 is the 137th and last forward case. Any input that gets past it is
                ' compared with the reverse labels next.
                _Var_Result = ClsGlobal._FixFarsi_Hokm("کد سی و نه")

            ' The second half maps a label back to its internal name. Each string here must be
            ' identical to the label in the matching forward case, character for character, or a
            ' label shown to the user cannot be mapped back. The case expressions are calls, not
            ' constants, so they are evaluated one after another until one matches. A label near
            ' the end of the list therefore costs one _FixFarsi_Hokm call for every Persian case
            ' before it.
            Case ClsGlobal._FixFarsi_Hokm("شماره پرسنلی")
                ' The reverse cases are reached only after all 137 forward constants have failed.
                ' Each case expression is a call, so an input that matches nothing costs 137
                ' _FixFarsi_Hokm calls here, plus the one made on entry, before Case Else returns
                ' Nothing.
                _Var_Result = _ID_TbPrs
            Case ClsGlobal._FixFarsi_Hokm("سریال")
                _Var_Result = _Serial
            Case ClsGlobal._FixFarsi_Hokm("نوع حکم")
                _Var_Result = _EventCode
            Case ClsGlobal._FixFarsi_Hokm("تاریخ اجرا")
                _Var_Result = _DtEjra
            Case ClsGlobal._FixFarsi_Hokm("نوع استخدام")
                _Var_Result = _TypeEstekhdam
            Case ClsGlobal._FixFarsi_Hokm("رسته شغلی")
                _Var_Result = _Raste
            Case ClsGlobal._FixFarsi_Hokm("نوع ایثارگری")
                _Var_Result = _TypeIsargari
            Case ClsGlobal._FixFarsi_Hokm("رتبه شغلی")
                _Var_Result = _RotbehShoghli
            Case ClsGlobal._FixFarsi_Hokm("طبقه شغلی")
                _Var_Result = _Tabaghe
            Case ClsGlobal._FixFarsi_Hokm("پست")
                _Var_Result = _Post
            Case ClsGlobal._FixFarsi_Hokm("رتبه شغلی حرفه ای")
                _Var_Result = _RotbeHerfei
            Case ClsGlobal._FixFarsi_Hokm("رتبه معلم")
                _Var_Result = _GradeRotbe
            Case ClsGlobal._FixFarsi_Hokm("رتبه بندي معلمان")
                _Var_Result = _Rank
            Case ClsGlobal._FixFarsi_Hokm("مقطع")
                _Var_Result = _Course
            ' Must stay identical to the forward issue-date label, including its inner double
            ' space.
            Case ClsGlobal._FixFarsi_Hokm("تاریخ  صدور")
                _Var_Result = _DtSodor
            Case ClsGlobal._FixFarsi_Hokm("شماره حکم")
                _Var_Result = _NoSodor
            Case ClsGlobal._FixFarsi_Hokm("مدرک تحصیلی")
                _Var_Result = _Madrak
            Case ClsGlobal._FixFarsi_Hokm("رشته تحصیلی")
                _Var_Result = _ReshteMadrak
            Case ClsGlobal._FixFarsi_Hokm("تعداد فرزند")
                _Var_Result = _ChildNo
            Case ClsGlobal._FixFarsi_Hokm("وضعیت تاهل")
                _Var_Result = _StatusTaahol

            ' The Fi_1 label is the 21st reverse case, after the 20 scalar labels. Mapping it back
            ' therefore makes 21 calls to _FixFarsi_Hokm here, and 22 in total with the
            ' normalization on entry. Fi_39 is the 59th reverse case.
            Case ClsGlobal._FixFarsi_Hokm("مبلغ یک")
                _Var_Result = _Fi_1
            Case ClsGlobal._FixFarsi_Hokm("مبلغ دو")
                _Var_Result = _Fi_2
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سه")
                _Var_Result = _Fi_3
            Case ClsGlobal._FixFarsi_Hokm("مبلغ چهار")
                _Var_Result = _Fi_4
            Case ClsGlobal._FixFarsi_Hokm("مبلغ پنج")
                _Var_Result = _Fi_5
            Case ClsGlobal._FixFarsi_Hokm("مبلغ شش")
                _Var_Result = _Fi_6
            Case ClsGlobal._FixFarsi_Hokm("مبلغ هفت")
                _Var_Result = _Fi_7
            Case ClsGlobal._FixFarsi_Hokm("مبلغ هشت")
                _Var_Result = _Fi_8
            Case ClsGlobal._FixFarsi_Hokm("مبلغ نه")
                _Var_Result = _Fi_9
            Case ClsGlobal._FixFarsi_Hokm("مبلغ ده")
                _Var_Result = _Fi_10
            Case ClsGlobal._FixFarsi_Hokm("مبلغ یازده")
                _Var_Result = _Fi_11
            Case ClsGlobal._FixFarsi_Hokm("مبلغ دوازده")
                _Var_Result = _Fi_12
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سیزده")
                _Var_Result = _Fi_13
            Case ClsGlobal._FixFarsi_Hokm("مبلغ چهارده")
                _Var_Result = _Fi_14
            Case ClsGlobal._FixFarsi_Hokm("مبلغ پانزده")
                _Var_Result = _Fi_15
            Case ClsGlobal._FixFarsi_Hokm("مبلغ شانزده")
                _Var_Result = _Fi_16
            Case ClsGlobal._FixFarsi_Hokm("مبلغ هفده")
                _Var_Result = _Fi_17
            Case ClsGlobal._FixFarsi_Hokm("مبلغ هجده")
                _Var_Result = _Fi_18
            Case ClsGlobal._FixFarsi_Hokm("مبلغ نوزده")
                _Var_Result = _Fi_19
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست")
                _Var_Result = _Fi_20
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و یک")
                _Var_Result = _Fi_21
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و دو")
                _Var_Result = _Fi_22
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و سه")
                _Var_Result = _Fi_23
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و چهار")
                _Var_Result = _Fi_24
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و پنج")
                _Var_Result = _Fi_25
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و شش")
                _Var_Result = _Fi_26
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و هفت")
                _Var_Result = _Fi_27
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و هشت")
                _Var_Result = _Fi_28
            Case ClsGlobal._FixFarsi_Hokm("مبلغ بیست و نه")
                _Var_Result = _Fi_29
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی")
                _Var_Result = _Fi_30
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و یک")
                _Var_Result = _Fi_31
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و دو")
                _Var_Result = _Fi_32
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و سه")
                _Var_Result = _Fi_33
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و چهار")
                _Var_Result = _Fi_34
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و پنج")
                _Var_Result = _Fi_35
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و شش")
                _Var_Result = _Fi_36
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و هفت")
                _Var_Result = _Fi_37
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و هشت")
                _Var_Result = _Fi_38
            Case ClsGlobal._FixFarsi_Hokm("مبلغ سی و نه")
                _Var_Result = _Fi_39

            ' Score_1 is the 60th reverse case and Score_39 is the 98th. The reverse cases keep
            ' the same group order as the forward ones, so the two halves can be checked side by
            ' side for a missing or mistyped label.
            Case ClsGlobal._FixFarsi_Hokm("امتیاز یک")
                _Var_Result = _Score_1
            Case ClsGlobal._FixFarsi_Hokm("امتیاز دو")
                _Var_Result = _Score_2
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سه")
                _Var_Result = _Score_3
            Case ClsGlobal._FixFarsi_Hokm("امتیاز چهار")
                _Var_Result = _Score_4
            Case ClsGlobal._FixFarsi_Hokm("امتیاز پنج")
                _Var_Result = _Score_5
            Case ClsGlobal._FixFarsi_Hokm("امتیاز شش")
                _Var_Result = _Score_6
            Case ClsGlobal._FixFarsi_Hokm("امتیاز هفت")
                _Var_Result = _Score_7
            Case ClsGlobal._FixFarsi_Hokm("امتیاز هشت")
                _Var_Result = _Score_8
            Case ClsGlobal._FixFarsi_Hokm("امتیاز نه")
                _Var_Result = _Score_9
            Case ClsGlobal._FixFarsi_Hokm("امتیاز ده")
                _Var_Result = _Score_10
            Case ClsGlobal._FixFarsi_Hokm("امتیاز یازده")
                _Var_Result = _Score_11
            Case ClsGlobal._FixFarsi_Hokm("امتیاز دوازده")
                _Var_Result = _Score_12
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سیزده")
                _Var_Result = _Score_13
            Case ClsGlobal._FixFarsi_Hokm("امتیاز چهارده")
                _Var_Result = _Score_14
            Case ClsGlobal._FixFarsi_Hokm("امتیاز پانزده")
                _Var_Result = _Score_15
            Case ClsGlobal._FixFarsi_Hokm("امتیاز شانزده")
                _Var_Result = _Score_16
            Case ClsGlobal._FixFarsi_Hokm("امتیاز هفده")
                _Var_Result = _Score_17
            Case ClsGlobal._FixFarsi_Hokm("امتیاز هجده")
                _Var_Result = _Score_18
            Case ClsGlobal._FixFarsi_Hokm("امتیاز نوزده")
                _Var_Result = _Score_19
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست")
                _Var_Result = _Score_20
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و یک")
                _Var_Result = _Score_21
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و دو")
                _Var_Result = _Score_22
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و سه")
                _Var_Result = _Score_23
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و چهار")
                _Var_Result = _Score_24
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و پنج")
                _Var_Result = _Score_25
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و شش")
                _Var_Result = _Score_26
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و هفت")
                _Var_Result = _Score_27
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و هشت")
                _Var_Result = _Score_28
            Case ClsGlobal._FixFarsi_Hokm("امتیاز بیست و نه")
                _Var_Result = _Score_29
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی")
                _Var_Result = _Score_30
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و یک")
                _Var_Result = _Score_31
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و دو")
                _Var_Result = _Score_32
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و سه")
                _Var_Result = _Score_33
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و چهار")
                _Var_Result = _Score_34
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و پنج")
                _Var_Result = _Score_35
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و شش")
                _Var_Result = _Score_36
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و هفت")
                _Var_Result = _Score_37
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و هشت")
                _Var_Result = _Score_38
            Case ClsGlobal._FixFarsi_Hokm("امتیاز سی و نه")
                _Var_Result = _Score_39

            ' Code_1 is the 99th reverse case and Code_39 is the 137th. Code_39 is the most
            ' expensive label to map back, at 138 normalizations for a single lookup.
            Case ClsGlobal._FixFarsi_Hokm("کد یک")
                _Var_Result = _Code_1
            Case ClsGlobal._FixFarsi_Hokm("کد دو")
                _Var_Result = _Code_2
            Case ClsGlobal._FixFarsi_Hokm("کد سه")
                _Var_Result = _Code_3
            Case ClsGlobal._FixFarsi_Hokm("کد چهار")
                _Var_Result = _Code_4
            Case ClsGlobal._FixFarsi_Hokm("کد پنج")
                _Var_Result = _Code_5
            Case ClsGlobal._FixFarsi_Hokm("کد شش")
                _Var_Result = _Code_6
            Case ClsGlobal._FixFarsi_Hokm("کد هفت")
                _Var_Result = _Code_7
            Case ClsGlobal._FixFarsi_Hokm("کد هشت")
                _Var_Result = _Code_8
            Case ClsGlobal._FixFarsi_Hokm("کد نه")
                _Var_Result = _Code_9
            Case ClsGlobal._FixFarsi_Hokm("کد ده")
                _Var_Result = _Code_10
            Case ClsGlobal._FixFarsi_Hokm("کد یازده")
                _Var_Result = _Code_11
            Case ClsGlobal._FixFarsi_Hokm("کد دوازده")
                _Var_Result = _Code_12
            Case ClsGlobal._FixFarsi_Hokm("کد سیزده")
                _Var_Result = _Code_13
            Case ClsGlobal._FixFarsi_Hokm("کد چهارده")
                _Var_Result = _Code_14
            Case ClsGlobal._FixFarsi_Hokm("کد پانزده")
                _Var_Result = _Code_15
            Case ClsGlobal._FixFarsi_Hokm("کد شانزده")
                _Var_Result = _Code_16
            Case ClsGlobal._FixFarsi_Hokm("کد هفده")
                _Var_Result = _Code_17
            Case ClsGlobal._FixFarsi_Hokm("کد هجده")
                _Var_Result = _Code_18
            Case ClsGlobal._FixFarsi_Hokm("کد نوزده")
                _Var_Result = _Code_19
            Case ClsGlobal._FixFarsi_Hokm("کد بیست")
                _Var_Result = _Code_20
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و یک")
                _Var_Result = _Code_21
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و دو")
                _Var_Result = _Code_22
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و سه")
                _Var_Result = _Code_23
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و چهار")
                _Var_Result = _Code_24
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و پنج")
                _Var_Result = _Code_25
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و شش")
                _Var_Result = _Code_26
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و هفت")
                _Var_Result = _Code_27
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و هشت")
                _Var_Result = _Code_28
            Case ClsGlobal._FixFarsi_Hokm("کد بیست و نه")
                _Var_Result = _Code_29
            Case ClsGlobal._FixFarsi_Hokm("کد سی")
                _Var_Result = _Code_30
            Case ClsGlobal._FixFarsi_Hokm("کد سی و یک")
                _Var_Result = _Code_31
            Case ClsGlobal._FixFarsi_Hokm("کد سی و دو")
                _Var_Result = _Code_32
            Case ClsGlobal._FixFarsi_Hokm("کد سی و سه")
                _Var_Result = _Code_33
            Case ClsGlobal._FixFarsi_Hokm("کد سی و چهار")
                _Var_Result = _Code_34
            Case ClsGlobal._FixFarsi_Hokm("کد سی و پنج")
                _Var_Result = _Code_35
            Case ClsGlobal._FixFarsi_Hokm("کد سی و شش")
                _Var_Result = _Code_36
            Case ClsGlobal._FixFarsi_Hokm("کد سی و هفت")
                _Var_Result = _Code_37
            Case ClsGlobal._FixFarsi_Hokm("کد سی و هشت")
                _Var_Result = _Code_38
            Case ClsGlobal._FixFarsi_Hokm("کد سی و نه")
                _Var_Result = _Code_39

            ' Returns at once, so the Trim below never runs on Nothing.
            Case Else
                Return Nothing
        End Select

        ' A forward result is the normalized label with its outer whitespace removed. A reverse
        ' result is an ASCII constant with no outer spaces, so the Trim leaves it unchanged.
        Return _Var_Result.Trim()

    End Function


    'Const Col Name
    Public Const _Col_ID_TbHokmBazneshastegiConfirmed_FullItem As String = "Col1194"
    ''' <summary>
    ''' The scalar fields take Col1195 to Col1215 in the order declared, after Col1194 for the
    ''' record ID. For example ChildNo is Col1206, DtTimeModified is Col1210 and StatusTaahol is
    ''' Col1215. Every code must be unique in this class, because _AddColumns returns the first case
    ''' that matches.
    ''' </summary>
    Public Const _Col_ID_TbPrs As String = "Col1195"
    Public Const _Col_Serial As String = "Col1196"
    Public Const _Col_DtEjra As String = "Col1197"
    Public Const _Col_EventCode As String = "Col1198"
    Public Const _Col_TypeEstekhdam As String = "Col1199"
    Public Const _Col_Raste As String = "Col1200"
    Public Const _Col_TypeIsargari As String = "Col1201"
    Public Const _Col_RotbehShoghli As String = "Col1202"
    Public Const _Col_Tabaghe As String = "Col1203"
    Public Const _Col_Post As String = "Col1204"
    Public Const _Col_RotbeHerfei As String = "Col1205"
    Public Const _Col_ChildNo As String = "Col1206"
    Public Const _Col_GradeRotbe As String = "Col1207"
    Public Const _Col_Rank As String = "Col1208"
    Public Const _Col_Course As String = "Col1209"

    ''' <summary>
    ''' DtTimeModified takes Col1210, between Course (Col1209) and DtSodor (Col1211). That is also
    ''' where _BuildTable adds its column and where the query selects it.
    ''' </summary>
    Public Const _Col_DtTimeModified_TbHokmBazneshastegiConfirmed_FullItem As String = "Col1210"


    Public Const _Col_DtSodor As String = "Col1211"
    Public Const _Col_NoSodor As String = "Col1212"
    Public Const _Col_Madrak As String = "Col1213"
    Public Const _Col_ReshteMadrak As String = "Col1214"

    Public Const _Col_StatusTaahol As String = "Col1215"

    ''' <summary>
    ''' The numbered codes start at Col1216, right after the Col1215 of StatusTaahol. With the
    ''' record ID at Col1194, the codes Col1194 to Col1323 form one unbroken run of 130 codes used
    ''' by 130 fields. The other nine fields, items 37 to 39 of the three groups, use codes outside
    ''' that run.
    ''' </summary>
    Public Const _Col_Fi_1 As String = "Col1216"
    Public Const _Col_Fi_2 As String = "Col1217"
    Public Const _Col_Fi_3 As String = "Col1218"
    Public Const _Col_Fi_4 As String = "Col1219"
    Public Const _Col_Fi_5 As String = "Col1220"
    Public Const _Col_Fi_6 As String = "Col1221"
    Public Const _Col_Fi_7 As String = "Col1222"
    Public Const _Col_Fi_8 As String = "Col1223"
    Public Const _Col_Fi_9 As String = "Col1224"
    Public Const _Col_Fi_10 As String = "Col1225"
    Public Const _Col_Fi_11 As String = "Col1226"
    Public Const _Col_Fi_12 As String = "Col1227"
    Public Const _Col_Fi_13 As String = "Col1228"
    Public Const _Col_Fi_14 As String = "Col1229"
    Public Const _Col_Fi_15 As String = "Col1230"
    Public Const _Col_Fi_16 As String = "Col1231"
    Public Const _Col_Fi_17 As String = "Col1232"
    Public Const _Col_Fi_18 As String = "Col1233"
    Public Const _Col_Fi_19 As String = "Col1234"
    Public Const _Col_Fi_20 As String = "Col1235"
    Public Const _Col_Fi_21 As String = "Col1236"
    Public Const _Col_Fi_22 As String = "Col1237"
    Public Const _Col_Fi_23 As String = "Col1238"
    Public Const _Col_Fi_24 As String = "Col1239"
    Public Const _Col_Fi_25 As String = "Col1240"
    Public Const _Col_Fi_26 As String = "Col1241"
    Public Const _Col_Fi_27 As String = "Col1242"
    Public Const _Col_Fi_28 As String = "Col1243"
    Public Const _Col_Fi_29 As String = "Col1244"
    Public Const _Col_Fi_30 As String = "Col1245"
    Public Const _Col_Fi_31 As String = "Col1246"
    Public Const _Col_Fi_32 As String = "Col1247"
    Public Const _Col_Fi_33 As String = "Col1248"
    Public Const _Col_Fi_34 As String = "Col1249"
    Public Const _Col_Fi_35 As String = "Col1250"
    Public Const _Col_Fi_36 As String = "Col1251"
    ''' <summary>
    ''' For n from 1 to 36, Fi_n is Col(1215 + n). For example Fi_1 is Col1216 and Fi_36 is Col1251.
    ''' Score_n is Col(1251 + n) and Code_n is Col(1287 + n), so Score_10 is Col1261 and Code_10 is
    ''' Col1297. Items 37 to 39 break the pattern: item 37 of the three groups is Col2154 to
    ''' Col2156, item 38 is Col2219 to Col2221, and item 39 is Col2222 to Col2224. Read these from
    ''' the constants, never from the formula.
    ''' </summary>
    Public Const _Col_Fi_37 As String = "Col2154"
    ''' <summary>
    ''' The codes Col2157 to Col2218, which lie between Code_37's Col2156 and Fi_38's Col2219,
    ''' belong to no field of this class, so _AddColumns returns Nothing for any of them.
    ''' </summary>
    Public Const _Col_Fi_38 As String = "Col2219"
    Public Const _Col_Fi_39 As String = "Col2222"

    Public Const _Col_Score_1 As String = "Col1252"
    Public Const _Col_Score_2 As String = "Col1253"
    Public Const _Col_Score_3 As String = "Col1254"
    Public Const _Col_Score_4 As String = "Col1255"
    Public Const _Col_Score_5 As String = "Col1256"
    Public Const _Col_Score_6 As String = "Col1257"
    Public Const _Col_Score_7 As String = "Col1258"
    Public Const _Col_Score_8 As String = "Col1259"
    Public Const _Col_Score_9 As String = "Col1260"
    Public Const _Col_Score_10 As String = "Col1261"
    Public Const _Col_Score_11 As String = "Col1262"
    Public Const _Col_Score_12 As String = "Col1263"
    Public Const _Col_Score_13 As String = "Col1264"
    Public Const _Col_Score_14 As String = "Col1265"
    Public Const _Col_Score_15 As String = "Col1266"
    Public Const _Col_Score_16 As String = "Col1267"
    Public Const _Col_Score_17 As String = "Col1268"
    Public Const _Col_Score_18 As String = "Col1269"
    Public Const _Col_Score_19 As String = "Col1270"
    Public Const _Col_Score_20 As String = "Col1271"
    Public Const _Col_Score_21 As String = "Col1272"
    Public Const _Col_Score_22 As String = "Col1273"
    Public Const _Col_Score_23 As String = "Col1274"
    Public Const _Col_Score_24 As String = "Col1275"
    Public Const _Col_Score_25 As String = "Col1276"
    Public Const _Col_Score_26 As String = "Col1277"
    Public Const _Col_Score_27 As String = "Col1278"
    Public Const _Col_Score_28 As String = "Col1279"
    Public Const _Col_Score_29 As String = "Col1280"
    Public Const _Col_Score_30 As String = "Col1281"
    Public Const _Col_Score_31 As String = "Col1282"
    Public Const _Col_Score_32 As String = "Col1283"
    Public Const _Col_Score_33 As String = "Col1284"
    Public Const _Col_Score_34 As String = "Col1285"
    Public Const _Col_Score_35 As String = "Col1286"
    Public Const _Col_Score_36 As String = "Col1287"
    Public Const _Col_Score_37 As String = "Col2155"
    Public Const _Col_Score_38 As String = "Col2220"
    Public Const _Col_Score_39 As String = "Col2223"

    Public Const _Col_Code_1 As String = "Col1288"
    Public Const _Col_Code_2 As String = "Col1289"
    Public Const _Col_Code_3 As String = "Col1290"
    Public Const _Col_Code_4 As String = "Col1291"
    Public Const _Col_Code_5 As String = "Col1292"
    Public Const _Col_Code_6 As String = "Col1293"
    Public Const _Col_Code_7 As String = "Col1294"
    Public Const _Col_Code_8 As String = "Col1295"
    Public Const _Col_Code_9 As String = "Col1296"
    Public Const _Col_Code_10 As String = "Col1297"
    Public Const _Col_Code_11 As String = "Col1298"
    Public Const _Col_Code_12 As String = "Col1299"
    Public Const _Col_Code_13 As String = "Col1300"
    Public Const _Col_Code_14 As String = "Col1301"
    Public Const _Col_Code_15 As String = "Col1302"
    Public Const _Col_Code_16 As String = "Col1303"
    Public Const _Col_Code_17 As String = "Col1304"
    Public Const _Col_Code_18 As String = "Col1305"
    Public Const _Col_Code_19 As String = "Col1306"
    Public Const _Col_Code_20 As String = "Col1307"
    Public Const _Col_Code_21 As String = "Col1308"
    Public Const _Col_Code_22 As String = "Col1309"
    Public Const _Col_Code_23 As String = "Col1310"
    Public Const _Col_Code_24 As String = "Col1311"
    Public Const _Col_Code_25 As String = "Col1312"
    Public Const _Col_Code_26 As String = "Col1313"
    Public Const _Col_Code_27 As String = "Col1314"
    Public Const _Col_Code_28 As String = "Col1315"
    Public Const _Col_Code_29 As String = "Col1316"
    Public Const _Col_Code_30 As String = "Col1317"
    Public Const _Col_Code_31 As String = "Col1318"
    Public Const _Col_Code_32 As String = "Col1319"
    Public Const _Col_Code_33 As String = "Col1320"
    Public Const _Col_Code_34 As String = "Col1321"
    Public Const _Col_Code_35 As String = "Col1322"
    Public Const _Col_Code_36 As String = "Col1323"
    Public Const _Col_Code_37 As String = "Col2156"
    Public Const _Col_Code_38 As String = "Col2221"
    Public Const _Col_Code_39 As String = "Col2224"

    ''' <summary>
    ''' Two-way map between an internal name and its database column code. An internal name returns
    ''' its ColNNNN code, a ColNNNN code returns its internal name, and any other text returns
    ''' Nothing. For example "Score_2" gives "Col1253", and "Col1253" gives back "Score_2". The
    ''' input is only trimmed and never passes through _FixFarsi_Hokm, so Persian labels are not
    ''' accepted. Passing Nothing throws a NullReferenceException at Trim. Select Case takes the
    ''' first matching case, so the two halves cannot clash as long as no internal name has the form
    ''' ColNNNN. A new field needs a case in both halves.
    ''' </summary>
    Shared Function _AddColumns(ByVal _Var_Str As String) As String
        ' Only outer spaces are removed, so " Fi_3 " is accepted and gives "Col1218". Whether
        ' "fi_3" matches depends on the project's Option Compare setting, which Select Case
        ' follows for strings. Reassigning the ByVal parameter affects only this call.
        _Var_Str = _Var_Str.Trim()

        ' All 278 cases are constants, 139 in each half. This lookup therefore costs plain string
        ' comparisons only, unlike the reverse half of _GetStringName. Case order has no effect on
        ' the result as long as no string appears twice.
        Select Case _Var_Str
            Case _ID_TbHokmBazneshastegiConfirmed_FullItem
                ' The first case is the record ID: "ID_TbHokmBazneshastegiConfirmed_FullItem"
                ' gives "Col1194", the lowest code in the class.
                Return _Col_ID_TbHokmBazneshastegiConfirmed_FullItem
            Case _ID_TbPrs
                Return _Col_ID_TbPrs
            Case _Serial
                Return _Col_Serial
            Case _EventCode
                Return _Col_EventCode
            Case _DtEjra
                Return _Col_DtEjra
            Case _TypeEstekhdam
                Return _Col_TypeEstekhdam
            Case _Raste
                Return _Col_Raste
            Case _TypeIsargari
                Return _Col_TypeIsargari
            Case _RotbehShoghli
                Return _Col_RotbehShoghli
            Case _Tabaghe
                Return _Col_Tabaghe
            Case _Post
                Return _Col_Post
            Case _RotbeHerfei
                Return _Col_RotbeHerfei
            Case _GradeRotbe
                Return _Col_GradeRotbe
            Case _Rank
                Return _Col_Rank
            Case _Course
                Return _Col_Course

            Case _DtSodor
                Return _Col_DtSodor
            Case _NoSodor
                Return _Col_NoSodor
            Case _Madrak
                Return _Col_Madrak
            Case _ReshteMadrak
                Return _Col_ReshteMadrak


            ' The record ID and DtTimeModified have cases here but no case in _GetStringName. They
            ' can be mapped to and from a column code but have no display label.
            Case _DtTimeModified_TbHokmBazneshastegiConfirmed_FullItem
                Return _Col_DtTimeModified_TbHokmBazneshastegiConfirmed_FullItem
            Case _ChildNo
                Return _Col_ChildNo
            Case _StatusTaahol
                Return _Col_StatusTaahol

            ' Each numbered forward case returns the constant for the same group and n. For
            ' example, Fi_3 gives Col1218 and Fi_37 gives Col2154. No arithmetic is done, so the
            ' irregular codes of items 37 to 39 need no special handling here.
            Case _Fi_1
                Return _Col_Fi_1
            Case _Fi_2
                Return _Col_Fi_2
            Case _Fi_3
                Return _Col_Fi_3
            Case _Fi_4
                Return _Col_Fi_4
            Case _Fi_5
                Return _Col_Fi_5
            Case _Fi_6
                Return _Col_Fi_6
            Case _Fi_7
                Return _Col_Fi_7
            Case _Fi_8
                Return _Col_Fi_8
            Case _Fi_9
                Return _Col_Fi_9
            Case _Fi_10
                Return _Col_Fi_10
            Case _Fi_11
                Return _Col_Fi_11
            Case _Fi_12
                Return _Col_Fi_12
            Case _Fi_13
                Return _Col_Fi_13
            Case _Fi_14
                Return _Col_Fi_14
            Case _Fi_15
                Return _Col_Fi_15
            Case _Fi_16
                Return _Col_Fi_16
            Case _Fi_17
                Return _Col_Fi_17
            Case _Fi_18
                Return _Col_Fi_18
            Case _Fi_19
                Return _Col_Fi_19
            Case _Fi_20
                Return _Col_Fi_20
            Case _Fi_21
                Return _Col_Fi_21
            Case _Fi_22
                Return _Col_Fi_22
            Case _Fi_23
                Return _Col_Fi_23
            Case _Fi_24
                Return _Col_Fi_24
            Case _Fi_25
                Return _Col_Fi_25
            Case _Fi_26
                Return _Col_Fi_26
            Case _Fi_27
                Return _Col_Fi_27
            Case _Fi_28
                Return _Col_Fi_28
            Case _Fi_29
                Return _Col_Fi_29
            Case _Fi_30
                Return _Col_Fi_30
            Case _Fi_31
                Return _Col_Fi_31
            Case _Fi_32
                Return _Col_Fi_32
            Case _Fi_33
                Return _Col_Fi_33
            Case _Fi_34
                Return _Col_Fi_34
            Case _Fi_35
                Return _Col_Fi_35
            Case _Fi_36
                Return _Col_Fi_36
            Case _Fi_37
                Return _Col_Fi_37
            Case _Fi_38
                Return _Col_Fi_38
            Case _Fi_39
                Return _Col_Fi_39

            Case _Score_1
                Return _Col_Score_1
            Case _Score_2
                Return _Col_Score_2
            Case _Score_3
                Return _Col_Score_3
            Case _Score_4
                Return _Col_Score_4
            Case _Score_5
                Return _Col_Score_5
            Case _Score_6
                Return _Col_Score_6
            Case _Score_7
                Return _Col_Score_7
            Case _Score_8
                Return _Col_Score_8
            Case _Score_9
                Return _Col_Score_9
            Case _Score_10
                Return _Col_Score_10
            Case _Score_11
                Return _Col_Score_11
            Case _Score_12
                Return _Col_Score_12
            Case _Score_13
                Return _Col_Score_13
            Case _Score_14
                Return _Col_Score_14
            Case _Score_15
                Return _Col_Score_15
            Case _Score_16
                Return _Col_Score_16
            Case _Score_17
                Return _Col_Score_17
            Case _Score_18
                Return _Col_Score_18
            Case _Score_19
                Return _Col_Score_19
            Case _Score_20
                Return _Col_Score_20
            Case _Score_21
                Return _Col_Score_21
            Case _Score_22
                Return _Col_Score_22
            Case _Score_23
                Return _Col_Score_23
            Case _Score_24
                Return _Col_Score_24
            Case _Score_25
                Return _Col_Score_25
            Case _Score_26
                Return _Col_Score_26
            Case _Score_27
                Return _Col_Score_27
            Case _Score_28
                Return _Col_Score_28
            Case _Score_29
                Return _Col_Score_29
            Case _Score_30
                Return _Col_Score_30
            Case _Score_31
                Return _Col_Score_31
            Case _Score_32
                Return _Col_Score_32
            Case _Score_33
                Return _Col_Score_33
            Case _Score_34
                Return _Col_Score_34
            Case _Score_35
                Return _Col_Score_35
            Case _Score_36
                Return _Col_Score_36
            Case _Score_37
                Return _Col_Score_37
            Case _Score_38
                Return _Col_Score_38
            Case _Score_39
                Return _Col_Score_39

            Case _Code_1
                Return _Col_Code_1
            Case _Code_2
                Return _Col_Code_2
            Case _Code_3
                Return _Col_Code_3
            Case _Code_4
                Return _Col_Code_4
            Case _Code_5
                Return _Col_Code_5
            Case _Code_6
                Return _Col_Code_6
            Case _Code_7
                Return _Col_Code_7
            Case _Code_8
                Return _Col_Code_8
            Case _Code_9
                Return _Col_Code_9
            Case _Code_10
                Return _Col_Code_10
            Case _Code_11
                Return _Col_Code_11
            Case _Code_12
                Return _Col_Code_12
            Case _Code_13
                Return _Col_Code_13
            Case _Code_14
                Return _Col_Code_14
            Case _Code_15
                Return _Col_Code_15
            Case _Code_16
                Return _Col_Code_16
            Case _Code_17
                Return _Col_Code_17
            Case _Code_18
                Return _Col_Code_18
            Case _Code_19
                Return _Col_Code_19
            Case _Code_20
                Return _Col_Code_20
            Case _Code_21
                Return _Col_Code_21
            Case _Code_22
                Return _Col_Code_22
            Case _Code_23
                Return _Col_Code_23
            Case _Code_24
                Return _Col_Code_24
            Case _Code_25
                Return _Col_Code_25
            Case _Code_26
                Return _Col_Code_26
            Case _Code_27
                Return _Col_Code_27
            Case _Code_28
                Return _Col_Code_28
            Case _Code_29
                Return _Col_Code_29
            Case _Code_30
                Return _Col_Code_30
            Case _Code_31
                Return _Col_Code_31
            Case _Code_32
                Return _Col_Code_32
            Case _Code_33
                Return _Col_Code_33
            Case _Code_34
                Return _Col_Code_34
            Case _Code_35
                Return _Col_Code_35
            Case _Code_36
                Return _Col_Code_36
            Case _Code_37
                Return _Col_Code_37
            Case _Code_38
                Return _Col_Code_38
            Case _Code_39
                Return _Col_Code_39

                'Reverse------------------------------------------------------------------------------------------------------------------------------

            Case _Col_ID_TbHokmBazneshastegiConfirmed_FullItem
                ' The reverse half mirrors the forward half case for case. To find the DataTable
                ' column that a stored code feeds, pass the code here and use the returned
                ' internal name as the column name, because _BuildTable names its columns by
                ' internal name. For example, "Col1261" gives "Score_10".
                Return _ID_TbHokmBazneshastegiConfirmed_FullItem
            Case _Col_ID_TbPrs
                Return _ID_TbPrs
            Case _Col_Serial
                Return _Serial
            Case _Col_EventCode
                Return _EventCode
            Case _Col_DtEjra
                Return _DtEjra
            Case _Col_TypeEstekhdam
                Return _TypeEstekhdam
            Case _Col_Raste
                Return _Raste
            Case _Col_TypeIsargari
                Return _TypeIsargari
            Case _Col_RotbehShoghli
                Return _RotbehShoghli
            Case _Col_Tabaghe
                Return _Tabaghe
            Case _Col_Post
                Return _Post
            Case _Col_RotbeHerfei
                Return _RotbeHerfei
            Case _Col_GradeRotbe
                Return _GradeRotbe
            Case _Col_Rank
                Return _Rank
            Case _Col_Course
                Return _Course

            Case _Col_DtTimeModified_TbHokmBazneshastegiConfirmed_FullItem
                Return _DtTimeModified_TbHokmBazneshastegiConfirmed_FullItem

            Case _Col_DtSodor
                Return _DtSodor
            Case _Col_NoSodor
                Return _NoSodor
            Case _Col_Madrak
                Return _Madrak
            Case _Col_ReshteMadrak
                Return _ReshteMadrak
            Case _Col_ChildNo
                Return _ChildNo
            Case _Col_StatusTaahol
                Return _StatusTaahol

            Case _Col_Fi_1
                Return _Fi_1
            Case _Col_Fi_2
                Return _Fi_2
            Case _Col_Fi_3
                Return _Fi_3
            Case _Col_Fi_4
                Return _Fi_4
            Case _Col_Fi_5
                Return _Fi_5
            Case _Col_Fi_6
                Return _Fi_6
            Case _Col_Fi_7
                Return _Fi_7
            Case _Col_Fi_8
                Return _Fi_8
            Case _Col_Fi_9
                Return _Fi_9
            Case _Col_Fi_10
                Return _Fi_10
            Case _Col_Fi_11
                Return _Fi_11
            Case _Col_Fi_12
                Return _Fi_12
            Case _Col_Fi_13
                Return _Fi_13
            Case _Col_Fi_14
                Return _Fi_14
            Case _Col_Fi_15
                Return _Fi_15
            Case _Col_Fi_16
                Return _Fi_16
            Case _Col_Fi_17
                Return _Fi_17
            Case _Col_Fi_18
                Return _Fi_18
            Case _Col_Fi_19
                Return _Fi_19
            Case _Col_Fi_20
                Return _Fi_20
            Case _Col_Fi_21
                Return _Fi_21
            Case _Col_Fi_22
                Return _Fi_22
            Case _Col_Fi_23
                Return _Fi_23
            Case _Col_Fi_24
                Return _Fi_24
            Case _Col_Fi_25
                Return _Fi_25
            Case _Col_Fi_26
                Return _Fi_26
            Case _Col_Fi_27
                Return _Fi_27
            Case _Col_Fi_28
                Return _Fi_28
            Case _Col_Fi_29
                Return _Fi_29
            Case _Col_Fi_30
                Return _Fi_30
            Case _Col_Fi_31
                Return _Fi_31
            Case _Col_Fi_32
                Return _Fi_32
            Case _Col_Fi_33
                Return _Fi_33
            Case _Col_Fi_34
                Return _Fi_34
            Case _Col_Fi_35
                Return _Fi_35
            Case _Col_Fi_36
                Return _Fi_36
            Case _Col_Fi_37
                Return _Fi_37
            Case _Col_Fi_38
                Return _Fi_38
            Case _Col_Fi_39
                Return _Fi_39

            Case _Col_Score_1
                Return _Score_1
            Case _Col_Score_2
                Return _Score_2
            Case _Col_Score_3
                Return _Score_3
            Case _Col_Score_4
                Return _Score_4
            Case _Col_Score_5
                Return _Score_5
            Case _Col_Score_6
                Return _Score_6
            Case _Col_Score_7
                Return _Score_7
            Case _Col_Score_8
                Return _Score_8
            Case _Col_Score_9
                Return _Score_9
            Case _Col_Score_10
                Return _Score_10
            Case _Col_Score_11
                Return _Score_11
            Case _Col_Score_12
                Return _Score_12
            Case _Col_Score_13
                Return _Score_13
            Case _Col_Score_14
                Return _Score_14
            Case _Col_Score_15
                Return _Score_15
            Case _Col_Score_16
                Return _Score_16
            Case _Col_Score_17
                Return _Score_17
            Case _Col_Score_18
                Return _Score_18
            Case _Col_Score_19
                Return _Score_19
            Case _Col_Score_20
                Return _Score_20
            Case _Col_Score_21
                Return _Score_21
            Case _Col_Score_22
                Return _Score_22
            Case _Col_Score_23
                Return _Score_23
            Case _Col_Score_24
                Return _Score_24
            Case _Col_Score_25
                Return _Score_25
            Case _Col_Score_26
                Return _Score_26
            Case _Col_Score_27
                Return _Score_27
            Case _Col_Score_28
                Return _Score_28
            Case _Col_Score_29
                Return _Score_29
            Case _Col_Score_30
                Return _Score_30
            Case _Col_Score_31
                Return _Score_31
            Case _Col_Score_32
                Return _Score_32
            Case _Col_Score_33
                Return _Score_33
            Case _Col_Score_34
                Return _Score_34
            Case _Col_Score_35
                Return _Score_35
            Case _Col_Score_36
                Return _Score_36
            Case _Col_Score_37
                Return _Score_37
            Case _Col_Score_38
                Return _Score_38
            Case _Col_Score_39
                Return _Score_39

            Case _Col_Code_1
                Return _Code_1
            Case _Col_Code_2
                Return _Code_2
            Case _Col_Code_3
                Return _Code_3
            Case _Col_Code_4
                Return _Code_4
            Case _Col_Code_5
                Return _Code_5
            Case _Col_Code_6
                Return _Code_6
            Case _Col_Code_7
                Return _Code_7
            Case _Col_Code_8
                Return _Code_8
            Case _Col_Code_9
                Return _Code_9
            Case _Col_Code_10
                Return _Code_10
            Case _Col_Code_11
                Return _Code_11
            Case _Col_Code_12
                Return _Code_12
            Case _Col_Code_13
                Return _Code_13
            Case _Col_Code_14
                Return _Code_14
            Case _Col_Code_15
                Return _Code_15
            Case _Col_Code_16
                Return _Code_16
            Case _Col_Code_17
                Return _Code_17
            Case _Col_Code_18
                Return _Code_18
            Case _Col_Code_19
                Return _Code_19
            Case _Col_Code_20
                Return _Code_20
            Case _Col_Code_21
                Return _Code_21
            Case _Col_Code_22
                Return _Code_22
            Case _Col_Code_23
                Return _Code_23
            Case _Col_Code_24
                Return _Code_24
            Case _Col_Code_25
                Return _Code_25
            Case _Col_Code_26
                Return _Code_26
            Case _Col_Code_27
                Return _Code_27
            Case _Col_Code_28
                Return _Code_28
            Case _Col_Code_29
                Return _Code_29
            Case _Col_Code_30
                Return _Code_30
            Case _Col_Code_31
                Return _Code_31
            Case _Col_Code_32
                Return _Code_32
            Case _Col_Code_33
                Return _Code_33
            Case _Col_Code_34
                Return _Code_34
            Case _Col_Code_35
                Return _Code_35
            Case _Col_Code_36
                Return _Code_36
            Case _Col_Code_37
                Return _Code_37
            Case _Col_Code_38
                Return _Code_38
            Case _Col_Code_39
                Return _Code_39

            ' Any text that, after trimming, is not exactly one of the 278 listed names or codes
            ' ends here. Callers must test for Nothing before using the result as a column name.
            Case Else
                Return Nothing

        End Select

    End Function


    'Variabels

    Class InfoTable

        ''' <summary>
        ''' One record held as typed fields. Every field starts at 0 or String.Empty, so a field
        ''' that was never set cannot be told apart from a stored zero or empty value.
        ''' </summary>
        Public _ID_TbHokmBazneshastegiConfirmed_FullItem As Int64 = 0
        ''' <summary>
        ''' When a row of the outer table is copied into these fields, each cell holds text or
        ''' DBNull.Value, the value of any cell never assigned. Every field therefore needs its own
        ''' conversion and a rule for DBNull; for this field, that means parsing the text into an
        ''' Int64.
        ''' </summary>
        Public _ID_TbPrs As Int64 = 0
        Public _Serial As Int64 = 0
        ''' <summary>
        ''' DtEjra is kept as a number here, while DtSodor below is kept as text, so the two dates
        ''' are not stored the same way.
        ''' </summary>
        Public _DtEjra As Int64 = 0
        ''' <summary>
        ''' Of the fields from EventCode to StatusTaahol, 13 are Integer. Post, DtSodor, NoSodor and
        ''' ReshteMadrak are String, and DtEjra and DtTimeModified are Int64, so the conversion
        ''' differs from field to field.
        ''' </summary>
        Public _EventCode As Integer = 0
        Public _TypeEstekhdam As Integer = 0
        Public _Raste As Integer = 0
        Public _TypeIsargari As Integer = 0
        Public _RotbehShoghli As Integer = 0
        Public _Tabaghe As Integer = 0
        Public _Post As String = String.Empty
        Public _RotbeHerfei As Integer = 0
        Public _ChildNo As Integer = 0
        Public _GradeRotbe As Integer = 0
        Public _Rank As Integer = 0
        Public _Course As Integer = 0

        Public _DtTimeModified_TbHokmBazneshastegiConfirmed_FullItem As Int64 = 0

        Public _DtSodor As String = String.Empty
        Public _NoSodor As String = String.Empty
        Public _Madrak As Integer = 0
        Public _ReshteMadrak As String = String.Empty
        Public _StatusTaahol As Integer = 0

        ''' <summary>
        ''' The Fi amounts are Int64, while the Score and Code fields below are Double.
        ''' </summary>
        Public _Fi_1 As Int64 = 0
        Public _Fi_2 As Int64 = 0
        Public _Fi_3 As Int64 = 0
        Public _Fi_4 As Int64 = 0
        Public _Fi_5 As Int64 = 0
        Public _Fi_6 As Int64 = 0
        Public _Fi_7 As Int64 = 0
        Public _Fi_8 As Int64 = 0
        Public _Fi_9 As Int64 = 0
        Public _Fi_10 As Int64 = 0
        Public _Fi_11 As Int64 = 0
        Public _Fi_12 As Int64 = 0
        Public _Fi_13 As Int64 = 0
        Public _Fi_14 As Int64 = 0
        Public _Fi_15 As Int64 = 0
        Public _Fi_16 As Int64 = 0
        Public _Fi_17 As Int64 = 0
        Public _Fi_18 As Int64 = 0
        Public _Fi_19 As Int64 = 0
        Public _Fi_20 As Int64 = 0
        Public _Fi_21 As Int64 = 0
        Public _Fi_22 As Int64 = 0
        Public _Fi_23 As Int64 = 0
        Public _Fi_24 As Int64 = 0
        Public _Fi_25 As Int64 = 0
        Public _Fi_26 As Int64 = 0
        Public _Fi_27 As Int64 = 0
        Public _Fi_28 As Int64 = 0
        Public _Fi_29 As Int64 = 0
        Public _Fi_30 As Int64 = 0
        Public _Fi_31 As Int64 = 0
        Public _Fi_32 As Int64 = 0
        Public _Fi_33 As Int64 = 0
        Public _Fi_34 As Int64 = 0
        Public _Fi_35 As Int64 = 0
        Public _Fi_36 As Int64 = 0
        ''' <summary>
        ''' Fi_37 to Fi_39 are ordinary fields here. The irregular codes of items 37 to 39 matter
        ''' only in the _Col_ constants and in the query, not in this class.
        ''' </summary>
        Public _Fi_37 As Int64 = 0
        Public _Fi_38 As Int64 = 0
        Public _Fi_39 As Int64 = 0

        ''' <summary>
        ''' A Double stores whole numbers exactly only up to 9,007,199,254,740,992, so a score or
        ''' code beyond that loses its last digits. The Int64 Fi fields keep every digit up to
        ''' 9,223,372,036,854,775,807.
        ''' </summary>
        Public _Score_1 As Double = 0
        Public _Score_2 As Double = 0
        Public _Score_3 As Double = 0
        Public _Score_4 As Double = 0
        Public _Score_5 As Double = 0
        Public _Score_6 As Double = 0
        Public _Score_7 As Double = 0
        Public _Score_8 As Double = 0
        Public _Score_9 As Double = 0
        Public _Score_10 As Double = 0
        Public _Score_11 As Double = 0
        Public _Score_12 As Double = 0
        Public _Score_13 As Double = 0
        Public _Score_14 As Double = 0
        Public _Score_15 As Double = 0
        Public _Score_16 As Double = 0
        Public _Score_17 As Double = 0
        Public _Score_18 As Double = 0
        Public _Score_19 As Double = 0
        Public _Score_20 As Double = 0
        Public _Score_21 As Double = 0
        Public _Score_22 As Double = 0
        Public _Score_23 As Double = 0
        Public _Score_24 As Double = 0
        Public _Score_25 As Double = 0
        Public _Score_26 As Double = 0
        Public _Score_27 As Double = 0
        Public _Score_28 As Double = 0
        Public _Score_29 As Double = 0
        Public _Score_30 As Double = 0
        Public _Score_31 As Double = 0
        Public _Score_32 As Double = 0
        Public _Score_33 As Double = 0
        Public _Score_34 As Double = 0
        Public _Score_35 As Double = 0
        Public _Score_36 As Double = 0
        Public _Score_37 As Double = 0
        Public _Score_38 As Double = 0
        Public _Score_39 As Double = 0

        ''' <summary>
        ''' The Code fields are Double like the Score fields, not Integer.
        ''' </summary>
        Public _Code_1 As Double = 0
        Public _Code_2 As Double = 0
        Public _Code_3 As Double = 0
        Public _Code_4 As Double = 0
        Public _Code_5 As Double = 0
        Public _Code_6 As Double = 0
        Public _Code_7 As Double = 0
        Public _Code_8 As Double = 0
        Public _Code_9 As Double = 0
        Public _Code_10 As Double = 0
        Public _Code_11 As Double = 0
        Public _Code_12 As Double = 0
        Public _Code_13 As Double = 0
        Public _Code_14 As Double = 0
        Public _Code_15 As Double = 0
        Public _Code_16 As Double = 0
        Public _Code_17 As Double = 0
        Public _Code_18 As Double = 0
        Public _Code_19 As Double = 0
        Public _Code_20 As Double = 0
        Public _Code_21 As Double = 0
        Public _Code_22 As Double = 0
        Public _Code_23 As Double = 0
        Public _Code_24 As Double = 0
        Public _Code_25 As Double = 0
        Public _Code_26 As Double = 0
        Public _Code_27 As Double = 0
        Public _Code_28 As Double = 0
        Public _Code_29 As Double = 0
        Public _Code_30 As Double = 0
        Public _Code_31 As Double = 0
        Public _Code_32 As Double = 0
        Public _Code_33 As Double = 0
        Public _Code_34 As Double = 0
        Public _Code_35 As Double = 0
        Public _Code_36 As Double = 0
        Public _Code_37 As Double = 0
        Public _Code_38 As Double = 0
        Public _Code_39 As Double = 0

        ''' <summary>
        ''' One flag per editable field, each starting at _No. The flags are plain fields, so
        ''' assigning a value does not change its flag, and whatever uses them must set them itself.
        ''' There are no flags for the record ID, ID_TbPrs or Serial.
        ''' </summary>
        Public _Update_EventCode As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeEstekhdam As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Raste As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeIsargari As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbehShoghli As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Tabaghe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Post As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_RotbeHerfei As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ChildNo As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GradeRotbe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rank As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Course As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' The DtEjra flag is declared after the Course flag, out of field order, and the
        ''' DtTimeModified flag follows it. Only the names tie a flag to its field, so any code that
        ''' handles flags and fields together must pair them by name, not by position.
        ''' </summary>
        Public _Update_DtEjra As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtTimeModified_TbHokmBazneshastegiConfirmed_FullItem As ClsGlobal._Updated = ClsGlobal._Updated._No


        Public _Update_DtSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_NoSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Madrak As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ReshteMadrak As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_StatusTaahol As ClsGlobal._Updated = ClsGlobal._Updated._No

        ''' <summary>
        ''' There are 136 flags in all: 19 for scalar fields and 39 for each numbered group. Each
        ''' numbered item has a flag in all three groups, matching the value fields one to one.
        ''' </summary>
        Public _Update_Fi_1 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_2 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_3 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_4 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_5 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_6 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_7 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_8 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_9 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_10 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_11 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_12 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_13 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_14 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_15 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_16 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_17 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_18 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_19 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_20 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_21 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_22 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_23 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_24 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_25 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_26 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_27 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_28 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_29 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_30 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_31 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_32 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_33 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_34 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_35 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_36 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_37 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_38 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi_39 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Score_1 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_2 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_3 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_4 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_5 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_6 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_7 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_8 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_9 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_10 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_11 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_12 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_13 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_14 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_15 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_16 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_17 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_18 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_19 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_20 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_21 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_22 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_23 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_24 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_25 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_26 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_27 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_28 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_29 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_30 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_31 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_32 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_33 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_34 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_35 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_36 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_37 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_38 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Score_39 As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_Code_1 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_2 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_3 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_4 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_5 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_6 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_7 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_8 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_9 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_10 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_11 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_12 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_13 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_14 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_15 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_16 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_17 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_18 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_19 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_20 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_21 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_22 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_23 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_24 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_25 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_26 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_27 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_28 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_29 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_30 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_31 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_32 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_33 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_34 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_35 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_36 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_37 As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Code_38 As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' With the last Code flag, the class has 139 value fields and 136 flags. A new numbered
        ''' field follows the same pattern, a value field plus an _Update_ flag that starts at _No.
        ''' </summary>
        Public _Update_Code_39 As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class

    ''' <summary>
    ''' The values are implicit. _None is 0, _Form580 is 4 and _Header_Form580 is 7. Inserting a
    ''' member shifts the number of every member after it, so add new members at the end if the
    ''' numbers are stored or compared as integers.
    ''' </summary>
    Enum Selection As Integer

        ''' <summary>
        ''' _None is 0, which is the value VB gives any Selection variable that is never assigned.
        ''' </summary>
        _None

        ''' <summary>
        ''' _update_DateEnd is 1, _SortedByDtStart is 2 and _LastYears is 3.
        ''' </summary>
        _update_DateEnd

        _SortedByDtStart
        _LastYears

        _Form580
        _ThreeTypeHokm

        ''' <summary>
        ''' _ThreeTypeHokm is 5 and _Header_ThreeTypeHokm is 6, so the header members come in the
        ''' opposite order to the pair above them.
        ''' </summary>
        _Header_ThreeTypeHokm
        _Header_Form580

    End Enum


    ''' <summary>
    ''' The table has its full set of columns as soon as it is constructed, so callers must not call
    ''' _BuildTable again.
    ''' </summary>
    Public Sub New()
        ' A subclass constructor that calls MyBase.New, explicitly or implicitly, also gets the
        ' full column set from this call.
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Columns.Add with only a name creates String columns. Values in this table are therefore
    ''' text, even though InfoTable declares the same fields as Int64, Integer or Double, and
    ''' readers must convert them. The columns are named with the internal names, not the ColNNNN
    ''' codes, which matches the aliases in _GetSqlCommand. The constructor already calls this
    ''' method. Calling it again on the same instance throws a DuplicateNameException, because the
    ''' names are already in the collection.
    ''' </summary>
    Public Sub _BuildTable()
        ' Uses the same name that _GetSqlCommand puts before every column, so changing _TablesName
        ' changes both the table name and the query.
        TableName = _TablesName

        'Column
        Columns.Add(_ID_TbHokmBazneshastegiConfirmed_FullItem)
        ' Column positions follow the order of these Add calls, which differs from the item order
        ' in _GetSqlCommand. That query also leaves out some of these columns, so rows from it
        ' must be matched by column name, not by position.
        Columns.Add(_ID_TbPrs)
        ' Each column keeps the DataColumn defaults for nulls: nulls are allowed and the default
        ' value is DBNull.Value. A new row may therefore leave any of the 139 columns unset.
        Columns.Add(_Serial)
        Columns.Add(_DtEjra)
        Columns.Add(_EventCode)
        Columns.Add(_TypeEstekhdam)
        Columns.Add(_Raste)
        Columns.Add(_TypeIsargari)
        Columns.Add(_RotbehShoghli)
        Columns.Add(_Tabaghe)
        Columns.Add(_Post)
        Columns.Add(_RotbeHerfei)
        ' ChildNo gets a column here even though the query never selects it. A row filled only
        ' from that query therefore keeps DBNull.Value in this column.
        Columns.Add(_ChildNo)
        Columns.Add(_GradeRotbe)
        Columns.Add(_Rank)
        Columns.Add(_Course)
        ' DtTimeModified sits between Course and DtSodor here. Any code that reads columns by
        ' index depends on this place.
        Columns.Add(_DtTimeModified_TbHokmBazneshastegiConfirmed_FullItem)

        Columns.Add(_DtSodor)
        Columns.Add(_NoSodor)
        ' Madrak, ReshteMadrak and StatusTaahol also get columns that the query leaves out, so a
        ' row filled only from it holds DBNull.Value in these three columns as well as in ChildNo.
        Columns.Add(_Madrak)
        Columns.Add(_ReshteMadrak)

        Columns.Add(_StatusTaahol)

        'Add Columns Fi
        Columns.Add(_Fi_1)
        ' Fi_1 is at column index 22, because the 22 scalar columns occupy indexes 0 to 21. The Fi
        ' columns run to index 60, the Score columns to index 99 and the Code columns to index
        ' 138.
        Columns.Add(_Fi_2)
        Columns.Add(_Fi_3)
        Columns.Add(_Fi_4)
        Columns.Add(_Fi_5)
        Columns.Add(_Fi_6)
        Columns.Add(_Fi_7)
        Columns.Add(_Fi_8)
        Columns.Add(_Fi_9)
        Columns.Add(_Fi_10)
        Columns.Add(_Fi_11)
        Columns.Add(_Fi_12)
        Columns.Add(_Fi_13)
        Columns.Add(_Fi_14)
        Columns.Add(_Fi_15)
        Columns.Add(_Fi_16)
        Columns.Add(_Fi_17)
        Columns.Add(_Fi_18)
        Columns.Add(_Fi_19)
        Columns.Add(_Fi_20)
        Columns.Add(_Fi_21)
        Columns.Add(_Fi_22)
        Columns.Add(_Fi_23)
        Columns.Add(_Fi_24)
        Columns.Add(_Fi_25)
        Columns.Add(_Fi_26)
        Columns.Add(_Fi_27)
        Columns.Add(_Fi_28)
        Columns.Add(_Fi_29)
        Columns.Add(_Fi_30)
        Columns.Add(_Fi_31)
        Columns.Add(_Fi_32)
        Columns.Add(_Fi_33)
        Columns.Add(_Fi_34)
        Columns.Add(_Fi_35)
        Columns.Add(_Fi_36)
        ' Fi_37 follows Fi_36 directly at index 58, even though their codes are far apart, because
        ' the column layout ignores the code numbering.
        Columns.Add(_Fi_37)
        Columns.Add(_Fi_38)
        Columns.Add(_Fi_39)

        'Add Columns Score
        Columns.Add(_Score_1)
        Columns.Add(_Score_2)
        Columns.Add(_Score_3)
        Columns.Add(_Score_4)
        Columns.Add(_Score_5)
        Columns.Add(_Score_6)
        Columns.Add(_Score_7)
        Columns.Add(_Score_8)
        Columns.Add(_Score_9)
        Columns.Add(_Score_10)
        Columns.Add(_Score_11)
        Columns.Add(_Score_12)
        Columns.Add(_Score_13)
        Columns.Add(_Score_14)
        Columns.Add(_Score_15)
        Columns.Add(_Score_16)
        Columns.Add(_Score_17)
        Columns.Add(_Score_18)
        Columns.Add(_Score_19)
        Columns.Add(_Score_20)
        Columns.Add(_Score_21)
        Columns.Add(_Score_22)
        Columns.Add(_Score_23)
        Columns.Add(_Score_24)
        Columns.Add(_Score_25)
        Columns.Add(_Score_26)
        Columns.Add(_Score_27)
        Columns.Add(_Score_28)
        Columns.Add(_Score_29)
        Columns.Add(_Score_30)
        Columns.Add(_Score_31)
        Columns.Add(_Score_32)
        Columns.Add(_Score_33)
        Columns.Add(_Score_34)
        Columns.Add(_Score_35)
        Columns.Add(_Score_36)
        Columns.Add(_Score_37)
        Columns.Add(_Score_38)
        Columns.Add(_Score_39)

        'Add Columns Code
        Columns.Add(_Code_1)
        Columns.Add(_Code_2)
        Columns.Add(_Code_3)
        Columns.Add(_Code_4)
        Columns.Add(_Code_5)
        Columns.Add(_Code_6)
        Columns.Add(_Code_7)
        Columns.Add(_Code_8)
        Columns.Add(_Code_9)
        Columns.Add(_Code_10)
        Columns.Add(_Code_11)
        Columns.Add(_Code_12)
        Columns.Add(_Code_13)
        Columns.Add(_Code_14)
        Columns.Add(_Code_15)
        Columns.Add(_Code_16)
        Columns.Add(_Code_17)
        Columns.Add(_Code_18)
        Columns.Add(_Code_19)
        Columns.Add(_Code_20)
        Columns.Add(_Code_21)
        Columns.Add(_Code_22)
        Columns.Add(_Code_23)
        Columns.Add(_Code_24)
        Columns.Add(_Code_25)
        Columns.Add(_Code_26)
        Columns.Add(_Code_27)
        Columns.Add(_Code_28)
        Columns.Add(_Code_29)
        Columns.Add(_Code_30)
        Columns.Add(_Code_31)
        Columns.Add(_Code_32)
        Columns.Add(_Code_33)
        Columns.Add(_Code_34)
        Columns.Add(_Code_35)
        Columns.Add(_Code_36)
        Columns.Add(_Code_37)
        Columns.Add(_Code_38)
        ' After this last Add the table has 139 columns, with Code_39 at index 138. No column is
        ' made a primary key, so Rows.Find throws until a key is set, and nothing stops two rows
        ' from having the same record ID.
        Columns.Add(_Code_39)

    End Sub

    ''' <summary>
    ''' Builds only the column list of a SELECT over Tb83. It has no SELECT keyword, no FROM clause
    ''' and no trailing comma, so the caller supplies the rest of the statement. Each item has the
    ''' form "Tb83.ColNNNN as Name", and the first is "Tb83.Col1194 as
    ''' ID_TbHokmBazneshastegiConfirmed_FullItem". Every later item starts with a comma. The aliases
    ''' are the internal names, so the result columns have the same names as the columns _BuildTable
    ''' creates and can be matched by name.
    ''' </summary>
    Shared Function _GetSqlCommand() As String
        ' The list starts empty and grows by one item per line. The first item is added without a
        ' comma, which keeps a leading comma out of the result.
        Dim _Var_Str As String = String.Empty

        ' Every column code in this method is a string literal, not the matching _Col_ constant.
        ' Changing a _Col_ constant does not change this query, so keep each literal equal to its
        ' _Col_ counterpart. The prefix is _TablesName, so the FROM clause of the enclosing query
        ' must name the table Tb83 or give it the alias Tb83.
        _Var_Str += _TablesName + ".Col1194" + " as " + _ID_TbHokmBazneshastegiConfirmed_FullItem
        ' Each later line writes the comma first, then the table prefix, the code and the alias,
        ' giving ",Tb83.Col1195 as ID_TbPrs" here.
        _Var_Str += "," + _TablesName + ".Col1195" + " as " + _ID_TbPrs
        _Var_Str += "," + _TablesName + ".Col1196" + " as " + _Serial
        ' EventCode (Col1198) comes before DtEjra (Col1197) here, the reverse of their code order.
        ' Because every item carries an alias, this affects only the position of the column in the
        ' result, not its name.
        _Var_Str += "," + _TablesName + ".Col1198" + " as " + _EventCode
        _Var_Str += "," + _TablesName + ".Col1197" + " as " + _DtEjra
        _Var_Str += "," + _TablesName + ".Col1199" + " as " + _TypeEstekhdam
        _Var_Str += "," + _TablesName + ".Col1200" + " as " + _Raste
        _Var_Str += "," + _TablesName + ".Col1201" + " as " + _TypeIsargari
        _Var_Str += "," + _TablesName + ".Col1202" + " as " + _RotbehShoghli
        _Var_Str += "," + _TablesName + ".Col1203" + " as " + _Tabaghe
        _Var_Str += "," + _TablesName + ".Col1204" + " as " + _Post
        _Var_Str += "," + _TablesName + ".Col1205" + " as " + _RotbeHerfei
        ' Col1206 (ChildNo) is not in this list. A result read through this query has no ChildNo
        ' column, although _BuildTable and _AddColumns both know the field.
        _Var_Str += "," + _TablesName + ".Col1207" + " as " + _GradeRotbe
        _Var_Str += "," + _TablesName + ".Col1208" + " as " + _Rank
        _Var_Str += "," + _TablesName + ".Col1209" + " as " + _Course
        ' DtTimeModified is selected with Col1210, so the query returns it even though
        ' _GetStringName gives it no label.
        _Var_Str += "," + _TablesName + ".Col1210" + " as " + _DtTimeModified_TbHokmBazneshastegiConfirmed_FullItem

        _Var_Str += "," + _TablesName + ".Col1211" + " as " + _DtSodor
        ' The list continues straight to the Fi group after NoSodor. Madrak, ReshteMadrak and
        ' StatusTaahol (Col1213 to Col1215) are not selected, so any field that needs them must be
        ' added here, using the same literal as its _Col_ constant.
        _Var_Str += "," + _TablesName + ".Col1212" + " as " + _NoSodor

        'Add Columns Fi
        _Var_Str += "," + _TablesName + ".Col1216" + " as " + _Fi_1
        ' With Fi_1 the list holds 19 items, 18 of them scalars. The 117 numbered items bring the
        ' full list to 135 items, four short of the 139 DataTable columns.
        _Var_Str += "," + _TablesName + ".Col1217" + " as " + _Fi_2
        _Var_Str += "," + _TablesName + ".Col1218" + " as " + _Fi_3
        _Var_Str += "," + _TablesName + ".Col1219" + " as " + _Fi_4
        _Var_Str += "," + _TablesName + ".Col1220" + " as " + _Fi_5
        _Var_Str += "," + _TablesName + ".Col1221" + " as " + _Fi_6
        _Var_Str += "," + _TablesName + ".Col1222" + " as " + _Fi_7
        _Var_Str += "," + _TablesName + ".Col1223" + " as " + _Fi_8
        _Var_Str += "," + _TablesName + ".Col1224" + " as " + _Fi_9
        _Var_Str += "," + _TablesName + ".Col1225" + " as " + _Fi_10
        _Var_Str += "," + _TablesName + ".Col1226" + " as " + _Fi_11
        _Var_Str += "," + _TablesName + ".Col1227" + " as " + _Fi_12
        _Var_Str += "," + _TablesName + ".Col1228" + " as " + _Fi_13
        _Var_Str += "," + _TablesName + ".Col1229" + " as " + _Fi_14
        _Var_Str += "," + _TablesName + ".Col1230" + " as " + _Fi_15
        _Var_Str += "," + _TablesName + ".Col1231" + " as " + _Fi_16
        _Var_Str += "," + _TablesName + ".Col1232" + " as " + _Fi_17
        _Var_Str += "," + _TablesName + ".Col1233" + " as " + _Fi_18
        _Var_Str += "," + _TablesName + ".Col1234" + " as " + _Fi_19
        _Var_Str += "," + _TablesName + ".Col1235" + " as " + _Fi_20
        _Var_Str += "," + _TablesName + ".Col1236" + " as " + _Fi_21
        _Var_Str += "," + _TablesName + ".Col1237" + " as " + _Fi_22
        _Var_Str += "," + _TablesName + ".Col1238" + " as " + _Fi_23
        _Var_Str += "," + _TablesName + ".Col1239" + " as " + _Fi_24
        _Var_Str += "," + _TablesName + ".Col1240" + " as " + _Fi_25
        _Var_Str += "," + _TablesName + ".Col1241" + " as " + _Fi_26
        _Var_Str += "," + _TablesName + ".Col1242" + " as " + _Fi_27
        _Var_Str += "," + _TablesName + ".Col1243" + " as " + _Fi_28
        _Var_Str += "," + _TablesName + ".Col1244" + " as " + _Fi_29
        _Var_Str += "," + _TablesName + ".Col1245" + " as " + _Fi_30
        _Var_Str += "," + _TablesName + ".Col1246" + " as " + _Fi_31
        _Var_Str += "," + _TablesName + ".Col1247" + " as " + _Fi_32
        _Var_Str += "," + _TablesName + ".Col1248" + " as " + _Fi_33
        _Var_Str += "," + _TablesName + ".Col1249" + " as " + _Fi_34
        _Var_Str += "," + _TablesName + ".Col1250" + " as " + _Fi_35
        ' Fi_36 is the last Fi item whose code fits Col(1215 + n): 1215 + 36 = 1251.
        _Var_Str += "," + _TablesName + ".Col1251" + " as " + _Fi_36
        ' Item 37 of each numbered group is not in the run that ends at Col1251. Fi_37, Score_37
        ' and Code_37 are Col2154, Col2155 and Col2156, and items 38 and 39 use the 2219 to 2224
        ' codes. These three lines in each group cannot be generated from the same formula as
        ' items 1 to 36.
        _Var_Str += "," + _TablesName + ".Col2154" + " as " + _Fi_37
        _Var_Str += "," + _TablesName + ".Col2219" + " as " + _Fi_38
        _Var_Str += "," + _TablesName + ".Col2222" + " as " + _Fi_39

        'Add Columns Score
        _Var_Str += "," + _TablesName + ".Col1252" + " as " + _Score_1
        ' Score items 1 to 36 run from Col1252 to Col1287, starting one past the code of Fi_36 and
        ' matching Col(1251 + n).
        _Var_Str += "," + _TablesName + ".Col1253" + " as " + _Score_2
        _Var_Str += "," + _TablesName + ".Col1254" + " as " + _Score_3
        _Var_Str += "," + _TablesName + ".Col1255" + " as " + _Score_4
        _Var_Str += "," + _TablesName + ".Col1256" + " as " + _Score_5
        _Var_Str += "," + _TablesName + ".Col1257" + " as " + _Score_6
        _Var_Str += "," + _TablesName + ".Col1258" + " as " + _Score_7
        _Var_Str += "," + _TablesName + ".Col1259" + " as " + _Score_8
        _Var_Str += "," + _TablesName + ".Col1260" + " as " + _Score_9
        _Var_Str += "," + _TablesName + ".Col1261" + " as " + _Score_10
        _Var_Str += "," + _TablesName + ".Col1262" + " as " + _Score_11
        _Var_Str += "," + _TablesName + ".Col1263" + " as " + _Score_12
        _Var_Str += "," + _TablesName + ".Col1264" + " as " + _Score_13
        _Var_Str += "," + _TablesName + ".Col1265" + " as " + _Score_14
        _Var_Str += "," + _TablesName + ".Col1266" + " as " + _Score_15
        _Var_Str += "," + _TablesName + ".Col1267" + " as " + _Score_16
        _Var_Str += "," + _TablesName + ".Col1268" + " as " + _Score_17
        _Var_Str += "," + _TablesName + ".Col1269" + " as " + _Score_18
        _Var_Str += "," + _TablesName + ".Col1270" + " as " + _Score_19
        _Var_Str += "," + _TablesName + ".Col1271" + " as " + _Score_20
        _Var_Str += "," + _TablesName + ".Col1272" + " as " + _Score_21
        _Var_Str += "," + _TablesName + ".Col1273" + " as " + _Score_22
        _Var_Str += "," + _TablesName + ".Col1274" + " as " + _Score_23
        _Var_Str += "," + _TablesName + ".Col1275" + " as " + _Score_24
        _Var_Str += "," + _TablesName + ".Col1276" + " as " + _Score_25
        _Var_Str += "," + _TablesName + ".Col1277" + " as " + _Score_26
        _Var_Str += "," + _TablesName + ".Col1278" + " as " + _Score_27
        _Var_Str += "," + _TablesName + ".Col1279" + " as " + _Score_28
        _Var_Str += "," + _TablesName + ".Col1280" + " as " + _Score_29
        _Var_Str += "," + _TablesName + ".Col1281" + " as " + _Score_30
        _Var_Str += "," + _TablesName + ".Col1282" + " as " + _Score_31
        _Var_Str += "," + _TablesName + ".Col1283" + " as " + _Score_32
        _Var_Str += "," + _TablesName + ".Col1284" + " as " + _Score_33
        _Var_Str += "," + _TablesName + ".Col1285" + " as " + _Score_34
        _Var_Str += "," + _TablesName + ".Col1286" + " as " + _Score_35
        _Var_Str += "," + _TablesName + ".Col1287" + " as " + _Score_36
        ' Col2155 lies between Fi_37's Col2154 and Code_37's Col2156, although the three appear in
        ' different groups of this list.
        _Var_Str += "," + _TablesName + ".Col2155" + " as " + _Score_37
        _Var_Str += "," + _TablesName + ".Col2220" + " as " + _Score_38
        _Var_Str += "," + _TablesName + ".Col2223" + " as " + _Score_39

        'Add Columns Code
        _Var_Str += "," + _TablesName + ".Col1288" + " as " + _Code_1
        ' Code items 1 to 36 run from Col1288 to Col1323, matching Col(1287 + n).
        _Var_Str += "," + _TablesName + ".Col1289" + " as " + _Code_2
        _Var_Str += "," + _TablesName + ".Col1290" + " as " + _Code_3
        _Var_Str += "," + _TablesName + ".Col1291" + " as " + _Code_4
        _Var_Str += "," + _TablesName + ".Col1292" + " as " + _Code_5
        _Var_Str += "," + _TablesName + ".Col1293" + " as " + _Code_6
        _Var_Str += "," + _TablesName + ".Col1294" + " as " + _Code_7
        _Var_Str += "," + _TablesName + ".Col1295" + " as " + _Code_8
        _Var_Str += "," + _TablesName + ".Col1296" + " as " + _Code_9
        _Var_Str += "," + _TablesName + ".Col1297" + " as " + _Code_10
        _Var_Str += "," + _TablesName + ".Col1298" + " as " + _Code_11
        _Var_Str += "," + _TablesName + ".Col1299" + " as " + _Code_12
        _Var_Str += "," + _TablesName + ".Col1300" + " as " + _Code_13
        _Var_Str += "," + _TablesName + ".Col1301" + " as " + _Code_14
        _Var_Str += "," + _TablesName + ".Col1302" + " as " + _Code_15
        _Var_Str += "," + _TablesName + ".Col1303" + " as " + _Code_16
        _Var_Str += "," + _TablesName + ".Col1304" + " as " + _Code_17
        _Var_Str += "," + _TablesName + ".Col1305" + " as " + _Code_18
        _Var_Str += "," + _TablesName + ".Col1306" + " as " + _Code_19
        _Var_Str += "," + _TablesName + ".Col1307" + " as " + _Code_20
        _Var_Str += "," + _TablesName + ".Col1308" + " as " + _Code_21
        _Var_Str += "," + _TablesName + ".Col1309" + " as " + _Code_22
        _Var_Str += "," + _TablesName + ".Col1310" + " as " + _Code_23
        _Var_Str += "," + _TablesName + ".Col1311" + " as " + _Code_24
        _Var_Str += "," + _TablesName + ".Col1312" + " as " + _Code_25
        _Var_Str += "," + _TablesName + ".Col1313" + " as " + _Code_26
        _Var_Str += "," + _TablesName + ".Col1314" + " as " + _Code_27
        _Var_Str += "," + _TablesName + ".Col1315" + " as " + _Code_28
        _Var_Str += "," + _TablesName + ".Col1316" + " as " + _Code_29
        _Var_Str += "," + _TablesName + ".Col1317" + " as " + _Code_30
        _Var_Str += "," + _TablesName + ".Col1318" + " as " + _Code_31
        _Var_Str += "," + _TablesName + ".Col1319" + " as " + _Code_32
        _Var_Str += "," + _TablesName + ".Col1320" + " as " + _Code_33
        _Var_Str += "," + _TablesName + ".Col1321" + " as " + _Code_34
        _Var_Str += "," + _TablesName + ".Col1322" + " as " + _Code_35
        _Var_Str += "," + _TablesName + ".Col1323" + " as " + _Code_36
        _Var_Str += "," + _TablesName + ".Col2156" + " as " + _Code_37
        _Var_Str += "," + _TablesName + ".Col2221" + " as " + _Code_38
        ' Code_39 is the last item, so the result ends with "Tb83.Col2224 as Code_39" and has no
        ' trailing comma or space. The caller must add the space before FROM.
        _Var_Str += "," + _TablesName + ".Col2224" + " as " + _Code_39

        ' The text has no leading space either, so a caller that writes SELECT must put a space
        ' after it. The method reads only constants and builds a new string on each call, so each
        ' call returns the same text.
        Return _Var_Str

    End Function

End Class
