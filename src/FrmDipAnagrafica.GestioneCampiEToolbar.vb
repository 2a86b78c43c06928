' Manages the employee form's personal-data fields and toolbar: loading the record, filling
' controls from it, writing controls back to it, and enabling buttons and fields by mode. Load
' binds the lookup combos, then fills the dataset for iIDDipendente, then picks Visione or Nuovo
' depending on whether a row came back. The mode strings "Visione", "Nuovo" and "Modifica", held
' in sModalitaForm and sModalitaTabAnagrafica, drive every Enabled flag here. InizializzaCampi and
' AggiornaCampi move data between dsD_Anagrafica and the controls in opposite directions.
' tbForm_ButtonClick is the single entry point from the toolbar.
Imports Compona.Editors.Utility
Imports System.Data.OleDb

Partial Public Class FrmDipAnagrafica
    Inherits System.Windows.Forms.Form

#Region "  Metodi Inizializzazione Form e Controlli "

    ''' <summary>
    ''' Startup runs in a fixed order: status window, connection strings, open connection, bind
    ''' combos, load data, then choose Visione or Nuovo. Any exception is only shown in a message
    ''' box, and the Finally block always closes the connection and the status window.
    ''' </summary>
    Private Sub FrmDipAnagrafica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The wait window is shown before any work so it covers the whole startup, and it is
        ' closed and disposed in Finally.
        oFrmStato = New FrmStato : oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")

        ' The tab's mode starts equal to the form's mode; TabContenitore_Click later reads
        ' sModalitaTabAnagrafica to set the toolbar.
        sModalitaTabAnagrafica = sModalitaForm

        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        dcDBOverTimeLog.ConnectionString = sConnectionStringDBServerLog

        lblNavLocation.Location = New System.Drawing.Point(181, 4)
        lblNavLocation.Size = New System.Drawing.Size(96, 18)

        Try
            ' The connection stays open only for the combo binding and the data load, and is
            ' closed in Finally whatever happens.
            dcDBOverTime.Open()

            'Inizializzo i Controlli sul Form
            InizializzaControlli()

            ' Combos are bound first, so that filling fields from a row can set SelectedValue
            ' against loaded lookup lists.
            CaricaDataSet()

            ' Zero rows, for example when no record matches iIDDipendente, sends the form straight
            ' into Nuovo instead of Visione.
            If dsD_Anagrafica.D_Anagrafica.Rows.Count > 0 Then
                Visione()
            Else
                Nuovo()
            End If

        Catch err As Exception
            MessageBox.Show(err.Message)
        Finally
            dcDBOverTime.Close()

            oFrmStato.Close() : oFrmStato.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Binds the three lookup combos with ValueMember "ID", so code can select and read them by
    ''' numeric ID. DisplayMember "Descrizione" is the text that FindStringExact in BlankCampi
    ''' searches.
    ''' </summary>
    Private Sub InizializzaControlli()
        cbStatoCivile.DataSource = dtComuni.dtLTStatoCivile
        cbStatoCivile.DisplayMember = "Descrizione"
        cbStatoCivile.ValueMember = "ID"

        cbTitoloStudio.DataSource = dtComuni.dtLTTitoloStudio
        cbTitoloStudio.DisplayMember = "Descrizione"
        cbTitoloStudio.ValueMember = "ID"

        cbRegione.DataSource = dtComuni.dtLTRegione
        cbRegione.DisplayMember = "Descrizione"
        cbRegione.ValueMember = "ID"
    End Sub

#End Region

#Region "  Metodi CRUD del Form "

    ''' <summary>
    ''' Copies row i of D_Anagrafica into the controls; i must be a valid row index. Only
    ''' DataNascita is checked for DBNull here. Titolo and Sesso are matched by item, while the
    ''' three lookups are matched by ID through SelectedValue.
    ''' </summary>
    Private Sub InizializzaCampi(ByVal i As Integer)
        editIDDipendente.Text = dsD_Anagrafica.D_Anagrafica(i).Item("IDDipendente")

        cbTitolo.SelectedItem = dsD_Anagrafica.D_Anagrafica(i).Item("Titolo")

        editCognome.Text = dsD_Anagrafica.D_Anagrafica(i).Item("Cognome")
        editNome.Text = dsD_Anagrafica.D_Anagrafica(i).Item("Nome")

        ' A null birth date is shown as an empty string. IIf evaluates both branches, but the
        ' value assigned is chosen by the test.
        editDataNascita.Text = IIf(dsD_Anagrafica.D_Anagrafica(i).Item("DataNascita") Is DBNull.Value, "", dsD_Anagrafica.D_Anagrafica(i).Item("DataNascita"))
        cbSesso.SelectedItem = dsD_Anagrafica.D_Anagrafica(i).Item("Sesso")
        editComuneNascita.Text = dsD_Anagrafica.D_Anagrafica(i).Item("ComuneNascita")
        editProvinciaNascita.Text = dsD_Anagrafica.D_Anagrafica(i).Item("ProvinciaNascita")
        editCodiceFiscale.Text = dsD_Anagrafica.D_Anagrafica(i).Item("CodiceFiscale")
        editCittadinanza.Text = dsD_Anagrafica.D_Anagrafica(i).Item("Cittadinanza")

        ' CInt turns the stored ID into an Integer before it is matched against the combo's ID
        ' ValueMember.
        cbStatoCivile.SelectedValue = CInt(dsD_Anagrafica.D_Anagrafica(i).Item("IDStatoCivile"))
        cbTitoloStudio.SelectedValue = CInt(dsD_Anagrafica.D_Anagrafica(i).Item("IDTitoloStudio"))

        editIndirizzo.Text = dsD_Anagrafica.D_Anagrafica(i).Item("Indirizzo")
        editCAP.Text = dsD_Anagrafica.D_Anagrafica(i).Item("CAP")
        editCitta.Text = dsD_Anagrafica.D_Anagrafica(i).Item("Citta")
        editProvincia.Text = dsD_Anagrafica.D_Anagrafica(i).Item("Provincia")

        editTelefono1.Text = dsD_Anagrafica.D_Anagrafica(i).Item("Telefono1")
        editTelefono2.Text = dsD_Anagrafica.D_Anagrafica(i).Item("Telefono2")
        editTelefono3.Text = dsD_Anagrafica.D_Anagrafica(i).Item("Telefono3")
        editEmail.Text = dsD_Anagrafica.D_Anagrafica(i).Item("EMail")

        editTesseraRegionale.Text = dsD_Anagrafica.D_Anagrafica(i).Item("TesseraRegionale")
        editMedicoBase.Text = dsD_Anagrafica.D_Anagrafica(i).Item("MedicoBase")
        editCodMedicoBase.Text = dsD_Anagrafica.D_Anagrafica(i).Item("CodMedicoBase")

        ' As with the other lookups, the region combo is positioned by its numeric ID, not by its
        ' text.
        cbRegione.SelectedValue = CInt(dsD_Anagrafica.D_Anagrafica(i).Item("IDRegione"))
        editASL.Text = dsD_Anagrafica.D_Anagrafica(i).Item("ASL")

        ' Must run after editDataNascita is filled, because the age is computed from that text; an
        ' empty date text is what CalcolaEta receives for a null date.
        editEta.Text = CalcolaEta(editDataNascita.Text)

    End Sub

    ''' <summary>
    ''' Resets the controls to defaults for a new record. ID "0" is what AbilitaControlli treats as
    ''' "no saved employee", which disables the side buttons.
    ''' </summary>
    Private Sub BlankCampi()
        ' The Integer 0 is converted to the text "0".
        editIDDipendente.Text = 0

        ' Combos are defaulted by exact display text. If the text is absent, FindStringExact
        ' returns -1, and SelectedIndex -1 leaves the combo with no selection.
        cbTitolo.SelectedIndex = cbTitolo.FindStringExact("Sig.")
        editCognome.Text = ""
        editNome.Text = ""

        editDataNascita.Text = ""
        cbSesso.SelectedIndex = cbSesso.FindStringExact("M")
        editComuneNascita.Text = ""
        editProvinciaNascita.Text = ""
        editCodiceFiscale.Text = ""
        editCittadinanza.Text = "Italiana"

        ' These searches match the lookup tables' Descrizione column, so the default depends on
        ' that text existing in dtComuni.
        cbStatoCivile.SelectedIndex = cbStatoCivile.FindStringExact("Coniugato/a")
        cbTitoloStudio.SelectedIndex = cbTitoloStudio.FindStringExact("Lic.Medie Superiore")

        editIndirizzo.Text = ""
        editCAP.Text = "00100"
        editCitta.Text = "Roma"
        editProvincia.Text = "RM"

        editTelefono1.Text = ""
        editTelefono2.Text = ""
        editTelefono3.Text = ""
        editEmail.Text = ""

        editTesseraRegionale.Text = ""
        editMedicoBase.Text = ""
        editCodMedicoBase.Text = ""

        cbRegione.SelectedIndex = cbRegione.FindStringExact("Lazio")
        editASL.Text = ""

        editDataNascita.Text = ""
    End Sub

    ''' <summary>
    ''' Writes the controls into the dataset according to sModalitaForm. "Nuovo" builds and appends
    ''' a new row and ignores i. "Modifica" overwrites row i in place. Any other mode changes
    ''' nothing. Only the in-memory table changes here; no database call is made.
    ''' </summary>
    Private Sub AggiornaCampi(ByVal i As Integer)
        If sModalitaForm = "Nuovo" Then
            'Passaggio Parametri
            Dim row As DataRow = dsD_Anagrafica.D_Anagrafica.NewRow

            row("Titolo") = cbTitolo.SelectedItem
            row("Cognome") = editCognome.Text
            row("Nome") = editNome.Text

            ' Text that IsDate rejects, such as an empty field, is stored as DBNull rather than
            ' failing the date column; for example "" becomes DBNull.
            row("DataNascita") = IIf(Not IsDate(editDataNascita.Text), DBNull.Value, editDataNascita.Text)
            row("Sesso") = cbSesso.SelectedItem
            row("ComuneNascita") = editComuneNascita.Text
            row("ProvinciaNascita") = editProvinciaNascita.Text
            row("CodiceFiscale") = editCodiceFiscale.Text
            row("Cittadinanza") = editCittadinanza.Text

            ' SelectedValue gives the lookup ID, not the shown text, because ValueMember is "ID".
            row("IDStatoCivile") = cbStatoCivile.SelectedValue
            row("IDTitoloStudio") = cbTitoloStudio.SelectedValue

            row("Indirizzo") = editIndirizzo.Text
            row("CAP") = editCAP.Text
            row("Citta") = editCitta.Text
            row("Provincia") = editProvincia.Text

            row("Telefono1") = editTelefono1.Text
            row("Telefono2") = editTelefono2.Text
            row("Telefono3") = editTelefono3.Text
            row("EMail") = editEmail.Text

            row("TesseraRegionale") = editTesseraRegionale.Text
            row("MedicoBase") = editMedicoBase.Text
            row("CodMedicoBase") = editCodMedicoBase.Text

            row("IDRegione") = cbRegione.SelectedValue
            row("ASL") = editASL.Text

            ' The row joins the table, in Added state, only at this point; the assignments above
            ' only fill a detached row.
            dsD_Anagrafica.D_Anagrafica.Rows.Add(row)

        ElseIf sModalitaForm = "Modifica" Then
            ' The ID text from the control is written back into the existing row's key column.
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("IDDipendente") = editIDDipendente.Text

            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("Titolo") = cbTitolo.SelectedItem
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("Cognome") = editCognome.Text
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("Nome") = editNome.Text

            ' Uses the same date rule as a new row: an unparseable date becomes DBNull.
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("DataNascita") = IIf(Not IsDate(editDataNascita.Text), DBNull.Value, editDataNascita.Text)
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("Sesso") = cbSesso.SelectedItem
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("ComuneNascita") = editComuneNascita.Text
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("ProvinciaNascita") = editProvinciaNascita.Text
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("CodiceFiscale") = editCodiceFiscale.Text
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("Cittadinanza") = editCittadinanza.Text

            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("IDStatoCivile") = cbStatoCivile.SelectedValue
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("IDTitoloStudio") = cbTitoloStudio.SelectedValue

            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("Indirizzo") = editIndirizzo.Text
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("CAP") = editCAP.Text
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("Citta") = editCitta.Text
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("Provincia") = editProvincia.Text

            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("Telefono1") = editTelefono1.Text
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("Telefono2") = editTelefono2.Text
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("Telefono3") = editTelefono3.Text
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("EMail") = editEmail.Text

            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("TesseraRegionale") = editTesseraRegionale.Text
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("MedicoBase") = editMedicoBase.Text
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("CodMedicoBase") = editCodMedicoBase.Text

            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("IDRegione") = cbRegione.SelectedValue
            dsD_Anagrafica.D_Anagrafica.Rows(i).Item("ASL") = editASL.Text
        End If

    End Sub

    ''' <summary>
    ''' Sets the select parameter to the current iIDDipendente before filling, so the dataset holds
    ''' that employee's rows. Errors are shown and swallowed, so callers go on to test Rows.Count on
    ''' whatever the table then holds.
    ''' </summary>
    Private Sub CaricaDataSet()
        Try
            'Aggiorno il Dataset che contiene il Resultset della Query settando il valore del Parametro
            daD_Anagrafica.SelectCommand.Parameters.Item("IDDipendente").Value = iIDDipendente
            LoadDataSet(daD_Anagrafica, dsD_Anagrafica)

        Catch err As Exception
            MessageBox.Show(err.Message)

        End Try

    End Sub

#End Region

#Region "  Metodi per la Gestione Toolbar "

    ''' <summary>
    ''' Sets each toolbar button's Enabled flag from the mode string. "Visione" enables navigation,
    ''' Nuovo, Modifica, Cancella, Ricerca and printing. Registra is enabled only in "Nuovo" or
    ''' "Modifica", and Annulla only in "Modifica". Any other string disables every button set here.
    ''' tbBtnChiudi is never touched.
    ''' </summary>
    Private Sub AbilitaBtnToolBar(ByRef sModalitaForm As String)
        'stato del bottone Nuovo
        tbBtnNuovo.Enabled = (sModalitaForm = "Visione")

        'stato del bottone Modifica
        tbBtnModifica.Enabled = (sModalitaForm = "Visione")

        'stato del bottone Registra
        tbBtnRegistra.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))

        'stato del bottone Cancella
        tbBtnCancella.Enabled = (sModalitaForm = "Visione")

        'stato del bottone Ricerca
        tbBtnRicerca.Enabled = (sModalitaForm = "Visione")

        ' The four navigation buttons are usable only while viewing, so the current row cannot
        ' change during an edit.
        tbBtnInizio.Enabled = (sModalitaForm = "Visione")
        tbBtnIndietro.Enabled = (sModalitaForm = "Visione")
        tbBtnAvanti.Enabled = (sModalitaForm = "Visione")
        tbBtnUltimo.Enabled = (sModalitaForm = "Visione")

        'stato del bottone Annulla
        tbBtnAnnulla.Enabled = (sModalitaForm = "Modifica")

        'stato del bottone Anteprima
        tbBtnAnteprima.Enabled = (sModalitaForm = "Visione")

        'stato del bottone Stampa
        tbBtnStampa.Enabled = (sModalitaForm = "Visione")

    End Sub

    ''' <summary>
    ''' Title and name fields are editable only in "Nuovo" or "Modifica". The seven side buttons
    ''' depend on the ID text instead of the mode: for example " 0 " trims to "0" and disables them,
    ''' while "15" enables them. Tab-specific fields are handled only for "TabAnagrafica".
    ''' </summary>
    Private Sub AbilitaControlli(ByRef sTabSelezionato As String, ByVal sModalitaForm As String)
        'Campi Primari dell'Anagrafica
        cbTitolo.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        editCognome.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        editNome.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))

        'Pulsantiere e Label
        btnAmministrazione.Enabled = (editIDDipendente.Text.Trim <> "0")
        btnOrarioLavoro.Enabled = (editIDDipendente.Text.Trim <> "0")
        btnStampe.Enabled = (editIDDipendente.Text.Trim <> "0")
        btnExport.Enabled = (editIDDipendente.Text.Trim <> "0")
        btnTrasferimenti.Enabled = (editIDDipendente.Text.Trim <> "0")
        btnCartellino.Enabled = (editIDDipendente.Text.Trim <> "0")
        btnContatori.Enabled = (editIDDipendente.Text.Trim <> "0")

        ' Only this tab has a per-tab handler; for any other tab name only the shared controls
        ' above are updated.
        If sTabSelezionato = "TabAnagrafica" Then
            AbilitaControlliTabAnagrafica(sModalitaForm)
        End If

    End Sub

    ''' <summary>
    ''' Records the mode in sModalitaTabAnagrafica, which TabContenitore_Click reads back, then
    ''' makes every tab field editable only in "Nuovo" or "Modifica". When called with that same
    ''' field passed ByRef, the assignment leaves it unchanged.
    ''' </summary>
    Private Sub AbilitaControlliTabAnagrafica(ByRef sModalitaForm As String)
        sModalitaTabAnagrafica = sModalitaForm
        editDataNascita.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        cbSesso.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        editComuneNascita.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        editProvinciaNascita.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        editCodiceFiscale.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        editCittadinanza.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))

        cbStatoCivile.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        cbTitoloStudio.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))

        editIndirizzo.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        editCAP.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        editCitta.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        editProvincia.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))

        editTelefono1.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        editTelefono2.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        editTelefono3.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        editEmail.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))

        editTesseraRegionale.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        editMedicoBase.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        editCodMedicoBase.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))

        cbRegione.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        editASL.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
    End Sub

#End Region


    ''' <summary>
    ''' On a tab click the toolbar follows the tab's own mode; the field states are refreshed only
    ''' when the selected tab is TabAnagrafica.
    ''' </summary>
    Private Sub TabContenitore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabContenitore.Click
        'Gestisco solo lo stato dei Pulsanti della ToolBar, i Controlli verranno gestiti al Puntamento sul Tab
        AbilitaBtnToolBar(sModalitaTabAnagrafica)

        'Sincronizzo i Tab
        If TabContenitore.SelectedTab.Name = "TabAnagrafica" Then
            ' The literal tab name is passed, so AbilitaControlli takes its TabAnagrafica branch.
            AbilitaControlli("TabAnagrafica", sModalitaTabAnagrafica)
        End If

    End Sub

    Private Sub SincronizzaTab(ByVal sTabSelezionato As String)

    End Sub

    ''' <summary>
    ''' Dispatches by comparing the clicked button's reference with each toolbar field; buttons with
    ''' no matching branch do nothing.
    ''' </summary>
    Private Sub tbForm_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbForm.ButtonClick
        If e.Button Is tbBtnNuovo Then
            Nuovo()
        ElseIf e.Button Is tbBtnModifica Then
            Modifica()
        ElseIf e.Button Is tbBtnRegistra Then
            ' Registra runs only when CtrlValiditaForm returns True; on False the click has no
            ' further effect.
            If CtrlValiditaForm() Then
                Registra()
            End If
        ElseIf e.Button Is tbBtnCancella Then
            Cancella()
        ElseIf e.Button Is tbBtnRicerca Then

        ElseIf e.Button Is tbBtnInizio Then
            Inizio()
        ElseIf e.Button Is tbBtnIndietro Then
            Indietro()
        ElseIf e.Button Is tbBtnAvanti Then
            Avanti()
        ElseIf e.Button Is tbBtnUltimo Then
            Ultimo()
        ElseIf e.Button Is tbBtnAnnulla Then
            Annulla()
        ElseIf e.Button Is tbBtnAnteprima Then

        ElseIf e.Button Is tbBtnStampa Then

        ElseIf e.Button Is tbBtnChiudi Then
            ' Closing goes through the normal form close.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the dataset for iIDDipendente, then shows the first record with Inizio, or falls
    ''' back to Nuovo when nothing was loaded. This mirrors the choice made in Load, but uses Inizio
    ''' instead of Visione.
    ''' </summary>
    Private Sub Annulla()
        CaricaDataSet()

        If dsD_Anagrafica.D_Anagrafica.Rows.Count > 0 Then
            Inizio()
        Else
            Nuovo()
        End If

    End Sub

End Class
