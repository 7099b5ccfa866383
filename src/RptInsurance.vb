Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Health or life insurance form of one person (FrmMain._Print_Form_Insurance); parameter Title and the signatory parameters.
''' </summary>
Public Class RptInsurance
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptInsurance.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
