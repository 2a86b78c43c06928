' Moves monthly counts between the 100, 75 and 50 rest buckets according to a scheme string, turns
' summed overtime minutes into a capped number of whole hours, and checks or caps afternoon and
' rest counts. The routines share no module-level state. Each one works only on its arguments and
' returns its result through ByRef parameters or the function value. Byte arguments combined with
' Integer literals are computed as Integer, and CInt rounds halves to the nearest even number,
' which several thresholds below depend on.
Imports System.Data
Imports System.Data.Odbc
Imports System.Math
Imports OverTime.NET.My.Resources

Partial Module ModFunzioniUtili

#Region "MP - Recupero Riposi"

    ''' <summary>
    ''' Rebalances the three monthly counters in place. The Select picks the scheme, and an unknown
    ''' scheme changes nothing. Each scheme acts only when one of the two week counts is zero or
    ''' both are equal. Any other pair is ignored, apart from the shared adjustment at the end.
    ''' </summary>
    Public Sub RP_Riduci(ByVal sTipologia As String, ByVal iRP_FattiPrimaSettimana As Byte, ByVal iRP_FattiSettimanaMP As Byte, _
                         ByRef iRP_100Mese As Integer, ByRef iRP_75Mese As Integer, ByRef iRP_50Mese As Integer)

        ' Set by the schemes that want the weekly MP count applied afterwards through the cascade
        ' at the end; the 100-0, 75-0 and 50-0 schemes never set it.
        Dim bRP_75_Contati As Boolean = False

        Select Case sTipologia
            Case "100-75"
                'se non ci sono riposi contati e risposiprimasettimana prendo da 100 - riposiprimasettimana
                If iRP_FattiSettimanaMP = 0 And iRP_FattiPrimaSettimana > 0 Then
                    iRP_100Mese = iRP_100Mese - iRP_FattiPrimaSettimana
                    iRP_75Mese = iRP_75Mese + iRP_FattiPrimaSettimana
                ElseIf iRP_FattiSettimanaMP > 0 And iRP_FattiPrimaSettimana = 0 Then
                    bRP_75_Contati = True
                ElseIf iRP_FattiPrimaSettimana = iRP_FattiSettimanaMP Then
                    iRP_100Mese = iRP_100Mese - iRP_FattiPrimaSettimana
                    iRP_75Mese = iRP_75Mese + iRP_FattiPrimaSettimana
                    bRP_75_Contati = True
                End If
            ' This scheme moves amounts from 75 to 50, not from 100.
            Case "100-50"
                If iRP_FattiSettimanaMP = 0 And iRP_FattiPrimaSettimana > 0 Then
                    iRP_75Mese = iRP_75Mese - iRP_FattiPrimaSettimana
                    iRP_50Mese = iRP_50Mese + iRP_FattiPrimaSettimana
                ElseIf iRP_FattiSettimanaMP > 0 And iRP_FattiPrimaSettimana = 0 Then
                    bRP_75_Contati = True
                ElseIf iRP_FattiPrimaSettimana = iRP_FattiSettimanaMP Then
                    iRP_75Mese = iRP_75Mese - iRP_FattiPrimaSettimana
                    iRP_50Mese = iRP_50Mese + iRP_FattiPrimaSettimana
                    bRP_75_Contati = True
                End If
            ' The branch for a first-week count is not checked against the current count, so the
            ' Integer can go below zero. The MP branch subtracts only when enough is left.
            Case "100-0"
                If iRP_FattiSettimanaMP = 0 And iRP_FattiPrimaSettimana > 0 Then
                    iRP_50Mese = iRP_50Mese - iRP_FattiPrimaSettimana
                ElseIf iRP_FattiSettimanaMP > 0 And iRP_FattiPrimaSettimana = 0 Then
                    If iRP_100Mese >= iRP_FattiSettimanaMP Then iRP_100Mese = iRP_100Mese - iRP_FattiSettimanaMP
                End If
            Case "75-50"
                If iRP_FattiSettimanaMP = 0 And iRP_FattiPrimaSettimana > 0 Then
                    iRP_100Mese = iRP_100Mese - iRP_FattiPrimaSettimana
                    iRP_50Mese = iRP_50Mese + iRP_FattiPrimaSettimana
                ElseIf iRP_FattiSettimanaMP > 0 And iRP_FattiPrimaSettimana = 0 Then
                    bRP_75_Contati = True
                ElseIf iRP_FattiPrimaSettimana = iRP_FattiSettimanaMP Then
                    iRP_100Mese = iRP_100Mese - iRP_FattiPrimaSettimana
                    iRP_50Mese = iRP_50Mese + iRP_FattiPrimaSettimana
                    bRP_75_Contati = True
                End If
            Case "75-0"
                If iRP_FattiSettimanaMP = 0 And iRP_FattiPrimaSettimana > 0 Then
                    iRP_75Mese = iRP_75Mese - iRP_FattiPrimaSettimana
                ElseIf iRP_FattiSettimanaMP > 0 And iRP_FattiPrimaSettimana = 0 Then
                    If iRP_75Mese >= iRP_FattiSettimanaMP Then iRP_75Mese = iRP_75Mese - iRP_FattiSettimanaMP
                End If
            ' The MP count prefers moving from 100 into 50. It falls back to removing it from 50,
            ' and it does nothing when neither bucket holds that many.
            Case "50-0"
                If iRP_FattiSettimanaMP = 0 And iRP_FattiPrimaSettimana > 0 Then
                    iRP_100Mese = iRP_100Mese - iRP_FattiPrimaSettimana
                ElseIf iRP_FattiSettimanaMP > 0 And iRP_FattiPrimaSettimana = 0 Then
                    If iRP_100Mese >= iRP_FattiSettimanaMP Then
                        iRP_100Mese = iRP_100Mese - iRP_FattiSettimanaMP
                        iRP_50Mese = iRP_50Mese + iRP_FattiSettimanaMP

                    ElseIf iRP_50Mese >= iRP_FattiSettimanaMP Then

                        iRP_50Mese = iRP_50Mese - iRP_FattiSettimanaMP

                    End If
                End If
        End Select

        ' The cascade tries its steps in order and applies only the first one that fits. Example:
        ' 100:0, 75:2, 50:1 with MP 3 skips the first three tests and lands in the last, giving
        ' 100:1, 75:1, 50:0.
        If bRP_75_Contati Then
            If iRP_100Mese >= iRP_FattiSettimanaMP Then     'Es: 100: 3 , 75: 3, 50:2 - Settimana7gg MP con 3
                iRP_100Mese = iRP_100Mese - iRP_FattiSettimanaMP
                iRP_75Mese = iRP_75Mese + iRP_FattiSettimanaMP

            ElseIf iRP_75Mese >= iRP_FattiSettimanaMP Then  'Es: 100: 1 , 75: 3, 50:4 -  Settimana7gg MP con 3

                iRP_75Mese = iRP_75Mese - iRP_FattiSettimanaMP
                iRP_50Mese = iRP_50Mese + iRP_FattiSettimanaMP

            ElseIf iRP_100Mese > 0 AndAlso iRP_75Mese > 0 Then   'Es: 100: 1 , 75: 2, 50:4  - Settimana7gg MP con 3

                ' This is a fixed one-unit move, whatever the size of the MP count.
                iRP_100Mese = iRP_100Mese - 1
                iRP_50Mese = iRP_50Mese + 1

            ElseIf iRP_75Mese > 0 AndAlso iRP_50Mese > 0 Then   'Es: 100: 0 , 75: 1, 50:5 -  Settimana7gg MP con 3

                iRP_100Mese = iRP_100Mese + 1
                iRP_75Mese = iRP_75Mese - 1
                iRP_50Mese = iRP_50Mese - 1

            End If
        End If


    End Sub


#End Region

#Region "Gettoni"

    ''' <summary>
    ''' The result stays 0 unless the sixth character of Ind_Altre in the given row is "A" and the
    ''' due hours are above zero. DirectCast and Substring(5, 1) throw when the column holds DBNull
    ''' or text shorter than six characters.
    ''' </summary>
    Public Function CalcolaGettoni(ByVal dvD_SchemaLavoro As DataView, ByVal idvD_SchemaLavoro_Row As Integer, ByVal aRiepConteggi As Array, ByVal aStraordinario As Array) As Integer

        Dim iLimiteMax, iValoreGettone, iOreStraordinario As Integer
        Dim sOreDovute, sOreStraordinario As String

        CalcolaGettoni = 0
        If DirectCast(dvD_SchemaLavoro(idvD_SchemaLavoro_Row)("Ind_Altre"), String).Substring(5, 1) = "A" Then
            If aRiepConteggi(RiepConteggi.OreDovute) > 0 Then


                iValoreGettone = Int(aRiepConteggi(RiepConteggi.GiorniDovuti) * 5 + CInt(aRiepConteggi(RiepConteggi.GiorniDovuti) * 40 / 60))

                sOreDovute = ConvertiMinutiToOre(aRiepConteggi(RiepConteggi.OreDovute), False)
                If sOreDovute.Trim.Length = 5 Then
                    iValoreGettone = ConvertiMinutiToOre(aRiepConteggi(RiepConteggi.OreDovute), False).Substring(0, 2)
                ElseIf sOreDovute.Trim.Length = 6 Then
                    iValoreGettone = ConvertiMinutiToOre(aRiepConteggi(RiepConteggi.OreDovute), False).Substring(0, 3)
                End If

                iLimiteMax = 1000
                ' Sums the six overtime components in minutes before one conversion. Only the
                ' hour digits of the converted text are used.
                sOreStraordinario = ConvertiMinutiToOre(aStraordinario(StraordinarioMensile.I_Feriale) + aStraordinario(StraordinarioMensile.I_Festivo) + _
                                           aStraordinario(StraordinarioMensile.I_FestivoNotturno) + aStraordinario(StraordinarioMensile.G_Feriale) + _
                                           aStraordinario(StraordinarioMensile.G_Festivo) + aStraordinario(StraordinarioMensile.G_FestivoNotturno), False).Trim
                ' Drops the last three characters of the trimmed text. Text shorter than three
                ' characters makes Substring throw.
                iOreStraordinario = CInt(sOreStraordinario.Substring(0, sOreStraordinario.Length - 3))


                ' The result is capped at iLimiteMax, so 1200 hours yields 1000.
                If iOreStraordinario >= iLimiteMax Then
                    CalcolaGettoni = iLimiteMax
                Else
                    CalcolaGettoni = iOreStraordinario
                End If
            End If
        End If

    End Function

#End Region


#Region " Pomeriggi Funzioni nuove "

    ''' <summary>
    ''' Zero afternoons and four or more are always valid. Below four, the afternoons must reach
    ''' CInt((mornings + afternoons) / factor). With mornings 5 and afternoons 2, factor 3 gives
    ''' CInt(2.33) = 2, which is valid. Factor 2 gives CInt(3.5) = 4, which is not. A factor below 1
    ''' returns False, and AndAlso avoids dividing by zero.
    ''' </summary>
    Public Function IsNumPomeriggiValidi(ByVal iMattine As Byte, ByVal iPomeriggi As Byte, _
                                         ByVal iFattoreDiCorrezione As Integer) As Boolean

        If iPomeriggi <> 0 Then
            If iPomeriggi >= 4 Then
                IsNumPomeriggiValidi = True
            ElseIf iPomeriggi < 4 AndAlso iFattoreDiCorrezione >= 1 AndAlso _
                iPomeriggi >= CInt((iMattine + iPomeriggi) / iFattoreDiCorrezione) Then
                IsNumPomeriggiValidi = True
            Else
                IsNumPomeriggiValidi = False
            End If
        Else
            IsNumPomeriggiValidi = True
        End If
    End Function

    ''' <summary>
    ''' Afternoons above 12 are cut to 12 and the surplus goes to mornings. Below four, all
    ''' afternoons move to mornings unless CInt(afternoons / 2) &gt;= CInt(days / 2). With 3
    ''' afternoons, 4 days gives 2 &gt;= 2 and keeps them, while 6 days gives 2 &gt;= 3 and moves
    ''' all 3.
    ''' </summary>
    Public Sub LimitaPomeriggi_Old(ByVal iGiorniLavorati As Byte, ByRef iMattine As Byte, ByRef iPomeriggi As Byte)
        Dim iEccedenzaPomeriggi As Byte

        If iPomeriggi <> 0 Then
            If iPomeriggi >= 4 Then
                iEccedenzaPomeriggi = IIf(iPomeriggi > 12, iPomeriggi - 12, 0)
                iPomeriggi = IIf(iPomeriggi > 12, 12, iPomeriggi)
            ElseIf iPomeriggi < 4 AndAlso CInt(iPomeriggi / 2) >= CInt(iGiorniLavorati / 2) Then
                iEccedenzaPomeriggi = 0
                iPomeriggi = iPomeriggi
            Else
                iEccedenzaPomeriggi = iPomeriggi
                iPomeriggi = 0
            End If

            ' Both operands are Byte, so a sum above 255 raises OverflowException under VB's
            ' default overflow checking.
            iMattine = iMattine + iEccedenzaPomeriggi
        End If

    End Sub

    ''' <summary>
    ''' Always caps afternoons at 12. The surplus is added to mornings only when the flag is True,
    ''' and otherwise it is discarded.
    ''' </summary>
    Public Sub LimitaPomeriggi(ByRef iMattine As Byte, ByRef iPomeriggi As Byte, ByVal bEccedenzaSommaMattine As Boolean)

        Dim iEccedenzaMattine As Byte

        ' IIf evaluates both arguments. iPomeriggi - 12 is an Integer, so a negative value for
        ' small counts does no harm.
        iEccedenzaMattine = IIf(iPomeriggi > 12, iPomeriggi - 12, 0)
        iPomeriggi = IIf(iPomeriggi > 12, 12, iPomeriggi)

        If bEccedenzaSommaMattine = True Then
            iMattine = iMattine + iEccedenzaMattine
        End If

    End Sub


    ''' <summary>
    ''' Trims the three rest counts so that their total is at most 8, taking from 50 first, then 75,
    ''' then 100. With 6, 3 and 2 the surplus is 3, so 50 drops to 0 and 75 to 2, giving a total of
    ''' 8.
    ''' </summary>
    Public Sub LimitaRientriPomeridiani(ByRef iRP100 As Byte, ByRef iRP75 As Byte, ByRef iRP50 As Byte)
        Dim iEccedenza As Integer

        iEccedenza = iRP100 + iRP75 + iRP50 - 8

        If iEccedenza > 0 Then
            ' A surplus equal to iRP50 falls to the Else branch. It empties iRP50 and leaves a
            ' zero surplus, so iRP75 is unchanged.
            If iRP50 - iEccedenza > 0 Then
                iRP50 = iRP50 - iEccedenza
            Else
                iEccedenza = iEccedenza - iRP50
                iRP50 = 0
                If iRP75 - iEccedenza > 0 Then
                    iRP75 = iRP75 - iEccedenza
                Else
                    iEccedenza = iEccedenza - iRP75
                    iRP75 = 0
                    ' When this is reached, the remaining surplus equals iRP100 - 8, so the test
                    ' always passes and iRP100 ends at 8.
                    If iRP100 - iEccedenza > 0 Then
                        iRP100 = iRP100 - iEccedenza
                    End If
                End If
            End If  'Fine sottrazione riposi
        End If  'Fine iEccedenza > 0

    End Sub

#End Region


End Module
