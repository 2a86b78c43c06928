Option Strict On
Option Explicit On 

Imports Dart.PowerTCP.Mail

Public Class FrmInvioEMail

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

    ' Specifica la stream che contiene il messaggio
    Public Msg As MessageStream

    ' Dichiara variabili relative a stato dei bottoni
    Public bEnableNuovoMsg As Boolean
    Public bEnableModificaMsg As Boolean
    Public bEnableInviaMsg As Boolean

    ' Dichiara variabile stato della finestra di dialogo del msg
    Public bEditForm_From As Boolean
    Public bEditForm_To As Boolean
    Public bEditForm_CC As Boolean
    Public bEditForm_BCC As Boolean
    Public bEditForm_Subject As Boolean
    Public bEditForm_ListBoxAttach As Boolean
    Public bEditForm_ButtonAttach As Boolean

    ' Form di stato
    Private oFrmStato As FrmStato

    ''' <summary>
    ''' Msg must be assigned before the form loads, because InizializzaTabInvia reads Msg.To, From,
    ''' Subject and Attachments and fails with a NullReferenceException if Msg is Nothing.
    ''' </summary>
    Private Sub FrmInvioEMail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Inizializza Barra degli strumenti
        InizializzaTabInvia()

        ' Inizializza Impostazioni
        InizializzaTabConfigurazione()


        ' The caller sets these flags before showing the form, and they replace the designer
        ' defaults, where Modifica and Invia start disabled.
        btnNuovoMsg.Enabled = bEnableNuovoMsg
        btnModificaMsg.Enabled = bEnableModificaMsg
        btnInviaMsg.Enabled = bEnableInviaMsg

    End Sub

    Private Sub Smtp1_ConnectedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Smtp1.ConnectedChangedEx
        If Smtp1.Connected Then
            ' While connected, the title shows the server's IP address.
            Me.Text = "Invio E-mail (Logged into " & Smtp1.Connection.RemoteEndPoint.Address.ToString() & ")"
        Else
            Me.Text = "Invio E-mail"
        End If
        ' Send stays disabled while the SMTP session is connected, so a second send cannot start
        ' before the first connection closes.
        btnInviaMsg.Enabled = Not Smtp1.Connected
    End Sub

    Private Sub InizializzaTabInvia()

        lblA.Text = Msg.To.ToString
        lblDa.Text = Msg.From.ToString
        lblOggetto.Text = Msg.Subject.ToString
        lblAllegato.Text = ""

        ' Carica la lista degli allegati 
        Dim oAttachment As AttachmentStream
        ' Each name is followed by ";", for example "a.pdf;b.doc;". With no attachments the label
        ' stays blank.
        For Each oAttachment In Msg.Attachments
            lblAllegato.Text = lblAllegato.Text & DartSampleUtils.GetFilename(oAttachment.FileName) & ";"
        Next

    End Sub

    Private Sub InizializzaTabConfigurazione()

        ' Imposta variabili Server
        Smtp1.Server = ModVarGlobali.sPreferenzeUtente_EMail_SMTP
        ' The port is always 25 and does not come from the preferences. The timeout is 30000 ms,
        ' which is 30 s.
        Smtp1.ServerPort = 25
        Smtp1.Timeout = 30000

        editServer.Text = Smtp1.Server
        editPorta.Text = Smtp1.ServerPort.ToString

        ' Credentials are set only when both user and password are non-empty; otherwise they are
        ' not set here and the checkbox stays unchecked.
        If ModVarGlobali.sPreferenzeUtente_EMail_User <> "" And ModVarGlobali.sPreferenzeUtente_EMail_Password <> "" Then
            chkAutificazione.Checked = True
            Smtp1.Username = ModVarGlobali.sPreferenzeUtente_EMail_User
            Smtp1.Password = ModVarGlobali.sPreferenzeUtente_EMail_Password
            editUsername.Text = Smtp1.Username
            editPassword.Text = Smtp1.Password
        End If

    End Sub

    Private Sub btnNuovoMsg_Click(sender As System.Object, e As System.EventArgs) Handles btnNuovoMsg.Click

        ' Crea messaggio
        Dim messaggio As New MessageStream

        ' FORM per inserire i parametri 
        ShowEditForm(messaggio)

        ' Libera memoria
        If Msg IsNot messaggio Then messaggio.Close()

    End Sub

    ''' <summary>
    ''' Editing works on a clone, so pressing Chiudi in the editor leaves Msg unchanged.
    ''' </summary>
    Private Sub btnModificaMsg_Click(sender As System.Object, e As System.EventArgs) Handles btnModificaMsg.Click

        ' Messaggio temporaneo
        Dim MsgClone As MessageStream

        ' Duplica messaggio
        MsgClone = Msg.Clone()

        ' Visualizza la finestra per modificare il messaggio
        Call ShowEditForm(MsgClone)

        ' Rilascia memoria
        If Msg IsNot MsgClone Then MsgClone.Close()

    End Sub

    Private Sub btnInviaMsg_Click(sender As System.Object, e As System.EventArgs) Handles btnInviaMsg.Click

        ' Invia messaggio
        Try

            ' Crea form di stato
            oFrmStato = New FrmStato
            oFrmStato.Show("Attendere prego", "Invio in corso ...", "")

            ' Imposta la posizione dell'allegato nello stream
            Msg.Position = 0

            ' Invio messaggio
            Smtp1.Send(Msg)


        Catch ex As Exception

            oFrmStato.Close()
            oFrmStato.Dispose()

            ' Libera memoria
            Msg.Close()
            Smtp1.Close()

            MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Leaving here keeps the success message from showing after a failure.
            Exit Sub

        End Try


        ' The success path repeats the cleanup from the catch block, so the status form, Msg and
        ' Smtp1 are closed after either outcome.
        oFrmStato.Close()
        oFrmStato.Dispose()

        ' Libera memoria
        Msg.Close()
        Smtp1.Close()
        btnModificaMsg.Enabled = False
        btnInviaMsg.Enabled = False

        MessageBox.Show("L'e-mail è stata inviata con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' On OK, Msg is replaced by MsgEdit, the labels are refreshed and Modifica is enabled. Invia
    ''' is enabled only if there is at least one To recipient. On cancel, nothing here changes.
    ''' </summary>
    Private Sub ShowEditForm(ByVal MsgEdit As MessageStream)

        ' Visualizza la finestra per modificare il messaggio
        Dim dialogUI As New MessageEditorForm(MsgEdit)

        dialogUI.Text = "Dettaglio E-mail"
        dialogUI.LabelFrom.Text = "Da:"
        dialogUI.LabelFrom.ForeColor = System.Drawing.Color.Maroon
        ' Whether each field can be edited comes from the bEditForm flags set by the caller.
        dialogUI.TextFrom.Enabled = bEditForm_From
        dialogUI.LabelTo.Text = "A:"
        dialogUI.LabelTo.ForeColor = System.Drawing.Color.Maroon
        dialogUI.TextTo.Enabled = bEditForm_To
        dialogUI.LabelCC.ForeColor = System.Drawing.Color.Maroon
        dialogUI.TextCC.Enabled = bEditForm_CC
        dialogUI.LabelBCC.ForeColor = System.Drawing.Color.Maroon
        dialogUI.TextBCC.Enabled = bEditForm_BCC
        dialogUI.LabelSubject.Text = "Oggetto:"
        dialogUI.LabelSubject.ForeColor = System.Drawing.Color.Maroon
        dialogUI.TextSubject.Enabled = bEditForm_Subject
        dialogUI.LabelAttach.Text = "Allegato:"
        dialogUI.LabelAttach.ForeColor = System.Drawing.Color.Maroon
        dialogUI.ListBoxAttach.Enabled = bEditForm_ListBoxAttach
        dialogUI.ButtonOK.ForeColor = System.Drawing.Color.Maroon
        dialogUI.ButtonCancel.Text = "Chiudi"
        dialogUI.ButtonCancel.ForeColor = System.Drawing.Color.Maroon
        dialogUI.ButtonAttach.Text = "..."
        dialogUI.ButtonAttach.ForeColor = System.Drawing.Color.Maroon
        dialogUI.ButtonAttach.Enabled = bEditForm_ButtonAttach
        dialogUI.StartPosition = FormStartPosition.CenterParent

        ' Se avviene il salvataggio aggiorna le informazioni
        If dialogUI.ShowDialog() = DialogResult.OK Then

            ' Sostituisce messaggio
            If Msg IsNot Nothing Then Msg.Close()
            Msg = MsgEdit

            ' Inizializza form invia
            Call InizializzaTabInvia()

            ' Abilita il bottone di modifica
            btnModificaMsg.Enabled = True

            ' Controlla se ci sono destinatari
            If Msg.To.Count <> 0 Then
                ' Abilita il bottone per inviare il messaggio
                btnInviaMsg.Enabled = True
            End If

        End If

        dialogUI.Dispose()

    End Sub

    Private Sub FrmInvioEMail_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        ' Libera le risorse utilizzate
        Msg.Close()
        Msg = Nothing

    End Sub
End Class
