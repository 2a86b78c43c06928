' Fills DataTables for lookup lists from SQL and searches them by code or by description prefix.
' LoadLTDB first adds the optional blank row (ID 0) and "->Altro..." row (ID -1) through
' AggiungiVoceLT, then appends the query results after them. The search functions work on the "ID"
' and "Descrizione" columns, using a sorted DataView or LIKE filters handed to FiltraDataTable.
Option Strict On
Option Explicit On

Imports System.Text
Imports System.Data.OleDb

Friend Module ModLoadLookUpTableDB
    'Inserire Modulo ModLookUpTable anche nei programmi con DB

#Region "Routine LoadLTDB"

    Public Sub LoadLTDB(ByRef dc As OleDbConnection, _
                        ByRef dt As DataTable, _
                        ByVal sSQL As String, _
                        ByRef bVoceVuota As Boolean, _
                        ByRef bVoceAltro As Boolean)

        Dim xDa As OleDbDataAdapter

        Try

            ' The extra rows are added before Fill, so dt must already have ID and Descrizione
            ' columns; they then precede the query rows.
            AggiungiVoceLT(dt, bVoceVuota, bVoceAltro)

            xDa = New OleDbDataAdapter(sSQL, dc)
            xDa.Fill(dt)

        Catch ex As Exception

            Throw ex

        End Try

    End Sub

#End Region

#Region "Routine AggiungiVoceLT"

    Public Sub AggiungiVoceLT(ByRef dt As DataTable, _
                              ByVal bVoceVuota As Boolean, _
                              ByVal bVoceAltro As Boolean)

        Dim rw As DataRow

        If bVoceVuota Then
            rw = dt.NewRow()
            rw.Item("ID") = 0
            rw.Item("Descrizione") = ""
            dt.Rows.Add(rw)
        End If

        If bVoceAltro Then
            rw = dt.NewRow()
            rw.Item("ID") = -1
            rw.Item("Descrizione") = "->Altro..."
            dt.Rows.Add(rw)
        End If

    End Sub

#End Region

#Region "Function FindDataTable"

    ' La funzione restituisce la descrizione in base al codice passato.
    ' Non effettua nessun controllo.

    Public Function FindDataTable(ByVal dtDataTable As DataTable, _
                                  ByVal sOrder As String, _
                                  ByVal xCodice As Object) As String

        Dim dv As DataView
        Dim i As Integer

        Try

            dv = New DataView(dtDataTable)
            ' Find searches the sort key, so sOrder must name the column that xCodice is matched
            ' against; -1 means not found and gives an empty string.
            dv.Sort = sOrder
            i = dv.Find(xCodice)

            If i <> -1 Then
                FindDataTable = CStr(dv.Item(i)("Descrizione"))
                dv.Dispose()
            Else
                FindDataTable = ""
            End If

        Catch ex As Exception

            Throw ex

        End Try

    End Function

#End Region

#Region "Function FindDataTableID"

    Public Function FindDataTableID(ByVal dtDataTable As DataTable, ByVal sDescrizione As String) As DataView

        Try

            ' Quotes are doubled for the filter literal and wildcard characters bracketed, e.g.
            ' "50%" becomes Descrizione LIKE '50[%]%', a prefix match on the literal text.
            FindDataTableID = FiltraDataTable(dtDataTable, "Descrizione LIKE '" & EscapeLikeLT(sDescrizione.Replace("'", "''")) & "%'", "")

        Catch ex As Exception

            Throw ex

        End Try

    End Function

    Private Function EscapeLikeLT(ByVal s As String) As String

        Dim sb As New StringBuilder()

        For Each c As Char In s
            Select Case c
                ' Wrapping [ ] * % in brackets makes each match itself in a LIKE pattern instead
                ' of acting as a wildcard.
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(c).Append("]")
                Case Else
                    sb.Append(c)
            End Select
        Next

        Return sb.ToString()

    End Function

    Public Function FindDataTableID(ByVal dtDataTable As DataTable, ByVal aDescrizione() As String) As DataView

        Dim i As Integer
        Dim sbFiltro As StringBuilder

        sbFiltro = New StringBuilder()

        Try

            ' One LIKE prefix clause per description, joined with OR. Only quotes are doubled
            ' here, so * % [ ] in the input keep their wildcard meaning; an empty array yields an
            ' empty filter string.
            For i = 0 To aDescrizione.Length - 1
                If i > 0 Then sbFiltro.Append(" OR ")
                sbFiltro.Append("Descrizione LIKE '")
                sbFiltro.Append(aDescrizione(i).Replace("'", "''"))
                sbFiltro.Append("%'")
            Next

            FindDataTableID = FiltraDataTable(dtDataTable, sbFiltro.ToString, "")

        Catch ex As Exception

            Throw ex

        End Try

    End Function

#End Region

End Module
