' Builds a one-month grid for manual time entry and writes its contents to the database. On load
' the form sets the connection strings on both connection objects and adds the month and year of
' dMeseAnno to its caption. It then walks the controls of two group boxes, filling in each day
' label, or hiding it and that day's editors when the day falls past the end of the month.
' CaricaDataViewSchemaLavoro keeps two DataViews in form fields and re-filters them to the work
' schema valid on a given day, closing the form when there is none. The register button opens
' dcDBOverTime and prepares one insert for D_Timbratura plus an insert and an update for
' D_Cartellino. It passes these commands, with every control of both group boxes, to
' InviaTimbraturaDB and InviaAssenzaDB, then closes the connection.
Imports System.Data.OleDb


Partial Public Class FrmDipTimbraturaManuale
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

#End Region

    ''' <summary>
    ''' Runs once when the form opens. A status window stays up during setup and is closed in
    ''' Finally whether or not a step throws. Any exception is only shown as its message, so the
    ''' form still opens with whatever labels were filled before the failure.
    ''' </summary>
    Private Sub FrmDipTimbraturaManuale_Load _
    (ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            oFrmStato = New FrmStato
            oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")

            ' Both connections only receive their strings here and nothing is opened during load.
            ' dcDBOverTime is opened later by the register button.
            dcDBOverTime.ConnectionString = sConnectionStringDBServer
            dcDBOverTimeLog.ConnectionString = sConnectionStringDBServerLog

            ' Appends the month and year of dMeseAnno to the existing caption. The full month name
            ' from the current culture is passed through InizialeMaiuscola, then a space and the
            ' four-digit year follow.
            Me.Text = Me.Text & " - " & _
                        InizialeMaiuscola(Format(dMeseAnno, "MMMM")) & " " & _
                        Format(dMeseAnno, "yyyy")

            Dim dDataDa As Date, dDataA As Date

            ' dDataDa is the base each day label counts from, so CompilaCalendario gives a label
            ' numbered n the date dDataDa plus n - 1 days.
            dDataDa = PrimoGiornoMese(dMeseAnno)
            dDataA = UltimoGiornoMese(dMeseAnno)

            Dim i As Integer
            ' Every child of the first group box is passed on. CompilaCalendario skips any control
            ' whose name does not start with lblG, so editors and other controls in the box are
            ' left as they are.
            For i = 0 To GroupBox1.Controls.Count - 1
                Dim oControl As Control = GroupBox1.Controls(i)
                CompilaCalendario(dDataDa, oControl)
            Next

            ' The second group box is handled the same way with the same base date. Day labels may
            ' therefore sit in either box, and the number in a label's name, not its position,
            ' decides its date.
            For i = 0 To GroupBox2.Controls.Count - 1
                Dim oControl As Control = GroupBox2.Controls(i)
                CompilaCalendario(dDataDa, oControl)
            Next

        Catch ex As Exception
            ' A load error shows only its message text and does not stop the form from opening.
            MessageBox.Show(ex.Message)
        Finally
            'Chiusura oggetto gestione Stato
            oFrmStato.Close()
            oFrmStato.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Turns one day label into its caption, or hides it when its day does not belong to
    ''' dMeseAnno's month. The two characters after the lblG prefix are read as the day number, so
    ''' day labels need a two-digit suffix such as lblG05 or lblG31. A shorter name or a non-digit
    ''' suffix makes Substring or CInt throw into the caller's Catch.
    ''' </summary>
    Private Sub CompilaCalendario(ByVal dDataInizio As Date, ByVal oControl As Control)
        If oControl.Name.Length >= 4 Then
            If oControl.Name.Substring(0, 4) = "lblG" Then
                ' Example: for lblG31 the offset is 31 - 1 = 30 days. If dDataInizio is the first
                ' day of a 28-day month, that lands on the third day of the next month, so the
                ' month test below fails and the label is hidden.
                Dim dDataCorrente As Date = DateAdd(DateInterval.Day, CInt(oControl.Name.Substring(4, 2)) - 1, dDataInizio)
                ' Only month numbers are compared, not years. A two-digit suffix allows at most a
                ' 98-day offset, far less than a year, so the same month of another year cannot be
                ' reached.
                If dDataCorrente.Month = dMeseAnno.Month Then
                    ' The caption is the day number without a leading zero, a space, the first
                    ' three characters of the weekday text and a dot. DayOfWeek runs from 0 for
                    ' Sunday to 6 for Saturday, so the lookup key is 1 to 7; a Wednesday gives key
                    ' 4. The looked-up text needs at least three characters or Substring throws.
                    oControl.Text = CInt(oControl.Name.Substring(4, 2)).ToString & " " & FindLookUpTable(aLTGiorniSettimana, CInt(dDataCorrente.DayOfWeek) + 1).ToString.Substring(0, 3) & "."
                    ' Sundays, and dates for which Festa returns True, get red text. Other labels
                    ' keep their designer colour.
                    If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) Then oControl.ForeColor = Color.Red
                Else
                    ' Extra controls are hidden only for days 29, 30 and 31. For those, the label
                    ' and the five editors named for that day are hidden together. For any other
                    ' day number outside the month, only the label is hidden.
                    oControl.Visible = False
                    Select Case CInt(oControl.Name.Substring(4, 2))
                        Case 29
                            Me.editEntrata291.Visible = False
                            Me.editUscita291.Visible = False
                            Me.editEntrata292.Visible = False
                            Me.editUscita292.Visible = False
                            Me.editAssenza29.Visible = False
                        Case 30
                            Me.editEntrata301.Visible = False
                            Me.editUscita301.Visible = False
                            Me.editEntrata302.Visible = False
                            Me.editUscita302.Visible = False
                            Me.editAssenza30.Visible = False
                        Case 31
                            Me.editEntrata311.Visible = False
                            Me.editUscita311.Visible = False
                            Me.editEntrata312.Visible = False
                            Me.editUscita312.Visible = False
                            Me.editAssenza31.Visible = False
                    End Select
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Points dvD_SchemaLavoro at the rows of dsD_SchemaLavoroSet whose validity range contains
    ''' dData, and dvD_FiltraggioOrario at the rows of dsD_FiltraggioOrarioSet that belong to the
    ''' first such schema. Both views are kept in form fields and created only while
    ''' dvD_SchemaLavoro is still Nothing. Later calls only change their filters.
    ''' </summary>
    Private Sub CaricaDataViewSchemaLavoro(ByVal dData As DateTime)
        Try
            If dvD_SchemaLavoro Is Nothing Then
                dvD_SchemaLavoro = New DataView
                dvD_SchemaLavoro.Table = dsD_SchemaLavoroSet.Tables(0)
                ' DataView expressions read #...# date literals month first, which is why
                ' MM/dd/yyyy is used. Both bounds are inclusive, so a schema starting or ending on
                ' dData itself matches.
                dvD_SchemaLavoro.RowFilter = "Valido_Dal <= #" & Format(dData, "MM/dd/yyyy") & "# " & _
                                            "AND " & _
                                            "Valido_Al >= #" & Format(dData, "MM/dd/yyyy") & "#"
                ' The second view is created only when a schema matched. With no match it is not
                ' created in this call, and the check below closes the form.
                If dvD_SchemaLavoro.Count > 0 Then
                    dvD_FiltraggioOrario = New DataView
                    dvD_FiltraggioOrario.Table = dsD_FiltraggioOrarioSet.Tables(0)
                    ' The ID is concatenated into the filter and compared as a number. When
                    ' several validity ranges overlap dData, only the first row in the view is
                    ' used.
                    dvD_FiltraggioOrario.RowFilter = "IDSchemaLavoro = " & dvD_SchemaLavoro.Item(0)("ID")
                End If
            Else
                ' Re-filtering is skipped while dData still lies inside the range of the row now
                ' first in the view, so consecutive days under one schema reuse the current
                ' filters. This read of Item(0) relies on the previous filter having left at least
                ' one row; on an empty view the index error goes to the Catch below.
                If dvD_SchemaLavoro.Item(0)("Valido_Dal") > dData OrElse dvD_SchemaLavoro.Item(0)("Valido_Al") < dData Then
                    dvD_SchemaLavoro.RowFilter = "Valido_Dal <= #" & Format(dData, "MM/dd/yyyy") & "# " & _
                                                "AND " & _
                                                "Valido_Al >= #" & Format(dData, "MM/dd/yyyy") & "#"
                    ' The second view follows the new schema only when the new filter matched.
                    ' Otherwise it keeps its previous filter, and the check below closes the form.
                    If dvD_SchemaLavoro.Count > 0 Then dvD_FiltraggioOrario.RowFilter = "IDSchemaLavoro = " & dvD_SchemaLavoro.Item(0)("ID")
                End If
            End If

            ' Runs after either branch. With no schema for the day, the status window is closed
            ' before the warning appears, and then the form itself is closed.
            If dvD_SchemaLavoro.Count = 0 Then
                oFrmStato.Close()
                MessageBox.Show("Schema lavoro non presente per il giorno " & dData.ToLongDateString & ".", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Close()
            End If

        Catch ex As Exception
            ' Errors raised while filtering or reading Item(0) are shown as their message and the
            ' method returns normally.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the whole month grid. It builds three parameterised commands on one connection, then
    ''' visits every control of both group boxes and lets InviaTimbraturaDB and InviaAssenzaDB use
    ''' them. The connection is closed in Finally whatever happens, and errors surface only as a
    ''' message box.
    ''' </summary>
    Private Sub btnRegistra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistra.Click
        Dim sSQL As String

        Try
            ' The flag is set to True before anything is written, so it stays True even when the
            ' save then fails.
            bCalcolaCompetenzeMensili = True
            ' Opened once and kept open for all the per-control helper calls. All three commands
            ' below are bound to this connection.
            dcDBOverTime.Open()

            Dim cmmD_Timbratura_Insert, cmmD_Cartellino_Insert As OleDbCommand
            Dim cmmD_Cartellino_Update As OleDbCommand

            ' OleDb binds ? placeholders by position, not by name. The twelve parameters added
            ' below must therefore stay in the same order as the twelve columns listed here.
            sSQL = "INSERT INTO D_Timbratura" & _
                                "(" & _
                                   "IDDipendente," & _
                                   "DataInserimento," & _
                                   "DataOriginale," & _
                                   "VersoOriginale," & _
                                   "Data," & _
                                   "Orario," & _
                                   "OrarioFiltrato," & _
                                   "Verso," & _
                                   "IDCausale," & _
                                   "IDTerminale," & _
                                   "Inserimento," & _
                                   "TimbraturaDiOggi" & _
                                ") " & _
                                "VALUES " & _
                                "(" & _
                                    "?," & _
                                    "?," & _
                                    "?," & _
                                    "?," & _
                                    "?," & _
                                    "?," & _
                                    "?," & _
                                    "?," & _
                                    "?," & _
                                    "?," & _
                                    "?," & _
                                    "?" & _
                                ")"
            ' The command is only prepared here; nothing is executed until a helper runs it.
            cmmD_Timbratura_Insert = New OleDbCommand(sSQL, dcDBOverTime)

            ' The fourth argument is the source column, which names the DataRow column a data
            ' adapter would copy into the parameter. No Value is assigned to any parameter in this
            ' method.
            cmmD_Timbratura_Insert.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            cmmD_Timbratura_Insert.Parameters.Add(New OleDbParameter("DataInserimento", OleDbType.DBDate, 0, "DataInserimento"))
            cmmD_Timbratura_Insert.Parameters.Add(New OleDbParameter("DataOriginale", OleDbType.DBDate, 0, "DataOriginale"))
            ' Size declares the maximum length of each text parameter. VersoOriginale, Verso and
            ' Inserimento are one character; Orario, OrarioFiltrato and IDTerminale are five.
            cmmD_Timbratura_Insert.Parameters.Add(New OleDbParameter("VersoOriginale", OleDbType.VarWChar, 1, "VersoOriginale"))
            cmmD_Timbratura_Insert.Parameters.Add(New OleDbParameter("Data", OleDbType.DBDate, 0, "Data"))
            cmmD_Timbratura_Insert.Parameters.Add(New OleDbParameter("Orario", OleDbType.VarWChar, 5, "Orario"))
            cmmD_Timbratura_Insert.Parameters.Add(New OleDbParameter("OrarioFiltrato", OleDbType.VarWChar, 5, "OrarioFiltrato"))
            cmmD_Timbratura_Insert.Parameters.Add(New OleDbParameter("Verso", OleDbType.VarWChar, 1, "Verso"))
            ' UnsignedTinyInt limits IDCausale, and TimbraturaDiOggi below, to values from 0 to
            ' 255.
            cmmD_Timbratura_Insert.Parameters.Add(New OleDbParameter("IDCausale", OleDbType.UnsignedTinyInt, 0, "IDCausale"))
            cmmD_Timbratura_Insert.Parameters.Add(New OleDbParameter("IDTerminale", OleDbType.VarWChar, 5, "IDTerminale"))
            cmmD_Timbratura_Insert.Parameters.Add(New OleDbParameter("Inserimento", OleDbType.VarWChar, 1, "Inserimento"))
            cmmD_Timbratura_Insert.Parameters.Add(New OleDbParameter("TimbraturaDiOggi", OleDbType.UnsignedTinyInt, 0, "TimbraturaDiOggi"))

            ' Forty-one columns are matched by position to forty-one placeholders and to the
            ' forty-one parameters added next. Adding or moving a column means changing all three
            ' lists in step. Note is bracketed so the provider reads it as a column name.
            sSQL = "INSERT INTO D_Cartellino(" & _
                            "Automatico, " & _
                            "Data, " & _
                            "Guardia_Alle, " & _
                            "Guardia_Dalle, " & _
                            "IDAssenza1, " & _
                            "IDDipendente, " & _
                            "IDMansione1, " & _
                            "IDPermesso, " & _
                            "IDSchemaLavoro, " & _
                            "Ind_Altre, " & _
                            "Ind_Altre1, " & _
                            "Ind_Art44, " & _
                            "Ind_SalAcc, " & _
                            "[Note], " & _
                            "Permesso_Alle, " & _
                            "Permesso_Dalle, " & _
                            "RecuperoMP_Alle, " & _
                            "RecuperoMP_Dalle, " & _
                            "Rep_Alle, " & _
                            "Rep_Dalle, " & _
                            "StrFen_G, " & _
                            "StrFen_I, " & _
                            "StrFen_R, " & _
                            "StrFer_G, " & _
                            "StrFer_I, " & _
                            "StrFer_R, " & _
                            "StrFoN_G, " & _
                            "StrFoN_I, " & _
                            "StrFoN_R, " & _
                            "TotOreDaDareDSE, " & _
                            "TotOreDaDareDSR, " & _
                            "TotOreDaDarePDR, " & _
                            "TotOreDovute, " & _
                            "TotOreEffettuate, " & _
                            "TotOrePausaPranzo, " & _
                            "TotOrePermessoNDR, " & _
                            "TotOreRecuperoMAT, " & _
                            "TotOreRecuperoMP, " & _
                            "TotOreRecuperoMP_CNG, " & _
                            "TotOreServizio, " & _
                            "Turno" & _
                            ") " & _
                            "VALUES (" & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?, " & _
                            "?)"
            cmmD_Cartellino_Insert = New OleDbCommand(sSQL, dcDBOverTime)
            ' The parameter order here copies the column order of the statement above exactly.
            ' Automatico is sent as a Boolean, and Turno at the end as an unsigned tiny integer.
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("Automatico", OleDbType.Boolean, 2, "Automatico"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("Data", OleDbType.DBDate, 0, "Data"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("Guardia_Alle", OleDbType.VarWChar, 5, "Guardia_Alle"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("Guardia_Dalle", OleDbType.VarWChar, 5, "Guardia_Dalle"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("IDAssenza1", OleDbType.Integer, 0, "IDAssenza1"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("IDMansione1", OleDbType.Integer, 0, "IDMansione1"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("IDPermesso", OleDbType.Integer, 0, "IDPermesso"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("IDSchemaLavoro", OleDbType.Integer, 0, "IDSchemaLavoro"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("Ind_Altre", OleDbType.VarWChar, 6, "Ind_Altre"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("Ind_Altre1", OleDbType.VarWChar, 4, "Ind_Altre1"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("Ind_Art44", OleDbType.VarWChar, 10, "Ind_Art44"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("Ind_SalAcc", OleDbType.VarWChar, 9, "Ind_SalAcc"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("Note", OleDbType.VarWChar, 30, "Note"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("Permesso_Alle", OleDbType.VarWChar, 5, "Permesso_Alle"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("Permesso_Dalle", OleDbType.VarWChar, 5, "Permesso_Dalle"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("RecuperoMP_Alle", OleDbType.VarWChar, 5, "RecuperoMP_Alle"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("RecuperoMP_Dalle", OleDbType.VarWChar, 5, "RecuperoMP_Dalle"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("Rep_Alle", OleDbType.VarWChar, 5, "Rep_Alle"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("Rep_Dalle", OleDbType.VarWChar, 5, "Rep_Dalle"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("StrFen_G", OleDbType.VarWChar, 5, "StrFen_G"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("StrFen_I", OleDbType.VarWChar, 5, "StrFen_I"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("StrFen_R", OleDbType.VarWChar, 5, "StrFen_R"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("StrFer_G", OleDbType.VarWChar, 5, "StrFer_G"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("StrFer_I", OleDbType.VarWChar, 5, "StrFer_I"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("StrFer_R", OleDbType.VarWChar, 5, "StrFer_R"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("StrFoN_G", OleDbType.VarWChar, 5, "StrFoN_G"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("StrFoN_I", OleDbType.VarWChar, 5, "StrFoN_I"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("StrFoN_R", OleDbType.VarWChar, 5, "StrFoN_R"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("TotOreDaDareDSE", OleDbType.VarWChar, 5, "TotOreDaDareDSE"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("TotOreDaDareDSR", OleDbType.VarWChar, 5, "TotOreDaDareDSR"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("TotOreDaDarePDR", OleDbType.VarWChar, 5, "TotOreDaDarePDR"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("TotOreDovute", OleDbType.VarWChar, 5, "TotOreDovute"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("TotOreEffettuate", OleDbType.VarWChar, 5, "TotOreEffettuate"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("TotOrePausaPranzo", OleDbType.VarWChar, 5, "TotOrePausaPranzo"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("TotOrePermessoNDR", OleDbType.VarWChar, 5, "TotOrePermessoNDR"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("TotOreRecuperoMAT", OleDbType.VarWChar, 5, "TotOreRecuperoMAT"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("TotOreRecuperoMP", OleDbType.VarWChar, 5, "TotOreRecuperoMP"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("TotOreRecuperoMP_CNG", OleDbType.VarWChar, 5, "TotOreRecuperoMP_CNG"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("TotOreServizio", OleDbType.VarWChar, 5, "TotOreServizio"))
            cmmD_Cartellino_Insert.Parameters.Add(New OleDbParameter("Turno", OleDbType.UnsignedTinyInt, 0, "Turno"))


            ' Sets the same 41 columns, in the same order as the insert, and adds two WHERE
            ' placeholders, for 43 in total. The WHERE clause picks the row by IDDipendente and
            ' Data, and those two columns are also written again in the SET list.
            sSQL = "UPDATE D_Cartellino SET " & _
                            "Automatico = ?, " & _
                            "Data = ?, " & _
                            "Guardia_Alle = ?, " & _
                            "Guardia_Dalle = ?, " & _
                            "IDAssenza1 = ?, " & _
                            "IDDipendente = ?, " & _
                            "IDMansione1 = ?, " & _
                            "IDPermesso = ?, " & _
                            "IDSchemaLavoro = ?, " & _
                            "Ind_Altre = ?, " & _
                            "Ind_Altre1 = ?, " & _
                            "Ind_Art44 = ?, " & _
                            "Ind_SalAcc = ?, " & _
                            "[Note] = ?, " & _
                            "Permesso_Alle = ?, " & _
                            "Permesso_Dalle = ?, " & _
                            "RecuperoMP_Alle = ?, " & _
                            "RecuperoMP_Dalle = ?, " & _
                            "Rep_Alle = ?, " & _
                            "Rep_Dalle = ?, " & _
                            "StrFen_G = ?, " & _
                            "StrFen_I = ?, " & _
                            "StrFen_R = ?, " & _
                            "StrFer_G = ?, " & _
                            "StrFer_I = ?, " & _
                            "StrFer_R = ?, " & _
                            "StrFoN_G = ?, " & _
                            "StrFoN_I = ?, " & _
                            "StrFoN_R = ?, " & _
                            "TotOreDaDareDSE = ?, " & _
                            "TotOreDaDareDSR = ?, " & _
                            "TotOreDaDarePDR = ?, " & _
                            "TotOreDovute = ?, " & _
                            "TotOreEffettuate = ?, " & _
                            "TotOrePausaPranzo = ?, " & _
                            "TotOrePermessoNDR = ?, " & _
                            "TotOreRecuperoMAT = ?, " & _
                            "TotOreRecuperoMP = ?, " & _
                            "TotOreRecuperoMP_CNG = ?, " & _
                            "TotOreServizio = ?, " & _
                            "Turno = ? " & _
                            "WHERE " & _
                            "(" & _
                                "IDDipendente = ?) AND " & _
                                "(Data = ?)"
            ' The first 41 parameters repeat the insert's list exactly, so any change to one list
            ' must be mirrored in the other.
            cmmD_Cartellino_Update = New OleDbCommand(sSQL, dcDBOverTime)
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Automatico", OleDbType.Boolean, 2, "Automatico"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Data", OleDbType.DBDate, 0, "Data"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Guardia_Alle", OleDbType.VarWChar, 5, "Guardia_Alle"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Guardia_Dalle", OleDbType.VarWChar, 5, "Guardia_Dalle"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("IDAssenza1", OleDbType.Integer, 0, "IDAssenza1"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("IDMansione1", OleDbType.Integer, 0, "IDMansione1"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("IDPermesso", OleDbType.Integer, 0, "IDPermesso"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("IDSchemaLavoro", OleDbType.Integer, 0, "IDSchemaLavoro"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Ind_Altre", OleDbType.VarWChar, 6, "Ind_Altre"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Ind_Altre1", OleDbType.VarWChar, 4, "Ind_Altre1"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Ind_Art44", OleDbType.VarWChar, 10, "Ind_Art44"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Ind_SalAcc", OleDbType.VarWChar, 9, "Ind_SalAcc"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Note", OleDbType.VarWChar, 30, "Note"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Permesso_Alle", OleDbType.VarWChar, 5, "Permesso_Alle"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Permesso_Dalle", OleDbType.VarWChar, 5, "Permesso_Dalle"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("RecuperoMP_Alle", OleDbType.VarWChar, 5, "RecuperoMP_Alle"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("RecuperoMP_Dalle", OleDbType.VarWChar, 5, "RecuperoMP_Dalle"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Rep_Alle", OleDbType.VarWChar, 5, "Rep_Alle"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Rep_Dalle", OleDbType.VarWChar, 5, "Rep_Dalle"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("StrFen_G", OleDbType.VarWChar, 5, "StrFen_G"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("StrFen_I", OleDbType.VarWChar, 5, "StrFen_I"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("StrFen_R", OleDbType.VarWChar, 5, "StrFen_R"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("StrFer_G", OleDbType.VarWChar, 5, "StrFer_G"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("StrFer_I", OleDbType.VarWChar, 5, "StrFer_I"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("StrFer_R", OleDbType.VarWChar, 5, "StrFer_R"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("StrFoN_G", OleDbType.VarWChar, 5, "StrFoN_G"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("StrFoN_I", OleDbType.VarWChar, 5, "StrFoN_I"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("StrFoN_R", OleDbType.VarWChar, 5, "StrFoN_R"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("TotOreDaDareDSE", OleDbType.VarWChar, 5, "TotOreDaDareDSE"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("TotOreDaDareDSR", OleDbType.VarWChar, 5, "TotOreDaDareDSR"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("TotOreDaDarePDR", OleDbType.VarWChar, 5, "TotOreDaDarePDR"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("TotOreDovute", OleDbType.VarWChar, 5, "TotOreDovute"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("TotOreEffettuate", OleDbType.VarWChar, 5, "TotOreEffettuate"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("TotOrePausaPranzo", OleDbType.VarWChar, 5, "TotOrePausaPranzo"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("TotOrePermessoNDR", OleDbType.VarWChar, 5, "TotOrePermessoNDR"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("TotOreRecuperoMAT", OleDbType.VarWChar, 5, "TotOreRecuperoMAT"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("TotOreRecuperoMP", OleDbType.VarWChar, 5, "TotOreRecuperoMP"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("TotOreRecuperoMP_CNG", OleDbType.VarWChar, 5, "TotOreRecuperoMP_CNG"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("TotOreServizio", OleDbType.VarWChar, 5, "TotOreServizio"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Turno", OleDbType.UnsignedTinyInt, 0, "Turno"))
            ' The two WHERE parameters come last, matching the placeholder order. They read the
            ' same IDDipendente and Data source columns as the SET parameters. Original_Data is
            ' typed Date, while the SET Data parameter uses DBDate.
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Original_IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            cmmD_Cartellino_Update.Parameters.Add(New OleDbParameter("Original_Data", OleDbType.Date, 0, "Data"))

            Dim i As Integer
            ' Each control of GroupBox1, then each of GroupBox2, goes to both helpers in turn, the
            ' timbratura insert first. The same three command objects are reused for every call,
            ' all over the connection opened above.
            For i = 0 To GroupBox1.Controls.Count - 1
                Dim oControl As Control = GroupBox1.Controls(i)

                InviaTimbraturaDB(cmmD_Timbratura_Insert, oControl)
                InviaAssenzaDB(cmmD_Cartellino_Insert, cmmD_Cartellino_Update, oControl)
            Next

            For i = 0 To GroupBox2.Controls.Count - 1
                Dim oControl As Control = GroupBox2.Controls(i)

                InviaTimbraturaDB(cmmD_Timbratura_Insert, oControl)
                InviaAssenzaDB(cmmD_Cartellino_Insert, cmmD_Cartellino_Update, oControl)
            Next

            ' Reached only if every helper call returned without throwing. No transaction is
            ' opened here, so rows written before a failure stay written.
            MessageBox.Show("Registrazione avvenuta con successo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Any error from opening the connection, building the commands or a helper call ends
            ' the loop and shows only its message.
            MessageBox.Show(ex.Message)
        Finally
            ' Runs after success and failure alike, so the connection opened above is closed even
            ' when a helper throws.
            dcDBOverTime.Close()
        End Try
    End Sub

End Class
