' Builds and searches lookup lists held as an Array of entries, where element 0 of an entry is the
' code and element 1 the description. The loaders put such an array, or a copy of an existing
' DataTable, into a table, optionally adding a blank row with code 0 and an "<Altro>" row with
' code -1. The search functions work on the array: by position, by exact code or description, or
' by case-insensitive description prefix.
Option Explicit On

Imports System.Collections
Imports System.Data.OleDb

Friend Module ModLoadLookUpTable

#Region "Subroutine LoadLookUpTable"

    ''' <summary>
    ''' dt is cleared and refilled in place, with columns addressed by position, so its first two
    ''' columns must accept the code and the description; the blank row, when asked for, comes
    ''' first.
    ''' </summary>
    Public Sub LoadLookUpTable(ByRef dt As DataTable, ByVal aLookUpTable As Array, ByVal bVoceVuota As Boolean)

        Dim rw As DataRow
        Dim i As Integer

        Try

            dt.Clear()

            If bVoceVuota Then
                rw = dt.NewRow()
                rw.Item(0) = 0
                rw.Item(1) = ""
                dt.Rows.Add(rw)
            End If

            For i = 0 To aLookUpTable.Length - 1

                rw = dt.NewRow()
                rw.Item(0) = aLookUpTable(i)(0)
                rw.Item(1) = aLookUpTable(i)(1)
                dt.Rows.Add(rw)

            Next

        Catch exThrow As Exception

            Throw exThrow

        End Try

    End Sub

#End Region

#Region "Subroutine CopyLookUpTable"

    Public Sub CopyLookUpTable(ByVal dtOrigine As DataTable, ByRef dt As DataTable, ByVal bVoceVuota As Boolean, ByVal bVoceAltro As Boolean)

        Dim rw As DataRow

        Try

            ' dt is replaced by a new copy of dtOrigine, so the caller's variable ends up on a
            ' different table and dtOrigine gets no extra rows.
            dt = dtOrigine.Copy()

            If bVoceVuota Then
                rw = dt.NewRow()
                rw.Item(0) = 0
                rw.Item(1) = ""
                dt.Rows.Add(rw)
            End If

            If bVoceAltro Then
                rw = dt.NewRow()
                rw.Item(0) = -1
                rw.Item(1) = "<Altro>"
                dt.Rows.Add(rw)
            End If

        Catch ex As Exception

            Throw ex

        End Try

    End Sub

#End Region

#Region "Function FindLookUpTable"

    ' La funzione restituisce la descrizione in base al codice passato.
    ' Non effettua nessun controllo.

    Public Function FindLookUpTable(ByVal aLookUpTable As Array, ByVal iCodice As Integer) As String

        Try

            ' Lookup is by position: code n is read from entry n-1, so the array must hold codes
            ' 1..N in order, e.g. code 3 gives the description of entry 2. Codes of 0 or below
            ' give an empty string; a code past the end raises an exception.
            If iCodice > 0 Then
                Return aLookUpTable(iCodice - 1)(1)
            Else
                Return ""
            End If

        Catch ex As Exception

            Throw ex

        End Try

    End Function

    Public Function FindLookUpTable2(ByVal aLookUpTable As Array, ByVal sCodice As String) As String

        Dim i As Integer
        Dim sDescrizione As String

        Try

            ' Stops at the first entry whose code equals sCodice; when none matches, sDescrizione
            ' is never assigned and the result is Nothing.
            For i = 0 To aLookUpTable.Length - 1
                If aLookUpTable(i)(0) = sCodice Then
                    sDescrizione = aLookUpTable(i)(1)
                    Exit For
                End If
            Next

            Return sDescrizione

        Catch ex As Exception

            Throw ex

        End Try

    End Function

#End Region

#Region "FindLookUpTableID & FindLookUpTableIDEsatta"

    Public Function FindLookUpTableIDEsatta(ByVal aLookUpTable As Array, ByVal sDescrizione As String) As String

        Dim i As Integer
        Dim sID As String

        Try

            For i = 0 To aLookUpTable.Length - 1
                ' Compares the whole description with the trimmed input and returns the first
                ' matching code, or Nothing when none matches.
                If aLookUpTable(i)(1) = sDescrizione.Trim Then
                    sID = aLookUpTable(i)(0)
                    Exit For
                End If
            Next

            Return sID

        Catch ex As Exception

            Throw ex

        End Try

    End Function

    Public Function FindLookUpTableID(ByVal aLookUpTable As Array, ByVal sDescrizione As String) As ArrayList

        Dim i As Integer
        Dim alID As ArrayList

        Try

            alID = New ArrayList()

            For i = 0 To aLookUpTable.Length - 1
                ' Case-insensitive prefix match; the length check keeps Substring in range. E.g.
                ' input " ro " matches "Roma". A blank input matches every entry.
                If DirectCast(aLookUpTable(i)(1), String).Length >= sDescrizione.Trim.Length Then
                    If (DirectCast(aLookUpTable(i)(1), String).Substring(0, sDescrizione.Trim.Length).ToLower = sDescrizione.Trim.ToLower) Then
                        alID.Add(aLookUpTable(i)(0))
                    End If
                End If
            Next

            Return alID

        Catch ex As Exception

            Throw ex

        End Try

    End Function

    Public Function FindLookUpTableID(ByVal aLookUpTable As Array, ByVal aDescrizione() As String) As ArrayList

        Dim i, j As Integer
        Dim alID As ArrayList

        Try

            alID = New ArrayList()

            ' Every description is tested against every entry, so results are grouped by
            ' description and an entry matching several prefixes has its code added once per
            ' match.
            For j = 0 To aDescrizione.Length - 1
                For i = 0 To aLookUpTable.Length - 1
                    If DirectCast(aLookUpTable(i)(1), String).Length >= aDescrizione(j).Trim.Length Then
                        If (DirectCast(aLookUpTable(i)(1), String).Substring(0, aDescrizione(j).Trim.Length).ToLower = aDescrizione(j).Trim.ToLower) Then
                            alID.Add(aLookUpTable(i)(0))
                        End If
                    End If
                Next
            Next

            Return alID

        Catch ex As Exception

            Throw ex

        End Try

    End Function

#End Region

End Module
