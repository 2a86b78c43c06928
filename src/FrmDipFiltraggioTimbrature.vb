' Declares the field side of a Windows Forms dialog. Every control and data object is held as a
' Friend WithEvents field, so handlers elsewhere in the partial class can attach to it with
' Handles clauses. The controls form four parallel rows, F1 to F4. Each row has two Entrata boxes,
' two Uscita boxes and two Totale boxes, each with a filtered counterpart, plus two Auto boxes and
' a pair of combo boxes. Alongside them sit two OleDb connections, a data adapter, four commands
' and a typed dataset. Public fields carry identifiers and a mode set by the caller, while private
' fields hold working state for the connection, a status form, the tab mode and the browsing
' position.
Imports System.Data.OleDb

Partial Public Class FrmDipFiltraggioTimbrature
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents means that assigning a new instance to any of these fields moves its
    ''' Handles-bound event handlers to that instance, and assigning Nothing detaches them. Until
    ''' the constructor's initialization runs, every one of these fields is Nothing.
    ''' </summary>
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblT1 As System.Windows.Forms.Label
    Friend WithEvents lblIDDipendente As System.Windows.Forms.Label
    Friend WithEvents editIDDipendente As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblTF As System.Windows.Forms.Label
    ''' <summary>
    ''' The four Turno combo boxes, one per row F1 to F4, match the four Mansione combo boxes
    ''' declared further down. Any code that touches one row usually has to be repeated for the
    ''' other three.
    ''' </summary>
    Friend WithEvents cbFiltroF1_ApplicaTurno As System.Windows.Forms.ComboBox
    Friend WithEvents cbFiltroF2_ApplicaTurno As System.Windows.Forms.ComboBox
    Friend WithEvents cbFiltroF3_ApplicaTurno As System.Windows.Forms.ComboBox
    Friend WithEvents cbFiltroF4_ApplicaTurno As System.Windows.Forms.ComboBox
    Friend WithEvents lblSpiegazione1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents editDatiDipendente As System.Windows.Forms.TextBox
    Friend WithEvents btnTabFiltraggiOrariCompAuto As System.Windows.Forms.Button
    Friend WithEvents editID As System.Windows.Forms.TextBox
    Friend WithEvents lblDatiConteggio As System.Windows.Forms.Label
    ''' <summary>
    ''' The F-prefixed masked boxes use one naming scheme throughout: row number, then Entrata,
    ''' Uscita or Totale, then 1, 2, Filtrata/Filtrato or Auto. Every row from F1 to F4 has the full
    ''' set, so loops or copies that build the names by row index can rely on it.
    ''' </summary>
    Friend WithEvents editF1_Entrata1 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents editF1_Entrata2 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF1_EntrataFiltrata As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF2_Entrata1 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF2_Entrata2 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF2_EntrataFiltrata As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF3_Entrata1 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF3_Entrata2 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF3_EntrataFiltrata As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF4_Entrata1 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF4_Entrata2 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents mnuSchedaNuovo As System.Windows.Forms.MenuItem
    Friend WithEvents editF4_EntrataFiltrata As Compona.Windows.Forms.MaskedTextBoxControl
    ''' <summary>
    ''' An OleDbDataAdapter fills a DataSet through its SelectCommand and writes added, changed and
    ''' deleted rows back through its Insert, Update and Delete commands. The four OleDbCommand
    ''' fields below match those four slots.
    ''' </summary>
    Friend WithEvents daD_FiltraggioOrario As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents editF1_Uscita1 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF1_Uscita2 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF1_UscitaFiltrata As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF2_Uscita1 As Compona.Windows.Forms.MaskedTextBoxControl
    ''' <summary>
    ''' This is one of two OleDbConnection fields; the other is dcDBOverTime further down. Code that
    ''' opens or closes a connection must use the one the relevant command is bound to, or the
    ''' command will fail or run against the wrong database.
    ''' </summary>
    Friend WithEvents dcDBOverTimeLog As System.Data.OleDb.OleDbConnection
    Friend WithEvents editF2_Uscita2 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF2_UscitaFiltrata As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF1_Totale1 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF1_Totale2 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF1_TotaleFiltrato As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents mnuSchedaModifica As System.Windows.Forms.MenuItem
    Friend WithEvents editF2_Totale1 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF2_Totale2 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents mnuSchedaRegistra As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaCancella As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaInizio As System.Windows.Forms.MenuItem
    Friend WithEvents editF2_TotaleFiltrato As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents mnuSchedaIndietro As System.Windows.Forms.MenuItem
    Friend WithEvents editF3_Totale1 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents mnuSchedaAvanti As System.Windows.Forms.MenuItem
    Friend WithEvents editF3_Totale2 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents mnuSchedaUltimo As System.Windows.Forms.MenuItem
    Friend WithEvents editF3_TotaleFiltrato As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaAnnulla As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents editF4_Totale1 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents mnuSchedaAnteprima As System.Windows.Forms.MenuItem
    Friend WithEvents cbConteggio As System.Windows.Forms.ComboBox
    Friend WithEvents mnuSchedaStampa As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChiudi As System.Windows.Forms.MenuItem
    Friend WithEvents imgToolBar As System.Windows.Forms.ImageList
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents tbForm As System.Windows.Forms.ToolBar
    Friend WithEvents tbBtnNuovo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnModifica As System.Windows.Forms.ToolBarButton
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents tbBtnRegistra As System.Windows.Forms.ToolBarButton
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents editF3_UscitaFiltrata As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents editF3_Uscita2 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents editF3_Uscita1 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF4_UscitaFiltrata As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF4_Uscita2 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF4_Uscita1 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents cbFiltroF4_ApplicaMansione As System.Windows.Forms.ComboBox
    Friend WithEvents tbBtnCancella As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnRicerca As System.Windows.Forms.ToolBarButton
    Friend WithEvents cbFiltroF3_ApplicaMansione As System.Windows.Forms.ComboBox
    Friend WithEvents editF4_Totale2 As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents cbFiltroF2_ApplicaMansione As System.Windows.Forms.ComboBox
    Friend WithEvents cbFiltroF1_ApplicaMansione As System.Windows.Forms.ComboBox
    Friend WithEvents tbSeparatore1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbBtnInizio As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbBtnIndietro As System.Windows.Forms.ToolBarButton
    Friend WithEvents lblT2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnAvanti As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnUltimo As System.Windows.Forms.ToolBarButton
    Friend WithEvents editF4_EntrataAuto As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The typed dataset is the in-memory copy that the adapter loads and saves. Edits made through
    ''' the form stay local until the adapter's update is called.
    ''' </summary>
    Friend WithEvents ds_FiltraggioOrario As dsD_FiltraggioOrario
    Friend WithEvents tbSeparatore2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnAnnulla As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSeparatore3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents editF4_UscitaAuto As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents tbBtnAnteprima As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnStampa As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbSeparatore4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents editF3_EntrataAuto As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents TabContenitore As System.Windows.Forms.TabControl
    Friend WithEvents editF3_UscitaAuto As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents tbBtnChiudi As System.Windows.Forms.ToolBarButton
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents editF4_TotaleFiltrato As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents lblF1_EntrataAuto As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents editF2_EntrataAuto As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF2_UscitaAuto As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents lblAT As System.Windows.Forms.Label
    Friend WithEvents editF1_UscitaAuto As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editF1_EntrataAuto As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents lblU1 As System.Windows.Forms.Label
    Friend WithEvents lblU2 As System.Windows.Forms.Label
    Friend WithEvents TabFiltraggioOrari As System.Windows.Forms.TabPage
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents lblF1_UscitaAuto As System.Windows.Forms.Label
    Friend WithEvents lblE1 As System.Windows.Forms.Label
    Friend WithEvents lblE2 As System.Windows.Forms.Label
    Friend WithEvents lblEF As System.Windows.Forms.Label
    Friend WithEvents lblUF As System.Windows.Forms.Label

    ''' <summary>
    ''' In a VB multi-name declaration the single As clause applies to every name, so all four
    ''' fields here are Integer. Each starts at 0 until a caller or form code assigns it, so 0
    ''' should be treated as not yet set when reading them.
    ''' </summary>
    Public iIDDipendente, iIDSchemaLavoro, iIDConteggio, iID As Integer
    ''' <summary>
    ''' Both strings start as Nothing, not as an empty string. Comparisons on sModalitaForm should
    ''' therefore tolerate Nothing if a caller never set the mode.
    ''' </summary>
    Public sDatiDipendente, sModalitaForm As String

    ''' <summary>
    ''' A bare Dim at class level declares a Private field. The connection, command and status form
    ''' all start as Nothing and are not created anywhere in this part of the class, so each must be
    ''' assigned before use.
    ''' </summary>
    Dim dcConnection As OleDbConnection
    Dim dcmdCommand As OleDbCommand
    Dim oFrmStato As FrmStato

    'variabile che serve a valorizzare i controlli di stato nel tab che gestisce le modalita di inserimento delle coppie di timbrature
    Dim sModalitaTabFiltraggioOarari As String

    'variabile che serve a sfogliare i record nel tab che gestisce le modalita di inserimento delle coppie di timbrature(precede, segue, inizio, ultimo)
    Dim iPosizione As Integer

    ''' <summary>
    ''' The grid reference starts as Nothing. It is separate from the controls above and carries no
    ''' WithEvents, so no Handles clause can bind to it.
    ''' </summary>
    Dim dgrLT As C1.Win.C1TrueDBGrid.C1TrueDBGrid

    ''' <summary>
    ''' This container collects the components that need disposal, and Dispose releases it only when
    ''' it has been created.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The base Form constructor must run before InitializeComponent so that the controls being
    ''' created can be added to an initialized form. Anything that reads the WithEvents fields must
    ''' come after this call.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The disposing flag is True when Dispose is called explicitly and False when the finalizer
    ''' calls it. Managed components are released only in the first case, because during
    ''' finalization they may already have been collected.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components is never dereferenced when it is Nothing, for
        ' example if construction failed before the container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whatever the flag value, so the form's own window handle and child
        ' controls are still released when components is Nothing or disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
