Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Notice form one, fed the person record (FrmCalcPeriod). Besides the main data the callers set:
''' parameters Header, Mantaghe, Ostan.
''' </summary>
Public Class RptOneEblagh
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptOneEblagh.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
