Module ModFunzioniUtili

#Region "  CONFIGURAZIONE  "

#Region "     Input/Output RegPers e LimiteLavoro"


#Region "         SET_Straordinario_Art44"

    Public Sub ScalaStraordinario(ByVal iTotMinStraordinario As Integer, _
                                  ByRef iDiffDaScalare As Integer, _
                                  ByRef aStraordinario As Array)

        Dim iDiffOreServDaScalare As Integer
        Dim iDiffDaScalareFestivoNotturno As Integer
        Dim iDiffDaScalareFestivo As Integer
        Dim iDiffDaScalareFeriale As Integer

        If iDiffDaScalare = 0 Then

            ' This is the surplus of the day: total overtime minutes minus everything already
            ' booked in the nine buckets. Example: a total of 60 with I_Feriale 30, G_Feriale 60
            ' and the rest 0 gives 60 - 90 = -30, so 30 minutes are taken back below.
            iDiffOreServDaScalare = _
            iTotMinStraordinario - ( _
            aStraordinario(Straordinario.I_Feriale) + _
            aStraordinario(Straordinario.I_Festivo) + _
            aStraordinario(Straordinario.I_FestivoNotturno)) - ( _
            aStraordinario(Straordinario.G_Feriale) + _
            aStraordinario(Straordinario.G_Festivo) + _
            aStraordinario(Straordinario.G_FestivoNotturno)) - ( _
            aStraordinario(Straordinario.R_Feriale) + _
            aStraordinario(Straordinario.R_Festivo) + _
            aStraordinario(Straordinario.R_FestivoNotturno))

            If iDiffOreServDaScalare < 0 Then
                iDiffOreServDaScalare = iDiffOreServDaScalare * -1

                '  -> Inizio dalle ORE STRAORDINARIE
                iDiffDaScalareFeriale = aStraordinario(Straordinario.I_Feriale)
                iDiffDaScalareFestivo = aStraordinario(Straordinario.I_Festivo)
                iDiffDaScalareFestivoNotturno = aStraordinario(Straordinario.I_FestivoNotturno)
                Call ScalaOreDa(iDiffOreServDaScalare, iDiffDaScalareFeriale, iDiffDaScalareFestivo, iDiffDaScalareFestivoNotturno)

                aStraordinario(Straordinario.I_FestivoNotturno) = iDiffDaScalareFestivoNotturno
                aStraordinario(Straordinario.I_Festivo) = iDiffDaScalareFestivo
                aStraordinario(Straordinario.I_Feriale) = iDiffDaScalareFeriale

                iDiffDaScalareFeriale = aStraordinario(Straordinario.G_Feriale)
                iDiffDaScalareFestivo = aStraordinario(Straordinario.G_Festivo)
                iDiffDaScalareFestivoNotturno = aStraordinario(Straordinario.G_FestivoNotturno)
                Call ScalaOreDa(iDiffOreServDaScalare, iDiffDaScalareFeriale, iDiffDaScalareFestivo, iDiffDaScalareFestivoNotturno)

                aStraordinario(Straordinario.G_FestivoNotturno) = iDiffDaScalareFestivoNotturno
                aStraordinario(Straordinario.G_Festivo) = iDiffDaScalareFestivo
                aStraordinario(Straordinario.G_Feriale) = iDiffDaScalareFeriale

                iDiffDaScalareFeriale = aStraordinario(Straordinario.R_Feriale)
                iDiffDaScalareFestivo = aStraordinario(Straordinario.R_Festivo)
                iDiffDaScalareFestivoNotturno = aStraordinario(Straordinario.R_FestivoNotturno)
                Call ScalaOreDa(iDiffOreServDaScalare, iDiffDaScalareFeriale, iDiffDaScalareFestivo, iDiffDaScalareFestivoNotturno)

                aStraordinario(Straordinario.R_FestivoNotturno) = iDiffDaScalareFestivoNotturno
                aStraordinario(Straordinario.R_Festivo) = iDiffDaScalareFestivo
                aStraordinario(Straordinario.R_Feriale) = iDiffDaScalareFeriale
                '-----------------------------------------------------------------------

            Else
                ' A zero or positive surplus is booked entirely as I_Feriale, so zero leaves the
                ' array unchanged.
                aStraordinario(Straordinario.I_Feriale) = aStraordinario(Straordinario.I_Feriale) + iDiffOreServDaScalare
            End If

        Else
            'Il giorno precedente la giornata considerata ha ore straordinario da recuperare
            'Scalo le ore straordinario(orario di inizio-orario di fine-> se non è specificato considero 24 ore)

            '-> Inizio dal I_Feriale
            iDiffDaScalareFeriale = aStraordinario(Straordinario.I_Feriale)
            iDiffDaScalareFestivo = aStraordinario(Straordinario.I_Festivo)
            iDiffDaScalareFestivoNotturno = aStraordinario(Straordinario.I_FestivoNotturno)
            ' iDiffDaScalare is passed ByRef down to ScalaOreDa, so it shrinks as the buckets are
            ' drained. The caller gets back only the part the nine buckets could not cover. A
            ' negative value is left as it is and nothing is deducted.
            Call ScalaOreDa(iDiffDaScalare, iDiffDaScalareFeriale, iDiffDaScalareFestivo, iDiffDaScalareFestivoNotturno)

            aStraordinario(Straordinario.I_FestivoNotturno) = iDiffDaScalareFestivoNotturno
            aStraordinario(Straordinario.I_Festivo) = iDiffDaScalareFestivo
            aStraordinario(Straordinario.I_Feriale) = iDiffDaScalareFeriale

            '-------------------------------------------
            '-> Inizio dal G_Feriale
            iDiffDaScalareFeriale = aStraordinario(Straordinario.G_Feriale)
            iDiffDaScalareFestivo = aStraordinario(Straordinario.G_Festivo)
            iDiffDaScalareFestivoNotturno = aStraordinario(Straordinario.G_FestivoNotturno)
            Call ScalaOreDa(iDiffDaScalare, iDiffDaScalareFeriale, iDiffDaScalareFestivo, iDiffDaScalareFestivoNotturno)

            aStraordinario(Straordinario.G_FestivoNotturno) = iDiffDaScalareFestivoNotturno
            aStraordinario(Straordinario.G_Festivo) = iDiffDaScalareFestivo
            aStraordinario(Straordinario.G_Feriale) = iDiffDaScalareFeriale

            '-------------------------------------------
            '  Inizio dal R_Feriale
            iDiffDaScalareFeriale = aStraordinario(Straordinario.R_Feriale)
            iDiffDaScalareFestivo = aStraordinario(Straordinario.R_Festivo)
            iDiffDaScalareFestivoNotturno = aStraordinario(Straordinario.R_FestivoNotturno)
            Call ScalaOreDa(iDiffDaScalare, iDiffDaScalareFeriale, iDiffDaScalareFestivo, iDiffDaScalareFestivoNotturno)

            aStraordinario(Straordinario.R_FestivoNotturno) = iDiffDaScalareFestivoNotturno
            aStraordinario(Straordinario.R_Festivo) = iDiffDaScalareFestivo
            aStraordinario(Straordinario.R_Feriale) = iDiffDaScalareFeriale
            '-------------------------------------------

        End If

    End Sub

#End Region

#End Region

#End Region

#Region "     Scala Ore da valore"

    ''' <summary>
    ''' Takes iDiff out of the three buckets in a fixed order, emptying each before touching the
    ''' next. Example: iDiff 50 with 20/10/40 leaves 0/0/20 and iDiff 0, while iDiff 80 leaves 0/0/0
    ''' and iDiff 10. Nothing changes when iDiff is zero or negative.
    ''' </summary>
    Public Sub ScalaOreDa(ByRef iDiff As Integer, ByRef iFeriale As Integer, ByRef iFestivo As Integer, ByRef iFestivoNotturno As Integer)

        If iDiff > 0 Then
            If iFeriale >= iDiff Then
                iFeriale = iFeriale - iDiff
                iDiff = 0
            Else
                iDiff = iDiff - iFeriale
                iFeriale = 0
                If iFestivo >= iDiff Then
                    iFestivo = iFestivo - iDiff
                    iDiff = 0
                Else
                    iDiff = iDiff - iFestivo
                    iFestivo = 0
                    If iFestivoNotturno >= iDiff Then
                        iFestivoNotturno = iFestivoNotturno - iDiff
                        iDiff = 0
                    Else
                        iDiff = iDiff - iFestivoNotturno
                        iFestivoNotturno = 0
                    End If
                End If
            End If
        End If

    End Sub

#End Region

#Region " Articolo 44 "

    Public Function AssegnaInd_Art44(ByVal dtD_Cartellino As dsD_Cartellino.D_CartellinoDataTable, _
    ByVal dvD_SchemaLavoro As DataView, _
    ByVal dDataCorrente As Date, _
    ByVal iTurno As Integer, _
    ByVal iIDMansione As Integer, _
    ByVal sTotOreServizio As String) As Array

        ' Dichiarazione della variabile d'appoggio
        Dim aInd(9) As Boolean
        aInd(0) = False
        aInd(1) = False
        aInd(2) = False
        aInd(3) = False
        aInd(4) = False
        aInd(5) = False
        aInd(6) = False
        aInd(7) = False
        aInd(8) = False
        aInd(9) = False
        Dim bCo12aUsato As Boolean
        Dim sInd_Art44 As String
        Dim iTotOre44 As Integer

        ' Only the first row of the view is read, so it must exist. Ind_Art44 must be a non-null
        ' string long enough for every position tested, Co12a and Co12b included, or DirectCast or
        ' Substring throws.
        sInd_Art44 = DirectCast(dvD_SchemaLavoro(0).Item("Ind_Art44"), String)
        ' The converted value is in minutes, and every threshold in the helpers is compared in
        ' minutes.
        iTotOre44 = ConvertiOreToMinuti(sTotOreServizio)

        ' Il cartellino non ha molta importanza all'interno di questa funzione,
        ' visto che va a controllare la riga di pianificazione, ma è stato necessario
        ' utilizzarlo visto che è una modifica on-the-fly e che viene effettuata nella
        ' tabella temporanea.

        ' NOTA: ogni volta che si effettua una modifica, il cartellino deve essere modificato 
        ' (cioè bisogna aggiorare quello che c'è nella tabella permanente...

        ' Assegna in modo corretto gli switch in base a quello che
        ' c'è nella stringa Ind_Art44 nella schede Turni per quella mansione e per quel giorno
        ' e in base a quello che effettivamente è stato fatto.

        bCo12aUsato = False

        ' These flags need actual worked time, except for role 1, which gets them even with zero
        ' minutes. Positions 2 and 5 below are granted from the schedule alone.
        If iTotOre44 > 0 OrElse iIDMansione = 1 Then

            If sInd_Art44.Substring(0, 1) = "A" Then
                aInd(0) = True
            End If
            If sInd_Art44.Substring(1, 1) = "A" Then
                aInd(1) = True
            End If
            If sInd_Art44.Substring(3, 1) = "A" Then
                aInd(3) = True
            End If
            If sInd_Art44.Substring(4, 1) = "A" Then
                aInd(4) = True
            End If
            If sInd_Art44.Substring(6, 1) = "A" Then
                aInd(6) = True
            End If
        End If

        If sInd_Art44.Substring(2, 1) = "A" Then
            aInd(2) = True
        End If
        If sInd_Art44.Substring(5, 1) = "A" Then
            aInd(5) = True
        End If

        If sInd_Art44.Substring(7, 1) = "A" Then
            ' Il turno 3 può contenere anche autisti notturni o piantonamenti, e in questo caso certamente
            '  non avranno diritto ad una indennità per il tubo
            If dvD_SchemaLavoro(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno3 _
            OrElse dvD_SchemaLavoro(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno3_Rotazione6gg Then
                If IsMansione(iIDMansione, "Notte") AndAlso iTurno = 3 Then
                    aInd(7) = True
                Else
                    aInd(7) = False
                End If
            Else    ' Caso ordinario
                aInd(7) = IIf(IsMansione(iIDMansione, "Notte"), True, False)
            End If
        End If

        ' qui so se ci sono gli switch necessari...posso fare il controllo...
        ' NOTA; dentro la funzione bisogna inserire anche aInd() fin qui assegnata
        If sInd_Art44.Substring(ModVarGlobaliApp.Ind_Art44.Co12a, 1) = "A" Then
            ' aInd is passed ByRef, so the helpers write Co12a and Co12b straight into the array
            ' returned here.
            bCo12aUsato = AssegnaInd_Art44_12a(dvD_SchemaLavoro, _
                                               dDataCorrente, _
                                               iTurno, _
                                               iIDMansione, _
                                               iTotOre44, _
                                               aInd)
        End If

        ' Co12b is granted only when Co12a was not, so this function never sets both flags. Co12a
        ' must therefore be evaluated first.
        If sInd_Art44.Substring(ModVarGlobaliApp.Ind_Art44.Co12b, 1) = "A" AndAlso Not bCo12aUsato Then
            AssegnaInd_Art44_12b(dvD_SchemaLavoro, _
                                 dDataCorrente, _
                                 iTurno, _
                                 iIDMansione, _
                                 iTotOre44, _
                                 aInd)
        End If

        Return aInd

    End Function

    ''' <summary>
    ''' iTotMinEffettuati arrives as a String and is read back with CDbl, so it must hold a plain
    ''' number of minutes. This function only ever sets the flag True and never clears it, and it
    ''' returns the flag's current value.
    ''' </summary>
    Public Function AssegnaInd_Art44_12a( _
    ByVal dvD_SchemaLavoro As DataView, _
    ByVal dDataCorrente As Date, _
    ByVal iTurno As Integer, _
    ByVal iIDMansione As Integer, _
    ByVal iTotMinEffettuati As String, _
    ByRef aInd As Array) As Boolean

        If dvD_SchemaLavoro(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno3 _
        OrElse dvD_SchemaLavoro(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno3_Rotazione6gg Then

            ' Role 3 on turn 3 qualifies with 180 minutes on a Saturday or when the next day is
            ' Festa. On other turns a Sunday or Festa day needs 780 minutes, which is 13 hours.
            If iIDMansione = 3 Then
                ' dalle 6.00 alle 9.00
                If iTurno = 3 AndAlso CDbl(iTotMinEffettuati) >= 180 Then
                    ' se è sabato o successivo a festivo - solo sabato!!!!
                    ' o domenica o festivo...se festivo la domenica...
                    ' potrebbe essere la domenica oppure la domenica di festivo di domenica...
                    If dDataCorrente.DayOfWeek = DayOfWeek.Saturday OrElse Festa(DateAdd(DateInterval.Day, 1, dDataCorrente)) _
                    OrElse ((dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente)) AndAlso Festa(DateAdd(DateInterval.Day, 1, dDataCorrente))) Then
                        'se sta dentro il range 21.00 - 6.00
                        aInd(ModVarGlobaliApp.Ind_Art44.Co12a) = True
                    End If
                ElseIf dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) Then
                    If CDbl(iTotMinEffettuati) >= 780 Then
                        'se sta dentro il range 21.00 - 6.00
                        aInd(ModVarGlobaliApp.Ind_Art44.Co12a) = True
                    End If
                End If
            Else
                ' Other roles, except Reperibilità, qualify only on a Sunday or Festa day, on turn
                ' 1 or 2, with at least 180 minutes.
                If Not IsMansione(iIDMansione, "Reperibilità") Then
                    If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) Then
                        'se sta dentro il range 06.00 - 21.00
                        If CDbl(iTotMinEffettuati) >= 180 Then
                            If iTurno = 1 OrElse iTurno = 2 Then
                                'se sta dentro il range 6.00 - 21.00
                                aInd(ModVarGlobaliApp.Ind_Art44.Co12a) = True
                            End If
                        End If
                    End If
                End If
            End If
        Else

            ' Outside the Turno3 counts the 180-minute minimum applies to every role, and there is
            ' no 780-minute rule.
            If CDbl(iTotMinEffettuati) >= 180 Then

                If iIDMansione = 3 Then
                    ' dalle 6.00 alle 9.00
                    ' se è sabato o successivo a festivo - solo sabato!!!!
                    ' o domenica o festivo...se festivo la domenica...
                    ' potrebbe essere la domenica oppure la domenica di festivo di domenica...
                    If dDataCorrente.DayOfWeek = DayOfWeek.Saturday OrElse Festa(DateAdd(DateInterval.Day, 1, dDataCorrente)) _
                    OrElse ((dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente)) AndAlso Festa(DateAdd(DateInterval.Day, 1, dDataCorrente))) Then
                        'se sta dentro il range 21.00 - 6.00
                        aInd(ModVarGlobaliApp.Ind_Art44.Co12a) = True
                    End If
                Else
                    If Not IsMansione(iIDMansione, "Reperibilità") Then
                        If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) Then
                            'se sta dentro il range 06.00 - 21.00
                            If iTurno = 1 OrElse iTurno = 2 Then
                                'se sta dentro il range 6.00 - 21.00
                                aInd(ModVarGlobaliApp.Ind_Art44.Co12a) = True
                            End If
                        End If
                    End If
                End If

            End If

        End If

        ' dalle 6.00 alle 21.00 superiore a 3 ore
        ' se è domenica o festivo 

        Return aInd(ModVarGlobaliApp.Ind_Art44.Co12a)

    End Function

    ''' <summary>
    ''' Like Co12a, this flag is only ever set True here, so a value already True in aInd is kept.
    ''' </summary>
    Public Sub AssegnaInd_Art44_12b( _
    ByVal dvD_SchemaLavoro As DataView, _
    ByVal dDataCorrente As Date, _
    ByVal iTurno As Integer, _
    ByVal iIDMansione As Integer, _
    ByVal iTotMinEffettuati As String, _
    ByRef aInd As Array)

        If dvD_SchemaLavoro(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno3 _
        OrElse dvD_SchemaLavoro(0).Item("IDConteggio") = ModVarGlobaliApp.Conteggio.Turno3_Rotazione6gg Then

            ' Role 3 qualifies only on turn 3, with at least 120 minutes on a Sunday or Festa day.
            If iIDMansione = 3 Then
                'se sta dentro il range di turno 3
                ' dalle 6.00 alle 9.00
                If iTurno = 3 Then
                    If CDbl(iTotMinEffettuati) >= 120 Then
                        ' se è domenica o festivo 
                        If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) Then
                            'se sta dentro il range 21.00 - 6.00
                            aInd(ModVarGlobaliApp.Ind_Art44.Co12b) = True
                        End If
                    End If
                End If
            Else
                If Not IsMansione(iIDMansione, "Reperibilità") Then
                    ' Other roles, except Reperibilità, get Co12b for 120 to 179 minutes on a
                    ' Sunday or Festa day, on any turn. Reaching 180 minutes does not qualify
                    ' here.
                    If CDbl(iTotMinEffettuati) >= 120 AndAlso CDbl(iTotMinEffettuati) < 180 Then

                        ' dalle 6.00 alle 21.00 superiore a 2 ore e inferiore a 3 ore
                        ' se è domenica o festivo 
                        If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) Then
                            aInd(ModVarGlobaliApp.Ind_Art44.Co12b) = True
                        End If
                    End If
                End If
            End If
        ElseIf iIDMansione = 3 Then

            ' Outside the Turno3 counts only role 3 can get Co12b, and it needs at least 180
            ' minutes on a Sunday or Festa day.
            If CDbl(iTotMinEffettuati) >= 180 Then

                If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) Then

                    aInd(ModVarGlobaliApp.Ind_Art44.Co12b) = True

                End If
            End If
        End If

    End Sub

#End Region

#Region " Salario Accessorio "

    ''' <summary>
    ''' Builds the nine accessory-pay flags from Ind_SalAcc, which must hold at least nine
    ''' characters or Substring throws.
    ''' </summary>
    Public Function AssegnaInd_SalAcc( _
    ByVal dvD_SchemaLavoro As DataView, _
    ByVal iTurno As Integer, _
    ByVal iIDMansione As Integer, _
    ByVal sTotOreServizio As String) As Array

        ' Dichiarazione della variabile d'appoggio
        Dim aInd(8) As Boolean
        Dim sInd_SalAcc As String
        Dim iTotOreServ As Integer   ' in minuti

        aInd(0) = False
        aInd(1) = False
        aInd(2) = False
        aInd(3) = False
        aInd(4) = False
        aInd(5) = False
        aInd(6) = False
        aInd(7) = False
        aInd(8) = False

        ' Assegna in modo corretto gli switch in base a quello che
        ' c'è nella stringa Ind_SalAcc nella schede Turni per quella mansione e per quel giorno
        ' e in base a quello che effettivamente è stato fatto.

        sInd_SalAcc = DirectCast(dvD_SchemaLavoro(0).Item("Ind_SalAcc"), String)
        iTotOreServ = ConvertiOreToMinuti(sTotOreServizio)

        ' Positions 3 to 8 need worked time or role 1, and some also need a specific turn or role.
        ' Positions 0, 1 and 2 below follow the schedule alone.
        If iTotOreServ > 0 OrElse iIDMansione = 1 Then
            If sInd_SalAcc.Substring(3, 1) = "A" Then
                aInd(3) = True
            End If
            If sInd_SalAcc.Substring(4, 1) = "A" Then
                aInd(4) = True
            End If
            ' Position 5 applies only to turn 1, while positions 6 and 7 apply only to turn 2.
            If sInd_SalAcc.Substring(5, 1) = "A" _
            AndAlso iTurno = 1 Then
                aInd(5) = True
            End If

            If sInd_SalAcc.Substring(6, 1) = "A" _
            AndAlso iTurno = 2 Then
                aInd(6) = True
            End If
            If sInd_SalAcc.Substring(7, 1) = "A" _
            AndAlso iTurno = 2 Then
                aInd(7) = True
            End If
            If sInd_SalAcc.Substring(8, 1) = "A" _
            AndAlso IsMansione(iIDMansione, "Rientro Pomeridiano") Then
                aInd(8) = True
            End If
        End If

        If sInd_SalAcc.Substring(0, 1) = "A" Then
            aInd(0) = True
        End If
        If sInd_SalAcc.Substring(1, 1) = "A" Then
            aInd(1) = True
        End If
        If sInd_SalAcc.Substring(2, 1) = "A" Then
            aInd(2) = True
        End If

        Return aInd

    End Function

#End Region

End Module
