' Loads, shows and edits rows of the P_Orologio table, copying values between the dataset and the
' form's text boxes, check box, numeric spinners and the nine cbTasto combo boxes. On load the
' form opens the connection, gives each combo its own copy of the causale lookup table, and fills
' the dataset. It then calls Inizio (and TrovaID when iID is nonzero) if rows exist, or Nuovo if
' the table is empty. InizializzaCampi copies row i into the controls and BlankCampi puts defaults
' in them. AggiornaCampi writes the controls back, either as a new row or over row i, depending on
' the mode string sModalitaForm, which also sets the enabled toolbar buttons in AbilitaBtnToolBar.
Partial Public Class FrmOrologio
    Inherits System.Windows.Forms.Form

#Region "Funzioni Private"

    ''' <summary>
    ''' The status window opens before any work and is closed and disposed in Finally, so it goes
    ''' away whether initialisation succeeds or throws.
    ''' </summary>
    Private Sub FrmOrologio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        oFrmStato = New FrmStato
        oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")
        ' Captures the mode as it stands when the form loads; later changes to sModalitaForm are
        ' not copied by this handler.
        sModalitaDettaglioTracciato = sModalitaForm

        Me.dcDBOverTime.ConnectionString = sConnectionStringDBServer

        ' Position and size are set in code at load time, so they override whatever the designer
        ' gave the label.
        With Me.lblNavLocation
            .Location = New Point(181, 4)
            .Size = New System.Drawing.Size(96, 18)
        End With
        ' One connection stays open across control setup and data loading and is closed in
        ' Finally. An exception from any step shows its message and skips the steps after it.
        Try
            dcDBOverTime.Open()
            ' Must run before any record is displayed, because the combos need a DataSource before
            ' InizializzaCampi or BlankCampi set their SelectedValue.
            InizializzaControlli()
            ' CaricaDataSet swallows its own exceptions, so a failed load is not caught here; the
            ' row count below then sees whatever the table already holds.
            CaricaDataSet()
            If Me.dsP_Orologio.P_Orologio.Rows.Count > 0 Then
                Inizio()
                ' An iID of 0 means no specific record was requested, so the form stays where
                ' Inizio left it.
                If iID <> 0 Then
                    TrovaID(iID)
                End If
            Else
                Nuovo()
            End If
        Catch ex As Exception
            ' Errors are only reported; the form stays open in whatever state the failed step left
            ' it.
            MessageBox.Show(ex.Message)
        Finally
            dcDBOverTime.Close()

            oFrmStato.Close()
            oFrmStato.Dispose()
        End Try
    End Sub

    Private Sub InizializzaControlli()
        ' Nine separate copies are used because combos bound to the same DataTable share one
        ' CurrencyManager in WinForms. Choosing an item in one would then move the selection in
        ' all the others.
        Dim dtCopiaCausaliTimbratura1, dtCopiaCausaliTimbratura2, dtCopiaCausaliTimbratura3, dtCopiaCausaliTimbratura4 As DataTable
        Dim dtCopiaCausaliTimbratura5, dtCopiaCausaliTimbratura6, dtCopiaCausaliTimbratura7 As DataTable
        Dim dtCopiaCausaliTimbratura8, dtCopiaCausaliTimbratura9 As DataTable

        ' Each variable starts as Nothing and is used as a DataSource below, so the binding
        ' depends on CopyLookUpTable assigning it.
        CopyLookUpTable(dtComuni.dtLTCausaleTimbratura, dtCopiaCausaliTimbratura1, True, False)
        CopyLookUpTable(dtComuni.dtLTCausaleTimbratura, dtCopiaCausaliTimbratura2, True, False)
        CopyLookUpTable(dtComuni.dtLTCausaleTimbratura, dtCopiaCausaliTimbratura3, True, False)
        CopyLookUpTable(dtComuni.dtLTCausaleTimbratura, dtCopiaCausaliTimbratura4, True, False)
        CopyLookUpTable(dtComuni.dtLTCausaleTimbratura, dtCopiaCausaliTimbratura5, True, False)
        CopyLookUpTable(dtComuni.dtLTCausaleTimbratura, dtCopiaCausaliTimbratura6, True, False)
        CopyLookUpTable(dtComuni.dtLTCausaleTimbratura, dtCopiaCausaliTimbratura7, True, False)
        CopyLookUpTable(dtComuni.dtLTCausaleTimbratura, dtCopiaCausaliTimbratura8, True, False)
        CopyLookUpTable(dtComuni.dtLTCausaleTimbratura, dtCopiaCausaliTimbratura9, True, False)

        ' With ValueMember "ID", SelectedValue reads and writes the lookup's ID column while the
        ' list shows Descrizione; the same pairing is repeated for all nine combos.
        cbTasto1_IDMansione.DataSource = dtCopiaCausaliTimbratura1
        cbTasto1_IDMansione.DisplayMember = "Descrizione"
        cbTasto1_IDMansione.ValueMember = "ID"
        cbTasto2_IDMansione.DataSource = dtCopiaCausaliTimbratura2
        cbTasto2_IDMansione.DisplayMember = "Descrizione"
        cbTasto2_IDMansione.ValueMember = "ID"
        cbTasto3_IDMansione.DataSource = dtCopiaCausaliTimbratura3
        cbTasto3_IDMansione.DisplayMember = "Descrizione"
        cbTasto3_IDMansione.ValueMember = "ID"
        cbTasto4_IDMansione.DataSource = dtCopiaCausaliTimbratura4
        cbTasto4_IDMansione.DisplayMember = "Descrizione"
        cbTasto4_IDMansione.ValueMember = "ID"
        cbTasto5_IDMansione.DataSource = dtCopiaCausaliTimbratura5
        cbTasto5_IDMansione.DisplayMember = "Descrizione"
        cbTasto5_IDMansione.ValueMember = "ID"
        cbTasto6_IDMansione.DataSource = dtCopiaCausaliTimbratura6
        cbTasto6_IDMansione.DisplayMember = "Descrizione"
        cbTasto6_IDMansione.ValueMember = "ID"
        cbTasto7_IDMansione.DataSource = dtCopiaCausaliTimbratura7
        cbTasto7_IDMansione.DisplayMember = "Descrizione"
        cbTasto7_IDMansione.ValueMember = "ID"
        cbTasto8_IDMansione.DataSource = dtCopiaCausaliTimbratura8
        cbTasto8_IDMansione.DisplayMember = "Descrizione"
        cbTasto8_IDMansione.ValueMember = "ID"
        cbTasto9_IDMansione.DataSource = dtCopiaCausaliTimbratura9
        cbTasto9_IDMansione.DisplayMember = "Descrizione"
        cbTasto9_IDMansione.ValueMember = "ID"

    End Sub
    ''' <summary>
    ''' i is a zero-based index into P_Orologio.Rows, and an index outside the table throws. A
    ''' DBNull in any column fails the late-bound conversion to Text, Checked or Value. A number
    ''' outside a spinner's Minimum and Maximum makes NumericUpDown.Value throw.
    ''' </summary>
    Private Sub InizializzaCampi(ByVal i As Integer)
        editID.Text = dsP_Orologio.P_Orologio.Rows(i).Item("ID")
        editDescrizione.Text = dsP_Orologio.P_Orologio.Rows(i).Item("Descrizione")
        chkAttivo.Checked = dsP_Orologio.P_Orologio.Rows(i).Item("Attivo")
        editNomePrgScarico.Text = dsP_Orologio.P_Orologio.Rows(i).Item("NomePrgScarico")
        editNomeFileScarico.Text = dsP_Orologio.P_Orologio.Rows(i).Item("NomeFileScarico")
        nudLunghezzaTracciato.Value = dsP_Orologio.P_Orologio.Rows(i).Item("LunghezzaTracciato")
        nudNumBadge_Inizio.Value = dsP_Orologio.P_Orologio.Rows(i).Item("NumBadge_Inizio")
        nudNumBadge_Offset.Value = dsP_Orologio.P_Orologio.Rows(i).Item("NumBadge_Offset")
        nudGiorno_Inizio.Value = dsP_Orologio.P_Orologio.Rows(i).Item("Giorno_Inizio")
        nudMese_Inizio.Value = dsP_Orologio.P_Orologio.Rows(i).Item("Mese_Inizio")
        nudAnno_Inizio.Value = dsP_Orologio.P_Orologio.Rows(i).Item("Anno_Inizio")
        nudAnno_Offset.Value = dsP_Orologio.P_Orologio.Rows(i).Item("Anno_Offset")
        nudEntrataUscita_Inizio.Value = dsP_Orologio.P_Orologio.Rows(i).Item("EntrataUscita_Inizio")
        editEntrata_Codice.Text = dsP_Orologio.P_Orologio.Rows(i).Item("Entrata_Codice")
        editUscita_Codice.Text = dsP_Orologio.P_Orologio.Rows(i).Item("Uscita_Codice")
        nudOre_Inizio.Value = dsP_Orologio.P_Orologio.Rows(i).Item("Ore_Inizio")
        nudMinuti_Inizio.Value = dsP_Orologio.P_Orologio.Rows(i).Item("Minuti_Inizio")
        nudCausale_Inizio.Value = dsP_Orologio.P_Orologio.Rows(i).Item("Causale_Inizio")
        nudCausale_Offset.Value = dsP_Orologio.P_Orologio.Rows(i).Item("Causale_Offset")
        nudIDTerminale_Inizio.Value = dsP_Orologio.P_Orologio.Rows(i).Item("IDTerminale_Inizio")
        nudIDTerminale_Offset.Value = dsP_Orologio.P_Orologio.Rows(i).Item("IDTerminale_Offset")

        ' Each of the nine Tasto slots is a pair: a free-text causale code and a combo whose
        ' SelectedValue is matched against the lookup ID stored in the row.
        editTasto1_CodiceCausale.Text = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto1_CodiceCausale")
        cbTasto1_IDMansione.SelectedValue = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto1_IDMansione")
        editTasto2_CodiceCausale.Text = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto2_CodiceCausale")
        cbTasto2_IDMansione.SelectedValue = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto2_IDMansione")
        editTasto3_CodiceCausale.Text = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto3_CodiceCausale")
        cbTasto3_IDMansione.SelectedValue = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto3_IDMansione")
        editTasto4_CodiceCausale.Text = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto4_CodiceCausale")
        cbTasto4_IDMansione.SelectedValue = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto4_IDMansione")
        editTasto5_CodiceCausale.Text = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto5_CodiceCausale")
        cbTasto5_IDMansione.SelectedValue = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto5_IDMansione")
        editTasto6_CodiceCausale.Text = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto6_CodiceCausale")
        cbTasto6_IDMansione.SelectedValue = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto6_IDMansione")
        editTasto7_CodiceCausale.Text = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto7_CodiceCausale")
        cbTasto7_IDMansione.SelectedValue = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto7_IDMansione")
        editTasto8_CodiceCausale.Text = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto8_CodiceCausale")
        cbTasto8_IDMansione.SelectedValue = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto8_IDMansione")
        editTasto9_CodiceCausale.Text = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto9_CodiceCausale")
        cbTasto9_IDMansione.SelectedValue = dsP_Orologio.P_Orologio.Rows(i).Item("Tasto9_IDMansione")
    End Sub
    ''' <summary>
    ''' Puts the controls into the state for a new record; AggiornaCampi reads these values back if
    ''' the user saves without changing them.
    ''' </summary>
    Private Sub BlankCampi()
        ' A new record starts with the text "0" as its ID, and AggiornaCampi stores that text
        ' unchanged into the ID column.
        editID.Text = "0"
        editDescrizione.Text = ""
        chkAttivo.Checked = True
        editNomePrgScarico.Text = ""
        editNomeFileScarico.Text = ""
        nudLunghezzaTracciato.Value = 0
        nudNumBadge_Inizio.Value = 0
        ' Every _Inizio spinner starts at 0. Only four _Offset spinners get nonzero defaults:
        ' NumBadge 8, Anno 4, Causale 4 and IDTerminale 3.
        nudNumBadge_Offset.Value = 8
        nudGiorno_Inizio.Value = 0
        nudMese_Inizio.Value = 0
        nudAnno_Inizio.Value = 0
        nudAnno_Offset.Value = 4
        nudEntrataUscita_Inizio.Value = 0
        ' Entrata and Uscita default to the codes "1" and "2", held as text rather than numbers.
        editEntrata_Codice.Text = "1"
        editUscita_Codice.Text = "2"
        nudOre_Inizio.Value = 0
        nudMinuti_Inizio.Value = 0
        nudCausale_Inizio.Value = 0
        nudCausale_Offset.Value = 4
        nudIDTerminale_Inizio.Value = 0
        nudIDTerminale_Offset.Value = 3

        editTasto1_CodiceCausale.Text = ""
        ' The enum member is converted to Integer so that it compares against the ID values in the
        ' combo's list. A boxed enum value would not equal an Integer ID.
        cbTasto1_IDMansione.SelectedValue = CInt(Mansione.Nessuna)
        editTasto2_CodiceCausale.Text = ""
        cbTasto2_IDMansione.SelectedValue = CInt(Mansione.Nessuna)
        editTasto3_CodiceCausale.Text = ""
        cbTasto3_IDMansione.SelectedValue = CInt(Mansione.Nessuna)
        editTasto4_CodiceCausale.Text = ""
        cbTasto4_IDMansione.SelectedValue = CInt(Mansione.Nessuna)
        editTasto5_CodiceCausale.Text = ""
        cbTasto5_IDMansione.SelectedValue = CInt(Mansione.Nessuna)
        editTasto6_CodiceCausale.Text = ""
        cbTasto6_IDMansione.SelectedValue = CInt(Mansione.Nessuna)
        editTasto7_CodiceCausale.Text = ""
        cbTasto7_IDMansione.SelectedValue = CInt(Mansione.Nessuna)
        editTasto8_CodiceCausale.Text = ""
        cbTasto8_IDMansione.SelectedValue = CInt(Mansione.Nessuna)
        editTasto9_CodiceCausale.Text = ""
        cbTasto9_IDMansione.SelectedValue = CInt(Mansione.Nessuna)
    End Sub
    ''' <summary>
    ''' Acts only in the "Nuovo" and "Modifica" modes; any other mode, such as "Visione", writes
    ''' nothing. In "Nuovo" the index i is ignored. Only the in-memory DataTable changes here; no
    ''' adapter or connection call is made.
    ''' </summary>
    Private Sub AggiornaCampi(ByVal i As Integer)
        If sModalitaForm = "Nuovo" Then
            Dim row As DataRow
            ' NewRow only creates a detached row with the table's schema; the row becomes part of
            ' the table only when Rows.Add runs at the end.
            row = dsP_Orologio.P_Orologio.NewRow
            row("ID") = editID.Text
            row("Descrizione") = editDescrizione.Text
            row("Attivo") = chkAttivo.Checked
            row("NomePrgScarico") = editNomePrgScarico.Text
            row("NomeFileScarico") = editNomeFileScarico.Text
            row("LunghezzaTracciato") = nudLunghezzaTracciato.Value
            row("NumBadge_Inizio") = nudNumBadge_Inizio.Value
            row("NumBadge_Offset") = nudNumBadge_Offset.Value
            row("Giorno_Inizio") = nudGiorno_Inizio.Value
            row("Mese_Inizio") = nudMese_Inizio.Value
            row("Anno_Inizio") = nudAnno_Inizio.Value
            row("Anno_Offset") = nudAnno_Offset.Value
            row("EntrataUscita_Inizio") = nudEntrataUscita_Inizio.Value
            row("Entrata_Codice") = editEntrata_Codice.Text
            row("Uscita_Codice") = editUscita_Codice.Text
            row("Ore_Inizio") = nudOre_Inizio.Value
            row("Minuti_Inizio") = nudMinuti_Inizio.Value
            row("Causale_Inizio") = nudCausale_Inizio.Value
            row("Causale_Offset") = nudCausale_Offset.Value
            row("IDTerminale_Inizio") = nudIDTerminale_Inizio.Value
            row("IDTerminale_Offset") = nudIDTerminale_Offset.Value

            row("Tasto1_CodiceCausale") = editTasto1_CodiceCausale.Text
            ' SelectedValue is Nothing when no item is selected, so what gets stored then depends
            ' on how the DataRow converts Nothing for this column.
            row("Tasto1_IDMansione") = cbTasto1_IDMansione.SelectedValue
            row("Tasto2_CodiceCausale") = editTasto2_CodiceCausale.Text
            row("Tasto2_IDMansione") = cbTasto2_IDMansione.SelectedValue
            row("Tasto3_CodiceCausale") = editTasto3_CodiceCausale.Text
            row("Tasto3_IDMansione") = cbTasto3_IDMansione.SelectedValue
            row("Tasto4_CodiceCausale") = editTasto4_CodiceCausale.Text
            row("Tasto4_IDMansione") = cbTasto4_IDMansione.SelectedValue
            row("Tasto5_CodiceCausale") = editTasto5_CodiceCausale.Text
            row("Tasto5_IDMansione") = cbTasto5_IDMansione.SelectedValue
            row("Tasto6_CodiceCausale") = editTasto6_CodiceCausale.Text
            row("Tasto6_IDMansione") = cbTasto6_IDMansione.SelectedValue
            row("Tasto7_CodiceCausale") = editTasto7_CodiceCausale.Text
            row("Tasto7_IDMansione") = cbTasto7_IDMansione.SelectedValue
            row("Tasto8_CodiceCausale") = editTasto8_CodiceCausale.Text
            row("Tasto8_IDMansione") = cbTasto8_IDMansione.SelectedValue
            row("Tasto9_CodiceCausale") = editTasto9_CodiceCausale.Text
            row("Tasto9_IDMansione") = cbTasto9_IDMansione.SelectedValue
            ' Rows.Add applies the table's constraints, so a key that is already present (for
            ' example two unsaved records both with ID "0", if ID is the key) throws here. In that
            ' case nothing is added.
            dsP_Orologio.P_Orologio.Rows.Add(row)
        ElseIf sModalitaForm = "Modifica" Then
            ' Overwrites row i in place, which marks it as Modified. The row must still be the one
            ' displayed, or another record's values are replaced.
            dsP_Orologio.P_Orologio.Rows(i).Item("ID") = editID.Text
            dsP_Orologio.P_Orologio.Rows(i).Item("Descrizione") = editDescrizione.Text
            dsP_Orologio.P_Orologio.Rows(i).Item("Attivo") = chkAttivo.Checked
            dsP_Orologio.P_Orologio.Rows(i).Item("NomePrgScarico") = editNomePrgScarico.Text
            dsP_Orologio.P_Orologio.Rows(i).Item("NomeFileScarico") = editNomeFileScarico.Text
            dsP_Orologio.P_Orologio.Rows(i).Item("LunghezzaTracciato") = nudLunghezzaTracciato.Value
            dsP_Orologio.P_Orologio.Rows(i).Item("NumBadge_Inizio") = nudNumBadge_Inizio.Value
            dsP_Orologio.P_Orologio.Rows(i).Item("NumBadge_Offset") = nudNumBadge_Offset.Value
            dsP_Orologio.P_Orologio.Rows(i).Item("Giorno_Inizio") = nudGiorno_Inizio.Value
            dsP_Orologio.P_Orologio.Rows(i).Item("Mese_Inizio") = nudMese_Inizio.Value
            dsP_Orologio.P_Orologio.Rows(i).Item("Anno_Inizio") = nudAnno_Inizio.Value
            dsP_Orologio.P_Orologio.Rows(i).Item("Anno_Offset") = nudAnno_Offset.Value
            dsP_Orologio.P_Orologio.Rows(i).Item("EntrataUscita_Inizio") = nudEntrataUscita_Inizio.Value
            dsP_Orologio.P_Orologio.Rows(i).Item("Entrata_Codice") = editEntrata_Codice.Text
            dsP_Orologio.P_Orologio.Rows(i).Item("Uscita_Codice") = editUscita_Codice.Text
            dsP_Orologio.P_Orologio.Rows(i).Item("Ore_Inizio") = nudOre_Inizio.Value
            dsP_Orologio.P_Orologio.Rows(i).Item("Minuti_Inizio") = nudMinuti_Inizio.Value
            dsP_Orologio.P_Orologio.Rows(i).Item("Causale_Inizio") = nudCausale_Inizio.Value
            dsP_Orologio.P_Orologio.Rows(i).Item("Causale_Offset") = nudCausale_Offset.Value
            dsP_Orologio.P_Orologio.Rows(i).Item("IDTerminale_Inizio") = nudIDTerminale_Inizio.Value
            dsP_Orologio.P_Orologio.Rows(i).Item("IDTerminale_Offset") = nudIDTerminale_Offset.Value

            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto1_CodiceCausale") = editTasto1_CodiceCausale.Text
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto1_IDMansione") = cbTasto1_IDMansione.SelectedValue
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto2_CodiceCausale") = editTasto2_CodiceCausale.Text
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto2_IDMansione") = cbTasto2_IDMansione.SelectedValue
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto3_CodiceCausale") = editTasto3_CodiceCausale.Text
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto3_IDMansione") = cbTasto3_IDMansione.SelectedValue
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto4_CodiceCausale") = editTasto4_CodiceCausale.Text
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto4_IDMansione") = cbTasto4_IDMansione.SelectedValue
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto5_CodiceCausale") = editTasto5_CodiceCausale.Text
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto5_IDMansione") = cbTasto5_IDMansione.SelectedValue
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto6_CodiceCausale") = editTasto6_CodiceCausale.Text
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto6_IDMansione") = cbTasto6_IDMansione.SelectedValue
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto7_CodiceCausale") = editTasto7_CodiceCausale.Text
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto7_IDMansione") = cbTasto7_IDMansione.SelectedValue
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto8_CodiceCausale") = editTasto8_CodiceCausale.Text
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto8_IDMansione") = cbTasto8_IDMansione.SelectedValue
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto9_CodiceCausale") = editTasto9_CodiceCausale.Text
            dsP_Orologio.P_Orologio.Rows(i).Item("Tasto9_IDMansione") = cbTasto9_IDMansione.SelectedValue
        End If
    End Sub
    ''' <summary>
    ''' Loading failures are shown here and never re-thrown, so callers carry on with the dataset as
    ''' it is.
    ''' </summary>
    Private Sub CaricaDataSet()
        Try
            LoadDataSet(daP_Orologio, dsP_Orologio)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The parameter has the same name as the mode field and hides it inside this method, so only
    ''' the argument passed in decides the buttons. In "Visione" every button except Registra and
    ''' Annulla is enabled.
    ''' </summary>
    Private Sub AbilitaBtnToolBar(ByRef sModalitaForm As String)
        tbBtnNuovo.Enabled = (sModalitaForm = "Visione")
        tbBtnModifica.Enabled = (sModalitaForm = "Visione")
        ' Registra is the only button enabled in both edit modes. In "Nuovo" it is the only
        ' enabled button, because Annulla is tied to "Modifica" alone. Any unrecognised mode
        ' string disables every button.
        tbBtnRegistra.Enabled = (sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica")
        tbBtnCancella.Enabled = (sModalitaForm = "Visione")
        tbBtnRicerca.Enabled = (sModalitaForm = "Visione")
        tbBtnInizio.Enabled = (sModalitaForm = "Visione")
        tbBtnIndietro.Enabled = (sModalitaForm = "Visione")
        tbBtnAvanti.Enabled = (sModalitaForm = "Visione")
        tbBtnUltimo.Enabled = (sModalitaForm = "Visione")
        tbBtnAnnulla.Enabled = (sModalitaForm = "Modifica")
        tbBtnAnteprima.Enabled = (sModalitaForm = "Visione")
        tbBtnStampa.Enabled = (sModalitaForm = "Visione")
    End Sub

#End Region

End Class
