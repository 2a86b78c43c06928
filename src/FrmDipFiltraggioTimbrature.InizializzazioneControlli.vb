' Fills a form for editing one employee's badge-time filtering record, covering four filter blocks
' F1 to F4. Each block has entry, exit and total fields plus a shift combo and a job combo. On
' load the form binds the lookup combos, loads the dataset through the shared connection, then
' shows the first record or starts a blank new one. Field values can come from a dataset row
' (InizializzaCampi) or from dgrLT (InizializzaCampiDataGrid), and BlankCampi resets them. Option
' Strict Off lets object cell values and integers be assigned straight to Text properties.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports C1.Win.C1TrueDBGrid
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmDipFiltraggioTimbrature
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters: the connection strings are set before the connection is opened, and the
    ''' combos are bound before any record is shown. Inizio or Nuovo may then set the combos'
    ''' SelectedValue from row data.
    ''' </summary>
    Private Sub FrmDipFiltraggioTimbrature_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Mostro la form di stato
        oFrmStato = New FrmStato
        ' The status form is shown before any database work and closed in Finally, so it
        ' disappears whether loading succeeds or fails.
        oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")


        'Recupero la modalità di visualizzazione della form
        sModalitaTabFiltraggioOarari = sModalitaForm

        'Imposto la connessione al DB
        dcDBOverTime.ConnectionString = sConnectionStringDBServer

        'Imposto la connessione al DB di log
        dcDBOverTimeLog.ConnectionString = sConnectionStringDBServerLog

        'Setto la label della navigazione
        lblNavLocation.Location = New Point(181, 4)
        lblNavLocation.Size = New System.Drawing.Size(96, 18)
        ' Everything that touches the database or the bound controls is inside this Try, so any
        ' failure ends up in one message box instead of an unhandled exception.
        Try
            'Visualizzo i valori nei campi
            editIDDipendente.Text = iIDDipendente
            ' iIDDipendente is assigned to Text without an explicit conversion; Option Strict Off
            ' converts it, for example 42 becomes "42".
            editDatiDipendente.Text = sDatiDipendente

            'Apro la connessione
            dcDBOverTime.Open()

            'Inizializzazione dei controlli
            InizializzaControlli()

            'Carico i dati
            CaricaDataSet()

            'Navigazione tra i campi
            If ds_FiltraggioOrario.D_FiltraggioOrario.Rows.Count > 0 Then
                ' The row count decides the starting state: with 3 loaded rows the form navigates
                ' to the first one, and with 0 rows it goes straight to Nuovo for an empty record.
                Inizio()
            Else
                Nuovo()
            End If

        Catch Err As Exception
            ' Only the message is shown; the form stays open with whatever controls were filled
            ' before the failure.
            MessageBox.Show(Err.Message)
        Finally
            ' The connection is closed here even after an error, so it is open only for the
            ' duration of loading and not while the user edits.
            dcDBOverTime.Close()
            oFrmStato.Close()
            ' The status form is disposed as well as closed because a fresh instance is created on
            ' every load.
            oFrmStato.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Binds all nine combos to lookup tables. It must run before InizializzaCampi or BlankCampi,
    ''' which select combo entries by ID and rely on ValueMember already being "ID".
    ''' </summary>
    Private Sub InizializzaControlli()

        'Caricamento della LookUpTable
        Dim dtLTFiltraggioF1_ApplicaTurno As DataTable
        ' Each of the eight filter combos gets its own table variable filled by CopyLookUpTable
        ' rather than the shared dtComuni table. Combos bound to the same DataTable on one form
        ' share a position, so picking a shift in F1 would also change F2 to F4.
        Call CopyLookUpTable(dtComuni.dtLTFasciaOrariaFiltraggio, dtLTFiltraggioF1_ApplicaTurno, True, False)
        Dim dtLTFiltraggioF2_ApplicaTurno As DataTable
        Call CopyLookUpTable(dtComuni.dtLTFasciaOrariaFiltraggio, dtLTFiltraggioF2_ApplicaTurno, True, False)
        Dim dtLTFiltraggioF3_ApplicaTurno As DataTable
        Call CopyLookUpTable(dtComuni.dtLTFasciaOrariaFiltraggio, dtLTFiltraggioF3_ApplicaTurno, True, False)
        Dim dtLTFiltraggioF4_ApplicaTurno As DataTable
        Call CopyLookUpTable(dtComuni.dtLTFasciaOrariaFiltraggio, dtLTFiltraggioF4_ApplicaTurno, True, False)

        Dim dtLTFiltraggioF1_ApplicaMansione As DataTable
        Call CopyLookUpTable(dtComuni.dtLTMansione, dtLTFiltraggioF1_ApplicaMansione, True, False)
        Dim dtLTFiltraggioF2_ApplicaMansione As DataTable
        Call CopyLookUpTable(dtComuni.dtLTMansione, dtLTFiltraggioF2_ApplicaMansione, True, False)
        Dim dtLTFiltraggioF3_ApplicaMansione As DataTable
        Call CopyLookUpTable(dtComuni.dtLTMansione, dtLTFiltraggioF3_ApplicaMansione, True, False)
        Dim dtLTFiltraggioF4_ApplicaMansione As DataTable
        Call CopyLookUpTable(dtComuni.dtLTMansione, dtLTFiltraggioF4_ApplicaMansione, True, False)


        'cbConteggio
        cbConteggio.DataSource = dtComuni.dtLTConteggio
        ' cbConteggio is the only combo here bound directly to a dtComuni table, so it has no
        ' sibling whose selection could move with it.
        cbConteggio.DisplayMember = "Descrizione"
        cbConteggio.ValueMember = "ID"

        'Presente
        cbFiltroF1_ApplicaTurno.DataSource = dtLTFiltraggioF1_ApplicaTurno
        ' Every lookup is read through the same two columns: "Descrizione" is the text the user
        ' sees, and "ID" is the value written to and read from SelectedValue.
        cbFiltroF1_ApplicaTurno.DisplayMember = "Descrizione"
        cbFiltroF1_ApplicaTurno.ValueMember = "ID"

        cbFiltroF2_ApplicaTurno.DataSource = dtLTFiltraggioF2_ApplicaTurno
        cbFiltroF2_ApplicaTurno.DisplayMember = "Descrizione"
        cbFiltroF2_ApplicaTurno.ValueMember = "ID"

        cbFiltroF3_ApplicaTurno.DataSource = dtLTFiltraggioF3_ApplicaTurno
        cbFiltroF3_ApplicaTurno.DisplayMember = "Descrizione"
        cbFiltroF3_ApplicaTurno.ValueMember = "ID"

        cbFiltroF4_ApplicaTurno.DataSource = dtLTFiltraggioF4_ApplicaTurno
        cbFiltroF4_ApplicaTurno.DisplayMember = "Descrizione"
        cbFiltroF4_ApplicaTurno.ValueMember = "ID"

        cbFiltroF1_ApplicaMansione.DataSource = dtLTFiltraggioF1_ApplicaMansione
        cbFiltroF1_ApplicaMansione.DisplayMember = "Descrizione"
        cbFiltroF1_ApplicaMansione.ValueMember = "ID"

        cbFiltroF2_ApplicaMansione.DataSource = dtLTFiltraggioF2_ApplicaMansione
        cbFiltroF2_ApplicaMansione.DisplayMember = "Descrizione"
        cbFiltroF2_ApplicaMansione.ValueMember = "ID"

        cbFiltroF3_ApplicaMansione.DataSource = dtLTFiltraggioF3_ApplicaMansione
        cbFiltroF3_ApplicaMansione.DisplayMember = "Descrizione"
        cbFiltroF3_ApplicaMansione.ValueMember = "ID"

        cbFiltroF4_ApplicaMansione.DataSource = dtLTFiltraggioF4_ApplicaMansione
        cbFiltroF4_ApplicaMansione.DisplayMember = "Descrizione"
        cbFiltroF4_ApplicaMansione.ValueMember = "ID"

        ' iIDConteggio can only be applied after DataSource and ValueMember are set; earlier,
        ' there would be no "ID" values for the selection to match.
        cbConteggio.SelectedValue = iIDConteggio

    End Sub

    ''' <summary>
    ''' Copies row i of D_FiltraggioOrario into the edit controls, including the record ID. i must
    ''' be between 0 and Rows.Count - 1; any other index throws.
    ''' </summary>
    Private Sub InizializzaCampi(ByVal i As Integer)

        ' Each cell is converted implicitly to String under Option Strict Off. A DBNull cell makes
        ' that conversion throw InvalidCastException, so every column read here needs a value.
        editID.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("ID")


        editF1_Entrata1.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F1_Entrata1")
        editF1_Entrata2.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F1_Entrata2")
        editF1_EntrataFiltrata.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F1_EntrataFiltrata")
        editF1_EntrataAuto.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F1_EntrataAuto")

        editF1_Uscita1.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F1_Uscita1")
        editF1_Uscita2.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F1_Uscita2")
        editF1_UscitaFiltrata.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F1_UscitaFiltrata")
        editF1_UscitaAuto.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F1_UscitaAuto")

        editF1_Totale1.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F1_Totale1")
        editF1_Totale2.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F1_Totale2")
        editF1_TotaleFiltrato.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F1_TotaleFiltrato")

        ' The stored value is converted with CInt so it matches the combo's "ID" values. A DBNull
        ' here throws, and a value with no matching lookup entry leaves the combo without a
        ' matching item.
        cbFiltroF1_ApplicaTurno.SelectedValue = CInt(ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F1_ApplicaTurno"))
        cbFiltroF1_ApplicaMansione.SelectedValue = CInt(ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F1_ApplicaMansione"))


        editF2_Entrata1.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F2_Entrata1")
        editF2_Entrata2.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F2_Entrata2")
        editF2_EntrataFiltrata.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F2_EntrataFiltrata")
        editF2_EntrataAuto.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F2_EntrataAuto")

        editF2_Uscita1.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F2_Uscita1")
        editF2_Uscita2.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F2_Uscita2")
        editF2_UscitaFiltrata.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F2_UscitaFiltrata")
        editF2_UscitaAuto.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F2_UscitaAuto")

        editF2_Totale1.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F2_Totale1")
        editF2_Totale2.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F2_Totale2")
        editF2_TotaleFiltrato.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F2_TotaleFiltrato")

        cbFiltroF2_ApplicaTurno.SelectedValue = CInt(ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F2_ApplicaTurno"))
        cbFiltroF2_ApplicaMansione.SelectedValue = CInt(ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F2_ApplicaMansione"))

        editF3_Entrata1.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F3_Entrata1")
        editF3_Entrata2.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F3_Entrata2")
        editF3_EntrataFiltrata.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F3_EntrataFiltrata")
        editF3_EntrataAuto.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F3_EntrataAuto")

        editF3_Uscita1.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F3_Uscita1")
        editF3_Uscita2.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F3_Uscita2")
        editF3_UscitaFiltrata.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F3_UscitaFiltrata")
        editF3_UscitaAuto.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F3_UscitaAuto")

        editF3_Totale1.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F3_Totale1")
        editF3_Totale2.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F3_Totale2")
        editF3_TotaleFiltrato.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F3_TotaleFiltrato")

        cbFiltroF3_ApplicaTurno.SelectedValue = CInt(ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F3_ApplicaTurno"))
        cbFiltroF3_ApplicaMansione.SelectedValue = CInt(ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F3_ApplicaMansione"))

        editF4_Entrata1.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F4_Entrata1")
        editF4_Entrata2.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F4_Entrata2")
        editF4_EntrataFiltrata.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F4_EntrataFiltrata")
        editF4_EntrataAuto.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F4_EntrataAuto")

        editF4_Uscita1.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F4_Uscita1")
        editF4_Uscita2.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F4_Uscita2")
        editF4_UscitaFiltrata.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F4_UscitaFiltrata")
        editF4_UscitaAuto.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F4_UscitaAuto")

        editF4_Totale1.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F4_Totale1")
        editF4_Totale2.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F4_Totale2")
        editF4_TotaleFiltrato.Text = ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F4_TotaleFiltrato")

        cbFiltroF4_ApplicaTurno.SelectedValue = CInt(ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F4_ApplicaTurno"))
        cbFiltroF4_ApplicaMansione.SelectedValue = CInt(ds_FiltraggioOrario.D_FiltraggioOrario.Rows(i)("F4_ApplicaMansione"))

    End Sub

    ''' <summary>
    ''' Fills the same F1 to F4 controls as InizializzaCampi, but reads them through dgrLT at
    ''' position i instead of from the dataset row. It does not set editID, so the displayed ID
    ''' keeps its previous value.
    ''' </summary>
    Private Sub InizializzaCampiDataGrid(ByVal i As Integer)

        ' The result of dgrLT is assigned to Text without an explicit conversion, relying on
        ' Option Strict Off just like the dataset version.
        editF1_Entrata1.Text = dgrLT(i, "F1_Entrata1")
        editF1_Entrata2.Text = dgrLT(i, "F1_Entrata2")
        editF1_EntrataFiltrata.Text = dgrLT(i, "F1_EntrataFiltrata")
        editF1_EntrataAuto.Text = dgrLT(i, "F1_EntrataAuto")

        editF1_Uscita1.Text = dgrLT(i, "F1_Uscita1")
        editF1_Uscita2.Text = dgrLT(i, "F1_Uscita2")
        editF1_UscitaFiltrata.Text = dgrLT(i, "F1_UscitaFiltrata")
        editF1_UscitaAuto.Text = dgrLT(i, "F1_UscitaAuto")

        editF1_Totale1.Text = dgrLT(i, "F1_Totale1")
        editF1_Totale2.Text = dgrLT(i, "F1_Totale2")
        editF1_TotaleFiltrato.Text = dgrLT(i, "F1_TotaleFiltrato")

        ' As in InizializzaCampi, the value is converted with CInt before selection, so dgrLT must
        ' return something CInt accepts for every ApplicaTurno and ApplicaMansione column.
        cbFiltroF1_ApplicaTurno.SelectedValue = CInt(dgrLT(i, "F1_ApplicaTurno"))
        cbFiltroF1_ApplicaMansione.SelectedValue = CInt(dgrLT(i, "F1_ApplicaMansione"))

        editF2_Entrata1.Text = dgrLT(i, "F2_Entrata1")
        editF2_Entrata2.Text = dgrLT(i, "F2_Entrata2")
        editF2_EntrataFiltrata.Text = dgrLT(i, "F2_EntrataFiltrata")
        editF2_EntrataAuto.Text = dgrLT(i, "F2_EntrataAuto")

        editF2_Uscita1.Text = dgrLT(i, "F2_Uscita1")
        editF2_Uscita2.Text = dgrLT(i, "F2_Uscita2")
        editF2_UscitaFiltrata.Text = dgrLT(i, "F2_UscitaFiltrata")
        editF2_UscitaAuto.Text = dgrLT(i, "F2_UscitaAuto")

        editF2_Totale1.Text = dgrLT(i, "F2_Totale1")
        editF2_Totale2.Text = dgrLT(i, "F2_Totale2")
        editF2_TotaleFiltrato.Text = dgrLT(i, "F2_TotaleFiltrato")

        cbFiltroF2_ApplicaTurno.SelectedValue = CInt(dgrLT(i, "F2_ApplicaTurno"))
        cbFiltroF2_ApplicaMansione.SelectedValue = CInt(dgrLT(i, "F2_ApplicaMansione"))

        editF3_Entrata1.Text = dgrLT(i, "F3_Entrata1")
        editF3_Entrata2.Text = dgrLT(i, "F3_Entrata2")
        editF3_EntrataFiltrata.Text = dgrLT(i, "F3_EntrataFiltrata")
        editF3_EntrataAuto.Text = dgrLT(i, "F3_EntrataAuto")

        editF3_Uscita1.Text = dgrLT(i, "F3_Uscita1")
        editF3_Uscita2.Text = dgrLT(i, "F3_Uscita2")
        editF3_UscitaFiltrata.Text = dgrLT(i, "F3_UscitaFiltrata")
        editF3_UscitaAuto.Text = dgrLT(i, "F3_UscitaAuto")

        editF3_Totale1.Text = dgrLT(i, "F3_Totale1")
        editF3_Totale2.Text = dgrLT(i, "F3_Totale2")
        editF3_TotaleFiltrato.Text = dgrLT(i, "F3_TotaleFiltrato")

        cbFiltroF3_ApplicaTurno.SelectedValue = CInt(dgrLT(i, "F3_ApplicaTurno"))
        cbFiltroF3_ApplicaMansione.SelectedValue = CInt(dgrLT(i, "F3_ApplicaMansione"))


        editF4_Entrata1.Text = dgrLT(i, "F4_Entrata1")
        editF4_Entrata2.Text = dgrLT(i, "F4_Entrata2")
        editF4_EntrataFiltrata.Text = dgrLT(i, "F4_EntrataFiltrata")
        editF4_EntrataAuto.Text = dgrLT(i, "F4_EntrataAuto")

        editF4_Uscita1.Text = dgrLT(i, "F4_Uscita1")
        editF4_Uscita2.Text = dgrLT(i, "F4_Uscita2")
        editF4_UscitaFiltrata.Text = dgrLT(i, "F4_UscitaFiltrata")
        editF4_UscitaAuto.Text = dgrLT(i, "F4_UscitaAuto")

        editF4_Totale1.Text = dgrLT(i, "F4_Totale1")
        editF4_Totale2.Text = dgrLT(i, "F4_Totale2")
        editF4_TotaleFiltrato.Text = dgrLT(i, "F4_TotaleFiltrato")

        cbFiltroF4_ApplicaTurno.SelectedValue = CInt(dgrLT(i, "F4_ApplicaTurno"))
        cbFiltroF4_ApplicaMansione.SelectedValue = CInt(dgrLT(i, "F4_ApplicaMansione"))

    End Sub

    ''' <summary>
    ''' Resets every F1 to F4 field to empty for a new record. The shift combos get different
    ''' defaults: F1 is set by display text, while F2 to F4 and all job combos are set by ID 0.
    ''' </summary>
    Private Sub BlankCampi()

        ' editID is set to "0" instead of being left empty, so the ID field always holds a number,
        ' with 0 standing for a record with no stored ID.
        editID.Text = "0"
        editF1_Entrata1.Text = ""
        editF1_Entrata2.Text = ""
        editF1_EntrataFiltrata.Text = ""
        editF1_EntrataAuto.Text = ""
        editF1_Uscita1.Text = ""
        editF1_Uscita2.Text = ""
        editF1_UscitaFiltrata.Text = ""
        editF1_UscitaAuto.Text = ""
        editF1_Totale1.Text = ""
        editF1_Totale2.Text = ""
        editF1_TotaleFiltrato.Text = ""
        ' F1's shift is chosen by its exact display text "Mattina" rather than by ID. If no entry
        ' has that text, FindStringExact returns -1, and that index clears the selection.
        cbFiltroF1_ApplicaTurno.SelectedIndex = cbFiltroF1_ApplicaTurno.FindStringExact("Mattina")
        cbFiltroF1_ApplicaMansione.SelectedValue = 0

        editF2_Entrata1.Text = ""
        editF2_Entrata2.Text = ""
        editF2_EntrataFiltrata.Text = ""
        editF2_EntrataAuto.Text = ""
        editF2_Uscita1.Text = ""
        editF2_Uscita2.Text = ""
        editF2_UscitaFiltrata.Text = ""
        editF2_UscitaAuto.Text = ""
        editF2_Totale1.Text = ""
        editF2_Totale2.Text = ""
        editF2_TotaleFiltrato.Text = ""
        ' Selecting ID 0 only picks an entry if the lookup table copied for this combo contains a
        ' row whose "ID" is 0.
        cbFiltroF2_ApplicaTurno.SelectedValue = 0
        cbFiltroF2_ApplicaMansione.SelectedValue = 0

        editF3_Entrata1.Text = ""
        editF3_Entrata2.Text = ""
        editF3_EntrataFiltrata.Text = ""
        editF3_EntrataAuto.Text = ""
        editF3_Uscita1.Text = ""
        editF3_Uscita2.Text = ""
        editF3_UscitaFiltrata.Text = ""
        editF3_UscitaAuto.Text = ""
        editF3_Totale1.Text = ""
        editF3_Totale2.Text = ""
        editF3_TotaleFiltrato.Text = ""
        cbFiltroF3_ApplicaTurno.SelectedValue = 0
        cbFiltroF3_ApplicaMansione.SelectedValue = 0

        editF4_Entrata1.Text = ""
        editF4_Entrata2.Text = ""
        editF4_EntrataFiltrata.Text = ""
        editF4_EntrataAuto.Text = ""
        editF4_Uscita1.Text = ""
        editF4_Uscita2.Text = ""
        editF4_UscitaFiltrata.Text = ""
        editF4_UscitaAuto.Text = ""
        editF4_Totale1.Text = ""
        editF4_Totale2.Text = ""
        editF4_TotaleFiltrato.Text = ""
        cbFiltroF4_ApplicaTurno.SelectedValue = 0
        cbFiltroF4_ApplicaMansione.SelectedValue = 0

    End Sub


End Class
