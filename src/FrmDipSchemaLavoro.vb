' Declares the fields of a Windows Forms form: public values that a caller sets on the instance,
' private OleDb connection and command objects, a reference to a status form, and the form's
' controls, menus and toolbar. Every control field is declared WithEvents, so methods of this
' class can bind to its events with Handles clauses. The private grid field and the component
' container are the only object fields here without WithEvents.
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Math

Partial Public Class FrmDipSchemaLavoro
    Inherits System.Windows.Forms.Form

#Region "Dichiarazione delle Variabili"
    ''' <summary>
    ''' In VB.NET the As clause applies to every name in the list, so both variables are Integer and
    ''' start at 0 until a caller assigns them.
    ''' </summary>
    Public iIDDipendente, iID As Integer
    ''' <summary>
    ''' Public String fields start as Nothing, so code reading them before a caller sets them must
    ''' allow for a null reference.
    ''' </summary>
    Public sDatiDipendente As String
    Public sModalitaForm As String
    ''' <summary>
    ''' At class level, Dim declares a Private field, so this connection and the command on the next
    ''' line are reachable only inside the form.
    ''' </summary>
    Dim dcConnection As OleDbConnection
    Dim dcmdCommand As OleDbCommand
    ''' <summary>
    ''' Private and not WithEvents, so the form cannot handle this object's events through Handles
    ''' clauses. It stays Nothing until some code of the class assigns it.
    ''' </summary>
    Private oFrmStato As FrmStato
    ''' <summary>
    ''' Private form state, kept apart from the public sModalitaForm.
    ''' </summary>
    Dim sModalitaTabOrarioLavoro As String
    Dim iPosizione As Integer

#End Region

    ''' <summary>
    ''' An OleDbConnection opens only on an explicit Open call. This one and dcDBOverTime are
    ''' separate instances, so a command runs against whichever connection its Connection property
    ''' names.
    ''' </summary>
    Friend WithEvents dcDBOverTimeLog As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' These four commands cover delete, update, insert and select on the same OleDb provider. Each
    ''' one runs through the connection assigned to it.
    ''' </summary>
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' A ToolTip shows text set per control through SetToolTip. One component serves every control
    ''' on the form.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkF1_ApplicaVen As System.Windows.Forms.CheckBox
    Friend WithEvents chkF1_ApplicaSab As System.Windows.Forms.CheckBox
    Friend WithEvents lblMartedi As System.Windows.Forms.Label
    Friend WithEvents lblMercoledi As System.Windows.Forms.Label
    Friend WithEvents lblGiovedi As System.Windows.Forms.Label
    Friend WithEvents lblVenerdi As System.Windows.Forms.Label
    ''' <summary>
    ''' One of the form's two TabControl fields, the other being TabContenitore1. Each hosts its own
    ''' set of TabPage objects.
    ''' </summary>
    Friend WithEvents TabContenitore As System.Windows.Forms.TabControl
    Friend WithEvents lblSabato As System.Windows.Forms.Label
    Friend WithEvents editID As System.Windows.Forms.TextBox
    Friend WithEvents lblLunedi As System.Windows.Forms.Label
    Friend WithEvents editDatiDipendente As System.Windows.Forms.TextBox
    Friend WithEvents lblTotale As System.Windows.Forms.Label
    Friend WithEvents lblApplicaTurno As System.Windows.Forms.Label
    Friend WithEvents lblEntrata As System.Windows.Forms.Label
    Friend WithEvents lblUscita As System.Windows.Forms.Label
    Friend WithEvents lblDovuto As System.Windows.Forms.Label
    Friend WithEvents lblOrarioFascia1 As System.Windows.Forms.Label
    Friend WithEvents lblPP4Timb As System.Windows.Forms.Label
    Friend WithEvents lblPP2Timb As System.Windows.Forms.Label
    Friend WithEvents TabOrarioServizio As System.Windows.Forms.TabPage
    Friend WithEvents lblOrarioValidita As System.Windows.Forms.Label
    Friend WithEvents btnTabOrarioCompAuto As System.Windows.Forms.Button
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolBar raises ButtonClick with the clicked ToolBarButton in its event arguments. These
    ''' button fields can therefore be compared against that argument to find which command was
    ''' chosen.
    ''' </summary>
    Friend WithEvents tbBtnChiudi As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Separator-style ToolBarButtons only divide groups of buttons visually and take no part in
    ''' command handling.
    ''' </summary>
    Friend WithEvents tbSeparatore4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnStampa As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnAnteprima As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSeparatore3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnAnnulla As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSeparatore2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnUltimo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnAvanti As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnIndietro As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnInizio As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSeparatore1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnRicerca As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnCancella As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnRegistra As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnModifica As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbBtnNuovo As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Images for its buttons come from an ImageList assigned to ToolBar.ImageList and are chosen
    ''' by each button's ImageIndex.
    ''' </summary>
    Friend WithEvents tbForm As System.Windows.Forms.ToolBar
    Friend WithEvents imgToolBar As System.Windows.Forms.ImageList
    ''' <summary>
    ''' MenuItem objects raise Click on their own. These items sit under MainMenu1 when it is
    ''' attached to the form's Menu property.
    ''' </summary>
    Friend WithEvents mnuChiudi As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaStampa As System.Windows.Forms.MenuItem
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents mnuSchedaAnteprima As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaAnnulla As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaUltimo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaAvanti As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaIndietro As System.Windows.Forms.MenuItem
    Friend WithEvents lblStrMaxGiornaliero As System.Windows.Forms.Label
    Friend WithEvents lblStrMinGiornaliero As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept within Minimum and Maximum. Code reading it as an
    ''' integer needs an explicit conversion.
    ''' </summary>
    Friend WithEvents nudStrOffSetRecupero_R As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStrOffSetRecupero_G As System.Windows.Forms.NumericUpDown
    Friend WithEvents mnuSchedaInizio As System.Windows.Forms.MenuItem
    Friend WithEvents nudStrOffSetRecupero_I As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStrMaxRecuperabile_R As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStrMaxMensile_R As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStrMaxRecuperabile_G As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStrMaxMensile_G As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStrMaxRecuperabile_I As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStrMaxMensile_I As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' CheckBox.Checked is a Boolean. It becomes a three-state value only through CheckState when
    ''' ThreeState is set.
    ''' </summary>
    Friend WithEvents chkStrInRecCompNegM As System.Windows.Forms.CheckBox
    Friend WithEvents chkStrInRecAutoM As System.Windows.Forms.CheckBox
    Friend WithEvents TabContenitore1 As System.Windows.Forms.TabControl
    Friend WithEvents lblReperibilita As System.Windows.Forms.Label
    Friend WithEvents lblGuardia As System.Windows.Forms.Label
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents lblIstDip As System.Windows.Forms.Label
    Friend WithEvents lblMaxRec As System.Windows.Forms.Label
    Friend WithEvents lblAutorizzato As System.Windows.Forms.Label
    Friend WithEvents lblREMP_ApplicaGiorno As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkREMP_ApplicaMer As System.Windows.Forms.CheckBox
    Friend WithEvents chkREMP_ApplicaGio As System.Windows.Forms.CheckBox
    Friend WithEvents chkREMP_ApplicaVen As System.Windows.Forms.CheckBox
    Friend WithEvents chkREMP_ApplicaSab As System.Windows.Forms.CheckBox
    Friend WithEvents chkREMP_ApplicaMar As System.Windows.Forms.CheckBox
    Friend WithEvents chkREMP_ApplicaLun As System.Windows.Forms.CheckBox
    Friend WithEvents chkStrInRecCompNegG As System.Windows.Forms.CheckBox
    Friend WithEvents mnuSchedaCancella As System.Windows.Forms.MenuItem
    Friend WithEvents lblPartTime As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox's SelectedIndex is -1 when nothing is selected, so indexing into its items needs
    ''' that case checked.
    ''' </summary>
    Friend WithEvents cbPartTime As System.Windows.Forms.ComboBox
    Friend WithEvents cbContratto As System.Windows.Forms.ComboBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents cbConteggio As System.Windows.Forms.ComboBox
    Friend WithEvents lblConteggio As System.Windows.Forms.Label
    Friend WithEvents mnuSchedaRegistra As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedaModifica As System.Windows.Forms.MenuItem
    Friend WithEvents lblIDDipendente As System.Windows.Forms.Label
    Friend WithEvents editIDDipendente As System.Windows.Forms.TextBox
    ''' <summary>
    ''' An ErrorProvider shows an icon beside the control passed to SetError. One instance can mark
    ''' several controls at once.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' A MainMenu shows only after it is assigned to the form's Menu property.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuSchedaNuovo As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' The ComponentOne TrueDBGrid is declared Private and without WithEvents. Its events can be
    ''' handled only through AddHandler, not through Handles clauses.
    ''' </summary>
    Private dgrLT As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    ''' <summary>
    ''' Components added to this container are disposed together with it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
End Class
