Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Breakdown of deductions by year and month, printed before form 5-1 (FrmMain). Besides the main
''' data the callers set: parameter Dastgah.
''' </summary>
Public Class RptRizKosor
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptRizKosor.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
