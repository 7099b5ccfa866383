Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Travel-cost forms (FrmMain._Print_HazineSafarTransfer_All): a DataSet of the header and pay-item tables; the signatory parameters.
''' </summary>
Public Class RptHazineSafarTransfer
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptHazineSafarTransfer.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
