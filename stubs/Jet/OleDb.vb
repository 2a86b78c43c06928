' Stand-in for System.Data.OleDb with the Jet 4.0 provider: the OleDb classes the program uses, handing the work to SQLite (Mono.Data.Sqlite).
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>The types the program's parameters declare (Empty: none declared).</summary>
    Public Enum OleDbType
        ''' <summary>
        ''' Holds only the members the program declares; the real OleDbType enum has many more, and
        ''' these members keep the same numeric values as in it.
        ''' </summary>
        Empty = 0 : SmallInt = 2 : [Integer] = 3 : [Date] = 7 : [Boolean] = 11 : UnsignedTinyInt = 17 : DBDate = 133 : VarWChar = 202
    End Enum

    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
    End Class

    ''' <summary>An error the database engine reports (missing file, bad SQL, missing parameter value).</summary>
    Public Class OleDbException
        Inherits DbException
        Public Sub New(ByVal message As String, Optional ByVal inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

#Region "OleDbConnection"

    ''' <summary>A Jet connection string; its Data Source .mdb is one SQLite file.</summary>
    Public Class OleDbConnection
        Inherits DbConnection

        Private Shared ReadOnly dFileAperti As New Dictionary(Of String, Integer)
        Private sConnectionString As String = ""
        Private cn As SqliteConnection
        Private sFileAperto As String
        Private oTransazione As OleDbTransaction
        Private hColonneTesto As HashSet(Of String)
        Private ReadOnly aLettori As New List(Of OleDbDataReader)

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return sConnectionString
            End Get
            Set(ByVal value As String)
                If State <> ConnectionState.Closed Then Throw New InvalidOperationException("Impossibile modificare ConnectionString con la connessione aperta.")
                sConnectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return JRO.JetEngine.FileDaConnectionString(sConnectionString)
            End Get
        End Property


        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' This is a fixed text returned in any state. The real OleDbConnection reports the
                ' provider's own version and throws InvalidOperationException while the connection
                ' is closed.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(cn Is Nothing, ConnectionState.Closed, cn.State)
            End Get
        End Property

        Public Overrides Sub Open()
            If State <> ConnectionState.Closed Then Throw New InvalidOperationException("La connessione non è stata chiusa. Lo stato corrente della connessione è aperto.")
            Dim sFile As String = DataSource
            If sFile = "" Then Throw New InvalidOperationException("La stringa di connessione non indica il database (Data Source).")
            sFile = IO.Path.GetFullPath(sFile)
            ' Jet fails on a missing file, where SQLite would create it.
            If Not IO.File.Exists(sFile) Then Throw New OleDbException("Impossibile trovare il file '" & sFile & "'.")
            JetSql.RegistraFunzioni()
            ' WAL: readers and writers on other connections to the same file do not block each other, as in Jet.
            Dim cnNuova As New SqliteConnection("Data Source=" & sFile & ";FailIfMissing=True;Journal Mode=Wal")
            Try
                cnNuova.Open()
            Catch ex As SqliteException
                cnNuova.Dispose()
                Throw New OleDbException(ex.Message, ex)
            End Try
            cn = cnNuova
            sFileAperto = sFile
            SyncLock dFileAperti
                dFileAperti(sFile) = If(dFileAperti.ContainsKey(sFile), dFileAperti(sFile), 0) + 1
            End SyncLock
            OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
        End Sub

        Public Overrides Sub Close()
            If cn Is Nothing Then Return
            If oTransazione IsNot Nothing Then oTransazione.Rollback()
            ' Closing the connection ends its readers, as in Jet: an unfinished SQLite statement would keep the file open (and locked) until finalized.
            For Each r In aLettori.ToArray : r.Close() : Next
            cn.Dispose()
            cn = Nothing
            SyncLock dFileAperti
                dFileAperti(sFileAperto) -= 1
                If dFileAperti(sFileAperto) = 0 Then dFileAperti.Remove(sFileAperto)
            End SyncLock
            hColonneTesto = Nothing
            OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            If oTransazione IsNot Nothing Then Throw New InvalidOperationException("Le transazioni parallele non sono supportate.")
            oTransazione = New OleDbTransaction(Me, Interna.BeginTransaction())
            Return oTransazione
        End Function

        ''' <summary>
        ''' The isolation level is ignored, so the transaction gets whatever
        ''' Interna.BeginTransaction() gives. The real OleDbConnection passes the requested level on
        ''' to the provider.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return BeginTransaction()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        ''' <summary>Tables of the file, as Jet lists them; of the restrictions (catalog, schema, name, type) the program gives the type.</summary>
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            ' Only the Tables schema is served, and only with TABLE_NAME and TABLE_TYPE. The real
            ' method serves the other OleDbSchemaGuid rowsets, and its Tables rowset also carries
            ' TABLE_CATALOG, TABLE_SCHEMA, TABLE_GUID, DESCRIPTION and date columns.
            If schema <> OleDbSchemaGuid.Tables Then Throw New ArgumentException("Schema non supportato: " & schema.ToString)
            Dim dt As New DataTable("Tables")
            dt.Columns.Add("TABLE_NAME", GetType(String)) : dt.Columns.Add("TABLE_TYPE", GetType(String))
            Dim sTipo As Object = If(restrictions IsNot Nothing AndAlso restrictions.Length > 3, restrictions(3), Nothing)
            Using cmd As New SqliteCommand("SELECT name, type FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%' ORDER BY name", Interna)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        ' The saved-query table plays the part of Jet's system tables.
                        Dim sTipoRiga As String = If(r.GetString(1) = "view", "VIEW", If(r.GetString(0).Equals("SavedQueries", StringComparison.OrdinalIgnoreCase), "SYSTEM TABLE", "TABLE"))
                        If sTipo Is Nothing OrElse String.Equals(CStr(sTipo), sTipoRiga, StringComparison.OrdinalIgnoreCase) Then dt.Rows.Add(r.GetString(0), sTipoRiga)
                    End While
                End Using
            End Using
            Return dt
        End Function

        ''' <summary>True while some connection of the program has the file open (Jet then refuses to compact it).</summary>
        Friend Shared Function FileInUso(ByVal sFile As String) As Boolean
            SyncLock dFileAperti
                Return dFileAperti.ContainsKey(IO.Path.GetFullPath(sFile))
            End SyncLock
        End Function

        Friend ReadOnly Property Interna As SqliteConnection
            Get
                If cn Is Nothing Then Throw New InvalidOperationException("La connessione è chiusa: è necessaria una connessione aperta e disponibile.")
                Return cn
            End Get
        End Property

        Friend ReadOnly Property TransazioneInterna As SqliteTransaction
            Get
                Return If(oTransazione Is Nothing, Nothing, oTransazione.Interna)
            End Get
        End Property

        Friend Sub LettoreAperto(ByVal r As OleDbDataReader, ByVal bAperto As Boolean)
            If bAperto Then aLettori.Add(r) Else aLettori.Remove(r)
        End Sub

        Friend Sub FineTransazione()
            oTransazione = Nothing
        End Sub

        ''' <summary>Name and declared type of each column of a table.</summary>
        Friend Function ColonneTabella(ByVal sTabella As String) As List(Of String())
            Dim aCol As New List(Of String())
            Using cmd As New SqliteCommand("PRAGMA table_info([" & sTabella.Replace("]", "") & "])", Interna)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        aCol.Add({CStr(r("name")), CStr(r("type"))})
                    End While
                End Using
            End Using
            Return aCol
        End Function

        ''' <summary>Column names declared as text in some table of the file and as no other type elsewhere.</summary>
        Friend Function ColonneTesto() As HashSet(Of String)
            If hColonneTesto IsNot Nothing Then Return hColonneTesto
            Dim hTesto As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase), hAltro As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Dim aTabelle As New List(Of String)
            Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type = 'table'", Interna)
                Using r = cmd.ExecuteReader()
                    While r.Read() : aTabelle.Add(r.GetString(0)) : End While
                End Using
            End Using
            For Each sTab In aTabelle
                For Each c In ColonneTabella(sTab)
                    If JetSql.TipoDichiarato(c(1)) Is GetType(String) Then hTesto.Add(c(0)) Else hAltro.Add(c(0))
                Next
            Next
            hTesto.ExceptWith(hAltro)
            hColonneTesto = hTesto
            Return hTesto
        End Function

        ''' <summary>The Jet SQL of a saved query, kept in the SavedQueries table (Name, SQL).</summary>
        Friend Function QuerySalvata(ByVal sNome As String) As String
            Using cmd As New SqliteCommand("SELECT SQL FROM SavedQueries WHERE Name = @n COLLATE NOCASE", Interna)
                cmd.Parameters.Add(New SqliteParameter("@n", sNome.Trim.Trim("["c, "]"c)))
                Dim o As Object
                Try
                    o = cmd.ExecuteScalar()
                Catch ex As SqliteException
                    o = Nothing
                End Try
                If o Is Nothing OrElse TypeOf o Is DBNull Then Throw New OleDbException("Impossibile trovare la tabella o la query di input '" & sNome & "'.")
                Return CStr(o)
            End Using
        End Function
    End Class

#End Region

#Region "OleDbTransaction"

    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction

        Private oConnessione As OleDbConnection
        Private ReadOnly tr As SqliteTransaction

        Friend Sub New(ByVal connessione As OleDbConnection, ByVal transazione As SqliteTransaction)
            oConnessione = connessione : tr = transazione
        End Sub

        Public Shadows ReadOnly Property Connection As OleDbConnection
            Get
                Return oConnessione
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return oConnessione
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return tr.IsolationLevel
            End Get
        End Property

        Friend ReadOnly Property Interna As SqliteTransaction
            Get
                Return tr
            End Get
        End Property

        Public Overrides Sub Commit()
            If oConnessione Is Nothing Then Throw New InvalidOperationException("La transazione è già stata completata.")
            tr.Commit()
            Fine()
        End Sub

        Public Overrides Sub Rollback()
            If oConnessione Is Nothing Then Throw New InvalidOperationException("La transazione è già stata completata.")
            tr.Rollback()
            Fine()
        End Sub

        Private Sub Fine()
            oConnessione.FineTransazione()
            oConnessione = Nothing
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso oConnessione IsNot Nothing Then Rollback()
            MyBase.Dispose(disposing)
        End Sub
    End Class

#End Region

#Region "OleDbParameter"

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Private iTipo As OleDbType = OleDbType.VarWChar
        Friend TipoImpostato As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name : Me.Value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name : OleDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.New(name, dataType) : Me.Size = size : SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection,
                       ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String,
                       ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction : Me.IsNullable = isNullable : Me.Precision = precision : Me.Scale = scale
            SourceVersion = srcVersion : Me.Value = value
        End Sub

        ''' <summary>
        ''' Setting Value never changes the type here, so a parameter built from a value alone keeps
        ''' VarWChar, and DbType then reads String. The real OleDbParameter infers its OleDbType
        ''' from Value until a type is set explicitly.
        ''' </summary>
        Public Property OleDbType As OleDbType
            Get
                Return iTipo
            End Get
            Set(ByVal value As OleDbType)
                iTipo = value : TipoImpostato = True
            End Set
        End Property

        ' Each OleDbType the program declares and its DbType, at the same place.
        Private Shared ReadOnly aTipiOleDb() As OleDbType = {OleDbType.Integer, OleDbType.SmallInt, OleDbType.UnsignedTinyInt, OleDbType.Boolean, OleDbType.Date, OleDbType.DBDate}
        Private Shared ReadOnly aTipiDb() As DbType = {DbType.Int32, DbType.Int16, DbType.Byte, DbType.Boolean, DbType.DateTime, DbType.Date}

        Public Overrides Property DbType As DbType
            Get
                Dim i As Integer = Array.IndexOf(aTipiOleDb, iTipo)
                Return If(i < 0, DbType.String, aTipiDb(i))
            End Get
            Set(ByVal value As DbType)
                Dim i As Integer = Array.IndexOf(aTipiDb, value)
                ' Any DbType outside the six mapped ones becomes VarWChar. The real class maps
                ' further DbType values, such as Int64, Double or Decimal, to OleDbTypes of their
                ' own.
                OleDbType = If(i < 0, OleDbType.VarWChar, aTipiOleDb(i))
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            iTipo = OleDbType.VarWChar : TipoImpostato = False
        End Sub

        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Value As Object
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property Precision As Byte
        Public Overrides Property Scale As Byte
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly aLista As New List(Of OleDbParameter)

        Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return aLista(index)
            End Get
        End Property

        Default Public Shadows ReadOnly Property Item(ByVal parameterName As String) As OleDbParameter
            Get
                Dim i As Integer = IndexOf(parameterName)
                If i < 0 Then Throw New IndexOutOfRangeException("Nessun OleDbParameter con ParameterName '" & parameterName & "' è contenuto in OleDbParameterCollection.")
                Return aLista(i)
            End Get
        End Property

        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            aLista.Add(value)
            Return value
        End Function

        Public Overrides Function Add(ByVal value As Object) As Integer
            aLista.Add(CType(value, OleDbParameter))
            Return aLista.Count - 1
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType))
        End Function


        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each p As OleDbParameter In values : aLista.Add(p) : Next
        End Sub

        Public Overrides Sub Clear()
            aLista.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return aLista.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(aLista, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return aLista.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return aLista.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return aLista(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return Item(parameterName)
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return aLista.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return aLista.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            aLista.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            aLista.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            aLista.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            aLista.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            aLista(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            aLista(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return CType(aLista, ICollection).SyncRoot
            End Get
        End Property
    End Class

#End Region

#Region "OleDbCommand"

    ''' <summary>A Jet SQL statement (or saved query) run on SQLite, its parameters bound by position.</summary>
    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private sTesto As String = ""
        Private oConnessione As OleDbConnection
        Private oTransazione As OleDbTransaction
        Private ReadOnly oParametri As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText : Me.Connection = connection
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            Me.New(cmdText, connection) : Me.Transaction = transaction
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return sTesto
            End Get
            Set(ByVal value As String)
                sTesto = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer = 30

        Public Overrides Property CommandType As CommandType = CommandType.Text

        Public Overrides Property DesignTimeVisible As Boolean = True

        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Shadows Property Connection As OleDbConnection
            Get
                Return oConnessione
            End Get
            Set(ByVal value As OleDbConnection)
                oConnessione = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return oConnessione
            End Get
            Set(ByVal value As DbConnection)
                oConnessione = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return oTransazione
            End Get
            Set(ByVal value As OleDbTransaction)
                oTransazione = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return oTransazione
            End Get
            Set(ByVal value As DbTransaction)
                oTransazione = CType(value, OleDbTransaction)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return oParametri
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return oParametri
            End Get
        End Property

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>
        ''' The body is empty, so nothing is cancelled. The real OleDbCommand asks the provider to
        ''' stop the running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' The body is empty, so nothing is prepared and a closed connection goes unreported. The
        ''' real OleDbCommand.Prepare throws InvalidOperationException when the connection is not
        ''' open.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub


        ''' <summary>The SQLite command: the translated SQL with the parameter values by position.</summary>
        Private Function Prepara() As SqliteCommand
            If oConnessione Is Nothing Then Throw New InvalidOperationException("Proprietà Connection non inizializzata.")
            If oConnessione.State <> ConnectionState.Open Then Throw New InvalidOperationException("È necessaria una connessione aperta e disponibile. Lo stato corrente della connessione è chiuso.")
            Dim sSQL As String = If(CommandType = CommandType.StoredProcedure, oConnessione.QuerySalvata(sTesto), sTesto)
            Dim nParametri As Integer
            Dim cmd As New SqliteCommand(JetSql.Traduci(sSQL, oConnessione, nParametri), oConnessione.Interna)
            cmd.CommandTimeout = CommandTimeout
            If oConnessione.TransazioneInterna IsNot Nothing Then cmd.Transaction = oConnessione.TransazioneInterna
            If nParametri > oParametri.Count Then
                cmd.Dispose()
                Throw New OleDbException("Nessun valore specificato per uno o più parametri necessari.")
            End If
            For i As Integer = 0 To nParametri - 1
                cmd.Parameters.Add(New SqliteParameter("@p" & i, JetSql.ValoreSqlite(oParametri(i))))
            Next
            Return cmd
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Dim cmd As SqliteCommand = Prepara()
            Try
                Return New OleDbDataReader(cmd, cmd.ExecuteReader(behavior And Not CommandBehavior.CloseConnection), oConnessione,
                                           (behavior And CommandBehavior.CloseConnection) <> 0)
            Catch ex As SqliteException
                cmd.Dispose()
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = Prepara()
                Try
                    Return cmd.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using r As OleDbDataReader = ExecuteReader()
                If r.FieldCount > 0 AndAlso r.Read() Then Return r.GetValue(0)
                Return Nothing
            End Using
        End Function
    End Class

#End Region

#Region "OleDbDataReader"

    ''' <summary>SQLite rows with each value in the .NET type of its column's declared (Jet) type.</summary>
    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly cmd As SqliteCommand
        Private ReadOnly r As SqliteDataReader
        Private ReadOnly oConnessione As OleDbConnection
        Private ReadOnly bChiudiConnessione As Boolean
        Private ReadOnly aTipi() As Type
        Private bChiuso As Boolean
        Private iRecordsAffected As Integer = -1

        Friend Sub New(ByVal comando As SqliteCommand, ByVal lettore As SqliteDataReader, ByVal connessione As OleDbConnection, ByVal chiudiConnessione As Boolean)
            cmd = comando : r = lettore : oConnessione = connessione : bChiudiConnessione = chiudiConnessione
            oConnessione.LettoreAperto(Me, True)
            ReDim aTipi(r.FieldCount - 1)
            For i As Integer = 0 To r.FieldCount - 1
                aTipi(i) = JetSql.TipoDichiarato(r.GetDataTypeName(i))
            Next
        End Sub

        Public Overrides Sub Close()
            If bChiuso Then Return
            bChiuso = True
            r.Close()
            iRecordsAffected = r.RecordsAffected
            cmd.Dispose()
            oConnessione.LettoreAperto(Me, False)
            If bChiudiConnessione Then oConnessione.Close()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return aTipi.Length
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return Not bChiuso AndAlso r.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return bChiuso
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return If(bChiuso, iRecordsAffected, r.RecordsAffected)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            Return r.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return False
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return r.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            For i As Integer = 0 To FieldCount - 1
                If r.GetName(i) = name Then Return i
            Next
            For i As Integer = 0 To FieldCount - 1
                If String.Equals(r.GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw New IndexOutOfRangeException(name)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return r.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            If aTipi(ordinal) IsNot Nothing Then Return aTipi(ordinal)
            Dim t As Type = r.GetFieldType(ordinal)
            Return If(t Is GetType(Long), GetType(Integer), t)
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return r.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            If r.IsDBNull(ordinal) Then Return DBNull.Value
            If aTipi(ordinal) Is GetType(Date) Then
                Try
                    Return JetSql.LeggiData(r.GetString(ordinal))
                Catch ex As Exception
                End Try
            End If
            Return JetSql.Converti(r.GetValue(ordinal), aTipi(ordinal))
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To n - 1 : values(i) = GetValue(i) : Next
            Return n
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Dim dt As DataTable = r.GetSchemaTable()
            For i As Integer = 0 To Math.Min(dt.Rows.Count, FieldCount) - 1
                dt.Rows(i)("DataType") = GetFieldType(i)
            Next
            Return dt
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return CBool(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return r.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return CChar(GetString(ordinal))
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim s As String = GetString(ordinal)
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, s.Length - dataOffset)))
            If buffer IsNot Nothing Then s.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return CDate(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return New Guid(GetString(ordinal))
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function
    End Class

#End Region

#Region "OleDbDataAdapter"

    Public Delegate Sub OleDbRowUpdatedEventHandler(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)

    Public NotInheritable Class OleDbRowUpdatedEventArgs
        Inherits RowUpdatedEventArgs
        Public Sub New(ByVal dataRow As DataRow, ByVal command As IDbCommand, ByVal statementType As StatementType, ByVal tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub
    End Class

    ''' <summary>Fill and Update as DbDataAdapter does them (it keeps the commands), with OleDb's typed commands and RowUpdated event.</summary>
    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        ''' <summary>
        ''' Only RowUpdated is offered here. The real OleDbDataAdapter also raises RowUpdating
        ''' before each row's command is run.
        ''' </summary>
        Public Event RowUpdated As OleDbRowUpdatedEventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return CType(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return CType(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return CType(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property

        Protected Overrides Function CreateRowUpdatedEvent(ByVal dataRow As DataRow, ByVal command As IDbCommand, ByVal statementType As StatementType, ByVal tableMapping As DataTableMapping) As RowUpdatedEventArgs
            Return New OleDbRowUpdatedEventArgs(dataRow, command, statementType, tableMapping)
        End Function

        Protected Overrides Sub OnRowUpdated(ByVal value As RowUpdatedEventArgs)
            RaiseEvent RowUpdated(Me, CType(value, OleDbRowUpdatedEventArgs))
            MyBase.OnRowUpdated(value)
        End Sub
    End Class

#End Region

End Namespace
