Imports Dart.PowerTCP.Mail

''' <summary>
''' Edits a MessageStream: sender, recipients (separated by ";"), subject, attachments and body.
''' OK writes the fields back into the message and closes with DialogResult.OK; Cancel leaves the
''' message as it was. FrmInvioEMail relabels the controls and enables each field as its caller asks.
''' </summary>
Public Class MessageEditorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls are public so that another form can relabel them and enable or disable fields
    ''' after construction. Only the three buttons are WithEvents, since only they have handlers
    ''' here.
    ''' </summary>
    Public LabelFrom As System.Windows.Forms.Label
    Public TextFrom As System.Windows.Forms.TextBox
    Public LabelTo As System.Windows.Forms.Label
    Public TextTo As System.Windows.Forms.TextBox
    Public LabelCC As System.Windows.Forms.Label
    Public TextCC As System.Windows.Forms.TextBox
    Public LabelBCC As System.Windows.Forms.Label
    Public TextBCC As System.Windows.Forms.TextBox
    Public LabelSubject As System.Windows.Forms.Label
    Public TextSubject As System.Windows.Forms.TextBox
    Public LabelAttach As System.Windows.Forms.Label
    Public ListBoxAttach As System.Windows.Forms.ListBox
    Public WithEvents ButtonAttach As System.Windows.Forms.Button
    Public TextBody As System.Windows.Forms.TextBox
    Public WithEvents ButtonOK As System.Windows.Forms.Button
    Public WithEvents ButtonCancel As System.Windows.Forms.Button

    ' Il messaggio modificato e gli allegati aggiunti (scritti nel messaggio solo con OK)
    Private oMsg As MessageStream
    ''' <summary>
    ''' Cleared after being added to the message, so a second OK does not add the same attachments
    ''' again.
    ''' </summary>
    Private aNuoviAllegati As New System.Collections.Generic.List(Of AttachmentStream)

    Public Sub New(ByVal msg As MessageStream)
        MyBase.New()

        InitializeComponent()

        ' Carica i campi dal messaggio
        oMsg = msg
        ' A message without a sender shows an empty box.
        TextFrom.Text = If(msg.From Is Nothing, "", msg.From.ToString)
        ' Each address list is shown on one line joined by "; ", a form CaricaIndirizzi reads
        ' back.
        TextTo.Text = ListaIndirizzi(msg.To)
        TextCC.Text = ListaIndirizzi(msg.CC)
        TextBCC.Text = ListaIndirizzi(msg.BCC)
        TextSubject.Text = msg.Subject
        TextBody.Text = msg.Text
        ' Existing attachments appear by file name only and cannot be removed here.
        For Each oAttachment As AttachmentStream In msg.Attachments
            ListBoxAttach.Items.Add(oAttachment.FileName)
        Next

    End Sub

    Private Sub InitializeComponent()
        Me.LabelFrom = New System.Windows.Forms.Label
        Me.TextFrom = New System.Windows.Forms.TextBox
        Me.LabelTo = New System.Windows.Forms.Label
        Me.TextTo = New System.Windows.Forms.TextBox
        Me.LabelCC = New System.Windows.Forms.Label
        Me.TextCC = New System.Windows.Forms.TextBox
        Me.LabelBCC = New System.Windows.Forms.Label
        Me.TextBCC = New System.Windows.Forms.TextBox
        Me.LabelSubject = New System.Windows.Forms.Label
        Me.TextSubject = New System.Windows.Forms.TextBox
        Me.LabelAttach = New System.Windows.Forms.Label
        Me.ListBoxAttach = New System.Windows.Forms.ListBox
        Me.ButtonAttach = New System.Windows.Forms.Button
        Me.TextBody = New System.Windows.Forms.TextBox
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Etichette e campi, una riga ciascuno
        '
        Riga(Me.LabelFrom, "LabelFrom", "Da:", Me.TextFrom, "TextFrom", 12, 0)
        Riga(Me.LabelTo, "LabelTo", "A:", Me.TextTo, "TextTo", 40, 2)
        Riga(Me.LabelCC, "LabelCC", "Cc:", Me.TextCC, "TextCC", 68, 4)
        Riga(Me.LabelBCC, "LabelBCC", "Ccn:", Me.TextBCC, "TextBCC", 96, 6)
        Riga(Me.LabelSubject, "LabelSubject", "Oggetto:", Me.TextSubject, "TextSubject", 124, 8)
        '
        'LabelAttach
        '
        Me.LabelAttach.Location = New System.Drawing.Point(8, 155)
        Me.LabelAttach.Name = "LabelAttach"
        Me.LabelAttach.Size = New System.Drawing.Size(72, 20)
        Me.LabelAttach.TabIndex = 10
        Me.LabelAttach.Text = "Allegati:"
        '
        'ListBoxAttach
        '
        Me.ListBoxAttach.HorizontalScrollbar = True
        Me.ListBoxAttach.Location = New System.Drawing.Point(88, 152)
        Me.ListBoxAttach.Name = "ListBoxAttach"
        Me.ListBoxAttach.Size = New System.Drawing.Size(336, 56)
        Me.ListBoxAttach.TabIndex = 11
        '
        'ButtonAttach
        '
        Me.ButtonAttach.Location = New System.Drawing.Point(432, 152)
        Me.ButtonAttach.Name = "ButtonAttach"
        Me.ButtonAttach.Size = New System.Drawing.Size(40, 23)
        Me.ButtonAttach.TabIndex = 12
        Me.ButtonAttach.Text = "..."
        '
        'TextBody
        '
        Me.TextBody.AcceptsReturn = True
        Me.TextBody.Location = New System.Drawing.Point(8, 216)
        Me.TextBody.Multiline = True
        Me.TextBody.Name = "TextBody"
        Me.TextBody.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBody.Size = New System.Drawing.Size(464, 200)
        Me.TextBody.TabIndex = 13
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(304, 424)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(80, 24)
        Me.ButtonOK.TabIndex = 14
        Me.ButtonOK.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(392, 424)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(80, 24)
        Me.ButtonCancel.TabIndex = 15
        Me.ButtonCancel.Text = "Annulla"
        '
        'MessageEditorForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(480, 456)
        Me.Controls.Add(Me.LabelAttach)
        Me.Controls.Add(Me.ListBoxAttach)
        Me.Controls.Add(Me.ButtonAttach)
        Me.Controls.Add(Me.TextBody)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessageEditorForm"
        Me.ShowInTaskbar = False
        Me.Text = "Messaggio"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ' Posiziona un'etichetta e il suo campo sulla riga y
    Private Sub Riga(ByVal lbl As System.Windows.Forms.Label, ByVal sNomeLbl As String, ByVal sTesto As String, ByVal txt As System.Windows.Forms.TextBox, ByVal sNomeTxt As String, ByVal y As Integer, ByVal iTab As Integer)
        ' The label sits 3 pixels below its box, and the pair takes two tab indexes. With y 40 and
        ' iTab 2, the label goes at 43 with TabIndex 2 and the box at 40 with TabIndex 3.
        lbl.Location = New System.Drawing.Point(8, y + 3)
        lbl.Name = sNomeLbl
        lbl.Size = New System.Drawing.Size(72, 20)
        lbl.TabIndex = iTab
        lbl.Text = sTesto
        txt.Location = New System.Drawing.Point(88, y)
        txt.Name = sNomeTxt
        txt.Size = New System.Drawing.Size(384, 20)
        txt.TabIndex = iTab + 1
        Me.Controls.Add(lbl)
        Me.Controls.Add(txt)
    End Sub

    ' Indirizzi separati da "; "
    Private Function ListaIndirizzi(ByVal oLista As MailAddressList) As String
        Dim aIndirizzi As New System.Collections.Generic.List(Of String)
        For Each oIndirizzo As MailAddress In oLista
            aIndirizzi.Add(oIndirizzo.ToString)
        Next
        ' Two addresses give "first; second", and an empty list gives an empty string.
        Return String.Join("; ", aIndirizzi.ToArray)
    End Function

    ' Riempie la lista con gli indirizzi del testo separati da ";" (quelli vuoti sono ignorati)
    Private Sub CaricaIndirizzi(ByVal oLista As MailAddressList, ByVal sTesto As String)
        ' The list is cleared first, so it ends up holding exactly the addresses in the text: "x;
        ' ;y" gives x and y.
        oLista.Clear()
        For Each sIndirizzo As String In sTesto.Split(";"c)
            If sIndirizzo.Trim <> "" Then oLista.Add(New MailAddress(sIndirizzo.Trim))
        Next
    End Sub

    Private Sub ButtonAttach_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAttach.Click
        Using dlg As New OpenFileDialog
            dlg.Title = "Allegato"
            dlg.Multiselect = True
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            ' If creating an attachment fails, the files before it are already listed and kept,
            ' and the rest of the selection is skipped.
            Try
                For Each sFile As String In dlg.FileNames
                    aNuoviAllegati.Add(New AttachmentStream(sFile))
                    ListBoxAttach.Items.Add(sFile)
                Next
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Using
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' Scrive i campi nel messaggio
        oMsg.From = New MailAddress(TextFrom.Text.Trim)
        CaricaIndirizzi(oMsg.To, TextTo.Text)
        CaricaIndirizzi(oMsg.CC, TextCC.Text)
        CaricaIndirizzi(oMsg.BCC, TextBCC.Text)
        oMsg.Subject = TextSubject.Text
        oMsg.Text = TextBody.Text
        ' New attachments are appended to those the message already had.
        oMsg.Attachments.AddRange(aNuoviAllegati)
        aNuoviAllegati.Clear()

        ' Set here because ButtonOK, unlike ButtonCancel, has no DialogResult of its own.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
