' Declares the state of a Windows Forms dialog: the controls it displays, the OleDb objects it
' reads and writes data through, the values a caller passes in, and a few private working fields.
' The display is built from a tab control with two tab pages and seven group boxes holding paired
' labels and text boxes, along with numeric up-down spinners, a date picker and two buttons. Data
' access rests on one OleDbConnection, two OleDbDataAdapters, five OleDbCommand objects and two
' typed DataSets. Every control and data object is declared WithEvents, so any procedure with a
' Handles clause naming one of them is wired to its events automatically. The public fields hold
' their type defaults (zero, Nothing, False) until a caller assigns them.
Imports ADODB
Imports System.Windows.Forms

Partial Public Class FrmDipStrIndMensili
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents fields are re-wired when reassigned: storing a new instance detaches the Handles
    ''' procedures from the old object and attaches them to the new one, so replacing a control
    ''' keeps its handlers working.
    ''' </summary>
    Friend WithEvents editTotOreRecupero_PresoCNM As System.Windows.Forms.TextBox
    Friend WithEvents gbIndennita_Art44 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMeseAnnoCompetenze As System.Windows.Forms.Label
    Friend WithEvents TabStraordinario As System.Windows.Forms.TabPage
    Friend WithEvents TabIndennita As System.Windows.Forms.TabPage
    Friend WithEvents editArt44_Co3 As System.Windows.Forms.TextBox
    Friend WithEvents lblArt44_Co3 As System.Windows.Forms.Label
    Friend WithEvents lblArt44_Co4 As System.Windows.Forms.Label
    Friend WithEvents lblArt44_Co5 As System.Windows.Forms.Label
    Friend WithEvents lblArt44_Co6ab As System.Windows.Forms.Label
    Friend WithEvents lblArt44_Co6c As System.Windows.Forms.Label
    Friend WithEvents editStrFer_I As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A WithEvents OleDbConnection exposes its StateChange and InfoMessage events to Handles
    ''' clauses, in the same way the controls expose theirs.
    ''' </summary>
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents lblArt44_Co12b As System.Windows.Forms.Label
    Friend WithEvents editStrFoN_I As System.Windows.Forms.TextBox
    Friend WithEvents lblMeseAnno As System.Windows.Forms.Label
    Friend WithEvents lblArt44_Co12a As System.Windows.Forms.Label
    Friend WithEvents editStrFeN_I As System.Windows.Forms.TextBox
    Friend WithEvents lblTotOreRecupero_PreseCNM As System.Windows.Forms.Label
    Friend WithEvents lblTurnetti As System.Windows.Forms.Label
    Friend WithEvents editTurnetti As System.Windows.Forms.TextBox
    Friend WithEvents gbIndennita_Altre As System.Windows.Forms.GroupBox
    Friend WithEvents editTotGiorniDovuti As System.Windows.Forms.TextBox
    Friend WithEvents lblTotOreAutocertificate As System.Windows.Forms.Label
    Friend WithEvents lblArt44_Co11 As System.Windows.Forms.Label
    Friend WithEvents editStrFeN_G As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents lblArt44_Co8 As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents editStrFoN_G As System.Windows.Forms.TextBox
    ''' <summary>
    ''' An OleDbDataAdapter's Fill and Update run through its SelectCommand, InsertCommand,
    ''' UpdateCommand and DeleteCommand properties, each of which can be given an OleDbCommand like
    ''' the ones declared in this class.
    ''' </summary>
    Friend WithEvents daD_Straordinario As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents lblTotOreLavorate As System.Windows.Forms.Label
    Friend WithEvents lblTotGiorniLavorati As System.Windows.Forms.Label
    Friend WithEvents lblTotOreDovute As System.Windows.Forms.Label
    Friend WithEvents lblTotGiorniDovuti As System.Windows.Forms.Label
    Friend WithEvents lblStrIstDip As System.Windows.Forms.Label
    Friend WithEvents lblTotOreDaDare_Maturato As System.Windows.Forms.Label
    Friend WithEvents lblArt44_Co7 As System.Windows.Forms.Label
    Friend WithEvents lblStrGuardia As System.Windows.Forms.Label
    ''' <summary>
    ''' The field and its typed DataSet class share the name dsD_Straordinario, and member lookup
    ''' comes first, so an unqualified use of that name in an expression inside this class means the
    ''' field, not the type.
    ''' </summary>
    Friend WithEvents dsD_Straordinario As dsD_Straordinario
    Friend WithEvents lblStrReperibilita As System.Windows.Forms.Label
    Friend WithEvents lblStrFer As System.Windows.Forms.Label
    Friend WithEvents lblStrFoN As System.Windows.Forms.Label
    Friend WithEvents lblStrFeN As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnContatori As System.Windows.Forms.Button
    Friend WithEvents editTotOreServizio As System.Windows.Forms.TextBox
    Friend WithEvents editTotOreDovute As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabContenitore As System.Windows.Forms.TabControl
    Friend WithEvents editTotOreDaDare_MaturatoMese As System.Windows.Forms.TextBox
    Friend WithEvents lblTotOreDaDare_MaturatoMese As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lblBonusMalusMinutiOD As System.Windows.Forms.Label
    Friend WithEvents editBonusMalusMinutiOD As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A single ToolTip component can supply hint text for any number of controls through
    ''' SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents editStrFer_G As System.Windows.Forms.TextBox
    Friend WithEvents lblBonusMalusMinutiOL As System.Windows.Forms.Label
    Friend WithEvents editBonusMalusMinutiOL As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents editTotOreStraordinario_PresoCNA As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents lblEsistonoRMP As System.Windows.Forms.Label
    Friend WithEvents editCCoT5_RMP As System.Windows.Forms.TextBox
    Friend WithEvents daD_StraordinarioRMP As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsD_StraordinarioRMP As dsD_StraordinarioRMP
    Friend WithEvents btnRegistra As System.Windows.Forms.Button
    Friend WithEvents lblMotivazione As System.Windows.Forms.Label
    Friend WithEvents editMotivazione As System.Windows.Forms.TextBox
    Friend WithEvents lblDataRettifica As System.Windows.Forms.Label
    ''' <summary>
    ''' DateTimePicker.Value must lie between MinDate and MaxDate; assigning a date outside that
    ''' range throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents dtpDataRettifica As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal bounded by Minimum and Maximum; setting it outside those
    ''' limits in code throws ArgumentOutOfRangeException, while typed input is clamped when
    ''' validated.
    ''' </summary>
    Friend WithEvents nudStrFer_IP As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents nudStrFeN_IP As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStrFoN_IP As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStrFoN_GP As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblNotti As System.Windows.Forms.Label
    Friend WithEvents editStrFeN_R As System.Windows.Forms.TextBox
    Friend WithEvents lblTotOreRecupero_Maturato As System.Windows.Forms.Label
    Friend WithEvents lblTotOreRecupero_Prese As System.Windows.Forms.Label
    Friend WithEvents editTotOreRecupero_Preso As System.Windows.Forms.TextBox
    Friend WithEvents editTotOreDaDare_Maturato As System.Windows.Forms.TextBox
    Friend WithEvents lblReperibilita As System.Windows.Forms.Label
    Friend WithEvents editReperibilita As System.Windows.Forms.TextBox
    Friend WithEvents editStrFoN_R As System.Windows.Forms.TextBox
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents editNotti As System.Windows.Forms.TextBox
    Friend WithEvents editStrFer_R As System.Windows.Forms.TextBox
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents editTotGiorniLavorati As System.Windows.Forms.TextBox
    Friend WithEvents editTotOreLavorate As System.Windows.Forms.TextBox
    Friend WithEvents editTotOreRecupero_Maturato As System.Windows.Forms.TextBox
    Friend WithEvents editArt44_Co6c As System.Windows.Forms.TextBox
    Friend WithEvents gbIndennita_SalarioAccessorio As System.Windows.Forms.GroupBox
    Friend WithEvents editArt44_Co8 As System.Windows.Forms.TextBox
    Friend WithEvents editArt44_Co11 As System.Windows.Forms.TextBox
    Friend WithEvents editArt44_Co12a As System.Windows.Forms.TextBox
    Friend WithEvents editArt44_Co12b As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents editArt44_Co4 As System.Windows.Forms.TextBox
    Friend WithEvents editArt44_Co5 As System.Windows.Forms.TextBox
    Friend WithEvents editArt44_Co6ab As System.Windows.Forms.TextBox
    Friend WithEvents editArt44_Co7 As System.Windows.Forms.TextBox
#End Region

#Region " Variabili in ingresso alla form "
    ''' <summary>
    ''' Until assigned, this ID reads as 0 and the flag below reads as False, so code that reads
    ''' them gets those defaults when the caller sets nothing.
    ''' </summary>
    Public iIDDipendente As Integer
    Public iAnno As Integer
    ''' <summary>
    ''' A Byte holds 0 to 255, so every month number fits; under VB's default overflow checking,
    ''' assigning an Integer such as 256 throws OverflowException rather than wrapping to 0.
    ''' </summary>
    Public iMese As Byte
    ''' <summary>
    ''' The String starts as Nothing, not an empty string, so calling a method on it before it is
    ''' assigned throws NullReferenceException.
    ''' </summary>
    Public sDatiDipendente As String
    Public bCalcolaCompetenzeMensili As Boolean
#End Region

#Region " Variabili private "
    ''' <summary>
    ''' This holds Nothing until a FrmStato instance is stored in it, so member access before then
    ''' throws NullReferenceException.
    ''' </summary>
    Private oFrmStato As FrmStato
    ''' <summary>
    ''' These private Integer fields start at 0 until code in the class sets them.
    ''' </summary>
    Private iIDEnte As Integer
    Private iFattoreDiCorrezione As Integer
#End Region

    ''' <summary>
    ''' Disposing an IContainer disposes every component that was added to it, so anything
    ''' registered here is released along with it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
End Class
