' Progress window whose Show overload sets the caption and two labels, then displays the form.
Option Strict On
Option Explicit On

Public Class FrmStato

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Overloads Sub Show(ByVal sIntestazione As String, ByVal sMessaggio As String, ByVal sAvanzamento As String)
        Me.Text = sIntestazione
        lblStato.Text = sMessaggio
        lblAvanzamento.Text = sAvanzamento
        Me.Show()
        ' Lets the form paint before the caller continues working on the UI thread.
        Application.DoEvents()
    End Sub
End Class
