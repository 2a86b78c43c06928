' Copies daily timecard rows from a table read through an ODBC data source into the D_Cartellino
' table on the form's OleDb connection dcDBOverTime. ImportCartellini reads the source table
' sorted by Nominativo and Data. It keeps only the rows whose date lies between the dtpPeriodoDal
' and dtpPeriodoAl pickers, resolves each name to an employee ID and a work-schema ID, and runs
' one prepared INSERT per matched row. Code translation and time formatting are left to class
' helpers: DetNominativoToIDDipendente, the CodificaDosToWin_ methods, ConvertiMinutiToOre and
' InizialeMaiuscola. The method opens dcDBOverTime itself and closes it in Finally, so the
' connection must be closed when the call starts, since opening an open connection throws.
Imports System.Data.OleDb
Imports Microsoft.Data.Odbc

Partial Public Class FrmImportStorico
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' sTabella is concatenated straight into the SELECT, so it must be a bare table name of the
    ''' ODBC source, and its columns must include every field read below. Any exception stops the
    ''' import and is shown in a message box rather than rethrown, so rows inserted before the
    ''' failure stay in D_Cartellino.
    ''' </summary>
    Private Sub ImportCartellini(ByVal sTabella As String)
        Try

            Dim dcDBDos As OdbcConnection
            Dim drCartellini As OdbcDataReader

            ' The import works only on a machine where this ODBC data source name is configured.
            Dim sMSDos As String = "DSN=MS xBase Personal;"

            Dim iIDDipendente As Integer
            Dim iIDSchema As Integer
            Dim iNumOrdine As Integer
            Dim sNome As String
            Dim sCognome As String
            Dim iIndexSpaziNome As Integer

            dcDBDos = New OdbcConnection(sMSDos)
            dcDBDos.Open()

            ' Both connections stay open for the whole loop, because the reader streams from one
            ' while lookups and inserts run on the other.
            dcDBOverTime.Open()

            Dim sQuery As String
            Dim sInsertSql As String
            Dim cmdSelSchemaLav As OleDbCommand
            Dim cmdInsCartellino As OleDbCommand

            '**********Inserimento record in D_Cartellino**************
            sQuery = "SELECT * FROM " & sTabella & " ORDER BY Nominativo,Data"

            ' Sorting by Nominativo and then Data makes the rows arrive grouped per person in date
            ' order, which is the order the inserts and the progress count follow.
            Dim cmdGetRecDos As OdbcCommand
            cmdGetRecDos = New OdbcCommand(sQuery, dcDBDos)

            drCartellini = cmdGetRecDos.ExecuteReader()

            ' OleDb binds "?" placeholders by position, not by name, so the Parameters.Add calls
            ' below must follow this column list exactly: 41 columns, 41 placeholders, 41
            ' parameters. Note is bracketed so it is read as a column identifier.
            sInsertSql = "INSERT INTO D_Cartellino" & _
                                "(Automatico, Data, Guardia_Alle, Guardia_Dalle, IDAssenza1, IDDipendente, IDMansione1, IDPermesso, IDSchemaLavoro, Ind_Altre, Ind_Altre1, Ind_Art44, Ind_SalAcc, [Note], Permesso_Alle, Permesso_Dalle, RecuperoMP_Alle, RecuperoMP_Dalle, Rep_Alle, Rep_Dalle, StrFen_G, StrFen_I, StrFen_R, StrFer_G, StrFer_I, StrFer_R, StrFoN_G, StrFoN_I, StrFoN_R, TotOreDaDareDSE, TotOreDaDareDSR, TotOreDaDarePDR, TotOreDovute, TotOreEffettuate, TotOrePausaPranzo, TotOrePermessoNDR, TotOreRecuperoMAT, TotOreRecuperoMP, TotOreRecuperoMP_CNG, TotOreServizio, Turno)" & _
                             " VALUES" & _
                            " (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
                                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

            ' The command is built once and reused for every row, and only parameter values change
            ' per insert. For that reason the loop assigns every parameter before each
            ' ExecuteNonQuery, so no value from a previous row is carried into the next one.
            cmdInsCartellino = New OleDbCommand(sInsertSql, dcDBOverTime)

            ' The names given here are the keys the loop uses to set values, and the declared
            ' sizes cap the time strings at five characters ("hh:mm").
            cmdInsCartellino.Parameters.Add(New OleDbParameter("Automatico", OleDbType.Boolean, 2, "Automatico"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("Data", OleDbType.DBDate, 0, "Data"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("Guardia_Alle", OleDbType.VarWChar, 5, "Guardia_Alle"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("Guardia_Dalle", OleDbType.VarWChar, 5, "Guardia_Dalle"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("IDAssenza1", OleDbType.Integer, 0, "IDAssenza1"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("IDMansione1", OleDbType.Integer, 0, "IDMansione1"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("IDPermesso", OleDbType.Integer, 0, "IDPermesso"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("IDSchemaLavoro", OleDbType.Integer, 0, "IDSchemaLavoro"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("Ind_Altre", OleDbType.VarWChar, 6, "Ind_Altre"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("Ind_Altre1", OleDbType.VarWChar, 4, "Ind_Altre1"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("Ind_Art44", OleDbType.VarWChar, 10, "Ind_Art44"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("Ind_SalAcc", OleDbType.VarWChar, 9, "Ind_SalAcc"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("Note", OleDbType.VarWChar, 30, "Note"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("Permesso_Alle", OleDbType.VarWChar, 50, "Permesso_Alle"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("Permesso_Dalle", OleDbType.VarWChar, 5, "Permesso_Dalle"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("RecuperoMP_Alle", OleDbType.VarWChar, 5, "RecuperoMP_Alle"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("RecuperoMP_Dalle", OleDbType.VarWChar, 5, "RecuperoMP_Dalle"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("Rep_Alle", OleDbType.VarWChar, 5, "Rep_Alle"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("Rep_Dalle", OleDbType.VarWChar, 5, "Rep_Dalle"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("StrFen_G", OleDbType.VarWChar, 5, "StrFen_G"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("StrFen_I", OleDbType.VarWChar, 5, "StrFen_I"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("StrFen_R", OleDbType.VarWChar, 5, "StrFen_R"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("StrFer_G", OleDbType.VarWChar, 5, "StrFer_G"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("StrFer_I", OleDbType.VarWChar, 5, "StrFer_I"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("StrFer_R", OleDbType.VarWChar, 5, "StrFer_R"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("StrFoN_G", OleDbType.VarWChar, 5, "StrFoN_G"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("StrFoN_I", OleDbType.VarWChar, 5, "StrFoN_I"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("StrFoN_R", OleDbType.VarWChar, 5, "StrFoN_R"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("TotOreDaDareDSE", OleDbType.VarWChar, 5, "TotOreDaDareDSE"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("TotOreDaDareDSR", OleDbType.VarWChar, 5, "TotOreDaDareDSR"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("TotOreDaDarePDR", OleDbType.VarWChar, 5, "TotOreDaDarePDR"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("TotOreDovute", OleDbType.VarWChar, 5, "TotOreDovute"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("TotOreEffettuate", OleDbType.VarWChar, 5, "TotOreEffettuate"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("TotOrePausaPranzo", OleDbType.VarWChar, 5, "TotOrePausaPranzo"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("TotOrePermessoNDR", OleDbType.VarWChar, 5, "TotOrePermessoNDR"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("TotOreRecuperoMAT", OleDbType.VarWChar, 5, "TotOreRecuperoMAT"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("TotOreRecuperoMP", OleDbType.VarWChar, 5, "TotOreRecuperoMP"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("TotOreRecuperoMP_CNG", OleDbType.VarWChar, 5, "TotOreRecuperoMP_CNG"))
            cmdInsCartellino.Parameters.Add(New OleDbParameter("TotOreServizio", OleDbType.VarWChar, 5, "TotOreServizio"))
            ' Turno is declared as an unsigned byte, so NTurno values must fit in 0 to 255.
            cmdInsCartellino.Parameters.Add(New OleDbParameter("Turno", OleDbType.UnsignedTinyInt, 0, "Turno"))
            ' iNumOrdine counts the source rows that pass the period filter and feeds the progress
            ' label. It is not a D_Cartellino column.
            iNumOrdine = 0
            ' A row is processed only when Nominativo and Data are both non-null and Data falls
            ' within the chosen period. DateDiff by day counts calendar-day boundaries, so the
            ' time of day is ignored and both ends are inclusive. A row on the same day as
            ' dtpPeriodoDal gives 0 and is kept, and one a day after dtpPeriodoAl gives 1 and is
            ' skipped.
            Do While drCartellini.Read()

                'Verifico se il nominativo è specificato e se la data cade all'interno del periodo prefissato
                If Not drCartellini("Nominativo") Is DBNull.Value AndAlso Not drCartellini("Data") Is DBNull.Value AndAlso DateDiff(DateInterval.Day, dtpPeriodoDal.Value, CType(drCartellini("Data"), Date)) >= 0 AndAlso DateDiff(DateInterval.Day, dtpPeriodoAl.Value, CType(drCartellini("Data"), Date)) <= 0 Then

                    'Separo sul primo spazio il cognome e il nome e li inserisco in minuscolo
                    iIndexSpaziNome = DirectCast(drCartellini("Nominativo"), String).IndexOf(" ")
                    ' A Nominativo with no space is all surname, with an empty name. Only the first
                    ' space splits, so "AAA BBB CCC" gives surname "aaa" and name "bbb ccc" before
                    ' InizialeMaiuscola.
                    sCognome = InizialeMaiuscola(If(iIndexSpaziNome >= 0, DirectCast(drCartellini("Nominativo"), String).Substring(0, iIndexSpaziNome), DirectCast(drCartellini("Nominativo"), String)).ToLower)
                    ' A Nominativo that starts with a space gives index 0, which yields an empty
                    ' surname and everything after that space as the name.
                    sNome = If(iIndexSpaziNome >= 0, InizialeMaiuscola(DirectCast(drCartellini("Nominativo"), String).Substring(iIndexSpaziNome + 1).ToLower), "")

                    ' The -1 result marks a name with no matching employee and is tested below
                    ' before inserting.
                    iIDDipendente = DetNominativoToIDDipendente(dcDBOverTime, sCognome, sNome)

                    'Seleziono lo schema di lavoro
                    cmdSelSchemaLav = New OleDbCommand("SELECT ID From D_SchemaLavoro Where IDDipendente = " & iIDDipendente, dcDBOverTime)
                    ' This lookup runs even when the employee was not found. ExecuteScalar returns
                    ' the first column of the first row, so an employee with several schemas gets
                    ' whichever ID the database returns first, and an employee with none gets 0,
                    ' because CType turns Nothing into 0.
                    iIDSchema = CType(cmdSelSchemaLav.ExecuteScalar, Integer)

                    'Inserisco le informazioni nella tabella dei cartellini solo se il dipendente è stato recuperato
                    If iIDDipendente <> -1 Then
                        ' Rows whose name did not resolve are skipped silently, but they still
                        ' advance the progress counter further down.
                        cmdInsCartellino.Parameters("IDDipendente").Value = iIDDipendente
                        cmdInsCartellino.Parameters("Data").Value = drCartellini("Data")
                        cmdInsCartellino.Parameters("IDSchemaLavoro").Value = iIDSchema
                        ' A null NTurno defaults to shift 1. IIf evaluates both branches, which
                        ' does no harm here because neither branch has side effects.
                        cmdInsCartellino.Parameters("Turno").Value = IIf(Not drCartellini("NTurno") Is DBNull.Value, drCartellini("NTurno"), 1)

                        'IDMansione1
                        'Nelle tabelle del Dos gli attributi "Codice" e "Codice1" 
                        'contengono la stessa codificazione
                        cmdInsCartellino.Parameters("IDMansione1").Value = CodificaDosToWin_Mansione(drCartellini("Mansione"), drCartellini("Codice"), drCartellini("Codice1"))

                        ' Guard and on-call times have no source fields, so they are written as
                        ' empty strings rather than nulls.
                        cmdInsCartellino.Parameters("Guardia_Dalle").Value = ""
                        cmdInsCartellino.Parameters("Guardia_Alle").Value = ""
                        cmdInsCartellino.Parameters("Rep_Dalle").Value = ""
                        cmdInsCartellino.Parameters("Rep_Alle").Value = ""

                        ' The absence code is translated from the source Codice together with the
                        ' row date.
                        cmdInsCartellino.Parameters("IDAssenza1").Value = CodificaDosToWin_Assenza(drCartellini("Data"), drCartellini("Codice"))

                        'Permessi
                        If Not drCartellini("PermOre") Is DBNull.Value AndAlso Not drCartellini("PermMin") Is DBNull.Value Then
                            ' These comparisons are late-bound on Object values. A permission is
                            ' recorded only when the hours or the minutes are non-zero, and both
                            ' fields null or both zero falls through to the "no permission"
                            ' branch.
                            If drCartellini("PermOre") <> 0 OrElse drCartellini("PermMin") <> 0 Then
                                cmdInsCartellino.Parameters("Permesso_Dalle").Value = "08:00"
                                ' The permission is placed as if it started at 08:00, which is 480
                                ' minutes, and its length is added to find the end. For PermOre =
                                ' 1 and PermMin = 30, the value passed is 480 + 60 + 30 = 570
                                ' minutes, and ConvertiMinutiToOre turns that into the end time.
                                cmdInsCartellino.Parameters("Permesso_Alle").Value = ConvertiMinutiToOre(480 + (drCartellini("PermOre") * 60) + drCartellini("PermMin"), False)
                                cmdInsCartellino.Parameters("IDPermesso").Value = CodificaDosToWin_Permesso(drCartellini("Codice"), drCartellini("Codice1"))
                            Else
                                cmdInsCartellino.Parameters("Permesso_Dalle").Value = ""
                                cmdInsCartellino.Parameters("Permesso_Alle").Value = ""
                                ' Both "no permission" branches write the same three values, so a
                                ' row without a permission never keeps a previous row's permission
                                ' times.
                                cmdInsCartellino.Parameters("IDPermesso").Value = Permesso.Nessuno
                            End If
                        Else
                            cmdInsCartellino.Parameters("Permesso_Dalle").Value = ""
                            cmdInsCartellino.Parameters("Permesso_Alle").Value = ""
                            cmdInsCartellino.Parameters("IDPermesso").Value = Permesso.Nessuno
                        End If

                        'Recupero MP
                        cmdInsCartellino.Parameters("RecuperoMP_Dalle").Value = ""
                        ' Recovery times are never filled from the source.
                        cmdInsCartellino.Parameters("RecuperoMP_Alle").Value = ""

                        If Not drCartellini("OreLavoro") Is DBNull.Value AndAlso Not drCartellini("MinLavoro") Is DBNull.Value Then
                            If drCartellini("OreLavoro") <> 0 OrElse drCartellini("MinLavoro") <> 0 Then
                                ' Hours and minutes are padded to two digits and joined with a
                                ' colon: OreLavoro = 7 and MinLavoro = 5 give "07:05". A value
                                ' with more than two digits is not cut, so 125 hours would give
                                ' "125:05".
                                cmdInsCartellino.Parameters("TotOreServizio").Value = CStr(drCartellini("OreLavoro")).PadLeft(2, "0") & ":" & CStr(drCartellini("MinLavoro")).PadLeft(2, "0")
                                'Uguale ad Ore Servizio
                                cmdInsCartellino.Parameters("TotOreEffettuate").Value = CStr(drCartellini("OreLavoro")).PadLeft(2, "0") & ":" & CStr(drCartellini("MinLavoro")).PadLeft(2, "0")
                            Else
                                ' Zero worked time is stored as an empty string, not "00:00", the
                                ' same as when either field is null.
                                cmdInsCartellino.Parameters("TotOreServizio").Value = ""
                                cmdInsCartellino.Parameters("TotOreEffettuate").Value = ""
                            End If
                        Else
                            cmdInsCartellino.Parameters("TotOreServizio").Value = ""
                            cmdInsCartellino.Parameters("TotOreEffettuate").Value = ""
                        End If
                        'Negli attrbiuti TotOreServizio e TotOreEffettuate viene riportato lo stesso valore

                        cmdInsCartellino.Parameters("TotOrePermessoNDR").Value = ""
                        ' These totals have no source fields and are stored empty, to be filled in
                        ' by whatever computes them in the target application.
                        cmdInsCartellino.Parameters("TotOreRecuperoMP").Value = ""
                        cmdInsCartellino.Parameters("TotOreRecuperoMP_CNG").Value = ""
                        cmdInsCartellino.Parameters("TotOrePausaPranzo").Value = ""
                        cmdInsCartellino.Parameters("TotOreDovute").Value = ""
                        cmdInsCartellino.Parameters("TotOreRecuperoMAT").Value = ""
                        cmdInsCartellino.Parameters("TotOreDaDarePDR").Value = ""
                        cmdInsCartellino.Parameters("TotOreDaDareDSE").Value = ""
                        If Not drCartellini("OreTolteFM") Is DBNull.Value AndAlso IsDate(drCartellini("OreTolteFM")) Then
                            ' OreTolteFM is copied only when IsDate accepts it, for example a
                            ' "hh:mm" string. Anything else becomes an empty string, so no
                            ' unparsable value reaches TotOreDaDareDSR.
                            cmdInsCartellino.Parameters("TotOreDaDareDSR").Value = drCartellini("OreTolteFM")
                        Else
                            cmdInsCartellino.Parameters("TotOreDaDareDSR").Value = ""
                        End If

                        'Straordinario
                        'Nelle tabelle del DOS ci sono i seguenti tipi di straordinari:
                        'Feriale (Diurno e Notturno)
                        'Festivo (Diurno e Notturno)
                        'Festivo Feriale (Diurno e Notturno)
                        'Nelle tabelle di Over Time ci sono i seguenti tipi di
                        'straordinari:
                        'Feriale (Richiesto, Autorizzato e Valutato)
                        'Festivo (Richiesto, Autorizzato e Valutato)
                        'Festivo Notturno (Richiesto, Autorizzato e Valutato)
                        cmdInsCartellino.Parameters("StrFer_I").Value = ""
                        ' Only the "_R" overtime columns receive source values. The "_I" and "_G"
                        ' columns of all three overtime kinds are always written empty.
                        cmdInsCartellino.Parameters("StrFoN_I").Value = ""
                        cmdInsCartellino.Parameters("StrFeN_I").Value = ""

                        cmdInsCartellino.Parameters("StrFer_G").Value = ""
                        cmdInsCartellino.Parameters("StrFoN_G").Value = ""
                        cmdInsCartellino.Parameters("StrFeN_G").Value = ""

                        ' Weekday overtime uses the same null, zero and "hh:mm" rule as the worked
                        ' hours: StrFer = 2 and StrFerMin = 0 give "02:00".
                        If Not drCartellini("StrFer") Is DBNull.Value AndAlso Not drCartellini("StrFerMin") Is DBNull.Value Then
                            If drCartellini("StrFer") <> 0 OrElse drCartellini("StrFerMin") <> 0 Then
                                cmdInsCartellino.Parameters("StrFer_R").Value = CStr(drCartellini("StrFer")).PadLeft(2, "0") & ":" & CStr(drCartellini("StrFerMin")).PadLeft(2, "0")
                            Else
                                cmdInsCartellino.Parameters("StrFer_R").Value = ""
                            End If
                        Else
                            cmdInsCartellino.Parameters("StrFer_R").Value = ""
                        End If

                        ' The two remaining overtime kinds come from different source columns
                        ' depending on the table. LMedico holds them in StrFoN and StrFeN with
                        ' their Min fields, and every other table uses StrFNF for StrFoN_R and
                        ' StrFN for StrFeN_R. A new source table must therefore have one of these
                        ' two column sets.
                        If sTabella = "LMedico" Then
                            If Not drCartellini("StrFoN") Is DBNull.Value AndAlso Not drCartellini("StrFoNMin") Is DBNull.Value Then
                                If drCartellini("StrFoN") <> 0 OrElse drCartellini("StrFoNMin") <> 0 Then
                                    cmdInsCartellino.Parameters("StrFoN_R").Value = CStr(drCartellini("StrFoN")).PadLeft(2, "0") & ":" & CStr(drCartellini("StrFoNMin")).PadLeft(2, "0")
                                Else
                                    cmdInsCartellino.Parameters("StrFoN_R").Value = ""
                                End If
                            Else
                                cmdInsCartellino.Parameters("StrFoN_R").Value = ""
                            End If

                            If Not drCartellini("StrFeN") Is DBNull.Value AndAlso Not drCartellini("StrFeNMin") Is DBNull.Value Then
                                If drCartellini("StrFeN") <> 0 OrElse drCartellini("StrFeNMin") <> 0 Then
                                    cmdInsCartellino.Parameters("StrFeN_R").Value = CStr(drCartellini("StrFeN")).PadLeft(2, "0") & ":" & CStr(drCartellini("StrFeNMin")).PadLeft(2, "0")
                                Else
                                    cmdInsCartellino.Parameters("StrFeN_R").Value = ""
                                End If
                            Else
                                cmdInsCartellino.Parameters("StrFeN_R").Value = ""
                            End If
                        Else
                            'Impostazione degli straordinari Festivi e Notturni per tabelle diverse da Lmedico
                            If Not drCartellini("StrFNF") Is DBNull.Value AndAlso Not drCartellini("StrFNFMin") Is DBNull.Value Then
                                ' Same rule as for LMedico: a null or all-zero pair gives an empty
                                ' string, and otherwise a padded "hh:mm" value is written.
                                If drCartellini("StrFNF") <> 0 OrElse drCartellini("StrFNFMin") <> 0 Then
                                    cmdInsCartellino.Parameters("StrFoN_R").Value = CStr(drCartellini("StrFNF")).PadLeft(2, "0") & ":" & CStr(drCartellini("StrFNFMin")).PadLeft(2, "0")
                                Else
                                    cmdInsCartellino.Parameters("StrFoN_R").Value = ""
                                End If
                            Else
                                cmdInsCartellino.Parameters("StrFoN_R").Value = ""
                            End If

                            If Not drCartellini("StrFN") Is DBNull.Value AndAlso Not drCartellini("StrFNMin") Is DBNull.Value Then
                                If drCartellini("StrFN") <> 0 OrElse drCartellini("StrFNMin") <> 0 Then
                                    cmdInsCartellino.Parameters("StrFeN_R").Value = CStr(drCartellini("StrFN")).PadLeft(2, "0") & ":" & CStr(drCartellini("StrFNMin")).PadLeft(2, "0")
                                Else
                                    cmdInsCartellino.Parameters("StrFeN_R").Value = ""
                                End If
                            Else
                                cmdInsCartellino.Parameters("StrFeN_R").Value = ""
                            End If

                        End If

                        ' The indemnity fields are strings of zero flags whose lengths, 10, 9, 6
                        ' and 4, match the declared parameter sizes. Every imported row starts
                        ' with no indemnities set.
                        cmdInsCartellino.Parameters("Ind_Art44").Value = "0000000000"
                        cmdInsCartellino.Parameters("Ind_SalAcc").Value = "000000000"
                        cmdInsCartellino.Parameters("Ind_Altre").Value = "000000"
                        cmdInsCartellino.Parameters("Ind_Altre1").Value = "0000"

                        ' InsManuale is negated through late binding, so a null InsManuale would
                        ' make this line throw and end the whole import through the Catch.
                        cmdInsCartellino.Parameters("Automatico").Value = Not (drCartellini("InsManuale")) 'La negazione è necessaria in quanto i campi rispondono in modo diverso della tabella dei dipendenti, recuperare i cartellini inseriti manualmente

                        ' The fixed note tags every row written by this import, which lets
                        ' imported timecards be told apart from ones entered in the application.
                        cmdInsCartellino.Parameters("Note").Value = "Ver.DOS"

                        ' Each insert runs on its own, with no transaction, so a failure part-way
                        ' leaves the earlier rows committed.
                        cmdInsCartellino.ExecuteNonQuery()
                    End If

                    ' The counter advances for every row in the period, whether or not an insert
                    ' ran.
                    iNumOrdine += 1
                    lblAvanzamento.Text = "Elaborati: " & iNumOrdine
                    ' DoEvents lets the form repaint the label and handle input during the long
                    ' loop. It also means UI events can run while both connections are open.
                    System.Windows.Forms.Application.DoEvents()
                End If
            Loop
            ' The reader must be closed before its connection. This step and the close that
            ' follows run only when the loop ends without an exception.
            drCartellini.Close()
            'chiusura connessioni
            dcDBDos.Close()
        Catch ex As Exception
            ' Only the message text is shown, so the failing row and the stack trace are not
            ' reported.
            MessageBox.Show(ex.Message)
        Finally
            ' dcDBOverTime is closed whether the import succeeded or failed, so the next call to
            ' this method can open it again.
            dcDBOverTime.Close()
        End Try
    End Sub


End Class
