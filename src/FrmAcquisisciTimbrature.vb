' Declares the controls and data-access members of a Windows Forms form whose class is partial,
' together with its constructor and disposal. The members are one OleDb connection, five OleDb
' data adapters, five typed datasets, two list views with their column headers, two progress bars,
' labels, a month/year date picker and a start button. The constructor calls InitializeComponent
' right after the base constructor, so the members exist before any further setup runs. Dispose
' releases the designer's component container before the base form cleans up.
Option Strict Off
Option Explicit On

Partial Public Class FrmAcquisisciTimbrature
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every member is declared WithEvents, so handlers elsewhere in the class can attach to its
    ''' events through Handles clauses.
    ''' </summary>
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents lblMeseAnno As System.Windows.Forms.Label
    Friend WithEvents daD_Timbratura As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daP_Orologio As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsP_Orologio As OverTime.NET.dsP_Orologio
    Friend WithEvents dsD_Timbratura As OverTime.NET.dsD_Timbratura
    Friend WithEvents dtpMeseAnno As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnAvviaAcquisizione As System.Windows.Forms.Button
    Friend WithEvents lblTerminaleCorrente As System.Windows.Forms.Label
    Friend WithEvents lvTerminali As System.Windows.Forms.ListView
    Friend WithEvents lvTerminali_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTerminali_NomePrgScarico As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTerminali_NomeFileScarico As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lvErrori As System.Windows.Forms.ListView
    Friend WithEvents lvErrori_IDDipendente As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lvErrori_Nominativo As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvErrori_Data As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvErrori_Errore As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvErrori_Stato As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvErrori_Orario As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvErrori_Verso As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTerminali_Descrizione As System.Windows.Forms.ColumnHeader
    Friend WithEvents pgrElaborazioneTerminali As System.Windows.Forms.ProgressBar
    Friend WithEvents lblDipendenteCorrente As System.Windows.Forms.Label
    Friend WithEvents pgrElaborazioneErrori As System.Windows.Forms.ProgressBar
    Friend WithEvents daD_SchemaLavoro As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daD_FiltraggioOrario As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daD_Cartellino As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsD_Cartellino As OverTime.NET.dsD_Cartellino
    Friend WithEvents dsD_SchemaLavoro As OverTime.NET.dsD_SchemaLavoro
    Friend WithEvents dsD_FiltraggioOrario As OverTime.NET.dsD_FiltraggioOrario

#Region " Codice generato da Progettazione Windows Form "

    Private oFrmStato As FrmStato

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

    End Sub

    'Il form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on an explicit Dispose call (disposing True),
        ' not when the finalizer runs.
        If disposing Then
            ' components stays Nothing when no component needed a container, so it is checked
            ' before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed whatever the value of disposing, so its own resources are
        ' released in both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

#End Region

End Class
