Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports System
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

''' <summary>
''' Strongly typed wrapper around the embedded Crystal report, giving positional access to its
''' sections and its three parameter fields.
''' </summary>
Public Class CR_Cartellino
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The getter returns the fixed embedded resource name and the setter discards its value, so
    ''' the loaded layout cannot be changed through this property.
    ''' </summary>
    Public Overrides Property ResourceName() As _
         String
        Get
            Return "CR_Cartellino.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

#Region " Sections "

    ''' <summary>
    ''' Sections are fetched by index from 0 to 6 in layout order (report header, page header, group
    ''' header, detail, group footer, report footer, page footer); if the report's sections change,
    ''' these indices must be updated to match.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageFooterSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

#End Region

#Region " Parameter Fields "

    ''' <summary>
    ''' Parameter properties read DataDefinition.ParameterFields by position 0, 1 and 2, so they
    ''' only return the field their names suggest while the report keeps its parameters in that
    ''' order; values must be set on these fields before the report runs.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_pNomeIstitutoDipartimento() _
        As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_pMeseAnnoInEsame() _
        As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_pDatiUfficioPresenze() _
        As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

#End Region

End Class

''' <summary>
''' ICachedReport component for CR_Cartellino: it creates new report instances for a caching host
''' and reports fixed caching settings.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCR_Cartellino
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Fixed at True; the empty setter means the report cannot be made non-cacheable through this
    ''' property.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean _
          Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed at False, so database logon information is not shared; assigned values are dropped.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean _
         Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            ' Do Nothing
        End Set
    End Property

    ''' <summary>
    ''' Returns the library's default timeout constant and ignores any assignment.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan _
         Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            ' Do nothing
        End Set
    End Property

    Public Overridable Function CreateReport() As _
         ReportDocument Implements ICachedReport.CreateReport
        ' Each call builds a new report object, so nothing created here is shared between callers.
        Dim rpt As CR_Cartellino = New CR_Cartellino()
        ' Gives the report the same Site as this component, linking it to the same container.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey( _
                ByVal request As CrystalDecisions.Shared.RequestContext) As String _
        Implements _
            ICachedReport.GetCustomizedCacheKey
        ' The request argument is not used; Nothing means no custom key is added beyond the
        ' default one derived from the report source, so different parameter values do not get
        ' separate cache entries from this method.
        Dim key As String = Nothing

        '
        ' The default key is generated based on the ReportSource.  The
        ' ReportSource identifies the report by name, so if you want to
        ' add something to further identify the report (such as a parameter)
        ' you might want to concatenate that to the end of the report source.
        '
        Return key
    End Function

End Class
