Partial Public Class FrmDipTimbraturaManuale
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRegistra As System.Windows.Forms.Button
    Friend WithEvents editUscita101 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata101 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita111 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata111 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita121 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata121 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita131 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata131 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita141 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata141 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita151 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata151 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata102 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata112 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata122 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata132 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata142 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata152 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita102 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita112 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita122 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita132 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita142 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita152 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata301 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata291 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata281 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata271 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata261 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata251 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata241 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata231 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata221 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata211 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata201 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita191 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata191 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita181 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata181 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita171 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata171 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita161 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata161 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata311 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita301 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita291 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita281 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita271 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita261 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita251 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita241 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita231 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita221 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita211 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita201 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita311 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata312 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata302 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata292 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata282 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata272 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata262 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata252 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata242 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata232 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata222 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata212 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata202 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata192 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata182 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata172 As Compona.Windows.Forms.MaskedTextBoxControl
End Class
