' Maps each member of the _BaseTables enumeration to a fixed Persian display caption, returning an
' empty string for any value without a case. The function is shared and keeps no state, so callers
' use it without an instance.
Option Explicit On
Imports System.Data.SqlServerCe
Partial Public Class ClsGlobal

#Region "Property"

#End Region

#Region "Function"

    ''' <summary>
    ''' فانکشن انتخاب عنوان جداول
    ''' </summary>
    Public Shared Function GetString_BaseTables(ByVal _VAR_TableName As _BaseTables) As String
        ' Matching is by underlying enum value, and each case returns at once, so two enum names
        ' sharing a value would both get the first listed caption.
        Select Case _VAR_TableName
            Case _BaseTables._XCity
                Return "شهر"
            Case _BaseTables._XDec
                Return "رویداد های کاهشی"
            Case _BaseTables._XDEGREE
                Return "مرتبه هیئت علمی"
            Case _BaseTables._XEduField
                Return "رشته تحصیلی"
            Case _BaseTables._XHokm
                Return "حکم"
            Case _BaseTables._XHokmType
                Return "نوع حکم"
            Case _BaseTables._XInc
                Return "رویدادهای افزایشی"
            Case _BaseTables._XIncScreen
                Return "رویدادهای افزایشی نمایشی"
            Case _BaseTables._XIsar
                Return "نوع ایثارگری"
            Case _BaseTables._XIsarRel
                Return "نسبت با ایثارگر"
            Case _BaseTables._XJOBHAMS
                Return "وضعیت اشتغال افراد تحت تکفل"
            Case _BaseTables._XLaw
                Return "نوع قانون پرداخت حقوق"
            Case _BaseTables._XMadrak
                Return "مدرک تحصیلی"
            Case _BaseTables._XMadrakExtra
                Return "سطح مدرک تحصیلی"
            Case _BaseTables._XMartial
                Return "وضعیت تاهل"
            Case _BaseTables._XMilitary
                Return "وضعیت خدمت نظام وظیفه"
            Case _BaseTables._XPost
                Return "پست"
            ' The captions for _XProv2 and _XProv differ only by the trailing 2.
            Case _BaseTables._XProv2
                Return "استان 2"
            Case _BaseTables._XProv
                Return "استان"
            Case _BaseTables._xRasteh
                Return "رسته شغلی"
            Case _BaseTables._XRESHJOB
                Return "رشته شغلی"
            Case _BaseTables._XRotbeh
                Return "رتبه شغلی"
            Case _BaseTables._XSex
                Return "جنسیت"
            Case _BaseTables._XSort
                Return "مرتب سازی"
            Case _BaseTables._XState
                Return "نوع استخدام"
            Case _BaseTables._XUNITS
                Return "سازمان های بیمه پرداز"
            Case _BaseTables._XWorkState
                Return "وضعیت اشتغال"
            Case _BaseTables._XDastgah
                Return "دستگاه"
            ' The captions for _Post and _ReshteShoghli reuse those of _XPost and _XRESHJOB with
            ' an added qualifier, so each pair stays distinguishable on screen.
            Case _BaseTables._Post
                Return "پست جاری دستگاه"
            Case _BaseTables._ReshteShoghli
                Return "رشته شغلی جاری دستگاه"
            ' Any unlisted value, including an integer cast to _BaseTables outside its members,
            ' lands here. Callers get String.Empty instead of an exception.
            Case Else
                Return String.Empty
        End Select
    End Function

#End Region

End Class
