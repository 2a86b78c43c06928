' Shows the SMS text of one communication: ID 0 means a new message that can be edited and sent,
' while any other ID shows an existing message read-only. On load it opens the shared connection,
' which must not already be open. It then looks up the delivery mode, date and mobile number, and
' for SMS delivery fills an information label. Finally always closes the connection. The caller
' sets the public fields before showing the form.
Option Strict Off
Imports System.Data.OleDb
Public Class FrmDipComunicazioneDettaglio_SMS

    Inherits System.Windows.Forms.Form

    Public oSQLConnection As OleDb.OleDbConnection
    Public iIDComunicazione As Integer
    Public aIDDipendente As ArrayList
    Public iIDTipoComunicazione As Integer
    Public sSMS_Testo As String
    Public bAutoGenerata As Boolean
    Private oFrmStato As FrmStato

#Region " Codice generato da Progettazione Windows Form "


    Private Sub FrmDipComunicazioneDettaglio_SMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dDatConsegna As Date
        Dim iModConsegna As Integer
        Dim sRadioMobile As String

        editSMS_Testo.ReadOnly = Not (iIDComunicazione = 0)
        editSMS_Testo.Text = sSMS_Testo
        ' Remaining-character counter against 160, e.g. a 20-character text gives "caratteri
        ' disponibili 140 / 160"; longer texts give a negative count.
        gbSMS.Text = "Testo SMS (caratteri disponibili " & (160 - editSMS_Testo.Text.Length).ToString & " / 160)"

        btnInviaComunicazione.Enabled = (iIDComunicazione = 0)

        'Eventuale label informativa sulle modalità di consegna
        oSQLConnection.Open()
        Try
            iModConsegna = DetIDComunicazioneToModalitaConsegna(oSQLConnection, iIDComunicazione)
            dDatConsegna = DetIDComunicazioneToDataConsegna(oSQLConnection, iIDComunicazione)
            sRadioMobile = DetIDComunicazioneToCellulare(oSQLConnection, iIDComunicazione)
            ' Only modes 0 and 4 change the label; modes 1 to 3 and unknown values leave it as it
            ' was.
            Select Case iModConsegna
                Case 0  'E-mail
                    lblModalitaConsegna_Dettaglio.Text = ""
                Case 1  'Fax
                Case 2  'Messageboard
                Case 3  'Voicemail
                Case 4  'SMS
                    lblModalitaConsegna_Dettaglio.Text = "Comunicazione inviata con SMS il " & dDatConsegna.ToString & " al radiomobile " & sRadioMobile
            End Select
        Catch eSQL_DettaglioMesaggio As Exception
            ' Lookup errors are only reported, so the form still opens.
            MessageBox.Show(eSQL_DettaglioMesaggio.Message)
        Finally
            oSQLConnection.Close()
        End Try

    End Sub

#End Region

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub


    Private Sub editSMS_Testo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editSMS_Testo.TextChanged
        gbSMS.Text = "Testo SMS (caratteri disponibili " & (160 - editSMS_Testo.Text.Length).ToString & " / 160)"
    End Sub

    Private Sub btnInviaComunicazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInviaComunicazione.Click
        Dim sMessaggio As String = ""
        MessageBox.Show("Credito SMS esaurito.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Stop)
    End Sub
End Class
