Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Debts and deductions forms printed together (FrmMain._Print_All_Form_BedehiKosor): a DataSet of the header, instalment, decree and official tables; parameters Modir, PostModir, MsMisarel, PostMisarel, Dastgah, CDastgah.
''' </summary>
Public Class RptBedehiKosor
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptBedehiKosor.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
