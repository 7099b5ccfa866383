Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Exemption from deductions check form (FrmMain). Besides the main data the callers set:
''' subreports RptHdrOne_MoafiatAzKosor.rpt, RptHdrTwo.rpt, RptHdrThree.rpt, RptHdrFour.rpt and
''' their _ThreeRow.rpt forms; parameters PostMisarel, MsMisarel, One_Count, Two_Three_Count,
''' Four_Count, CDastgah, Dastgah.
''' </summary>
Public Class RptFormCheckMoafiatAzKosor
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptFormCheckMoafiatAzKosor.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
