' Validates the clock-configuration form before it is saved and runs the save prompt when the form
' closes. CtrlValiditaForm first clears the error markers on the nine cause-code fields, then runs
' CtrlLunghezzaTracciato and CtrlDimensioniCausali and combines their results. The Closing handler
' calls CtrlValiditaForm only when the user agrees to save. If validation fails, the form stays
' open. Otherwise Registra runs and the two held objects are disposed.
Option Explicit On 

Imports Compona.CommonControls.ComponaTextBox
Imports Compona.CommonControls.ComponaNumericEdit
Imports Compona.CommonControls.ComponaMaskEdit
Imports Compona.CommonControls.ComponaDateEdit
Imports Compona.CommonControls.ComponaComboBox
Imports Compona.CommonControls.ComponaCheckBox

Imports Compona.CoreLib.Types
Imports System.Windows.Forms
Imports Compona.CoreLib.Utility
Imports Compona.CoreLib.Utility.DB

Partial Public Class FrmOrologio
    Inherits System.Windows.Forms.Form

#Region " Controlli validita' dati"

    ''' <summary>
    ''' Returns False if any non-empty cause code, after trimming, does not have exactly the length
    ''' set in nudCausale_Offset. Each such field gets its own error marker. Blank fields are
    ''' skipped, so they never fail here. This function only sets markers and never clears them, so
    ''' CtrlValiditaForm clears them first.
    ''' </summary>
    Private Function CtrlDimensioniCausali() As Boolean

        '************************************************************************
        '* Verifichiamo che le causali, se compilate, rispettino la lunghezza definita dall'utente
        '************************************************************************

        Dim scapito As Boolean = True

        If editTasto1_CodiceCausale.Text.Trim.Length > 0 Then
            ' Example: with nudCausale_Offset at 4, " AB12 " trims to length 4 and passes. "AB1"
            ' has length 3, so it fails with the message "...di 4 caratteri".
            If editTasto1_CodiceCausale.Text.Trim.Length <> nudCausale_Offset.Value Then
                ErrorProvider1.SetError(editTasto1_CodiceCausale, "La lunghezza della causale deve essere di " & nudCausale_Offset.Value.ToString & " caratteri")
                scapito = False
            End If
        End If

        If editTasto2_CodiceCausale.Text.Trim.Length > 0 Then
            If editTasto2_CodiceCausale.Text.Trim.Length <> nudCausale_Offset.Value Then
                ErrorProvider1.SetError(editTasto2_CodiceCausale, "La lunghezza della causale deve essere di " & nudCausale_Offset.Value.ToString & " caratteri")
                scapito = False
            End If
        End If

        If editTasto3_CodiceCausale.Text.Trim.Length > 0 Then
            If editTasto3_CodiceCausale.Text.Trim.Length <> nudCausale_Offset.Value Then
                ErrorProvider1.SetError(editTasto3_CodiceCausale, "La lunghezza della causale deve essere di " & nudCausale_Offset.Value.ToString & " caratteri")
                scapito = False
            End If
        End If

        If editTasto4_CodiceCausale.Text.Trim.Length > 0 Then
            If editTasto4_CodiceCausale.Text.Trim.Length <> nudCausale_Offset.Value Then
                ErrorProvider1.SetError(editTasto4_CodiceCausale, "La lunghezza della causale deve essere di " & nudCausale_Offset.Value.ToString & " caratteri")
                scapito = False
            End If
        End If

        If editTasto5_CodiceCausale.Text.Trim.Length > 0 Then
            If editTasto5_CodiceCausale.Text.Trim.Length <> nudCausale_Offset.Value Then
                ErrorProvider1.SetError(editTasto5_CodiceCausale, "La lunghezza della causale deve essere di " & nudCausale_Offset.Value.ToString & " caratteri")
                scapito = False
            End If
        End If

        If editTasto6_CodiceCausale.Text.Trim.Length > 0 Then
            If editTasto6_CodiceCausale.Text.Trim.Length <> nudCausale_Offset.Value Then
                ErrorProvider1.SetError(editTasto6_CodiceCausale, "La lunghezza della causale deve essere di " & nudCausale_Offset.Value.ToString & " caratteri")
                scapito = False
            End If
        End If

        If editTasto7_CodiceCausale.Text.Trim.Length > 0 Then
            If editTasto7_CodiceCausale.Text.Trim.Length <> nudCausale_Offset.Value Then
                ErrorProvider1.SetError(editTasto7_CodiceCausale, "La lunghezza della causale deve essere di " & nudCausale_Offset.Value.ToString & " caratteri")
                scapito = False
            End If
        End If

        If editTasto8_CodiceCausale.Text.Trim.Length > 0 Then
            If editTasto8_CodiceCausale.Text.Trim.Length <> nudCausale_Offset.Value Then
                ErrorProvider1.SetError(editTasto8_CodiceCausale, "La lunghezza della causale deve essere di " & nudCausale_Offset.Value.ToString & " caratteri")
                scapito = False
            End If
        End If

        If editTasto9_CodiceCausale.Text.Trim.Length > 0 Then
            If editTasto9_CodiceCausale.Text.Trim.Length <> nudCausale_Offset.Value Then
                ErrorProvider1.SetError(editTasto9_CodiceCausale, "La lunghezza della causale deve essere di " & nudCausale_Offset.Value.ToString & " caratteri")
                scapito = False
            End If
        End If

        Return scapito

    End Function

    Private Function CtrlValiditaForm() As Boolean


        Dim scapito As Boolean = True

        '************************************************************************
        '* Verifichiamo che tutti i campi obbligatori siano stati compilati     *
        '************************************************************************

        ErrorProvider1.SetError(editTasto1_CodiceCausale, "")
        ' Together with the line above, this block blanks every cause-code marker before the
        ' checks run. Without it, a marker from an earlier failed attempt would stay visible after
        ' the user corrected the field.
        ErrorProvider1.SetError(editTasto2_CodiceCausale, "")
        ErrorProvider1.SetError(editTasto3_CodiceCausale, "")
        ErrorProvider1.SetError(editTasto4_CodiceCausale, "")
        ErrorProvider1.SetError(editTasto5_CodiceCausale, "")
        ErrorProvider1.SetError(editTasto6_CodiceCausale, "")
        ErrorProvider1.SetError(editTasto7_CodiceCausale, "")
        ErrorProvider1.SetError(editTasto8_CodiceCausale, "")
        ErrorProvider1.SetError(editTasto9_CodiceCausale, "")

        ' This assignment replaces the initial True, so the result starts from the track-length
        ' check.
        scapito = CtrlLunghezzaTracciato()

        ' CtrlDimensioniCausali is the left operand, so it runs even when the track-length check
        ' already failed. That way every faulty field is marked in one pass, and the result is
        ' True only if both checks pass.
        scapito = CtrlDimensioniCausali() And scapito

        Return scapito


    End Function

#End Region

    Private Sub FrmOrologio_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing


        ' Every mode other than exactly "Visione" triggers the save prompt, even when nothing was
        ' edited.
        If sModalitaForm <> "Visione" Then

            ' Yes is the default button. Answering No skips validation and saving, and the form
            ' closes.
            Dim answ As DialogResult = MessageBox.Show("Scheda non registrata. Registro i dati modificati?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            If answ = DialogResult.Yes Then
                ' Validation runs only on Yes, so a declined save never shows error markers.
                If CtrlValiditaForm() = True Then   ' 15.09.2006 FUNZIONE DI CONTROLLO

                    Registra()
                Else
                    ' Cancelling keeps the form open so the user can fix the marked fields. Exit
                    ' Sub also skips the disposals below, so the form can still use those objects
                    ' afterwards.
                    e.Cancel = True
                    Exit Sub
                End If

            End If

        End If

        ' These run on every close, whether the mode was view-only, the save was declined, or the
        ' data was saved.
        oFrmStato.Dispose()
        dcDBOverTime.Dispose()

    End Sub

End Class
