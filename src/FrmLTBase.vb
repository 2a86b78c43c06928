Imports System.Data.OleDb

''' <summary>
''' What the look-up table editors (FrmLTCausale, FrmLTServizio, FrmLTQualifica) share: the list,
''' the toolbar (view, new, edit, save, delete, move, cancel, close), the ID, Codice and Descrizione
''' fields and their checks. Each editor gives its adapter and data set to ImpostaTabella and adds
''' its own fields by overriding InizializzaCampi, BlankCampi, AggiornaRiga, AbilitaControlli and
''' InizializzaVoce.
''' </summary>
Public Class FrmLTBase

    ''' <summary>
    ''' The caller sets "Visione"; the form then moves between "Visione", "Nuovo" and "Modifica".
    ''' </summary>
    Public sModalitaForm As String
    Protected iPosizione As Integer
    ' True when a code may not repeat in the table.
    Protected bCodiceUnico As Boolean
    ' ID of the row saved last: the form shows that row again after reloading.
    Private iIDRegistrato As Integer
    Private dcmdCommand As OleDbCommand
    ' True while code fills or selects the list, so that its event does not move the record.
    Private bAggiornaLista As Boolean
    Private daLT As OleDbDataAdapter
    Private dsLT As DataSet
    Private sTabella As String

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The editor's adapter, data set and table; the new row's ID is read after each insert.
    ''' </summary>
    Protected Sub ImpostaTabella(ByVal da As OleDbDataAdapter, ByVal ds As DataSet, ByVal sNomeTabella As String)
        daLT = da
        dsLT = ds
        sTabella = sNomeTabella
        AddHandler daLT.RowUpdated, AddressOf daLT_RowUpdated
    End Sub

    ''' <summary>
    ''' The loaded rows; Nothing until a load has worked.
    ''' </summary>
    Protected ReadOnly Property dtLT() As DataTable
        Get
            Return dsLT.Tables(sTabella)
        End Get
    End Property

    Protected Function ContaRighe() As Integer
        If dtLT Is Nothing Then Return 0
        Return dtLT.Rows.Count
    End Function

    Private Sub FrmLTBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dcDBOverTime.ConnectionString = sConnectionStringDBServer
        CaricaDataSet()
        Visione()
        ' An empty table opens on a blank new record.
        If ContaRighe() = 0 Then Nuovo()
    End Sub

#Region "Funzioni Private"

    ''' <summary>
    ''' Reloads the table and the list. Errors are shown here and not rethrown.
    ''' </summary>
    Private Sub CaricaDataSet()
        Try
            LoadDataSet(daLT, dsLT)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        InizializzaListView()
    End Sub

    Private Sub InizializzaListView()
        Dim lvItem As ListViewItem

        bAggiornaLista = True
        lvLT.BeginUpdate()
        lvLT.Items.Clear()
        If ContaRighe() > 0 Then
            For Each dr As DataRow In dtLT.Rows
                lvItem = New ListViewItem(dr("Codice").ToString)
                lvItem.SubItems.Add(dr("Descrizione").ToString)
                InizializzaVoce(lvItem, dr)
                lvLT.Items.Add(lvItem)
            Next
        End If
        lvLT.EndUpdate()
        bAggiornaLista = False
    End Sub

    ''' <summary>
    ''' The list columns after Codice and Descrizione.
    ''' </summary>
    Protected Overridable Sub InizializzaVoce(ByVal lvItem As ListViewItem, ByVal dr As DataRow)
    End Sub

    Private Sub SelezionaLista(ByVal i As Integer)
        bAggiornaLista = True
        lvLT.SelectedItems.Clear()
        If i >= 0 And i < lvLT.Items.Count Then
            lvLT.Items(i).Selected = True
            lvLT.Items(i).EnsureVisible()
        End If
        bAggiornaLista = False
    End Sub

    Protected Overridable Sub InizializzaCampi(ByVal dr As DataRow)
        editID.Text = dr("ID").ToString
        editCodice.Text = dr("Codice").ToString
        editDescrizione.Text = dr("Descrizione").ToString
    End Sub

    Protected Overridable Sub BlankCampi()
        editID.Text = "0"
        editCodice.Text = ""
        editDescrizione.Text = ""
    End Sub

    ''' <summary>
    ''' Copies the fields into the table only: a new row in "Nuovo", row i in "Modifica", nothing
    ''' in "Visione".
    ''' </summary>
    Private Sub AggiornaCampi(ByVal i As Integer)
        Dim dr As DataRow

        If sModalitaForm = "Nuovo" Then
            dr = dtLT.NewRow
        ElseIf sModalitaForm = "Modifica" Then
            dr = dtLT.Rows(i)
        Else
            Exit Sub
        End If
        dr("Codice") = editCodice.Text.Trim
        dr("Descrizione") = editDescrizione.Text.Trim
        AggiornaRiga(dr)
        If sModalitaForm = "Nuovo" Then dtLT.Rows.Add(dr)
    End Sub

    ''' <summary>
    ''' The editor's own fields into the row being saved.
    ''' </summary>
    Protected Overridable Sub AggiornaRiga(ByVal dr As DataRow)
    End Sub

    Private Sub AbilitaBtnToolBar(ByVal sModalitaForm As String)
        tbBtnNuovo.Enabled = (sModalitaForm = "Visione")
        tbBtnModifica.Enabled = (sModalitaForm = "Visione") And ContaRighe() > 0
        tbBtnRegistra.Enabled = (sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica")
        tbBtnCancella.Enabled = (sModalitaForm = "Visione") And ContaRighe() > 0
        tbBtnInizio.Enabled = (sModalitaForm = "Visione")
        tbBtnIndietro.Enabled = (sModalitaForm = "Visione")
        tbBtnAvanti.Enabled = (sModalitaForm = "Visione")
        tbBtnUltimo.Enabled = (sModalitaForm = "Visione")
        tbBtnAnnulla.Enabled = (sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica")
    End Sub

    ''' <summary>
    ''' Fields are editable only in "Nuovo" or "Modifica"; the list only in "Visione".
    ''' </summary>
    Protected Overridable Sub AbilitaControlli(ByVal bModifica As Boolean)
        editCodice.Enabled = bModifica
        editDescrizione.Enabled = bModifica
        lvLT.Enabled = Not bModifica
    End Sub

    Private Sub AbilitaModalita()
        AbilitaBtnToolBar(sModalitaForm)
        AbilitaControlli(sModalitaForm = "Nuovo" Or sModalitaForm = "Modifica")
    End Sub

#End Region

    Private Sub lvLT_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvLT.SelectedIndexChanged
        If bAggiornaLista Then Exit Sub
        If lvLT.SelectedIndices.Count > 0 And sModalitaForm = "Visione" Then
            VaiA(lvLT.SelectedIndices(0))
        End If
    End Sub

#Region " Gestione della ToolBar "
    Private Sub tbForm_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbForm.ButtonClick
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
            Inizio()
        ElseIf e.Button Is tbBtnIndietro Then
            Indietro()
        ElseIf e.Button Is tbBtnAvanti Then
            Avanti()
        ElseIf e.Button Is tbBtnUltimo Then
            Ultimo()
        ElseIf e.Button Is tbBtnAnnulla Then
            Annulla()
        ElseIf e.Button Is tbBtnChiudi Then
            Me.Close()
        End If
    End Sub
#End Region

#Region " Gestione modalita FORM "
    Private Sub Annulla()
        ' Reloading drops the unsaved edit; the form goes back to the row it showed before.
        CaricaDataSet()
        If ContaRighe() > 0 Then
            VaiA(Math.Min(iPosizione, ContaRighe() - 1))
        Else
            Nuovo()
        End If
    End Sub

    Private Sub Cancella()
        If Threading.Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            If Not NonModificabile() Then
                If MessageBox.Show("Sei sicuro di voler Cancellare la Scheda?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    ' Delete only marks the row; Registra sends the deletion to the database.
                    dtLT.Rows(iPosizione).Delete()
                    iIDRegistrato = 0
                    Registra()
                End If
            End If
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Nuovo()
        If Threading.Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            BlankCampi()
            sModalitaForm = "Nuovo"
            AbilitaModalita()
            AggiornaPosizione()
            SelezionaLista(-1)
            editCodice.Focus()
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Modifica()
        If Threading.Thread.CurrentPrincipal.IsInRole("ReadWrite") Then
            If NonModificabile() Then Exit Sub
            sModalitaForm = "Modifica"
            AbilitaModalita()
            editDescrizione.Focus()
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' True, with the editor's message, when the row shown may be neither changed nor deleted.
    ''' </summary>
    Protected Overridable Function NonModificabile() As Boolean
        Return False
    End Function

    Private Sub Visione()
        sModalitaForm = "Visione"
        AbilitaModalita()
        If ContaRighe() > 0 Then
            InizializzaCampi(dtLT.Rows(iPosizione))
        Else
            BlankCampi()
        End If
        AggiornaPosizione()
        SelezionaLista(iPosizione)
    End Sub

    ''' <summary>
    ''' Sends the new, changed or deleted row to the database and reloads. On an error the edit
    ''' stays on screen, in the same mode, to be corrected or cancelled.
    ''' </summary>
    Private Sub Registra()
        dcmdCommand = New OleDbCommand("SELECT @@IDENTITY", dcDBOverTime)
        Try
            dcDBOverTime.Open()
            If sModalitaForm = "Modifica" Then iIDRegistrato = CInt(editID.Text)
            AggiornaCampi(iPosizione)
            UpdateDataSet(daLT, dsLT, BindingContext(dsLT, sTabella))
        Catch ex As Exception
            If Not dtLT Is Nothing Then dtLT.RejectChanges()
            MessageBox.Show(ex.Message)
            Exit Sub
        Finally
            dcDBOverTime.Close()
        End Try
        CaricaDataSet()
        If ContaRighe() > 0 Then
            TrovaID(iIDRegistrato)
        Else
            Visione()
            Nuovo()
        End If
    End Sub

    Private Sub daLT_RowUpdated(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
        ' The new row's ID, read on the same connection right after its insert.
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then
            iIDRegistrato = CInt(dcmdCommand.ExecuteScalar)
        End If
    End Sub

    Private Sub Inizio()
        iPosizione = 0
        Visione()
    End Sub

    Private Sub Indietro()
        If iPosizione <= 0 Then Exit Sub
        iPosizione = iPosizione - 1
        Visione()
    End Sub

    Private Sub Avanti()
        If iPosizione >= ContaRighe() - 1 Then Exit Sub
        iPosizione = iPosizione + 1
        Visione()
    End Sub

    Private Sub Ultimo()
        iPosizione = Math.Max(ContaRighe() - 1, 0)
        Visione()
    End Sub

    Private Sub VaiA(ByVal i As Integer)
        iPosizione = i
        Visione()
    End Sub

    ''' <summary>
    ''' Shows the row with that ID, or the first row when there is none.
    ''' </summary>
    Private Sub TrovaID(ByVal iID As Integer)
        Dim i As Integer

        For i = 0 To ContaRighe() - 1
            If CInt(dtLT.Rows(i)("ID")) = iID Then
                VaiA(i)
                Exit Sub
            End If
        Next
        Inizio()
    End Sub

    Private Sub AggiornaPosizione()
        If sModalitaForm = "Nuovo" Then
            lblNavLocation.Text = "Nuovo"
        ElseIf ContaRighe() > 0 Then
            lblNavLocation.Text = (iPosizione + 1) & " di  " & ContaRighe()
        Else
            lblNavLocation.Text = "Nessun Record"
        End If
    End Sub
#End Region

#Region " Controlli validita' dati"
    ''' <summary>
    ''' Code and description are required; with bCodiceUnico the code may not repeat. Each call
    ''' clears the old markers first.
    ''' </summary>
    Private Function CtrlValiditaForm() As Boolean
        CtrlValiditaForm = True

        ErrorProvider1.SetError(editCodice, "")
        ErrorProvider1.SetError(editDescrizione, "")

        CtrlValiditaForm = SetError(ErrorProvider1, editCodice, editCodice.Text.Trim, "", "Non può essere vuoto", CtrlValiditaForm)
        CtrlValiditaForm = SetError(ErrorProvider1, editDescrizione, editDescrizione.Text.Trim, "", "Non può essere vuoto", CtrlValiditaForm)
        If bCodiceUnico And editCodice.Text.Trim <> "" And CodiceGiaPresente() Then
            ErrorProvider1.SetError(editCodice, "Codice già presente")
            CtrlValiditaForm = False
        End If
    End Function

    Private Function CodiceGiaPresente() As Boolean
        If ContaRighe() = 0 Then Return False
        For Each dr As DataRow In dtLT.Rows
            If dr.RowState <> DataRowState.Deleted Then
                If String.Compare(dr("Codice").ToString, editCodice.Text.Trim, True) = 0 And dr("ID").ToString <> editID.Text Then Return True
            End If
        Next
        Return False
    End Function
#End Region

    Private Sub FrmLTBase_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If sModalitaForm <> "Visione" Then
            If MessageBox.Show("Scheda non registrata. Registro i dati modificati?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                ' A record that fails the checks keeps the form open, with its markers shown.
                If CtrlValiditaForm() Then
                    Registra()
                Else
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

End Class
