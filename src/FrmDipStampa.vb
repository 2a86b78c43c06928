Imports System.Threading
Imports System.Data.OleDb

''' <summary>
''' The reports assigned to an employee (D_Stampa -> LTStampa), each for a validity period: view,
''' new, edit, save, delete. Anteprima and Stampa run the selected assignment's report, whose file
''' is aLTCR_ReportFile of LTStampa.IDReport, through FrmStampa and FrmCentroStampa.
''' </summary>
Public Class FrmDipStampa

    Public sModalitaForm As String
    Public iIDDipendente As Integer
    Public sDatiDipendente As String

    Private oFrmStato As FrmStato
    Private dcmdCommand As OleDbCommand
    Private iPosizione As Integer
    Private iID As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        AddHandler daD_Stampa.RowUpdated, AddressOf Me.HandleRowUpdateStampa
    End Sub

    Private Sub FrmDipStampa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        oFrmStato = New FrmStato
        oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")

        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        dcDBOverTimeLog.ConnectionString = sConnectionStringDBServerLog

        Try
            editDatiDipendente.Text = sDatiDipendente

            dcDBOverTime.Open()

            InizializzaControlli()

            CaricaDataSet()

            If dsD_Stampa.Tables("D_Stampa").Rows.Count > 0 Then
                Ultimo()
            Else
                BlankCampi()
                cbStampa.SelectedIndex = -1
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
        CopyLookUpTable(dtComuni.dtLTStampa, dt, False, False)
        cbStampa.DataSource = dt
        cbStampa.DisplayMember = "Descrizione"
        cbStampa.ValueMember = "ID"
    End Sub

    Private Sub CaricaDataSet()
        Try
            daD_Stampa.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            LoadDataSet(daD_Stampa, dsD_Stampa)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        InizializzaListViewStampa()
    End Sub

    Private Sub InizializzaListViewStampa()
        Dim Elem As ListViewItem

        lvStampa.BeginUpdate()
        lvStampa.Items.Clear()
        ' Items follow the table's order, so an item's index is its row's index.
        For Each dr As DataRow In dsD_Stampa.Tables("D_Stampa").Rows
            Elem = New ListViewItem(CStr(dr("ID")))
            Elem.SubItems.Add(FindDataTable(dtComuni.dtLTStampa, "ID", dr("IDStampa")))
            Elem.SubItems.Add(Format(dr("Valido_Dal"), "dd/MM/yyyy") + "-" + Format(dr("Valido_Al"), "dd/MM/yyyy"))
            lvStampa.Items.Add(Elem)
        Next
        lvStampa.EndUpdate()
    End Sub

    Private Sub BlankCampi()
        iID = 0
        If cbStampa.Items.Count > 0 Then cbStampa.SelectedIndex = 0
        dtpValido_Dal.Value = DateSerial(Now.Year, Now.Month, 1)
        dtpValido_Al.Value = DateSerial(Now.Year + 10, 12, 31)
    End Sub

    Private Sub InizializzaCampi(ByVal i As Integer)
        Dim dr As DataRow = dsD_Stampa.Tables("D_Stampa").Rows(i)
        iID = dr("ID")
        cbStampa.SelectedValue = dr("IDStampa")
        dtpValido_Dal.Value = dr("Valido_Dal")
        dtpValido_Al.Value = dr("Valido_Al")
        lvStampa.Items(i).Selected = True
        lvStampa.Items(i).EnsureVisible()
    End Sub

    ''' <summary>
    ''' Copies the fields into a new row ("Nuovo") or into row i ("Modifica").
    ''' </summary>
    Private Sub AggiornaCampi(ByVal i As Integer)
        Dim dr As DataRow
        If sModalitaForm = "Nuovo" Then
            dr = dsD_Stampa.Tables("D_Stampa").NewRow()
        Else
            dr = dsD_Stampa.Tables("D_Stampa").Rows(i)
        End If
        dr("IDDipendente") = iIDDipendente
        dr("IDStampa") = cbStampa.SelectedValue
        dr("Valido_Dal") = dtpValido_Dal.Value.Date
        dr("Valido_Al") = dtpValido_Al.Value.Date
        If sModalitaForm = "Nuovo" Then dsD_Stampa.Tables("D_Stampa").Rows.Add(dr)
    End Sub

    Private Sub AbilitaBtnToolBar()
        tbBtnNuovo.Enabled = (sModalitaForm = "Visione")
        tbBtnModifica.Enabled = (sModalitaForm = "Visione") And iID <> 0
        tbBtnRegistra.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        tbBtnCancella.Enabled = (sModalitaForm = "Visione") And iID <> 0
        tbBtnInizio.Enabled = (sModalitaForm = "Visione")
        tbBtnIndietro.Enabled = (sModalitaForm = "Visione")
        tbBtnAvanti.Enabled = (sModalitaForm = "Visione")
        tbBtnUltimo.Enabled = (sModalitaForm = "Visione")
        tbBtnAnnulla.Enabled = ((sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica"))
        tbBtnAnteprima.Enabled = (sModalitaForm = "Visione") And iID <> 0
        tbBtnStampa.Enabled = (sModalitaForm = "Visione") And iID <> 0
    End Sub

    Private Sub AbilitaControlli()
        cbStampa.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        dtpValido_Dal.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        dtpValido_Al.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        lvStampa.Enabled = (sModalitaForm = "Visione")
    End Sub

    Private Sub AggiornaPosizione()
        If dsD_Stampa.Tables("D_Stampa").Rows.Count > 0 And sModalitaForm <> "Nuovo" Then
            lblNavLocation.Text = CStr(iPosizione + 1) + " di  " + CStr(dsD_Stampa.Tables("D_Stampa").Rows.Count)
        ElseIf sModalitaForm = "Nuovo" Then
            lblNavLocation.Text = "Nuova stampa"
        Else
            lblNavLocation.Text = "Nessun Record"
        End If
    End Sub

    ''' <summary>
    ''' A report must be chosen, the period must not end before it starts, and the same report may
    ''' not be assigned twice over days in common.
    ''' </summary>
    Private Function CtrlValiditaForm() As Boolean
        If cbStampa.SelectedValue Is Nothing Then
            MessageBox.Show("Selezionare una stampa.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If dtpValido_Al.Value.Date < dtpValido_Dal.Value.Date Then
            MessageBox.Show("La data di fine validità precede quella di inizio.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        For Each dr As DataRow In dsD_Stampa.Tables("D_Stampa").Rows
            If dr("ID") <> iID AndAlso dr("IDStampa") = cbStampa.SelectedValue AndAlso _
               dtpValido_Al.Value.Date >= dr("Valido_Dal") AndAlso dtpValido_Dal.Value.Date <= dr("Valido_Al") Then
                MessageBox.Show("Stampa già assegnata nel periodo " & Format(dr("Valido_Dal"), "dd/MM/yyyy") & "-" & Format(dr("Valido_Al"), "dd/MM/yyyy") & ".", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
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
            If CtrlValiditaForm() Then
                Registra()
            End If
        ElseIf e.Button Is tbBtnCancella Then
            Cancella()
        ElseIf e.Button Is tbBtnInizio Then
            VaiA(0)
        ElseIf e.Button Is tbBtnIndietro Then
            VaiA(iPosizione - 1)
        ElseIf e.Button Is tbBtnAvanti Then
            VaiA(iPosizione + 1)
        ElseIf e.Button Is tbBtnUltimo Then
            VaiA(dsD_Stampa.Tables("D_Stampa").Rows.Count - 1)
        ElseIf e.Button Is tbBtnAnnulla Then
            Annulla()
        ElseIf e.Button Is tbBtnAnteprima Then
            Stampa(True)
        ElseIf e.Button Is tbBtnStampa Then
            Stampa(False)
        ElseIf e.Button Is tbBtnChiudi Then
            Me.Close()
        End If
    End Sub

    Private Sub lvStampa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvStampa.SelectedIndexChanged
        If lvStampa.SelectedIndices.Count > 0 AndAlso lvStampa.SelectedIndices(0) <> iPosizione Then
            VaiA(lvStampa.SelectedIndices(0))
        End If
    End Sub

    Private Sub Nuovo()
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            BlankCampi()
            sModalitaForm = "Nuovo"
            AbilitaBtnToolBar()
            AbilitaControlli()
            AggiornaPosizione()
            cbStampa.Focus()
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Modifica()
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            sModalitaForm = "Modifica"
            AbilitaBtnToolBar()
            AbilitaControlli()
            cbStampa.Focus()
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Visione()
        sModalitaForm = "Visione"
        InizializzaCampi(iPosizione)
        AbilitaBtnToolBar()
        AbilitaControlli()
        AggiornaPosizione()
    End Sub

    Private Sub VaiA(ByVal i As Integer)
        If i >= 0 AndAlso i < dsD_Stampa.Tables("D_Stampa").Rows.Count Then
            Try
                iPosizione = i
                Visione()
            Catch er As Exception
                MessageBox.Show(er.Message)
            End Try
        End If
    End Sub

    Private Sub Ultimo()
        VaiA(dsD_Stampa.Tables("D_Stampa").Rows.Count - 1)
    End Sub

    Private Sub Annulla()
        CaricaDataSet()
        sModalitaForm = "Visione"
        If dsD_Stampa.Tables("D_Stampa").Rows.Count > 0 Then
            Ultimo()
        Else
            BlankCampi()
            cbStampa.SelectedIndex = -1
            AbilitaBtnToolBar()
            AbilitaControlli()
            AggiornaPosizione()
        End If
    End Sub

    Private Sub Registra()
        Dim bRegistrato As Boolean
        Dim sOperazione As String = IIf(sModalitaForm = "Nuovo", "I", "U")
        ' @@IDENTITY belongs to the connection that ran the INSERT, the adapter's own.
        dcmdCommand = New OleDbCommand("SELECT @@IDENTITY", daD_Stampa.SelectCommand.Connection)
        Try
            dcDBOverTime.Open()

            AggiornaCampi(iPosizione)
            Call UpdateDataSet(daD_Stampa, dsD_Stampa, Me.BindingContext(dsD_Stampa, "D_Stampa"))

            ' Reloaded so the list shows the saved row with its key; the position follows it.
            sModalitaForm = "Visione"
            CaricaDataSet()
            For i As Integer = 0 To dsD_Stampa.Tables("D_Stampa").Rows.Count - 1
                If dsD_Stampa.Tables("D_Stampa").Rows(i)("ID") = iID Then iPosizione = i
            Next
            bRegistrato = True

            ModFunzioniUtili.LogInsert(dcDBOverTimeLog, sOperazione, "D_Stampa", iID, dsD_Stampa.Tables("D_Stampa").Rows(iPosizione), Nothing, "")

        Catch errSQL As Exception
            MessageBox.Show(errSQL.Message)
        Finally
            dcDBOverTime.Close()
        End Try

        If bRegistrato Then
            VaiA(iPosizione)
        Else
            Annulla()
        End If
    End Sub

    Private Sub HandleRowUpdateStampa(ByVal sender As Object, ByVal e As OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            iID = CInt(dcmdCommand.ExecuteScalar())
        End If
    End Sub

    Private Sub Cancella()
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            If MessageBox.Show("Sei sicuro di voler Cancellare la Scheda?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                ModFunzioniUtili.LogInsert(dcDBOverTimeLog, "D", "D_Stampa", iID, dsD_Stampa.Tables("D_Stampa").Rows(iPosizione), Nothing, "")
                dsD_Stampa.Tables("D_Stampa").Rows(iPosizione).Delete()
                Try
                    dcDBOverTime.Open()
                    Call UpdateDataSet(daD_Stampa, dsD_Stampa, Me.BindingContext(dsD_Stampa, "D_Stampa"))
                Catch errSQL As Exception
                    MessageBox.Show(errSQL.Message)
                Finally
                    dcDBOverTime.Close()
                End Try
                iPosizione = 0
                Annulla()
            End If
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' The report of the selected assignment: LTStampa.IDReport is the key of aLTCR_ReportFile.
    ''' Preview in FrmStampa, or straight to the printer through FrmCentroStampa after a confirm.
    ''' </summary>
    Private Sub Stampa(ByVal bAnteprima As Boolean)
        Dim sReportFile As String = ""
        Try
            dcDBOverTime.Open()
            Dim cmd As New OleDbCommand("SELECT IDReport FROM LTStampa WHERE ID = ?", dcDBOverTime)
            cmd.Parameters.Add(New OleDbParameter("ID", OleDbType.Integer, 0, "ID")).Value = cbStampa.SelectedValue
            Dim oIDReport As Object = cmd.ExecuteScalar()
            If Not oIDReport Is Nothing AndAlso Not oIDReport Is DBNull.Value Then
                sReportFile = FindLookUpTable2(aLTCR_ReportFile, CStr(oIDReport))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        Finally
            dcDBOverTime.Close()
        End Try

        If sReportFile = "" Then
            MessageBox.Show("Nessun report associato alla stampa.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The heading parameters of the timecard reports (CR_Cartellino): structure, month under
        ' review (the previous one up to the 10th, as for the board), attendance office.
        Dim aParDiscreti As New ArrayList
        Dim aSortFields() As String = New String() {"-1"}
        Dim dDataRiferimento As Date = IIf(Now.Day > 10, Now, DateAdd(DateInterval.Month, -1, Now))
        Dim dpv As CrystalDecisions.Shared.ParameterDiscreteValue
        dpv = New CrystalDecisions.Shared.ParameterDiscreteValue
        dpv.Value = DetIDToDati_Struttura(iIDStrutturaCorrente, "Descrizione")
        aParDiscreti.Add(New Object() {"pNomeIstitutoDipartimento", dpv})
        dpv = New CrystalDecisions.Shared.ParameterDiscreteValue
        dpv.Value = Format(dDataRiferimento, "MMMM yyyy")
        aParDiscreti.Add(New Object() {"pMeseAnnoInEsame", dpv})
        dpv = New CrystalDecisions.Shared.ParameterDiscreteValue
        dpv.Value = sPreferenzeUtente_RecapitoUffPresenze
        aParDiscreti.Add(New Object() {"pDatiUfficioPresenze", dpv})
        If bAnteprima Then
            Dim frm As New FrmStampa
            frm.sCRReportName = sReportFile
            frm.aParametriDiscreti = aParDiscreti
            frm.aSortFields = aSortFields
            frm.ShowDialog()
        Else
            Dim frm As New FrmCentroStampa
            frm.Stampa(sReportFile, aParDiscreti, aSortFields, PrintOnConfirmation.Confirm, 0, 0)
            frm.Dispose()
        End If
    End Sub

    Private Sub FrmDipStampa_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If sModalitaForm <> "Visione" Then
            If MessageBox.Show("Scheda non registrata. Registro i dati modificati?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                If CtrlValiditaForm() Then
                    Me.Registra()
                End If
            End If
        End If
        dcDBOverTime.Dispose()
    End Sub

End Class
