Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Form 580, parts one to three, for later orders without the 1403 allowances (FrmMain.Print_Form580.vb). Besides
''' the main data the callers set: subreports RptHdrOne/Two/Three/Four.rpt and their _ThreeRow.rpt
''' forms, RptDetail5803.rpt (heirs) and Rpt580OneDetail_By_Tarmim.rpt; parameters PostMisarel,
''' MsMisarel, Posthesab, Mshesab, CDastgah, Dastgah, Ostan, Shahrestan, OstanHogh, ShahrestanHogh,
''' Hide_Header_Page_Two, Hide_Vares, One_Count, Two_Three_Count, Four_Count.
''' </summary>
Public Class RptForm580OneAndTwoAndThree_by_Tarmim
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptForm580OneAndTwoAndThree_by_Tarmim.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
