Imports System.Data.OleDb

''' <summary>
''' Shows one staff notice. With iIDComunicazione = 0 the notice is new: subject and body can be
''' edited, and it can be sent or recorded as handed over. Any other value makes the window
''' read-only, and only a plain copy can be printed.
''' </summary>
Public Class FrmDipComunicazioneDettaglio

	Public Sub New()
		MyBase.New()

		'Chiamata richiesta da Progettazione Windows Form.
		InitializeComponent()
	End Sub

    ''' <summary>
    ''' The caller must set these before showing the form. Load uses the connection, the ID and the
    ''' two texts, and the buttons also use the ID list and iIDTipoComunicazione.
    ''' </summary>
    Public oSQLConnection As System.Data.OleDb.OleDbConnection
    Public iIDComunicazione As Integer
    Public aIDDipendente As ArrayList       'Elenco ID dei dipendenti a cui spedire le communicazioni
    Public iIDTipoComunicazione As Integer
    Public sEMail_Subject As String
    Public sEMail_Body As String
    Public bAutoGenerata As Boolean   'Se la comunicazione viene generata automaticamente, non bisogna tener cont all'interno dell'archivio
    ''' <summary>
    ''' Created for each send click and closed and disposed in that click's Finally.
    ''' </summary>
    Private oFrmStato As FrmStato

    Private Sub FrmDipComunicazioneDettaglio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Se iIDComunicazione di partenza è maggiore di 0 la comunicazione esiste e non è modificabile
        editEMail_Subject.ReadOnly = (iIDComunicazione <> 0)
        editEMail_Body.ReadOnly = (iIDComunicazione <> 0)
        editEMail_Subject.Text = sEMail_Subject
        editEMail_Body.Text = sEMail_Body
        'Se iIDComunicazione di partenza è maggiore di 0 la comunicazione esiste e non è modificabile
        btnInviaComunicazione.Enabled = (iIDComunicazione = 0)
        'Se iIDComunicazione di partenza è maggiore di 0 la comunicazione esiste e non è modificabile
        btnStampaConsegna_Si.Enabled = (iIDComunicazione = 0)
        Dim iModalita As Integer
        Dim dDataConsegna As DateTime

        ' Opened without checking its state, unlike the button handlers. The Finally always closes
        ' it.
        oSQLConnection.Open()

        Try
            'Determina se la consegna è a mano o se richiede spedizione tramite e-mail
            iModalita = DetIDComunicazioneToModalitaConsegna(oSQLConnection, iIDComunicazione)
            dDataConsegna = DetIDComunicazioneToDataConsegna(oSQLConnection, iIDComunicazione)
            ' There is no Case Else, so any other value keeps the label and group texts set in the
            ' designer.
            Select Case iModalita
                Case Comunicazione_ModalitaConsegna.NonDefinita
                    lblModalitaConsegna_Dettaglio.Text = ""
                    gbEMail.Text = ""
                Case Comunicazione_ModalitaConsegna.Stampa
                    lblModalitaConsegna_Dettaglio.Text = "Comunicazione stampata e consegnata il " & dDataConsegna.ToString
                    gbEMail.Text = "Dettaglio stampa"
                Case Comunicazione_ModalitaConsegna.EMail
                    lblModalitaConsegna_Dettaglio.Text = "Comunicazione invita con e-mail il " & dDataConsegna.ToString
                    gbEMail.Text = "Dettaglio E-Mail"
            End Select
        Catch ex As Exception
            ' Errors are shown and not raised again, so the window still opens.
            MessageBox.Show(ex.Message)
        Finally
            oSQLConnection.Close()
        End Try

    End Sub

    Private Sub btnInviaComunicazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInviaComunicazione.Click
        Dim iCnt As Integer
        Dim iInitialStatus As Integer
        Dim sEMail_Dest As String
        Dim ErrorString As String = ""
        Dim sNominativoDest As String
        'Verifica se la email ha oggetto e corpo altrimenti non la può inviare
        If (editEMail_Subject.Text <> "" And editEMail_Body.Text <> "") Then
            'Verifica lo stato della connessione prima di eseguire qualsiasi 
            'operazione di apertura o chiusura connessione
            iInitialStatus = oSQLConnection.State
            If oSQLConnection.State = ConnectionState.Closed Then
                'Se la connessione è chiusa, verrà aperta 
                oSQLConnection.Open()
            End If

            'Create and show form to update export status
            oFrmStato = New FrmStato

            Try

                ' An empty list skips the loop, shows the success message and still disables the
                ' button. If the list is Nothing, Count throws and the error is shown by the Catch
                ' below.
                For iCnt = 0 To aIDDipendente.Count - 1
                    sNominativoDest = DetIDDipendenteToNominativo(oSQLConnection, _
                                      aIDDipendente.Item(iCnt))
                    'Invio un messaggio all'utente per specificare a chi si sta spedendo l'email e se la spedizione è andata a buon fine
                    sEMail_Dest = DetIDDipendenteToEMail(oSQLConnection, aIDDipendente.Item(iCnt))
                    oFrmStato.Show("Attendere prego", "Invio comunicazione in corso ...", _
                                    sNominativoDest)
                    ' Sending runs on the UI thread. DoEvents lets the status window repaint
                    ' between recipients.
                    System.Windows.Forms.Application.DoEvents()

                    ' With no address nothing is sent or recorded. The name only goes into the
                    ' error list.
                    If sEMail_Dest <> "" Then
                        If InviaEMail(editEMail_Subject.Text, sEMail_Dest, editEMail_Body.Text, True) Then
                            'Se l'email non è stata modificata, bAutoGenerata sarà settato a True ed
                            'in questo caso verrà oscurata.
                            bAutoGenerata = (editEMail_Body.Text = sEMail_Body)

                            ' Each record gets its own Now, so with many recipients the delivery
                            ' times differ by the time each send took.
                            Comunicazione_Insert(oSQLConnection, aIDDipendente.Item(iCnt), iIDTipoComunicazione, Comunicazione_ModalitaConsegna.EMail, Now, bAutoGenerata, sEMail_Dest, _
                                                  "", editEMail_Subject.Text, editEMail_Body.Text)
                            oFrmStato.Show("Attendere prego", "E-mail inviata con successo.", sNominativoDest)
                        Else
                            oFrmStato.Show("Attendere prego", "E-mail non inviata.", sNominativoDest)
                            ErrorString &= sNominativoDest & ": errore invio e-mail" & vbCrLf
                        End If
                        System.Windows.Forms.Application.DoEvents()
                    Else
                        ErrorString &= sNominativoDest & ": e-mail non impostata;" & vbCrLf
                    End If
                Next

                If ErrorString <> "" Then
                    MessageBox.Show(ErrorString, _
                    "Comunicazione non inviata.", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Comunicazione inviata con successo.")
                End If

                ' Disabled after every run, even when some recipients failed, so a second click
                ' cannot record a second delivery for those already reached. Failed recipients
                ' need the window opened again.
                btnInviaComunicazione.Enabled = False

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                ' Closes the connection only if it was closed on entry, so a caller that keeps it
                ' open gets it back open.
                If iInitialStatus = ConnectionState.Closed Then
                    oSQLConnection.Close()
                End If
                'Close wait form
                oFrmStato.Close()
                oFrmStato.Dispose()
            End Try

        Else
            MessageBox.Show("E-mail non inviata. Oggetto e/o testo vuoti.")
        End If

    End Sub

    Private Sub btnStampaConsegna_Si_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampaConsegna_Si.Click
        Dim iCnt As Integer
        ' Holds the connection state as an Integer, despite the b prefix.
        Dim bInitialStatus As Integer
        Dim sNominativoDest As String
        Dim sEMail_Dest As String
        Dim sMatricola As String
        Dim dDataConsegna As DateTime
        Dim bMultipla As Boolean
        Dim bSiNo As Boolean

        'Verifica se la email ha oggetto e corpo altrimenti non la può inviare
        If (editEMail_Subject.Text <> "" And editEMail_Body.Text <> "") Then
            'Verifica lo stato della connessione prima di eseguire qualsiasi 
            'operazione di apertura o chiusura connessione
            bInitialStatus = oSQLConnection.State
            If oSQLConnection.State = ConnectionState.Closed Then
                'Se la connessione è chiusa, verrà aperta 
                oSQLConnection.Open()
            End If
            Try
                ' The question is asked once, before the loop, and the answer covers every
                ' recipient. The preview prints either way; only Yes records a delivery.
                bSiNo = MessageBox.Show("Sei sicuro che la stampa della comunicazione " & _
                                        "sarà contestualmente consegnata al dipendente?", _
                                        "Attenzione", MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes

                'Aspetta la risposta per la visualizzazione, perchè la consegna è non modificabile
                For iCnt = 0 To aIDDipendente.Count - 1
                    'Richiamo le informazioni necessarie per la comunicazione
                    sNominativoDest = DetIDDipendenteToNominativo(oSQLConnection, _
                                     aIDDipendente.Item(iCnt))
                    sEMail_Dest = DetIDDipendenteToEMail(oSQLConnection, aIDDipendente.Item(iCnt))
                    sMatricola = DetIDDipendenteToCellulare(oSQLConnection, aIDDipendente.Item(iCnt))
                    ' Depends only on iIDComunicazione, so the value is the same on every pass of
                    ' the loop.
                    dDataConsegna = DetIDComunicazioneToDataConsegna(oSQLConnection, iIDComunicazione)
                    ' True when more than one employee gets the notice. For example, 3 IDs give
                    ' True and 1 gives False.
                    bMultipla = aIDDipendente.Count > 1
                    Comunicazione_Anteprima(DetIDToDati_Struttura( _
                        iIDStrutturaCorrente, "Descrizione"), _
                        sNominativoDest, dDataConsegna.ToShortDateString, _
                        editEMail_Subject.Text, editEMail_Body.Text, bMultipla)

                    'Se la risposta si SI, consegna la comunicazione
                    If bSiNo Then
                        'Se l'email non è stata modificata, bAutoGenerata sarà settato a True ed
                        'in questo caso verrà oscurata.
                        bAutoGenerata = (editEMail_Body.Text = sEMail_Body)

                        Comunicazione_Insert(oSQLConnection, aIDDipendente.Item(iCnt), iIDTipoComunicazione, _
                                              Comunicazione_ModalitaConsegna.Stampa, _
                                              Now, bAutoGenerata, "", "", _
                                              editEMail_Subject.Text, _
                                              editEMail_Body.Text)
                    End If
                Next
                MessageBox.Show("Comunicazione stampata con successo.")
                ' Stays enabled after a No, so the notice can still be printed again and recorded
                ' as handed over.
                btnStampaConsegna_Si.Enabled = Not (bSiNo)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                If bInitialStatus = ConnectionState.Closed Then
                    oSQLConnection.Close()
                End If
            End Try
        Else
            MessageBox.Show("Stampa non eseguita. Oggetto e/o testo vuoti.")
        End If
    End Sub

    ''' <summary>
    ''' Prints a plain copy for each employee. It never asks for confirmation and never records a
    ''' delivery, so it stays enabled even for an existing notice.
    ''' </summary>
    Private Sub btnStampaConsegna_No_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampaConsegna_No.Click
        Dim iCnt As Integer
        Dim bInitialStatus As Integer
        Dim sNominativoDest As String
        Dim sEMail_Dest As String
        Dim sMatricola As String
        Dim dDataConsegna As DateTime
        Dim bMultipla As Boolean

        'Verifica se la email ha oggetto e corpo altrimenti non la può inviare
        If (editEMail_Subject.Text <> "" And editEMail_Body.Text <> "") Then
            'Verifica lo stato della connessione prima di eseguire qualsiasi 
            'operazione di apertura o chiusura connessione
            bInitialStatus = oSQLConnection.State
            If oSQLConnection.State = ConnectionState.Closed Then
                'Se la connessione è chiusa, verrà aperta 
                oSQLConnection.Open()
            End If
            Try

                For iCnt = 0 To aIDDipendente.Count - 1
                    'Richiamo le informazioni necessarie per la comunicazione
                    sNominativoDest = DetIDDipendenteToNominativo(oSQLConnection, _
                                      aIDDipendente.Item(iCnt))
                    sEMail_Dest = DetIDDipendenteToEMail(oSQLConnection, aIDDipendente.Item(iCnt))
                    sMatricola = DetIDDipendenteToCellulare(oSQLConnection, aIDDipendente.Item(iCnt))
                    dDataConsegna = DetIDComunicazioneToDataConsegna(oSQLConnection, iIDComunicazione)
                    bMultipla = aIDDipendente.Count > 1
                    Comunicazione_Anteprima(DetIDToDati_Struttura( _
                        iIDStrutturaCorrente, "Descrizione"), _
                        sNominativoDest, dDataConsegna.ToShortDateString, _
                        editEMail_Subject.Text, editEMail_Body.Text, bMultipla)
                Next

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                If bInitialStatus = ConnectionState.Closed Then
                    oSQLConnection.Close()
                End If
            End Try
        Else
            MessageBox.Show("Stampa non eseguita. Oggetto e/o testo vuoti.")
        End If
    End Sub

End Class
