' Builds parameterized DELETE, INSERT and UPDATE commands for the D_Cartellino table on a given
' OLE DB connection, then runs them row by row over the first table of a DataSet. Each SQLExecute
' function takes its command from the matching Define function, copies values from each DataRow
' into the command's parameters, and executes once per row. The connection is opened only when it
' arrives closed, and Finally closes it again only in that case, so a caller that passes an open
' connection keeps it open. Errors are shown in a message box and reported through the return
' value rather than thrown.
Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Imports System.Data
Imports System.Windows.Forms

Module ModSQLDML
    '-------------------------------------------------------------------------------------
    'OBSOLETE
    '-------------------------------------------------------------------------------------
    'Table Name: D_Cartellino

    Public Function D_CartellinoDefineDelete(ByVal dc As OleDbConnection) As OleDbCommand

        Dim d As New OleDbCommand

        d.CommandText = _
            "DELETE FROM D_Cartellino " & _
            "WHERE (ID = ?)"

        d.Connection = dc
        ' OLE DB binds ? placeholders by position, not by name. The name "ID" is only how
        ' SQLExecuteDelete finds this parameter, and the source column "ID" tells a data adapter
        ' which row column fills it.
        d.Parameters.Add(New OleDb.OleDbParameter("ID", OleDbType.Integer, 0, "ID"))

        Return d
    End Function

    Public Function D_CartellinoDefineInsert(ByVal dc As OleDbConnection) As OleDbCommand

        ' The function name serves as the return variable. There is no Return statement, so the
        ' command built on this variable is what the caller receives.
        D_CartellinoDefineInsert = New OleDbCommand

        ' [Note] is bracketed so the provider reads it as a column name. The 41 columns listed
        ' here correspond one to one with the 41 parameters added below.
        D_CartellinoDefineInsert.CommandText = _
            "INSERT INTO D_Cartellino(Automatico, Data, Guardia_Alle, Guardia_Dalle, IDAssenza1, IDDipendente, IDMansione1, IDPermesso, IDSchemaLavoro, Ind_Altre, Ind_Altre1, Ind_Art44, Ind_SalAcc, [Note], Permesso_Alle, Permesso_Dalle, RecuperoMP_Alle, RecuperoMP_Dalle, Rep_Alle, Rep_Dalle, StrFen_G, StrFen_I, StrFen_R, StrFer_G, StrFer_I, StrFer_R, StrFoN_G, StrFoN_I, StrFoN_R, TotOreDaDareDSE, TotOreDaDareDSR, TotOreDaDarePDR, TotOreDovute, TotOreEffettuate, TotOrePausaPranzo, TotOrePermessoNDR, TotOreRecuperoMAT, TotOreRecuperoMP, TotOreRecuperoMP_CNG, TotOreServizio, Turno) " & _
            "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

        D_CartellinoDefineInsert.Connection = dc
        ' Parameters are added in exactly the order of the column list because the provider binds
        ' them by position. Adding, removing or reordering a column means changing the SQL text
        ' and this sequence together. ID is not in the list, so this command never sets it.
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("Automatico", OleDbType.Boolean, 2, "Automatico"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("Data", OleDbType.DBDate, 0, "Data"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("Guardia_Alle", OleDbType.VarWChar, 5, "Guardia_Alle"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("Guardia_Dalle", OleDbType.VarWChar, 5, "Guardia_Dalle"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("IDAssenza1", OleDbType.Integer, 0, "IDAssenza1"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("IDMansione1", OleDbType.Integer, 0, "IDMansione1"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("IDPermesso", OleDbType.Integer, 0, "IDPermesso"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("IDSchemaLavoro", OleDbType.Integer, 0, "IDSchemaLavoro"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("Ind_Altre", OleDbType.VarWChar, 6, "Ind_Altre"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("Ind_Altre1", OleDbType.VarWChar, 4, "Ind_Altre1"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("Ind_Art44", OleDbType.VarWChar, 10, "Ind_Art44"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("Ind_SalAcc", OleDbType.VarWChar, 9, "Ind_SalAcc"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("Note", OleDbType.VarWChar, 30, "Note"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("Permesso_Alle", OleDbType.VarWChar, 50, "Permesso_Alle"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("Permesso_Dalle", OleDbType.VarWChar, 5, "Permesso_Dalle"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("RecuperoMP_Alle", OleDbType.VarWChar, 5, "RecuperoMP_Alle"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("RecuperoMP_Dalle", OleDbType.VarWChar, 5, "RecuperoMP_Dalle"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("Rep_Alle", OleDbType.VarWChar, 5, "Rep_Alle"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("Rep_Dalle", OleDbType.VarWChar, 5, "Rep_Dalle"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("StrFen_G", OleDbType.VarWChar, 5, "StrFen_G"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("StrFen_I", OleDbType.VarWChar, 5, "StrFen_I"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("StrFen_R", OleDbType.VarWChar, 5, "StrFen_R"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("StrFer_G", OleDbType.VarWChar, 5, "StrFer_G"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("StrFer_I", OleDbType.VarWChar, 5, "StrFer_I"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("StrFer_R", OleDbType.VarWChar, 5, "StrFer_R"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("StrFoN_G", OleDbType.VarWChar, 5, "StrFoN_G"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("StrFoN_I", OleDbType.VarWChar, 5, "StrFoN_I"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("StrFoN_R", OleDbType.VarWChar, 5, "StrFoN_R"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("TotOreDaDareDSE", OleDbType.VarWChar, 5, "TotOreDaDareDSE"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("TotOreDaDareDSR", OleDbType.VarWChar, 5, "TotOreDaDareDSR"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("TotOreDaDarePDR", OleDbType.VarWChar, 5, "TotOreDaDarePDR"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("TotOreDovute", OleDbType.VarWChar, 5, "TotOreDovute"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("TotOreEffettuate", OleDbType.VarWChar, 5, "TotOreEffettuate"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("TotOrePausaPranzo", OleDbType.VarWChar, 5, "TotOrePausaPranzo"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("TotOrePermessoNDR", OleDbType.VarWChar, 5, "TotOrePermessoNDR"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("TotOreRecuperoMAT", OleDbType.VarWChar, 5, "TotOreRecuperoMAT"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("TotOreRecuperoMP", OleDbType.VarWChar, 5, "TotOreRecuperoMP"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("TotOreRecuperoMP_CNG", OleDbType.VarWChar, 5, "TotOreRecuperoMP_CNG"))
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("TotOreServizio", OleDbType.VarWChar, 5, "TotOreServizio"))
        ' Turno is sent as an unsigned one-byte integer, so its value must lie between 0 and 255.
        D_CartellinoDefineInsert.Parameters.Add(New OleDb.OleDbParameter("Turno", OleDbType.UnsignedTinyInt, 0, "Turno"))

    End Function

    Public Function D_CartellinoDefineUpdate(ByVal dc As OleDbConnection) As OleDbCommand

        Dim d As New OleDbCommand

        ' SET assigns the same columns, in the same order, as the insert, and the key comes last
        ' in WHERE. The parameters below must keep that order, with ID added after all the others.
        d.CommandText = _
            "UPDATE D_Cartellino " & _
            "SET Automatico = ?, Data = ?, " & _
            "Guardia_Alle = ?, Guardia_Dalle = ?, " & _
            "IDAssenza1 = ?, IDDipendente = ?, IDMansione1 = ?, " & _
            "IDPermesso = ?, IDSchemaLavoro = ?, " & _
            "Ind_Altre = ?, Ind_Altre1 = ?, Ind_Art44 = ?, " & _
            "Ind_SalAcc = ?, [Note] = ?, " & _
            "Permesso_Alle = ?, Permesso_Dalle = ?, " & _
            "RecuperoMP_Alle = ?, RecuperoMP_Dalle = ?, " & _
            "Rep_Alle = ?, Rep_Dalle = ?, " & _
            "StrFen_G = ?, StrFen_I = ?, " & _
            "StrFen_R = ?, StrFer_G = ?, " & _
            "StrFer_I = ?, StrFer_R = ?, " & _
            "StrFoN_G = ?, StrFoN_I = ?, " & _
            "StrFoN_R = ?, TotOreDaDareDSE = ?, " & _
            "TotOreDaDareDSR = ?, TotOreDaDarePDR = ?, " & _
            "TotOreDovute = ?, TotOreEffettuate = ?, " & _
            "TotOrePausaPranzo = ?, TotOrePermessoNDR = ?, " & _
            "TotOreRecuperoMAT = ?, TotOreRecuperoMP = ?, " & _
            "TotOreRecuperoMP_CNG = ?, TotOreServizio = ?, " & _
            "Turno = ? " & _
            "WHERE (ID = ?) "

        d.Connection = dc
        d.Parameters.Add(New OleDb.OleDbParameter("Automatico", OleDbType.Boolean, 2, "Automatico"))
        d.Parameters.Add(New OleDb.OleDbParameter("Data", OleDbType.DBDate, 0, "Data"))
        d.Parameters.Add(New OleDb.OleDbParameter("Guardia_Alle", OleDbType.VarWChar, 5, "Guardia_Alle"))
        d.Parameters.Add(New OleDb.OleDbParameter("Guardia_Dalle", OleDbType.VarWChar, 5, "Guardia_Dalle"))
        d.Parameters.Add(New OleDb.OleDbParameter("IDAssenza1", OleDbType.Integer, 0, "IDAssenza1"))
        d.Parameters.Add(New OleDb.OleDbParameter("IDDipendente", OleDbType.Integer, 0, "IDDipendente"))
        d.Parameters.Add(New OleDb.OleDbParameter("IDMansione1", OleDbType.Integer, 0, "IDMansione1"))
        d.Parameters.Add(New OleDb.OleDbParameter("IDPermesso", OleDbType.Integer, 0, "IDPermesso"))
        d.Parameters.Add(New OleDb.OleDbParameter("IDSchemaLavoro", OleDbType.Integer, 0, "IDSchemaLavoro"))
        d.Parameters.Add(New OleDb.OleDbParameter("Ind_Altre", OleDbType.VarWChar, 6, "Ind_Altre"))
        d.Parameters.Add(New OleDb.OleDbParameter("Ind_Altre1", OleDbType.VarWChar, 4, "Ind_Altre1"))
        d.Parameters.Add(New OleDb.OleDbParameter("Ind_Art44", OleDbType.VarWChar, 10, "Ind_Art44"))
        d.Parameters.Add(New OleDb.OleDbParameter("Ind_SalAcc", OleDbType.VarWChar, 9, "Ind_SalAcc"))
        d.Parameters.Add(New OleDb.OleDbParameter("Note", OleDbType.VarWChar, 30, "Note"))
        d.Parameters.Add(New OleDb.OleDbParameter("Permesso_Alle", OleDbType.VarWChar, 50, "Permesso_Alle"))
        d.Parameters.Add(New OleDb.OleDbParameter("Permesso_Dalle", OleDbType.VarWChar, 5, "Permesso_Dalle"))
        d.Parameters.Add(New OleDb.OleDbParameter("RecuperoMP_Alle", OleDbType.VarWChar, 5, "RecuperoMP_Alle"))
        d.Parameters.Add(New OleDb.OleDbParameter("RecuperoMP_Dalle", OleDbType.VarWChar, 5, "RecuperoMP_Dalle"))
        d.Parameters.Add(New OleDb.OleDbParameter("Rep_Alle", OleDbType.VarWChar, 5, "Rep_Alle"))
        d.Parameters.Add(New OleDb.OleDbParameter("Rep_Dalle", OleDbType.VarWChar, 5, "Rep_Dalle"))
        d.Parameters.Add(New OleDb.OleDbParameter("StrFen_G", OleDbType.VarWChar, 5, "StrFen_G"))
        d.Parameters.Add(New OleDb.OleDbParameter("StrFen_I", OleDbType.VarWChar, 5, "StrFen_I"))
        d.Parameters.Add(New OleDb.OleDbParameter("StrFen_R", OleDbType.VarWChar, 5, "StrFen_R"))
        d.Parameters.Add(New OleDb.OleDbParameter("StrFer_G", OleDbType.VarWChar, 5, "StrFer_G"))
        d.Parameters.Add(New OleDb.OleDbParameter("StrFer_I", OleDbType.VarWChar, 5, "StrFer_I"))
        d.Parameters.Add(New OleDb.OleDbParameter("StrFer_R", OleDbType.VarWChar, 5, "StrFer_R"))
        d.Parameters.Add(New OleDb.OleDbParameter("StrFoN_G", OleDbType.VarWChar, 5, "StrFoN_G"))
        d.Parameters.Add(New OleDb.OleDbParameter("StrFoN_I", OleDbType.VarWChar, 5, "StrFoN_I"))
        d.Parameters.Add(New OleDb.OleDbParameter("StrFoN_R", OleDbType.VarWChar, 5, "StrFoN_R"))
        d.Parameters.Add(New OleDb.OleDbParameter("TotOreDaDareDSE", OleDbType.VarWChar, 5, "TotOreDaDareDSE"))
        d.Parameters.Add(New OleDb.OleDbParameter("TotOreDaDareDSR", OleDbType.VarWChar, 5, "TotOreDaDareDSR"))
        d.Parameters.Add(New OleDb.OleDbParameter("TotOreDaDarePDR", OleDbType.VarWChar, 5, "TotOreDaDarePDR"))
        d.Parameters.Add(New OleDb.OleDbParameter("TotOreDovute", OleDbType.VarWChar, 5, "TotOreDovute"))
        d.Parameters.Add(New OleDb.OleDbParameter("TotOreEffettuate", OleDbType.VarWChar, 5, "TotOreEffettuate"))
        d.Parameters.Add(New OleDb.OleDbParameter("TotOrePausaPranzo", OleDbType.VarWChar, 5, "TotOrePausaPranzo"))
        d.Parameters.Add(New OleDb.OleDbParameter("TotOrePermessoNDR", OleDbType.VarWChar, 5, "TotOrePermessoNDR"))
        d.Parameters.Add(New OleDb.OleDbParameter("TotOreRecuperoMAT", OleDbType.VarWChar, 5, "TotOreRecuperoMAT"))
        d.Parameters.Add(New OleDb.OleDbParameter("TotOreRecuperoMP", OleDbType.VarWChar, 5, "TotOreRecuperoMP"))
        d.Parameters.Add(New OleDb.OleDbParameter("TotOreRecuperoMP_CNG", OleDbType.VarWChar, 5, "TotOreRecuperoMP_CNG"))
        d.Parameters.Add(New OleDb.OleDbParameter("TotOreServizio", OleDbType.VarWChar, 5, "TotOreServizio"))
        d.Parameters.Add(New OleDb.OleDbParameter("Turno", OleDbType.UnsignedTinyInt, 0, "Turno"))
        ' ID is added last because it binds to the WHERE placeholder. Moving it up would shift
        ' every value into the wrong column and match the wrong record.
        d.Parameters.Add(New OleDb.OleDbParameter("ID", OleDbType.Integer, 0, "ID"))

        Return d
    End Function

    '----------------------------------------------------------------------------------------
    'La funzione esegue un'eliminazione massiva sul database fisico secondo quanto riportato
    'in ds. Restituisce -1 in caso di riuscita, 0 in caso di fallimento.
    Public Function SQLExecuteDelete(ByVal dc As OleDbConnection, ByVal ds As DataSet) As Integer
        ' Holds the connection state on entry, so that Finally closes the connection only if this
        ' function opened it.
        Dim eConnStatus As ConnectionState
        Try

            eConnStatus = CType(dc.State, ConnectionState)
            If eConnStatus = ConnectionState.Closed Then dc.Open()

            'define deletecommand
            Dim d As OleDbCommand = D_CartellinoDefineDelete(dc)
            ' Only the first table of the DataSet is processed, and every row in it is taken as a
            ' record to delete whatever its RowState. Rows must not be in the Deleted state, since
            ' reading their current ID value throws.
            Dim t As DataTable = ds.Tables(0)
            Dim iSuccessRowCount As Integer = 0
            Dim findRowCount As Integer = 0
            Dim rowOrig As DataRow

            Do While findRowCount < t.Rows.Count
                rowOrig = t.Rows(findRowCount)
                d.Parameters("ID").Value = rowOrig("ID")
                ' ExecuteNonQuery returns the number of records removed, so this sum counts actual
                ' deletions, not attempts.
                iSuccessRowCount = iSuccessRowCount + d.ExecuteNonQuery
                findRowCount = findRowCount + 1
            Loop

            ' Success means the deletions add up to exactly the row count. With 3 rows whose IDs
            ' all exist, the sum is 3 and the result is True. If one ID is missing, or two rows
            ' share an ID, the sum is 2 and the result is False. The Boolean is converted to the
            ' Integer return type, so True becomes -1 and False becomes 0.
            Return (findRowCount = iSuccessRowCount)

        Catch ex As Exception
            ' Any exception, including one from Open, is shown to the user and turned into a 0
            ' result. No transaction is used, so records deleted before the failing row stay
            ' deleted.
            MessageBox.Show(ex.Message)
            Return False
        Finally
            ' Closes only a connection that was closed on entry; one passed in already open is
            ' left open.
            If eConnStatus = ConnectionState.Closed Then dc.Close()
        End Try
    End Function

    '----------------------------------------------------------------------------------------
    'La funzione esegue un'inserimento massivo sul database fisico secondo quanto riportato
    'in ds. Restituisce -1 in caso di riuscita, 0 in caso di fallimento.
    Public Function SQLExecuteInsert(ByVal dc As OleDbConnection, ByVal ds As DataSet) As Integer
        Dim eConnStatus As ConnectionState
        Try

            eConnStatus = CType(dc.State, ConnectionState)
            If eConnStatus = ConnectionState.Closed Then dc.Open()

            'define insertcommand
            Dim d As OleDbCommand = D_CartellinoDefineInsert(dc)
            ' As in the delete, only the first table is read, and every row in it is inserted
            ' whatever its RowState.
            Dim t As DataTable = ds.Tables(0)
            Dim col As Integer
            Dim row As Integer

            ' row starts at 0, the default value of an Integer.
            Do While row < t.Rows.Count
                For col = 0 To t.Columns.Count - 1
                    ' Values are copied by name, so the table's columns may come in any order,
                    ' while the binding order comes from the command. Every column of the table
                    ' needs a parameter of the same name, or the lookup throws and the function
                    ' fails. In particular, the table must not carry an ID column, since this
                    ' command has no ID parameter.
                    d.Parameters(t.Columns(col).ColumnName).Value = t.Rows(row)(t.Columns(col).ColumnName)
                Next
                d.ExecuteNonQuery()
                row = row + 1
            Loop

            ' Only an exception makes this function fail. The affected-row count of each insert is
            ' not checked, and rows inserted before a failure remain in the database.
            Return True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        Finally
            If eConnStatus = ConnectionState.Closed Then dc.Close()
        End Try
    End Function

    '----------------------------------------------------------------------------------------
    'La funzione esegue un'update massivo sul database fisico secondo quanto riportato
    'in ds. Restituisce -1 in caso di riuscita, 0 in caso di fallimento.
    Public Function SQLExecuteUpdate(ByVal dc As OleDbConnection, ByVal ds As DataSet) As Integer
        Dim eConnStatus As ConnectionState
        Try

            eConnStatus = CType(dc.State, ConnectionState)
            If eConnStatus = ConnectionState.Closed Then dc.Open()

            'define updatecommand
            Dim d As OleDbCommand = D_CartellinoDefineUpdate(dc)
            Dim t As DataTable = ds.Tables(0)
            Dim col As Integer
            Dim row As Integer = 0
            Dim iSuccessRowCount As Integer = 0

            Do While row < t.Rows.Count
                For col = 0 To t.Columns.Count - 1
                    ' This is the same name-based copy as the insert. Here the table's ID column
                    ' fills the WHERE parameter, so each row updates the record that has its own
                    ' ID, and the table must hold a column for every parameter it is meant to set.
                    d.Parameters(t.Columns(col).ColumnName).Value = t.Rows(row)(t.Columns(col).ColumnName)
                Next
                ' Adds the number of records each update touched. This is 0 when no record has
                ' that ID.
                iSuccessRowCount = iSuccessRowCount + d.ExecuteNonQuery
                row = row + 1
            Loop

            ' The result is True only when the affected records add up to the row count. For
            ' example, 4 rows where one ID no longer exists give a sum of 3, so the result is
            ' False and converts to 0.
            Return (row = iSuccessRowCount)

        Catch ex As Exception
            ' Shows the error and reports failure. Rows updated before the exception keep their
            ' new values.
            MessageBox.Show(ex.Message)
            Return False
        Finally
            If eConnStatus = ConnectionState.Closed Then dc.Close()
        End Try
    End Function


End Module
