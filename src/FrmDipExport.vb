Imports System.Threading
Imports System.Data.OleDb

''' <summary>
''' The export targets of an employee (D_Export -> LTExport), each for a validity period: view, new,
''' edit, save, delete.
''' </summary>
Public Class FrmDipExport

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

        AddHandler daD_Export.RowUpdated, AddressOf Me.HandleRowUpdateExport
    End Sub

    Private Sub FrmDipExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        oFrmStato = New FrmStato
        oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")

        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        dcDBOverTimeLog.ConnectionString = sConnectionStringDBServerLog

        Try
            editDatiDipendente.Text = sDatiDipendente

            dcDBOverTime.Open()

            InizializzaControlli()

            CaricaDataSet()

            If dsD_Export.Tables("D_Export").Rows.Count > 0 Then
                Ultimo()
            Else
                BlankCampi()
                cbExport.SelectedIndex = -1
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
        CopyLookUpTable(dtComuni.dtLTExport, dt, False, False)
        cbExport.DataSource = dt
        cbExport.DisplayMember = "Descrizione"
        cbExport.ValueMember = "ID"
    End Sub

    Private Sub CaricaDataSet()
        Try
            daD_Export.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
            LoadDataSet(daD_Export, dsD_Export)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        InizializzaListViewExport()
    End Sub

    Private Sub InizializzaListViewExport()
        Dim Elem As ListViewItem

        lvExport.BeginUpdate()
        lvExport.Items.Clear()
        ' Items follow the table's order, so an item's index is its row's index.
        For Each dr As DataRow In dsD_Export.Tables("D_Export").Rows
            Elem = New ListViewItem(CStr(dr("ID")))
            Elem.SubItems.Add(FindDataTable(dtComuni.dtLTExport, "ID", dr("IDExport")))
            Elem.SubItems.Add(Format(dr("Valido_Dal"), "dd/MM/yyyy") + "-" + Format(dr("Valido_Al"), "dd/MM/yyyy"))
            lvExport.Items.Add(Elem)
        Next
        lvExport.EndUpdate()
    End Sub

    Private Sub BlankCampi()
        iID = 0
        If cbExport.Items.Count > 0 Then cbExport.SelectedIndex = 0
        dtpValido_Dal.Value = DateSerial(Now.Year, Now.Month, 1)
        dtpValido_Al.Value = DateSerial(Now.Year + 10, 12, 31)
    End Sub

    Private Sub InizializzaCampi(ByVal i As Integer)
        Dim dr As DataRow = dsD_Export.Tables("D_Export").Rows(i)
        iID = dr("ID")
        cbExport.SelectedValue = dr("IDExport")
        dtpValido_Dal.Value = dr("Valido_Dal")
        dtpValido_Al.Value = dr("Valido_Al")
        lvExport.Items(i).Selected = True
        lvExport.Items(i).EnsureVisible()
    End Sub

    ''' <summary>
    ''' Copies the fields into a new row ("Nuovo") or into row i ("Modifica").
    ''' </summary>
    Private Sub AggiornaCampi(ByVal i As Integer)
        Dim dr As DataRow
        If sModalitaForm = "Nuovo" Then
            dr = dsD_Export.Tables("D_Export").NewRow()
        Else
            dr = dsD_Export.Tables("D_Export").Rows(i)
        End If
        dr("IDDipendente") = iIDDipendente
        dr("IDExport") = cbExport.SelectedValue
        dr("Valido_Dal") = dtpValido_Dal.Value.Date
        dr("Valido_Al") = dtpValido_Al.Value.Date
        If sModalitaForm = "Nuovo" Then dsD_Export.Tables("D_Export").Rows.Add(dr)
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
    End Sub

    Private Sub AbilitaControlli()
        cbExport.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        dtpValido_Dal.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        dtpValido_Al.Enabled = sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica"
        lvExport.Enabled = (sModalitaForm = "Visione")
    End Sub

    Private Sub AggiornaPosizione()
        If dsD_Export.Tables("D_Export").Rows.Count > 0 And sModalitaForm <> "Nuovo" Then
            lblNavLocation.Text = CStr(iPosizione + 1) + " di  " + CStr(dsD_Export.Tables("D_Export").Rows.Count)
        ElseIf sModalitaForm = "Nuovo" Then
            lblNavLocation.Text = "Nuovo export"
        Else
            lblNavLocation.Text = "Nessun Record"
        End If
    End Sub

    ''' <summary>
    ''' A report must be chosen, the period must not end before it starts, and the same report may
    ''' not be assigned twice over days in common.
    ''' </summary>
    Private Function CtrlValiditaForm() As Boolean
        If cbExport.SelectedValue Is Nothing Then
            MessageBox.Show("Selezionare un export.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If dtpValido_Al.Value.Date < dtpValido_Dal.Value.Date Then
            MessageBox.Show("La data di fine validità precede quella di inizio.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        For Each dr As DataRow In dsD_Export.Tables("D_Export").Rows
            If dr("ID") <> iID AndAlso dr("IDExport") = cbExport.SelectedValue AndAlso _
               dtpValido_Al.Value.Date >= dr("Valido_Dal") AndAlso dtpValido_Dal.Value.Date <= dr("Valido_Al") Then
                MessageBox.Show("Export già assegnato nel periodo " & Format(dr("Valido_Dal"), "dd/MM/yyyy") & "-" & Format(dr("Valido_Al"), "dd/MM/yyyy") & ".", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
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
            VaiA(dsD_Export.Tables("D_Export").Rows.Count - 1)
        ElseIf e.Button Is tbBtnAnnulla Then
            Annulla()
        ElseIf e.Button Is tbBtnChiudi Then
            Me.Close()
        End If
    End Sub

    Private Sub lvExport_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvExport.SelectedIndexChanged
        If lvExport.SelectedIndices.Count > 0 AndAlso lvExport.SelectedIndices(0) <> iPosizione Then
            VaiA(lvExport.SelectedIndices(0))
        End If
    End Sub

    Private Sub Nuovo()
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            BlankCampi()
            sModalitaForm = "Nuovo"
            AbilitaBtnToolBar()
            AbilitaControlli()
            AggiornaPosizione()
            cbExport.Focus()
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Modifica()
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            sModalitaForm = "Modifica"
            AbilitaBtnToolBar()
            AbilitaControlli()
            cbExport.Focus()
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
        If i >= 0 AndAlso i < dsD_Export.Tables("D_Export").Rows.Count Then
            Try
                iPosizione = i
                Visione()
            Catch er As Exception
                MessageBox.Show(er.Message)
            End Try
        End If
    End Sub

    Private Sub Ultimo()
        VaiA(dsD_Export.Tables("D_Export").Rows.Count - 1)
    End Sub

    Private Sub Annulla()
        CaricaDataSet()
        sModalitaForm = "Visione"
        If dsD_Export.Tables("D_Export").Rows.Count > 0 Then
            Ultimo()
        Else
            BlankCampi()
            cbExport.SelectedIndex = -1
            AbilitaBtnToolBar()
            AbilitaControlli()
            AggiornaPosizione()
        End If
    End Sub

    Private Sub Registra()
        Dim bRegistrato As Boolean
        Dim sOperazione As String = IIf(sModalitaForm = "Nuovo", "I", "U")
        ' @@IDENTITY belongs to the connection that ran the INSERT, the adapter's own.
        dcmdCommand = New OleDbCommand("SELECT @@IDENTITY", daD_Export.SelectCommand.Connection)
        Try
            dcDBOverTime.Open()

            AggiornaCampi(iPosizione)
            Call UpdateDataSet(daD_Export, dsD_Export, Me.BindingContext(dsD_Export, "D_Export"))

            ' Reloaded so the list shows the saved row with its key; the position follows it.
            sModalitaForm = "Visione"
            CaricaDataSet()
            For i As Integer = 0 To dsD_Export.Tables("D_Export").Rows.Count - 1
                If dsD_Export.Tables("D_Export").Rows(i)("ID") = iID Then iPosizione = i
            Next
            bRegistrato = True

            ModFunzioniUtili.LogInsert(dcDBOverTimeLog, sOperazione, "D_Export", iID, dsD_Export.Tables("D_Export").Rows(iPosizione), Nothing, "")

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

    Private Sub HandleRowUpdateExport(ByVal sender As Object, ByVal e As OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            iID = CInt(dcmdCommand.ExecuteScalar())
        End If
    End Sub

    Private Sub Cancella()
        If Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            If MessageBox.Show("Sei sicuro di voler Cancellare la Scheda?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                ModFunzioniUtili.LogInsert(dcDBOverTimeLog, "D", "D_Export", iID, dsD_Export.Tables("D_Export").Rows(iPosizione), Nothing, "")
                dsD_Export.Tables("D_Export").Rows(iPosizione).Delete()
                Try
                    dcDBOverTime.Open()
                    Call UpdateDataSet(daD_Export, dsD_Export, Me.BindingContext(dsD_Export, "D_Export"))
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

    Private Sub FrmDipExport_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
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
