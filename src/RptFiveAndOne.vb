Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Form 5-1 (FrmMain). Besides the main data the callers set: parameter Dastgah.
''' </summary>
Public Class RptFiveAndOne
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptFiveAndOne.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
