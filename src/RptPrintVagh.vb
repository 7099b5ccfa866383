Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Service-period statement (FrmMain, FrmPrintHokm). Besides the main data the callers set:
''' parameters Modir, PostModir, _MaximumRecord.
''' </summary>
Public Class RptPrintVagh
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptPrintVagh.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
