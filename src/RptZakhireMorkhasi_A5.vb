Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Saved leave payment, A5 (FrmMain). Besides the main data the callers set: subreport
''' RptDetailHokmPadash_A5.rpt (the decree items); parameters Modir, PostModir, MsMisarel,
''' PostMisarel, Dastgah.
''' </summary>
Public Class RptZakhireMorkhasi_A5
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptZakhireMorkhasi_A5.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
