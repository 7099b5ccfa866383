Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Management-history and war-zone service forms (FrmMain._Print_Form_HistoryModiriat_Gangzade): a DataSet of the header and detail tables; parameter Title and the signatory parameters.
''' </summary>
Public Class RptHistoryModiriat
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptHistoryModiriat.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
