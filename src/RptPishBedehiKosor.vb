Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Draft debts and deductions form (FrmInsertBazneshastegi). Besides the main data the callers set:
''' parameter Dastgah.
''' </summary>
Public Class RptPishBedehiKosor
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptPishBedehiKosor.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
