' Copies staff records from an xBase table, read over ODBC, into the destination database reached
' through the form's OleDb connection dcDBOverTime. Each source row with a Nominativo becomes one
' D_Anagrafica row and then one D_Amministrazione row, joined by the identity value the first
' insert generates. Both INSERT commands are built once with positional parameters and refilled
' for every row. When sTabella is "Medico", titles, profession, work state and entity follow a
' separate set of rules. Any exception ends the import with a message box, and the Finally block
' closes both connections.
Imports Microsoft.Data.Odbc

Partial Public Class FrmImportStorico
    Inherits System.Windows.Forms.Form

#Region "Importazione Dati Anagrafici"

    ''' <summary>
    ''' sTabella is the source table to read, and it is also tested against "Medico" to pick the
    ''' mapping rules. Rows are committed one at a time, so a failure partway through leaves the
    ''' rows already written in the destination.
    ''' </summary>
    Private Sub ImportDatiAnagrafici(ByVal sTabella As String)
        ' Declared outside the Try so the Finally block can close the reader and source connection
        ' even when an exception is thrown partway through.
        Dim dcSorgente As OdbcConnection = Nothing
        Dim drReaderSorg As OdbcDataReader = Nothing
        Try
            ' IMPORTAZIONE DATI DIPENDENTI
            Dim sConnessioneSorgente As String
            Dim dcCommSorg As OdbcCommand
            Dim dcCommand As OleDb.OleDbCommand
            Dim dcCommand1 As OleDb.OleDbCommand
            Dim dcCommandID As OleDb.OleDbCommand
            Dim iID_Nuovo As Integer
            Dim iCont As Integer
            Dim byProfessione As Byte
            Dim sSessoDip As String
            Dim iSpaziNome As Integer

            ' The source is reached through an ODBC data source name, so the xBase driver and DSN
            ' must be configured on the machine running the import.
            sConnessioneSorgente = "DSN=MS xBase Personal;" & _
               ""

            'Apro la connessione al DB di Origine
            dcSorgente = New OdbcConnection(sConnessioneSorgente)
            ' The source is opened before the destination, so a failure here reaches Finally with
            ' dcDBOverTime still closed.
            dcSorgente.Open()
            'Apro la connessione al DB di Destinazione
            dcDBOverTime.Open()

            'esecuzione della query 
            Dim sSQL As String
            ' The table name is joined into the SQL text rather than passed as a parameter. It
            ' must therefore name an existing table in the source. Ordering by Nominativo means
            ' new identity values are handed out in name order.
            sSQL = "SELECT * FROM " & sTabella & " ORDER BY Nominativo"
            dcCommSorg = New OdbcCommand(sSQL, dcSorgente)
            ' The forward-only reader stays open on the source connection for the whole loop,
            ' while every insert runs on the separate destination connection.
            drReaderSorg = dcCommSorg.ExecuteReader

            '*************************import dei dipendenti********************************
            sSQL = "INSERT INTO D_Anagrafica(ASL, CAP, Citta, Cittadinanza, CodiceFiscale, CodMedicoBase, " & _
              "Cognome, ComuneNascita, DataNascita, Email, IDRegione, IDStatoCivile, IDTitoloStudio, Indirizzo, " & _
              "MedicoBase, Nome, Provincia, ProvinciaNascita, Sesso, Telefono1, Telefono2, Telefono3, " & _
              "TesseraRegionale, Titolo) " & _
              "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            ' OleDb binds "?" placeholders by position, so the Parameters.Add calls below must
            ' follow the same order as the column list. The names are only used to look parameters
            ' up when values are set.
            dcCommand = New OleDb.OleDbCommand(sSQL, Me.dcDBOverTime)

            ' Sizes set the declared length of each text parameter. The column mapping names only
            ' matter to a data adapter and play no part in direct ExecuteNonQuery calls.
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("ASL", OleDb.OleDbType.VarWChar, 10, "ASL"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("CAP", OleDb.OleDbType.VarWChar, 5, "CAP"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("Citta", OleDb.OleDbType.VarWChar, 30, "Citta"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("Cittadinanza", OleDb.OleDbType.VarWChar, 30, "Cittadinanza"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("CodiceFiscale", OleDb.OleDbType.VarWChar, 16, "CodiceFiscale"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("CodMedicoBase", OleDb.OleDbType.VarWChar, 10, "CodMedicoBase"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("Cognome", OleDb.OleDbType.VarWChar, 30, "Cognome"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("ComuneNascita", OleDb.OleDbType.VarWChar, 30, "ComuneNascita"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("DataNascita", OleDb.OleDbType.Date, 0, "DataNascita"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("Email", OleDb.OleDbType.VarWChar, 50, "Email"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("IDRegione", OleDb.OleDbType.Integer, 0, "IDRegione"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("IDStatoCivile", OleDb.OleDbType.Integer, 0, "IDStatoCivile"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("IDTitoloStudio", OleDb.OleDbType.Integer, 0, "IDTitoloStudio"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("Indirizzo", OleDb.OleDbType.VarWChar, 50, "Indirizzo"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("MedicoBase", OleDb.OleDbType.VarWChar, 30, "MedicoBase"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("Nome", OleDb.OleDbType.VarWChar, 30, "Nome"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("Provincia", OleDb.OleDbType.VarWChar, 2, "Provincia"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("ProvinciaNascita", OleDb.OleDbType.VarWChar, 2, "ProvinciaNascita"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("Sesso", OleDb.OleDbType.VarWChar, 1, "Sesso"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("Telefono1", OleDb.OleDbType.VarWChar, 15, "Telefono1"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("Telefono2", OleDb.OleDbType.VarWChar, 15, "Telefono2"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("Telefono3", OleDb.OleDbType.VarWChar, 15, "Telefono3"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("TesseraRegionale", OleDb.OleDbType.VarWChar, 20, "TesseraRegionale"))
            dcCommand.Parameters.Add(New OleDb.OleDbParameter("Titolo", OleDb.OleDbType.VarWChar, 8, "Titolo"))

            'D_Amministrazione
            sSQL = "INSERT INTO D_Amministrazione(Apicale, BadgeTastiAbilitati, Coordinatore, DataAssunzione, " & _
              "DataFineServizio, DataNascitaFiglio1, DataNascitaFiglio2, DataNascitaFiglio3, DataPresaServizio, " & _
              "IDApicale, IDCoordinatore, IDDipendente, IDEnte, IDFineServizio, IDGestione, IDLivello, " & _
              "IDPesoQualifica, IDProfessione, IDQualifica1, IDQualifica2, IDServizio, IDStatoLavorativo, " & _
              "IDStruttura, [Note], NumBadge, NumPosizione, PasswordWeb, UserNameWeb) " & _
              "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            ' The second command reuses the same connection, which is required because its
            ' IDDipendente value comes from SELECT @@IDENTITY on that connection.
            dcCommand1 = New OleDb.OleDbCommand(sSQL, Me.dcDBOverTime)

            ' As with the first command, the Add order here must line up with the 28 columns in
            ' the INSERT list, including the bracketed Note column.
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("Apicale", OleDb.OleDbType.Boolean, 2, "Apicale"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("BadgeTastiAbilitati", OleDb.OleDbType.VarWChar, 9, "BadgeTastiAbilitati"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("Coordinatore", OleDb.OleDbType.Boolean, 2, "Coordinatore"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("DataAssunzione", OleDb.OleDbType.Date, 0, "DataAssunzione"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("DataFineServizio", OleDb.OleDbType.Date, 0, "DataFineServizio"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("DataNascitaFiglio1", OleDb.OleDbType.Date, 0, "DataNascitaFiglio1"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("DataNascitaFiglio2", OleDb.OleDbType.Date, 0, "DataNascitaFiglio2"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("DataNascitaFiglio3", OleDb.OleDbType.Date, 0, "DataNascitaFiglio3"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("DataPresaServizio", OleDb.OleDbType.Date, 0, "DataPresaServizio"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("IDApicale", OleDb.OleDbType.Integer, 0, "IDApicale"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("IDCoordinatore", OleDb.OleDbType.Integer, 0, "IDCoordinatore"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("IDDipendente", OleDb.OleDbType.Integer, 0, "IDDipendente"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("IDEnte", OleDb.OleDbType.UnsignedTinyInt, 0, "IDEnte"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("IDFineServizio", OleDb.OleDbType.UnsignedTinyInt, 0, "IDFineServizio"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("IDGestione", OleDb.OleDbType.UnsignedTinyInt, 0, "IDGestione"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("IDLivello", OleDb.OleDbType.VarWChar, 10, "IDLivello"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("IDPesoQualifica", OleDb.OleDbType.UnsignedTinyInt, 0, "IDPesoQualifica"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("IDProfessione", OleDb.OleDbType.UnsignedTinyInt, 0, "IDProfessione"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("IDQualifica1", OleDb.OleDbType.Integer, 0, "IDQualifica1"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("IDQualifica2", OleDb.OleDbType.Integer, 0, "IDQualifica2"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("IDServizio", OleDb.OleDbType.Integer, 0, "IDServizio"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("IDStatoLavorativo", OleDb.OleDbType.UnsignedTinyInt, 0, "IDStatoLavorativo"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("IDStruttura", OleDb.OleDbType.Integer, 0, "IDStruttura"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("Note", OleDb.OleDbType.VarWChar, 100, "Note"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("NumBadge", OleDb.OleDbType.VarWChar, 10, "NumBadge"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("NumPosizione", OleDb.OleDbType.VarWChar, 10, "NumPosizione"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("PasswordWeb", OleDb.OleDbType.VarWChar, 10, "PasswordWeb"))
            dcCommand1.Parameters.Add(New OleDb.OleDbParameter("UserNameWeb", OleDb.OleDbType.VarWChar, 16, "UserNameWeb"))

            ' iCont counts only rows actually written, so rows skipped for a null Nominativo do
            ' not appear in the progress label.
            iCont = 0
            Do While drReaderSorg.Read
                ' Rows whose Nominativo is null are skipped entirely, and nothing is inserted for
                ' them in either table.
                If drReaderSorg("Nominativo") IsNot DBNull.Value Then
                    ' Only the first space splits the name. For "ROSSI MARIA" the index is 5, so
                    ' the surname part is "rossi" and the first name part is "maria". With no
                    ' space the index is -1, and the whole value becomes the surname with an
                    ' empty first name.
                    iSpaziNome = CType(drReaderSorg("Nominativo"), String).IndexOf(" ")
                    ' Sex is guessed from the last character of the full name. "ROSSI MARIA" ends
                    ' in "A" and gives "F". "ROSSI MARIO" gives "M", and so does any name whose
                    ' last character is not "A".
                    sSessoDip = IIf(Strings.Right(drReaderSorg("Nominativo"), 1) = "A", "F", "M")

                    'TITOLO
                    If drReaderSorg("Qualifica") IsNot DBNull.Value Then
                        If sSessoDip = "F" Then
                            ' For the Medico table, a Qualifica starting with "P" gives "Prof.ssa"
                            ' and anything else gives "Dott.ssa". Any other table always gets
                            ' "Sig.ra", whatever the Qualifica.
                            dcCommand.Parameters("Titolo").Value = IIf(sTabella = "Medico", _
                              IIf(CType(drReaderSorg("Qualifica"), String).Substring(0, 1) = "P", "Prof.ssa", "Dott.ssa"), "Sig.ra")
                        Else
                            dcCommand.Parameters("Titolo").Value = IIf(sTabella = "Medico", _
                              IIf(CType(drReaderSorg("Qualifica"), String).Substring(0, 1) = "P", "Prof.", "Dott."), "Sig.")
                        End If
                    Else
                        ' With no Qualifica, Medico rows fall back to the doctor title and other
                        ' tables to the plain courtesy title.
                        If sSessoDip = "F" Then
                            dcCommand.Parameters("Titolo").Value = IIf(sTabella = "Medico", "Dott.ssa", "Sig.ra")
                        Else
                            dcCommand.Parameters("Titolo").Value = IIf(sTabella = "Medico", "Dott.", "Sig.")
                        End If
                    End If

                    'COGNOME E NOME
                    If iSpaziNome >= 0 Then
                        ' Text after the first space all goes into Nome. For "DE LUCA ANNA",
                        ' Cognome is built from "de" and Nome from "luca anna". Both parts are
                        ' lower-cased before InizialeMaiuscola is applied.
                        dcCommand.Parameters("Cognome").Value = InizialeMaiuscola(CType(drReaderSorg("Nominativo"), String).Substring(0, iSpaziNome).ToLower)
                        dcCommand.Parameters("Nome").Value = InizialeMaiuscola(CType(drReaderSorg("Nominativo"), String).Substring(iSpaziNome + 1).ToLower)
                    Else
                        dcCommand.Parameters("Cognome").Value = InizialeMaiuscola(CType(drReaderSorg("Nominativo"), String).ToLower)
                        dcCommand.Parameters("Nome").Value = ""
                    End If

                    ' Birth data is not present in the source, so DataNascita is always sent as
                    ' null and the birthplace fields as empty strings.
                    dcCommand.Parameters("DataNascita").Value = DBNull.Value
                    dcCommand.Parameters("Sesso").Value = sSessoDip
                    dcCommand.Parameters("ComuneNascita").Value = ""
                    dcCommand.Parameters("ProvinciaNascita").Value = ""
                    ' Optional source columns are mapped with IIf, turning DBNull into an empty
                    ' string. IIf evaluates both branches, which is harmless here because reading
                    ' a null field just returns DBNull.
                    dcCommand.Parameters("CodiceFiscale").Value = IIf(Not IsDBNull(drReaderSorg("CodFiscale")), drReaderSorg("CodFiscale"), "")
                    dcCommand.Parameters("Cittadinanza").Value = "Italiana"
                    ' Civil status, study title, citizenship, province and region are the same
                    ' fixed values for every imported person, not taken from the source.
                    dcCommand.Parameters("IDStatocivile").Value = 2
                    dcCommand.Parameters("IDTitoloStudio").Value = 4
                    dcCommand.Parameters("Indirizzo").Value = IIf(Not IsDBNull(drReaderSorg("Domicilio")), drReaderSorg("Domicilio"), "")
                    dcCommand.Parameters("CAP").Value = IIf(Not IsDBNull(drReaderSorg("CAP")), drReaderSorg("CAP"), "")
                    dcCommand.Parameters("Citta").Value = IIf(Not IsDBNull(drReaderSorg("Citta")), drReaderSorg("Citta"), "")
                    dcCommand.Parameters("Provincia").Value = "RM"
                    dcCommand.Parameters("Telefono1").Value = IIf(Not IsDBNull(drReaderSorg("Telefono")), drReaderSorg("Telefono"), "")
                    dcCommand.Parameters("Telefono2").Value = ""
                    dcCommand.Parameters("Telefono3").Value = ""
                    dcCommand.Parameters("Email").Value = IIf(Not IsDBNull(drReaderSorg("Email")), drReaderSorg("Email"), "")
                    dcCommand.Parameters("TesseraRegionale").Value = ""
                    dcCommand.Parameters("IDRegione").Value = 7 'LAZIO
                    dcCommand.Parameters("ASL").Value = IIf(Not IsDBNull(drReaderSorg("Usl")), drReaderSorg("Usl"), "")
                    dcCommand.Parameters("MedicoBase").Value = ""
                    dcCommand.Parameters("CodMedicoBase").Value = ""

                    ' The person row has to be inserted before SELECT @@IDENTITY runs, because
                    ' that query returns the last identity generated on this connection.
                    dcCommand.ExecuteNonQuery()

                    ' A new scalar command is created for each row. Its result is converted
                    ' implicitly to Integer and becomes the IDDipendente link for the
                    ' administrative row.
                    dcCommandID = New OleDb.OleDbCommand("SELECT @@IDENTITY", Me.dcDBOverTime)
                    iID_Nuovo = dcCommandID.ExecuteScalar()

                    'Determiniamo la professione
                    If drReaderSorg("Qualifica") Is DBNull.Value Then
                        ' Profession rules: if Qualifica or QualOsped is null, Medico rows get
                        ' Professione.Docente and other tables Professione.NonDocente. Otherwise,
                        ' a Medico whose QualOsped starts with "SPEC" gets 3, any other Medico
                        ' gets 1, and every non-Medico row gets 2.
                        byProfessione = IIf(sTabella = "Medico", Professione.Docente, Professione.NonDocente)
                    Else
                        If drReaderSorg("QualOsped") Is DBNull.Value Then
                            byProfessione = IIf(sTabella = "Medico", Professione.Docente, Professione.NonDocente)
                        Else
                            If sTabella = "Medico" Then
                                If Strings.Left(drReaderSorg("QualOsped"), 4) = "SPEC" Then
                                    byProfessione = 3
                                Else
                                    byProfessione = 1
                                End If
                            Else
                                byProfessione = 2
                            End If
                        End If
                    End If

                    dcCommand1.Parameters("IDDipendente").Value = iID_Nuovo
                    dcCommand1.Parameters("IDProfessione").Value = byProfessione
                    ' Medico rows are always given work state 1. For other tables, a Settore equal
                    ' to "OLD" gives 2. AndAlso makes sure a null Settore is never compared with
                    ' the string.
                    If sTabella = "Medico" Then
                        dcCommand1.Parameters("IDStatoLavorativo").Value = 1
                    Else
                        dcCommand1.Parameters("IDStatoLavorativo").Value = IIf(Not IsDBNull(drReaderSorg("Settore")) AndAlso drReaderSorg("Settore") = "OLD", 2, 1)
                    End If

                    dcCommand1.Parameters("IDGestione").Value = 1
                    ' The three service dates are copied unchanged, so a null source date is
                    ' stored as null.
                    dcCommand1.Parameters("DataAssunzione").Value = drReaderSorg("DataAssunz")
                    dcCommand1.Parameters("DataPresaServizio").Value = drReaderSorg("DataPServ")
                    dcCommand1.Parameters("DataFineServizio").Value = drReaderSorg("DataFServ")
                    dcCommand1.Parameters("IDFineServizio").Value = 0

                    ' The position number is trimmed and left-padded with zeros to ten characters:
                    ' " 123 " becomes "0000000123". A null NumPos is stored as "0". Values that
                    ' are already longer are not shortened by PadLeft.
                    If drReaderSorg("NumPos") Is DBNull.Value Then
                        dcCommand1.Parameters("NumPosizione").Value = "0"
                    Else
                        dcCommand1.Parameters("NumPosizione").Value = CType(drReaderSorg("NumPos"), String).Trim.PadLeft(10, "0"c)
                    End If

                    ' The badge number is chosen in a fixed order. A non-zero Badge is padded to
                    ' ten digits, so 42 becomes "0000000042". A null or zero Badge falls back to
                    ' the padded NumPos, and if NumPos is also null the badge is "0".
                    If drReaderSorg("Badge") Is DBNull.Value Then
                        If drReaderSorg("NumPos") IsNot DBNull.Value Then
                            dcCommand1.Parameters("NumBadge").Value = CType(drReaderSorg("NumPos"), String).Trim.PadLeft(10, "0"c)
                        Else
                            dcCommand1.Parameters("NumBadge").Value = "0"
                        End If
                    Else
                        ' This compares Badge numerically with 0, so the source Badge column must
                        ' hold values that can be compared with a number.
                        If Not drReaderSorg("Badge") = 0 Then
                            dcCommand1.Parameters("NumBadge").Value = CType(drReaderSorg("Badge"), String).PadLeft(10, "0"c)
                        Else
                            If drReaderSorg("Badge") = 0 AndAlso drReaderSorg("NumPos") IsNot DBNull.Value Then
                                dcCommand1.Parameters("NumBadge").Value = CType(drReaderSorg("NumPos"), String).Trim.PadLeft(10, "0"c)
                            Else
                                dcCommand1.Parameters("NumBadge").Value = "0"
                            End If
                        End If
                    End If

                    ' A fixed nine-character string, matching the parameter size of 9, is given to
                    ' every imported employee.
                    dcCommand1.Parameters("BadgeTastiAbilitati").Value = "AAAAAAAAA"
                    ' The web user name is the fiscal code, so rows without a CodFiscale get an
                    ' empty user name. The web password is copied from the source Password column.
                    dcCommand1.Parameters("UserNameWeb").Value = IIf(Not IsDBNull(drReaderSorg("CodFiscale")), drReaderSorg("CodFiscale"), "")
                    dcCommand1.Parameters("PasswordWeb").Value = IIf(Not IsDBNull(drReaderSorg("Password")), drReaderSorg("Password"), "")
                    dcCommand1.Parameters("IDStruttura").Value = 1
                    ' A null CodServ gives service 0. Otherwise the service ID is whatever
                    ' DetDescToID_Servizio returns for the source code.
                    If drReaderSorg("CodServ") Is DBNull.Value Then
                        dcCommand1.Parameters("IDServizio").Value = 0
                    Else
                        dcCommand1.Parameters("IDServizio").Value = DetDescToID_Servizio(drReaderSorg("CodServ"))
                    End If

                    'Ente e Qualifiche
                    If sTabella = "Medico" Then
                        dcCommand1.Parameters("IDEnte").Value = Ente.Universitario
                    Else
                        If drReaderSorg("Ente") Is DBNull.Value Then
                            dcCommand1.Parameters("IDEnte").Value = Ente.Universitario
                        Else
                            dcCommand1.Parameters("IDEnte").Value = IIf(sTabella = "Medico", Ente.Universitario, _
                              IIf(drReaderSorg("Ente") = "UNI", Ente.Universitario, Ente.Regionale))
                        End If
                    End If

                    ' Every imported person starts as neither head nor coordinator, with zero
                    ' reference IDs for both.
                    dcCommand1.Parameters("IDApicale").Value = 0
                    dcCommand1.Parameters("IDCoordinatore").Value = 0
                    dcCommand1.Parameters("Apicale").Value = False
                    dcCommand1.Parameters("Coordinatore").Value = False

                    'qualifiche aggiuntive ripetute dalla vecchia codifica in tutte quelle presenti oggi in OverTime
                    dcCommand1.Parameters("IDQualifica1").Value = CodificaDosToWin_QualificaUNI(drReaderSorg("Qualifica"))
                    ' Both qualification columns are derived from the same source Qualifica, once
                    ' through the UNI conversion and once through the REG one. A null Qualifica is
                    ' passed through to both conversions as DBNull.
                    dcCommand1.Parameters("IDQualifica2").Value = CodificaDosToWin_QualificaREG(drReaderSorg("Qualifica"))

                    dcCommand1.Parameters("IDPesoQualifica").Value = 0


                    ' The level is copied as text. A null Livello becomes an empty string rather
                    ' than null.
                    dcCommand1.Parameters("IDLivello").Value = IIf(Not IsDBNull(drReaderSorg("Livello")), drReaderSorg("Livello"), "")
                    dcCommand1.Parameters("DataNascitaFiglio1").Value = DBNull.Value
                    dcCommand1.Parameters("DataNascitaFiglio2").Value = DBNull.Value
                    dcCommand1.Parameters("DataNascitaFiglio3").Value = DBNull.Value
                    dcCommand1.Parameters("Note").Value = ""

                    '############################################
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''
                    ''''''''''''''Eseguo INSERIMENTO '''''''''''''''''
                    '''''     nelle TABELLE di DESTINAZIONE ''''''''''
                    dcCommand1.ExecuteNonQuery()
                    '*************progress bar*****************
                    iCont = iCont + 1
                    ' DoEvents lets the form repaint the label and handle messages while the loop
                    ' is still running on the UI thread.
                    lblAvanzamento.Text = "Elaborati: " & iCont
                    Application.DoEvents()
                End If

            Loop
            '*********************************************************************

            'Elimino oggetti
            drReaderSorg.Close()
            ' On the normal path the reader and source connection are closed here. The Finally
            ' block then closes them again, which does nothing to an already closed ADO.NET reader
            ' or connection.
            dcSorgente.Close()
        Catch ex As Exception
            ' Only the message is shown. The loop stops at the failing row, and the rows inserted
            ' before it stay in the destination because no transaction wraps the inserts.
            MessageBox.Show(ex.Message)
        Finally
            ' The destination connection is a form field opened at the start of this method, so it
            ' is closed here on every exit path. This leaves it closed for whichever routine opens
            ' it next.
            dcDBOverTime.Close()
            ' The null checks cover a failure before the reader or source connection was created,
            ' for example when the ODBC Open call throws.
            If drReaderSorg IsNot Nothing Then drReaderSorg.Close()
            If dcSorgente IsNot Nothing Then dcSorgente.Close()
        End Try
    End Sub

#End Region

End Class
