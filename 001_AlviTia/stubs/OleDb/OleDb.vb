' Stand-in for the OLE DB layer (Mono's System.Data.OleDb is not implemented). Only the members the
' program calls, on System.Data.Common, handing the work on:
'   Provider=vfpoledb;Data Source=X.dbc   a SQLite file at that path (Mono.Data.Sqlite), made from
'                                         the script X.dbc.sql the first time it is opened,
'                                         shared between connections (WAL journal).
'   Provider=Microsoft.Jet.OLEDB.4.0;Data Source=X.xls   the workbook read with ExcelDataReader into
'                                         an in-memory SQLite database, one table per sheet named
'                                         [Sheet$], first row as column names, cells as text,
'                                         read-only.
' "?" parameters bind by position, as OLE DB's do.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Prepara tests only Char and VarChar, which allow truncation to Size. A Numeric value is
    ''' bound as given. The numbers are kept as stored values and nothing here derives from them.
    ''' </summary>
    Public Enum OleDbType
        Numeric = 131
        [Char] = 129
        VarChar = 200
    End Enum

    ''' <summary>
    ''' Holds only the connection string until Open, which builds the SQLite connection that every
    ''' command of this connection runs on. Close drops that connection again.
    ''' </summary>
    Public Class OleDbConnection
        Inherits DbConnection

        ''' <summary>
        ''' Set by Open and reset to Nothing by Close. State reports Open or Closed purely from
        ''' whether this is Nothing.
        ''' </summary>
        Private inner As SqliteConnection
        ''' <summary>
        ''' Starts as "" so Parte can parse it even when the parameterless constructor was used and
        ''' no string was ever assigned.
        ''' </summary>
        Private cadena As String = ""

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            cadena = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return cadena
            End Get
            Set(value As String)
                cadena = value
            End Set
        End Property

        ''' <summary>
        ''' Read by OleDbCommand.Prepara, which creates each SQLite command from this connection.
        ''' </summary>
        Friend ReadOnly Property Sqlite As SqliteConnection
            Get
                Return inner
            End Get
        End Property

        ''' <summary>Exclusive=YES in the connection string, as FoxPro's PACK needs.</summary>
        Friend ReadOnly Property Exclusiva As Boolean
            Get
                ' Parte gives "" for a missing key, so a string without Exclusive reads as not
                ' exclusive. "Exclusive=yes" upper-cases to "YES" and counts as exclusive.
                Return Parte("Exclusive").ToUpperInvariant() = "YES"
            End Get
        End Property

        ''' <summary>
        ''' Parses the whole string again on every call, so a ConnectionString changed after
        ''' construction is seen. DbConnectionStringBuilder matches keys case-insensitively. The
        ''' value is trimmed, and an absent key yields "".
        ''' </summary>
        Private Function Parte(nombre As String) As String
            Dim b As New DbConnectionStringBuilder()
            b.ConnectionString = cadena
            If b.ContainsKey(nombre) Then Return CStr(b(nombre)).Trim()
            Return ""
        End Function

        Public Overrides Sub Open()
            ' Lower-cased before the prefix tests, so "VFPOLEDB.1" or "Microsoft.Jet.OLEDB.4.0"
            ' match regardless of case or version suffix.
            Dim proveedor As String = Parte("Provider").ToLowerInvariant()
            ' Backslashes become the platform separator, so a path written as "Datos\x.dbc" opens
            ' as "Datos/x.dbc" where "/" is the separator.
            Dim archivo As String = Parte("Data Source").Replace("\"c, Path.DirectorySeparatorChar)
            If proveedor.StartsWith("vfpoledb") Then
                ' Checked before the SQLite connection opens, because opening creates the file.
                ' After that the script would never be run.
                Dim nuevo As Boolean = Not File.Exists(archivo)
                ' Neither the database nor its .sql script exists. The check fails before anything
                ' is created on disk.
                If nuevo AndAlso Not File.Exists(archivo & ".sql") Then
                    Throw New OleDbException("No existe la base de datos " & archivo)
                End If
                ' The container is shared: a reader left open on one connection does not stop
                ' another connection's write.
                inner = New SqliteConnection("Data Source=" & archivo & ";Journal Mode=WAL")
                inner.Open()
                ' Only the open that creates the file runs the script, handed over as one command
                ' text. Once the file exists, later opens skip this branch.
                If nuevo Then
                    Using cmd As SqliteCommand = inner.CreateCommand()
                        cmd.CommandText = File.ReadAllText(archivo & ".sql")
                        cmd.ExecuteNonQuery()
                    End Using
                End If
            ElseIf proveedor.StartsWith("microsoft.jet.oledb") OrElse proveedor.StartsWith("microsoft.ace.oledb") Then
                ' A missing workbook is reported as an OleDbException before the in-memory
                ' database is made.
                If Not File.Exists(archivo) Then Throw New OleDbException("No existe el libro " & archivo)
                ' Every Open builds its own private copy of the workbook. Changes made to the file
                ' afterwards are not seen until the connection is opened again.
                inner = New SqliteConnection("Data Source=:memory:")
                inner.Open()
                CargaLibro(archivo)
                ' Switched on only after loading, since CargaLibro needs to create tables and
                ' insert rows. From here on, any statement that writes fails.
                Using cmd As SqliteCommand = inner.CreateCommand()
                    cmd.CommandText = "PRAGMA query_only = ON"
                    cmd.ExecuteNonQuery()
                End Using
            Else
                ' inner is not assigned on this path.
                Throw New OleDbException("Proveedor no disponible: " & proveedor)
            End If
        End Sub

        ''' <summary>
        ''' FileShare.ReadWrite lets the workbook be read while another process keeps it open for
        ''' writing. The Do…Loop While handles the current sheet before NextResult moves on. Read
        ''' consumes each sheet's first row, and a sheet with no rows gets no table.
        ''' </summary>
        Private Sub CargaLibro(archivo As String)
            Using fs As FileStream = File.Open(archivo, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Using lector As ExcelDataReader.IExcelDataReader = ExcelDataReader.ExcelReaderFactory.CreateReader(fs)
                    Do
                        If lector.Read() Then CargaHoja(lector)
                    Loop While lector.NextResult()
                End Using
            End Using
        End Sub

        ''' <summary>The current sheet as table [Name$]: its first row names the columns.</summary>
        Private Sub CargaHoja(lector As ExcelDataReader.IExcelDataReader)
            ' Names come from the header row already read. A blank or repeated header becomes "F"
            ' plus its 1-based column, so headers "Code", "", "Code" give Code, F2, F3.
            Dim nombres As New List(Of String)
            For c As Integer = 0 To lector.FieldCount - 1
                Dim n As String = Convert.ToString(lector.GetValue(c)).Trim()
                If n = "" OrElse nombres.Contains(n) Then n = "F" & (c + 1).ToString()
                nombres.Add(n)
            Next
            Using cmd As SqliteCommand = inner.CreateCommand()
                ' Sheet "Hoja1" becomes table "Hoja1$". A query can reach it as [Hoja1$] because
                ' SQLite also accepts brackets as identifier quotes.
                Dim tabla As String = """" & lector.Name & "$"""
                ' Embedded double quotes in a column name are doubled so the identifier stays
                ' quoted. Every column is declared TEXT.
                cmd.CommandText = "CREATE TABLE " & tabla & " (" & String.Join(", ", nombres.Select(Function(x) """" & x.Replace("""", """""") & """ TEXT")) & ")"
                cmd.ExecuteNonQuery()
                ' One INSERT with a "?" per column is reused for every row. Only the parameter
                ' values change between executions.
                cmd.CommandText = "INSERT INTO " & tabla & " VALUES (" & String.Join(", ", nombres.Select(Function(x) "?")) & ")"
                For Each x As String In nombres
                    cmd.Parameters.Add(New SqliteParameter())
                Next
                ' Continues after the header row, so each further row of the sheet becomes one
                ' table row.
                While lector.Read()
                    For c As Integer = 0 To nombres.Count - 1
                        Dim v As Object = lector.GetValue(c)
                        ' Empty cells come through as Nothing and are stored as NULL. Any other
                        ' value is stored as invariant-culture text, so 1.5 is stored as "1.5"
                        ' whatever the machine's culture.
                        cmd.Parameters(c).Value = If(v Is Nothing, CObj(DBNull.Value), Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
                    Next
                    cmd.ExecuteNonQuery()
                End While
            End Using
        End Sub

        ''' <summary>
        ''' Safe to call repeatedly, since it does nothing once inner is Nothing. For a workbook
        ''' source, disposing drops the in-memory tables.
        ''' </summary>
        Public Overrides Sub Close()
            If inner IsNot Nothing Then
                inner.Dispose()
                inner = Nothing
            End If
        End Sub

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(inner Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        ''' <summary>The tables of the database, in a TABLE_NAME column.</summary>
        Public Overrides Function GetSchema(collectionName As String) As DataTable
            Return inner.GetSchema(collectionName)
        End Function

        Public Overrides ReadOnly Property Database As String
            Get
                ' Returns the Data Source exactly as written in the connection string, without the
                ' separator replacement Open applies.
                Return Parte("Data Source")
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Parte("Data Source")
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "SQLite"
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            ' The isolation level is ignored; the transaction is whatever the SQLite connection's
            ' BeginTransaction gives.
            Return inner.BeginTransaction()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            ' Lets DbConnection.CreateCommand hand back an OleDbCommand already bound to this
            ' connection with empty text.
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            ' Disposing closes the SQLite connection through Close, so a Using block releases the
            ' database file or in-memory data.
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>
    ''' Raised by this connection for a missing file or an unknown provider, and by a command for
    ''' PACK without exclusive access.
    ''' </summary>
    Public Class OleDbException
        Inherits DbException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    ''' <summary>
    ''' Keeps only text, connection and parameters. Every Execute call builds a fresh SQLite command
    ''' through Prepara, so parameter values changed between executions take effect.
    ''' </summary>
    Public Class OleDbCommand
        Inherits DbCommand

        Private conexion As OleDbConnection
        Private ReadOnly parametros As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            conexion = connection
        End Sub

        Public Overrides Property CommandText As String
        Public Overrides Property CommandTimeout As Integer
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None

        ''' <summary>
        ''' Both this typed property and the base DbConnection property read and write the same
        ''' conexion field.
        ''' </summary>
        Public Shadows Property Connection As OleDbConnection
            Get
                Return conexion
            End Get
            Set(value As OleDbConnection)
                conexion = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return conexion
            End Get
            Set(value As DbConnection)
                ' Any DbConnection that is not an OleDbConnection makes DirectCast throw
                ' InvalidCastException.
                conexion = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return parametros
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return parametros
            End Get
        End Property

        Protected Overrides Property DbTransaction As DbTransaction

        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>The SQLite command for this text, the parameters bound by position.</summary>
        Private Function Prepara() As SqliteCommand
            ' The connection must already be open. Otherwise conexion.Sqlite would be Nothing.
            If conexion Is Nothing OrElse conexion.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("La conexión no está abierta.")
            End If
            Dim cmd As SqliteCommand = conexion.Sqlite.CreateCommand()
            cmd.CommandText = CommandText
            ' SQLite parameters are added unnamed in collection order, so the first "?" takes the
            ' first OleDbParameter. The OleDb parameter names play no part in binding.
            For Each p As OleDbParameter In parametros
                ' A parameter whose Value is Nothing binds as NULL.
                Dim v As Object = If(p.Value, DBNull.Value)
                ' Only Char or VarChar strings with a positive Size are cut. With Size 5,
                ' "Alvarez" binds as "Alvar". Size 0 means no limit.
                If TypeOf v Is String AndAlso (p.OleDbType = OleDbType.Char OrElse p.OleDbType = OleDbType.VarChar) AndAlso p.Size > 0 AndAlso CStr(v).Length > p.Size Then
                    v = CStr(v).Substring(0, p.Size)
                End If
                cmd.Parameters.Add(New SqliteParameter() With {.Value = v})
            Next
            Return cmd
        End Function

        ''' <summary>FoxPro's PACK drops rows marked deleted, on a table opened exclusively; SQLite's DELETE is already final.</summary>
        Private ReadOnly Property EsPack As Boolean
            Get
                ' Leading blanks are skipped and case is ignored. The trailing space is required,
                ' so "PACK" with nothing after it is sent to SQLite as ordinary text.
                Return CommandText.TrimStart().StartsWith("PACK ", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property

        Public Overrides Function ExecuteNonQuery() As Integer
            If EsPack Then
                ' Nothing is executed and 0 rows are reported. The connection still has to carry
                ' Exclusive=YES.
                If Not conexion.Exclusiva Then Throw New OleDbException("PACK necesita la tabla abierta en exclusiva")
                Return 0
            End If
            ' The SQLite command is disposed once the statement has run. No state carries over to
            ' the next execution.
            Using cmd As SqliteCommand = Prepara()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = Prepara()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            ' The SQLite command is not disposed here because the returned reader still reads
            ' through it.
            Return New OleDbDataReader(Prepara().ExecuteReader())
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            ' DbDataAdapter.Fill and DbCommand.ExecuteReader reach this path, and the
            ' CommandBehavior is passed through unchanged.
            Return New OleDbDataReader(Prepara().ExecuteReader(behavior))
        End Function
    End Class

    ''' <summary>
    ''' Every member forwards to the SQLite reader, so values and field types are the ones SQLite
    ''' reports, for example text for workbook cells.
    ''' </summary>
    Public Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly inner As DbDataReader

        Friend Sub New(reader As DbDataReader)
            inner = reader
        End Sub

        Public Overrides Function Read() As Boolean
            Return inner.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return inner.NextResult()
        End Function

        Public Overrides Sub Close()
            ' Closes only the SQLite reader, not the connection.
            inner.Close()
        End Sub

        Public Overrides Function GetSchemaTable() As DataTable
            Return inner.GetSchemaTable()
        End Function

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return inner.Depth
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return inner.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return inner.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return inner.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return inner.RecordsAffected
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return inner(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return inner(name)
            End Get
        End Property

        Public Overrides Function GetValue(ordinal As Integer) As Object
            Return inner.GetValue(ordinal)
        End Function

        Public Overrides Function GetValues(values() As Object) As Integer
            Return inner.GetValues(values)
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return inner.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetName(ordinal As Integer) As String
            Return inner.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            Return inner.GetOrdinal(name)
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return inner.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return inner.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return inner.GetBoolean(ordinal)
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return inner.GetByte(ordinal)
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Return inner.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return inner.GetChar(ordinal)
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Return inner.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return inner.GetDateTime(ordinal)
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return inner.GetDecimal(ordinal)
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return inner.GetDouble(ordinal)
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return inner.GetFloat(ordinal)
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return inner.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return inner.GetInt16(ordinal)
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return inner.GetInt32(ordinal)
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return inner.GetInt64(ordinal)
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            Return inner.GetString(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            ' DbDataReader implements IEnumerable, so the cast always holds for the wrapped
            ' reader.
            Return DirectCast(inner, IEnumerable).GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' Fill and Update run on DbDataAdapter's own logic. These members only expose the commands
    ''' typed as OleDbCommand.
    ''' </summary>
    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            ' Stored in the base property so the base Fill finds it.
            MyBase.SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                ' Values set through the base with another DbCommand type make this DirectCast
                ' throw.
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Prepara reads only Value, OleDbType and Size. The other properties are kept so callers and
    ''' DbDataAdapter can set and read them.
    ''' </summary>
    Public Class OleDbParameter
        Inherits DbParameter

        ''' <summary>
        ''' VarChar by default, so a parameter added with a Size is truncated even when no type was
        ''' given. AddWithValue leaves Size at 0 and is never truncated.
        ''' </summary>
        Private tipo As OleDbType = OleDbType.VarChar

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Property OleDbType As OleDbType
            Get
                Return tipo
            End Get
            Set(value As OleDbType)
                tipo = value
            End Set
        End Property

        Public Overrides Property DbType As DbType = DbType.String
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean = True
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
            DbType = DbType.String
        End Sub
    End Class

    ''' <summary>
    ''' A plain list in insertion order, which is the order Prepara binds. Name lookups ignore case.
    ''' </summary>
    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly lista As New List(Of OleDbParameter)

        Public Overloads Function Add(name As String, type As OleDbType, size As Integer, sourceColumn As String) As OleDbParameter
            ' The SourceColumn form is what DbDataAdapter.Update uses to fill each parameter from
            ' the matching column of the row.
            Return Add(New OleDbParameter() With {.ParameterName = name, .OleDbType = type, .Size = size, .SourceColumn = sourceColumn})
        End Function

        Public Overloads Function Add(name As String, type As OleDbType, size As Integer) As OleDbParameter
            Return Add(New OleDbParameter() With {.ParameterName = name, .OleDbType = type, .Size = size})
        End Function

        Public Overloads Function Add(parameter As OleDbParameter) As OleDbParameter
            lista.Add(parameter)
            Return parameter
        End Function

        Public Function AddWithValue(name As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function

        ''' <summary>
        ''' Any object that is not an OleDbParameter makes DirectCast throw InvalidCastException.
        ''' Returns the new parameter's index.
        ''' </summary>
        Public Overloads Overrides Function Add(value As Object) As Integer
            lista.Add(DirectCast(value, OleDbParameter))
            Return lista.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each v As Object In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            lista.Clear()
        End Sub

        Public Overloads Overrides Function Contains(value As Object) As Boolean
            ' TryCast turns any other type into Nothing, which is only found if Nothing was added.
            Return lista.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overloads Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            DirectCast(lista, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return lista.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return lista.GetEnumerator()
        End Function

        Public Overloads Overrides Function IndexOf(value As Object) As Integer
            Return lista.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overloads Overrides Function IndexOf(parameterName As String) As Integer
            ' Returns the first parameter whose name matches ignoring case, or -1 when none does.
            Return lista.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            lista.Insert(index, DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides ReadOnly Property IsFixedSize As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsSynchronized As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Sub Remove(value As Object)
            lista.Remove(DirectCast(value, OleDbParameter))
        End Sub

        Public Overloads Overrides Sub RemoveAt(index As Integer)
            lista.RemoveAt(index)
        End Sub

        Public Overloads Overrides Sub RemoveAt(parameterName As String)
            ' An unknown name gives index -1, and RemoveAt then throws
            ' ArgumentOutOfRangeException.
            lista.RemoveAt(IndexOf(parameterName))
        End Sub

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return lista
            End Get
        End Property

        Protected Overloads Overrides Function GetParameter(index As Integer) As DbParameter
            Return lista(index)
        End Function

        Protected Overloads Overrides Function GetParameter(parameterName As String) As DbParameter
            ' An unknown name gives index -1, which the list indexer rejects with
            ' ArgumentOutOfRangeException.
            Return lista(IndexOf(parameterName))
        End Function

        Protected Overloads Overrides Sub SetParameter(index As Integer, value As DbParameter)
            lista(index) = DirectCast(value, OleDbParameter)
        End Sub

        Protected Overloads Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            ' Replaces the first parameter with that name in place, keeping its position for
            ' binding.
            lista(IndexOf(parameterName)) = DirectCast(value, OleDbParameter)
        End Sub
    End Class

End Namespace
