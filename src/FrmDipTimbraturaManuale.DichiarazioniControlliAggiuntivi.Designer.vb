Partial Class FrmDipTimbraturaManuale
    Inherits System.Windows.Forms.Form

    Friend WithEvents editAssenza25 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza26 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza27 As System.Windows.Forms.TextBox
    Friend WithEvents editAssenza28 As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnContatori As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
