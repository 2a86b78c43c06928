' Recomputes and validates the leave and time counters edited on the employee counters form. Leave
' handlers on the input boxes refresh each matching residuo field as Ist (or Inizio) minus Sto
' minus Presi. Day counters are computed from numeric up-down values, and hour counters are
' converted to minutes with ConvertiOreToMinuti and back with ConvertiMinutiToOre. Before saving,
' CtrlValiditaForm runs a period-overlap check against lvRiepContatori and a non-negative check on
' every residuo, which it marks through ErrorProvider1. The recompute and rollover buttons reload
' the data sets through the shared adapters and dcDBOverTime, and the Closing handler offers to
' save pending edits.
Option Explicit On 

Imports System
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Windows.Forms
Imports C1.Win.C1Input
Imports C1.Win.C1TrueDBGrid
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class FrmDipContatori
    Inherits System.Windows.Forms.Form

#Region "Controlli validazione"
    ''' <summary>
    ''' Shared ValidationError handler for the four recupero and ore-da-dare hour boxes, so all four
    ''' report the same message.
    ''' </summary>
    Private Sub editContatoreOrario_ValidationError(ByVal sender As Object, ByVal e As C1.Win.C1Input.ValidationErrorEventArgs) Handles editRecupero_Inizio.ValidationError _
                                                                                                                                      , editRecupero_Maturato.ValidationError _
                                                                                                                                      , editOreDaDare_Inizio.ValidationError _
                                                                                                                                      , editOreDaDare_Maturato.ValidationError

        Dim oEditPR As C1.Win.C1Input.C1TextBox
        ' A zero Reason leaves the control's error info as it is. Any other reason replaces the
        ' caption and message and puts the focus back in the failing box, so the user must correct
        ' it before moving on.
        If e.Reason <> 0 Then
            oEditPR = CType(sender, C1.Win.C1Input.C1TextBox)
            e.ErrorInfo.ErrorMessageCaption = "Attenzione"
            e.ErrorInfo.ErrorMessage = "Inserire un orario valido per il controllo."
            oEditPR.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shared PostValidating check for the same four boxes: the value passes only when the two
    ''' characters after the separator parse to at most 59. For example, "07:45" gives IndexOf(":")
    ''' = 2 and Substring(3, 2) = "45", so it succeeds, while "07:75" fails.
    ''' </summary>
    Private Sub editContatoreOrario_PostValidating(ByVal sender As System.Object, ByVal e As C1.Win.C1Input.PostValidationEventArgs) Handles editRecupero_Inizio.PostValidating _
                                                                                                                                          , editRecupero_Maturato.PostValidating _
                                                                                                                                          , editOreDaDare_Inizio.PostValidating _
                                                                                                                                          , editOreDaDare_Maturato.PostValidating
        Dim oEditPR As C1.Win.C1Input.C1TextBox

        oEditPR = CType(sender, C1.Win.C1Input.C1TextBox)
        ' IndexOf returns 0 for a leading colon and -1 when there is no colon, and both cases fall
        ' to the dot branch. With neither separator, IndexOf(".") + 1 is 0, so the first two
        ' characters are tested instead; "0830" checks "08".
        If oEditPR.Text.IndexOf(":") > 0 Then
            e.Succeeded = CInt(oEditPR.Text.Substring(oEditPR.Text.IndexOf(":") + 1, 2)) <= 59
        Else
            e.Succeeded = CInt(oEditPR.Text.Substring(oEditPR.Text.IndexOf(".") + 1, 2)) <= 59
        End If
    End Sub

#Region "Calcolo residuo contatori a giorni"

    ''' <summary>
    ''' Day counter: the residuo is Ist minus Sto minus Presi, recomputed when the user leaves
    ''' either up-down. For example, Ist 8, Sto 1 and Presi 3 give "4". Presi is read from text with
    ''' CInt, so it must hold a whole number.
    ''' </summary>
    Private Sub ConcEsame_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPR_ConcEsame_Ist.Leave _
                                                                                                          , nudPR_ConcEsame_Sto.Leave
        editPR_ConcEsame_Residuo.Text = (nudPR_ConcEsame_Ist.Value - nudPR_ConcEsame_Sto.Value - CInt(editPR_ConcEsame_Presi.Text)).ToString
    End Sub

    ''' <summary>
    ''' Same day-count formula as ConcEsame_Leave, applied to the CorsoAgg boxes.
    ''' </summary>
    Private Sub CorsoAgg_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPR_CorsoAgg_Sto.Leave _
                                                                                                         , nudPR_CorsoAgg_Ist.Leave
        editPR_CorsoAgg_Residuo.Text = (nudPR_CorsoAgg_Ist.Value - nudPR_CorsoAgg_Sto.Value - CInt(editPR_CorsoAgg_Presi.Text)).ToString
    End Sub

    ''' <summary>
    ''' Same day-count formula, applied to the NascPerso boxes.
    ''' </summary>
    Private Sub NascPerso_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPR_NascPerso_Sto.Leave _
                                                                                                          , nudPR_NascPerso_Ist.Leave
        editPR_NascPerso_Residuo.Text = (nudPR_NascPerso_Ist.Value - nudPR_NascPerso_Sto.Value - CInt(editPR_NascPerso_Presi.Text)).ToString
    End Sub

    ''' <summary>
    ''' Same day-count formula, applied to the InfermitaConiuge boxes.
    ''' </summary>
    Private Sub InfermitaConiuge_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPR_InfermitaConiuge_Sto.Leave _
                                                                                                                , nudPR_InfermitaConiuge_Ist.Leave
        editPR_InfermitaConiuge_Residuo.Text = (nudPR_InfermitaConiuge_Ist.Value - nudPR_InfermitaConiuge_Sto.Value - CInt(editPR_InfermitaConiuge_Presi.Text)).ToString
    End Sub

    ''' <summary>
    ''' Same day-count formula, applied to the MalBambino48 boxes.
    ''' </summary>
    Private Sub MalBambino48_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPR_MalBambino48_Sto.Leave _
                                                                                                             , nudPR_MalBambino48_Ist.Leave

        editPR_MalBambino48_Residuo.Text = (nudPR_MalBambino48_Ist.Value - nudPR_MalBambino48_Sto.Value - CInt(editPR_MalBambino48_Presi.Text)).ToString
    End Sub

#End Region

#Region "Calcolo residuo contatori orari"

    ''' <summary>
    ''' Hour counter: each of the three texts is converted to minutes, Sto and Presi are subtracted
    ''' from Ist, and the result is formatted back to hour text. For example, inputs worth 9000, 630
    ''' and 1200 minutes give 7170 minutes, which ConvertiMinutiToOre writes into the residuo box.
    ''' </summary>
    Private Sub H150_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editPR_H150_Sto.Leave _
                                                                                                           , editPR_H150_Ist.Leave
        ' Both editable boxes commit their typed text to Value before any Text is read. This
        ' matters because leaving one box does not commit the other.
        editPR_H150_Ist.UpdateValueWithCurrentText()
        editPR_H150_Sto.UpdateValueWithCurrentText()
        editPR_H150_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editPR_H150_Ist.Text) - ConvertiOreToMinuti(editPR_H150_Sto.Text) - ConvertiOreToMinuti(editPR_H150_Presi.Text), False)
    End Sub

    ''' <summary>
    ''' Same minute-based formula as H150_Leave, applied to the L104 boxes.
    ''' </summary>
    Private Sub L104_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editPR_L104_Sto.Leave _
                                                                                                          , editPR_L104_Ist.Leave

        editPR_L104_Ist.UpdateValueWithCurrentText()
        editPR_L104_Sto.UpdateValueWithCurrentText()
        editPR_L104_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editPR_L104_Ist.Text) - ConvertiOreToMinuti(editPR_L104_Sto.Text) - ConvertiOreToMinuti(editPR_L104_Presi.Text), False)
    End Sub

    ''' <summary>
    ''' Same minute-based formula, applied to the L104S boxes.
    ''' </summary>
    Private Sub L104S_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editPR_L104S_Sto.Leave _
                                                                                                            , editPR_L104S_Ist.Leave

        editPR_L104S_Ist.UpdateValueWithCurrentText()
        editPR_L104S_Sto.UpdateValueWithCurrentText()
        editPR_L104S_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editPR_L104S_Ist.Text) - ConvertiOreToMinuti(editPR_L104S_Sto.Text) - ConvertiOreToMinuti(editPR_L104S_Presi.Text), False)
    End Sub

    ''' <summary>
    ''' Same minute-based formula, applied to the PBrevi boxes.
    ''' </summary>
    Private Sub PBrevi_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editPBrevi_Sto.Leave _
                                                                                                           , editPBrevi_Ist.Leave

        editPBrevi_Ist.UpdateValueWithCurrentText()
        editPBrevi_Sto.UpdateValueWithCurrentText()
        editPBrevi_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editPBrevi_Ist.Text) - ConvertiOreToMinuti(editPBrevi_Sto.Text) - ConvertiOreToMinuti(editPBrevi_Presi.Text), False)
    End Sub

    ''' <summary>
    ''' Same minute-based formula, applied to the AggProf boxes.
    ''' </summary>
    Private Sub AggProf_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editPR_AggProf_Sto.Leave _
                                                                                                             , editPR_AggProf_Ist.Leave

        editPR_AggProf_Ist.UpdateValueWithCurrentText()
        editPR_AggProf_Sto.UpdateValueWithCurrentText()
        editPR_AggProf_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editPR_AggProf_Ist.Text) - ConvertiOreToMinuti(editPR_AggProf_Sto.Text) - ConvertiOreToMinuti(editPR_AggProf_Presi.Text), False)
    End Sub

    ''' <summary>
    ''' Same minute-based formula, applied to the NascPersoHH boxes.
    ''' </summary>
    Private Sub NascPersoHH_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editPR_NascPersoHH_Sto.Leave _
                                                                                                                   , editPR_NascPersoHH_Ist.Leave

        editPR_NascPersoHH_Ist.UpdateValueWithCurrentText()
        editPR_NascPersoHH_Sto.UpdateValueWithCurrentText()
        editPR_NascPersoHH_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editPR_NascPersoHH_Ist.Text) - ConvertiOreToMinuti(editPR_NascPersoHH_Sto.Text) - ConvertiOreToMinuti(editPR_NascPersoHH_Presi.Text), False)
    End Sub

    ''' <summary>
    ''' Same minute-based formula, applied to the InfermitaConiugeHH boxes.
    ''' </summary>
    Private Sub InfermitaConiugeHH_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editPR_InfermitaConiugeHH_Ist.Leave _
                                                                                                                         , editPR_InfermitaConiugeHH_Sto.Leave

        editPR_InfermitaConiugeHH_Ist.UpdateValueWithCurrentText()
        editPR_InfermitaConiugeHH_Sto.UpdateValueWithCurrentText()
        editPR_InfermitaConiugeHH_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editPR_InfermitaConiugeHH_Ist.Text) - ConvertiOreToMinuti(editPR_InfermitaConiugeHH_Sto.Text) - ConvertiOreToMinuti(editPR_InfermitaConiugeHH_Presi.Text), False)
    End Sub

#End Region

#Region "Calcolo residuo monte ore compensativo"

    ''' <summary>
    ''' Compensatory counter: the same whole-number formula as the day counters, with Inizio taking
    ''' the place of Ist.
    ''' </summary>
    Private Sub COAP_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudCOAP_Inizio.Leave _
                                                                                                      , nudCOAP_Sto.Leave

        editCOAP_Residuo.Text = (nudCOAP_Inizio.Value - nudCOAP_Sto.Value - CInt(editCOAP_Presi.Text)).ToString
    End Sub

    ''' <summary>
    ''' Same Inizio minus Sto minus Presi formula, applied to the COAC boxes.
    ''' </summary>
    Private Sub COAC_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudCOAC_Inizio.Leave _
                                                                                                       , nudCOAC_Sto.Leave

        editCOAC_Residuo.Text = (nudCOAC_Inizio.Value - nudCOAC_Sto.Value - CInt(editCOAC_Presi.Text)).ToString
    End Sub

    ''' <summary>
    ''' Same formula, applied to the FSAC boxes.
    ''' </summary>
    Private Sub FSAC_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudFSAC_Inizio.Leave _
                                                                                                       , nudFSAC_Sto.Leave

        editFSAC_Residuo.Text = (nudFSAC_Inizio.Value - nudFSAC_Sto.Value - CInt(editFSAC_Presi.Text)).ToString
    End Sub

    ''' <summary>
    ''' Same formula, applied to the COA boxes.
    ''' </summary>
    Private Sub COA_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudCOA_Inizio.Leave _
                                                                                                       , nudCOA_Sto.Leave

        editCOA_Residuo.Text = (nudCOA_Inizio.Value - nudCOA_Sto.Value - CInt(editCOA_Presi.Text)).ToString
    End Sub

    ''' <summary>
    ''' Same formula, applied to the CORX boxes.
    ''' </summary>
    Private Sub CORX_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudCORX_Inizio.Leave _
                                                                                                       , nudCORX_Sto.Leave

        editCORX_Residuo.Text = (nudCORX_Inizio.Value - nudCORX_Sto.Value - CInt(editCORX_Presi.Text)).ToString
    End Sub

#End Region

#Region "Calcolo residuo recupero in tre anni"

    ''' <summary>
    ''' Only leaving Maturato triggers this recompute. The residuo is Maturato minus the sum of
    ''' Preso, PresoCNG and PresoCNM, all in minutes. PadLeft fills the text with zeros up to seven
    ''' characters, so "12:30" becomes "0012:30"; text of seven or more characters is left
    ''' unchanged.
    ''' </summary>
    Private Sub RecuperoMaturato_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editRecupero_Maturato.Leave

        editRecupero_Maturato.UpdateValueWithCurrentText()
        editRecupero_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editRecupero_Maturato.Text) - (ConvertiOreToMinuti(editRecupero_Preso.Text) + ConvertiOreToMinuti(editRecupero_PresoCNG.Text) + ConvertiOreToMinuti(editRecupero_PresoCNM.Text)), False).PadLeft(7, "0"c)
    End Sub

    ''' <summary>
    ''' Ore-da-dare residuo: Maturato minus the straordinario PresoCNA value, computed in minutes
    ''' and padded with zeros to seven characters like the recupero residuo.
    ''' </summary>
    Private Sub OreDaDareMaturato_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editOreDaDare_Maturato.Leave

        editOreDaDare_Maturato.UpdateValueWithCurrentText()
        editOreDaDare_Residuo.Text = ConvertiMinutiToOre(ConvertiOreToMinuti(editOreDaDare_Maturato.Text) - ConvertiOreToMinuti(editStraordinario_PresoCNA.Text), False).PadLeft(7, "0"c)
    End Sub

#End Region

#End Region

#Region "Passaggio contatori"
    ''' <summary>
    ''' Annual recompute: shows a status window, loads the straordinario rows by year and month and
    ''' the cartellino rows by date for the Valido_Dal to Valido_Al range, and passes both with
    ''' R_Contatori to RicalcolaContatori. It then reloads the form data and returns to iPosizione.
    ''' Any exception is shown as a message, and the status window is closed in every case.
    ''' </summary>
    Private Sub RicalcolaContatoriAnnuali()

        Try
            'visualizzo lo stato
            oFrmStato = New FrmStato
            oFrmStato.Show("Attendere prego", "Ricalcolo contatori in corso ...", "")
            'carico i dati in daD_Straordinario
            daD_Straordinario.SelectCommand.Parameters("IDDipendente").Value = dsR_Contatori.R_Contatori.Rows(0).Item("IDDipendente")
            ' The lower bound is the year and month of Valido_Dal. The first employee parameter
            ' comes from the first R_Contatori row, and the second one comes from iIDDipendente.
            daD_Straordinario.SelectCommand.Parameters("Anno").Value = dtpValido_Dal.Value.Year
            daD_Straordinario.SelectCommand.Parameters("Mese").Value = dtpValido_Dal.Value.Month
            daD_Straordinario.SelectCommand.Parameters("IDDipendente1").Value = iIDDipendente
            ' The upper bound is the year and month of Valido_Al, so whole months are selected
            ' rather than exact days.
            daD_Straordinario.SelectCommand.Parameters("Anno1").Value = dtpValido_Al.Value.Year
            daD_Straordinario.SelectCommand.Parameters("Mese1").Value = dtpValido_Al.Value.Month
            LoadDataSet(daD_Straordinario, dsD_Straordinario)
            'carico i dati in daD_Cartellino
            daD_Cartellino.SelectCommand.Parameters("IDDipendente").Value = dsR_Contatori.R_Contatori.Rows(0).Item("IDDipendente")
            ' The cartellino query, unlike the straordinario one, is bounded by the full dates.
            daD_Cartellino.SelectCommand.Parameters("Data").Value = dtpValido_Dal.Value
            daD_Cartellino.SelectCommand.Parameters("Data1").Value = dtpValido_Al.Value
            LoadDataSet(daD_Cartellino, dsD_Cartellino)
            ' editID must hold an integer, because CInt converts its text into the identifier of
            ' the period being recomputed.
            RicalcolaContatori(dcDBOverTime, dsD_Straordinario, dsD_Cartellino, dsR_Contatori.R_Contatori, CInt(editID.Text), iPosizione)
            ' The reload must run before VaiA, so that navigation lands on the refreshed rows at
            ' the position saved in iPosizione.
            CaricaDataSet()
            VaiA(iPosizione)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            oFrmStato.Close()
            oFrmStato.Dispose()
        End Try
    End Sub


    Private Sub btnRicalcolaContatori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicalcolaContatori.Click
        RicalcolaContatoriAnnuali()
    End Sub

    ''' <summary>
    ''' Year rollover: this runs only in Visione mode and only after the user confirms.
    ''' PassaggioContatori changes dsR_Contatori in memory, and then the connection is opened so
    ''' UpdateDataSet can write the changes through daR_Contatori. Finally the data is reloaded and
    ''' the form moves to the last record.
    ''' </summary>
    Private Sub btnPassaggioContatori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPassaggioContatori.Click

        ' In any other mode the click does nothing, so a rollover cannot mix with edits that are
        ' still unsaved.
        If sModalitaForm = "Visione" Then
            Dim msgRtn As DialogResult = MessageBox.Show("Sei sicuro di voler effettuare il passaggio dei contatori ad un nuovo anno?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            'Avvio il passaggio dei contatori
            If msgRtn = Windows.Forms.DialogResult.Yes Then
                PassaggioContatori(dsR_Contatori)
                Try
                    dcDBOverTime.Open()
                    'registro il db
                    UpdateDataSet(daR_Contatori, dsR_Contatori, BindingContext(dsR_Contatori, "R_Contatori"))
                    'ricarico i controlli 
                    CaricaDataSet()
                    Ultimo()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    ' The connection is closed in Finally, so it is released whether the save
                    ' succeeds or fails.
                    dcDBOverTime.Close()

                End Try

            End If
        End If
    End Sub

#End Region

#Region "Controlli validazione prima del salvataggio"

    ''' <summary>
    ''' Returns False at the first listed period that overlaps the edited dates, after showing one
    ''' warning. The row whose ID equals editID is skipped, so a period being edited is not compared
    ''' with itself.
    ''' </summary>
    Private Function CtrlValiditaPeriodo() As Boolean
        Dim k As Integer
        Dim dData_Valido_Dal, dData_Valido_Al As DateTime
        Dim bCtrlValiditaPeriodo As Boolean = True
        Dim sMessaggio As String

        k = 0
        Do While k < lvRiepContatori.Items.Count()
            'se non stiamo modificando un periodo effettuo il controllo
            If lvRiepContatori.Items(k).SubItems(0).Text <> editID.Text Then
                ' SubItems(1) is read as ten characters of start date, one separator character,
                ' and ten characters of end date. Both parts are parsed with CDate under the
                ' current culture.
                dData_Valido_Dal = CDate(lvRiepContatori.Items(k).SubItems(1).Text.Substring(0, 10))
                dData_Valido_Al = CDate(lvRiepContatori.Items(k).SubItems(1).Text.Substring(11, 10))
                ' Closed-interval overlap test: two ranges overlap when each one starts no later
                ' than the other ends. Ranges that only touch also count; an existing period
                ' ending on the day the new one starts is rejected.
                If dtpValido_Al.Value >= dData_Valido_Dal AndAlso dtpValido_Dal.Value <= dData_Valido_Al Then
                    sMessaggio = "Periodo sovrapposto al periodo " & dData_Valido_Dal & "-" & dData_Valido_Al & "."
                    MessageBox.Show(sMessaggio, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    bCtrlValiditaPeriodo = False
                    Exit Do
                End If
            End If
            k = k + 1
        Loop

        Return bCtrlValiditaPeriodo
    End Function

    ''' <summary>
    ''' Returns False if any residuo would be negative, marking each offending field. All markers
    ''' are cleared first so errors left from an earlier attempt do not linger, and no check exits
    ''' early, so every failing counter is flagged in one pass.
    ''' </summary>
    Private Function CtrlValiditaControlliComplessi() As Boolean
        Dim bCtrlValiditaControlliComplessi As Boolean = True

        ErrorProvider1.SetError(editPR_ConcEsame_Residuo, "")
        ErrorProvider1.SetError(editPR_CorsoAgg_Residuo, "")
        ErrorProvider1.SetError(editPR_NascPerso_Residuo, "")
        ErrorProvider1.SetError(editPR_InfermitaConiuge_Residuo, "")
        ErrorProvider1.SetError(editPR_MalBambino48_Residuo, "")
        ErrorProvider1.SetError(editPR_H150_Residuo, "")
        ErrorProvider1.SetError(editPR_L104_Residuo, "")
        ErrorProvider1.SetError(editPR_L104S_Residuo, "")
        ErrorProvider1.SetError(editPBrevi_Residuo, "")
        ErrorProvider1.SetError(editPR_AggProf_Residuo, "")
        ErrorProvider1.SetError(editPR_NascPersoHH_Residuo, "")
        ErrorProvider1.SetError(editPR_InfermitaConiugeHH_Residuo, "")
        ErrorProvider1.SetError(editCOAP_Residuo, "")
        ErrorProvider1.SetError(editCOAC_Residuo, "")
        ErrorProvider1.SetError(editFSAC_Residuo, "")
        ErrorProvider1.SetError(editCOA_Residuo, "")
        ErrorProvider1.SetError(editCORX_Residuo, "")
        ErrorProvider1.SetError(editRecupero_Residuo, "")

        ' The test Ist < Sto + Presi is the same as a negative residuo, but it is computed from
        ' the inputs. It therefore holds even when a Leave handler has not refreshed the residuo
        ' text. For example, Ist 5, Sto 2 and Presi 4 give 5 < 6, which is flagged.
        If nudPR_ConcEsame_Ist.Value < nudPR_ConcEsame_Sto.Value + CInt(editPR_ConcEsame_Presi.Text) Then
            ErrorProvider1.SetError(editPR_ConcEsame_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        If nudPR_CorsoAgg_Ist.Value < nudPR_CorsoAgg_Sto.Value + CInt(editPR_CorsoAgg_Presi.Text) Then
            ErrorProvider1.SetError(editPR_CorsoAgg_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        If nudPR_NascPerso_Ist.Value < nudPR_NascPerso_Sto.Value + CInt(editPR_NascPerso_Presi.Text) Then
            ErrorProvider1.SetError(editPR_NascPerso_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        If nudPR_InfermitaConiuge_Ist.Value < nudPR_InfermitaConiuge_Sto.Value + CInt(editPR_InfermitaConiuge_Presi.Text) Then
            ErrorProvider1.SetError(editPR_InfermitaConiuge_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        If nudPR_MalBambino48_Ist.Value < nudPR_MalBambino48_Sto.Value + CInt(editPR_MalBambino48_Presi.Text) Then
            ErrorProvider1.SetError(editPR_MalBambino48_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        ' Hour counters are compared in minutes, so "1:30" against "0:45" plus "1:00" compares 90
        ' with 105.
        If ConvertiOreToMinuti(editPR_H150_Ist.Text) < ConvertiOreToMinuti(editPR_H150_Sto.Text) + ConvertiOreToMinuti(editPR_H150_Presi.Text) Then
            ErrorProvider1.SetError(editPR_H150_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        If ConvertiOreToMinuti(editPR_L104_Ist.Text) < ConvertiOreToMinuti(editPR_L104_Sto.Text) + ConvertiOreToMinuti(editPR_L104_Presi.Text) Then
            ErrorProvider1.SetError(editPR_L104_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        If ConvertiOreToMinuti(editPR_L104S_Ist.Text) < ConvertiOreToMinuti(editPR_L104S_Sto.Text) + ConvertiOreToMinuti(editPR_L104S_Presi.Text) Then
            ErrorProvider1.SetError(editPR_L104S_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        If ConvertiOreToMinuti(editPBrevi_Ist.Text) < ConvertiOreToMinuti(editPBrevi_Sto.Text) + ConvertiOreToMinuti(editPBrevi_Presi.Text) Then
            ErrorProvider1.SetError(editPBrevi_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        If ConvertiOreToMinuti(editPR_AggProf_Ist.Text) < ConvertiOreToMinuti(editPR_AggProf_Sto.Text) + ConvertiOreToMinuti(editPR_AggProf_Presi.Text) Then
            ErrorProvider1.SetError(editPR_AggProf_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        If ConvertiOreToMinuti(editPR_NascPersoHH_Ist.Text) < ConvertiOreToMinuti(editPR_NascPersoHH_Sto.Text) + ConvertiOreToMinuti(editPR_NascPersoHH_Presi.Text) Then
            ErrorProvider1.SetError(editPR_NascPersoHH_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        If ConvertiOreToMinuti(editPR_InfermitaConiugeHH_Ist.Text) < ConvertiOreToMinuti(editPR_InfermitaConiugeHH_Sto.Text) + ConvertiOreToMinuti(editPR_InfermitaConiugeHH_Presi.Text) Then
            ErrorProvider1.SetError(editPR_InfermitaConiugeHH_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        ' The compensatory counters use Inizio as the available amount in place of Ist.
        If nudCOAP_Inizio.Value < nudCOAP_Sto.Value + CInt(editCOAP_Presi.Text) Then
            ErrorProvider1.SetError(editCOAP_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        If nudCOAC_Inizio.Value < nudCOAC_Sto.Value + CInt(editCOAC_Presi.Text) Then
            ErrorProvider1.SetError(editCOAC_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        If nudFSAC_Inizio.Value < nudFSAC_Sto.Value + CInt(editFSAC_Presi.Text) Then
            ErrorProvider1.SetError(editFSAC_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        If nudCOA_Inizio.Value < nudCOA_Sto.Value + CInt(editCOA_Presi.Text) Then
            ErrorProvider1.SetError(editCOA_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        If nudCORX_Inizio.Value < nudCORX_Sto.Value + CInt(editCORX_Presi.Text) Then
            ErrorProvider1.SetError(editCORX_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        ' The recupero check uses the same three taken amounts that RecuperoMaturato_Leave
        ' subtracts.
        If ConvertiOreToMinuti(editRecupero_Maturato.Text) < ConvertiOreToMinuti(editRecupero_Preso.Text) + ConvertiOreToMinuti(editRecupero_PresoCNG.Text) + ConvertiOreToMinuti(editRecupero_PresoCNM.Text) Then
            ErrorProvider1.SetError(editRecupero_Residuo, "Non può essere negativo")
            bCtrlValiditaControlliComplessi = False
        End If

        Return bCtrlValiditaControlliComplessi
    End Function

    ''' <summary>
    ''' Combined check used before saving from the Closing handler.
    ''' </summary>
    Private Function CtrlValiditaForm() As Boolean
        Dim bCtrlValiditaForm As Boolean

        bCtrlValiditaForm = CtrlValiditaPeriodo()
        ' The non-short-circuit And makes both checks run even when the period check has already
        ' failed. The overlap warning and all the residuo markers therefore appear together.
        bCtrlValiditaForm = CtrlValiditaControlliComplessi() And bCtrlValiditaForm

        Return bCtrlValiditaForm
    End Function
#End Region

    Private Sub FrmDipContatori_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim msgRtn As DialogResult
        ' Answering No closes the form without saving; failing CtrlValiditaForm cancels the
        ' close so the edits can be corrected.
        If sModalitaForm <> "Visione" Then
            msgRtn = MessageBox.Show("Scheda non registrata. Registro i dati modificati?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If msgRtn = Windows.Forms.DialogResult.Yes Then
                If CtrlValiditaForm() Then
                    Me.Registra()
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
        ' Disposal is reached only when the close goes ahead. The cancelled path leaves through
        ' Exit Sub first, so the status window and connection stay usable while the user corrects
        ' the form.
        oFrmStato.Dispose()
        dcDBOverTime.Dispose()
    End Sub


End Class
