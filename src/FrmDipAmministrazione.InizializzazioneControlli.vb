Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Drawing

Imports ModProfileEngine.ModProfileEngine
Imports OverTime.NET.ModVarGlobali
Imports OverTime.NET.ModVarGlobaliApp
Imports OverTime.NET.ModLoadLookUpTable
Imports OverTime.NET.ModImportError
Imports Compona.Windows.Forms
Imports Compona.TypeDigit


Partial Public Class FrmDipAmministrazione
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Load handler shows the status window, then opens the connection once for every lookup
    ''' query and the data load. Its Finally block closes both the connection and the status window
    ''' even when a step throws, so the form never stays open with either left over.
    ''' </summary>
    Private Sub FrmDipAmministrazione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        oFrmStato = New FrmStato
        oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")

        ' The Amministrazione tab starts in whatever mode the form itself was opened in.
        sModalitaTabAmministrazione = sModalitaForm

        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        dcDBOverTimeLog.ConnectionString = sConnectionStringDBServerLog

        lblNavLocation.Location = New System.Drawing.Point(181, 4)
        lblNavLocation.Size = New System.Drawing.Size(96, 18)

        Try

            ' These boxes are filled from the shared iIDDipendente and sDatiDipendente before any
            ' query runs, so they show the employee even if loading fails. The integer ID becomes
            ' text through implicit conversion.
            editIDDipendente.Text = iIDDipendente
            editDatiDipendente.Text = sDatiDipendente

            dcDBOverTime.Open()

            ' The combos must be bound before CaricaDataSet and before Inizio or Nuovo fill them.
            ' InizializzaCampi sets SelectedValue and BlankCampi uses FindStringExact, and both
            ' find nothing on an unbound list.
            InizializzaControlli()
            InizializzaControlliDinamici()

            CaricaDataSet()

            ' When the employee has no administration row, the form opens straight into Nuovo, so
            ' browsing never starts on an empty table.
            If dsD_Amministrazione.D_Amministrazione.Rows.Count > 0 Then
                Inizio()
            Else
                Nuovo()
            End If


        Catch ex As Exception
            ' The error is only shown and not rethrown. The form stays open with whatever was
            ' bound before the failure.
            MessageBox.Show(ex.Message)
        Finally
            dcDBOverTime.Close()

            oFrmStato.Close()
            oFrmStato.Dispose()
        End Try

    End Sub

    Private Sub InizializzaControlli()

        ' These clear the rows of the shared tables currently held in these fields. The fields are
        ' then replaced by fresh query results, so anything still referencing the old table
        ' objects sees them empty.
        dtComuni.dtLTQualificaUNI.Rows.Clear()
        dtComuni.dtLTQualificaREG.Rows.Clear()
        dtComuni.dtLTServizio.Rows.Clear()

        ' The two qualification lists come from one table and are split by flag. REG takes rows
        ' with IDEnte2 = True and UNI takes rows with IDEnte1 = True. Each label joins code and
        ' description, so code A1 with description X shows as "A1 - X".
        dtComuni.dtLTQualificaREG = dtComuni.SetLookUpTableDB(dcDBOverTime, "Select ID,Codice + ' - ' + Descrizione As Descrizione From LTQualifica Where IDEnte2 = True Order By Descrizione")
        dtComuni.dtLTQualificaUNI = dtComuni.SetLookUpTableDB(dcDBOverTime, "Select ID,Codice + ' - ' + Descrizione As Descrizione From LTQualifica Where IDEnte1 = True Order By Descrizione")
        dtComuni.dtLTServizio = dtComuni.SetLookUpTableDB(dcDBOverTime, "Select ID,Codice + ' - ' + Descrizione AS Descrizione From LTServizio Order By Codice,Descrizione")

        Dim dtLTProfessione As DataTable
        ' cbProfessione binds to the table returned in dtLTProfessione, not to
        ' dtComuni.dtLTProfessione directly. The same pattern holds for every combo fed by
        ' CopyLookUpTable below.
        CopyLookUpTable(dtComuni.dtLTProfessione, dtLTProfessione, True, False)

        Dim dtLTMotivoFineServizio As DataTable
        CopyLookUpTable(dtComuni.dtLTMotivoFineServ, dtLTMotivoFineServizio, True, False)

        Dim dtLTServizio As DataTable
        CopyLookUpTable(dtComuni.dtLTServizio, dtLTServizio, True, True)

        Dim dtLTQualificaREG As DataTable
        CopyLookUpTable(dtComuni.dtLTQualificaREG, dtLTQualificaREG, True, True)

        Dim dtLTQualificaUNI As DataTable
        CopyLookUpTable(dtComuni.dtLTQualificaUNI, dtLTQualificaUNI, True, True)

        'cbProfessione
        cbProfessione.DataSource = dtLTProfessione
        ' DisplayMember and ValueMember must match the column names ID and Descrizione produced by
        ' the lookup queries. Renaming an alias in a query breaks the binding.
        cbProfessione.DisplayMember = "Descrizione"
        cbProfessione.ValueMember = "ID"

        'cbStatoLavorativo
        cbStatoLavorativo.DataSource = dtComuni.dtLTStatoLavorativo
        ' StatoLavorativo, Gestione, Struttura and Ente bind directly to the shared dtComuni
        ' tables, unlike the combos fed through CopyLookUpTable.
        cbStatoLavorativo.DisplayMember = "Descrizione"
        cbStatoLavorativo.ValueMember = "ID"

        'cbGestione
        cbGestione.DataSource = dtComuni.dtLTGestione
        cbGestione.DisplayMember = "Descrizione"
        cbGestione.ValueMember = "ID"

        'cbMotivoFineServizio
        cbMotivoFineServizio.DataSource = dtLTMotivoFineServizio
        cbMotivoFineServizio.DisplayMember = "Descrizione"
        cbMotivoFineServizio.ValueMember = "ID"

        'cbStruttura
        cbStruttura.DataSource = dtComuni.dtLTStruttura
        cbStruttura.DisplayMember = "Descrizione"
        cbStruttura.ValueMember = "ID"

        'cbServizio
        cbServizio.DataSource = dtLTServizio
        cbServizio.DisplayMember = "Descrizione"
        cbServizio.ValueMember = "ID"

        'cbEnte
        cbEnte.DataSource = dtComuni.dtLTEnte
        cbEnte.DisplayMember = "Descrizione"
        cbEnte.ValueMember = "ID"

        'cbQualificaUNI
        cbQualificaUNI.DataSource = dtLTQualificaUNI
        cbQualificaUNI.DisplayMember = "Descrizione"
        cbQualificaUNI.ValueMember = "ID"

        'cbQualificaREG
        cbQualificaREG.DataSource = dtLTQualificaREG
        cbQualificaREG.DisplayMember = "Descrizione"
        cbQualificaREG.ValueMember = "ID"

        ' The handlers are attached only after every DataSource is set, so binding the lists does
        ' not fire them during setup. Each call adds another subscription, so running this method
        ' twice would invoke each handler twice per change.
        AddHandler cbServizio.SelectedIndexChanged, AddressOf cbServizio_SelectedIndexChanged
        ' Both qualification combos share one handler.
        AddHandler cbQualificaUNI.SelectedIndexChanged, AddressOf cbQualifica_SelectedIndexChanged
        AddHandler cbQualificaREG.SelectedIndexChanged, AddressOf cbQualifica_SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' This method is called from Load and again from every InizializzaCampi. As a result, the
    ''' Apicale and Coordinatore lists always reflect the current flags in D_Amministrazione.
    ''' </summary>
    Private Sub InizializzaControlliDinamici()

        ' Only employees whose administration row has Apicale = True (or Coordinatore = True on
        ' the next line) are listed. The ID is the employee ID and the label is "Cognome Nome".
        dtComuni.dtLTApicale = dtComuni.SetLookUpTableDB(dcDBOverTime, "Select D_Anagrafica.IDDipendente As ID,Cognome +' '+ Nome AS Descrizione From D_Anagrafica, D_Amministrazione Where D_Anagrafica.IDDipendente = D_Amministrazione.IDDipendente AND D_Amministrazione.Apicale = True Order By Cognome,Nome")
        dtComuni.dtLTCoordinatore = dtComuni.SetLookUpTableDB(dcDBOverTime, "Select D_Anagrafica.IDDipendente As ID,Cognome + ' ' + Nome AS Descrizione From D_Anagrafica, D_Amministrazione Where D_Anagrafica.IDDipendente = D_Amministrazione.IDDipendente AND D_Amministrazione.Coordinatore = True Order By Cognome,Nome")

        Dim dtLTApicale As DataTable
        CopyLookUpTable(dtComuni.dtLTApicale, dtLTApicale, True, False)

        Dim dtLTCoordinatore As DataTable
        CopyLookUpTable(dtComuni.dtLTCoordinatore, dtLTCoordinatore, True, False)

        'cbApicale
        cbApicale.DataSource = dtLTApicale
        cbApicale.DisplayMember = "Descrizione"
        cbApicale.ValueMember = "ID"

        'cbCoordinatore
        cbCoordinatore.DataSource = dtLTCoordinatore
        cbCoordinatore.DisplayMember = "Descrizione"
        cbCoordinatore.ValueMember = "ID"

    End Sub

    ''' <summary>
    ''' The index i must be a valid row index of the loaded D_Amministrazione table. The dynamic
    ''' lists are rebuilt first, so cbApicale and cbCoordinatore already contain current candidates
    ''' when their SelectedValue is set.
    ''' </summary>
    Private Sub InizializzaCampi(ByVal i As Integer)

        InizializzaControlliDinamici()

        editID.Text = dsD_Amministrazione.D_Amministrazione.Rows(i)("ID")
        ' CInt makes the stored value match the integer ID column for SelectedValue. A null in any
        ' of these CInt columns throws instead of clearing the combo.
        cbProfessione.SelectedValue = CInt(dsD_Amministrazione.D_Amministrazione.Rows(i)("IDProfessione"))
        cbStatoLavorativo.SelectedValue = CInt(dsD_Amministrazione.D_Amministrazione.Rows(i)("IDStatoLavorativo"))
        cbGestione.SelectedValue = CInt(dsD_Amministrazione.D_Amministrazione.Rows(i)("IDGestione"))
        editNumPosizione.Text = dsD_Amministrazione.D_Amministrazione.Rows(i)("NumPosizione")
        editNumBadge.Text = dsD_Amministrazione.D_Amministrazione.Rows(i)("NumBadge")
        ' The badge key string has no control of its own. It is kept in a form field and set here
        ' from the row, or to its default in BlankCampi.
        sBadgeTastiAbilitati = dsD_Amministrazione.D_Amministrazione.Rows(i)("BadgeTastiAbilitati")
        editUserNameWeb.Text = dsD_Amministrazione.D_Amministrazione.Rows(i)("UserNameWeb")
        editPasswordWeb.Text = dsD_Amministrazione.D_Amministrazione.Rows(i)("PasswordWeb")
        ' A null or non-date value is shown as an empty box. Otherwise the stored value is written
        ' as text. The same applies to every date field below.
        editDataAssunzione.Text = IIf(IsDate(dsD_Amministrazione.D_Amministrazione.Rows(i)("DataAssunzione")) = False, "", dsD_Amministrazione.D_Amministrazione.Rows(i)("DataAssunzione"))
        editDataPresaServizio.Text = IIf(IsDate(dsD_Amministrazione.D_Amministrazione.Rows(i)("DataPresaServizio")) = False, "", dsD_Amministrazione.D_Amministrazione.Rows(i)("DataPresaServizio"))
        editDataFineServizio.Text = IIf(IsDate(dsD_Amministrazione.D_Amministrazione.Rows(i)("DataFineServizio")) = False, "", dsD_Amministrazione.D_Amministrazione.Rows(i)("DataFineServizio"))
        cbMotivoFineServizio.SelectedValue = CInt(dsD_Amministrazione.D_Amministrazione.Rows(i)("IDFineServizio"))
        ' Struttura, Servizio, Apicale, Coordinatore and both qualifications pass the raw column
        ' value to SelectedValue, without CInt.
        cbStruttura.SelectedValue = dsD_Amministrazione.D_Amministrazione.Rows(i)("IDStruttura")
        cbServizio.SelectedValue = dsD_Amministrazione.D_Amministrazione.Rows(i)("IDServizio")
        chkApicale.Checked = dsD_Amministrazione.D_Amministrazione.Rows(i)("Apicale")
        cbApicale.SelectedValue = dsD_Amministrazione.D_Amministrazione.Rows(i)("IDApicale")
        chkCoordinatore.Checked = dsD_Amministrazione.D_Amministrazione.Rows(i)("Coordinatore")
        cbCoordinatore.SelectedValue = dsD_Amministrazione.D_Amministrazione.Rows(i)("IDCoordinatore")
        cbEnte.SelectedValue = CInt(dsD_Amministrazione.D_Amministrazione.Rows(i)("IDEnte"))
        editLivello.Text = dsD_Amministrazione.D_Amministrazione.Rows(i)("IDLivello")
        cbQualificaUNI.SelectedValue = dsD_Amministrazione.D_Amministrazione.Rows(i)("IDQualifica1")
        cbQualificaREG.SelectedValue = dsD_Amministrazione.D_Amministrazione.Rows(i)("IDQualifica2")
        ' The stored weight must lie within the NumericUpDown's Minimum and Maximum, or setting
        ' Value throws ArgumentOutOfRangeException.
        nudPesoQualifica.Value = dsD_Amministrazione.D_Amministrazione.Rows(i)("IDPesoQualifica")
        editDataNascitaFiglio1.Text = IIf(IsDate(dsD_Amministrazione.D_Amministrazione.Rows(i)("DataNascitaFiglio1")) = False, "", dsD_Amministrazione.D_Amministrazione.Rows(i)("DataNascitaFiglio1"))
        editDataNascitaFiglio2.Text = IIf(IsDate(dsD_Amministrazione.D_Amministrazione.Rows(i)("DataNascitaFiglio2")) = False, "", dsD_Amministrazione.D_Amministrazione.Rows(i)("DataNascitaFiglio2"))
        editDataNascitaFiglio3.Text = IIf(IsDate(dsD_Amministrazione.D_Amministrazione.Rows(i)("DataNascitaFiglio3")) = False, "", dsD_Amministrazione.D_Amministrazione.Rows(i)("DataNascitaFiglio3"))
        editNote.Text = dsD_Amministrazione.D_Amministrazione.Rows(i)("Note")

        ' ToolTip  
        ToolTip1.SetToolTip(editPasswordWeb, "La password è <" & editPasswordWeb.Text & ">")
        ' The tooltips are reset on every row load, so the password tooltip set just above always
        ' shows the current row's password text.
        ToolTip1.SetToolTip(editbtnNumBadge, "Mostra i tasti abilitati sull'orologio digitale al passaggio del badge.")
        ToolTip1.SetToolTip(btnGeneraAccountWeb, "Genera un accont web")

    End Sub

    ''' <summary>
    ''' These are the defaults for a new record. Text defaults use FindStringExact, which gives -1,
    ''' meaning no selection, when the text is not in the bound list. Numeric defaults select by ID
    ''' instead of by text.
    ''' </summary>
    Private Sub BlankCampi()

        ' Assegno ai campi i valori di Default
        editID.Text = "0"
        cbProfessione.SelectedIndex = cbProfessione.FindStringExact("Non Docente")
        cbStatoLavorativo.SelectedIndex = cbStatoLavorativo.FindStringExact("In servizio")
        cbGestione.SelectedIndex = cbGestione.FindStringExact("1 gruppo")
        editNumPosizione.Text = "0"
        editNumBadge.Text = "0"
        ' The badge key string defaults to a fixed nine-character value.
        sBadgeTastiAbilitati = "DDDDDDDDD"
        editUserNameWeb.Text = ""
        editPasswordWeb.Text = ""
        editDataAssunzione.Text = ""
        editDataPresaServizio.Text = ""
        editDataFineServizio.Text = ""
        ' These combos are set by ID value, so the default depends on the lookup list containing
        ' that ID.
        cbMotivoFineServizio.SelectedValue = 0
        cbStruttura.SelectedValue = 1
        cbServizio.SelectedValue = 0
        chkApicale.Checked = False
        cbApicale.SelectedValue = 0
        chkCoordinatore.Checked = False
        cbCoordinatore.SelectedValue = 0
        cbEnte.SelectedIndex = cbEnte.FindStringExact("Universitario")
        editLivello.Text = ""
        cbQualificaUNI.SelectedValue = 0
        cbQualificaREG.SelectedValue = 0
        nudPesoQualifica.Value = 0
        editDataNascitaFiglio1.Text = ""
        editDataNascitaFiglio2.Text = ""
        editDataNascitaFiglio3.Text = ""
        editNote.Text = ""

    End Sub
End Class
