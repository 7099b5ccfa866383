Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Debts and deductions form for veterans and martyrs' children (FrmMain). Besides the main data
''' the callers set: subreport RptHokmErfaghiShahed.rpt (the decrees); parameters Modir, PostModir,
''' MsMisarel, PostMisarel, Dastgah, CDastgah.
''' </summary>
Public Class RptBedehiKosor_Erfaghi_Janbazan_FarzanShahid
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptBedehiKosor_Erfaghi_Janbazan_FarzanShahid.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
