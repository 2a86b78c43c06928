' A Windows Forms form that holds an OLE DB connection plus buttons, labels, text boxes, check
' boxes, date pickers and group boxes as WithEvents fields. The constructor calls
' InitializeComponent. Dispose releases the components container only on an explicit dispose, then
' always hands off to the base Form.
Partial Public Class FrmImportStorico
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True; during finalization other
        ' managed objects may already be gone, so they are left alone.
        If disposing Then
            ' components stays Nothing when nothing was ever placed in it, so the check avoids a
            ' NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the Form always frees its own handle and resources.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to this field's events with a Handles clause, and every field
    ''' below it uses the same modifier.
    ''' </summary>
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents btnImport_Timbrature As System.Windows.Forms.Button
    Friend WithEvents lblDirPersonal As System.Windows.Forms.Label
    Friend WithEvents editDirPersonal As System.Windows.Forms.TextBox
    Friend WithEvents editDirProgram As System.Windows.Forms.TextBox
    Friend WithEvents lblDirProgram As System.Windows.Forms.Label
    Friend WithEvents lblAvanzamento As System.Windows.Forms.Label
    Friend WithEvents btnImport_Servizi As System.Windows.Forms.Button
    Friend WithEvents btnImport_DatiAnagrafici As System.Windows.Forms.Button
    Friend WithEvents btnImport_SchemiLavoro As System.Windows.Forms.Button
    Friend WithEvents chkPP_Minima As System.Windows.Forms.CheckBox
    Friend WithEvents chkStrMinGiornaliero As System.Windows.Forms.CheckBox
    Friend WithEvents btnImport_Cartellini As System.Windows.Forms.Button
    Friend WithEvents btnImport_Contatori As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnImport_Stampe As System.Windows.Forms.Button
    Friend WithEvents btnImport_Straordinari As System.Windows.Forms.Button
    Friend WithEvents lblPeriodo As System.Windows.Forms.Label
    Friend WithEvents dtpPeriodoDal As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpPeriodoAl As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnImport_Export As System.Windows.Forms.Button
    Friend WithEvents btnCompletaTimbrature As System.Windows.Forms.Button
    Friend WithEvents btnAttivaUserNameWeb As System.Windows.Forms.Button
    Friend WithEvents btnImpostaSpecilizzandi As System.Windows.Forms.Button
    Friend WithEvents btnAttivaNewCont As System.Windows.Forms.Button
    Friend WithEvents btnAttivaAccountWeb As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnImportDEA As System.Windows.Forms.Button
    Friend WithEvents btnImportDEA_CF As System.Windows.Forms.Button

    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can bind to its events.
    ''' </summary>
    Private oFrmStato As FrmStato
End Class
