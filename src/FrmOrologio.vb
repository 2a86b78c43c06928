' Declares the controls and form-level state for a Windows Forms editing screen, and holds its
' constructor and Dispose. The constructor runs the designer's InitializeComponent, which creates
' the declared controls, before any other setup, so code after it can rely on them. Controls come
' in repeated groups: nine rows each pairing a code text box with a combo box, and a Inizio/Offset
' pair of NumericUpDown boxes per field, plus a length box. An OleDb adapter with select, insert,
' update and delete commands and a typed dataset sit beside a list view, a toolbar and a menu.
' Dispose releases the components container and then defers to the base Form.
Imports System.Data.OleDb
Imports System.Drawing.Imaging

Partial Public Class FrmOrologio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public so a caller can set it before showing the form; an Integer field starts at 0 until
    ''' assigned.
    ''' </summary>
    Public iIDDipendente As Integer
    ''' <summary>
    ''' Also 0 until assigned; callers and methods of this class share it as ordinary form state.
    ''' </summary>
    Public iID As Integer
    ''' <summary>
    ''' A String field starts as Nothing, so code comparing it must cope with a form opened without
    ''' setting it.
    ''' </summary>
    Public sModalitaForm As String
    ''' <summary>
    ''' Declared at form level, so every method of this class can share one connection and one
    ''' command object instead of making local ones.
    ''' </summary>
    Dim dcConnection As OleDbConnection
    Dim dcmdCommand As OleDbCommand
    ''' <summary>
    ''' Kept for the form's lifetime so methods of this class can reach the same FrmStato instance.
    ''' </summary>
    Dim oFrmStato As FrmStato
    ''' <summary>
    ''' Private, unlike sModalitaForm, so only this class reads or changes it.
    ''' </summary>
    Private sModalitaDettaglioTracciato As String
    ''' <summary>
    ''' Starts at 0 like any Integer field.
    ''' </summary>
    Private iPosizione As Integer 'Keep track of position

#Region " Windows Form Designer generated code "

#Region " Control declarations "
    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses; assigning a
    ''' new instance to one of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAttivo As System.Windows.Forms.CheckBox
    Friend WithEvents lblNomePrgScarico As System.Windows.Forms.Label
    Friend WithEvents editNomePrgScarico As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents editbtnNomePrgScarico As Compona.Windows.Forms.TextBoxButton
    Friend WithEvents editNomeFileScarico As Compona.Windows.Forms.MaskedTextBoxControl
    Friend WithEvents lblLunghezzaTracciato As System.Windows.Forms.Label
    Friend WithEvents lblCaratteri As System.Windows.Forms.Label
    Friend WithEvents lblBadge As System.Windows.Forms.Label
    Friend WithEvents lblGiorno As System.Windows.Forms.Label
    Friend WithEvents lblMese As System.Windows.Forms.Label
    Friend WithEvents lblAnno As System.Windows.Forms.Label
    Friend WithEvents lblEntrataUscita As System.Windows.Forms.Label
    Friend WithEvents lblOre As System.Windows.Forms.Label
    Friend WithEvents lblMinuti As System.Windows.Forms.Label
    Friend WithEvents lblIDCausale As System.Windows.Forms.Label
    Friend WithEvents lblIDTerminale As System.Windows.Forms.Label
    Friend WithEvents lblCodificaEntrata As System.Windows.Forms.Label
    Friend WithEvents lblCodificaUscita As System.Windows.Forms.Label
    Friend WithEvents editEntrata_Codice As C1.Win.C1Input.C1TextBox
    ''' <summary>
    ''' The typed dataset holds the rows that the adapter below fills and writes back.
    ''' </summary>
    Friend WithEvents dsP_Orologio As dsP_Orologio
    ''' <summary>
    ''' Fill runs the adapter's select command into a table, and Update sends Added, Modified and
    ''' Deleted rows through its insert, update and delete commands.
    ''' </summary>
    Friend WithEvents daP_Orologio As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblMansione As System.Windows.Forms.Label
    Friend WithEvents lblTasto1 As System.Windows.Forms.Label
    Friend WithEvents editTasto1_CodiceCausale As C1.Win.C1Input.C1TextBox
    Friend WithEvents editID As System.Windows.Forms.TextBox
    Friend WithEvents cbTasto1_IDMansione As System.Windows.Forms.ComboBox
    Friend WithEvents editTasto2_CodiceCausale As C1.Win.C1Input.C1TextBox
    Friend WithEvents TabContenitore As System.Windows.Forms.TabControl
    Friend WithEvents lblTasto2 As System.Windows.Forms.Label
    Friend WithEvents editTasto3_CodiceCausale As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblTasto3 As System.Windows.Forms.Label
    Friend WithEvents editTasto4_CodiceCausale As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblTasto4 As System.Windows.Forms.Label
    Friend WithEvents editTasto5_CodiceCausale As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblTasto5 As System.Windows.Forms.Label
    Friend WithEvents editTasto6_CodiceCausale As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblTasto6 As System.Windows.Forms.Label
    Friend WithEvents editTasto7_CodiceCausale As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblTasto7 As System.Windows.Forms.Label
    Friend WithEvents editTasto8_CodiceCausale As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblTasto8 As System.Windows.Forms.Label
    Friend WithEvents editTasto9_CodiceCausale As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblTasto9 As System.Windows.Forms.Label
    Friend WithEvents cbTasto2_IDMansione As System.Windows.Forms.ComboBox
    Friend WithEvents cbTasto3_IDMansione As System.Windows.Forms.ComboBox
    Friend WithEvents cbTasto4_IDMansione As System.Windows.Forms.ComboBox
    Friend WithEvents editDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents cbTasto5_IDMansione As System.Windows.Forms.ComboBox
    Friend WithEvents lblIDDipendente As System.Windows.Forms.Label
    Friend WithEvents cbTasto6_IDMansione As System.Windows.Forms.ComboBox
    Friend WithEvents cbTasto7_IDMansione As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' SetError with a message shows an icon and tooltip beside the given control; setting it again
    ''' with no text removes the icon.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents cbTasto8_IDMansione As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' MainMenu and MenuItem are the older menu classes, so menu clicks come through each
    ''' MenuItem's Click event.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents cbTasto9_IDMansione As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The insert, update and delete commands are used only if they are assigned to the adapter;
    ''' their parameters must match the dataset columns they are bound to.
    ''' </summary>
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuSchedaNuovo As System.Windows.Forms.MenuItem
    Friend WithEvents TabDettaglioTracciato As System.Windows.Forms.TabPage
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuSchedaModifica As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal clamped to Minimum and Maximum, so reading a position as an
    ''' Integer needs a conversion.
    ''' </summary>
    Friend WithEvents nudIDTerminale_Offset As System.Windows.Forms.NumericUpDown
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuSchedaRegistra As System.Windows.Forms.MenuItem
    Friend WithEvents nudIDTerminale_Inizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents mnuSchedaCancella As System.Windows.Forms.MenuItem
    Friend WithEvents nudCausale_Offset As System.Windows.Forms.NumericUpDown
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents nudCausale_Inizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaInizio As System.Windows.Forms.MenuItem
    Friend WithEvents nudMinuti_Offset As System.Windows.Forms.NumericUpDown
    Friend WithEvents mnuSchedaIndietro As System.Windows.Forms.MenuItem
    Friend WithEvents nudMinuti_Inizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents mnuSchedaAvanti As System.Windows.Forms.MenuItem
    Friend WithEvents nudOre_Offset As System.Windows.Forms.NumericUpDown
    Friend WithEvents mnuSchedaUltimo As System.Windows.Forms.MenuItem
    Friend WithEvents nudOre_Inizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents nudEntrataUscita_Offset As System.Windows.Forms.NumericUpDown
    Friend WithEvents mnuSchedaAnnulla As System.Windows.Forms.MenuItem
    Friend WithEvents nudEntrataUscita_Inizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents nudAnno_Offset As System.Windows.Forms.NumericUpDown
    Friend WithEvents mnuSchedaAnteprima As System.Windows.Forms.MenuItem
    Friend WithEvents nudAnno_Inizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents mnuSchedaStampa As System.Windows.Forms.MenuItem
    Friend WithEvents nudMese_Offset As System.Windows.Forms.NumericUpDown
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents nudMese_Inizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents mnuChiudi As System.Windows.Forms.MenuItem
    Friend WithEvents nudGiorno_Offset As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Toolbar buttons pick their pictures from this list by ImageIndex, so changing the list's
    ''' order changes which icon each button shows.
    ''' </summary>
    Friend WithEvents imgToolBar As System.Windows.Forms.ImageList
    Friend WithEvents nudGiorno_Inizio As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' ToolBar raises one ButtonClick event for all its buttons; a handler tells them apart by
    ''' comparing e.Button with the button fields declared here.
    ''' </summary>
    Friend WithEvents tbForm As System.Windows.Forms.ToolBar
    Friend WithEvents nudNumBadge_Offset As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbBtnNuovo As System.Windows.Forms.ToolBarButton
    Friend WithEvents nudNumBadge_Inizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbBtnModifica As System.Windows.Forms.ToolBarButton
    Friend WithEvents lblInizio As System.Windows.Forms.Label
    Friend WithEvents tbBtnRegistra As System.Windows.Forms.ToolBarButton
    Friend WithEvents editUscita_Codice As C1.Win.C1Input.C1TextBox
    Friend WithEvents tbBtnCancella As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' A separate length value, with no Offset partner, unlike the Inizio and Offset pairs above.
    ''' </summary>
    Friend WithEvents nudLunghezzaTracciato As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbBtnRicerca As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Column headers lvOrologio_ID, lvOrologio_Descrizione and lvOrologio_Attivo set the order in
    ''' which each item's subitems are shown.
    ''' </summary>
    Friend WithEvents lvOrologio As System.Windows.Forms.ListView
    Friend WithEvents tbSeparatore1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents lblCausale As System.Windows.Forms.Label
    Friend WithEvents lvOrologio_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents tbBtnInizio As System.Windows.Forms.ToolBarButton
    Friend WithEvents lvOrologio_Descrizione As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblNomeFileScarico As System.Windows.Forms.Label
    Friend WithEvents tbBtnIndietro As System.Windows.Forms.ToolBarButton
    Friend WithEvents lvOrologio_Attivo As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user picks a file; FileName is meaningful
    ''' only in that case.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents editbtnNomeFileScarico As Compona.Windows.Forms.TextBoxButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnAvanti As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnUltimo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSeparatore2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnAnnulla As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSeparatore3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnAnteprima As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnStampa As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSeparatore4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnChiudi As System.Windows.Forms.ToolBarButton
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
#End Region

    ''' <summary>
    ''' Container for designer-created components; Dispose below releases everything added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Any setup that touches controls must come after InitializeComponent, because until then
    ''' every control field above is Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, so managed components are released
        ' then and not from a finalizer.
        If disposing Then
            ' components stays Nothing when no component needed the container, so the check avoids
            ' a NullReferenceException.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs whatever the disposing flag is, so the base Form always releases its window handle
        ' and child controls.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
