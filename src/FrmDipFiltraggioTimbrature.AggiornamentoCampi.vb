' Moves data between this form's controls and the dataset of hourly filter rows, and keeps the
' toolbar and controls in step with the form's mode string. The mode values "Nuovo", "Modifica"
' and "Visione" choose the behaviour. CaricaDataSet fills ds_FiltraggioOrario through
' daD_FiltraggioOrario, restricted to the current iIDSchemaLavoro. AggiornaCampi then writes the
' edit boxes and combo selections back into D_FiltraggioOrario, either as a new row or over an
' existing one. AbilitaBtnToolBar and AbilitaControlli read the same mode string to decide which
' buttons and fields are usable, so the mode must be set before either is called.
Partial Public Class FrmDipFiltraggioTimbrature
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "


#End Region

#Region " Routine Generali "


    ''' <summary>
    ''' Copies the four filter groups F1 to F4 from the controls into D_FiltraggioOrario. The
    ''' argument i is used only in "Modifica" mode, where it must be a valid row index (0 to
    ''' Rows.Count - 1) or the row lookup throws. In "Nuovo" mode i is ignored. With any other mode,
    ''' including "Visione", nothing is written.
    ''' </summary>
    Private Sub AggiornaCampi(ByVal i As Integer)
        '***************************************************************
        'Routine: AggiornaCampi
        'Arg: i, intero che specifica l'indice della tabella da aggiornare sul Dataset
        'Scopo: In questa routine, viene inserito sul dataset un nuovo elemento,
        'quando nuovo, se non in modifica, ne aggiorna i valori.
        '***************************************************************

        Dim row As DataRow

        ' The mode must match the literal "Nuovo" or "Modifica"; any other spelling falls through
        ' both branches and silently writes nothing.
        If sModalitaForm = "Nuovo" Then 'INS
            ' NewRow builds a detached row with the table's schema, so the assignments below do
            ' not touch the table until Rows.Add runs.
            row = ds_FiltraggioOrario.D_FiltraggioOrario.NewRow

            '**** NON TOCCARE **** (primo campo dell'insieme importato della tabella esterna)
            row("ID") = editID.Text

            '**** E' possibile modificare il resto di questo insieme ****
            row("IDDipendente") = iIDDipendente
            ' The employee and schema IDs come from form fields, not controls, so they must
            ' already hold the current record's values when this routine runs.
            row("IDSchemaLavoro") = iIDSchemaLavoro

            ' Text is assigned as a string and the DataColumn converts it to the column's type.
            ' Text that cannot be converted raises an exception here, and because the row is not
            ' yet added, the table is left unchanged.
            row("F1_Entrata1") = editF1_Entrata1.Text
            row("F1_Entrata2") = editF1_Entrata2.Text
            row("F1_EntrataFiltrata") = editF1_EntrataFiltrata.Text
            row("F1_EntrataAuto") = editF1_EntrataAuto.Text
            row("F1_Uscita1") = editF1_Uscita1.Text
            row("F1_Uscita2") = editF1_Uscita2.Text
            row("F1_UscitaFiltrata") = editF1_UscitaFiltrata.Text
            row("F1_UscitaAuto") = editF1_UscitaAuto.Text
            row("F1_Totale1") = editF1_Totale1.Text
            row("F1_Totale2") = editF1_Totale2.Text
            row("F1_TotaleFiltrato") = editF1_TotaleFiltrato.Text
            ' SelectedValue is the combo's value member, not its displayed text, so each combo's
            ' ValueMember must match the values the column expects.
            row("F1_ApplicaTurno") = cbFiltroF1_ApplicaTurno.SelectedValue
            row("F1_ApplicaMansione") = cbFiltroF1_ApplicaMansione.SelectedValue


            ' The F2, F3 and F4 groups repeat the F1 pattern field for field. A column added to
            ' one group must also be added to the matching block in the "Modifica" branch, or
            ' edits and inserts will store different sets of fields.
            row("F2_Entrata1") = editF2_Entrata1.Text
            row("F2_Entrata2") = editF2_Entrata2.Text
            row("F2_EntrataFiltrata") = editF2_EntrataFiltrata.Text
            row("F2_EntrataAuto") = editF2_EntrataAuto.Text
            row("F2_Uscita1") = editF2_Uscita1.Text
            row("F2_Uscita2") = editF2_Uscita2.Text
            row("F2_UscitaFiltrata") = editF2_UscitaFiltrata.Text
            row("F2_UscitaAuto") = editF2_UscitaAuto.Text
            row("F2_Totale1") = editF2_Totale1.Text
            row("F2_Totale2") = editF2_Totale2.Text
            row("F2_TotaleFiltrato") = editF2_TotaleFiltrato.Text
            row("F2_ApplicaTurno") = cbFiltroF2_ApplicaTurno.SelectedValue
            row("F2_ApplicaMansione") = cbFiltroF2_ApplicaMansione.SelectedValue


            row("F3_Entrata1") = editF3_Entrata1.Text
            row("F3_Entrata2") = editF3_Entrata2.Text
            row("F3_EntrataFiltrata") = editF3_EntrataFiltrata.Text
            row("F3_EntrataAuto") = editF3_EntrataAuto.Text
            row("F3_Uscita1") = editF3_Uscita1.Text
            row("F3_Uscita2") = editF3_Uscita2.Text
            row("F3_UscitaFiltrata") = editF3_UscitaFiltrata.Text
            row("F3_UscitaAuto") = editF3_UscitaAuto.Text
            row("F3_Totale1") = editF3_Totale1.Text
            row("F3_Totale2") = editF3_Totale2.Text
            row("F3_TotaleFiltrato") = editF3_TotaleFiltrato.Text
            row("F3_ApplicaTurno") = cbFiltroF3_ApplicaTurno.SelectedValue
            row("F3_ApplicaMansione") = cbFiltroF3_ApplicaMansione.SelectedValue


            row("F4_Entrata1") = editF4_Entrata1.Text
            row("F4_Entrata2") = editF4_Entrata2.Text
            row("F4_EntrataFiltrata") = editF4_EntrataFiltrata.Text
            row("F4_EntrataAuto") = editF4_EntrataAuto.Text
            row("F4_Uscita1") = editF4_Uscita1.Text
            row("F4_Uscita2") = editF4_Uscita2.Text
            row("F4_UscitaFiltrata") = editF4_UscitaFiltrata.Text
            row("F4_UscitaAuto") = editF4_UscitaAuto.Text
            row("F4_Totale1") = editF4_Totale1.Text
            row("F4_Totale2") = editF4_Totale2.Text
            row("F4_TotaleFiltrato") = editF4_TotaleFiltrato.Text
            row("F4_ApplicaTurno") = cbFiltroF4_ApplicaTurno.SelectedValue
            row("F4_ApplicaMansione") = cbFiltroF4_ApplicaMansione.SelectedValue

            ' The row joins the table only after every field is set. For example, if
            ' editF3_Totale1 holds text the column rejects, the exception stops the method before
            ' this line and no partial row is inserted.
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows.Add(row)

        ElseIf sModalitaForm = "Modifica" Then 'UPD

            '**** NON TOCCARE **** (primo campo dell'insieme importato della tabella esterna)
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("ID") = editID.Text

            '**** E' possibile modificare il resto di questo insieme ****
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("IDDipendente") = iIDDipendente
            ' In this branch each assignment changes row i at once. If a later field throws, for
            ' example at F3, the F1 and F2 values written before it stay in the row and mark it
            ' modified.
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("IDSchemaLavoro") = iIDSchemaLavoro
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F1_Entrata1") = editF1_Entrata1.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F1_Entrata2") = editF1_Entrata2.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F1_EntrataFiltrata") = editF1_EntrataFiltrata.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F1_EntrataAuto") = editF1_EntrataAuto.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F1_Uscita1") = editF1_Uscita1.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F1_Uscita2") = editF1_Uscita2.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F1_UscitaFiltrata") = editF1_UscitaFiltrata.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F1_UscitaAuto") = editF1_UscitaAuto.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F1_Totale1") = editF1_Totale1.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F1_Totale2") = editF1_Totale2.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F1_TotaleFiltrato") = editF1_TotaleFiltrato.Text
            ' The combo values overwrite the stored ones even when unchanged, so the row is marked
            ' modified whenever this branch runs.
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F1_ApplicaTurno") = cbFiltroF1_ApplicaTurno.SelectedValue
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F1_ApplicaMansione") = cbFiltroF1_ApplicaMansione.SelectedValue


            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F2_Entrata1") = editF2_Entrata1.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F2_Entrata2") = editF2_Entrata2.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F2_EntrataFiltrata") = editF2_EntrataFiltrata.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F2_EntrataAuto") = editF2_EntrataAuto.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F2_Uscita1") = editF2_Uscita1.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F2_Uscita2") = editF2_Uscita2.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F2_UscitaFiltrata") = editF2_UscitaFiltrata.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F2_UscitaAuto") = editF2_UscitaAuto.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F2_Totale1") = editF2_Totale1.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F2_Totale2") = editF2_Totale2.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F2_TotaleFiltrato") = editF2_TotaleFiltrato.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F2_ApplicaTurno") = cbFiltroF2_ApplicaTurno.SelectedValue
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F2_ApplicaMansione") = cbFiltroF2_ApplicaMansione.SelectedValue


            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F3_Entrata1") = editF3_Entrata1.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F3_Entrata2") = editF3_Entrata2.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F3_EntrataFiltrata") = editF3_EntrataFiltrata.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F3_EntrataAuto") = editF3_EntrataAuto.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F3_Uscita1") = editF3_Uscita1.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F3_Uscita2") = editF3_Uscita2.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F3_UscitaFiltrata") = editF3_UscitaFiltrata.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F3_UscitaAuto") = editF3_UscitaAuto.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F3_Totale1") = editF3_Totale1.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F3_Totale2") = editF3_Totale2.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F3_TotaleFiltrato") = editF3_TotaleFiltrato.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F3_ApplicaTurno") = cbFiltroF3_ApplicaTurno.SelectedValue
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F3_ApplicaMansione") = cbFiltroF3_ApplicaMansione.SelectedValue


            ' This is the last group; it must keep the same column list as the F4 block in the
            ' "Nuovo" branch.
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F4_Entrata1") = editF4_Entrata1.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F4_Entrata2") = editF4_Entrata2.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F4_EntrataFiltrata") = editF4_EntrataFiltrata.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F4_EntrataAuto") = editF4_EntrataAuto.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F4_Uscita1") = editF4_Uscita1.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F4_Uscita2") = editF4_Uscita2.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F4_UscitaFiltrata") = editF4_UscitaFiltrata.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F4_UscitaAuto") = editF4_UscitaAuto.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F4_Totale1") = editF4_Totale1.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F4_Totale2") = editF4_Totale2.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F4_TotaleFiltrato") = editF4_TotaleFiltrato.Text
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F4_ApplicaTurno") = cbFiltroF4_ApplicaTurno.SelectedValue
            ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i).Item("F4_ApplicaMansione") = cbFiltroF4_ApplicaMansione.SelectedValue

        End If
    End Sub

    ''' <summary>
    ''' Loads only the rows whose IDSchemaLavoro equals the form's iIDSchemaLavoro. The parameter is
    ''' set first so the select command runs with the current schema. Any failure is shown to the
    ''' user and swallowed, so callers continue with whatever the dataset held.
    ''' </summary>
    Private Sub CaricaDataSet()
        '***************************************************************
        'Routine: CaricaDataSet
        'Scopo: carica il DataSet della form, con solo gli elementi 
        ' che hanno IDSchemaLavoro = iIDSchemaLavoro.
        '***************************************************************

        Try

            ' The adapter's select command must declare a parameter named "IDSchemaLavoro"; if it
            ' does not, this lookup throws and ends in the Catch below.
            daD_FiltraggioOrario.SelectCommand.Parameters("IDSchemaLavoro").Value = iIDSchemaLavoro
            ModManagerDataSet.LoadDataSet(daD_FiltraggioOrario, ds_FiltraggioOrario)

        Catch ex As Exception
            ' Only the exception message is shown; no rethrow or return value tells the caller the
            ' load failed.
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Enables or disables every toolbar button from the mode string. Although sModalitaForm is
    ''' passed ByRef, it is only read, never changed.
    ''' </summary>
    Private Sub AbilitaBtnToolBar(ByRef sModalitaForm As String)
        '***************************************************************
        'Routine: AbilitaBtnToolBar
        'Arg: sModalitaForm, stringa che contiene la modalita della form 
        '(visione,modifica,...)
        'Scopo: In base alla modalità della form, abilita i bottoni della toolbar
        '***************************************************************

        tbBtnNuovo.Enabled = False
        ' Editing, search, record navigation, preview and print are available only while browsing
        ' ("Visione"). Each of these switches off as soon as the form enters an editing mode.
        tbBtnModifica.Enabled = (sModalitaForm = "Visione")
        ' Saving is possible in both editing modes. For example, "Nuovo" leaves only Registra
        ' enabled, while "Modifica" enables Registra and Annulla. An unrecognised mode string
        ' disables every button.
        tbBtnRegistra.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        ' Nuovo (set above) and Cancella are disabled in every mode, whatever the mode string
        ' holds.
        tbBtnCancella.Enabled = False
        tbBtnRicerca.Enabled = (sModalitaForm = "Visione")
        tbBtnInizio.Enabled = (sModalitaForm = "Visione")
        tbBtnIndietro.Enabled = (sModalitaForm = "Visione")
        tbBtnAvanti.Enabled = (sModalitaForm = "Visione")
        tbBtnUltimo.Enabled = (sModalitaForm = "Visione")
        ' Annulla follows "Modifica" alone, so in "Nuovo" mode the only button available is
        ' Registra.
        tbBtnAnnulla.Enabled = (sModalitaForm = "Modifica")
        tbBtnAnteprima.Enabled = (sModalitaForm = "Visione")
        tbBtnStampa.Enabled = (sModalitaForm = "Visione")

    End Sub

    ''' <summary>
    ''' Sends the enable or disable decision to the routine for the selected tab. Only
    ''' "TabFiltraggioOrari" is handled; any other tab name leaves the controls untouched.
    ''' </summary>
    Private Sub AbilitaControlli(ByRef sTabSelezionato As String, ByVal sModalitaForm As String)
        '***************************************************************
        'Routine: AbilitaControlli
        'Scopo: abilita o disabilita i controlli della form in base allo stato
        'di modalitaForm
        'Creazione: 12/09/06
        '***************************************************************

        If sTabSelezionato = "TabFiltraggioOrari" Then

            ' Only the mode string is passed on; the per-tab routine decides which of its controls
            ' follow it.
            AbilitaControlliTabFiltraggioOrari(sModalitaForm)

        End If

    End Sub


#End Region

End Class
