Partial Public Class FrmAcquisisciTimbrature
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Forgotten punches are entered as requests: opens the requests form on its forgotten punches
    ''' tab for the employee of the selected error row, with the days of that employee's
    ''' "... dimenticata" errors (at most eight, as many as the tab has rows) already filled in.
    ''' </summary>
    Private Sub btnFirmeDimenticate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFirmeDimenticate.Click
        Dim oFrmInserimentoDomande As FrmInserimentoDomande
        Dim aDate As New ArrayList
        Dim liSelezionato As ListViewItem

        If lvErrori.SelectedItems.Count = 0 Then
            MessageBox.Show("Selezionare nell'elenco degli errori una timbratura del dipendente.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        liSelezionato = lvErrori.SelectedItems(0)

        For Each liItem As ListViewItem In lvErrori.Items
            If liItem.SubItems(0).Text = liSelezionato.SubItems(0).Text AndAlso _
               liItem.SubItems(5).Text.EndsWith("dimenticata") AndAlso aDate.Count < 8 Then
                aDate.Add(CDate(liItem.SubItems(2).Text))
            End If
        Next

        oFrmInserimentoDomande = New FrmInserimentoDomande
        oFrmInserimentoDomande.iIDDipendente = CInt(liSelezionato.SubItems(0).Text)
        oFrmInserimentoDomande.sDatiDipendente = liSelezionato.SubItems(1).Text
        oFrmInserimentoDomande.iAnnoRif = dtpMeseAnno.Value.Year
        oFrmInserimentoDomande.iMeseRif = dtpMeseAnno.Value.Month
        oFrmInserimentoDomande.iTabSelezionato = oFrmInserimentoDomande.TabContenitore.TabPages.IndexOf(oFrmInserimentoDomande.TabFirmeDimenticate)
        If aDate.Count > 0 Then oFrmInserimentoDomande.dDataFD1 = aDate(0)
        If aDate.Count > 1 Then oFrmInserimentoDomande.dDataFD2 = aDate(1)
        If aDate.Count > 2 Then oFrmInserimentoDomande.dDataFD3 = aDate(2)
        If aDate.Count > 3 Then oFrmInserimentoDomande.dDataFD4 = aDate(3)
        If aDate.Count > 4 Then oFrmInserimentoDomande.dDataFD5 = aDate(4)
        If aDate.Count > 5 Then oFrmInserimentoDomande.dDataFD6 = aDate(5)
        If aDate.Count > 6 Then oFrmInserimentoDomande.dDataFD7 = aDate(6)
        If aDate.Count > 7 Then oFrmInserimentoDomande.dDataFD8 = aDate(7)

        oFrmInserimentoDomande.ShowDialog()

    End Sub

End Class
