Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel


Public Class RptBedehiIsar
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RptBedehiIsar.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "misarel.RptBedehiIsar.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property

    <Browsable(false), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection2() As Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection3() As Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PostModir() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Modir() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RptDetailBedhiIsarrpt_Dastgah() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RptDetailBedhiIsarrpt_PostModir() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Browsable(false), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RptDetailBedhiIsarrpt_Modir() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property
End Class

<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedRptBedehiIsar
    Inherits Component
    Implements ICachedReport

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
            'do nothing
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
            'do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'do nothing
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport

        Dim rpt As RptBedehiIsar = New RptBedehiIsar
        rpt.Site = Site
        Return rpt

    End Function

    Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The key is used to match the report with a cached copy of the report.
        ' By default (if this method is not overriden, or it returns the null reference), 
        ' the ReportSource will use the ReportClass name as the key.  However, if this
        ' report is used to show data based on some dynamic customization of query or parameters
        ' which might fool ReportSource's default caching, then use the GetCustomizedCacheKey 
        ' implementation to "fix" the cacheKey so the ReportSource will retrieve the correct 
        ' cached copy of the report. 

        ' Example:
        ' 
        ' Assume that the query against the DB is customized as follows: 
        ' 
        '   SELECT fields FROM Table WHERE Field = @ParamField
        '   
        ' The parameter field's value may be by each request to show different data. 
        ' If, for the first request, @ParamField = XYZ.  By default, ReportSource will cache 
        ' the report using a key called "Report1.rpt".  If, for a second request, @ParamField = ABC,
        ' ReportSource will try to retrieve the cached report using the key "Report1.rpt" and
        ' show the data cached for Request 1 which is wrong.  To fix the problem, make the
        ' GetCustomizedCacheKey function to return a key that takes @ParamField into account,
        ' like  "MyReport?@ParamField=XYZ".  For the second request,  GetCustomizedCacheKey
        ' returns a different key  "MyReport?@ParamField=ABC", so ReportSource won't find a
        ' a matching cached report, so a fresh report will be created and cached with the 
        ' key "MyReport?@ParamField=ABC".
        '
        ' Generally, if you are doing any customization based on the request (like filtering or 
        ' limiting the records), and the report is cached, you need to make GetCustomizedCacheKey 
        ' to return a string that is unique for each variant of the report you are showing.
        Return Nothing

    End Function

End Class
