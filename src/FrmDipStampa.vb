Imports System.Data.OleDb

''' <summary>
''' The reports assigned to an employee (D_Stampa -> LTStampa), each for a validity period: view,
''' new, edit, save, delete (FrmDipAssegnazioneBase). Anteprima and Stampa run the selected
''' assignment's report, whose file is aLTCR_ReportFile of LTStampa.IDReport, through FrmStampa
''' and FrmCentroStampa.
''' </summary>
Public Class FrmDipStampa

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ImpostaTabella(daD_Stampa, dsD_Stampa, "D_Stampa", "IDStampa", lvStampa, cbStampa)
        sNuovo = "Nuova stampa"
        sSelezionare = "Selezionare una stampa."
        sGiaAssegnato = "Stampa già assegnata"
    End Sub

    Protected Overrides ReadOnly Property dtLT() As DataTable
        Get
            Return dtComuni.dtLTStampa
        End Get
    End Property

    Protected Overrides Sub AbilitaBtnToolBar()
        MyBase.AbilitaBtnToolBar()
        tbBtnAnteprima.Enabled = (sModalitaForm = "Visione") And iID <> 0
        tbBtnStampa.Enabled = (sModalitaForm = "Visione") And iID <> 0
    End Sub

    Private Sub tbForm_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbForm.ButtonClick
        If e.Button Is tbBtnAnteprima Then
            Stampa(True)
        ElseIf e.Button Is tbBtnStampa Then
            Stampa(False)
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

End Class
