Option Strict On
Option Explicit On

Partial Class FrmStato
    Inherits System.Windows.Forms.Form
    Friend WithEvents lblStato As System.Windows.Forms.Label
    Friend WithEvents lblAvanzamento As System.Windows.Forms.Label

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblStato = New System.Windows.Forms.Label()
        Me.lblAvanzamento = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblStato
        '
        Me.lblStato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStato.Location = New System.Drawing.Point(8, 16)
        Me.lblStato.Name = "lblStato"
        Me.lblStato.Size = New System.Drawing.Size(288, 24)
        Me.lblStato.TabIndex = 0
        Me.lblStato.Text = "Label1"
        Me.lblStato.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAvanzamento
        '
        Me.lblAvanzamento.ForeColor = System.Drawing.Color.Maroon
        Me.lblAvanzamento.Location = New System.Drawing.Point(8, 48)
        Me.lblAvanzamento.Name = "lblAvanzamento"
        Me.lblAvanzamento.Size = New System.Drawing.Size(288, 24)
        Me.lblAvanzamento.TabIndex = 1
        Me.lblAvanzamento.Text = "Label2"
        Me.lblAvanzamento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmStato
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(304, 78)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAvanzamento)
        Me.Controls.Add(Me.lblStato)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmStato"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stato"
        Me.ResumeLayout(False)

    End Sub
End Class
