Partial Class FrmDipTimbraturaManuale
    Inherits System.Windows.Forms.Form

    Friend WithEvents editUscita022 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita011 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata011 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editEntrata012 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editUscita012 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents lblG01 As System.Windows.Forms.Label
    Friend WithEvents lblG02 As System.Windows.Forms.Label
    Friend WithEvents lblG03 As System.Windows.Forms.Label
    Friend WithEvents lblG04 As System.Windows.Forms.Label
    Friend WithEvents lblG05 As System.Windows.Forms.Label
    Friend WithEvents lblG09 As System.Windows.Forms.Label
    Friend WithEvents lblG08 As System.Windows.Forms.Label
    Friend WithEvents lblG07 As System.Windows.Forms.Label
    Friend WithEvents lblG06 As System.Windows.Forms.Label
    Friend WithEvents dcDBOverTimeLog As System.Data.OleDb.OleDbConnection
    Friend WithEvents editAssenza01 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza02 As System.Windows.Forms.TextBox
    Friend WithEvents Assenza1 As System.Windows.Forms.Label
    Friend WithEvents Assenza2 As System.Windows.Forms.Label
    Friend WithEvents editAssenza29 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza30 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza31 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza03 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza04 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza05 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza06 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza07 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza08 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza09 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza10 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza11 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza12 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza13 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza14 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza15 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza16 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza17 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza18 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza19 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza20 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza21 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza22 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza23 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza24 As System.Windows.Forms.TextBox
End Class
