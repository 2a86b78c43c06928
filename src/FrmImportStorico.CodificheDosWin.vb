' Each function turns one raw legacy code from an imported record into an integer ID for the
' current data, covering shift role (mansione), absence, permit and the two qualification fields.
' Every argument arrives as Object and may be DBNull, so each function checks for DBNull and for
' blank text before casting and trimming. DBNull, blank or unrecognized input ends in 0. Some
' codes map to fixed integers, while others are turned into a description key that a
' ModFunzioniUtili lookup resolves. The functions share no state, so they can be called in any
' order.
Imports Microsoft.Data.Odbc
Imports VB = Microsoft.VisualBasic

Partial Public Class FrmImportStorico
    Inherits System.Windows.Forms.Form

#Region " Funzioni private "
    ''' <summary>
    ''' Checks the three fields in priority order and uses only the first that is non-null and
    ''' non-blank. If xMansione has text, xCodice is ignored even when set. xCodice1 only chooses
    ''' the REP variant of a role, or stands alone when both other fields are empty. Any path with
    ''' no match leaves retValue at the Integer default of 0.
    ''' </summary>
    Private Function CodificaDosToWin_Mansione(ByVal xMansione As Object, ByVal xCodice As Object, ByVal xCodice1 As Object) As Integer
        'richiamata da ImportaDaAccessStorico per un solo campo della gestione
        Dim retValue As Integer

        ' Exact role codes are tried first through Select Case on the trimmed text. Only when none
        ' of them matches does the Case Else pattern parsing below run.
        If xMansione IsNot DBNull.Value AndAlso CType(xMansione, String).Trim <> "" Then
            Select Case CType(xMansione, String).Trim
                    ' 090632
                Case "TG", "G"
                    ' The same REP test appears in every role branch. When xCodice1 is exactly
                    ' "REP" after trimming, the branch returns the Rep variant named in its
                    ' comment (6 instead of 2 here, 8 instead of 5, 7 instead of 3).
                    If xCodice1 IsNot DBNull.Value AndAlso CType(xCodice1, String).Trim = "REP" Then
                        retValue = 6 'SabatoRep
                    Else
                        retValue = 2 'Sabato
                    End If

                Case "SGSN", "TG+N"
                    If xCodice1 IsNot DBNull.Value AndAlso CType(xCodice1, String).Trim = "REP" Then
                        retValue = 8 'SabatoRepNotturno
                    Else
                        retValue = 5 'SabatoNotturno
                    End If

                Case "NGSN", "N"
                    If xCodice1 IsNot DBNull.Value AndAlso CType(xCodice1, String).Trim = "REP" Then
                        retValue = 7 'FestivoRepNotturno
                    Else
                        retValue = 3 'FestivoNotturno
                    End If

                    ' 081609
                Case Else
                    ' ESEMPIO -> MANSIONE = 2TGSN
                    If CType(xMansione, String).Trim.Length = 5 Then
                        ' Handles five-character codes that start with "TG" and end with "N". For
                        ' example "TGxxN" gives 5, or 8 when xCodice1 is "REP".
                        If CType(xMansione, String).Substring(0, 2) = "TG" AndAlso VB.Right(xMansione, 1) = "N" Then
                            If xCodice1 IsNot DBNull.Value AndAlso CType(xCodice1, String).Trim = "REP" Then
                                retValue = 8
                            Else
                                retValue = 5
                            End If
                        ElseIf IsNumeric(VB.Left(xMansione, 1)) AndAlso CType(xMansione, String).Substring(1, 2) = "TG" AndAlso VB.Right(xMansione, 1) = "N" Then
                            ' Reached for patterns like the example above, where a digit is
                            ' followed by "TG" and the code ends in "N". "2TGSN" passes the
                            ' IsNumeric, Substring(1, 2) = "TG" and trailing "N" tests, so it
                            ' gives 5, or 8 with REP.
                            If xCodice1 IsNot DBNull.Value AndAlso CType(xCodice1, String).Trim = "REP" Then
                                retValue = 8
                            Else
                                retValue = 5
                            End If
                        Else
                            retValue = 0
                        End If
                    ElseIf CType(xMansione, String).Trim.Length >= 2 AndAlso CType(xMansione, String).Trim.Length <= 4 Then
                        ' The order of the ElseIf tests matters for two- to four-character codes
                        ' that start with a digit. "2GN" matches this first test (G in second
                        ' place, N last) and gives 5 or 8. "3N" fails it but ends in N, so the
                        ' next test gives 3 or 7. "2G" ends in G and gives 2 or 6. Swapping the
                        ' first two tests would send "2GN" to 3 or 7.
                        If IsNumeric(VB.Left(xMansione, 1)) AndAlso CType(xMansione, String).Substring(1, 1) = "G" AndAlso VB.Right(xMansione, 1) = "N" Then
                            If xCodice1 IsNot DBNull.Value AndAlso CType(xCodice1, String).Trim = "REP" Then
                                retValue = 8 'SabatoRepNotturno
                            Else
                                retValue = 5 'SabatoNotturno
                            End If
                        ElseIf IsNumeric(VB.Left(xMansione, 1)) AndAlso VB.Right(xMansione, 1) = "N" Then
                            If xCodice1 IsNot DBNull.Value AndAlso CType(xCodice1, String).Trim = "REP" Then
                                retValue = 7 'FestivoRepNotturno
                            Else
                                retValue = 3 'FestivoNotturno
                            End If
                        ElseIf IsNumeric(VB.Left(xMansione, 1)) AndAlso VB.Right(xMansione, 1) = "G" Then
                            If xCodice1 IsNot DBNull.Value AndAlso CType(xCodice1, String).Trim = "REP" Then
                                retValue = 6 'SabatoRep
                            Else
                                retValue = 2 'Sabato
                            End If
                        Else
                            retValue = 0
                        End If
                    Else
                        ' Codes of length 1 or longer than 5 that match no exact case fall through
                        ' to 0.
                        retValue = 0
                    End If
            End Select

        ElseIf xCodice IsNot DBNull.Value AndAlso CType(xCodice, String).Trim <> "" Then

            ' Only "CT" and "RP" are recognized here, and any other value leaves 0. REP changes
            ' the "CT" result (1 or 4) but has no effect on "RP", which always gives 9.
            Select Case CType(xCodice, String).Trim
                Case "CT"
                    ' 090632
                    If xCodice1 IsNot DBNull.Value AndAlso CType(xCodice1, String).Trim = "REP" Then
                        retValue = 4 'LavoroNotturnoRep
                    Else
                        retValue = 1 'LavoroNotturno
                    End If

                Case "RP"
                    retValue = 9 'Riposo
            End Select

        ElseIf xCodice1 IsNot DBNull.Value AndAlso CType(xCodice1, String).Trim <> "" Then

            ' 090632
            If CType(xCodice1, String).Trim = "REP" Then
                ' When both role fields are empty, a bare "REP" still counts and gives the same
                ' value as "CT" with REP.
                retValue = 4 'LavoroNotturnoRep
            Else
                retValue = 0
            End If
        Else
            retValue = 0
        End If

        Return retValue
    End Function

    ''' <summary>
    ''' dData is used only for the yearly "CO" codes, to choose between the current-year key "CO"
    ''' and the previous-year key "COAP". Every other code maps to a description key regardless of
    ''' date.
    ''' </summary>
    Private Function CodificaDosToWin_Assenza(ByVal dData As Date, ByVal xCodice As Object) As Integer
        ' richiamata da ImportaDaAccessStorico per un solo campo della gestione
        Dim retValue As Integer

        ' The trimmed code is matched exactly first. Several legacy spellings share one key: "ASL"
        ' and "ML" both give "AML", "RE01" to "RE12" all give "REMP", and "*" becomes "@".
        If xCodice IsNot DBNull.Value AndAlso CType(xCodice, String).Trim <> "" Then

            Select Case CType(xCodice, String).Trim
                Case "*"
                    ' The integer comes from DetDescToID_Assenza, so the returned ID depends on
                    ' that lookup's data and not on a fixed number in this function.
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("@")

                Case "A.R."
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("A.R.")
                Case "AI"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("AI")

                Case "ASL", "ML"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("AML")

                Case "AVL"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("AVL")

                Case "C.AGG"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("C.AGG")

                Case "C.DON"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("C.DON")

                Case "R"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("R")
                Case "F"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("F")

                Case "COOR"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("COOR")

                Case "REME"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("REME")

                Case "RE01", "RE02", "RE03", "RE04", "RE05", "RE06", "RE07", "RE08", "RE09", "RE10", "RE11", "RE12"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("REMP")

                Case "REFE"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("REFE")

                Case "M", "CSM", "M.", "CSM."
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("M")

                Case "M11", "M11."
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("M11")

                Case "MISS"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("MISS")

                Case "MI"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("MI")

                Case "CSMB", "P.MB"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("PMB03")

                Case "MB4"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("PMB48")

                Case "PR"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("PBREV")

                Case "MATR"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("MATR")

                    ' 091024
                Case "INF", "INF."
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("INF")

                ' Every listed variant, with or without a trailing dot, collapses into the single
                ' "CP" key.
                Case "C.P.", "C.P..", "1204", "1204.", "L1204", "L53", "L53.", "L903", "L903."
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("CP")

                Case "L388"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("L388")

                Case "CMAT"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("CMAT")

                Case "CORX"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("CORX")

                Case "COA"
                    retValue = ModFunzioniUtili.DetDescToID_Assenza("COA")

                Case Else
                    ' COxx qualsiasi numero nell'anno in corso , COxx + qualsiasi numero nell'anno precedente
                    ' 090502 
                    If VB.Left((CType(xCodice, String).Trim), 2) = "CO" AndAlso CType(xCodice, String).Length = 5 AndAlso CType(xCodice, String).Substring(2, 2) = "00" Then
                        ' The last two digits of the year come from the year's text, so 2000 gives
                        ' "00" and 2009 gives "09". A "CO00" suffix counts as current-year leave
                        ' only when the record's year ends in 00, and otherwise it is resolved as
                        ' "COAP".
                        If CType(dData.Year, String).Substring(2, 2) = "00" Then
                            retValue = ModFunzioniUtili.DetDescToID_Assenza("CO")
                        Else
                            retValue = ModFunzioniUtili.DetDescToID_Assenza("COAP")
                        End If

                    ElseIf VB.Left((CType(xCodice, String).Trim), 2) = "CO" AndAlso CType(xCodice, String).Length = 5 AndAlso IsNumeric(CType(xCodice, String).Substring(2, 2)) Then
                        ' This compares the two year digits in the code with the record's year.
                        ' For "CO09x" dated 2009, CDbl("09") = 9 equals CInt("09") = 9, so the key
                        ' is "CO". "CO08x" in 2009 gives 8 ≠ 9, so the key is "COAP".
                        If CDbl(CType(dData.Year, String).Substring(2, 2)) = CInt(CType(xCodice, String).Substring(2, 2)) Then
                            retValue = ModFunzioniUtili.DetDescToID_Assenza("CO")
                        Else
                            retValue = ModFunzioniUtili.DetDescToID_Assenza("COAP")
                        End If

                        ' CO00 qualsisi numero nell'anno in corso , CO00 + qualsiasi numero nell'anno precedente
                    ElseIf VB.Left((CType(xCodice, String).Trim), 2) = "CO" AndAlso CType(xCodice, String).Length = 4 AndAlso CType(xCodice, String).Substring(2, 2) = "00" Then
                        ' This is the four-character form with the same rule as the five-character
                        ' branches. "CO09" in 2009 gives "CO", while "CO00" in 2009 gives "COAP".
                        If CType(dData.Year, String).Substring(2, 2) = "00" Then
                            retValue = ModFunzioniUtili.DetDescToID_Assenza("CO")
                        Else
                            retValue = ModFunzioniUtili.DetDescToID_Assenza("COAP")
                        End If

                    ElseIf VB.Left((CType(xCodice, String).Trim), 2) = "CO" AndAlso CType(xCodice, String).Length = 4 AndAlso IsNumeric(CType(xCodice, String).Substring(2, 2)) Then
                        If CDbl(CType(dData.Year, String).Substring(2, 2)) = CInt(CType(xCodice, String).Substring(2, 2)) Then
                            retValue = ModFunzioniUtili.DetDescToID_Assenza("CO")
                        Else
                            retValue = ModFunzioniUtili.DetDescToID_Assenza("COAP")
                        End If

                    ElseIf VB.Left((CType(xCodice, String).Trim), 2) = "CO" AndAlso CType(xCodice, String).Length = 3 AndAlso CType(xCodice, String).Substring(2, 1) = "." Then
                        ' A bare "CO." or "CO" carries no year, so it is treated like "CO00". It
                        ' is current-year only when the record's year ends in 00.
                        If CType(dData.Year, String).Substring(2, 2) = "00" Then
                            retValue = ModFunzioniUtili.DetDescToID_Assenza("CO")
                        Else
                            retValue = ModFunzioniUtili.DetDescToID_Assenza("COAP")
                        End If

                    ElseIf VB.Left((CType(xCodice, String).Trim), 2) = "CO" AndAlso CType(xCodice, String).Length = 2 Then
                        If CType(dData.Year, String).Substring(2, 2) = "00" Then
                            retValue = ModFunzioniUtili.DetDescToID_Assenza("CO")
                        Else
                            retValue = ModFunzioniUtili.DetDescToID_Assenza("COAP")
                        End If

                        ' FSxx Sabato Lavorato da recuperare nell'anno
                    ElseIf VB.Left((CType(xCodice, String).Trim), 2) = "FS" AndAlso CType(xCodice, String).Length = 5 AndAlso CType(xCodice, String).Substring(2, 2) = "00" Then
                        ' The "FS" forms mirror the "CO" length patterns but ignore the date.
                        ' Every accepted shape, from "FS" up to five characters with two digits,
                        ' maps to the single "FS" key.
                        retValue = ModFunzioniUtili.DetDescToID_Assenza("FS")

                    ElseIf VB.Left((CType(xCodice, String).Trim), 2) = "FS" AndAlso CType(xCodice, String).Length = 5 AndAlso IsNumeric(CType(xCodice, String).Substring(2, 2)) Then
                        retValue = ModFunzioniUtili.DetDescToID_Assenza("FS")

                        ' FS00
                    ElseIf VB.Left((CType(xCodice, String).Trim), 2) = "FS" AndAlso CType(xCodice, String).Length = 4 AndAlso CType(xCodice, String).Substring(2, 2) = "00" Then
                        retValue = ModFunzioniUtili.DetDescToID_Assenza("FS")

                    ElseIf VB.Left((CType(xCodice, String).Trim), 2) = "FS" AndAlso CType(xCodice, String).Length = 4 AndAlso IsNumeric(CType(xCodice, String).Substring(2, 2)) Then
                        retValue = ModFunzioniUtili.DetDescToID_Assenza("FS")

                        ' FS.
                    ElseIf VB.Left((CType(xCodice, String).Trim), 2) = "FS" AndAlso CType(xCodice, String).Length = 3 AndAlso CType(xCodice, String).Substring(2, 1) = "." Then
                        retValue = ModFunzioniUtili.DetDescToID_Assenza("FS")

                    ElseIf VB.Left((CType(xCodice, String).Trim), 2) = "FS" AndAlso CType(xCodice, String).Length = 2 Then
                        retValue = ModFunzioniUtili.DetDescToID_Assenza("FS")
                    Else
                        ' Codes that start with "CO" or "FS" but fit none of the listed lengths or
                        ' shapes, for example "COxyz" with non-numeric digits, end here with 0.
                        retValue = 0
                    End If
            End Select
        Else
            retValue = 0
        End If

        Return retValue
    End Function

    ''' <summary>
    ''' xCodice1 is read only when xCodice is null or blank. If xCodice holds an unrecognized code,
    ''' the result stays 0 even when xCodice1 holds "PR", "H150" or "CSIN".
    ''' </summary>
    Private Function CodificaDosToWin_Permesso(ByVal xCodice As Object, ByVal xCodice1 As Object) As Integer
        ' richiamata da ImportaDaAccessStorico 
        Dim retValue As Integer 'codice permesso

        ' There are three recognized codes, each resolved by key through DetDescToID_Permesso.
        ' "PR" uses the key "PBREV" and "CSIN" uses "PSIN".
        If xCodice IsNot DBNull.Value AndAlso CType(xCodice, String).Trim <> "" Then

            Select Case CType(xCodice, String).Trim
                Case "PR"
                    retValue = ModFunzioniUtili.DetDescToID_Permesso("PBREV")

                Case "H150"
                    retValue = ModFunzioniUtili.DetDescToID_Permesso("H150")

                Case "CSIN"
                    retValue = ModFunzioniUtili.DetDescToID_Permesso("PSIN")
            End Select

        ElseIf xCodice1 IsNot DBNull.Value AndAlso CType(xCodice1, String).Trim <> "" Then

            ' The same three codes are accepted from the second field. Any other value leaves the
            ' Integer default of 0.
            Select Case CType(xCodice1, String).Trim
                Case "PR"
                    retValue = ModFunzioniUtili.DetDescToID_Permesso("PBREV")

                Case "H150"
                    retValue = ModFunzioniUtili.DetDescToID_Permesso("H150")

                Case "CSIN"
                    retValue = ModFunzioniUtili.DetDescToID_Permesso("PSIN")
            End Select
        Else
            retValue = 0
        End If

        Return retValue
    End Function

    ''' <summary>
    ''' Exact spellings are matched first, and prefix rules act as a fallback. So "RICERCATORE" hits
    ''' its own case, while another "RIC"-prefixed code such as "RIC.CONF" still reaches the "RI"
    ''' key through the Case Else test.
    ''' </summary>
    Private Function CodificaDosToWin_QualificaUNI(ByVal xCodice As Object) As Integer
        ' richiamata da ImportaDaAccessStorico 
        Dim retValue As Integer

        If xCodice IsNot DBNull.Value AndAlso CType(xCodice, String).Trim <> "" Then

            Select Case CType(xCodice, String).Trim
                Case "PROF.ORD.", "P.O."
                    retValue = ModFunzioniUtili.DetDescToID_QualificaUNI("PO")
                Case "PROF.ASS.", "P.A."
                    retValue = ModFunzioniUtili.DetDescToID_QualificaUNI("PA")
                Case "RICERCATORE"
                    retValue = ModFunzioniUtili.DetDescToID_QualificaUNI("RI")
                Case "ASS.ORD."
                    retValue = ModFunzioniUtili.DetDescToID_QualificaUNI("AO")
                Case "FUNZ.TECN."
                    retValue = ModFunzioniUtili.DetDescToID_QualificaUNI("FT")
                Case Else
                    ' A code beginning "RIC" gives "RI" and one beginning "EP" gives "EP".
                    ' Anything else, such as "DOC", gives 0.
                    If VB.Left((CType(xCodice, String).Trim), 3) = "RIC" Then
                        retValue = ModFunzioniUtili.DetDescToID_QualificaUNI("RI")
                    ElseIf VB.Left((CType(xCodice, String).Trim), 2) = "EP" Then
                        retValue = ModFunzioniUtili.DetDescToID_QualificaUNI("EP")
                    Else
                        retValue = 0
                    End If
            End Select
        Else
            retValue = 0
        End If

        Return retValue
    End Function

    ''' <summary>
    ''' This recognizes exactly the same set of codes as CodificaDosToWin_QualificaUNI but returns
    ''' fixed integers instead of looked-up IDs. "PROF.ORD." and "P.O." give 4, every other
    ''' recognized code gives 5, and unrecognized or empty input gives 0.
    ''' </summary>
    Private Function CodificaDosToWin_QualificaREG(ByVal xCodice As Object) As Integer
        ' richiamata da ImportaDaAccessStorico 
        Dim retValue As Integer

        If xCodice IsNot DBNull.Value AndAlso CType(xCodice, String).Trim <> "" Then

            Select Case CType(xCodice, String).Trim
                Case "PROF.ORD.", "P.O."
                    retValue = 4
                ' "RIC"- and "EP"-prefixed codes below also give 5. A new qualification added to
                ' CodificaDosToWin_QualificaUNI therefore needs a matching case here, or it will
                ' return 0.
                Case "PROF.ASS.", "P.A.", "RICERCATORE", "ASS.ORD.", "FUNZ.TECN."
                    retValue = 5
                Case Else
                    If VB.Left((CType(xCodice, String).Trim), 3) = "RIC" Then
                        retValue = 5
                    ElseIf VB.Left((CType(xCodice, String).Trim), 2) = "EP" Then
                        retValue = 5
                    Else
                        retValue = 0
                    End If
            End Select
        Else
            retValue = 0
        End If

        Return retValue
    End Function

#End Region


End Class
