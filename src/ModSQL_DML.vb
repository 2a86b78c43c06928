' Runs a prepared OleDbCommand against one DataRow by filling parameters from columns of the same
' name and then executing; failures become return values instead of exceptions. DataRow_Load works
' the other way, copying a reader's current record into a new row.
Imports System.Data.OleDb

Friend Module ModSQL_DML

    Function spInsert(ByVal dcSQL As OleDbConnection, ByVal cmdSQL As OleDbCommand, ByVal bIDGenerato As Boolean, ByVal drow As DataRow) As Integer

        Dim spStep As Integer
        Dim paramName As String
        Dim dcComando As OleDbCommand

        Try

            For spStep = 0 To cmdSQL.Parameters.Count - 1

                paramName = cmdSQL.Parameters(spStep).ParameterName
                ' Each parameter name must be a column of drow, otherwise the lookup throws and -1
                ' is returned.
                cmdSQL.Parameters(spStep).Value = drow(paramName)

            Next

            cmdSQL.ExecuteNonQuery()

            If bIDGenerato = True Then

                ' @@IDENTITY returns the last identity value generated on this connection, so
                ' dcSQL must be the connection that cmdSQL ran on.
                dcComando = New OleDbCommand("SELECT @@IDENTITY", dcSQL)

                Return CInt(dcComando.ExecuteScalar)

            Else
                Return 0
            End If

        Catch ex As Exception
            Return -1
        End Try

    End Function


    Function spUpdate(ByVal cmdSQL As OleDbCommand, ByVal iID As Integer, ByVal drow As DataRow) As Boolean

        Dim spStep As Integer
        Dim paramName As String

        Try

            For spStep = 0 To cmdSQL.Parameters.Count - 1

                paramName = cmdSQL.Parameters(spStep).ParameterName
                If Left(paramName, 9) = "Original_" Then
                    ' Names starting with Original_ read the column after the 9-character prefix;
                    ' for example, Original_ID reads ID.
                    cmdSQL.Parameters(paramName).Value = drow(paramName.Substring(9, paramName.Length - 9))
                Else
                    cmdSQL.Parameters(paramName).Value = drow(paramName)
                End If

            Next

            cmdSQL.ExecuteNonQuery()

            Return True

        Catch ex As Exception
            Return False

        End Try

    End Function


    Function spDelete(ByVal cmdSQL As OleDbCommand, ByVal iID As Integer) As Boolean

        Try

            ' The key always goes into the first parameter, so the delete command's first
            ' placeholder must be the key.
            cmdSQL.Parameters(0).Value = iID
            cmdSQL.ExecuteNonQuery()

            Return True

        Catch ex As Exception
            Return False

        End Try

    End Function

    Function DataRow_Load(ByVal dr As OleDbDataReader, ByVal ds As DataSet) As DataRow

        Dim drow As DataRow
        Dim iCiclo As Integer

        drow = ds.Tables(0).NewRow

        'carica DataRow
        For iCiclo = 0 To dr.FieldCount - 1
            If drow.Table.Columns.IndexOf(dr.GetName(iCiclo)) >= 0 Then
                ' Reader fields that have no column of the same name are skipped. The new row is
                ' not added to the table.
                drow(dr.GetName(iCiclo)) = dr.Item(iCiclo)
            End If

        Next

        Return drow

    End Function

End Module
