Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Salary decree, A5 (FrmPrintHokm). Besides the main data the callers set: parameters PostModir,
''' Modir, Horof.
''' </summary>
Public Class RptHokmAFive
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptHokmAFive.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
