''' <summary>
''' Lets the user edit a nine-character string of per-key flags through nine checkboxes. The caller
''' sets sBadgeTastiAbilitati before the form loads, and reads the same field back after the form
''' closes. On load, each position fills the checkbox with the same number. When the form closes,
''' the string is rebuilt from the boxes.
''' </summary>
Public Class FrmBadgeTastiAbilitati
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Must be set before Load runs; if it is Nothing, the Trim call throws.
    ''' </summary>
    Public sBadgeTastiAbilitati As String

    Private Sub FrmBadgeTastiAbilitati_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any other trimmed length leaves every box at its designer default. For example,
        ' "DADDAAAAA" unchecks box 1 and checks box 2. Any character other than "D" counts as
        ' enabled.
        If sBadgeTastiAbilitati.Trim.Length = 9 Then
            chkTasto1.Checked = IIf(sBadgeTastiAbilitati.Substring(0, 1) = "D", False, True)
            chkTasto2.Checked = IIf(sBadgeTastiAbilitati.Substring(1, 1) = "D", False, True)
            chkTasto3.Checked = IIf(sBadgeTastiAbilitati.Substring(2, 1) = "D", False, True)
            chkTasto4.Checked = IIf(sBadgeTastiAbilitati.Substring(3, 1) = "D", False, True)
            chkTasto5.Checked = IIf(sBadgeTastiAbilitati.Substring(4, 1) = "D", False, True)
            chkTasto6.Checked = IIf(sBadgeTastiAbilitati.Substring(5, 1) = "D", False, True)
            chkTasto7.Checked = IIf(sBadgeTastiAbilitati.Substring(6, 1) = "D", False, True)
            chkTasto8.Checked = IIf(sBadgeTastiAbilitati.Substring(7, 1) = "D", False, True)
            chkTasto9.Checked = IIf(sBadgeTastiAbilitati.Substring(8, 1) = "D", False, True)
        End If
    End Sub

    Private Sub FrmBadgeTastiAbilitati_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim sTasto1 As String = IIf(chkTasto1.Checked, "A", "D")
        Dim sTasto2 As String = IIf(chkTasto2.Checked, "A", "D")
        Dim sTasto3 As String = IIf(chkTasto3.Checked, "A", "D")
        Dim sTasto4 As String = IIf(chkTasto4.Checked, "A", "D")
        Dim sTasto5 As String = IIf(chkTasto5.Checked, "A", "D")
        Dim sTasto6 As String = IIf(chkTasto6.Checked, "A", "D")
        Dim sTasto7 As String = IIf(chkTasto7.Checked, "A", "D")
        Dim sTasto8 As String = IIf(chkTasto8.Checked, "A", "D")
        Dim sTasto9 As String = IIf(chkTasto9.Checked, "A", "D")

        ' The value is overwritten on every close, even if the input was not nine characters long.
        ' With all boxes checked, it becomes "AAAAAAAAA".
        sBadgeTastiAbilitati = sTasto1 & sTasto2 & sTasto3 & sTasto4 & sTasto5 & sTasto6 & sTasto7 & sTasto8 & sTasto9
    End Sub
End Class
