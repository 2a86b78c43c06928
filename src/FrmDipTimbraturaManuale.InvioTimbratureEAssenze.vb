' Writes a single day of a monthly manual-attendance form to the database, and checks the absence
' codes typed on that form. InviaTimbraturaDB handles an entry or exit box and InviaAssenzaDB
' handles an absence box. Each reads the day from the last two digits of the control name and
' builds the date from dMeseAnno's year and month. Both use the employee in iIDDipendente and the
' dcDBOverTime connection, and both write a log record to dcDBOverTimeLog. The Leave handler
' validates each absence code against the available counters, counting codes already typed in
' other boxes, and enables or disables btnRegistra.
Imports System.Data.OleDb

Partial Public Class FrmDipTimbraturaManuale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only on boxes named "editEntrata" or "editUscita" that hold exactly five characters
    ''' after trimming; any other control passes through with no database work. Parameters are
    ''' filled by position, so the command's parameter collection must list its twelve parameters in
    ''' exactly this order.
    ''' </summary>
    Private Sub InviaTimbraturaDB(ByVal dcmdInsert As OleDbCommand, ByVal oControl As Control)

        Dim bInviare As Boolean = False
        Dim iGiorno As Integer
        Dim sEU As String
        ' The prefix "editEntrata" is 11 characters, so the day digits start at index 11;
        ' "editUscita" is 10, so there they start at index 10. For example, "editUscita07" gives
        ' "07", which is day 7.
        If oControl.Name.Length >= 11 AndAlso oControl.Name.Substring(0, 11) = "editEntrata" AndAlso oControl.Text.Trim.Length = 5 Then
            sEU = "E"
            iGiorno = CInt(oControl.Name.Substring(11, 2))
            bInviare = True
        ElseIf oControl.Name.Length >= 10 AndAlso oControl.Name.Substring(0, 10) = "editUscita" AndAlso oControl.Text.Trim.Length = 5 Then
            sEU = "U"
            iGiorno = CInt(oControl.Name.Substring(10, 2))
            bInviare = True
        End If

        If bInviare AndAlso oControl.Text.Trim.Length = 5 Then
            dcmdInsert.Parameters(0).Value = iIDDipendente
            ' Parameter 1 receives the current date, not the attendance date. Parameters 2 and 4
            ' both receive the attendance day.
            dcmdInsert.Parameters(1).Value = Today
            ' DateSerial rolls an out-of-range day into the next month, so day 31 in a 30-day
            ' month becomes the 1st of the following month.
            dcmdInsert.Parameters(2).Value = DateSerial(dMeseAnno.Year, dMeseAnno.Month, iGiorno)
            dcmdInsert.Parameters(3).Value = sEU
            dcmdInsert.Parameters(4).Value = DateSerial(dMeseAnno.Year, dMeseAnno.Month, iGiorno)
            ' The same box text is stored in two parameters, and the entry or exit flag is
            ' likewise stored twice (parameters 3 and 7).
            dcmdInsert.Parameters(5).Value = oControl.Text
            dcmdInsert.Parameters(6).Value = oControl.Text
            dcmdInsert.Parameters(7).Value = sEU
            dcmdInsert.Parameters(8).Value = 0
            dcmdInsert.Parameters(9).Value = ""
            dcmdInsert.Parameters(10).Value = "M"
            dcmdInsert.Parameters(11).Value = 0
            dcmdInsert.ExecuteNonQuery()

            ' @@IDENTITY is scoped to a connection, so this returns the new row's key only when
            ' dcmdInsert runs on dcDBOverTime. It must also run right after the insert, before any
            ' other insert on that connection.
            Dim dcCmd As New OleDbCommand("SELECT @@IDENTITY", dcDBOverTime)
            Dim iKey As Integer = CInt(dcCmd.ExecuteScalar)

            'Log della modifica
            Dim i As Integer = 0
            ' Builds the log text as "ID=<key>;" followed by "name=value;" for every parameter of
            ' the insert command, in collection order.
            Dim oSb As New System.Text.StringBuilder(255)
            oSb.Append("ID=")
            oSb.Append(CStr(iKey))
            oSb.Append(";")
            While i < dcmdInsert.Parameters.Count
                oSb.Append(dcmdInsert.Parameters.Item(i).ParameterName)
                oSb.Append("=")
                oSb.Append(CStr(dcmdInsert.Parameters.Item(i).Value))
                oSb.Append(";")
                i += 1
            End While
            LogInsert(dcDBOverTimeLog, "I", "D_Timbratura", iKey, Nothing, Nothing, oSb.ToString())
        End If
    End Sub

    ''' <summary>
    ''' Writes the absence code from an "editAssenza" box into the employee's D_Cartellino row for
    ''' that day. It updates the row if one exists and inserts one otherwise, then logs the change
    ''' with the matching action letter. Blank boxes are skipped, so clearing a box never removes an
    ''' existing row here.
    ''' </summary>
    Private Sub InviaAssenzaDB(ByVal dcmdInsert As OleDbCommand, ByVal dcmdUpdate As OleDbCommand, ByVal oControl As Control)

        If oControl.Name.Length >= 11 AndAlso oControl.Name.Substring(0, 11) = "editAssenza" AndAlso oControl.Text.Trim <> "" Then

            Dim iGiorno As Integer = CInt(oControl.Name.Substring(11, 2))
            Dim dData As Date = DateSerial(dMeseAnno.Year, dMeseAnno.Month, iGiorno)

            ' Converts the typed code to its absence ID. The Leave handler has already rejected
            ' codes for which this returns 0.
            Dim iIDAssenza As Integer = DetDescToID_Assenza(oControl.Text.Trim)

            '---Recupera eventuale record preesistente per poter poi fare o un update, oppure una insert
            Dim dcCmd As New OleDbCommand( _
            "Select ID From D_Cartellino Where IDDipendente=? AND Data=?", dcDBOverTime)
            dcCmd.Parameters.Add("IDDipendente", OleDbType.Integer).Value = iIDDipendente
            dcCmd.Parameters.Add("Data", OleDbType.Date).Value = DateSerial(dMeseAnno.Year, dMeseAnno.Month, iGiorno)

            ' ExecuteScalar returns Nothing when no row matches, and CInt(Nothing) is 0, so a
            ' missing row sends control to the insert branch.
            Dim iKey As Integer = CInt(dcCmd.ExecuteScalar)

            If iKey > 0 Then
                'è un UPDATE
                dcmdUpdate.Parameters.Item("Automatico").Value = False
                dcmdUpdate.Parameters.Item("Data").Value = dData
                dcmdUpdate.Parameters.Item("Guardia_Alle").Value = ""
                dcmdUpdate.Parameters.Item("Guardia_Dalle").Value = ""
                dcmdUpdate.Parameters.Item("IDAssenza1").Value = iIDAssenza
                dcmdUpdate.Parameters.Item("IDDipendente").Value = iIDDipendente
                dcmdUpdate.Parameters.Item("IDMansione1").Value = Mansione.Nessuna
                dcmdUpdate.Parameters.Item("IDPermesso").Value = Permesso.Nessuno
                dcmdUpdate.Parameters.Item("IDSchemaLavoro").Value = 0
                dcmdUpdate.Parameters.Item("Ind_Altre").Value = "000000"
                dcmdUpdate.Parameters.Item("Ind_Altre1").Value = "0000"
                dcmdUpdate.Parameters.Item("Ind_Art44").Value = "0000000000"
                dcmdUpdate.Parameters.Item("Ind_SalAcc").Value = "000000000"
                dcmdUpdate.Parameters.Item("Note").Value = ""
                dcmdUpdate.Parameters.Item("Permesso_Alle").Value = ""
                dcmdUpdate.Parameters.Item("Permesso_Dalle").Value = ""
                dcmdUpdate.Parameters.Item("RecuperoMP_Alle").Value = ""
                dcmdUpdate.Parameters.Item("RecuperoMP_Dalle").Value = ""
                dcmdUpdate.Parameters.Item("Rep_Alle").Value = ""
                dcmdUpdate.Parameters.Item("Rep_Dalle").Value = ""
                dcmdUpdate.Parameters.Item("StrFen_G").Value = ""
                dcmdUpdate.Parameters.Item("StrFen_I").Value = ""
                dcmdUpdate.Parameters.Item("StrFen_R").Value = ""
                dcmdUpdate.Parameters.Item("StrFer_G").Value = ""
                dcmdUpdate.Parameters.Item("StrFer_I").Value = ""
                dcmdUpdate.Parameters.Item("StrFer_R").Value = ""
                dcmdUpdate.Parameters.Item("StrFoN_G").Value = ""
                dcmdUpdate.Parameters.Item("StrFoN_I").Value = ""
                dcmdUpdate.Parameters.Item("StrFoN_R").Value = ""
                dcmdUpdate.Parameters.Item("TotOreDaDareDSE").Value = ""
                dcmdUpdate.Parameters.Item("TotOreDaDareDSR").Value = ""
                dcmdUpdate.Parameters.Item("TotOreDaDarePDR").Value = ""
                dcmdUpdate.Parameters.Item("TotOreDovute").Value = ""
                dcmdUpdate.Parameters.Item("TotOreEffettuate").Value = ""
                dcmdUpdate.Parameters.Item("TotOrePausaPranzo").Value = ""
                dcmdUpdate.Parameters.Item("TotOrePermessoNDR").Value = ""
                dcmdUpdate.Parameters.Item("TotOreRecuperoMAT").Value = ""
                dcmdUpdate.Parameters.Item("TotOreRecuperoMP").Value = ""
                dcmdUpdate.Parameters.Item("TotOreRecuperoMP_CNG").Value = ""
                dcmdUpdate.Parameters.Item("TotOreServizio").Value = ""
                dcmdUpdate.Parameters.Item("Turno").Value = Turno.Mattina
                ' The Original_ parameters carry the employee and date of the existing row, the
                ' same pair used by the lookup above.
                dcmdUpdate.Parameters.Item("Original_IDDipendente").Value = iIDDipendente
                dcmdUpdate.Parameters.Item("Original_Data").Value = dData

                dcmdUpdate.ExecuteNonQuery()

                'Log della modifica
                Dim i As Integer = 0
                Dim oSb As New System.Text.StringBuilder(255)
                oSb.Append("ID=")
                oSb.Append(CStr(iKey))
                oSb.Append(";")
                ' The last two parameters by position are left out of the update log text.
                While i < dcmdUpdate.Parameters.Count - 2
                    oSb.Append(dcmdInsert.Parameters.Item(i).ParameterName)
                    oSb.Append("=")
                    oSb.Append(CStr(dcmdUpdate.Parameters.Item(i).Value))
                    oSb.Append(";")
                    i += 1
                End While
                LogInsert(dcDBOverTimeLog, "U", "D_Cartellino", iKey, Nothing, Nothing, oSb.ToString())

            Else
                'è un INSERT
                dcmdInsert.Parameters.Item("Automatico").Value = False
                dcmdInsert.Parameters.Item("Data").Value = dData
                dcmdInsert.Parameters.Item("Guardia_Alle").Value = ""
                dcmdInsert.Parameters.Item("Guardia_Dalle").Value = ""
                dcmdInsert.Parameters.Item("IDAssenza1").Value = iIDAssenza
                dcmdInsert.Parameters.Item("IDDipendente").Value = iIDDipendente
                dcmdInsert.Parameters.Item("IDMansione1").Value = Mansione.Nessuna
                dcmdInsert.Parameters.Item("IDPermesso").Value = Permesso.Nessuno
                dcmdInsert.Parameters.Item("IDSchemaLavoro").Value = 0
                dcmdInsert.Parameters.Item("Ind_Altre").Value = "000000"
                dcmdInsert.Parameters.Item("Ind_Altre1").Value = "0000"
                dcmdInsert.Parameters.Item("Ind_Art44").Value = "0000000000"
                dcmdInsert.Parameters.Item("Ind_SalAcc").Value = "000000000"
                dcmdInsert.Parameters.Item("Note").Value = ""
                dcmdInsert.Parameters.Item("Permesso_Alle").Value = ""
                dcmdInsert.Parameters.Item("Permesso_Dalle").Value = ""
                dcmdInsert.Parameters.Item("RecuperoMP_Alle").Value = ""
                dcmdInsert.Parameters.Item("RecuperoMP_Dalle").Value = ""
                dcmdInsert.Parameters.Item("Rep_Alle").Value = ""
                dcmdInsert.Parameters.Item("Rep_Dalle").Value = ""
                dcmdInsert.Parameters.Item("StrFen_G").Value = ""
                dcmdInsert.Parameters.Item("StrFen_I").Value = ""
                dcmdInsert.Parameters.Item("StrFen_R").Value = ""
                dcmdInsert.Parameters.Item("StrFer_G").Value = ""
                dcmdInsert.Parameters.Item("StrFer_I").Value = ""
                dcmdInsert.Parameters.Item("StrFer_R").Value = ""
                dcmdInsert.Parameters.Item("StrFoN_G").Value = ""
                dcmdInsert.Parameters.Item("StrFoN_I").Value = ""
                dcmdInsert.Parameters.Item("StrFoN_R").Value = ""
                dcmdInsert.Parameters.Item("TotOreDaDareDSE").Value = ""
                dcmdInsert.Parameters.Item("TotOreDaDareDSR").Value = ""
                dcmdInsert.Parameters.Item("TotOreDaDarePDR").Value = ""
                dcmdInsert.Parameters.Item("TotOreDovute").Value = ""
                dcmdInsert.Parameters.Item("TotOreEffettuate").Value = ""
                dcmdInsert.Parameters.Item("TotOrePausaPranzo").Value = ""
                dcmdInsert.Parameters.Item("TotOrePermessoNDR").Value = ""
                dcmdInsert.Parameters.Item("TotOreRecuperoMAT").Value = ""
                dcmdInsert.Parameters.Item("TotOreRecuperoMP").Value = ""
                dcmdInsert.Parameters.Item("TotOreRecuperoMP_CNG").Value = ""
                dcmdInsert.Parameters.Item("TotOreServizio").Value = ""
                dcmdInsert.Parameters.Item("Turno").Value = Turno.Mattina
                dcmdInsert.ExecuteNonQuery()

                ' Retrieves the new D_Cartellino key on dcDBOverTime for the log. This relies on
                ' the same connection rule as the @@IDENTITY lookup for entry and exit rows.
                Dim dcCmd1 As New OleDbCommand("SELECT @@IDENTITY", dcDBOverTime)
                iKey = CInt(dcCmd1.ExecuteScalar)

                'Log della modifica
                Dim i As Integer = 0
                Dim oSb As New System.Text.StringBuilder(255)
                oSb.Append("ID=")
                oSb.Append(CStr(iKey))
                oSb.Append(";")
                While i < dcmdInsert.Parameters.Count
                    oSb.Append(dcmdInsert.Parameters.Item(i).ParameterName)
                    oSb.Append("=")
                    oSb.Append(CStr(dcmdInsert.Parameters.Item(i).Value))
                    oSb.Append(";")
                    i += 1
                End While
                LogInsert(dcDBOverTimeLog, "I", "D_Cartellino", iKey, Nothing, Nothing, oSb.ToString())
            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs when the user leaves any of the day boxes 01 to 31. An unknown code disables
    ''' btnRegistra and keeps focus in the box. REME and REMP are cleared. CO is allowed only on
    ''' working days and is replaced by the first code with days left, checked in the order COAP,
    ''' FS, CO. Any other code is checked against its counter only when that counter is limited.
    ''' </summary>
    Private Sub editAssenza_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles editAssenza01.Leave, editAssenza02.Leave, editAssenza29.Leave, editAssenza30.Leave, editAssenza31.Leave, editAssenza03.Leave, editAssenza04.Leave, editAssenza05.Leave, editAssenza06.Leave, editAssenza07.Leave, editAssenza08.Leave, editAssenza09.Leave, editAssenza10.Leave, editAssenza11.Leave, editAssenza12.Leave, editAssenza13.Leave, editAssenza14.Leave, editAssenza15.Leave, editAssenza16.Leave, editAssenza17.Leave, editAssenza18.Leave, editAssenza19.Leave, editAssenza20.Leave, editAssenza21.Leave, editAssenza22.Leave, editAssenza23.Leave, editAssenza24.Leave, editAssenza25.Leave, editAssenza26.Leave, editAssenza27.Leave, editAssenza28.Leave
        Dim txt As TextBox

        txt = DirectCast(sender, System.Windows.Forms.TextBox)
        If txt.Text.Trim <> "" Then
            ' A result of 0 means the code has no matching absence, which is the only case that
            ' disables saving.
            If DetDescToID_Assenza(txt.Text.Trim) = 0 Then
                ErrorProvider1.SetError(txt, "Codice inesistente.")
                txt.Focus()
                btnRegistra.Enabled = False
            Else
                ErrorProvider1.SetError(txt, "")
                btnRegistra.Enabled = True

                ' These two codes pass the lookup but are cleared here, and btnRegistra stays
                ' enabled.
                If txt.Text.Trim = "REME" OrElse txt.Text.Trim = "REMP" Then
                    txt.Text = ""
                    ErrorProvider1.SetError(txt, "Codice non consentito in questo contesto.")
                    txt.Focus()
                ElseIf txt.Text.Trim = "CO" Then 'Caso speciale per CO evitare di inserire in un giorno non lavorativo
                    Dim bValido As Boolean = True
                    ' The name is "editAssenza" (11 characters) plus two day digits, for example
                    ' "editAssenza14" for day 14.
                    Dim iGiorno As Integer = CInt(txt.Name.Substring(11, 2))
                    Dim dData As Date = DateSerial(dMeseAnno.Year, dMeseAnno.Month, iGiorno)

                    ' Loads the work schedule for this date into dvD_SchemaLavoro before
                    ' IsGiornoLavorativo reads it. An empty result means the day is not a working
                    ' day.
                    CaricaDataViewSchemaLavoro(dData)
                    If IsGiornoLavorativo(dvD_SchemaLavoro, dData) = "" Then
                        txt.Text = ""
                        ErrorProvider1.SetError(txt, "CO non permesso in un giorno non lavorativo.")
                        txt.Focus()
                        bValido = False
                    End If

                    If bValido Then
                        ' Counter values are read once for the employee and month, then queried
                        ' separately for each of the three codes.
                        Dim dtContatori As DataTable = DetValoreContatore(dcDBOverTime, iIDDipendente, dMeseAnno)

                        Dim iDispCOAP As Integer = DetDispContatoreGG(dtContatori, iIDDipendente, dMeseAnno, "COAP -")
                        Dim iDispFS As Integer = DetDispContatoreGG(dtContatori, iIDDipendente, dMeseAnno, "FS -")
                        Dim iDispCO As Integer = DetDispContatoreGG(dtContatori, iIDDipendente, dMeseAnno, "CO -")

                        ' Subtracts codes already typed in other boxes of this form, which are not
                        ' yet saved. Without this, several boxes could each spend the same
                        ' remaining day.
                        Dim iDaRichiesteCOAP As Integer = DetRichiesta(txt.Name, "COAP")
                        Dim iDaRichiesteFS As Integer = DetRichiesta(txt.Name, "FS")
                        Dim iDaRichiesteCO As Integer = DetRichiesta(txt.Name, "CO")

                        ' Example: with 2 COAP days available and COAP already in two other boxes,
                        ' 2 - 2 = 0. COAP is then skipped and FS is tried next. If all three are
                        ' used up, the box is cleared.
                        If iDispCOAP - iDaRichiesteCOAP >= 1 Then
                            txt.Text = "COAP"
                        Else
                            If iDispFS - iDaRichiesteFS >= 1 Then
                                txt.Text = "FS"
                            Else
                                If iDispCO - iDaRichiesteCO >= 1 Then
                                    txt.Text = "CO"
                                Else
                                    txt.Text = ""
                                    ErrorProvider1.SetError(txt, "Disponibilità terminata.")
                                    txt.Focus()
                                End If
                            End If
                        End If
                    End If
                Else
                    ' Counter names are the code followed by " -", matching the "COAP -" form used
                    ' above. Unlimited codes are accepted without any availability check.
                    If IsContatoreLimitato(txt.Text.Trim + " -", "") Then

                        Dim dtContatori As DataTable = DetValoreContatore(dcDBOverTime, iIDDipendente, dMeseAnno)
                        Dim iDispGG As Integer = DetDispContatoreGG(dtContatori, iIDDipendente, dMeseAnno, txt.Text.Trim + " -")
                        Dim iDaRichieste As Integer = DetRichiesta(txt.Name, txt.Text.Trim)

                        ' With 3 days available and 3 other boxes already holding the code, 3 - 3
                        ' = 0, so this box is cleared. The check uses <= 0, which has the same
                        ' effect as the >= 1 test in the CO branch.
                        If iDispGG - iDaRichieste <= 0 Then
                            txt.Text = ""
                            ErrorProvider1.SetError(txt, "Disponibilità terminata.")
                            txt.Focus()
                        End If
                    End If
                End If
            End If
        Else
            ' An empty box is valid, so any earlier error mark is removed and saving is
            ' re-enabled.
            ErrorProvider1.SetError(txt, "")
            btnRegistra.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Counts the absence boxes, other than the one named sControlName, whose trimmed text equals
    ''' sCodice exactly. The match is case-sensitive and only direct children of GroupBox1 and
    ''' GroupBox2 are scanned. Returns 0 when no other box holds the code.
    ''' </summary>
    Private Function DetRichiesta(ByVal sControlName As String, ByVal sCodice As String) As Integer
        Dim i As Integer = 0
        Dim iCont As Integer = 0
        Dim oC As Control

        'Check in GroupBox1
        While i < GroupBox1.Controls.Count
            oC = GroupBox1.Controls.Item(i)
            ' Excluding the calling box by name keeps its own text out of the count, so the result
            ' is the number of days already claimed elsewhere on the form.
            If oC.Name.Length >= 11 AndAlso _
            oC.Name.Substring(0, 11) = "editAssenza" AndAlso oC.Text.Trim <> "" _
            AndAlso oC.Name <> sControlName AndAlso oC.Text.Trim = sCodice Then
                iCont += 1
            End If
            i += 1
        End While

        'Check in GroupBox2
        i = 0
        ' Repeats the same scan for the second group so that the count covers boxes in both
        ' containers.
        While i < GroupBox2.Controls.Count
            oC = GroupBox2.Controls.Item(i)
            If oC.Name.Length >= 11 AndAlso _
            oC.Name.Substring(0, 11) = "editAssenza" AndAlso oC.Text.Trim <> "" _
            AndAlso oC.Name <> sControlName AndAlso oC.Text.Trim = sCodice Then
                iCont += 1
            End If
            i += 1
        End While

        Return iCont
    End Function

    ''' <summary>
    ''' Double-clicking any day box opens the cause list modally in view mode. Nothing from that
    ''' form is written back into the box.
    ''' </summary>
    Private Sub editAssenza_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles editAssenza01.DoubleClick, editAssenza02.DoubleClick, editAssenza29.DoubleClick, editAssenza30.DoubleClick, editAssenza31.DoubleClick, editAssenza03.DoubleClick, editAssenza04.DoubleClick, editAssenza05.DoubleClick, editAssenza06.DoubleClick, editAssenza07.DoubleClick, editAssenza08.DoubleClick, editAssenza09.DoubleClick, editAssenza10.DoubleClick, editAssenza11.DoubleClick, editAssenza12.DoubleClick, editAssenza13.DoubleClick, editAssenza14.DoubleClick, editAssenza15.DoubleClick, editAssenza16.DoubleClick, editAssenza17.DoubleClick, editAssenza18.DoubleClick, editAssenza19.DoubleClick, editAssenza20.DoubleClick, editAssenza21.DoubleClick, editAssenza22.DoubleClick, editAssenza23.DoubleClick, editAssenza24.DoubleClick, editAssenza25.DoubleClick, editAssenza26.DoubleClick, editAssenza27.DoubleClick, editAssenza28.DoubleClick
        Dim oForm As New FrmLTCausale
        oForm.sModalitaForm = "Visione"
        oForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the counters form modally for the current employee, passing the ID and the employee
    ''' details string before it is shown.
    ''' </summary>
    Private Sub btnContatori_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContatori.Click
        Dim oForm As New FrmDipContatori
        oForm.iIDDipendente = iIDDipendente
        oForm.sDatiDipendente = sDatiDipendente
        oForm.ShowDialog()
    End Sub

End Class
