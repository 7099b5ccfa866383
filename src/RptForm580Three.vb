Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Form 580, part three (FrmMain._Print_Form580_Three). Besides the main data the callers set:
''' subreport RptDetail5803.rpt (heirs); parameters PostMisarel, MsMisarel, Posthesab, Mshesab,
''' Dastgah, CDastgah.
''' </summary>
Public Class RptForm580Three
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptForm580Three.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
