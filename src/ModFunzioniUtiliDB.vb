' Runs caller-supplied SQL on an OleDb connection and reports the outcome as a Boolean. Both
' functions show a message box on failure and then return True, so a query error is treated the
' same as a found duplicate or a used code.
Option Explicit On

Imports System.Data.OleDb

Friend Module ModFunzioniUtiliDB

#Region "Funzione EsisteDuplicato"

    Public Function EsisteDuplicato(ByVal dc As OleDbConnection, ByVal sSQL As String, ByVal sMessaggio As String) As Boolean

        ' Per eseguire il controllo verificare la presenza delle chiavi primarie.

        Dim da As OleDbDataAdapter
        Dim dt As DataTable

        Try

            da = New OleDbDataAdapter(sSQL, dc)
            dt = New DataTable()
            da.Fill(dt)

            ' Any returned row counts as a duplicate; the caller's sSQL decides which columns are
            ' matched.
            If dt.Rows.Count > 0 Then
                MessageBox.Show(sMessaggio, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message)
            Return True

        Finally

            da.Dispose()
            dt.Dispose()

        End Try

    End Function

#End Region

#Region "Funzione CodiceUtilizzato"

    Public Function CodiceUtilizzato(ByVal dc As OleDbConnection, ByVal sSQL As String) As Boolean

        Dim dcm As OleDbCommand
        Dim iOldState As Integer

        Try

            With dc
                ' The starting state is kept so that Finally closes the connection only if this
                ' method opened it.
                iOldState = CInt(dc.State)
                If iOldState = ConnectionState.Closed Then dc.Open()
            End With

            dcm = New OleDbCommand(sSQL, dc)
            ' A non-zero scalar means the code is in use, e.g. a COUNT of 2 gives True and 0 gives
            ' False.
            Return (dcm.ExecuteScalar <> 0)

        Catch ex As Exception

            MessageBox.Show(ex.Message)
            Return True

        Finally

            If iOldState = ConnectionState.Closed Then dc.Close()

        End Try

    End Function

#End Region

End Module
