' Splits a night shift's worked minutes into overtime buckets held in a caller-supplied array. The
' split depends on whether the shift's day and the following day are Sunday, Saturday or a
' holiday, as judged by Festa. Each routine reads its buckets as hours and converts them to
' minutes. It then hands fixed-size slices of the new total to the buckets in a set order, and
' writes every bucket back as hours. DividiNotteTurnante takes its three bucket indices as
' parameters. DividiNotteMedico uses four fixed indices from ModVarGlobaliApp.Straordinario, and
' its weekend slices also depend on the night entry time.
#Region "Imports"
Imports System.Reflection
Imports System.Data.SqlClient
Imports ProductLicense
#End Region

Partial Module ModFunzioniUtili

#Region "Metodi divisione Notte / turnanti /sabato"

    ''' <summary>
    ''' Updates aStraordinari in place. For example, 600 minutes on a non-holiday Saturday give 360
    ''' to the festive-night bucket, 180 to the festive bucket and 60 to the weekday bucket.
    ''' </summary>
    Public Sub DividiNotteTurnante(ByVal dDataCorrente As DateTime, ByVal iTotMinuti As Integer, ByVal iStraordinario_Feriale As Byte, ByVal iStraordinario_Festivo As Byte, ByVal iStraordinario_FestivoNotturno As Byte, ByRef aStraordinari As Array)

        ' Existing values are converted first, so the new minutes accumulate on earlier totals
        ' instead of replacing them.
        Dim TotMinStrFer As Integer = ConvertiOreToMinuti(aStraordinari(iStraordinario_Feriale))
        Dim TotMinStrFest As Integer = ConvertiOreToMinuti(aStraordinari(iStraordinario_Festivo))
        Dim TotMinStrFestNot As Integer = ConvertiOreToMinuti(aStraordinari(iStraordinario_FestivoNotturno))

        ' A Sunday or holiday followed by another holiday puts the first 480 minutes in
        ' festive-night and the rest in festive. The GoTo stops the Sunday branch below from also
        ' adding minutes.
        If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) Then
            If Festa(DateAdd(DateInterval.Day, 1, dDataCorrente)) Then
                TotMinStrFestNot += IIf(iTotMinuti > 480, 480, iTotMinuti)
                TotMinStrFest += IIf(iTotMinuti - 480 > 0, iTotMinuti - 480, 0)
                GoTo Fine
            End If
        End If

        ' A holiday that falls on a Saturday gets the same 480-minute split as the
        ' consecutive-holiday case.
        If dDataCorrente.DayOfWeek = DayOfWeek.Saturday AndAlso Festa(dDataCorrente) Then
            TotMinStrFestNot += IIf(iTotMinuti > 480, 480, iTotMinuti)
            TotMinStrFest += IIf(iTotMinuti - 480 > 0, iTotMinuti - 480, 0)
        ElseIf dDataCorrente.DayOfWeek = DayOfWeek.Saturday OrElse Festa(dDataCorrente.AddDays(1)) Then
            TotMinStrFestNot += IIf(iTotMinuti > 360, 360, iTotMinuti)
            TotMinStrFest += IIf(iTotMinuti - 360 > 180, 180, IIf(iTotMinuti - 360 > 0, iTotMinuti - 360, 0))
            TotMinStrFer += IIf(iTotMinuti - 360 - 180 > 0, iTotMinuti - 360 - 180, 0)
        ElseIf dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) Then
            TotMinStrFestNot += IIf(iTotMinuti > 120, 120, iTotMinuti)
            TotMinStrFest += IIf(iTotMinuti - 120 > 420, 420, IIf(iTotMinuti - 120 > 0, iTotMinuti - 120, 0))
            TotMinStrFer += IIf(iTotMinuti - 120 - 420 > 0, iTotMinuti - 120 - 420, 0)
        ElseIf dDataCorrente.DayOfWeek > 0 AndAlso dDataCorrente.DayOfWeek < 6 Then
            TotMinStrFest += IIf(iTotMinuti > 480, 480, iTotMinuti)
            TotMinStrFer += IIf(iTotMinuti - 480 > 0, iTotMinuti - 480, 0)
        End If
Fine:
        ' All three buckets are rewritten even when a branch added nothing to them.
        aStraordinari(iStraordinario_Feriale) = ConvertiMinutiToOre(TotMinStrFer, True)
        aStraordinari(iStraordinario_Festivo) = ConvertiMinutiToOre(TotMinStrFest, True)
        aStraordinari(iStraordinario_FestivoNotturno) = ConvertiMinutiToOre(TotMinStrFestNot, True)

    End Sub

    ''' <summary>
    ''' sEntrataNotte must match "21:00" or "20:00" exactly. Any other value leaves the Saturday and
    ''' Sunday branches adding nothing.
    ''' </summary>
    Public Sub DividiNotteMedico(ByVal dDataCorrente As DateTime, ByVal iTotMinuti As Integer, ByVal sEntrataNotte As String, ByRef aStraordinari As Array)

        Dim TotMinStrFest As Integer = ConvertiOreToMinuti(aStraordinari(ModVarGlobaliApp.Straordinario.I_Festivo))
        Dim TotMinStrFeriale As Integer = ConvertiOreToMinuti(aStraordinari(ModVarGlobaliApp.Straordinario.G_Feriale))
        Dim TotMinStrFestSer As Integer = ConvertiOreToMinuti(aStraordinari(ModVarGlobaliApp.Straordinario.G_Festivo))
        Dim TotMinStrFestNot As Integer = ConvertiOreToMinuti(aStraordinari(ModVarGlobaliApp.Straordinario.G_FestivoNotturno))

        If dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) Then
            If Festa(DateAdd(DateInterval.Day, 1, dDataCorrente)) Then
                TotMinStrFestNot += IIf(iTotMinuti > 480, 480, iTotMinuti)
                ' After the first 480 minutes, up to 240 go to G_Festivo and the rest to
                ' I_Festivo. For example, 800 minutes give 480, 240 and 80.
                TotMinStrFestSer += IIf(iTotMinuti - 480 > 0, IIf(iTotMinuti - 480 > 480 - 240, 480 - 240, iTotMinuti - 480), 0)
                TotMinStrFest += IIf(iTotMinuti - 480 - 240 > 0, iTotMinuti - 480 - 240, 0)
                GoTo Fine
            End If
        End If

        If dDataCorrente.DayOfWeek = DayOfWeek.Saturday AndAlso Festa(dDataCorrente) Then
            TotMinStrFestNot += IIf(iTotMinuti > 480, 480, iTotMinuti)
            TotMinStrFestSer += IIf(iTotMinuti - 480 > 0, IIf(iTotMinuti - 480 > 480 - 240, 480 - 240, iTotMinuti - 480), 0)
            TotMinStrFest += IIf(iTotMinuti - 480 - 240 > 0, iTotMinuti - 480 - 240, 0)
        ElseIf dDataCorrente.DayOfWeek = DayOfWeek.Saturday OrElse Festa(dDataCorrente.AddDays(1)) Then
            ' Caps of 360, 300 and 60 sum to 720, so minutes beyond 720 reach no bucket in this
            ' branch.
            If sEntrataNotte = "21:00" Then
                TotMinStrFestNot += IIf(iTotMinuti > 360, 360, iTotMinuti)
                TotMinStrFestSer += IIf(iTotMinuti - 360 > 300, 300, IIf(iTotMinuti - 360 > 0, iTotMinuti - 360, 0))
                TotMinStrFeriale += IIf(iTotMinuti - 360 - 300 > 0, IIf(iTotMinuti - 360 - 300 > 60, 60, iTotMinuti - 360 - 300), 0)
            ElseIf sEntrataNotte = "20:00" Then
                TotMinStrFestNot += IIf(iTotMinuti > 360, 360, iTotMinuti)
                TotMinStrFestSer += IIf(iTotMinuti - 360 > 480 - 240, 480 - 240, IIf(iTotMinuti - 360 > 0, iTotMinuti - 360, 0))
                TotMinStrFeriale += IIf(iTotMinuti - 360 - 240 > 0, IIf(iTotMinuti - 360 - 240 > 120, 120, iTotMinuti - 360 - 240), 0)
            End If
        ElseIf dDataCorrente.DayOfWeek = DayOfWeek.Sunday OrElse Festa(dDataCorrente) Then
            ' For a 21:00 entry, any remainder past 120+420+180 goes to I_Festivo. For example,
            ' 800 minutes give 120, 420, 180 and 80.
            If sEntrataNotte = "21:00" Then
                TotMinStrFestNot += IIf(iTotMinuti > 120, 120, iTotMinuti)
                TotMinStrFestSer += IIf(iTotMinuti - 120 > 420, 420, IIf(iTotMinuti - 120 > 0, iTotMinuti - 120, 0))
                TotMinStrFeriale += IIf(iTotMinuti - 120 - 420 > 0, IIf(iTotMinuti - 120 - 420 > 180, 180, iTotMinuti - 120 - 420), 0)
                TotMinStrFest += IIf(iTotMinuti - 120 - 420 - 180 > 0, iTotMinuti - 120 - 420 - 180, 0)
            ElseIf sEntrataNotte = "20:00" Then
                ' With a 20:00 entry the slices are 120, 480 and 120, and anything past 720 goes
                ' to I_Festivo.
                TotMinStrFestNot += IIf(iTotMinuti > 120, 120, iTotMinuti)
                TotMinStrFestSer += IIf(iTotMinuti - 120 > 480, 480, IIf(iTotMinuti - 120 > 0, iTotMinuti - 120, 0))
                TotMinStrFeriale += IIf(iTotMinuti - 120 - 480 > 0, IIf(iTotMinuti - 120 - 480 > 120, 120, iTotMinuti - 120 - 480), 0)
                TotMinStrFest += IIf(iTotMinuti - 120 - 480 - 120 > 0, iTotMinuti - 120 - 480 - 120, 0)
            End If
        ElseIf dDataCorrente.DayOfWeek > 0 AndAlso dDataCorrente.DayOfWeek < 6 Then
            ' An ordinary weekday fills G_Festivo up to 480 and G_Feriale up to 240. Minutes
            ' beyond 720 reach no bucket.
            TotMinStrFestSer += IIf(iTotMinuti > 480, 480, iTotMinuti)
            TotMinStrFeriale += IIf(iTotMinuti - 480 > 0, IIf(iTotMinuti - 480 > 480 - 240, 480 - 240, iTotMinuti - 480), 0)
        End If
Fine:
        ' All four buckets are written back, including the ones the chosen branch left unchanged.
        aStraordinari(ModVarGlobaliApp.Straordinario.I_Festivo) = ConvertiMinutiToOre(TotMinStrFest, True)
        aStraordinari(ModVarGlobaliApp.Straordinario.G_Feriale) = ConvertiMinutiToOre(TotMinStrFeriale, True)
        aStraordinari(ModVarGlobaliApp.Straordinario.G_Festivo) = ConvertiMinutiToOre(TotMinStrFestSer, True)
        aStraordinari(ModVarGlobaliApp.Straordinario.G_FestivoNotturno) = ConvertiMinutiToOre(TotMinStrFestNot, True)

    End Sub

#End Region

End Module
