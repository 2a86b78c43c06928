' Stand-in for Crystal Reports' viewer control (CrystalDecisions.Windows.Forms.CrystalReportViewer).
' No renderer: it shows the report's content as plain text (ReportDocument.ToText) in a read-only box.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits Global.System.Windows.Forms.UserControl

        Private m_Testo As Global.System.Windows.Forms.TextBox
        Private m_ReportSource As Object

        ' Designer settings; kept only.
        Public Property ActiveViewIndex() As Integer = -1
        Public Property DisplayGroupTree() As Boolean = True
        Public Property ShowCloseButton() As Boolean = True
        Public Property ShowRefreshButton() As Boolean = True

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
                    ActiveViewIndex = 0
                Else
                    m_Testo.Text = value.ToString()
                End If
            End Set
        End Property
    End Class

End Namespace
