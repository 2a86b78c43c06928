Partial Class FrmInserimentoDomande
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents daD_SchemaLavoro As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsD_SchemaLavoro As OverTime.NET.dsD_SchemaLavoro
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents TabContenitore As System.Windows.Forms.TabControl
    Friend WithEvents TabAssenza As System.Windows.Forms.TabPage
    Friend WithEvents TabReperibilita As System.Windows.Forms.TabPage
    Friend WithEvents lblAssenza1 As System.Windows.Forms.Label
    Friend WithEvents lblAssenza As System.Windows.Forms.Label
    Friend WithEvents lblDalGiorno As System.Windows.Forms.Label
    Friend WithEvents lblAlGiorno As System.Windows.Forms.Label
    Friend WithEvents lblAssenza2 As System.Windows.Forms.Label
    Friend WithEvents lblAssenza3 As System.Windows.Forms.Label
    Friend WithEvents lblAssenza4 As System.Windows.Forms.Label
    Friend WithEvents lblDipendente As System.Windows.Forms.Label
    Friend WithEvents dtpDalGiorno1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpAlGiorno4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbAssenza4 As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDalGiorno4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpAlGiorno3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbAssenza3 As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDalGiorno3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpAlGiorno2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbAssenza2 As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDalGiorno2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpAlGiorno1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbAssenza1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblTotale1 As System.Windows.Forms.Label
    Friend WithEvents lblAlle1 As System.Windows.Forms.Label
    Friend WithEvents lblDalle1 As System.Windows.Forms.Label
    Friend WithEvents lblGiorno1 As System.Windows.Forms.Label
    Friend WithEvents editTotaleOre1 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editAlleOre1 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editDalleOre1 As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblRep1 As System.Windows.Forms.Label
    Friend WithEvents dtpGiorno1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents editTotaleOre2 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editAlleOre2 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editDalleOre2 As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblRep2 As System.Windows.Forms.Label
    Friend WithEvents dtpGiorno2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents editTotaleOre3 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editAlleOre3 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editDalleOre3 As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblRep3 As System.Windows.Forms.Label
    Friend WithEvents dtpGiorno3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents editTotaleOre4 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editAlleOre4 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editDalleOre4 As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblRep4 As System.Windows.Forms.Label
    Friend WithEvents dtpGiorno4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents editTotaleOre5 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editAlleOre5 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editDalleOre5 As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblRep5 As System.Windows.Forms.Label
    Friend WithEvents dtpGiorno5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents editTotaleOre6 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editAlleOre6 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editDalleOre6 As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblRep6 As System.Windows.Forms.Label
    Friend WithEvents dtpGiorno6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents editTotaleOre7 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editAlleOre7 As C1.Win.C1Input.C1TextBox
    Friend WithEvents editDalleOre7 As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblRep7 As System.Windows.Forms.Label
#End Region

End Class
