''' <summary>
''' Data access for table Tb100. Col2062 holds the record ID, Col2063 the code, Col2064 the text and
''' Col2065 the sort index, as the parameter names paired with them show. Every method builds its
''' SQL text and parameter lists on a fresh ClsDataBase, and none of them lets an exception reach
''' the caller.
''' </summary>
Public Class ClsTbXMartialAccess
    ''' <summary>
    ''' <para>شناسه تایپ شده را جستجو می کند</para>
    ''' </summary>
    ''' <param name="InfoClsTbXMartialData">جدول اطلاعاتی شناسه تایپ شده که می خواهیم جستجو شود</param>
    ''' <param name="_StrPath">اگر بخواهیم در دیتابیسی غیر از دیتابیس فعال جستجو کنیم نام آن را باید به اینجا بدهیم و اگر بخواهیم نام دیتابیس فعال را بدهیم و یا در نرم افزار های تحت شبکه در صورتی که نام سرور را تغییر نداده باشیم نیازی به آدرس دهی نیست</param>
    ''' <returns>یک شی از شناسه تایپ شده مگر اینکه مشکلی در جستجو داشته باشیم که در این صورت مقادیر خالی باز گردانده می شود</returns>
    Public Function _Search_ClsTbXMartialData(ByVal InfoClsTbXMartialData As ClsTbXMartialData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXMartialData
        ' Reads the rows of Tb100 that match every set field, combined with And. A field counts as
        ' unset when the code is -1, the text or index is empty, or the ID is 0.
        Try
            Dim _strSearchCommand As String = String.Empty '.. متغیری برای نگهداری رشته جستجو تعریف می کنیم
            Dim SqlCom As New ClsDataBase                  '.. یک شی از کلاس دسترسی به دیتابیس تعریف می کنیم از این لحظه به بعد با شی اس کیو ال کام کار داریم
            With InfoClsTbXMartialData
                '////////.. در صورتی که تنظیمات را طوری انجام داده باشیم که دیتاها به صورت رمزنگاری شده در دیتابیس ذخیره شوند این جستجو انجام می شود
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    SqlCom._StrSql &= " Select " & ClsTbXMartialData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    SqlCom._StrSql &= " From Tb100"
                    '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را در عبارت جستجو وارد می کنیم
                    If ._Code_TbXMartial <> -1 Then
                        ' The " And " separator is added only when an earlier condition exists, so
                        ' the clause never starts or ends with And. Example in the plain branch
                        ' with code 5 and text set: "Col2063=@Code_TbXMartial And
                        ' Col2064=@Text_TbXMartial".
                        If _strSearchCommand <> String.Empty Then _strSearchCommand &= " And "
                        '.. ابتدا عبارت جستجو را به عبارت جستجوی اصلی اضافه می کنیم
                        _strSearchCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Col2063", "Code_TbXMartial", ClsGlobal._TypeItem._Select_Condition)
                        '.. تمام مقادیر را در آرایه های پارامتر قرار می دهیم تا پس از ایجاد کوئری آن را تولید کنیم
                        SqlCom._lstParameterName.Add("@Code_TbXMartial")
                        ' Names and values are always added in pairs, so entry i of
                        ' _lstParameterName belongs to entry i of _lstParameterValue. Any new
                        ' field must add both, in the same order.
                        SqlCom._lstParameterValue.Add(._Code_TbXMartial)
                    End If
                    '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را در عبارت جستجو وارد می کنیم
                    If ._Text_TbXMartial <> String.Empty Then
                        If _strSearchCommand <> String.Empty Then _strSearchCommand &= " And "
                        '.. ابتدا عبارت جستجو را به عبارت جستجوی اصلی اضافه می کنیم
                        _strSearchCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Col2064", "Text_TbXMartial", ClsGlobal._TypeItem._Select_Condition)
                        '.. تمام مقادیر را در آرایه های پارامتر قرار می دهیم تا پس از ایجاد کوئری آن را تولید کنیم
                        SqlCom._lstParameterName.Add("@Text_TbXMartial")
                        ' Text and index are passed through _FixFarsi_Hokm in search, insert and
                        ' update alike, so the value compared in a search has the same form as the
                        ' value that was stored. Dropping the call in one of these places would
                        ' make equality matches fail for affected text.
                        SqlCom._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMartial))
                    End If
                    '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را در عبارت جستجو وارد می کنیم
                    If ._Index_TbXMartial <> String.Empty Then
                        If _strSearchCommand <> String.Empty Then _strSearchCommand &= " And "
                        '.. ابتدا عبارت جستجو را به عبارت جستجوی اصلی اضافه می کنیم
                        _strSearchCommand &= ClsGlobal._GetString_DecryptByPassPhrase("Col2065", "Index_TbXMartial", ClsGlobal._TypeItem._Select_Condition)
                        '.. تمام مقادیر را در آرایه های پارامتر قرار می دهیم تا پس از ایجاد کوئری آن را تولید کنیم
                        SqlCom._lstParameterName.Add("@Index_TbXMartial")
                        SqlCom._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMartial))
                    End If
                Else
                    SqlCom._StrSql &= " Select " & ClsTbXMartialData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    SqlCom._StrSql &= " From Tb100"
                    '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را در عبارت جستجو وارد می کنیم
                    If ._Code_TbXMartial <> -1 Then
                        If _strSearchCommand <> String.Empty Then _strSearchCommand &= " And "
                        '.. ابتدا عبارت جستجو را به عبارت جستجوی اصلی اضافه می کنیم
                        _strSearchCommand &= "Col2063=@Code_TbXMartial"
                        '.. تمام مقادیر را در آرایه های پارامتر قرار می دهیم تا پس از ایجاد کوئری آن را تولید کنیم
                        SqlCom._lstParameterName.Add("@Code_TbXMartial")
                        SqlCom._lstParameterValue.Add(._Code_TbXMartial)
                    End If
                    '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را در عبارت جستجو وارد می کنیم
                    If ._Text_TbXMartial <> String.Empty Then
                        If _strSearchCommand <> String.Empty Then _strSearchCommand &= " And "
                        '.. ابتدا عبارت جستجو را به عبارت جستجوی اصلی اضافه می کنیم
                        _strSearchCommand &= "Col2064=@Text_TbXMartial"
                        '.. تمام مقادیر را در آرایه های پارامتر قرار می دهیم تا پس از ایجاد کوئری آن را تولید کنیم
                        SqlCom._lstParameterName.Add("@Text_TbXMartial")
                        SqlCom._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMartial))
                    End If
                    '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را در عبارت جستجو وارد می کنیم
                    If ._Index_TbXMartial <> String.Empty Then
                        If _strSearchCommand <> String.Empty Then _strSearchCommand &= " And "
                        '.. ابتدا عبارت جستجو را به عبارت جستجوی اصلی اضافه می کنیم
                        _strSearchCommand &= "Col2065=@Index_TbXMartial"
                        '.. تمام مقادیر را در آرایه های پارامتر قرار می دهیم تا پس از ایجاد کوئری آن را تولید کنیم
                        SqlCom._lstParameterName.Add("@Index_TbXMartial")
                        SqlCom._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMartial))
                    End If
                End If
                '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را در عبارت جستجو وارد می کنیم
                If ._ID_TbXMartial <> 0 Then
                    If _strSearchCommand <> String.Empty Then _strSearchCommand &= " And "
                    '.. ابتدا عبارت جستجو را به عبارت جستجوی اصلی اضافه می کنیم
                    _strSearchCommand &= "Col2062=@ID_TbXMartial"
                    '.. تمام مقادیر را در آرایه های پارامتر قرار می دهیم تا پس از ایجاد کوئری آن را تولید کنیم
                    SqlCom._lstParameterName.Add("@ID_TbXMartial")
                    SqlCom._lstParameterValue.Add(._ID_TbXMartial)
                End If
            End With
            '.. در این قسمت یعنی اینکه هیج یک از فیلد های جدول را پر نکرده اند و همه را خالی گذاشته اند، بنابراین رشته جستجو را به آخر دستور جستجو اضافه نمی کنیم
            If _strSearchCommand <> String.Empty Then
                SqlCom._StrSql &= " WHERE " & _strSearchCommand
            End If
            ' _StrPath is passed on only when an explicit database type is given. With the default
            ' type it is replaced by an empty string, so the active database is used whatever path
            ' the caller supplied.
            Return SqlCom._ReadData(New ClsTbXMartialData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            ' Any failure is shown to the user and swallowed. The caller gets a new
            ' ClsTbXMartialData instead of an exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXMartialData
        End Try
    End Function

    ''' <summary>
    ''' <para>یک رکورد در جدول شناسه تایپ شده ایجاد می کند</para>
    ''' </summary>
    ''' <param name="InfoClsTbXMartialData">اطلاعات شناسه تایپ شده ای که باید در دیتابیس ثبت شوند</param>
    ''' <param name="_StrPath">اگر بخواهیم در دیتابیسی غیر از دیتابیس فعال جستجو کنیم نام آن را باید به اینجا بدهیم و اگر بخواهیم نام دیتابیس فعال را بدهیم و یا در نرم افزار های تحت شبکه در صورتی که نام سرور را تغییر نداده باشیم نیازی به آدرس دهی نیست</param>
    ''' <returns>در صورتی که ثبت رکورد با مشکلی باز گردانده نشود در غیر این صورت سریال رکورد ایجاد شده باز گردانده می شود</returns>
    Public Function _Insert(ByVal InfoClsTbXMartialData As ClsTbXMartialData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        ' Inserts one row built from the set fields of the given record. Unset fields are left out
        ' of the column list entirely. Returns -1 when no field is set or on any error.
        Try
            ' _WithSerial records that a column is already in the list, so the " , " separator
            ' goes before every column except the first. Fields and values grow in step, which
            ' keeps the nth column aligned with the nth value.
            Dim _WithSerial As Boolean = False                                  '.. اگر مقداری برای فیلدی وارد کرده باشیم یا خیر؛ یعنی دیگر خالی نباشد این متغیر را برابر با درست می گیریم
            Dim _strComma As String = " , "                                     '.. این علامت زمانی کاربرد دارد که بخواهیم چندین فیلد پشت سر هم قرار بگیرند و متغییر ادم هم بگوید اگر مقادیر فیلد های ما ورود پیدا کرده اند این علامت را اضافه بکن که بعدا که رکورد ذخیره می شود مشکلی پیش نیابد
            Dim SqlCom As New ClsDataBase                                       '.. ساخت شی از کلاس دسترسی به دیتابیس برای اجرای عملیات بر روی دیتابیس
            Dim _strSqlCommand_Filed As String = String.Empty                   '.. متغییری برای نگه داری دستور اس کیو ال جدول که باید با ان اطلاعات را از دیتابیس بخوانیم و اصطلاحا سلکت کنیم را تولید می کنیم
            Dim _strSqlCommand_Value As String = String.Empty                   '.. متغییری برای نگه داری دستور اس کیو ال جدول که باید با ان اطلاعات را از دیتابیس بخوانیم و اصطلاحا سلکت کنیم را تولید می کنیم
            With InfoClsTbXMartialData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXMartial <> -1 Then                                                                                                        '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        If _WithSerial = True Then                                                                                                         '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                            _strSqlCommand_Filed &= _strComma                                                                                              '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                            _strSqlCommand_Value &= _strComma                                                                                              '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        End If
                        _WithSerial = True                                                                                                                 '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        _strSqlCommand_Filed &= "Col2063"                                                                                                  '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        ' In this branch the VALUES entry comes from the passphrase helper instead
                        ' of a bare placeholder. The value bound for it is still the plain code,
                        ' added below under @Code_TbXMartial.
                        _strSqlCommand_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXMartial", "Code_TbXMartial", ClsGlobal._TypeItem._Insert_Value)  '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        SqlCom._lstParameterName.Add("@Code_TbXMartial")                                                                                  '.. سلکت کردن یک رکورد و به روز رسانی و پاک کردن آن تنها با ادی یا شناسه رکورد یا هر فیلدی که یکتا تعریف شده باشد امکان پذیر است مثلا در جدول کاربران نام کاربری را یکتا تعریف می کنیم
                        SqlCom._lstParameterValue.Add(._Code_TbXMartial)                                                                                   '... فیلتر می کنیم و پس از ایجاد کوئری مشکلی نخواهیم داشت
                    End If
                    If ._Text_TbXMartial <> String.Empty Then                                                                                          '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        If _WithSerial = True Then                                                                                                         '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                            _strSqlCommand_Filed &= _strComma                                                                                              '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                            _strSqlCommand_Value &= _strComma                                                                                              '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        End If
                        _WithSerial = True                                                                                                                 '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        _strSqlCommand_Filed &= "Col2064"                                                                                                  '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        _strSqlCommand_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXMartial", "Text_TbXMartial", ClsGlobal._TypeItem._Insert_Value)  '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        SqlCom._lstParameterName.Add("@Text_TbXMartial")                                                                                  '.. سلکت کردن یک رکورد و به روز رسانی و پاک کردن آن تنها با ادی یا شناسه رکورد یا هر فیلدی که یکتا تعریف شده باشد امکان پذیر است مثلا در جدول کاربران نام کاربری را یکتا تعریف می کنیم
                        SqlCom._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMartial))                                                         '... فیلتر می کنیم و پس از ایجاد کوئری مشکلی نخواهیم داشت
                    End If
                    If ._Index_TbXMartial <> String.Empty Then                                                                                         '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        If _WithSerial = True Then                                                                                                         '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                            _strSqlCommand_Filed &= _strComma                                                                                              '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                            _strSqlCommand_Value &= _strComma                                                                                              '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        End If
                        _WithSerial = True                                                                                                                 '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        _strSqlCommand_Filed &= "Col2065"                                                                                                  '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        _strSqlCommand_Value &= ClsGlobal._GetString_EncryptByPassPhrase("Index_TbXMartial", "Index_TbXMartial", ClsGlobal._TypeItem._Insert_Value)  '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        SqlCom._lstParameterName.Add("@Index_TbXMartial")                                                                                  '.. سلکت کردن یک رکورد و به روز رسانی و پاک کردن آن تنها با ادی یا شناسه رکورد یا هر فیلدی که یکتا تعریف شده باشد امکان پذیر است مثلا در جدول کاربران نام کاربری را یکتا تعریف می کنیم
                        SqlCom._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMartial))                                                        '... فیلتر می کنیم و پس از ایجاد کوئری مشکلی نخواهیم داشت
                    End If
                Else
                    If ._Code_TbXMartial <> -1 Then                                                                                                        '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        If _WithSerial = True Then                                                                                                         '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                            _strSqlCommand_Filed &= _strComma                                                                                              '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                            _strSqlCommand_Value &= _strComma                                                                                              '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        End If
                        _WithSerial = True                                                                                                                 '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        ' Example in the plain branch with code 5 and text set, index empty:
                        ' fields become "Col2063 , Col2064" and values become "@Code_TbXMartial ,
                        ' @Text_TbXMartial".
                        _strSqlCommand_Filed &= "Col2063"                                                                                                  '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        _strSqlCommand_Value &= "@Code_TbXMartial"                                                                                         '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        SqlCom._lstParameterName.Add("@Code_TbXMartial")                                                                                  '.. سلکت کردن یک رکورد و به روز رسانی و پاک کردن آن تنها با ادی یا شناسه رکورد یا هر فیلدی که یکتا تعریف شده باشد امکان پذیر است مثلا در جدول کاربران نام کاربری را یکتا تعریف می کنیم
                        SqlCom._lstParameterValue.Add(._Code_TbXMartial)                                                                                   '... فیلتر می کنیم و پس از ایجاد کوئری مشکلی نخواهیم داشت
                    End If
                    If ._Text_TbXMartial <> String.Empty Then                                                                                          '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        If _WithSerial = True Then                                                                                                         '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                            _strSqlCommand_Filed &= _strComma                                                                                              '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                            _strSqlCommand_Value &= _strComma                                                                                              '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        End If
                        _WithSerial = True                                                                                                                 '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        _strSqlCommand_Filed &= "Col2064"                                                                                                  '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        _strSqlCommand_Value &= "@Text_TbXMartial"                                                                                         '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        SqlCom._lstParameterName.Add("@Text_TbXMartial")                                                                                  '.. سلکت کردن یک رکورد و به روز رسانی و پاک کردن آن تنها با ادی یا شناسه رکورد یا هر فیلدی که یکتا تعریف شده باشد امکان پذیر است مثلا در جدول کاربران نام کاربری را یکتا تعریف می کنیم
                        SqlCom._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMartial))                                                         '... فیلتر می کنیم و پس از ایجاد کوئری مشکلی نخواهیم داشت
                    End If
                    If ._Index_TbXMartial <> String.Empty Then                                                                                         '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        If _WithSerial = True Then                                                                                                         '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                            _strSqlCommand_Filed &= _strComma                                                                                              '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                            _strSqlCommand_Value &= _strComma                                                                                              '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        End If
                        _WithSerial = True                                                                                                                 '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        _strSqlCommand_Filed &= "Col2065"                                                                                                  '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        _strSqlCommand_Value &= "@Index_TbXMartial"                                                                                        '.. بدین ترتیب که ابتدا چک می کنیم که آیا فیلد مورد نظر مقدار نا مجاز دارد یا خیر و در صورتی که مقدار مجاز داشته باشد آن را به مقادیر اضافه می کنیم تا بتوانیم در پایگاه داده ذخیره کنیم
                        SqlCom._lstParameterName.Add("@Index_TbXMartial")                                                                                  '.. سلکت کردن یک رکورد و به روز رسانی و پاک کردن آن تنها با ادی یا شناسه رکورد یا هر فیلدی که یکتا تعریف شده باشد امکان پذیر است مثلا در جدول کاربران نام کاربری را یکتا تعریف می کنیم
                        SqlCom._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMartial))                                                        '... فیلتر می کنیم و پس از ایجاد کوئری مشکلی نخواهیم داشت
                    End If
                End If
            End With
            '.. اگر فیلد های مد نظر را خالی رها کرده باشیم و یا تمام فیلد های یک جدول دارای مقادیر معتبر نباشند رکوردی ایجاد نمی شود
            If _strSqlCommand_Filed.Trim = String.Empty Or _strSqlCommand_Value.Trim = String.Empty Then Return -1
            '.. اس کیو ال کام جدول اطلاعات خوانده شده از جدول را پر می کنیم
            Dim _StrSqlCommand As String = String.Empty                         '.. متغییری برای نگه داری دستور اس کیو ال جدول که باید با ان اطلاعات را از دیتابیس بخوانیم و اصطلاحا سلکت کنیم را تولید می کنیم
            ' Col2062, the ID column, is never in the column list, so this insert never supplies
            ' an ID value.
            _StrSqlCommand &= " Insert into Tb100"              '.. کلمه کلیدی جستجو در جدول تعریف شده
            _StrSqlCommand &= " ( " & _strSqlCommand_Filed & " ) values ( " & _strSqlCommand_Value & " )"
            SqlCom._StrSql = _StrSqlCommand
            ' The returned Long is whatever _InsertData yields. This method itself produces only
            ' -1.
            Return SqlCom._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))                  '.. یک کوئری تولید می کنیم و توسط تابع ایجاد رکورد آن را کوئری را در دیتابیس اجرا می کنیم
        Catch ex As Exception
            ' Any failure is shown to the user and swallowed. The caller gets -1 instead of an
            ' exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' <para>اطلاعات شناسه تایپ شده را ویرایش می کند</para>
    ''' </summary>
    ''' <param name="InfoClsTbXMartialData">شناسه تایپ شده </param>
    ''' <param name="_StrPath">اگر بخواهیم در دیتابیسی غیر از دیتابیس فعال جستجو کنیم نام آن را باید به اینجا بدهیم و اگر بخواهیم نام دیتابیس فعال را بدهیم و یا در نرم افزار های تحت شبکه در صورتی که نام سرور را تغییر نداده باشیم نیازی به آدرس دهی نیست</param>
    Public Function _Update(ByVal InfoClsTbXMartialData As ClsTbXMartialData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        ' Overwrites the set fields of the row whose Col2062 equals the record's ID. Returns the
        ' result of _ExecuteData, or False when no field is set or on error.
        Try
            Dim _strSqlCommand As String = String.Empty                         '.. متغییری برای نگه داری دستور اس کیو ال جدول که باید با ان اطلاعات را از دیتابیس بخوانیم و اصطلاحا سلکت کنیم را تولید می کنیم
            Dim _WithSerial As Boolean = False                                  '.. اگر مقداری برای فیلدی وارد کرده باشیم یا خیر؛ یعنی دیگر خالی نباشد این متغیر را برابر با درست می گیریم
            Dim _strComma As String = " , "                                     '.. این علامت زمانی کاربرد دارد که بخواهیم چندین فیلد پشت سر هم قرار بگیرند و متغییر ادم هم بگوید اگر مقادیر فیلد های ما ورود پیدا کرده اند این علامت را اضافه بکن که بعدا که رکورد ذخیره می شود مشکلی پیش نیابد
            Dim SqlCom As New ClsDataBase                                       '.. ساخت شی از کلاس دسترسی به دیتابیس برای اجرای عملیات بر روی دیتابیس
            ' The SET keyword is written first. Each set field then appends its assignment,
            ' preceded by " , " from the second one on.
            _strSqlCommand &= " Update Tb100 Set "              '.. کلمه کلیدی جستجو در جدول تعریف شده
            With InfoClsTbXMartialData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXMartial <> -1 Then
                        If _WithSerial = True Then
                            _strSqlCommand &= _strComma
                        End If
                        _WithSerial = True
                        ' Unlike _Insert, the helper here receives the column name first. Its
                        ' output takes the place of the plain "Col2063=@Code_TbXMartial" entry in
                        ' the SET list.
                        _strSqlCommand &= ClsGlobal._GetString_EncryptByPassPhrase("Col2063", "Code_TbXMartial", ClsGlobal._TypeItem._Update_Value)
                        SqlCom._lstParameterName.Add("@Code_TbXMartial")
                        SqlCom._lstParameterValue.Add(._Code_TbXMartial)
                    End If
                    If ._Text_TbXMartial <> String.Empty Then
                        If _WithSerial = True Then
                            _strSqlCommand &= _strComma
                        End If
                        _WithSerial = True
                        _strSqlCommand &= ClsGlobal._GetString_EncryptByPassPhrase("Col2064", "Text_TbXMartial", ClsGlobal._TypeItem._Update_Value)
                        SqlCom._lstParameterName.Add("@Text_TbXMartial")
                        SqlCom._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMartial))
                    End If
                    If ._Index_TbXMartial <> String.Empty Then
                        If _WithSerial = True Then
                            _strSqlCommand &= _strComma
                        End If
                        _WithSerial = True
                        _strSqlCommand &= ClsGlobal._GetString_EncryptByPassPhrase("Col2065", "Index_TbXMartial", ClsGlobal._TypeItem._Update_Value)
                        SqlCom._lstParameterName.Add("@Index_TbXMartial")
                        SqlCom._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMartial))
                    End If
                Else
                    If ._Code_TbXMartial <> -1 Then
                        If _WithSerial = True Then
                            _strSqlCommand &= _strComma
                        End If
                        _WithSerial = True
                        ' Example with code 5 and index set, text empty: " Update Tb100 Set
                        ' Col2063=@Code_TbXMartial , Col2065=@Index_TbXMartial Where
                        ' Col2062=@Col2062".
                        _strSqlCommand &= "Col2063=@Code_TbXMartial"
                        SqlCom._lstParameterName.Add("@Code_TbXMartial")
                        SqlCom._lstParameterValue.Add(._Code_TbXMartial)
                    End If
                    If ._Text_TbXMartial <> String.Empty Then
                        If _WithSerial = True Then
                            _strSqlCommand &= _strComma
                        End If
                        _WithSerial = True
                        _strSqlCommand &= "Col2064=@Text_TbXMartial"
                        SqlCom._lstParameterName.Add("@Text_TbXMartial")
                        SqlCom._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMartial))
                    End If
                    If ._Index_TbXMartial <> String.Empty Then
                        If _WithSerial = True Then
                            _strSqlCommand &= _strComma
                        End If
                        _WithSerial = True
                        _strSqlCommand &= "Col2065=@Index_TbXMartial"
                        SqlCom._lstParameterName.Add("@Index_TbXMartial")
                        SqlCom._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMartial))
                    End If
                End If
                ' The row is picked by ID alone. Here the ID is bound under @Col2062, not
                ' @ID_TbXMartial as in the search, and the name in the text must stay identical to
                ' the one added to _lstParameterName. Unset fields (code -1, empty text or index)
                ' are left out of SET, so they keep their stored values. An update can therefore
                ' never set the text or index to an empty string, or the code to -1.
                _strSqlCommand &= " Where Col2062=@Col2062"
                SqlCom._lstParameterName.Add("@Col2062")
                SqlCom._lstParameterValue.Add(._ID_TbXMartial)
            End With
            If _WithSerial = False Then Return False
            SqlCom._StrSql = _strSqlCommand
            Return SqlCom._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            ' Any failure is shown to the user and swallowed. The caller gets False instead of an
            ' exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' <para>یک رکورد را پاک می کند</para>
    ''' </summary>
    ''' <param name="NSerial">شناسه رکورد</param>
    ''' <param name="_StrPath">اگر بخواهیم در دیتابیسی غیر از دیتابیس فعال جستجو کنیم نام آن را باید به اینجا بدهیم و اگر بخواهیم نام دیتابیس فعال را بدهیم و یا در نرم افزار های تحت شبکه در صورتی که نام سرور را تغییر نداده باشیم نیازی به آدرس دهی نیست</param>
    ''' <returns>اگر پاک کردن با مشکلی مواجه شود فلج باز گردانده می شود در غیر این صورت باز گردانده نمی شود</returns>
    Public Function _Delete(ByVal NSerial As System.Int64, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        ' Deletes the row whose Col2062 equals NSerial. Returns the result of _ExecuteData, or
        ' False on error.
        Try
            Dim SqlCom As New ClsDataBase                                       '.. ساخت شی از کلاس دسترسی به دیتابیس برای اجرای عملیات بر روی دیتابیس
            ' The ID is written into the SQL text as a number, not as a bound parameter. Col2062
            ' is compared without the passphrase helpers in every mode, as in
            ' _Search_ClsTbXMartialData and _Update.
            SqlCom._StrSql = " Delete From Tb100 Where Col2062  =  " & NSerial
            ' Unlike the other methods, _StrPath is passed through here as given, even when
            ' _Var_TypeDataBase is None.
            Return SqlCom._ExecuteData(_Var_TypeDataBase, _StrPath)
        Catch ex As Exception
            ' Any failure is shown to the user and swallowed. The caller gets False instead of an
            ' exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function
End Class
