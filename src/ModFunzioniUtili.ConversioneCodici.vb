' Converts between the numeric IDs, short codes and text descriptions used for causals, services,
' qualifications, structures, shifts, employees and communications. The lookup-table functions
' filter in-memory tables held by dtComuni through FiltraDataTable and expect descriptions shaped
' as code, space, hyphen, space, text: the code is the part before the first hyphen and the
' description is the part after it. The database functions run one scalar or reader query on a
' connection passed in by the caller. Only DetNumAssenza opens and closes that connection itself.
' Database errors are shown in a message box and are not rethrown, so the caller gets the
' function's default or fallback value.
Imports System.Data.OleDb

Partial Module ModFunzioniUtili

    ''' <summary>
    ''' Conversione del Codice Causale-->IDMansione
    ''' </summary>
    Public Function DetCausaleToMansione(ByVal drP_Orologio As DataRow, _
                                       ByVal sBadgeTastiAbilitati As String, ByVal sCodiceCausale As String) As Byte

        ' Parametro sBadgeTastiAbilitati nel modo seguente: AFDAFDAFD -> A ABILITATO ALTRIMENTI F DISABILITATO
        ' Ritorna l'IDMansione legato all'ingresso 

        DetCausaleToMansione = 0

        ' Keys 1 to 9 are checked in order. The first key whose causal code equals sCodiceCausale
        ' decides the result, and the function exits there even when that key is disabled, so a
        ' later key with the same code is never reached. A DBNull code skips its key. For example,
        ' with sBadgeTastiAbilitati "AFAFAFAFA" and a match on key 2, the character at index 1 is
        ' "F", so the result stays 0.
        If Not IsDBNull(drP_Orologio!Tasto1_CodiceCausale) Then
            If drP_Orologio!Tasto1_CodiceCausale = sCodiceCausale Then
                ' Key n is enabled by character n-1 of sBadgeTastiAbilitati. The string must
                ' therefore be at least as long as the number of the matching key, or Substring
                ' raises an error.
                If sBadgeTastiAbilitati.Substring(0, 1) = "A" Then
                    DetCausaleToMansione = drP_Orologio!Tasto1_IDMansione
                End If
                ' Exiting here, whether or not the key was enabled, makes the first matching key
                ' final.
                Exit Function
            End If
        End If
        If Not IsDBNull(drP_Orologio!Tasto2_CodiceCausale) Then
            If drP_Orologio!Tasto2_CodiceCausale = sCodiceCausale Then
                If sBadgeTastiAbilitati.Substring(1, 1) = "A" Then
                    DetCausaleToMansione = drP_Orologio!Tasto2_IDMansione
                End If
                Exit Function
            End If
        End If
        If Not IsDBNull(drP_Orologio!Tasto3_CodiceCausale) Then
            If drP_Orologio!Tasto3_CodiceCausale = sCodiceCausale Then
                If sBadgeTastiAbilitati.Substring(2, 1) = "A" Then
                    DetCausaleToMansione = drP_Orologio!Tasto3_IDMansione
                End If
                Exit Function
            End If
        End If
        If Not IsDBNull(drP_Orologio!Tasto4_CodiceCausale) Then
            If drP_Orologio!Tasto4_CodiceCausale = sCodiceCausale Then
                If sBadgeTastiAbilitati.Substring(3, 1) = "A" Then
                    DetCausaleToMansione = drP_Orologio!Tasto4_IDMansione
                End If
                Exit Function
            End If
        End If
        If Not IsDBNull(drP_Orologio!Tasto5_CodiceCausale) Then
            If drP_Orologio!Tasto5_CodiceCausale = sCodiceCausale Then
                If sBadgeTastiAbilitati.Substring(4, 1) = "A" Then
                    DetCausaleToMansione = drP_Orologio!Tasto5_IDMansione
                End If
                Exit Function
            End If
        End If
        If Not IsDBNull(drP_Orologio!Tasto6_CodiceCausale) Then
            If drP_Orologio!Tasto6_CodiceCausale = sCodiceCausale Then
                If sBadgeTastiAbilitati.Substring(5, 1) = "A" Then
                    DetCausaleToMansione = drP_Orologio!Tasto6_IDMansione
                End If
                Exit Function
            End If
        End If
        If Not IsDBNull(drP_Orologio!Tasto7_CodiceCausale) Then
            If drP_Orologio!Tasto7_CodiceCausale = sCodiceCausale Then
                If sBadgeTastiAbilitati.Substring(6, 1) = "A" Then
                    DetCausaleToMansione = drP_Orologio!Tasto7_IDMansione
                End If
                Exit Function
            End If
        End If
        If Not IsDBNull(drP_Orologio!Tasto8_CodiceCausale) Then
            If drP_Orologio!Tasto8_CodiceCausale = sCodiceCausale Then
                If sBadgeTastiAbilitati.Substring(7, 1) = "A" Then
                    DetCausaleToMansione = drP_Orologio!Tasto8_IDMansione
                End If
                Exit Function
            End If
        End If
        If Not IsDBNull(drP_Orologio!Tasto9_CodiceCausale) Then
            If drP_Orologio!Tasto9_CodiceCausale = sCodiceCausale Then
                If sBadgeTastiAbilitati.Substring(8, 1) = "A" Then
                    DetCausaleToMansione = drP_Orologio!Tasto9_IDMansione
                End If
                Exit Function
            End If
        End If

    End Function

    ''' <summary>
    ''' Finds a service by the code prefix of its description. With sCodiceServizio "AB" the filter
    ''' becomes Descrizione LIKE 'AB - %', which matches "AB - text" but not "ABC - text". The first
    ''' matching row's ID is returned, or 0 when nothing matches.
    ''' </summary>
    Public Function DetDescToID_Servizio(ByVal sCodiceServizio As String) As Integer
        ' Descrizione del Codice nella forma È/ÈÈ Descizione o È/ÈÈÈ Descizione
        Dim dvMyDW As DataView = FiltraDataTable(dtComuni.dtLTServizio, "Descrizione LIKE '" & sCodiceServizio & " - %'", "")
        If dvMyDW.Count > 0 Then
            DetDescToID_Servizio = dvMyDW.Item(0).Item("ID")
        Else
            DetDescToID_Servizio = 0
        End If
    End Function

    ''' <summary>
    ''' Returns one of five code columns of an absence or permission causal, chosen by profession (1
    ''' to 3) and ente. Any sTipoCodice other than "Assenza" is looked up in the permission table.
    ''' </summary>
    Public Function TrasformaCodice(ByVal iIDProfessione As Byte, ByVal iIDEnte As Byte, _
                                    ByVal sTipoCodice As String, ByVal iIDCodice As Integer) As String

        ' sTipoCodice può essere (Assenza, Permesso) iIDEnte=IDEnte 1=Comune - 2=AER
        Dim dvMyDW As DataView
        Dim sRet As String

        ' Five spaces are the result when the ID is not found, when the profession is not 1, 2 or
        ' 3, or when profession 3 comes with an ente other than 1.
        sRet = Space(5)
        If sTipoCodice = "Assenza" Then
            dvMyDW = FiltraDataTable(dtComuni.dtLTCausaleGiornata, "ID = " & iIDCodice, "")
        Else
            dvMyDW = FiltraDataTable(dtComuni.dtLTCausalePermesso, "ID = " & iIDCodice, "")
        End If

        If dvMyDW.Count > 0 Then
            Select Case iIDProfessione
                Case 1
                    ' Only ente 1 is tested, so every other ente value takes the second column.
                    ' For example, profession 2 with ente 3 reads Codice2_Ente2.
                    If iIDEnte = 1 Then
                        sRet = dvMyDW.Item(0).Item("Codice1_Ente1")
                    Else
                        sRet = dvMyDW.Item(0).Item("Codice1_Ente2")
                    End If
                Case 2
                    If iIDEnte = 1 Then
                        sRet = dvMyDW.Item(0).Item("Codice2_Ente1")
                    Else
                        sRet = dvMyDW.Item(0).Item("Codice2_Ente2")
                    End If
                Case 3
                    If iIDEnte = 1 Then
                        sRet = dvMyDW.Item(0).Item("Codice3_Ente1")
                    End If
            End Select
        End If

        Return sRet

    End Function

    ''' <summary>
    ''' Counts the D_Cartellino rows of one employee whose IDAssenza1 equals iIDAssenza and whose
    ''' Data lies between dDataDal and dDataAl, both bounds inclusive. If an error occurs, the
    ''' message is shown and the result stays 0, the Integer default.
    ''' </summary>
    Public Function DetNumAssenza(ByVal dc As OleDbConnection, ByVal iIDDipendente As Integer, _
                                  ByVal iIDAssenza As Integer, ByVal dDataDal As DateTime, ByVal dDataAl As DateTime) As Integer
        Dim StatoIniziale As Integer = -1
        Dim ocmdMyCommand As OleDbCommand = Nothing
        Try

            ' The starting state is recorded so that the Finally block closes only a connection
            ' opened here. A connection that was already open is left open for the caller.
            StatoIniziale = dc.State
            If StatoIniziale = ConnectionState.Closed Then dc.Open()

            Dim sSQL As String = "SELECT Count(*) FROM D_Cartellino " & _
                                 "WHERE IDDipendente = ? AND IDAssenza1 = ? AND Data >= ? AND Data <= ?"
            ocmdMyCommand = New OleDbCommand(sSQL, dc)
            ' OleDb binds the ? placeholders by position, not by name, so these parameters must be
            ' added in the same order as the placeholders in sSQL.
            ocmdMyCommand.Parameters.Add(New OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
            ocmdMyCommand.Parameters.Add(New OleDbParameter("IDAssenza1", OleDbType.Integer, 0, "IDAssenza1"))
            ocmdMyCommand.Parameters.Add(New OleDbParameter("Data", OleDbType.Date, 0, "Data"))
            ocmdMyCommand.Parameters.Add(New OleDbParameter("Data1", OleDbType.Date, 0, "Data1"))

            ocmdMyCommand.Parameters(0).Value = iIDDipendente
            ocmdMyCommand.Parameters(1).Value = iIDAssenza
            ocmdMyCommand.Parameters(2).Value = dDataDal
            ocmdMyCommand.Parameters(3).Value = dDataAl
            ' Count(*) always returns one row, so the result is 0 when no day matches.
            DetNumAssenza = ocmdMyCommand.ExecuteScalar()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If ocmdMyCommand IsNot Nothing Then ocmdMyCommand.Dispose()
            If StatoIniziale = ConnectionState.Closed Then dc.Close()
        End Try
    End Function

    ''' <summary>
    ''' Finds an absence causal by code prefix, matching "code - %" in the same way as
    ''' DetDescToID_Servizio. It returns 0 when nothing matches.
    ''' </summary>
    Public Function DetDescToID_Assenza(ByVal sCodiceAssenza As String) As Integer
        ' Descrizione del Codice nella forma È/ÈÈ Descizione o È/ÈÈÈ Descizione
        Dim dvMyDW As DataView = FiltraDataTable(dtComuni.dtLTCausaleGiornata, "Descrizione LIKE '" & sCodiceAssenza & " - %'", "")
        If dvMyDW.Count > 0 Then
            DetDescToID_Assenza = dvMyDW.Item(0).Item("ID")
        Else
            DetDescToID_Assenza = 0
        End If
    End Function

    ''' <summary>
    ''' Returns the trimmed text before the first hyphen of the description. For example, "X1 -
    ''' text" gives "X1". The description must contain a hyphen, because IndexOf returns -1
    ''' otherwise and Substring then raises an error. An unknown ID gives an empty string.
    ''' </summary>
    Public Function DetIDToCod_Assenza(ByVal iIDAssenza As Integer) As String
        Dim dvMyDW As DataView

        dvMyDW = FiltraDataTable(dtComuni.dtLTCausaleGiornata, "ID = " & iIDAssenza, "")
        If dvMyDW.Count > 0 Then
            DetIDToCod_Assenza = DirectCast(dvMyDW.Item(0).Item("Descrizione"), String).Substring(0, DirectCast(dvMyDW.Item(0).Item("Descrizione"), String).IndexOf("-")).Trim
        Else
            DetIDToCod_Assenza = ""
        End If

    End Function

    ''' <summary>
    ''' Extracts the code from a regional qualification in the same way as DetIDToCod_Assenza.
    ''' </summary>
    Public Function DetIDToCod_QualificaREG(ByVal iIDQualifica As Integer) As String
        Dim dvMyDW As DataView

        dvMyDW = FiltraDataTable(dtComuni.dtLTQualificaREG, "ID = " & iIDQualifica, "")
        If dvMyDW.Count > 0 Then
            DetIDToCod_QualificaREG = DirectCast(dvMyDW.Item(0).Item("Descrizione"), String).Substring(0, DirectCast(dvMyDW.Item(0).Item("Descrizione"), String).IndexOf("-")).Trim
        Else
            DetIDToCod_QualificaREG = ""
        End If

    End Function

    ''' <summary>
    ''' Returns the text after the hyphen, skipping one more character before trimming. For example,
    ''' "Q1 - text" has its hyphen at 3, so Substring(5, 9-3-2) gives "text". bPos is a Byte, so a
    ''' missing hyphen (-1) or a hyphen beyond position 255 cannot be stored and raises an error.
    ''' </summary>
    Public Function DetIDToDescr_QualificaREG(ByVal iIDQualifica As Integer) As String
        Dim dvMyDW As DataView
        Dim bPos As Byte
        Dim sRet As String

        dvMyDW = FiltraDataTable(dtComuni.dtLTQualificaREG, "ID = " & iIDQualifica, "")
        If dvMyDW.Count > 0 Then
            sRet = dvMyDW.Item(0).Item("Descrizione")
            bPos = sRet.IndexOf("-")
            DetIDToDescr_QualificaREG = sRet.Substring(bPos + 2, sRet.Length - bPos - 2).Trim
        Else
            DetIDToDescr_QualificaREG = ""
        End If
    End Function

    ''' <summary>
    ''' Extracts the code from a qualification in dtLTQualificaUNI in the same way as the REG
    ''' version.
    ''' </summary>
    Public Function DetIDToCod_QualificaUNI(ByVal iIDQualifica As Integer) As String
        Dim dvMyDW As DataView

        dvMyDW = FiltraDataTable(dtComuni.dtLTQualificaUNI, "ID = " & iIDQualifica, "")
        If dvMyDW.Count > 0 Then
            DetIDToCod_QualificaUNI = DirectCast(dvMyDW.Item(0).Item("Descrizione"), String).Substring(0, DirectCast(dvMyDW.Item(0).Item("Descrizione"), String).IndexOf("-")).Trim
        Else
            DetIDToCod_QualificaUNI = ""
        End If

    End Function

    ''' <summary>
    ''' Extracts the description after the hyphen, using the same Byte position arithmetic as
    ''' DetIDToDescr_QualificaREG.
    ''' </summary>
    Public Function DetIDToDescr_QualificaUNI(ByVal iIDQualifica As Integer) As String
        Dim dvMyDW As DataView
        Dim bPos As Byte
        Dim sRet As String

        dvMyDW = FiltraDataTable(dtComuni.dtLTQualificaUNI, "ID = " & iIDQualifica, "")
        If dvMyDW.Count > 0 Then
            sRet = dvMyDW.Item(0).Item("Descrizione")
            bPos = sRet.IndexOf("-")
            DetIDToDescr_QualificaUNI = sRet.Substring(bPos + 2, sRet.Length - bPos - 2).Trim
        Else
            DetIDToDescr_QualificaUNI = ""
        End If
    End Function

    ''' <summary>
    ''' Finds a qualification in dtLTQualificaUNI by code prefix with a "code - %" LIKE filter. It
    ''' returns 0 when nothing matches.
    ''' </summary>
    Public Function DetDescToID_QualificaUNI(ByVal sCodiceQualifica As String) As Integer
        ' Descrizione del Codice nella forma Ç/ÇÇ Descizione o Ç/ÇÇÇ Descizione
        Dim dvMyDW As DataView = FiltraDataTable(dtComuni.dtLTQualificaUNI, "Descrizione LIKE '" & sCodiceQualifica & " - %'", "")
        If dvMyDW.Count > 0 Then
            DetDescToID_QualificaUNI = dvMyDW.Item(0).Item("ID")
        Else
            DetDescToID_QualificaUNI = 0
        End If
    End Function

    ''' <summary>
    ''' Finds a permission causal by code prefix. It returns the first matching ID, or 0 when
    ''' nothing matches.
    ''' </summary>
    Public Function DetDescToID_Permesso(ByVal sCodicePermesso As String) As Integer
        ' Descrizione del Codice nella forma È/ÈÈ Descizione o È/ÈÈÈ Descizione
        Dim dvMyDW As DataView = FiltraDataTable(dtComuni.dtLTCausalePermesso, "Descrizione LIKE '" & sCodicePermesso & " - %'", "")
        If dvMyDW.Count > 0 Then
            DetDescToID_Permesso = dvMyDW.Item(0).Item("ID")
        Else
            DetDescToID_Permesso = 0
        End If
    End Function

    ''' <summary>
    ''' Returns the trimmed text before the first hyphen of a permission causal's description, or an
    ''' empty string for an unknown ID.
    ''' </summary>
    Public Function DetIDToCod_Permesso(ByVal iIDPermesso As Integer) As String
        Dim dvMyDW As DataView

        dvMyDW = FiltraDataTable(dtComuni.dtLTCausalePermesso, "ID = " & iIDPermesso, "")
        If dvMyDW.Count > 0 Then
            DetIDToCod_Permesso = DirectCast(dvMyDW.Item(0).Item("Descrizione"), String).Substring(0, DirectCast(dvMyDW.Item(0).Item("Descrizione"), String).IndexOf("-")).Trim
        Else
            DetIDToCod_Permesso = ""
        End If

    End Function

    ''' <summary>
    ''' Returns a service's code, the trimmed text before the first hyphen. This function uses
    ''' Return rather than assigning to the function name.
    ''' </summary>
    Public Function DetIDToCod_Servizio(ByVal iIDServizio As Integer) As String
        Dim dvMyDW As DataView

        dvMyDW = FiltraDataTable(dtComuni.dtLTServizio, "ID = " & iIDServizio, "")
        If dvMyDW.Count > 0 Then
            Return DirectCast(dvMyDW.Item(0).Item("Descrizione"), String).Substring(0, DirectCast(dvMyDW.Item(0).Item("Descrizione"), String).IndexOf("-")).Trim
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Returns a service's description after the hyphen. For example, "S1 - text" gives "text".
    ''' </summary>
    Public Function DetIDToDescr_Servizio(ByVal iIDServizio As Integer) As String
        Dim dvMyDW As DataView
        Dim bPos As Byte
        Dim sRet As String

        dvMyDW = FiltraDataTable(dtComuni.dtLTServizio, "ID = " & iIDServizio, "")
        If dvMyDW.Count > 0 Then
            sRet = dvMyDW.Item(0).Item("Descrizione")
            bPos = sRet.IndexOf("-")
            DetIDToDescr_Servizio = sRet.Substring(bPos + 2, sRet.Length - bPos - 2).Trim
        Else
            DetIDToDescr_Servizio = ""
        End If

    End Function

    ''' <summary>
    ''' sTipo chooses Codice, Descrizione, or both joined by "-". Any other value gives an empty
    ''' string. No row count is checked, so iIDStruttura must exist in dtLTStruttura for Item(0) to
    ''' be read.
    ''' </summary>
    Public Function DetIDToDati_Struttura(ByVal iIDStruttura As Integer, ByVal sTipo As String) As String
        ' sTipo: Codice - Descrizione - Codice+Descrizione
        Dim dvMyDW As DataView
        dvMyDW = FiltraDataTable(dtComuni.dtLTStruttura, "ID = " & iIDStruttura, "")
        If sTipo = "Codice" Then
            Return dvMyDW.Item(0).Item("Codice")
        ElseIf sTipo = "Descrizione" Then
            Return dvMyDW.Item(0).Item("Descrizione")
        ElseIf sTipo = "Codice+Descrizione" Then
            Return (dvMyDW.Item(0).Item("Codice") + "-" + dvMyDW.Item(0).Item("Descrizione"))
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Maps shift letters to IDs 1 to 5. Any other string, including lower-case letters, matches no
    ''' case and returns 0, the Integer default.
    ''' </summary>
    Public Function DetDescToID_Turno(ByVal sTurno As String) As Integer
        Select Case sTurno
            Case "M"
                DetDescToID_Turno = 1
            Case "P"
                DetDescToID_Turno = 2
            Case "N"
                DetDescToID_Turno = 3
            Case "CT"
                DetDescToID_Turno = 4
            Case "R"
                DetDescToID_Turno = 5
        End Select
    End Function

    ''' <summary>
    ''' ExecuteScalar gives the first column of the first row, here surname and name joined by a
    ''' space. When there is no row it gives Nothing. The connection is not opened here, so the
    ''' caller must pass it open.
    ''' </summary>
    Public Function DetIDDipendenteToNominativo(ByVal dc As OleDbConnection, ByVal iIDDipendente As Integer) As String
        ' Ritorna il Nominativo del Dipendente
        Dim ocmdMyCommand As OleDbCommand
        Dim sSQL As String

        Try
            sSQL = "SELECT Cognome+' '+Nome As Descrizione FROM D_Anagrafica WHERE IDDipendente = " & iIDDipendente
            ocmdMyCommand = New OleDbCommand(sSQL, dc)
            DetIDDipendenteToNominativo = ocmdMyCommand.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ocmdMyCommand.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns the employee's IDEnte from D_Amministrazione. When there is no row or an error
    ''' occurs, the result is 0.
    ''' </summary>
    Public Function DetIDDipendenteToEnte(ByVal dc As OleDbConnection, ByVal iIDDipendente As Integer) As Integer
        Dim ocmdMyCommand As OleDbCommand
        Dim sSQL As String

        Try
            sSQL = "SELECT IDEnte FROM D_Amministrazione WHERE IDDipendente = " & iIDDipendente
            ocmdMyCommand = New OleDbCommand(sSQL, dc)
            DetIDDipendenteToEnte = ocmdMyCommand.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ocmdMyCommand.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Returns the EMail field of the employee's D_Anagrafica record. It returns Nothing when the
    ''' employee has no row.
    ''' </summary>
    Public Function DetIDDipendenteToEMail(ByVal dc As OleDbConnection, ByVal iIDDipendente As Integer) As String
        Dim ocmdMyCommand As OleDbCommand
        Dim sSQL As String

        Try
            sSQL = "SELECT EMail FROM D_Anagrafica WHERE IDDipendente = " & iIDDipendente
            ocmdMyCommand = New OleDbCommand(sSQL, dc)
            DetIDDipendenteToEMail = ocmdMyCommand.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ocmdMyCommand.Dispose()
        End Try
    End Function

    Public Function DetIDDipendenteToCellulare(ByVal dc As OleDbConnection, ByVal iIDDipendente As Integer) As String
        Dim ocmdMyCommand As OleDbCommand
        Dim sSQL As String

        Try
            sSQL = "SELECT Telefono3 FROM D_Anagrafica WHERE IDDipendente = " & iIDDipendente
            ocmdMyCommand = New OleDbCommand(sSQL, dc)
            DetIDDipendenteToCellulare = ocmdMyCommand.ExecuteScalar()
            ' Only values longer than three characters after trimming are checked, and the prefix
            ' test runs on the untrimmed value. For example, " +39123" is cleared, because its
            ' first three characters are " +3". Values of three characters or fewer are returned
            ' as read.
            If DetIDDipendenteToCellulare.Trim.Length > 3 Then
                If DetIDDipendenteToCellulare.Substring(0, 3) <> "+39" Then
                    DetIDDipendenteToCellulare = ""
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ocmdMyCommand.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns the delivery mode of a communication. When there is no row or an error occurs, the
    ''' result is 0.
    ''' </summary>
    Public Function DetIDComunicazioneToModalitaConsegna(ByVal dc As OleDbConnection, ByVal iIDComunicazione As Integer) As Integer
        Dim ocmdMyCommand As OleDbCommand
        Dim sSQL As String

        Try
            sSQL = "SELECT IDModalitaConsegna FROM D_Comunicazione WHERE ID = " & iIDComunicazione
            ocmdMyCommand = New OleDbCommand(sSQL, dc)
            Dim iRet As Integer = ocmdMyCommand.ExecuteScalar()
            Return iRet

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return 0
        Finally
            ocmdMyCommand.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' When there is no row, when DataConsegna is DBNull, or when an error occurs, the function
    ''' returns the current date and time rather than an empty value.
    ''' </summary>
    Public Function DetIDComunicazioneToDataConsegna(ByVal dc As OleDbConnection, ByVal iIDComunicazione As Integer) As DateTime
        Dim ocmdMyCommand As OleDbCommand
        Dim sSQL As String
        Dim oValore As Object

        Try
            sSQL = "SELECT DataConsegna FROM D_Comunicazione WHERE ID = " & iIDComunicazione
            ocmdMyCommand = New OleDbCommand(sSQL, dc)
            oValore = ocmdMyCommand.ExecuteScalar()
            ' ExecuteScalar gives Nothing when there is no row and DBNull.Value when the field is
            ' empty. Both must be caught before the CType conversion.
            If oValore Is System.DBNull.Value OrElse oValore Is Nothing Then
                Return Now
            Else
                Return CType(oValore, DateTime)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return Now
        Finally
            ocmdMyCommand.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns the stored Inviata_EMail value of a communication. On error it returns an empty
    ''' string.
    ''' </summary>
    Public Function DetIDComunicazioneToEMail(ByVal dc As OleDbConnection, ByVal iIDComunicazione As Integer) As String
        Dim ocmdMyCommand As OleDbCommand
        Dim sSQL As String

        Try
            sSQL = "SELECT Inviata_EMail FROM D_Comunicazione WHERE ID = " & iIDComunicazione
            ocmdMyCommand = New OleDbCommand(sSQL, dc)
            Return ocmdMyCommand.ExecuteScalar()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return ""
        Finally
            ocmdMyCommand.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns the stored Inviata_Cellulare value of a communication. On error it returns an empty
    ''' string.
    ''' </summary>
    Public Function DetIDComunicazioneToCellulare(ByVal dc As OleDbConnection, ByVal iIDComunicazione As Integer) As String
        Dim ocmdMyCommand As OleDbCommand
        Dim sSQL As String

        Try
            sSQL = "SELECT Inviata_Cellulare FROM D_Comunicazione WHERE ID = " & iIDComunicazione
            ocmdMyCommand = New OleDbCommand(sSQL, dc)
            Return ocmdMyCommand.ExecuteScalar()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return ""
        Finally
            ocmdMyCommand.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Finds an employee by exact surname and name. The first matching row wins, so homonyms
    ''' resolve to whichever row the reader returns first. It returns -1 when no row matches, and 0
    ''' on error.
    ''' </summary>
    Public Function DetNominativoToIDDipendente(ByVal dc As OleDbConnection, ByVal sCognome As String, ByVal sNome As String) As Integer
        Dim ocmdMyCommand As OleDbCommand
        Dim drMyDR As OleDbDataReader
        Dim sSQL As String

        Try
            sSQL = "SELECT IDDipendente FROM D_Anagrafica " & _
                   "WHERE Cognome = ? AND Nome = ?"

            ocmdMyCommand = New OleDbCommand(sSQL, dc)
            ' The parameters are bound by position to the two ? placeholders, so the Cognome then
            ' Nome order must stay the same.
            ocmdMyCommand.Parameters.AddWithValue("Cognome", sCognome)
            ocmdMyCommand.Parameters.AddWithValue("Nome", sNome)
            drMyDR = ocmdMyCommand.ExecuteReader()
            If drMyDR.HasRows Then
                drMyDR.Read()
                DetNominativoToIDDipendente = drMyDR.Item("IDDipendente")
            Else
                DetNominativoToIDDipendente = -1
            End If
            drMyDR.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ocmdMyCommand.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Finds an employee by position number. It returns -1 when nothing is found, and 0 on error.
    ''' </summary>
    Public Function DetNumPosizioneToIDDipendente(ByVal dc As OleDbConnection, ByVal sNumPosizione As String) As Integer
        Dim ocmdMyCommand As OleDbCommand
        Dim drMyDR As OleDbDataReader
        Dim sSQL As String

        Try
            sSQL = "SELECT IDDipendente FROM D_Amministrazione " & _
                   "WHERE NumPosizione = ?"
            ocmdMyCommand = New OleDbCommand(sSQL, dc)
            ' Position numbers are compared as 10-character zero-padded strings. For example,
            ' "123" becomes "0000000123", while strings of 10 or more characters are passed
            ' unchanged.
            ocmdMyCommand.Parameters.AddWithValue("NumPosizione", sNumPosizione.PadLeft(10, "0"))
            drMyDR = ocmdMyCommand.ExecuteReader()
            If drMyDR.HasRows Then
                drMyDR.Read()
                DetNumPosizioneToIDDipendente = drMyDR.Item("IDDipendente")
            Else
                DetNumPosizioneToIDDipendente = -1
            End If
            drMyDR.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ocmdMyCommand.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Finds an employee by badge number, which is zero-padded to 10 characters in the same way as
    ''' NumPosizione. It returns -1 when nothing is found, and 0 on error.
    ''' </summary>
    Public Function DetNumBadgeToIDDipendente(ByVal dc As OleDbConnection, ByVal sNumBadge As String, ByVal oTrans As OleDbTransaction) As Integer
        Dim ocmdMyCommand As OleDbCommand
        Dim drMyDR As OleDbDataReader
        Dim sSQL As String

        Try
            sSQL = "SELECT IDDipendente FROM D_Amministrazione " & _
                   "WHERE NumBadge = ?"
            ' The command is attached to oTrans. ADO.NET requires this when the connection has a
            ' pending local transaction, and it lets the query run inside the caller's
            ' transaction.
            ocmdMyCommand = New OleDbCommand(sSQL, dc, oTrans)
            ocmdMyCommand.Parameters.AddWithValue("NumBadge", sNumBadge.PadLeft(10, "0"))
            drMyDR = ocmdMyCommand.ExecuteReader()
            If drMyDR.HasRows Then
                drMyDR.Read()
                DetNumBadgeToIDDipendente = drMyDR.Item("IDDipendente")
            Else
                DetNumBadgeToIDDipendente = -1
            End If
            drMyDR.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ocmdMyCommand.Dispose()
        End Try
    End Function

End Module
