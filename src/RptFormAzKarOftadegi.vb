Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Disability form (FrmMain). Besides the main data the callers set: parameters MsMisarel, Dastgah,
''' Ostan, Mantaghe, Shahrestan.
''' </summary>
Public Class RptFormAzKarOftadegi
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptFormAzKarOftadegi.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
