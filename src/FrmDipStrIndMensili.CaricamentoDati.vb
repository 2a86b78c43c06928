Imports System.Data.OleDb

Partial Public Class FrmDipStrIndMensili
    Inherits System.Windows.Forms.Form

#Region " Caricamento dati "

    ''' <summary>
    ''' Loads the month's totals of the employee (D_Straordinario) into dsD_Straordinario.
    ''' </summary>
    Private Sub CaricaDataSet()
        daD_Straordinario.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
        daD_Straordinario.SelectCommand.Parameters("Anno").Value = iAnno
        daD_Straordinario.SelectCommand.Parameters("Mese").Value = iMese
        ModManagerDataSet.LoadDataSet(daD_Straordinario, dsD_Straordinario)
    End Sub

    ''' <summary>
    ''' Loads the adjustments from earlier months of the same employee and month (D_StraordinarioRMP).
    ''' </summary>
    Private Sub CaricaDataSetRMP()
        daD_StraordinarioRMP.SelectCommand.Parameters("IDDipendente").Value = iIDDipendente
        daD_StraordinarioRMP.SelectCommand.Parameters("Anno").Value = iAnno
        daD_StraordinarioRMP.SelectCommand.Parameters("Mese").Value = iMese
        ModManagerDataSet.LoadDataSet(daD_StraordinarioRMP, dsD_StraordinarioRMP)
    End Sub

    ''' <summary>
    ''' Each adjustment box with its D_StraordinarioRMP column.
    ''' </summary>
    Private Function CampiRMP() As Object()()
        Return New Object()() { _
            New Object() {nudStrFer_IP, "StrFer_IP"}, New Object() {nudStrFoN_IP, "StrFoN_IP"}, New Object() {nudStrFeN_IP, "StrFeN_IP"}, _
            New Object() {nudStrFer_GP, "StrFer_GP"}, New Object() {nudStrFoN_GP, "StrFoN_GP"}, New Object() {nudStrFeN_GP, "StrFeN_GP"}, _
            New Object() {nudStrFer_RP, "StrFer_RP"}, New Object() {nudStrFoN_RP, "StrFoN_RP"}, New Object() {nudStrFeN_RP, "StrFeN_RP"}, _
            New Object() {nudArt44_Co3, "Art44_Co3"}, New Object() {nudArt44_Co4, "Art44_Co4"}, New Object() {nudArt44_Co5, "Art44_Co5"}, _
            New Object() {nudArt44_Co6ab, "Art44_Co6ab"}, New Object() {nudArt44_Co6c, "Art44_Co6c"}, New Object() {nudArt44_Co7, "Art44_Co7"}, _
            New Object() {nudArt44_Co8, "Art44_Co8"}, New Object() {nudArt44_Co11, "Art44_Co11"}, New Object() {nudArt44_Co12a, "Art44_Co12a"}, _
            New Object() {nudArt44_Co12b, "Art44_Co12b"}, _
            New Object() {nudB, "B"}, New Object() {nudCCo4, "CCo4"}, New Object() {nudCCo1, "CCo1"}, New Object() {nudCCo1b, "CCo1b"}, _
            New Object() {nudCCo1c, "CCo1c"}, New Object() {nudCCoTA, "CCoTA"}, New Object() {nudCCo2, "CCo2"}, New Object() {nudCCoTP, "CCoTP"}, _
            New Object() {nudCCoT5_100, "CCoT5_100"}, New Object() {nudCCoT5_75, "CCoT5_75"}, New Object() {nudCCoT5_50, "CCoT5_50"}, _
            New Object() {nudIndMec, "IndMec"}, New Object() {nudRG, "RG"}, New Object() {nudGettoni, "Gettoni"}, _
            New Object() {nudBuoniPasto, "BuoniPasto"}, New Object() {nudIncentivi, "Incentivi"}, New Object() {nudPomeriggi, "Pomeriggi"}, _
            New Object() {nudTurnetti, "Turnetti"}, New Object() {nudReperibilita, "NumReperibilita"}, New Object() {nudNotti, "NottiFatte"}}
    End Function

    ''' <summary>
    ''' Fills the "Rettifiche dai mesi precedenti" tab from row i of D_StraordinarioRMP, or with zeros
    ''' and today's date when the month has no adjustment yet.
    ''' </summary>
    Private Sub InizializzaCampiRMP(ByVal i As Integer)
        Dim bEsiste As Boolean = dsD_StraordinarioRMP.D_StraordinarioRMP.Rows.Count > i
        Dim dr As DataRow = Nothing
        If bEsiste Then dr = dsD_StraordinarioRMP.D_StraordinarioRMP.Rows(i)

        For Each aCampo As Object() In CampiRMP()
            Dim nud As NumericUpDown = CType(aCampo(0), NumericUpDown)
            If bEsiste AndAlso Not dr(CStr(aCampo(1))) Is DBNull.Value Then
                nud.Value = CDec(dr(CStr(aCampo(1))))
            Else
                nud.Value = 0
            End If
        Next

        If bEsiste AndAlso Not dr("CCoT5") Is DBNull.Value Then editCCoT5_RMP.Text = CStr(dr("CCoT5")) Else editCCoT5_RMP.Text = "0"
        If bEsiste AndAlso Not dr("DataRettifica") Is DBNull.Value Then dtpDataRettifica.Value = CDate(dr("DataRettifica")) Else dtpDataRettifica.Value = Today
        If bEsiste AndAlso Not dr("Motivazione") Is DBNull.Value Then editMotivazione.Text = CStr(dr("Motivazione")) Else editMotivazione.Text = ""

        ' The warning on top is shown only when this month holds adjustments.
        lblEsistonoRMP.Visible = bEsiste
    End Sub

    ''' <summary>
    ''' Shows in bold the boxes of oContenitore (not those of its inner boxes) whose value is not zero.
    ''' </summary>
    Private Sub EvidenziaCampi(ByVal oContenitore As Control)
        For Each oControl As Control In oContenitore.Controls
            If TypeOf oControl Is TextBox Then
                If Val(oControl.Text) <> 0 Then
                    oControl.Font = New Font(oControl.Font, FontStyle.Bold)
                Else
                    oControl.Font = New Font(oControl.Font, FontStyle.Regular)
                End If
            End If
        Next
    End Sub

#End Region

#Region " Pulsanti "

    ''' <summary>
    ''' Saves the adjustments typed in the "Rettifiche" tab: the month's row of D_StraordinarioRMP is
    ''' created the first time, then updated; the tab is filled again from the database.
    ''' </summary>
    Private Sub btnRegistra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistra.Click
        Try
            ' Numbers typed in a box and not yet confirmed reach its Value here.
            Me.ValidateChildren()

            Dim dr As DataRow
            If dsD_StraordinarioRMP.D_StraordinarioRMP.Rows.Count = 0 Then
                dr = dsD_StraordinarioRMP.D_StraordinarioRMP.NewRow
                dr("IDDipendente") = iIDDipendente
                dr("Anno") = iAnno
                dr("Mese") = iMese
                dsD_StraordinarioRMP.D_StraordinarioRMP.Rows.Add(dr)
            Else
                dr = dsD_StraordinarioRMP.D_StraordinarioRMP.Rows(0)
            End If

            For Each aCampo As Object() In CampiRMP()
                dr(CStr(aCampo(1))) = CType(aCampo(0), NumericUpDown).Value
            Next
            dr("CCoT5") = CInt(Val(editCCoT5_RMP.Text))
            dr("DataRettifica") = Today
            dr("Motivazione") = editMotivazione.Text

            dcDBOverTime.Open()
            ModManagerDataSet.UpdateDataSet(daD_StraordinarioRMP, dsD_StraordinarioRMP, Me.BindingContext(dsD_StraordinarioRMP, "D_StraordinarioRMP"))

            ' Reloaded so that the row holds the key the database gave it.
            CaricaDataSetRMP()
            InizializzaCampiRMP(0)

            MessageBox.Show("Registrazione avvenuta con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dcDBOverTime.Close()
        End Try
    End Sub

    Private Sub btnContatori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContatori.Click
        Dim oForm As New FrmDipContatori
        oForm.iIDDipendente = iIDDipendente
        oForm.sDatiDipendente = sDatiDipendente
        oForm.ShowDialog()
    End Sub

    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The status form and the connection belong to this screen and are released when it closes.
    ''' </summary>
    Private Sub FrmDipStrIndMensili_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        oFrmStato.Dispose()
        dcDBOverTime.Dispose()
    End Sub

#End Region

End Class
