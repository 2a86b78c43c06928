' Loads the clock terminals and one more dataset when the form opens, lists the terminals with
' their active flag as the check state, and picks a default month. Each load or reload opens
' dcDBOverTime, calls CaricaDataSet and then InizializzaCampi, and closes the connection in a
' Finally block. Double-clicking a terminal opens it in "Visione" mode and then reloads
' everything. Double-clicking an error row opens the employee board over a window ending at the
' highlighted date's month.
Partial Public Class FrmAcquisisciTimbrature
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

#End Region

    Private Sub FrmAcquisisciTimbrature_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        oFrmStato = New FrmStato
        ' Shown before the database work so the user sees a status message while the datasets
        ' load.
        oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")

        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        dcDBOverTimeLog.ConnectionString = sConnectionStringDBServerLog

        Try

            dcDBOverTime.Open()

            CaricaDataSet()

            InizializzaCampi()

        Catch ex As Exception

            MessageBox.Show(ex.Message)

        Finally

            ' The Finally block closes the connection even when a load fails, so every later
            ' reload starts from a closed connection.
            dcDBOverTime.Close()

            ' Hidden, not disposed: the acquisition writes its progress into it, and Closing disposes it.
            oFrmStato.Hide()

        End Try

    End Sub

    Private Sub InizializzaCampi()
        Dim i As Integer
        Dim oListViewItem As ListViewItem

        lvTerminali.BeginUpdate()

        ' The list is cleared first, so refilling it after a dialog closes leaves no duplicate
        ' rows.
        lvTerminali.Items.Clear()

        For i = 0 To Me.dsP_Orologio.P_Orologio.Rows.Count - 1
            ' The ID becomes the item text, which the double-click handler reads back as
            ' SubItems(0) and converts with CInt.
            oListViewItem = New ListViewItem(CStr(Me.dsP_Orologio.P_Orologio.Rows(i).Item("ID")))
            oListViewItem.Checked = Me.dsP_Orologio.P_Orologio.Rows(i).Item("Attivo")
            lvTerminali.Items.Add(oListViewItem)
            oListViewItem.SubItems.Add(Me.dsP_Orologio.P_Orologio.Rows(i).Item("Descrizione"))
            oListViewItem.SubItems.Add(Me.dsP_Orologio.P_Orologio.Rows(i).Item("NomePrgScarico"))
            oListViewItem.SubItems.Add(Me.dsP_Orologio.P_Orologio.Rows(i).Item("NomeFileScarico"))
        Next

        lvTerminali.EndUpdate()

        ' After the 5th the current month is chosen, otherwise the previous one: on 3 March
        ' February is selected, on 6 March it is March.
        Me.dtpMeseAnno.Value = IIf(Now.Day > 5, Now, DateAdd(DateInterval.Month, -1, Now))

    End Sub

    Private Sub CaricaDataSet()
        Try
            LoadDataSet(Me.daP_Orologio, Me.dsP_Orologio)
            LoadDataSet(Me.daD_AnagAmm, Me.dsD_AnagAmm)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub dtpMeseAnno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpMeseAnno.KeyDown
        Try
            ' Every key press is marked as handled.
            e.Handled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Attenzione")
        End Try
    End Sub

    Private Sub lvTerminali_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvTerminali.DoubleClick
        Dim iID As Integer
        Dim oFrmOrologio As FrmOrologio

        ' This reads SelectedItems(0), so it requires at least one selected item.
        Me.lvTerminali.SelectedItems(0).Checked = Not Me.lvTerminali.SelectedItems(0).Checked

        iID = CInt(Me.lvTerminali.SelectedItems(0).SubItems(0).Text)

        oFrmOrologio = New FrmOrologio

        oFrmOrologio.sModalitaForm = "Visione"
        oFrmOrologio.iID = iID

        ' ShowDialog blocks, so the reload below runs only after the terminal dialog has closed.
        oFrmOrologio.ShowDialog()

        Try

            dcDBOverTime.Open()

            CaricaDataSet()
            InizializzaCampi()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dcDBOverTime.Close()
        End Try

    End Sub

    Private Sub lvErrori_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvErrori.DoubleClick
        Dim iID As Integer
        Dim sDescrizione As String
        Dim dDataInEvidenza As Date
        Dim oFrmDipTabellone As FrmDipTabellone

        Me.lvErrori.SelectedItems(0).Checked = Not Me.lvErrori.SelectedItems(0).Checked

        iID = CInt(Me.lvErrori.SelectedItems(0).SubItems(0).Text)
        sDescrizione = Me.lvErrori.SelectedItems(0).SubItems(1).Text
        dDataInEvidenza = CDate(Me.lvErrori.SelectedItems(0).SubItems(2).Text)

        oFrmDipTabellone = New FrmDipTabellone

        oFrmDipTabellone.sModalitaForm = "Visione"
        oFrmDipTabellone.iIDDipendente = iID
        oFrmDipTabellone.sDatiDipendente = sDescrizione
        ' For a highlighted date of 15 May, PrimoGiornoMese receives 15 February and
        ' UltimoGiornoMese receives 15 May, which gives a window of about four months.
        oFrmDipTabellone.dData = PrimoGiornoMese(DateAdd(DateInterval.Month, -3, dDataInEvidenza))
        oFrmDipTabellone.dData1 = UltimoGiornoMese(dDataInEvidenza)
        oFrmDipTabellone.dDataInEvidenza = dDataInEvidenza

        oFrmDipTabellone.ShowDialog()

    End Sub

End Class
