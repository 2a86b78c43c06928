' Stand-in for Crystal Reports' viewer control (CrystalDecisions.Windows.Forms.CrystalReportViewer).
' No renderer: it shows the report's content as plain text (ReportDocument.ToText) in a read-only box.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits Global.System.Windows.Forms.UserControl

        Private m_Testo As Global.System.Windows.Forms.TextBox
        Private m_ReportSource As Object
        Private m_ActiveViewIndex As Integer = -1
        Private m_DisplayGroupTree As Boolean = True
        Private m_ShowCloseButton As Boolean = True
        Private m_ShowRefreshButton As Boolean = True

        Public Sub New()
            MyBase.New()
            m_Testo = New Global.System.Windows.Forms.TextBox
            m_Testo.Name = "txtReport"
            m_Testo.Multiline = True
            m_Testo.ReadOnly = True
            m_Testo.WordWrap = False
            m_Testo.ScrollBars = Global.System.Windows.Forms.ScrollBars.Both
            m_Testo.Font = New Font(FontFamily.GenericMonospace, 9.0!)
            m_Testo.Dock = Global.System.Windows.Forms.DockStyle.Fill
            Me.Controls.Add(m_Testo)
        End Sub

        ''' <summary>The report shown: a ReportDocument shows as its text; anything else as its ToString.</summary>
        Public Property ReportSource() As Object
            Get
                Return m_ReportSource
            End Get
            Set(ByVal value As Object)
                m_ReportSource = value
                If value Is Nothing Then
                    m_Testo.Text = ""
                ElseIf TypeOf value Is ReportDocument Then
                    m_Testo.Text = CType(value, ReportDocument).ToText()
                    m_ActiveViewIndex = 0
                Else
                    m_Testo.Text = value.ToString()
                End If
            End Set
        End Property

        ''' <summary>The text on show.</summary>
        Public ReadOnly Property TestoReport() As String
            Get
                Return m_Testo.Text
            End Get
        End Property

        Public Property ActiveViewIndex() As Integer
            Get
                Return m_ActiveViewIndex
            End Get
            Set(ByVal value As Integer)
                m_ActiveViewIndex = value
            End Set
        End Property

        Public Property DisplayGroupTree() As Boolean
            Get
                Return m_DisplayGroupTree
            End Get
            Set(ByVal value As Boolean)
                m_DisplayGroupTree = value
            End Set
        End Property

        Public Property ShowCloseButton() As Boolean
            Get
                Return m_ShowCloseButton
            End Get
            Set(ByVal value As Boolean)
                m_ShowCloseButton = value
            End Set
        End Property

        Public Property ShowRefreshButton() As Boolean
            Get
                Return m_ShowRefreshButton
            End Get
            Set(ByVal value As Boolean)
                m_ShowRefreshButton = value
            End Set
        End Property
    End Class

End Namespace
