' Declares the fields of a Windows Forms form and nothing else: four public values that a caller
' assigns before the form uses them, a private OleDb connection and command for running queries, a
' FrmStato reference, a position counter, and the controls the form displays. The controls form
' rows that share a name stem. Each row pairs a caption label with TextBox fields ending _Presi or
' _Residuo, NumericUpDown or C1TextBox inputs ending _Sto or _Ist, and often a label prefixed
' lblLimitazioni_. Separate heading labels title the columns, and a TabControl with two pages
' holds the layout. Because the public values are plain fields with no checks, they keep their
' defaults (0 or Nothing) until the caller sets them.
Partial Public Class FrmDipContatori
    Inherits System.Windows.Forms.Form

#Region " Variabili coming from..."

    'Devono essere definite PUBLIC perchè le richiama dal form di provenienza
    Public iIDDipendente As Integer
    ''' <summary>
    ''' As an Integer this can never be Nothing, so an unassigned value reads as 0 and can't be told
    ''' apart from an assigned 0.
    ''' </summary>
    Public iID As Integer
    ''' <summary>
    ''' A String field starts as Nothing, not as an empty string, so reading it before the caller
    ''' assigns it yields Nothing.
    ''' </summary>
    Public sDatiDipendente As String
    ''' <summary>
    ''' No property guards this field, so any string is accepted, Nothing included, and any checking
    ''' of its value has to happen where it is read.
    ''' </summary>
    Public sModalitaForm As String

#End Region

#Region " Variabili private "

    Private dcConnection As OleDb.OleDbConnection            'variabile di connessione al database
    Private dcmdCommand As OleDb.OleDbCommand                'variabile per scattare le query
    ''' <summary>
    ''' Holds Nothing until an instance is assigned, so any member access before that raises
    ''' NullReferenceException.
    ''' </summary>
    Private oFrmStato As FrmStato
    ''' <summary>
    ''' Starts at 0 like every Integer field.
    ''' </summary>
    Private iPosizione As Integer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend WithEvents lets handlers declared with a Handles clause follow whatever control is
    ''' stored here. Assigning a different control detaches them from the old one and attaches them
    ''' to the new one.
    ''' </summary>
    Friend WithEvents editCOAC_Residuo As System.Windows.Forms.TextBox
    Friend WithEvents lblCOAC As System.Windows.Forms.Label
    Friend WithEvents editCOAC_Presi As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Setting Value on a NumericUpDown outside its Minimum to Maximum range throws
    ''' ArgumentOutOfRangeException, and Value is a Decimal, so code copying it into an Integer
    ''' needs a conversion.
    ''' </summary>
    Friend WithEvents nudCOAC_Sto As System.Windows.Forms.NumericUpDown
    Friend WithEvents editCOAP_Residuo As System.Windows.Forms.TextBox
    Friend WithEvents lblCOAP As System.Windows.Forms.Label
    Friend WithEvents editCOAP_Presi As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Column headings for the rows above. Each heading label is a separate control, so moving a
    ''' column means moving its heading too.
    ''' </summary>
    Friend WithEvents lblInstestazione_FerieIst As System.Windows.Forms.Label
    Friend WithEvents lblInstestazione_FeriePresi As System.Windows.Forms.Label
    Friend WithEvents lblInstestazione_FerieResiduo As System.Windows.Forms.Label
    ''' <summary>
    ''' A second OleDbConnection beside the private dcConnection. Being Friend, it can be reached
    ''' from anywhere in the assembly, whereas dcConnection is visible only inside this class.
    ''' </summary>
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents nudCOAP_Sto As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblInstestazione_FerieSto As System.Windows.Forms.Label
    Friend WithEvents lblLimitazioni_PR_NascPerso As System.Windows.Forms.Label
    Friend WithEvents lblIntestazione_GeneraleLimitazioni As System.Windows.Forms.Label
    Friend WithEvents editPR_MalBambino48_Residuo As System.Windows.Forms.TextBox
    Friend WithEvents lblPR_MalBambino48 As System.Windows.Forms.Label
    Friend WithEvents editPR_MalBambino48_Presi As System.Windows.Forms.TextBox
    Friend WithEvents nudPR_MalBambino48_Ist As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPR_MalBambino48_Sto As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblLimitazioni_PR_MalBambino48 As System.Windows.Forms.Label
    Friend WithEvents lblPR_MalBambino03 As System.Windows.Forms.Label
    ''' <summary>
    ''' The PR_MalBambino03 row has only a caption, a _Presi box and a _Sto input, with no _Ist,
    ''' _Residuo or limitations label.
    ''' </summary>
    Friend WithEvents editPR_MalBambino03_Presi As System.Windows.Forms.TextBox
    Friend WithEvents nudPR_MalBambino03_Sto As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPR_InfermitaConiuge As System.Windows.Forms.Label
    Friend WithEvents lblLimitazioni_lPR_InfermitaConiuge As System.Windows.Forms.Label
    Friend WithEvents lblPR_NascPerso As System.Windows.Forms.Label
    Friend WithEvents editPR_NascPerso_Presi As System.Windows.Forms.TextBox
    Friend WithEvents nudPR_NascPerso_Ist As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPR_NascPerso_Sto As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' The PR_Lutto row has a _Presi box, a _Sto input and a limitations label, but no _Ist or
    ''' _Residuo field.
    ''' </summary>
    Friend WithEvents lblPR_Lutto As System.Windows.Forms.Label
    Friend WithEvents editPR_Lutto_Presi As System.Windows.Forms.TextBox
    Friend WithEvents nudPR_Lutto_Sto As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblLimitazioni_PR_Lutto As System.Windows.Forms.Label
    Friend WithEvents lblPR_Matrimonio As System.Windows.Forms.Label
    Friend WithEvents editPR_Matrimonio_Presi As System.Windows.Forms.TextBox
    Friend WithEvents nudPR_Matrimonio_Sto As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblLimitazioni_PR_Matrimonio As System.Windows.Forms.Label
    Friend WithEvents lblLimitazioni_PR_ConcEsame As System.Windows.Forms.Label
    Friend WithEvents nudPR_ConcEsame_Sto As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPR_ConcEsame As System.Windows.Forms.Label
    Friend WithEvents editPR_ConcEsame_Presi As System.Windows.Forms.TextBox
    Friend WithEvents nudPR_ConcEsame_Ist As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblIntestazione_GeneraleSto As System.Windows.Forms.Label
    Friend WithEvents lblIntestazione_GeneralePresi As System.Windows.Forms.Label
    ''' <summary>
    ''' The only Button among these fields. Its Click event can be handled through a Handles clause
    ''' because the field is WithEvents.
    ''' </summary>
    Friend WithEvents btnVerifica_Malattia As System.Windows.Forms.Button
    Friend WithEvents lblInfortunio As System.Windows.Forms.Label
    Friend WithEvents editInfortunio_Presi As System.Windows.Forms.TextBox
    Friend WithEvents nudInfortunio_Sto As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMalattia As System.Windows.Forms.Label
    Friend WithEvents editMalattia_Presi As System.Windows.Forms.TextBox
    Friend WithEvents nudMalattia_Sto As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblCP As System.Windows.Forms.Label
    Friend WithEvents editCP_Presi As System.Windows.Forms.TextBox
    Friend WithEvents nudCP_Sto As System.Windows.Forms.NumericUpDown
    Friend WithEvents editCM_Presi As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Only the selected TabPage of a TabControl is visible, so controls on the other page exist
    ''' but are hidden until that page is chosen.
    ''' </summary>
    Friend WithEvents TabContenitore As System.Windows.Forms.TabControl
    Friend WithEvents TabGenerale As System.Windows.Forms.TabPage
    Friend WithEvents nudCM_Sto As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblCM As System.Windows.Forms.Label
    ''' <summary>
    ''' Each OleDbCommand runs against its own Connection property. OleDb binds "?" parameters by
    ''' position, not by name, so parameters must be added in the order their placeholders appear.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents TabFerie As System.Windows.Forms.TabPage
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' These _Sto and _Ist inputs are C1TextBox controls from the C1.Win.C1Input library rather
    ''' than NumericUpDown. The rows built this way are PR_H150, PR_NascPersoHH, PR_AggProf,
    ''' PR_InfermitaConiugeHH and PR_L104S.
    ''' </summary>
    Friend WithEvents editPR_H150_Sto As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblLimitazioni_PBrevi As System.Windows.Forms.Label
    Friend WithEvents editPBrevi_Presi As System.Windows.Forms.TextBox
    Friend WithEvents lblPBrevi As System.Windows.Forms.Label
    Friend WithEvents editPBrevi_Residuo As System.Windows.Forms.TextBox
    Friend WithEvents editPR_Vari_Presi As System.Windows.Forms.TextBox
    Friend WithEvents lblPR_Vari As System.Windows.Forms.Label
    Friend WithEvents editPR_Sindacale_Presi As System.Windows.Forms.TextBox
    Friend WithEvents lblPR_Sindacale As System.Windows.Forms.Label
    Friend WithEvents lblLimitazioni_PR_L104 As System.Windows.Forms.Label
    Friend WithEvents editPR_L104_Presi As System.Windows.Forms.TextBox
    Friend WithEvents lblPR_L104 As System.Windows.Forms.Label
    ''' <summary>
    ''' Rows with a _Residuo box here include PBrevi, PR_L104, PR_H150 and PR_CorsoAgg, while rows
    ''' such as PR_Vari and PR_Sindacale have only a _Presi box and a caption.
    ''' </summary>
    Friend WithEvents editPR_L104_Residuo As System.Windows.Forms.TextBox
    Friend WithEvents lblLimitazioni_PR_H150 As System.Windows.Forms.Label
    Friend WithEvents editPR_H150_Presi As System.Windows.Forms.TextBox
    Friend WithEvents lblPR_H150 As System.Windows.Forms.Label
    Friend WithEvents editPR_H150_Residuo As System.Windows.Forms.TextBox
    Friend WithEvents editPR_H150_Ist As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblLimitazioni_PR_CorsoAgg As System.Windows.Forms.Label
    Friend WithEvents nudPR_CorsoAgg_Sto As System.Windows.Forms.NumericUpDown
    Friend WithEvents editPR_CorsoAgg_Presi As System.Windows.Forms.TextBox
    Friend WithEvents editPR_CorsoAgg_Residuo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' One ToolTip component serves every control. Text is attached per control with SetToolTip, so
    ''' a control shows nothing until that call is made for it.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents editPR_NascPersoHH_Sto As C1.Win.C1Input.C1TextBox
    Friend WithEvents editPR_NascPersoHH_Ist As C1.Win.C1Input.C1TextBox
    Friend WithEvents editPR_AggProf_Sto As C1.Win.C1Input.C1TextBox
    Friend WithEvents editPR_NascPersoHH_Presi As System.Windows.Forms.TextBox
    Friend WithEvents lblPR_NascPersoHH As System.Windows.Forms.Label
    Friend WithEvents editPR_NascPersoHH_Residuo As System.Windows.Forms.TextBox
    Friend WithEvents editPR_AggProf_Presi As System.Windows.Forms.TextBox
    Friend WithEvents lblPR_AggProf As System.Windows.Forms.Label
    Friend WithEvents editPR_AggProf_Residuo As System.Windows.Forms.TextBox
    Friend WithEvents editPR_AggProf_Ist As C1.Win.C1Input.C1TextBox
    Friend WithEvents nudPR_CorsoAgg_Ist As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPR_CorsoAgg As System.Windows.Forms.Label
    ''' <summary>
    ''' The PermssiGG and PermssiHH groups each have five heading labels: Ist, Presi, Residuo, Sto
    ''' and Limitazioni.
    ''' </summary>
    Friend WithEvents lblInstestazione_PermssiGGLimitazioni As System.Windows.Forms.Label
    Friend WithEvents lblInstestazione_PermssiGGSto As System.Windows.Forms.Label
    Friend WithEvents lblInstestazione_PermssiGGResiduo As System.Windows.Forms.Label
    Friend WithEvents lblInstestazione_PermssiGGPresi As System.Windows.Forms.Label
    Friend WithEvents lblInstestazione_PermssiGGIst As System.Windows.Forms.Label
    Friend WithEvents lblInstestazione_PermssiHHLimitazioni As System.Windows.Forms.Label
    Friend WithEvents lblInstestazione_PermssiHHSto As System.Windows.Forms.Label
    Friend WithEvents lblInstestazione_PermssiHHResiduo As System.Windows.Forms.Label
    Friend WithEvents lblInstestazione_PermssiHHPresi As System.Windows.Forms.Label
    Friend WithEvents lblInstestazione_PermssiHHIst As System.Windows.Forms.Label
    ''' <summary>
    ''' The Global prefix resolves the typed DataSet from the root namespace, so a nested namespace
    ''' or type with the same name can't shadow it.
    ''' </summary>
    Friend WithEvents dsR_Contatori As Global.OverTime.NET.dsR_Contatori
    Friend WithEvents lblLimitazioni_NascPersoHH As System.Windows.Forms.Label
    Friend WithEvents lblLimitazioni_AggProf As System.Windows.Forms.Label
    ''' <summary>
    ''' The PR_InfermitaConiugeHH row mixes C1TextBox inputs for _Ist and _Sto with plain TextBox
    ''' fields for _Presi and _Residuo, like the other C1TextBox rows.
    ''' </summary>
    Friend WithEvents editPR_InfermitaConiugeHH_Ist As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblLimitazioni_PR_InfermitaConiugeHH As System.Windows.Forms.Label
    Friend WithEvents lblPR_InfermitaConiugeHH As System.Windows.Forms.Label
    Friend WithEvents editPR_L104S_Sto As C1.Win.C1Input.C1TextBox
    Friend WithEvents editPR_L104S_Ist As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblLimitazioni_L104S As System.Windows.Forms.Label
    Friend WithEvents editPR_L104S_Presi As System.Windows.Forms.TextBox
    Friend WithEvents lblPR_L104S As System.Windows.Forms.Label
    Friend WithEvents editPR_L104S_Residuo As System.Windows.Forms.TextBox
    Friend WithEvents editPR_InfermitaConiugeHH_Sto As C1.Win.C1Input.C1TextBox
    Friend WithEvents editPR_InfermitaConiugeHH_Presi As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Last control of the PR_InfermitaConiugeHH row. Its declaration is split from the row's other
    ''' fields, so the stem, not the declaration order, ties a row together.
    ''' </summary>
    Friend WithEvents editPR_InfermitaConiugeHH_Residuo As System.Windows.Forms.TextBox

#End Region

End Class
