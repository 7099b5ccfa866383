Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Form 580, parts one to three, with the special allowance (FrmMain.Print_Form580.vb). Besides the main data the
''' callers set: subreports RptHdrOne/Two/Three/Four.rpt and their _ThreeRow.rpt forms,
''' RptDetail5803.rpt (heirs) and Rpt580OneDetail_1404.rpt; parameters PostMisarel, MsMisarel,
''' Posthesab, Mshesab, CDastgah, Dastgah, Ostan, Shahrestan, OstanHogh, ShahrestanHogh,
''' Hide_Header_Page_Two, Hide_Vares, One_Count, Two_Three_Count, Four_Count,
''' ShowCaptionFogholadeTakhassosiOrMashaghelKhadamat (1 or 2).
''' </summary>
Public Class RptForm580OneAndTwoAndThree_1404
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptForm580OneAndTwoAndThree_1404.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
