Imports System.Threading
Imports System.Data.OleDb

''' <summary>
''' What FrmDipStampa and FrmDipExport share: the items (reports, exports) assigned to an employee,
''' each for a validity period, in a list with view, new, edit, save, delete. Each form gives its
''' adapter, data set, table, item column, list and choice box to ImpostaTabella, its texts to
''' sNuovo, sSelezionare and sGiaAssegnato, and its look-up table of items through dtLT.
''' </summary>
Public Class FrmDipAssegnazioneBase

    ''' <summary>
    ''' Holds "Visione", "Nuovo" or "Modifica". The toolbar, the enabled controls, the position
    ''' label, the save and the close check all read it to decide what to do.
    ''' </summary>
    Public sModalitaForm As String
    ''' <summary>
    ''' Filters the rows loaded by CaricaDataSet and is written into every row saved, so it must be
    ''' set before the form loads.
    ''' </summary>
    Public iIDDipendente As Integer
    Public sDatiDipendente As String

    ''' <summary>
    ''' Key of the row on screen, or 0 for blank fields. Zero disables Modifica and Cancella. After
    ''' an insert, HandleRowUpdate sets it to the new key so that Registra can find the row again.
    ''' </summary>
    Protected iID As Integer
    ' The position label of a new row, the message of an empty choice, the start of the message
    ' of an overlap.
    Protected sNuovo As String
    Protected sSelezionare As String
    Protected sGiaAssegnato As String
    Private oFrmStato As FrmStato
    ''' <summary>
    ''' Built in Registra before each save and run by HandleRowUpdate while the adapter is updating.
    ''' </summary>
    Private dcmdCommand As OleDbCommand
    ''' <summary>
    ''' Index of the shown row, both in the table and in the list, since the list items follow the
    ''' table order.
    ''' </summary>
    Private iPosizione As Integer
    Private daAssegnazioni As OleDbDataAdapter
    Private dsAssegnazioni As DataSet
    Private sTabella As String
    Private sColonna As String
    Private lvAssegnazioni As ListView
    Private cbAssegnazione As ComboBox

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The form's adapter and data set, its table, the table's column of the item (key of dtLT),
    ''' the list of the rows and the box the item is chosen in.
    ''' </summary>
    Protected Sub ImpostaTabella(ByVal da As OleDbDataAdapter, ByVal ds As DataSet, ByVal sNomeTabella As String, ByVal sNomeColonna As String, ByVal lv As ListView, ByVal cb As ComboBox)
        ' Load reads the adapter, data set, table and controls stored here, so this must run
        ' before the form loads. A second call would attach both handlers again.
        daAssegnazioni = da
        dsAssegnazioni = ds
        sTabella = sNomeTabella
        sColonna = sNomeColonna
        lvAssegnazioni = lv
        cbAssegnazione = cb
        AddHandler daAssegnazioni.RowUpdated, AddressOf Me.HandleRowUpdate
        AddHandler lvAssegnazioni.SelectedIndexChanged, AddressOf Me.lvAssegnazioni_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' The look-up table of the items that can be assigned.
    ''' </summary>
    Protected Overridable ReadOnly Property dtLT() As DataTable
        Get
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property dtAssegnazioni() As DataTable
        Get
            Return dsAssegnazioni.Tables(sTabella)
        End Get
    End Property

    Private Sub FrmDipAssegnazioneBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        oFrmStato = New FrmStato
        oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")

        ' The connection strings are assigned again on every load, before the connection is
        ' opened.
        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        dcDBOverTimeLog.ConnectionString = sConnectionStringDBServerLog

        Try
            editDatiDipendente.Text = sDatiDipendente

            ' The connection stays open while the controls and rows are loaded, and the Finally
            ' closes it and the status window even after an error.
            dcDBOverTime.Open()

            ' The box is filled before the rows are loaded, so that InizializzaCampi can match a
            ' row's item against its values.
            InizializzaControlli()

            CaricaDataSet()

            ' With rows, Ultimo shows the last one in "Visione" mode. Without rows, the same
            ' "Visione" state is set up by hand on empty fields, just as Annulla does.
            If dtAssegnazioni.Rows.Count > 0 Then
                Ultimo()
            Else
                BlankCampi()
                ' BlankCampi selects the first item, so the selection is cleared afterwards and an
                ' empty form shows no choice.
                cbAssegnazione.SelectedIndex = -1
                sModalitaForm = "Visione"
                AbilitaBtnToolBar()
                AbilitaControlli()
                AggiornaPosizione()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dcDBOverTime.Close()
            oFrmStato.Close()
            oFrmStato.Dispose()
        End Try
    End Sub

    Private Sub InizializzaControlli()
        Dim dt As DataTable
        CopyLookUpTable(dtLT, dt, False, False)
        ' The box shows each item's Descrizione, and its SelectedValue is the item's ID.
        cbAssegnazione.DataSource = dt
        cbAssegnazione.DisplayMember = "Descrizione"
        cbAssegnazione.ValueMember = "ID"
    End Sub

    Private Sub CaricaDataSet()
        Try
            ' Only this employee's rows are loaded. The select command must have a parameter named
            ' IDDipendente.
            daAssegnazioni.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            LoadDataSet(daAssegnazioni, dsAssegnazioni)
        Catch ex As Exception
            ' A failed load is only reported. The list is still rebuilt from whatever the table
            ' holds.
            MessageBox.Show(ex.Message)
        End Try
        InizializzaListView()
    End Sub

    Private Sub InizializzaListView()
        Dim Elem As ListViewItem

        lvAssegnazioni.BeginUpdate()
        lvAssegnazioni.Items.Clear()
        ' Items follow the table's order, so an item's index is its row's index.
        For Each dr As DataRow In dtAssegnazioni.Rows
            ' Column 0 holds the row's key, column 1 the item's text looked up in dtLT, and column
            ' 2 the period as two dd/MM/yyyy dates joined by "-".
            Elem = New ListViewItem(CStr(dr("ID")))
            Elem.SubItems.Add(FindDataTable(dtLT, "ID", dr(sColonna)))
            Elem.SubItems.Add(Format(dr("Valido_Dal"), "dd/MM/yyyy") + "-" + Format(dr("Valido_Al"), "dd/MM/yyyy"))
            lvAssegnazioni.Items.Add(Elem)
        Next
        lvAssegnazioni.EndUpdate()
    End Sub

    Private Sub BlankCampi()
        ' Zero marks the fields as not belonging to a saved row.
        iID = 0
        If cbAssegnazione.Items.Count > 0 Then cbAssegnazione.SelectedIndex = 0
        ' A new period starts on the first day of the current month and ends on 31 December ten
        ' years on. Any day in year Y gives an end of 31/12 of Y+10.
        dtpValido_Dal.Value = PrimoGiornoMese(Now)
        dtpValido_Al.Value = DateSerial(Now.Year + 10, 12, 31)
    End Sub

    Private Sub InizializzaCampi(ByVal i As Integer)
        Dim dr As DataRow = dtAssegnazioni.Rows(i)
        iID = dr("ID")
        cbAssegnazione.SelectedValue = dr(sColonna)
        dtpValido_Dal.Value = dr("Valido_Dal")
        dtpValido_Al.Value = dr("Valido_Al")
        ' Selecting the item raises SelectedIndexChanged, but the index then equals iPosizione, so
        ' the handler does not navigate again.
        lvAssegnazioni.Items(i).Selected = True
        lvAssegnazioni.Items(i).EnsureVisible()
    End Sub

    ''' <summary>
    ''' Copies the fields into a new row ("Nuovo") or into row i ("Modifica").
    ''' </summary>
    Private Sub AggiornaCampi(ByVal i As Integer)
        Dim dr As DataRow
        If sModalitaForm = "Nuovo" Then
            ' In "Nuovo" mode, i is ignored and the new row is added at the end of the table.
            dr = dtAssegnazioni.NewRow()
        Else
            dr = dtAssegnazioni.Rows(i)
        End If
        dr("IDDipendente") = iIDDipendente
        dr(sColonna) = cbAssegnazione.SelectedValue
        ' Only the date part of each picker is stored, so any time of day is dropped.
        dr("Valido_Dal") = dtpValido_Dal.Value.Date
        dr("Valido_Al") = dtpValido_Al.Value.Date
        If sModalitaForm = "Nuovo" Then dtAssegnazioni.Rows.Add(dr)
    End Sub

    Protected Overridable Sub AbilitaBtnToolBar()
        ' Modifica and Cancella also need a saved row (iID <> 0). Registra and Annulla are enabled
        ' only while editing.
        tbBtnNuovo.Enabled = (sModalitaForm = "Visione")
        tbBtnModifica.Enabled = (sModalitaForm = "Visione") And iID <> 0
        tbBtnRegistra.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        tbBtnCancella.Enabled = (sModalitaForm = "Visione") And iID <> 0
        tbBtnInizio.Enabled = (sModalitaForm = "Visione")
        tbBtnIndietro.Enabled = (sModalitaForm = "Visione")
        tbBtnAvanti.Enabled = (sModalitaForm = "Visione")
        tbBtnUltimo.Enabled = (sModalitaForm = "Visione")
        tbBtnAnnulla.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
    End Sub

    Private Sub AbilitaControlli()
        cbAssegnazione.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        dtpValido_Dal.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        dtpValido_Al.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        ' The list is locked while editing, so a click cannot move to another row and reload the
        ' fields over the unsaved input.
        lvAssegnazioni.Enabled = (sModalitaForm = "Visione")
    End Sub

    Private Sub AggiornaPosizione()
        If dtAssegnazioni.Rows.Count > 0 And sModalitaForm <> "Nuovo" Then
            ' The position is shown counting from 1: with iPosizione 2 and 5 rows the label reads
            ' "3 di  5".
            lblNavLocation.Text = CStr(iPosizione + 1) + " di  " + CStr(dtAssegnazioni.Rows.Count)
        ElseIf sModalitaForm = "Nuovo" Then
            lblNavLocation.Text = sNuovo
        Else
            lblNavLocation.Text = "Nessun Record"
        End If
    End Sub

    ''' <summary>
    ''' An item must be chosen, the period must not end before it starts, and the same item may
    ''' not be assigned twice over days in common.
    ''' </summary>
    Private Function CtrlValiditaForm() As Boolean
        ' SelectedValue is Nothing when no item is selected, for example at index -1.
        If cbAssegnazione.SelectedValue Is Nothing Then
            MessageBox.Show(sSelezionare, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If dtpValido_Al.Value.Date < dtpValido_Dal.Value.Date Then
            MessageBox.Show("La data di fine validità precede quella di inizio.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        For Each dr As DataRow In dtAssegnazioni.Rows
            ' The edited row is skipped by its key; a new row has iID 0. Both ends are inclusive,
            ' so an existing period and a new one for the same item clash even if they share only
            ' one day, such as the old end date being the new start date. Only the first clash is
            ' reported.
            If dr("ID") <> iID AndAlso dr(sColonna) = cbAssegnazione.SelectedValue AndAlso _
               dtpValido_Al.Value.Date >= dr("Valido_Dal") AndAlso dtpValido_Dal.Value.Date <= dr("Valido_Al") Then
                MessageBox.Show(sGiaAssegnato & " nel periodo " & Format(dr("Valido_Dal"), "dd/MM/yyyy") & "-" & Format(dr("Valido_Al"), "dd/MM/yyyy") & ".", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        Next
        Return True
    End Function

    Private Sub tbForm_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbForm.ButtonClick
        If e.Button Is tbBtnNuovo Then
            Nuovo()
        ElseIf e.Button Is tbBtnModifica Then
            Modifica()
        ElseIf e.Button Is tbBtnRegistra Then
            ' When a check fails, the form stays in edit mode with the input kept.
            If CtrlValiditaForm() Then
                Registra()
            End If
        ElseIf e.Button Is tbBtnCancella Then
            Cancella()
        ElseIf e.Button Is tbBtnInizio Then
            ' Indietro on the first row passes -1, and Avanti on the last row passes Count. VaiA
            ' ignores both, so these buttons do nothing at the ends.
            VaiA(0)
        ElseIf e.Button Is tbBtnIndietro Then
            VaiA(iPosizione - 1)
        ElseIf e.Button Is tbBtnAvanti Then
            VaiA(iPosizione + 1)
        ElseIf e.Button Is tbBtnUltimo Then
            VaiA(dtAssegnazioni.Rows.Count - 1)
        ElseIf e.Button Is tbBtnAnnulla Then
            Annulla()
        ElseIf e.Button Is tbBtnChiudi Then
            Me.Close()
        End If
    End Sub

    Private Sub lvAssegnazioni_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Comparing with iPosizione stops the selection made by InizializzaCampi from navigating
        ' again. A cleared selection (no indices) is ignored.
        If lvAssegnazioni.SelectedIndices.Count > 0 AndAlso lvAssegnazioni.SelectedIndices(0) <> iPosizione Then
            VaiA(lvAssegnazioni.SelectedIndices(0))
        End If
    End Sub

    Private Sub Nuovo()
        ' New, edit and delete all need the current principal to be in the "ReadWrite" role.
        ' Otherwise only a message is shown.
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            BlankCampi()
            sModalitaForm = "Nuovo"
            AbilitaBtnToolBar()
            AbilitaControlli()
            AggiornaPosizione()
            cbAssegnazione.Focus()
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Modifica()
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            sModalitaForm = "Modifica"
            AbilitaBtnToolBar()
            AbilitaControlli()
            cbAssegnazione.Focus()
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Visione()
        sModalitaForm = "Visione"
        ' The fields are reloaded from row iPosizione, so any input still in the controls is
        ' replaced.
        InizializzaCampi(iPosizione)
        AbilitaBtnToolBar()
        AbilitaControlli()
        AggiornaPosizione()
    End Sub

    Private Sub VaiA(ByVal i As Integer)
        ' Indexes outside the table are ignored, including -1 from Ultimo on an empty table.
        If i >= 0 AndAlso i < dtAssegnazioni.Rows.Count Then
            Try
                iPosizione = i
                Visione()
            Catch er As Exception
                MessageBox.Show(er.Message)
            End Try
        End If
    End Sub

    Private Sub Ultimo()
        VaiA(dtAssegnazioni.Rows.Count - 1)
    End Sub

    Private Sub Annulla()
        ' Reloading from the database drops any change still held in the table. The form then
        ' returns to "Visione" mode on the last row, or on blank fields if there are no rows.
        CaricaDataSet()
        sModalitaForm = "Visione"
        If dtAssegnazioni.Rows.Count > 0 Then
            Ultimo()
        Else
            BlankCampi()
            cbAssegnazione.SelectedIndex = -1
            AbilitaBtnToolBar()
            AbilitaControlli()
            AggiornaPosizione()
        End If
    End Sub

    Private Sub Registra()
        Dim bRegistrato As Boolean
        ' Log operation "I" for an insert; any other mode is logged as "U".
        Dim sOperazione As String = IIf(sModalitaForm = "Nuovo", "I", "U")
        ' @@IDENTITY belongs to the connection that ran the INSERT, the adapter's own.
        dcmdCommand = New OleDbCommand("SELECT @@IDENTITY", daAssegnazioni.SelectCommand.Connection)
        Try
            ' Opened for the update and closed in the Finally whatever the outcome.
            dcDBOverTime.Open()

            ' For a new row, AggiornaCampi ignores iPosizione and appends the row.
            AggiornaCampi(iPosizione)
            Call UpdateDataSet(daAssegnazioni, dsAssegnazioni, Me.BindingContext(dsAssegnazioni, sTabella))

            ' Reloaded so the list shows the saved row with its key; the position follows it.
            sModalitaForm = "Visione"
            CaricaDataSet()
            For i As Integer = 0 To dtAssegnazioni.Rows.Count - 1
                ' The saved row is found again by its key. After an insert iID is the key read by
                ' HandleRowUpdate; after an edit it is unchanged. If no row matches, iPosizione
                ' keeps its old value.
                If dtAssegnazioni.Rows(i)("ID") = iID Then iPosizione = i
            Next
            bRegistrato = True

            ' The log is written after the reload, so it records the row as read back from the
            ' database.
            ModFunzioniUtili.LogInsert(dcDBOverTimeLog, sOperazione, sTabella, iID, dtAssegnazioni.Rows(iPosizione), Nothing, "")

        Catch errSQL As Exception
            MessageBox.Show(errSQL.Message)
        Finally
            dcDBOverTime.Close()
        End Try

        ' On success the saved row is shown. On any failure Annulla reloads the table and discards
        ' the change that was not saved.
        If bRegistrato Then
            VaiA(iPosizione)
        Else
            Annulla()
        End If
    End Sub

    Private Sub HandleRowUpdate(ByVal sender As Object, ByVal e As OleDb.OleDbRowUpdatedEventArgs)
        ' Only successful inserts read the new key; updates and deletes leave iID unchanged.
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            iID = CInt(dcmdCommand.ExecuteScalar())
        End If
    End Sub

    Private Sub Cancella()
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            If MessageBox.Show("Sei sicuro di voler Cancellare la Scheda?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                ' The log is written before Delete, while the row still holds its values.
                ModFunzioniUtili.LogInsert(dcDBOverTimeLog, "D", sTabella, iID, dtAssegnazioni.Rows(iPosizione), Nothing, "")
                dtAssegnazioni.Rows(iPosizione).Delete()
                Try
                    dcDBOverTime.Open()
                    Call UpdateDataSet(daAssegnazioni, dsAssegnazioni, Me.BindingContext(dsAssegnazioni, sTabella))
                Catch errSQL As Exception
                    MessageBox.Show(errSQL.Message)
                Finally
                    dcDBOverTime.Close()
                End Try
                iPosizione = 0
                ' Annulla reloads the table and moves to the last remaining row, or to blank
                ' fields with "Nessun Record" if none remain.
                Annulla()
            End If
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub FrmDipAssegnazioneBase_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' While editing, answering No closes the form without saving. Answering Yes saves only if
        ' the checks pass; otherwise the close is cancelled so the input can be corrected.
        If sModalitaForm <> "Visione" Then
            If MessageBox.Show("Scheda non registrata. Registro i dati modificati?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                If CtrlValiditaForm() Then
                    Me.Registra()
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
        ' The connection is disposed on every close that is not cancelled.
        dcDBOverTime.Dispose()
    End Sub

End Class
