Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Security.Principal
Imports System.Data
Imports System.IO

Public Class Users

        Public dc As OleDbConnection

    Public Function IsLogin(ByVal strName As String, ByVal strPassword As String) As Boolean
        '--- Uses the built-in .NET data access classes &
        '    simple DataSet methods to read and match 
        '    from the Users table.


        ' Create & fill dataset with the Users table data.
        Dim dsUsers As New DataSet

        Try
            Dim daUsers As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM Users", dc)
            daUsers.Fill(dsUsers)

            ' Find row indicated by the password.
            Dim drwFound As DataRow() = dsUsers.Tables(0).Select("name = '" + Replace(strName, "'", "''") + "' and password = '" + Replace(strPassword, "'", "''") + "'")
            If drwFound.Length > 0 Then   ' Loginname validate.
                IsLogin = True
            Else   ' Loginname rejected.
                IsLogin = False
            End If

        Catch FileEx As FileNotFoundException
            MessageBox.Show("Users.Xml non trovato", _
              "Attenzione", MessageBoxButtons.OK, _
              MessageBoxIcon.Error)
            End
        End Try


    End Function

    Public Function GetLogin(ByVal strName As String, ByVal strPassword As String) As GenericPrincipal
        '--- Uses the built-in .NET data access classes &
        '    simple DataSet methods to read and match 
        '    from the Users table.

        ' This function stores the user's ID, dispositive password and
        ' role level, and returns a principal with the user's name and role.

        Dim drwFound As DataRow()

        ' Create & fill dataset with the Users table data.
        Dim dsUsers As New DataSet
        Try
            Dim daUsers As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM Users", dc)
            daUsers.Fill(dsUsers)

            ' Find row indicated by the password.
            drwFound = dsUsers.Tables(0).Select("name = '" + Replace(strName, "'", "''") + "' and password = '" + Replace(strPassword, "'", "''") + "'")
        Catch FileEx As FileNotFoundException
            MessageBox.Show("Users.xml no trovato.", _
              "Attenzione", MessageBoxButtons.OK, _
              MessageBoxIcon.Error)
            End
        End Try

        iIDUsers = CType(drwFound(0).Item("ID"), Integer)
        sUsersPasswordDispositiva = IIf(drwFound(0).Item("PasswordDispositiva") Is DBNull.Value, "", drwFound(0).Item("PasswordDispositiva"))
        iUsersRoleLevel = CType(drwFound(0).Item("RoleLevel"), Integer)

        ' Create generic principal with info from the Users data.
        Dim id As New GenericIdentity(strName)

        Dim Roles() As [String] = {CStr(drwFound(0).Item("Role")), ""}
        Return New GenericPrincipal(id, Roles)

    End Function


    ''' --- Function that sets the new password of the current user
    Public Function SetPassword(ByVal sNewPassword As String) As Boolean
        '//Set new password
        Dim bAns As Boolean = False
        Try
            dc.Open()
            Try
                Dim cmdDB As New OleDbCommand("spChangePassword", Me.dc)
                With cmdDB
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add(New OleDbParameter("@Password", OleDbType.VarWChar, 0, "@Password"))
                    .Parameters.Add(New OleDbParameter("@ID", OleDbType.Integer, 0, "@ID"))
                    .Parameters(0).Value = sNewPassword
                    .Parameters(1).Value = iIDUsers
                    If .ExecuteNonQuery = 1 Then bAns = True
                End With
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                ' Close connection
                Me.dc.Close()
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bAns
    End Function

    Public Function IsAdministrator() As Boolean
        AppDomain.CurrentDomain.SetPrincipalPolicy(PrincipalPolicy.WindowsPrincipal)
        Dim objWinPrinc As WindowsPrincipal = CType(Threading.Thread.CurrentPrincipal(), WindowsPrincipal)
        If objWinPrinc.IsInRole(WindowsBuiltInRole.Administrator) Then
            Return True
        End If
        Return False
    End Function

End Class
