Option Strict Off
Option Explicit On

Imports System.Collections
Imports System.Data.OleDb
Imports System.Text

Partial Friend Module ModFunzioniUtili

    ' Gestione assenze
    Function AssegnaInd_Altre(ByVal dvD_Timbratura As DataView, ByVal dvD_SchemaLavoro As DataView, ByVal iTurno As Integer, ByVal iIDMansione As Integer, _
                              ByVal sCodiceAssenza As String, ByVal sTotOreServizio As String, ByVal sTotOreEffettuate As String, ByVal sTotOreDovute As String) As Array


        ' Builds six flags from Ind_Altre, the schema's first row, the service totals and the
        ' absence code. Ind_Altre must hold at least five characters, because Substring(4, 1)
        ' throws ArgumentOutOfRangeException on a shorter string. Position n set to "A" enables
        ' flag n. The schema view must have at least one row.
        Dim bInd_Altre(5) As Boolean
        bInd_Altre(0) = False   ' Buono Pasto Antimeridiano (Fascia mattina)
        bInd_Altre(1) = False   ' Buono Pasto Antimeridiano (Fascia pomeridiana)
        bInd_Altre(2) = False   ' Buono Pasto Pomeridiano
        bInd_Altre(3) = False   ' Indennita' Rientro pomeridiano
        bInd_Altre(4) = False   ' Indennita' Rientro Notturno
        bInd_Altre(5) = False   ' Indennita' Reperibilita'

        Dim sIndAltre As String
        Dim iIDConteggio, iOpzioneNS As Integer
        Dim iTotMinServizio, iTotMinEffettuate, iTotMinDovute As Integer
        Dim iTotMinutiPP, iTotMinutiPP_Minima As Integer ' Totale minuti previsti e minima previsti post pausa
        Dim iTotMinNottePrevisto As Integer

        ' Orari di scorrimento
        Dim sPEntrata1 As String
        Dim sPEntrata2 As String
        Dim sPUscita1 As String
        Dim sPUscita2 As String
        Dim sOrarioNotte As String

        sIndAltre = DirectCast(dvD_SchemaLavoro(0)("Ind_Altre"), String)
        iIDConteggio = CType(dvD_SchemaLavoro(0)("IDConteggio"), Integer)
        iOpzioneNS = CType(dvD_SchemaLavoro(0)("OpzioneNS"), Integer)
        iTotMinServizio = ConvertiOreToMinuti(sTotOreServizio)
        iTotMinEffettuate = ConvertiOreToMinuti(sTotOreEffettuate)
        iTotMinutiPP = ConvertiOreToMinuti(CType(dvD_SchemaLavoro(0)("PP_Totale"), String))
        iTotMinutiPP_Minima = ConvertiOreToMinuti(CType(dvD_SchemaLavoro(0)("PP_Minima"), String))

        ' Allowances are worked out only on days with service minutes above zero or with mansione
        ' 1. Every other day falls to the absence branch below, where only codes and contract can
        ' grant flags.
        If iTotMinServizio > 0 OrElse iIDMansione = 1 Then
            ' Buono pasto Antimeridiano (fascia mattina)
            If sIndAltre.Substring(0, 1) = "A" Then
                bInd_Altre(0) = True
            End If

            ' Buono pasto Antimeridiano (fascia pomeridiana)
            If sIndAltre.Substring(1, 1) = "A" Then
                bInd_Altre(1) = True
            End If

            ' Buono pasto Pomeridiano
            If sIndAltre.Substring(2, 1) = "A" Then
                iTotMinDovute = ConvertiOreToMinuti(sTotOreDovute)

                Select Case iOpzioneNS
                    Case 0
                        If dvD_Timbratura.Count > 0 Then
                            ' Days before the date in this literal get no afternoon voucher under
                            ' option 0, and neither does an empty clock-in view. Option Strict Off
                            ' lets the field be compared late-bound against the Date literal.
                            If dvD_Timbratura(0)("Data") >= #05/26/2008# Then
                                ' data successiva all introduzione nuovo conteggio (BPOpzione0=120 e BPMinDopoPP=45)
                                If DetNumTimbratureValideDV(dvD_Timbratura) <= 3 Then
                                    ' effettuo richiesta buon pasto solo se ho meno di 4 timbrature valide
                                    DetTimbratureValide(dvD_Timbratura, sPEntrata1, sPUscita1, sPEntrata2, sPUscita2)
                                    ' Mansioni 3, 4, 5, 7 and 8 are kept out of the base rule.
                                    ' Mansione 4 is handled just below, and the other three fall
                                    ' to the night check.
                                    If sPEntrata1 <> "" AndAlso sPUscita1 <> "" AndAlso iIDMansione <> 3 AndAlso iIDMansione <> 4 AndAlso iIDMansione <> 5 AndAlso iIDMansione <> 8 AndAlso iIDMansione <> 7 Then
                                        ' escludo R.e T.F (stesso trattamento della mansione base)
                                        ' Impiego della mansione base
                                        If iTotMinServizio >= ModVarGlobali.iPreferenzeUtente_BPOpzione0 Then
                                            bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                        End If
                                    ElseIf sPEntrata1 <> "" AndAlso sPUscita1 <> "" AndAlso iIDMansione = 4 Then
                                        ' mansione reperibilita'. Hanno 3 turni di lavoro (attenzione conteggio 0 con solo 2 turni) 
                                        ' consentendo di recuperare bp e indennita' di rientro non disponendo di mensa.

                                        ' in questo caso uso impostazione base perche non possono richiedere BP rientro
                                        If iTotMinServizio >= ModVarGlobali.iPreferenzeUtente_BPOpzione0 Then
                                            bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                        End If
                                    Else
                                        ' Impiego della mansione notturno (mancanza di timbrature)
                                        If EffettuaNotte(dvD_SchemaLavoro, sOrarioNotte) Then
                                            ' Impiego del notturno. Verifico se ha raggiunto il numero minimo di ore previsto.
                                            If iIDConteggio = 9 OrElse iIDConteggio = 14 Then
                                                ' Night thresholds are in service minutes: 1020 is
                                                ' 17 h, 1100 is 18 h 20 and 1080 is 18 h. The same
                                                ' three values are repeated in the branch for more
                                                ' than three punches and must stay in step with it.
                                                iTotMinNottePrevisto = 1020
                                            ElseIf iIDConteggio = 10 Then
                                                iTotMinNottePrevisto = 1100
                                            Else
                                                iTotMinNottePrevisto = 1080
                                            End If
                                            If iTotMinServizio >= iTotMinNottePrevisto Then
                                                bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                            End If
                                        End If
                                    End If
                                Else
                                    ' Impiego della mansione base. (ho piu di 3 blocchi)
                                    If iIDMansione <> 3 AndAlso iIDMansione <> 4 AndAlso iIDMansione <> 5 AndAlso iIDMansione <> 8 AndAlso iIDMansione <> 7 Then
                                        ' escludo R.e T.F
                                        If iTotMinEffettuate >= ModVarGlobali.iPreferenzeUtente_BPOpzione0 - iTotMinutiPP Then
                                            ' This is a real block test only when PP_Minima is
                                            ' zero. Any other minimum makes EsisteBloccoValido
                                            ' return True.
                                            If EsisteBloccoValido(dvD_Timbratura, iTotMinutiPP_Minima) Then
                                                bInd_Altre(2) = True  ' Buono pasto Pomeridiano
                                            End If
                                        End If
                                    ElseIf iIDMansione = 4 Then ' Reperibilita'
                                        ' mansione reperibilita'. Hanno 3 turni di lavoro (attenzione conteggio 0 con solo 2 turni) 
                                        ' consentendo di recuperare bp e indennita' di rientro non disponendo di mensa.
                                        If iTotMinEffettuate >= ModVarGlobali.iPreferenzeUtente_BPOpzione0 - iTotMinutiPP Then
                                            If EsisteBloccoValido(dvD_Timbratura, iTotMinutiPP_Minima) Then
                                                bInd_Altre(2) = True  ' Buono pasto Pomeridiano
                                            End If
                                        End If
                                    Else
                                        ' Impiego della mansione notturno (3 blocchi di lavoro ma uno solo notturno)
                                        If EffettuaNotte(dvD_SchemaLavoro, sOrarioNotte) Then
                                            ' Impiego del notturno. Verifico se ha raggiunto il numero minimo di ore previsto.
                                            If iIDConteggio = 9 OrElse iIDConteggio = 14 Then
                                                iTotMinNottePrevisto = 1020
                                            ElseIf iIDConteggio = 10 Then
                                                iTotMinNottePrevisto = 1100
                                            Else
                                                iTotMinNottePrevisto = 1080
                                            End If
                                            If iTotMinServizio >= iTotMinNottePrevisto Then
                                                bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    Case 2
                        If iTotMinServizio >= ModVarGlobali.iPreferenzeUtente_BPOpzione2 Then
                            If ModVarGlobali.iPreferenzeUtente_BPMinDopoPP <> 0 Then
                                ' Effettuo il controllo solo se imposto la minima dopo PP
                                If dvD_Timbratura.Count >= 4 Then
                                    DetTimbratureValide(dvD_Timbratura, sPEntrata1, sPUscita1, sPEntrata2, sPUscita2)
                                    If sPEntrata2 <> "" AndAlso sPUscita2 <> "" Then
                                        If ConvertiOreToMinuti(sPUscita2) - ConvertiOreToMinuti(sPEntrata2) >= ModVarGlobali.iPreferenzeUtente_BPMinDopoPP Then
                                            bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                        End If
                                    End If
                                End If
                            Else
                                ' Non effettuo il controllo
                                bInd_Altre(2) = True ' Buono pasto Pomeridiano
                            End If
                        End If

                    Case 3
                        If iTotMinServizio >= ModVarGlobali.iPreferenzeUtente_BPOpzione3 Then
                            If ModVarGlobali.iPreferenzeUtente_BPMinDopoPP <> 0 Then
                                ' Effettuo il controllo solo se imposto la minima dopo PP
                                If dvD_Timbratura.Count >= 4 Then
                                    DetTimbratureValide(dvD_Timbratura, sPEntrata1, sPUscita1, sPEntrata2, sPUscita2)
                                    If sPEntrata2 <> "" AndAlso sPUscita2 <> "" Then
                                        If ConvertiOreToMinuti(sPUscita2) - ConvertiOreToMinuti(sPEntrata2) >= ModVarGlobali.iPreferenzeUtente_BPMinDopoPP Then
                                            bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                        End If
                                    End If
                                End If
                            Else
                                ' Non effettuo il controllo
                                bInd_Altre(2) = True ' Buono pasto Pomeridiano
                            End If
                        End If

                    Case 5
                        ' (ultrarapido) maggiore di 4 ore
                        If ModVarGlobali.sPreferenzeUtente_BPOpzione5_NoCorto = "Si" Then
                            ' (ultrarapido) maggiore di 4 ore al netto della pausa (dalle 4 alle 5)
                            If iTotMinDovute > 240 Then
                                ' La minima per la pausa
                                If iTotMinServizio >= ModVarGlobali.iPreferenzeUtente_BPOpzione5 Then
                                    If ModVarGlobali.iPreferenzeUtente_BPMinDopoPP <> 0 Then
                                        ' Effettuo il controllo solo se imposto la minima dopo PP
                                        If dvD_Timbratura.Count >= 4 Then
                                            DetTimbratureValide(dvD_Timbratura, sPEntrata1, sPUscita1, sPEntrata2, sPUscita2)
                                            If sPEntrata2 <> "" AndAlso sPUscita2 <> "" Then
                                                If ConvertiOreToMinuti(sPUscita2) - ConvertiOreToMinuti(sPEntrata2) >= ModVarGlobali.iPreferenzeUtente_BPMinDopoPP Then
                                                    bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                                End If
                                            End If
                                        End If
                                    Else
                                        ' Non effettuo il controllo
                                        bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                    End If
                                End If
                            End If
                        Else
                            If iTotMinServizio >= ModVarGlobali.iPreferenzeUtente_BPOpzione5 Then
                                If ModVarGlobali.iPreferenzeUtente_BPMinDopoPP <> 0 Then
                                    ' Effettuo il controllo solo se imposto la minima dopo PP
                                    If dvD_Timbratura.Count >= 4 Then
                                        DetTimbratureValide(dvD_Timbratura, sPEntrata1, sPUscita1, sPEntrata2, sPUscita2)
                                        If sPEntrata2 <> "" AndAlso sPUscita2 <> "" Then
                                            If ConvertiOreToMinuti(sPUscita2) - ConvertiOreToMinuti(sPEntrata2) >= ModVarGlobali.iPreferenzeUtente_BPMinDopoPP Then
                                                bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                            End If
                                        End If
                                    End If
                                Else
                                    ' Non effettuo il controllo
                                    bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                End If
                            End If
                        End If

                    ' Any OpzioneNS not listed in this Select leaves the afternoon voucher False.
                    Case 1, 4, 8
                        If iTotMinServizio >= ModVarGlobali.iPreferenzeUtente_BPOpzioneAltre Then
                            If ModVarGlobali.iPreferenzeUtente_BPMinDopoPP <> 0 Then
                                ' Effettuo il controllo solo se imposto la minima dopo PP
                                If dvD_Timbratura.Count >= 4 Then
                                    DetTimbratureValide(dvD_Timbratura, sPEntrata1, sPUscita1, sPEntrata2, sPUscita2)
                                    If sPEntrata2 <> "" AndAlso sPUscita2 <> "" Then
                                        If ConvertiOreToMinuti(sPUscita2) - ConvertiOreToMinuti(sPEntrata2) >= ModVarGlobali.iPreferenzeUtente_BPMinDopoPP Then
                                            bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                        End If
                                    End If
                                End If
                            Else
                                ' Non effettuo il controllo
                                bInd_Altre(2) = True ' Buono pasto Pomeridiano
                            End If
                        End If

                End Select
            End If

            ' Indennita' Rientro pomeridiano
            If sIndAltre.Substring(3, 1) = "A" Then
                Select Case iOpzioneNS

                    ' For these options the return allowance depends only on the mansione, not on
                    ' any clock-in time.
                    Case 2, 4, 8
                        ' 100427 - dipartimento sanita mentale per delibera aziendale disposto che il rientro pomeridiano sia verificato in presenza DEVI del cod 4 ( 1/4 o 1/3 ) 
                        ' il medico ha il 3A a chiaccierata, e veniva gestito il 3 dalla giustificazione della timbratura solo se aveva il codice 1
                        ' viene modificato per le sole maissioni coinvolte
                        If IsMansione(iIDMansione, "Rientro Pomeridiano") Then bInd_Altre(3) = True ' Indennita' Rientro Pomeridiano

                    Case 5
                        If IsMansione(iIDMansione, "Rientro Pomeridiano") Then bInd_Altre(3) = True ' Indennita' Rientro Pomeridiano
                End Select
            End If

            ' Indennita' Rientro Notturno
            If sIndAltre.Substring(4, 1) = "A" Then
                ' The night return allowance needs option 3 and the second shift. Other turn
                ' numbers leave it False.
                If iOpzioneNS = 3 AndAlso iTurno = 2 Then    ' Secondo turno
                    bInd_Altre(4) = True ' Indennita' Rientro Notturno
                End If
            End If

        Else
            ' Indennita' Rientro pomeridiano
            If sIndAltre.Substring(3, 1) = "A" AndAlso sCodiceAssenza = "MI" Then
                bInd_Altre(3) = True
            End If

            ' Domenicali e Riposi Compensativi (Docenti e non docenti)
            If dvD_SchemaLavoro(0)("IDContratto") = ModVarGlobaliApp.Contratto.Docente_Contratto OrElse dvD_SchemaLavoro(0)("IDContratto") = ModVarGlobaliApp.Contratto.NonDocente_Contratto Then
                ' For the two school contracts, these absence codes still grant the morning
                ' vouchers that position 0 and 1 of Ind_Altre allow.
                If sCodiceAssenza = "R" OrElse sCodiceAssenza = "F" OrElse sCodiceAssenza = "COAP" OrElse sCodiceAssenza = "CO" OrElse sCodiceAssenza = "FS" OrElse sCodiceAssenza = "REMP" OrElse sCodiceAssenza = "REME" Then
                    ' Buono pasto Antimeridiano (fascia mattina)
                    If sIndAltre.Substring(0, 1) = "A" Then
                        bInd_Altre(0) = True
                    End If
                    ' Buono pasto Antimeridiano (fascia pomeridiana)
                    If sIndAltre.Substring(1, 1) = "A" Then
                        bInd_Altre(1) = True
                    End If
                End If
            End If

        End If

        ' Returned as Boolean() typed as Array. Callers index it 0 to 5 in the order declared
        ' above.
        Return bInd_Altre

    End Function

    ''' <summary>
    ''' Tells whether any clock-in block alone reaches the option 0 voucher minimum.
    ''' </summary>
    Function EsisteBloccoValido(ByVal dvD_Timbratura As DataView, ByVal iTotMinPP_Min As Integer) As Boolean
        ' 100429 - Scorre tutti i blocchi timbrati (non vuol dire validi) e verifica 
        ' se uno di questi ha effettuato la 120 minuti

        Dim bEsisteBlocco As Boolean
        Dim aBlocchi As ArrayList
        Dim i As Integer

        aBlocchi = DetTimbratureValideArray(dvD_Timbratura)

        ' A nonzero post-pause minimum returns True without looking at the blocks. A zero minimum
        ' needs one block of at least iPreferenzeUtente_BPOpzione0 minutes. No blocks leaves the
        ' default False.
        If iTotMinPP_Min = 0 Then
            ' la minima è 0 non serve fare verifiche sui blocchi
            ' l abbiamo inserita quando le sedi non avevano la minima.
            ' se maggiore o uguale al minimo del cliente posso offrire la BP.
            ' effettua un minimo in qialsisi blocco
            ' questo caso è sottinteso anche che non abbiamo la minima dopo PP
            ' quindi ogni blocco > a 0 silenzia il BP

            If aBlocchi.Count > 0 Then
                bEsisteBlocco = False
                For i = 0 To aBlocchi.Count - 1

                    If ConvertiOreToMinuti(aBlocchi(i)) >= iPreferenzeUtente_BPOpzione0 Then
                        bEsisteBlocco = True
                        Exit For
                    End If

                Next
            End If
        Else
            bEsisteBlocco = True
        End If

        Return bEsisteBlocco

    End Function

    ''' <summary>
    ''' Repeats the afternoon voucher switch of AssegnaInd_Altre without the service or mansione
    ''' gate and without option 0. For option 0 this always returns False.
    ''' </summary>
    Public Function DirittoBP(ByVal dvD_Timbratura As DataView, ByVal dvD_SchemaLavoro As DataView, ByVal sTotOreServizio As String, ByVal sTotOreDovute As String) As Boolean
        ' verifica se spetta Buono Pomeridiano
        Dim bInd_Altre(5) As Boolean
        bInd_Altre(0) = False   ' Buono Pasto Antimeridiano (Fascia mattina)
        bInd_Altre(1) = False   ' Buono Pasto Antimeridiano (Fascia pomeridiana)
        bInd_Altre(2) = False   ' Buono Pasto Pomeridiano
        bInd_Altre(3) = False   ' Indennita' Rientro pomeridiano
        bInd_Altre(4) = False   ' Indennita' Rientro Notturno
        bInd_Altre(5) = False   ' Indennita' Reperibilita'

        Dim sIndAltre As String
        Dim iIDConteggio, iOpzioneNS As Integer
        Dim iTotMinServizio, iTotMinutiPP, iTotMinDovute As Integer ' Totale minuti previsti e minima previsti post pausa

        ' Orari di scorrimento
        Dim sPEntrata1 As String
        Dim sPEntrata2 As String
        Dim sPUscita1 As String
        Dim sPUscita2 As String

        Dim sOrarioNotte As String


        sIndAltre = DirectCast(dvD_SchemaLavoro(0)("Ind_Altre"), String)
        iIDConteggio = CType(dvD_SchemaLavoro(0)("IDConteggio"), Integer)
        iOpzioneNS = CType(dvD_SchemaLavoro(0)("OpzioneNS"), Integer)
        iTotMinServizio = ConvertiOreToMinuti(sTotOreServizio)

        ' Buono pasto Pomeridiano
        If sIndAltre.Substring(2, 1) = "A" Then
            iTotMinDovute = ConvertiOreToMinuti(sTotOreDovute)

            Select Case iOpzioneNS

                Case 2
                    If iTotMinServizio >= ModVarGlobali.iPreferenzeUtente_BPOpzione2 Then
                        If ModVarGlobali.iPreferenzeUtente_BPMinDopoPP <> 0 Then
                            ' Effettuo il controllo solo se imposto la minima dopo PP
                            If dvD_Timbratura.Count >= 4 Then
                                DetTimbratureValide(dvD_Timbratura, sPEntrata1, sPUscita1, sPEntrata2, sPUscita2)
                                If sPEntrata2 <> "" AndAlso sPUscita2 <> "" Then
                                    If ConvertiOreToMinuti(sPUscita2) - ConvertiOreToMinuti(sPEntrata2) >= ModVarGlobali.iPreferenzeUtente_BPMinDopoPP Then
                                        bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                    End If
                                End If
                            End If
                        Else
                            ' Non effettuo il controllo
                            bInd_Altre(2) = True ' Buono pasto Pomeridiano
                        End If
                    End If

                Case 3
                    If iTotMinServizio >= ModVarGlobali.iPreferenzeUtente_BPOpzione3 Then
                        If ModVarGlobali.iPreferenzeUtente_BPMinDopoPP <> 0 Then
                            ' Effettuo il controllo solo se imposto la minima dopo PP
                            If dvD_Timbratura.Count >= 4 Then
                                DetTimbratureValide(dvD_Timbratura, sPEntrata1, sPUscita1, sPEntrata2, sPUscita2)
                                If sPEntrata2 <> "" AndAlso sPUscita2 <> "" Then
                                    If ConvertiOreToMinuti(sPUscita2) - ConvertiOreToMinuti(sPEntrata2) >= ModVarGlobali.iPreferenzeUtente_BPMinDopoPP Then
                                        bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                    End If
                                End If
                            End If
                        Else
                            ' Non effettuo il controllo
                            bInd_Altre(2) = True ' Buono pasto Pomeridiano
                        End If
                    End If

                Case 5
                    ' (ultrarapido) maggiore di 4 ore
                    ' (ultrarapido) maggiore di 4 ore al netto della pausa (dalle 4 alle 5)
                    If ModVarGlobali.sPreferenzeUtente_BPOpzione5_NoCorto = "Si" Then
                        ' (ultrarapido) maggiore di 4 ore al netto della pausa (dalle 4 alle 5)
                        If iTotMinDovute > 240 Then
                            ' La minima per la pausa
                            If iTotMinServizio >= ModVarGlobali.iPreferenzeUtente_BPOpzione5 Then
                                If ModVarGlobali.iPreferenzeUtente_BPMinDopoPP <> 0 Then
                                    ' Effettuo il controllo solo se imposto la minima dopo PP
                                    If dvD_Timbratura.Count >= 4 Then
                                        DetTimbratureValide(dvD_Timbratura, sPEntrata1, sPUscita1, sPEntrata2, sPUscita2)
                                        If sPEntrata2 <> "" AndAlso sPUscita2 <> "" Then
                                            If ConvertiOreToMinuti(sPUscita2) - ConvertiOreToMinuti(sPEntrata2) >= ModVarGlobali.iPreferenzeUtente_BPMinDopoPP Then
                                                bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                            End If
                                        End If
                                    End If
                                Else
                                    ' Non effettuo il controllo
                                    bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                End If
                            End If
                        End If
                    Else
                        If iTotMinServizio >= ModVarGlobali.iPreferenzeUtente_BPOpzione5 Then
                            If ModVarGlobali.iPreferenzeUtente_BPMinDopoPP <> 0 Then
                                ' Effettuo il controllo solo se imposto la minima dopo PP
                                If dvD_Timbratura.Count >= 4 Then
                                    DetTimbratureValide(dvD_Timbratura, sPEntrata1, sPUscita1, sPEntrata2, sPUscita2)
                                    If sPEntrata2 <> "" AndAlso sPUscita2 <> "" Then
                                        If ConvertiOreToMinuti(sPUscita2) - ConvertiOreToMinuti(sPEntrata2) >= ModVarGlobali.iPreferenzeUtente_BPMinDopoPP Then
                                            bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                        End If
                                    End If
                                End If
                            Else
                                ' Non effettuo il controllo
                                bInd_Altre(2) = True ' Buono pasto Pomeridiano
                            End If
                        End If
                    End If

                Case 1, 4, 8
                    If iTotMinServizio >= ModVarGlobali.iPreferenzeUtente_BPOpzioneAltre Then
                        If ModVarGlobali.iPreferenzeUtente_BPMinDopoPP <> 0 Then
                            ' Effettuo il controllo solo se imposto la minima dopo PP
                            If dvD_Timbratura.Count >= 4 Then
                                DetTimbratureValide(dvD_Timbratura, sPEntrata1, sPUscita1, sPEntrata2, sPUscita2)
                                If sPEntrata2 <> "" AndAlso sPUscita2 <> "" Then
                                    If ConvertiOreToMinuti(sPUscita2) - ConvertiOreToMinuti(sPEntrata2) >= ModVarGlobali.iPreferenzeUtente_BPMinDopoPP Then
                                        bInd_Altre(2) = True ' Buono pasto Pomeridiano
                                    End If
                                End If
                            End If
                        Else
                            ' Non effettuo il controllo
                            bInd_Altre(2) = True ' Buono pasto Pomeridiano
                        End If
                    End If

            End Select
        End If

        ' Only the afternoon voucher flag is returned.
        Return bInd_Altre(2)

    End Function

    ''' <summary>
    ''' Returns four flags: night, and on-call weekday, half-holiday and holiday. Mansione 0 leaves
    ''' all four False.
    ''' </summary>
    Public Function AssegnaInd_Altre1(ByVal dvD_SchemaLavoro As DataView, ByVal dDataCorrente As Date, ByVal iIDMansione As Integer, ByVal sTotOreServizio As String, ByVal sNote As String) As Array
        Dim bInd_Altre(3) As Boolean
        Dim iTotMinServizio As Integer


        ' 0  " "Indennita' Notturno")
        ' 1  " "Indennita' Reperibilita' Feriali 00:00-07:00","ind_rep1")
        ' 2  " "Indennita' Reperibilita' Semifestivi 07:00-14:00","ind_rep15")
        ' 3  " "Indennita' Reperibilita' Festivi 00:00-23:59","ind_rep2")

        bInd_Altre(0) = False   ' Indennita' Notturno 
        bInd_Altre(1) = False   ' Indennita' Reperibilita' Feriali 00:00-07:00
        bInd_Altre(2) = False   ' Indennita' Reperibilita' Semifestivi 07:00-14:00
        bInd_Altre(3) = False   ' Indennita' Reperibilita' Festivi 00:00-23:59

        If iIDMansione <> 0 Then
            iTotMinServizio = ConvertiOreToMinuti(sTotOreServizio)
            ' Indennita' Notturno
            If iTotMinServizio > 0 AndAlso IsMansione(iIDMansione, "Notte") Then bInd_Altre(0) = True

            ' Indennita' Reperibilita'
            If IsMansione(iIDMansione, "Reperibilità") Then

                ' A note containing "REP" overrides the calendar rule. Only one flag is set, and
                ' the codes are tested in the order REP15, REP1, REP2, so the first substring
                ' found wins.
                If sNote.IndexOf("REP") >= 0 Then
                    ' verifica se è un codice puntuale
                    ' Puntuale
                    If sNote.IndexOf("REP15") >= 0 Then
                        bInd_Altre(2) = True
                    ElseIf sNote.IndexOf("REP1") >= 0 Then
                        bInd_Altre(1) = True
                    ElseIf sNote.IndexOf("REP2") >= 0 Then
                        bInd_Altre(3) = True
                    End If

                Else
                    ' Reperibilita' Date (non puntuale)
                    If dDataCorrente.DayOfWeek = System.DayOfWeek.Sunday OrElse Festa(dDataCorrente) Then
                        bInd_Altre(3) = True
                    ElseIf dDataCorrente.DayOfWeek = System.DayOfWeek.Saturday Then
                        ' La domenica presume che una reperibilita' deve essere considerata festiva
                        If ConvertiOreToMinuti(CalcolaTotaleOre(CType(dvD_SchemaLavoro(0)("Reperibilita_EntrataS"), String), CType(dvD_SchemaLavoro(0)("Reperibilita_UscitaS"), String), 0, 0)) > 720 Then
                            bInd_Altre(2) = True
                        Else
                            bInd_Altre(1) = True
                        End If
                    Else
                        If ConvertiOreToMinuti(CalcolaTotaleOre(CType(dvD_SchemaLavoro(0)("Reperibilita_EntrataLV"), String), CType(dvD_SchemaLavoro(0)("Reperibilita_UscitaLV"), String), 0, 0)) > 720 Then
                            bInd_Altre(2) = True
                        Else
                            bInd_Altre(1) = True
                        End If
                    End If
                End If
            End If
        End If

        Return bInd_Altre

    End Function

    ''' <summary>
    ''' Turns the valid punches into worked-time blocks, one for each exit. Rows with Inserimento
    ''' "I" or TimbraturaDiOggi other than 0 are skipped.
    ''' </summary>
    Function DetTimbratureValideArray(ByVal dvD_Timbratura As DataView) As ArrayList
        ' 100429 - rimangono valide solo le timbrature invalidate manualmente
        ' per il buono pasto, esiste blocco 90, 120 ecc..

        Dim aBlocchi As New ArrayList
        Dim i As Integer
        Dim sEntrata1 As String
        Dim sUscita1 As String

        For i = 0 To dvD_Timbratura.Count - 1
            If dvD_Timbratura(i)("Verso") = "E" AndAlso dvD_Timbratura(i)("Inserimento") <> "I" AndAlso dvD_Timbratura(i)("TimbraturaDiOggi") = 0 Then
                sEntrata1 = CType(dvD_Timbratura(i)("OrarioFiltrato"), String)
            ElseIf dvD_Timbratura(i)("Verso") = "U" AndAlso dvD_Timbratura(i)("Inserimento") <> "I" AndAlso dvD_Timbratura(i)("TimbraturaDiOggi") = 0 Then
                sUscita1 = CType(dvD_Timbratura(i)("OrarioFiltrato"), String)
                ' An exit with no earlier entry is dropped, because an unset String is Nothing and
                ' VB compares Nothing equal to "". sEntrata1 is never cleared. A second exit after
                ' one entry gives another block measured from that same entry, so E 08:00, U
                ' 12:00, U 13:00 yields blocks from 08:00 to 12:00 and from 08:00 to 13:00.
                If sEntrata1 <> "" Then
                    aBlocchi.Add(CalcolaTotaleOre(sEntrata1, sUscita1, 0, 0))
                End If
            End If
        Next

        Return aBlocchi

    End Function

    ''' <summary>
    ''' Fills the first two valid entries and the first two valid exits in view order. Entries and
    ''' exits are counted separately, so E1 pairs with U1 only when the view is sorted by time. A
    ''' third entry or exit is ignored, and any slot not found stays "".
    ''' </summary>
    Sub DetTimbratureValide(ByVal dvD_Timbratura As DataView, ByRef sE1 As String, ByRef sU1 As String, ByRef sE2 As String, ByRef sU2 As String)
        ' Scopo della routine e' ricercare le timbrature valide per tracciare la giornata lavorativa
        Dim iCont1, iCont2 As Integer
        Dim i As Integer
        ' Outputs are reset first, so a caller's leftover values never survive a day with fewer
        ' punches.
        sE1 = "" : sU1 = "" : sE2 = "" : sU2 = ""

        For i = 0 To dvD_Timbratura.Count - 1
            ' The scan stops collecting once all four slots are filled. Later rows are still
            ' visited but change nothing.
            If sE1 = "" OrElse sE2 = "" OrElse sU1 = "" OrElse sU2 = "" Then
                If dvD_Timbratura(i)("Verso") = "E" AndAlso dvD_Timbratura(i)("Inserimento") <> "I" AndAlso dvD_Timbratura(i)("TimbraturaDiOggi") = 0 Then
                    If iCont1 = 0 Then
                        sE1 = CType(dvD_Timbratura(i)("OrarioFiltrato"), String)
                    ElseIf iCont1 = 1 Then
                        sE2 = CType(dvD_Timbratura(i)("OrarioFiltrato"), String)
                    End If
                    iCont1 = iCont1 + 1
                ElseIf dvD_Timbratura(i)("Verso") = "U" AndAlso dvD_Timbratura(i)("Inserimento") <> "I" AndAlso dvD_Timbratura(i)("TimbraturaDiOggi") = 0 Then
                    If iCont2 = 0 Then
                        sU1 = CType(dvD_Timbratura(i)("OrarioFiltrato"), String)
                    ElseIf iCont2 = 1 Then
                        sU2 = CType(dvD_Timbratura(i)("OrarioFiltrato"), String)
                    End If
                    iCont2 = iCont2 + 1
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lists the punches as text. Each punch is its Orario, then its Verso, then any flags, then ";
    ''' ". The result keeps the trailing "; ", and an empty view gives "".
    ''' </summary>
    Public Function DetTimbratureDV(ByVal dv As DataView, ByVal bMostraFlagManuale As Boolean, ByVal bMostraTimbIgnorata As Boolean, ByVal bMostraFlagIgnorata As Boolean) As String
        Dim s As StringBuilder = New StringBuilder(100)
        Dim i As Integer

        For i = 0 To dv.Count - 1
            ' Rows with Inserimento "S" never appear, whatever flags are passed.
            If dv(i)("Inserimento") <> "S" Then
                ' Ignora le timbrature di mezzanotte

                If dv(i)("Inserimento") = "I" AndAlso dv(i)("IDCausale") <> ModVarGlobaliApp.CausaleTimbratura.Intramoenia Then
                    ' Timbratura INVALIDATA
                    If bMostraTimbIgnorata Then
                        ' La mostra solo se scelto
                        s.Append(dv(i)("Orario"))
                        s.Append(dv(i)("Verso"))
                        If bMostraFlagIgnorata AndAlso dv(i)("Inserimento") = "I" Then s.Append("i")
                        If dv(i)("IDCausale") = ModVarGlobaliApp.CausaleTimbratura.Intramoenia Then s.Append("x")
                        s.Append("; ")
                    End If
                Else
                    ' Timbratura VALIDA
                    s.Append(dv(i)("Orario"))
                    s.Append(dv(i)("Verso"))
                    ' The "m" suffix marks a manual punch only when bMostraFlagManuale is set.
                    If bMostraFlagManuale AndAlso dv(i)("Inserimento") = "M" Then s.Append("m")

                    If dv(i)("IDCausale") = ModVarGlobaliApp.CausaleTimbratura.Intramoenia Then s.Append("ix")

                    s.Append("; ")
                End If
            End If
        Next

        Return s.ToString
    End Function

    ''' <summary>
    ''' Reads the reader to its end, so the caller cannot read the same rows again. Unlike
    ''' DetTimbratureDV, invalidated punches are always listed, with "i" only when asked.
    ''' Intramoenia gets "x" instead of "ix".
    ''' </summary>
    Function DetTimbratureDR(ByVal dr As OleDbDataReader, ByVal bMostraFlagManuale As Boolean, ByVal bMostraFlagIgnorata As Boolean) As String
        Dim s As StringBuilder = New StringBuilder(100)

        While dr.Read
            If dr("Inserimento") <> "S" Then
                ' Ignora le timbrature di mezzanotte

                s.Append(dr("Orario"))
                s.Append(dr("Verso"))
                If bMostraFlagManuale AndAlso dr("Inserimento") = "M" Then s.Append("m")
                If bMostraFlagIgnorata AndAlso dr("Inserimento") = "I" Then s.Append("i")
                If dr("IDCausale") = ModVarGlobaliApp.CausaleTimbratura.Intramoenia Then s.Append("x")

                s.Append("; ")
            End If
        End While

        Return s.ToString
    End Function

    ''' <summary>
    ''' Gives the day-reason code for the absence ID from dtLTCausaleGiornata.
    ''' </summary>
    Function DetCodice1(ByVal iIDAssenza1 As Integer) As String
        Dim sCodice1 As String

        sCodice1 = FindDataTable(ModVarGlobaliApp.dtComuni.dtLTCausaleGiornata, "ID", iIDAssenza1)
        If sCodice1.Trim <> "" Then
            ' Keeps the text before the first "-", so "X-Y" gives "X". A non-blank value must
            ' contain "-": otherwise IndexOf returns -1 and Substring throws
            ' ArgumentOutOfRangeException.
            sCodice1 = sCodice1.Substring(0, sCodice1.IndexOf("-"))
        End If

        Return sCodice1

    End Function

    ''' <summary>
    ''' Gives the permit code. A non-blank permit from the ID always wins. Otherwise the result is
    ''' "P" when position 6 of sInd_SalAcc is "A", and "" when it is not.
    ''' </summary>
    Function DetCodice3(ByVal iIDPermesso As Integer, ByVal sInd_SalAcc As String) As String
        Dim sCodice3, sPermesso As String

        sPermesso = DetIDToCod_Permesso(iIDPermesso)

        If sPermesso.Trim = "" Then
            ' A non-blank sInd_SalAcc needs at least seven characters, or Substring(6, 1) throws
            ' ArgumentOutOfRangeException.
            If sInd_SalAcc.Trim <> "" Then
                sCodice3 = IIf(sInd_SalAcc.Substring(6, 1) = "A", "P", "")
            Else
                sCodice3 = ""
            End If
        End If

        ' When the permit is non-blank, sCodice3 is never assigned. IIf still evaluates both arms,
        ' and the unassigned arm is Nothing, which is not returned.
        Return CStr(IIf(sPermesso.Trim <> "", sPermesso, sCodice3))

    End Function

    ''' <summary>
    ''' Tells whether the real exit falls after the allowed exit of a night shift or an on-call
    ''' window. Night is checked first and wins when both apply. sUscitaLimite returns the limit as
    ''' text, or "" when neither applies.
    ''' </summary>
    Function IsUscitaNottePost(ByVal dvD_SchemaLavoro As DataView, ByVal dData As Date, ByVal sUscitaReale As String, ByRef sUscitaLimite As String) As Boolean
        Dim bEsito As Boolean
        Dim sTurno, sOrario, sOrarioL As String
        Dim iMinutiPunch_N As Integer
        Dim iMinutiOrarioL As Integer

        If EffettuaNotte(dvD_SchemaLavoro, sTurno) Then
            ' Predispone il margine dovuto al cartellino di punch-out 3° turno solo per gli orari di uscita "N".
            If dvD_SchemaLavoro(0)("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno3 OrElse dvD_SchemaLavoro(0)("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno3_Rotazione6gg Then
                ' Only the two three-shift counting schemes get a 15-minute margin. For example, a
                ' scheduled exit of 07:00 gives a limit of 07:15, so 07:15 is not late and 07:16
                ' is.
                iMinutiPunch_N = 15
            Else
                iMinutiPunch_N = 0
            End If
            ' The column name is built from the shift prefix that EffettuaNotte returned in
            ' sTurno, so that column must exist in the schema.
            iMinutiOrarioL = ConvertiOreToMinuti(CType(dvD_SchemaLavoro(0)(sTurno & "_Uscita"), String)) + iMinutiPunch_N
            sUscitaLimite = ConvertiMinutiToOre(iMinutiOrarioL, True)
            ' The test is strict (greater than zero), and both times are compared as minutes
            ' within the same day.
            bEsito = ConvertiOreToMinuti(sUscitaReale) - iMinutiOrarioL > 0
        ElseIf EffettuaReperibilita(dvD_SchemaLavoro, dData, sOrario, sOrarioL) Then
            iMinutiOrarioL = ConvertiOreToMinuti(sOrarioL)
            sUscitaLimite = ConvertiMinutiToOre(iMinutiOrarioL, True)
            bEsito = ConvertiOreToMinuti(sUscitaReale) - iMinutiOrarioL > 0
        Else
            sUscitaLimite = ""
            ' With neither night nor on-call, the result is always False.
            bEsito = False
        End If

        Return bEsito

    End Function

End Module
