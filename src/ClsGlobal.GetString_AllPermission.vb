' Maps a numeric permission code to the Persian label shown for it, picking one of two code tables
' by the shared _Current_Software value. GetString_AllPermission is the only method here: it reads
' _Current_Software, runs the matching inner Select Case to fill a local string, and passes any
' non-empty result through _FixFarsi_Hokm before returning it. The same number can mean different
' things in the two tables, so _Current_Software must already hold the right value when a label is
' requested. A code that has no entry in the selected table gives Nothing instead of text.
Imports System.Data.SqlClient
Imports Janus.Windows.UI.Dock
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Data.Sql
Imports System.Security.Cryptography
Imports misarel.ClsMain.Temprories

Partial Public Class ClsGlobal

#Region "جملات برای دسترسی"
    ''' <summary>
    ''' Returns the display label for permission code _Var_Input under the current product, or
    ''' Nothing when that product's table has no entry for the code. The method is a pure lookup:
    ''' the text depends only on the argument and on _Current_Software, and it changes nothing.
    ''' Every label passes through _FixFarsi_Hokm, so callers get that function's output rather than
    ''' the literal text below. Two calls with the same code can return different labels if
    ''' _Current_Software changes between them.
    ''' </summary>
    Public Shared Function GetString_AllPermission(ByVal _Var_Input As Integer) As String
        ' Starts as the empty string so the check at the end can tell "no case matched" apart from
        ' a found label. Each inner Case only assigns this variable and never returns early. That
        ' keeps a single exit path, so every label goes through the same _FixFarsi_Hokm call.
        Dim FaraiandReturn As String = ""

        ' The outer switch chooses which code table applies. Only
        ' ClsGlobal._Faraiand.Bazneshastegi has its own table. Every other value of
        ' _Current_Software, including any enum member added later, falls to the Case Else table.
        Select Case _Current_Software
            ' The table for this product covers every integer from 1 through 240 with no gaps. So
            ' 0, negative codes and codes above 240 are the only inputs here that end up returning
            ' Nothing.
            Case ClsGlobal._Faraiand.Bazneshastegi
                ' The cases are not in numeric order; 184 comes first and 112–120 sit after 183.
                ' VB picks the one Case whose constant equals the input, so order has no effect on
                ' the result. When adding a code, search the whole block so you don't create a
                ' duplicate constant. With duplicates, VB silently runs only the first matching
                ' Case and the later one is never reached.
                Select Case _Var_Input
                    ' Code 184 is listed first even though its neighbours 183 and 185 sit much
                    ' further down. Matching is by value, so it behaves the same as if it were
                    ' placed in sequence.
                    Case 184 : FaraiandReturn = "تنظیمات ارتباط با سایت صندوق بازنشستگی"
                    ' Codes 16–30 are print permissions for the retirement debt and deduction form
                    ' and for the separate form types. They come in tiers: draft and final
                    ' together, final only (26–30), and draft only (21–25). For example, 22 covers
                    ' both draft and final for the debt form, 27 the final form only, and the
                    ' draft-only print for that form has no separate code in this range.
                    Case 22 : FaraiandReturn = "چاپ فرم های پیش نویس و نهایی تعیین بدهی و كسور بازنشستگی"
                    Case 18 : FaraiandReturn = "چاپ فرم های پیش نویس و نهایی فرم برقراری حقوق بازنشستگی"
                    Case 19 : FaraiandReturn = "چاپ فرم های پیش نویس و نهایی فرم فوت"
                    Case 20 : FaraiandReturn = "چاپ فرم های پیش نویس و نهایی فرم تغییر وراث"
                    Case 17 : FaraiandReturn = "چاپ همه فرم های پیش نویس و نهایی بازنشستگی"
                    Case 16 : FaraiandReturn = "چاپ همه فرم های پیش نویس و نهایی بدهی کسور بازنشستگی"
                    Case 27 : FaraiandReturn = "چاپ فرم نهایی تعیین بدهی و كسور بازنشستگی"
                    Case 28 : FaraiandReturn = "چاپ فرم نهایی برقراری حقوق بازنشستگی"
                    Case 29 : FaraiandReturn = "چاپ فرم نهایی فوت"
                    Case 30 : FaraiandReturn = "چاپ فرم نهایی تغییر وراث"
                    Case 26 : FaraiandReturn = "چاپ همه فرم های نهایی بازنشستگی"
                    Case 21 : FaraiandReturn = "چاپ همه فرم های پیش نویس بازنشستگی"
                    Case 23 : FaraiandReturn = "چاپ پیش نویس فرم برقراری حقوق بازنشستگی"
                    Case 24 : FaraiandReturn = "چاپ پیش نویس فرم فوت"
                    Case 25 : FaraiandReturn = "چاپ پیش نویس فرم تغییر وراث"
                    ' Codes 1–15 cover issuing and final approval in the same tiers as the print
                    ' group. 1–5 cover issuing a draft plus final approval, 6–10 issuing drafts
                    ' only, and 11–15 final approval only. For example, 8, 3 and 13 are the
                    ' draft-issue, combined, and approval-only entries for the same form.
                    Case 3 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم برقراری حقوق بازنشستگی"
                    Case 4 : FaraiandReturn = "صدور و تایید نهایی پیش نویس فرم فوت"
                    Case 5 : FaraiandReturn = "صدور و تایید نهایی پیش نویس فرم تغییر وراث"
                    Case 2 : FaraiandReturn = "صدور و تایید نهایی پیش نویس همه فرم های 580 بازنشستگی"
                    Case 1 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم های بدهی و كسور بازنشستگی"
                    Case 13 : FaraiandReturn = "تایید نهایی پیش نویس فرم برقراری حقوق بازنشستگی"
                    Case 14 : FaraiandReturn = "تایید نهایی پیش نویس فرم فوت"
                    Case 15 : FaraiandReturn = "تایید نهایی پیش نویس فرم تغییر وراث"
                    Case 12 : FaraiandReturn = "تایید نهایی پیش نویس همه فرم های 580 بازنشستگی"
                    Case 11 : FaraiandReturn = "تایید نهایی پیش نویس همه فرم های بدهی و كسور بازنشستگی"
                    Case 8 : FaraiandReturn = "صدور پیش نویس فرم برقراری حقوق بازنشستگی"
                    Case 9 : FaraiandReturn = "صدور پیش نویس فرم فوت"
                    Case 10 : FaraiandReturn = "صدور پیش نویس فرم تغییر وراث"
                    Case 7 : FaraiandReturn = "صدور پیش نویس همه فرم های 580 بازنشستگی"
                    Case 6 : FaraiandReturn = "صدور پیش نویس همه فرم های بدهی و كسور بازنشستگی"
                    ' Codes 31–43 are general rights rather than form workflow. They cover
                    ' viewing, adding and editing personnel, user management, settings changes,
                    ' backup and restore, importing personnel data from input files, and sending
                    ' data to or receiving it from another region.
                    Case 31 : FaraiandReturn = "مشاهده اطلاعات پرسنل"
                    Case 32 : FaraiandReturn = "درج اطلاعات پرسنل جدید"
                    Case 33 : FaraiandReturn = "ویرایش اطلاعات پرسنل"
                    Case 40 : FaraiandReturn = "امكان تهیه پشتیبان از بانك اطلاعات"
                    Case 36 : FaraiandReturn = "اعمال تغییرات در تنظیمات نرم افزار"
                    Case 35 : FaraiandReturn = "اعمال تغییرات در دسترسی كاربران"
                    Case 39 : FaraiandReturn = "دریافت اطلاعات فرم 502 پرسنل از طریق فایل ورودی"
                    Case 38 : FaraiandReturn = "دریافت اطلاعات احكام پرسنل از طریق فایل ورودی"
                    Case 37 : FaraiandReturn = "دریافت اطلاعات پرسنل از طریق فایل ورودی"
                    Case 42 : FaraiandReturn = "ارسال اطلاعات پرسنل به منطقه دیگر"
                    Case 43 : FaraiandReturn = "دریافت اطلاعات پرسنل از منطقه دیگر"
                    Case 41 : FaraiandReturn = "بازگرداندن اطلاعات از پشتیبان"
                    Case 34 : FaraiandReturn = "تغییرات در اطلاعات كاربران"
                    ' Codes 44–58 are delete permissions in three tiers: draft and final together
                    ' (44–48), draft only (49–53), and final only (54–58). Within each tier the
                    ' first two codes cover groups of forms and the last three cover single form
                    ' types.
                    Case 46 : FaraiandReturn = "حذف همه فرم های پیش نویس و نهایی فرم برقراری حقوق بازنشستگی"
                    Case 47 : FaraiandReturn = "حذف همه فرم های پیش نویس و نهایی فرم فوت"
                    Case 48 : FaraiandReturn = "حذف همه فرم های پیش نویس و نهایی فرم تغییر وراث"
                    Case 45 : FaraiandReturn = "حذف همه فرم های پیش نویس و نهایی 580 بازنشستگی"
                    Case 44 : FaraiandReturn = "حذف همه فرم های پیش نویس و نهایی بدهی کسور بازنشستگی"
                    Case 56 : FaraiandReturn = "حذف فرم های نهایی فرم برقراری حقوق بازنشستگی"
                    Case 57 : FaraiandReturn = "حذف فرم های نهایی فرم فوت"
                    Case 58 : FaraiandReturn = "حذف فرم های نهایی فرم تغییر وراث"
                    Case 55 : FaraiandReturn = "حذف همه فرم های نهایی 580 بازنشستگی"
                    Case 54 : FaraiandReturn = "حذف همه فرمهای نهایی همه فرم های بدهی و كسور بازنشستگی"
                    Case 51 : FaraiandReturn = "حذف فرم های پیش نویس فرم برقراری حقوق بازنشستگی"
                    Case 52 : FaraiandReturn = "حذف فرم های پیش نویس فرم فوت"
                    Case 53 : FaraiandReturn = "حذف فرم های پیش نویس فرم تغییر وراث"
                    Case 50 : FaraiandReturn = "حذف همه فرم های پیش نویس 580 بازنشستگی"
                    Case 49 : FaraiandReturn = "حذف پیش نویس همه فرم های بدهی و كسور بازنشستگی"
                    ' Codes 59–64 grant access to settings screens and to changing the approvers
                    ' of the debt form. Code 64 is the performance report for that form.
                    Case 62 : FaraiandReturn = "تنظیمات فرم بدهی كسور بازنشستگی"
                    Case 59 : FaraiandReturn = "تنظیمات ارتباط با سیستم پرسنلی پژوهش"
                    Case 60 : FaraiandReturn = "تنظیمات دبیرخانه"
                    Case 61 : FaraiandReturn = "تنظیمات فرم 580"
                    Case 63 : FaraiandReturn = "تغییر مشخصات تاییدكنندگان فرم بدهی كسور بازنشستگی"
                    Case 64 : FaraiandReturn = "گزارش عملكرد فرم بدهی كسور بازنشستگی"
                    ' Codes 65–70 cover data-entry screens: teaching-fee records, hardship
                    ' allowance scoring, organisational posts, dependants, management history and
                    ' job fields. Each is a single right with no draft or final split.
                    Case 65 : FaraiandReturn = "ثبت اطلاعات حق التدریس"
                    Case 66 : FaraiandReturn = "تعیین امتیاز فوق العاده امتیاز سختی کار"
                    Case 67 : FaraiandReturn = "ثبت و ویرایش پست های سازمانی"
                    Case 68 : FaraiandReturn = "ثبت و ویرایش اطلاعات افراد تحت تکفل"
                    Case 69 : FaraiandReturn = "ثبت و ویرایش اطلاعات سوابق مدیریت و سرپرستی"
                    Case 70 : FaraiandReturn = "ثبت و ویرایش رشته های شغلی"
                    ' Codes 71–80 follow the workflow pattern used for rulings: combined issue and
                    ' approve, issue draft, final approve, then the three delete tiers and the
                    ' three print tiers. Code 80 is an extra print entry for the change details of
                    ' this ruling type.
                    Case 71 : FaraiandReturn = "صدور پیش نویس و تایید نهایی حکم وقفه خدمتی"
                    Case 72 : FaraiandReturn = "صدور پیش نویس حکم وقفه خدمتی"
                    Case 73 : FaraiandReturn = "تایید نهایی حکم وقفه خدمتی"
                    Case 74 : FaraiandReturn = "حذف پیش نویس و تایید نهایی حکم وقفه خدمتی"
                    Case 75 : FaraiandReturn = "حذف پیش نویس حکم وقفه خدمتی"
                    Case 76 : FaraiandReturn = "حذف حکم تایید شده وقفه خدمتی"
                    Case 77 : FaraiandReturn = "چاپ پیش نویس و تایید نهایی حکم وقفه خدمتی"
                    Case 78 : FaraiandReturn = "چاپ پیش نویس حکم وقفه خدمتی"
                    Case 79 : FaraiandReturn = "چاپ حکم تایید شده وقفه خدمتی"
                    Case 80 : FaraiandReturn = "چاپ ریز تغییرات حکم وقفه خدمتی"
                    ' Codes 81–89 are the first of many nine-code blocks that share one layout. In
                    ' order, the slots are: issue draft plus final approve, issue draft, final
                    ' approve, delete both, delete draft, delete approved, print both, print
                    ' draft, print final. Knowing a block's first code tells you the rest; for
                    ' example, 81+5 = 86 is "delete approved" for this form.
                    Case 81 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم 5/1 وقفه خدمتی"
                    Case 82 : FaraiandReturn = "صدور پیش نویس فرم 5/1 وقفه خدمتی"
                    Case 83 : FaraiandReturn = "تایید نهایی فرم 5/1 وقفه خدمتی"
                    Case 84 : FaraiandReturn = "حذف پیش نویس و تایید شده فرم 5/1 وقفه خدمتی"
                    Case 85 : FaraiandReturn = "حذف پیش نویس فرم 5/1 وقفه خدمتی"
                    Case 86 : FaraiandReturn = "حذف فرم تایید شده 5/1 وقفه خدمتی"
                    Case 87 : FaraiandReturn = "چاپ پیش نویس و تایید شده فرم 5/1 وقفه خدمتی"
                    Case 88 : FaraiandReturn = "چاپ پیش نویس فرم 5/1 وقفه خدمتی"
                    Case 89 : FaraiandReturn = "چاپ فرم نهایی 5/1 وقفه خدمتی"
                    ' Codes 90–98 repeat the same nine-slot layout for a separate form. Its labels
                    ' say "approved" where other blocks say "final", but the order of slots is the
                    ' same.
                    Case 90 : FaraiandReturn = "صدور فرم پیش نویس و تایید نهایی ماده 10"
                    Case 91 : FaraiandReturn = "صدور فرم پیش نویس ماده 10"
                    Case 92 : FaraiandReturn = "تایید نهایی فرم ماده 10"
                    Case 93 : FaraiandReturn = "حذف فرم پیش نویس و تایید شده ماده 10"
                    Case 94 : FaraiandReturn = "حذف فرم پیش نویس ماده 10"
                    Case 95 : FaraiandReturn = "حذف فرم تایید شده ماده 10"
                    Case 96 : FaraiandReturn = "چاپ فرم پیش نویس و تایید شده ماده 10"
                    Case 97 : FaraiandReturn = "چاپ فرم پیش نویس ماده 10"
                    Case 98 : FaraiandReturn = "چاپ فرم نهایی ماده 10"
                    ' Codes 99–101 are one-off rights. They cover initial entry of form data into
                    ' an external collection system, updating base tables, and linking internal
                    ' posts to the fund site's posts.
                    Case 99 : FaraiandReturn = "ثبت اولیه اطلاعات فرم 580 در سامانه جمع آوری اطلاعات حقوق صندوق بازنشستگی کشوری"
                    Case 100 : FaraiandReturn = "به روزرسانی جداول پایه"
                    Case 101 : FaraiandReturn = "مرتبط کردن پست سیستم پرسنلی پژوهش با پست های سایت صندوق بازنشستگی کشوری"
                    ' Codes 102–110 apply the nine-slot layout to rulings in general. For example,
                    ' 103 is draft issue, 104 final approval, and 110 printing an approved ruling.
                    Case 102 : FaraiandReturn = "صدور پیش نویس و تایید نهایی حکم"
                    Case 103 : FaraiandReturn = "صدور پیش نویس حکم"
                    Case 104 : FaraiandReturn = "تایید نهایی حکم"
                    Case 105 : FaraiandReturn = "حذف پیش نویس حکم و حکم تایید شده"
                    Case 106 : FaraiandReturn = "حذف پیش نویس حکم"
                    Case 107 : FaraiandReturn = "حذف حکم تایید شده"
                    Case 108 : FaraiandReturn = "چاپ پیش نویس حکم و حکم تایید شده"
                    Case 109 : FaraiandReturn = "چاپ پیش نویس حکم"
                    Case 110 : FaraiandReturn = "چاپ حکم تایید شده"
                    ' Code 111 is a single scoring right for management allowance of posts. It
                    ' sits between two nine-code blocks, which is why the block at 121 does not
                    ' start at 112.
                    Case 111 : FaraiandReturn = "تعیین امتیاز فوق العاده مدیریت پست ها"
                    ' Codes 121–147 are three consecutive nine-slot blocks for the 5/1 form:
                    ' current rulings (121–129), debt deductions (130–138) and all cases
                    ' (139–147). A block's start is 121 + 9k for k = 0, 1 or 2. For example, 139 +
                    ' 8 = 147 is "print final" for the all-cases variant.
                    Case 121 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم 5/1 احکام جاری"
                    Case 122 : FaraiandReturn = "صدور پیش نویس فرم 5/1 احکام جاری"
                    Case 123 : FaraiandReturn = "تایید نهایی فرم 5/1 احکام جاری"
                    Case 124 : FaraiandReturn = "حذف پیش نویس و تایید شده فرم 5/1 احکام جاری"
                    Case 125 : FaraiandReturn = "حذف پیش نویس فرم 5/1 احکام جاری"
                    Case 126 : FaraiandReturn = "حذف فرم تایید شده 5/1 احکام جاری"
                    Case 127 : FaraiandReturn = "چاپ پیش نویس و تایید شده فرم 5/1 احکام جاری"
                    Case 128 : FaraiandReturn = "چاپ پیش نویس فرم 5/1 احکام جاری"
                    Case 129 : FaraiandReturn = "چاپ فرم نهایی 5/1 احکام جاری"
                    Case 130 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم 5/1 بدهی کسور"
                    Case 131 : FaraiandReturn = "صدور پیش نویس فرم 5/1 بدهی کسور"
                    Case 132 : FaraiandReturn = "تایید نهایی فرم 5/1 بدهی کسور"
                    Case 133 : FaraiandReturn = "حذف پیش نویس و تایید شده فرم 5/1 بدهی کسور"
                    Case 134 : FaraiandReturn = "حذف پیش نویس فرم 5/1 بدهی کسور"
                    Case 135 : FaraiandReturn = "حذف فرم تایید شده 5/1 بدهی کسور"
                    Case 136 : FaraiandReturn = "چاپ پیش نویس و تایید شده فرم 5/1 بدهی کسور"
                    Case 137 : FaraiandReturn = "چاپ پیش نویس فرم 5/1 بدهی کسور"
                    Case 138 : FaraiandReturn = "چاپ فرم نهایی 5/1 بدهی کسور"
                    Case 139 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم 5/1 همه حالت ها"
                    Case 140 : FaraiandReturn = "صدور پیش نویس فرم 5/1 همه حالت ها"
                    Case 141 : FaraiandReturn = "تایید نهایی فرم 5/1 همه حالت ها"
                    Case 142 : FaraiandReturn = "حذف پیش نویس و تایید شده فرم 5/1 همه حالت ها"
                    Case 143 : FaraiandReturn = "حذف پیش نویس فرم 5/1 همه حالت ها"
                    Case 144 : FaraiandReturn = "حذف فرم تایید شده 5/1 همه حالت ها"
                    Case 145 : FaraiandReturn = "چاپ پیش نویس و تایید شده فرم 5/1 همه حالت ها"
                    Case 146 : FaraiandReturn = "چاپ پیش نویس فرم 5/1 همه حالت ها"
                    Case 147 : FaraiandReturn = "چاپ فرم نهایی 5/1 همه حالت ها"
                    ' Codes 157–183 are three more nine-slot blocks for debt forms covering
                    ' different kinds of service years: 157, 166 and 175 start each block. The
                    ' label for 158 begins with a space character, and that text is passed on to
                    ' _FixFarsi_Hokm as written.
                    Case 157 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم بدهی کسور بازنشستگی سنوات خدمت غیر رسمی تمام وقت"
                    Case 158 : FaraiandReturn = " صدور پیش نویس فرم بدهی کسور بازنشستگی سنوات خدمت غیر رسمی تمام وقت"
                    Case 159 : FaraiandReturn = "تایید نهایی پیش نویس فرم بدهی کسور بازنشستگی سنوات خدمت غیر رسمی تمام وقت"
                    Case 160 : FaraiandReturn = "حذف پیش نویس و فرم نهایی بدهی کسور بازنشستگی سنوات خدمت غیر رسمی تمام وقت"
                    Case 161 : FaraiandReturn = "حذف پیش نویس فرم بدهی کسور بازنشستگی سنوات خدمت غیر رسمی تمام وقت"
                    Case 162 : FaraiandReturn = "حذف فرم نهایی بدهی کسور بازنشستگی سنوات خدمت غیر رسمی تمام وقت"
                    Case 163 : FaraiandReturn = "چاپ پیش نویس و فرم نهایی بدهی کسور بازنشستگی سنوات خدمت غیر رسمی تمام وقت"
                    Case 164 : FaraiandReturn = "چاپ پیش نویس فرم بدهی کسور بازنشستگی سنوات خدمت غیر رسمی تمام وقت"
                    Case 165 : FaraiandReturn = "چاپ فرم نهایی بدهی کسور بازنشستگی سنوات خدمت غیر رسمی تمام وقت"
                    Case 166 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم بدهی کسور بازنشستگی سنوات خدمت غیر رسمی حق التدریس پاره وقت"
                    Case 167 : FaraiandReturn = "صدور پیش نویس فرم بدهی کسور بازنشستگی سنوات خدمت غیر رسمی حق التدریس پاره وقت"
                    Case 168 : FaraiandReturn = "تایید نهایی پیش نویس فرم بدهی کسور بازنشستگی سنوات خدمت غیر رسمی حق التدریس پاره وقت"
                    Case 169 : FaraiandReturn = "حذف پیش نویس و تایید نهایی فرم بدهی کسور بازنشستگی سنوات خدمت غیر رسمی حق التدریس پاره وقت"
                    Case 170 : FaraiandReturn = "حذف پیش نویس فرم بدهی کسور بازنشستگی سنوات خدمت غیر رسمی حق التدریس پاره وقت"
                    Case 171 : FaraiandReturn = "حذف فرم نهایی بدهی کسور بازنشستگی سنوات خدمت غیر رسمی حق التدریس پاره وقت"
                    Case 172 : FaraiandReturn = "چاپ پیش نویس و تایید نهایی فرم بدهی کسور بازنشستگی سنوات خدمت غیر رسمی حق التدریس پاره وقت"
                    Case 173 : FaraiandReturn = "چاپ پیش نویس فرم بدهی کسور بازنشستگی سنوات خدمت غیر رسمی حق التدریس پاره وقت"
                    Case 174 : FaraiandReturn = "چاپ فرم نهایی بدهی کسور بازنشستگی سنوات خدمت غیر رسمی حق التدریس پاره وقت"
                    Case 175 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم بدهی کسور بازنشستگی سنوات ارفاقی خدمت رسمی استثنائی"
                    Case 176 : FaraiandReturn = "صدور پیش نویس فرم بدهی کسور بازنشستگی سنوات ارفاقی خدمت رسمی استثنائی"
                    Case 177 : FaraiandReturn = "تایید نهایی پیش نویس فرم بدهی کسور بازنشستگی سنوات ارفاقی خدمت رسمی استثنائی"
                    Case 178 : FaraiandReturn = "حذف پیش نویس و تایید نهایی فرم بدهی کسور بازنشستگی سنوات ارفاقی خدمت رسمی استثنائی"
                    Case 179 : FaraiandReturn = "حذف پیش نویس فرم بدهی کسور بازنشستگی سنوات ارفاقی خدمت رسمی استثنائی"
                    Case 180 : FaraiandReturn = "حذف فرم نهایی بدهی کسور بازنشستگی سنوات ارفاقی خدمت رسمی استثنائی"
                    Case 181 : FaraiandReturn = "چاپ پیش نویس و تایید نهایی فرم بدهی کسور بازنشستگی سنوات ارفاقی خدمت رسمی استثنائی"
                    Case 182 : FaraiandReturn = "چاپ پیش نویس فرم بدهی کسور بازنشستگی سنوات ارفاقی خدمت رسمی استثنائی"
                    Case 183 : FaraiandReturn = "چاپ فرم نهایی بدهی کسور بازنشستگی سنوات ارفاقی خدمت رسمی استثنائی"
                    ' Codes 112–120 form a nine-slot block placed after 183 in the source, even
                    ' though the codes are lower. Lookup is by value, so this placement does not
                    ' change which label is returned.
                    Case 112 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم تعیین بدهی کسور سنوات ارفاقی جانبازان و فرزندان شهداء"
                    Case 113 : FaraiandReturn = "صدور پیش نویس فرم تعیین بدهی کسور سنوات ارفاقی جانبازان و فرزندان شهداء"
                    Case 114 : FaraiandReturn = "تایید نهایی پیش نویس فرم تعیین بدهی کسور سنوات ارفاقی جانبازان و فرزندان شهداء"
                    Case 115 : FaraiandReturn = "حذف فرم پیش نویس و تایید شده فرم تعیین بدهی کسور سنوات ارفاقی جانبازان و فرزندان شهداء"
                    Case 116 : FaraiandReturn = "حذف فرم پیش نویس فرم تعیین بدهی کسور سنوات ارفاقی جانبازان و فرزندان شهداء"
                    Case 117 : FaraiandReturn = "حذف فرم نهایی تعیین بدهی کسور سنوات ارفاقی جانبازان و فرزندان شهداء"
                    Case 118 : FaraiandReturn = "چاپ فرم پیش نویس و تایید شده فرم تعیین بدهی کسور سنوات ارفاقی جانبازان و فرزندان شهداء"
                    Case 119 : FaraiandReturn = "چاپ فرم پیش نویس فرم تعیین بدهی کسور سنوات ارفاقی جانبازان و فرزندان شهداء"
                    Case 120 : FaraiandReturn = "چاپ فرم نهایی تعیین بدهی کسور سنوات ارفاقی جانبازان و فرزندان شهداء"
                    ' Codes 148–156 are another nine-slot block, for a different category of
                    ' deduction debt form. They fill the gap between the 5/1 blocks ending at 147
                    ' and the blocks starting at 157.
                    Case 148 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم تعیین بدهی کسور سنوات ارفاقی رزمندگان"
                    Case 149 : FaraiandReturn = "صدور پیش نویس فرم تعیین بدهی کسور سنوات ارفاقی رزمندگان"
                    Case 150 : FaraiandReturn = "تایید نهایی پیش نویس فرم تعیین بدهی کسور سنوات ارفاقی رزمندگان"
                    Case 151 : FaraiandReturn = "حذف فرم پیش نویس و تایید شده فرم تعیین بدهی کسور سنوات ارفاقی رزمندگان"
                    Case 152 : FaraiandReturn = "حذف فرم پیش نویس فرم تعیین بدهی کسور سنوات ارفاقی رزمندگان"
                    Case 153 : FaraiandReturn = "حذف فرم نهایی تعیین بدهی کسور سنوات ارفاقی رزمندگان"
                    Case 154 : FaraiandReturn = "چاپ فرم پیش نویس و تایید شده فرم تعیین بدهی کسور سنوات ارفاقی رزمندگان"
                    Case 155 : FaraiandReturn = "چاپ فرم پیش نویس فرم تعیین بدهی کسور سنوات ارفاقی رزمندگان"
                    Case 156 : FaraiandReturn = "چاپ فرم نهایی تعیین بدهی کسور سنوات ارفاقی رزمندگان"
                    ' Codes 185–193 continue right after 184 with another nine-slot debt form
                    ' block. From here, blocks are contiguous up to 238, each starting at 185 +
                    ' 9k.
                    Case 185 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم تعیین بدهی کسور نهضت"
                    Case 186 : FaraiandReturn = "صدور پیش نویس فرم تعیین بدهی کسور نهضت"
                    Case 187 : FaraiandReturn = "تایید نهایی پیش نویس فرم تعیین بدهی کسور نهضت"
                    Case 188 : FaraiandReturn = "حذف فرم پیش نویس و تایید شده فرم تعیین بدهی کسور نهضت"
                    Case 189 : FaraiandReturn = "حذف فرم پیش نویس فرم تعیین بدهی کسور نهضت"
                    Case 190 : FaraiandReturn = "حذف فرم نهایی تعیین بدهی کسور نهضت"
                    Case 191 : FaraiandReturn = "چاپ فرم پیش نویس و تایید شده فرم تعیین بدهی کسور نهضت"
                    Case 192 : FaraiandReturn = "چاپ فرم پیش نویس فرم تعیین بدهی کسور نهضت"
                    Case 193 : FaraiandReturn = "چاپ فرم نهایی تعیین بدهی کسور نهضت"
                    ' Codes 194–202 follow the same layout for a form about the date of exemption
                    ' from the employee's share of deductions.
                    Case 194 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم اطلاعات موردنیاز برای بررسی تاریخ معافیت از کسور سهم کارمند"
                    Case 195 : FaraiandReturn = "صدور پیش نویس فرم اطلاعات موردنیاز برای بررسی تاریخ معافیت از کسور سهم کارمند"
                    Case 196 : FaraiandReturn = "تایید نهایی پیش نویس فرم اطلاعات موردنیاز برای بررسی تاریخ معافیت از کسور سهم کارمند"
                    Case 197 : FaraiandReturn = "حذف پیش نویس و تایید نهایی فرم اطلاعات موردنیاز برای بررسی تاریخ معافیت از کسور سهم کارمند"
                    Case 198 : FaraiandReturn = "حذف پیش نویس فرم اطلاعات موردنیاز برای بررسی تاریخ معافیت از کسور سهم کارمند"
                    Case 199 : FaraiandReturn = "حذف فرم نهایی اطلاعات موردنیاز برای بررسی تاریخ معافیت از کسور سهم کارمند"
                    Case 200 : FaraiandReturn = "چاپ پیش نویس و تایید نهایی فرم اطلاعات موردنیاز برای بررسی تاریخ معافیت از کسور سهم کارمند"
                    Case 201 : FaraiandReturn = "چاپ پیش نویس فرم اطلاعات موردنیاز برای بررسی تاریخ معافیت از کسور سهم کارمند"
                    Case 202 : FaraiandReturn = "چاپ فرم نهایی اطلاعات موردنیاز برای بررسی تاریخ معافیت از کسور سهم کارمند"
                    ' Codes 203–211 follow the same layout for another debt form with credited
                    ' service years.
                    Case 203 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم بدهی کسور بازنشستگی سنوات ارفاقی اسارت"
                    Case 204 : FaraiandReturn = "صدور پیش نویس فرم بدهی کسور بازنشستگی سنوات ارفاقی اسارت"
                    Case 205 : FaraiandReturn = "تایید نهایی پیش نویس فرم بدهی کسور بازنشستگی سنوات ارفاقی اسارت"
                    Case 206 : FaraiandReturn = "حذف پیش نویس و تایید نهایی فرم بدهی کسور بازنشستگی سنوات ارفاقی اسارت"
                    Case 207 : FaraiandReturn = "حذف پیش نویس فرم بدهی کسور بازنشستگی سنوات ارفاقی اسارت"
                    Case 208 : FaraiandReturn = "حذف فرم نهایی بدهی کسور بازنشستگی سنوات ارفاقی اسارت"
                    Case 209 : FaraiandReturn = "چاپ پیش نویس و تایید نهایی فرم بدهی کسور بازنشستگی سنوات ارفاقی اسارت"
                    Case 210 : FaraiandReturn = "چاپ پیش نویس فرم بدهی کسور بازنشستگی سنوات ارفاقی اسارت"
                    Case 211 : FaraiandReturn = "چاپ فرم نهایی بدهی کسور بازنشستگی سنوات ارفاقی اسارت"
                    ' Codes 212–220 follow the nine-slot layout for an end-of-service bonus and
                    ' leave form. The two report-viewing rights tied to this area are listed next,
                    ' out of numeric order.
                    Case 212 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم پاداش پایان خدمت و ذخیره مرخصی"
                    Case 213 : FaraiandReturn = "صدور پیش نویس فرم پاداش پایان خدمت و ذخیره مرخصی"
                    Case 214 : FaraiandReturn = "تایید نهایی پیش نویس فرم پاداش پایان خدمت و ذخیره مرخصی"
                    Case 215 : FaraiandReturn = "حذف پیش نویس و تایید نهایی فرم پاداش پایان خدمت و ذخیره مرخصی"
                    Case 216 : FaraiandReturn = "حذف پیش نویس فرم پاداش پایان خدمت و ذخیره مرخصی"
                    Case 217 : FaraiandReturn = "حذف فرم نهایی پاداش پایان خدمت و ذخیره مرخصی"
                    Case 218 : FaraiandReturn = "چاپ پیش نویس و تایید نهایی فرم پاداش پایان خدمت و ذخیره مرخصی"
                    Case 219 : FaraiandReturn = "چاپ پیش نویس فرم پاداش پایان خدمت و ذخیره مرخصی"
                    Case 220 : FaraiandReturn = "چاپ فرم نهایی پاداش پایان خدمت و ذخیره مرخصی"
                    ' Codes 239 and 240 are view-only report rights and have no draft or final
                    ' tiers. Code 240 is the highest code in this table, so 241 and above return
                    ' Nothing.
                    Case 239 : FaraiandReturn = "رویت گزارش استخراج پاداش پایان خدمت و ذخیره مرخصی"
                    Case 240 : FaraiandReturn = "رویت گزارش استخراج مرخصی بدون حقوق خویش فرمایی ثبت شده در فرم دو 580"
                    ' Codes 221–229 and 230–238 are the last two nine-slot blocks, for disability
                    ' and travel expense forms. Together they close the gap between 220 and the
                    ' report codes 239 and 240.
                    Case 221 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم از کار افتادگی"
                    Case 222 : FaraiandReturn = "صدور پیش نویس فرم از کار افتادگی"
                    Case 223 : FaraiandReturn = "تایید نهایی پیش نویس فرم از کار افتادگی"
                    Case 224 : FaraiandReturn = "حذف پیش نویس و تایید نهایی فرم از کار افتادگی"
                    Case 225 : FaraiandReturn = "حذف پیش نویس فرم از کار افتادگی"
                    Case 226 : FaraiandReturn = "حذف فرم نهایی از کار افتادگی"
                    Case 227 : FaraiandReturn = "چاپ پیش نویس و تایید نهایی فرم از کار افتادگی"
                    Case 228 : FaraiandReturn = "چاپ پیش نویس فرم از کار افتادگی"
                    Case 229 : FaraiandReturn = "چاپ فرم نهایی از کار افتادگی"
                    Case 230 : FaraiandReturn = "صدور پیش نویس و تایید نهایی فرم هزینه سفر"
                    Case 231 : FaraiandReturn = "صدور پیش نویس فرم هزینه سفر"
                    Case 232 : FaraiandReturn = "تایید نهایی پیش نویس فرم هزینه سفر"
                    Case 233 : FaraiandReturn = "حذف پیش نویس و تایید نهایی فرم هزینه سفر"
                    Case 234 : FaraiandReturn = "حذف پیش نویس فرم هزینه سفر"
                    Case 235 : FaraiandReturn = "حذف فرم نهایی هزینه سفر"
                    Case 236 : FaraiandReturn = "چاپ پیش نویس و تایید نهایی فرم هزینه سفر"
                    Case 237 : FaraiandReturn = "چاپ پیش نویس فرم هزینه سفر"
                    Case 238 : FaraiandReturn = "چاپ فرم نهایی هزینه سفر"
                End Select
            ' Any product other than the one named above uses this second table. Its codes cover
            ' commendation letters, their committee, and several ruling types, and they share
            ' numbers with the first table but not meanings.
            Case Else
                ' This table has two ranges: 1–14 and 27–40. Codes 15 through 26 have no entry,
                ' so, for example, code 20 here returns Nothing while the same 20 in the other
                ' table returns a print label.
                Select Case _Var_Input
                    ' Codes 1–14 cover the commendation workflow. They include requesting,
                    ' approving or rejecting, printing, editing the letter text, committee minutes
                    ' and the right to view all processes.
                    Case 2 : FaraiandReturn = "امكان تایید یا عدم تایید دریافت كنندگان تقدیرنامه"
                    Case 7 : FaraiandReturn = "امكان تایید یا عدم تایید نهایی صورتجسله كمیته تشویقات"
                    Case 4 : FaraiandReturn = "امكان تایید یا عدم تایید صدور تقدیرنامه كارتایل ورودی"
                    Case 3 : FaraiandReturn = "امكان تغییر متن تقدیرنامه"
                    Case 9 : FaraiandReturn = "امكان تایید یا عدم تایید طرح های ارائه شده در كمیته تشویقات"
                    Case 8 : FaraiandReturn = "امكان چاپ صورتجلسه كمیته تشویقات"
                    Case 5 : FaraiandReturn = "امكان چاپ تقدیرنامه"
                    Case 1 : FaraiandReturn = "امكان ارائه درخواست صدور تقدیرنامه"
                    Case 6 : FaraiandReturn = "امكان صدور و تنظیم پیش نویس صورتجلسه كمیته تشویقات"
                    Case 12 : FaraiandReturn = "امكان رویت همه فرآیندها"
                    Case 10 : FaraiandReturn = "امكان رویت همه صورتجلسه های كمیته تشویقات"
                    Case 13 : FaraiandReturn = "امكان رویت همه فرآیندهای مربوط به تقدیرنامه های درخواستی"
                    Case 11 : FaraiandReturn = "امكان رویت همه صورتجلسه های مربوط به تقدیرنامه های درخواستی"
                    Case 14 : FaraiandReturn = "امكان تایید یا عدم تایید تقدیرنامه نامه در كمیته تشویقات"
                    ' Codes 27–34 cover issuing and printing rulings under two pay schemes,
                    ' including service interruption rulings and an accounting print for them.
                    Case 34 : FaraiandReturn = "چاپ فرم حسابداری احكام صادره وقفه"
                    Case 32 : FaraiandReturn = "چاپ احكام نظام هماهنگ پرداخت"
                    Case 31 : FaraiandReturn = "صدور احكام نظام هماهنگ پرداخت"
                    Case 33 : FaraiandReturn = "صدور احكام نظام هماهنگ پرداخت وقفه خدمتی"
                    Case 30 : FaraiandReturn = "چاپ حكم مدیریت خدمات كشوری"
                    Case 27 : FaraiandReturn = "صدور حكم مدیریت خدمات كشوری"
                    Case 29 : FaraiandReturn = "صدور حكم مدیریت خدمات كشوری جهت بند سایر"
                    Case 28 : FaraiandReturn = "صدور حكم تطبیق حكم مدیریت خدمات كشوری"
                    ' Codes 35–40 cover numbering and dating commendation letters, viewing and
                    ' editing their recipients, changing issue conditions, and referring a letter
                    ' to another user outside the set route.
                    Case 35 : FaraiandReturn = "اختصاص شماره و تاریخ تقدیر نامه"
                    Case 36 : FaraiandReturn = "مشاهده اطلاعات"
                    Case 37 : FaraiandReturn = "درج اطلاعات تقدیرشونده جدید"
                    Case 38 : FaraiandReturn = "ویرایش اطلاعات تقدیرشدگان"
                    Case 39 : FaraiandReturn = "تغییر شرایط صدور تقدیرنامه"
                    Case 40 : FaraiandReturn = "كاربر می تواند خارج از روند تعیین شده برای ارجاع تقدیرنامه ها ، تقدیرنامه را به كاربر دیگری ارجاع دهد"
                End Select
        End Select

        ' Runs only when no Case assigned a label. The result is then Nothing rather than an empty
        ' string, so callers should check with IsNothing or String.IsNullOrEmpty before using it.
        ' Returning at this point also keeps _FixFarsi_Hokm from ever being called with an empty
        ' string.
        If FaraiandReturn = "" Then Return Nothing
        ' Every found label leaves through this call, so whatever _FixFarsi_Hokm returns for the
        ' text is what callers receive. If a caller needs the literal text from the table, it has
        ' to bypass this method.
        Return _FixFarsi_Hokm(FaraiandReturn)
    End Function
#End Region

End Class
