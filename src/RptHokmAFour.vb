Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Salary decree, A4 (FrmPrintHokm). Besides the main data the callers set: parameters PostModir,
''' Modir, Hogh, Sumi, Horof.
''' </summary>
Public Class RptHokmAFour
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptHokmAFour.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
