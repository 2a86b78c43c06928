Partial Class FrmImportaDati
    Inherits System.Windows.Forms.Form

    'REQUIRED BY THE WINDOWS FORM DESIGNER
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents daD_Anagrafica As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents daD_Amministrazione As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daD_Cartellino As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daD_Export As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daD_FiltraggioOrario As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daD_StraordinarioRMP As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dtpPeriodoDal As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpPeriodoAl As System.Windows.Forms.DateTimePicker
    Friend WithEvents editDBImport As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents lblNomeFileScarico As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnAvviaImport As System.Windows.Forms.Button
    Friend WithEvents daLTStampa As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daLTCausale As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daLTExport As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daD_Timbratura As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daLTQualifica As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daD_VisitaFiscale As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daLTServizio As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daLTStruttura As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OleDbSelectCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblImportazioneParziale As System.Windows.Forms.Label
    Friend WithEvents pgrImportazioneParziale As System.Windows.Forms.ProgressBar
    Friend WithEvents pgrImportazioneTotale As System.Windows.Forms.ProgressBar
    Friend WithEvents lblImportazioneTotale As System.Windows.Forms.Label
    Friend WithEvents lblPeriodo As System.Windows.Forms.Label
    Friend WithEvents btnWebGetDataBase As System.Windows.Forms.Button
    Friend WithEvents editbtnDBImport As Compona.Windows.Forms.TextBoxButton
    Friend WithEvents OleDbInsertCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daD_SchemaLavoro As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daD_Straordinario As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daR_Contatori As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daD_Stampa As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand

End Class
