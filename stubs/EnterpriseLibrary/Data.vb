' Stand-in for Microsoft.Practices.EnterpriseLibrary.Data and .Data.Sql of Enterprise Library 1.x:
' DatabaseFactory, Database, DBCommandWrapper and SqlDatabase, doing plain ADO.NET work over
' System.Data.SqlClient with connection strings from the "dataConfiguration" section.
Imports System.Data.SqlClient
Imports System.Text
Imports Microsoft.Practices.EnterpriseLibrary.Data.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Data.Sql

Namespace Microsoft.Practices.EnterpriseLibrary.Data

    Public NotInheritable Class DatabaseFactory
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Reads the configuration file afresh, finds the instance and its connection string by
        ''' name (ignoring case) and joins the connection string's parameters as name=value;...
        ''' </summary>
        Public Shared Function CreateDatabase(ByVal instanceName As String) As Database
            Dim settings As DatabaseSettings = DirectCast(
                Microsoft.Practices.EnterpriseLibrary.Configuration.ConfigurationManager.GetConfiguration("dataConfiguration"), DatabaseSettings)
            Dim cs As ConnectionStringData = settings.ConnectionStrings(settings.Instances(instanceName).ConnectionString)
            Dim text As New StringBuilder
            For Each p As ParameterData In cs.Parameters
                If text.Length > 0 Then text.Append(";"c)
                text.Append(p.Name).Append("="c).Append(p.Value)
            Next
            ' Always returns a SqlDatabase. Enterprise Library picks the Database class from the
            ' database type configured for the instance.
            Return New SqlDatabase(text.ToString())
        End Function
    End Class

    ''' <summary>
    ''' Makes commands on a new connection each and runs them. Non-reader calls open and close
    ''' the connection themselves; ExecuteReader leaves it open until the reader is closed.
    ''' </summary>
    Public MustInherit Class Database
        Private ReadOnly connString As String

        Protected Sub New(ByVal connectionString As String)
            connString = connectionString
        End Sub

        Protected ReadOnly Property ConnectionString As String
            Get
                Return connString
            End Get
        End Property

        Protected MustOverride Function CreateConnection() As IDbConnection
        Protected MustOverride Function CreateDataAdapter(ByVal command As IDbCommand) As IDbDataAdapter

        Public Function GetStoredProcCommandWrapper(ByVal storedProcedureName As String) As DBCommandWrapper
            Return NewWrapper(CommandType.StoredProcedure, storedProcedureName)
        End Function

        Public Function GetSqlStringCommandWrapper(ByVal query As String) As DBCommandWrapper
            Return NewWrapper(CommandType.Text, query)
        End Function

        Private Function NewWrapper(ByVal type As CommandType, ByVal text As String) As DBCommandWrapper
            ' Here each wrapper gets its own connection when it is created and keeps it for every
            ' later Execute call. Enterprise Library instead leaves the command without a
            ' connection and attaches one from the Database each time the command runs.
            Dim cmd As IDbCommand = CreateConnection().CreateCommand()
            cmd.CommandType = type
            cmd.CommandText = text
            Return New DBCommandWrapper(cmd)
        End Function

        Public Function ExecuteReader(ByVal command As DBCommandWrapper) As IDataReader
            Dim cmd As IDbCommand = command.Command
            Open(cmd)
            Try
                Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
            Catch
                cmd.Connection.Close()
                Throw
            End Try
        End Function

        ''' <summary>Tables are named Table, Table1, ... as the data adapter names them.</summary>
        Public Function ExecuteDataSet(ByVal command As DBCommandWrapper) As DataSet
            Dim ds As New DataSet
            CreateDataAdapter(command.Command).Fill(ds)
            Return ds
        End Function

        Public Function ExecuteNonQuery(ByVal command As DBCommandWrapper) As Integer
            Dim cmd As IDbCommand = command.Command
            Open(cmd)
            Try
                command.RowsAffected = cmd.ExecuteNonQuery()
                Return command.RowsAffected
            Finally
                cmd.Connection.Close()
            End Try
        End Function

        Public Function ExecuteScalar(ByVal command As DBCommandWrapper) As Object
            Dim cmd As IDbCommand = command.Command
            Open(cmd)
            Try
                Return cmd.ExecuteScalar()
            Finally
                cmd.Connection.Close()
            End Try
        End Function

        Public Function ExecuteScalar(ByVal commandType As CommandType, ByVal commandText As String) As Object
            Using command As DBCommandWrapper = NewWrapper(commandType, commandText)
                Return ExecuteScalar(command)
            End Using
        End Function

        Private Shared Sub Open(ByVal cmd As IDbCommand)
            If cmd.Connection.State <> ConnectionState.Open Then cmd.Connection.Open()
        End Sub
    End Class

    ''' <summary>A command on its own connection, with parameters added by name.</summary>
    Public Class DBCommandWrapper
        Implements IDisposable

        Private ReadOnly cmd As IDbCommand
        Private affected As Integer

        Friend Sub New(ByVal command As IDbCommand)
            cmd = command
        End Sub

        Public ReadOnly Property Command As IDbCommand
            Get
                Return cmd
            End Get
        End Property

        Public Property CommandTimeout As Integer
            Get
                Return cmd.CommandTimeout
            End Get
            Set(ByVal value As Integer)
                cmd.CommandTimeout = value
            End Set
        End Property

        ''' <summary>Rows affected by the last ExecuteNonQuery; 0 before one has run.</summary>
        Public Property RowsAffected As Integer
            Get
                Return affected
            End Get
            Friend Set(ByVal value As Integer)
                affected = value
            End Set
        End Property

        ''' <summary>Nothing is sent as NULL.</summary>
        Public Sub AddInParameter(ByVal name As String, ByVal dbType As DbType, ByVal value As Object)
            AddParameter(name, dbType, ParameterDirection.Input, 0, value)
        End Sub

        Public Sub AddOutParameter(ByVal name As String, ByVal dbType As DbType, ByVal size As Integer)
            AddParameter(name, dbType, ParameterDirection.Output, size, DBNull.Value)
        End Sub

        Public Sub AddParameter(ByVal name As String, ByVal dbType As DbType, ByVal direction As ParameterDirection,
                                ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal value As Object)
            Dim p As IDbDataParameter = AddParameter(name, dbType, direction, 0, value)
            p.SourceColumn = sourceColumn
            p.SourceVersion = sourceVersion
        End Sub

        Private Function AddParameter(ByVal name As String, ByVal dbType As DbType, ByVal direction As ParameterDirection,
                                      ByVal size As Integer, ByVal value As Object) As IDbDataParameter
            Dim p As IDbDataParameter = cmd.CreateParameter()
            p.ParameterName = name
            p.DbType = dbType
            p.Direction = direction
            If size > 0 Then p.Size = size
            p.Value = If(value, DBNull.Value)
            cmd.Parameters.Add(p)
            Return p
        End Function

        ''' <summary>The parameter's value after execution; the name matches with or without "@", ignoring case.</summary>
        Public Function GetParameterValue(ByVal name As String) As Object
            Dim wanted As String = name.TrimStart("@"c)
            For Each p As IDataParameter In cmd.Parameters
                If String.Equals(p.ParameterName.TrimStart("@"c), wanted, StringComparison.OrdinalIgnoreCase) Then Return p.Value
            Next
            Throw New ArgumentException("No parameter named '" & name & "'.", "name")
        End Function

        ''' <summary>Disposes the command; its connection stays for a reader still open on it.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            cmd.Dispose()
        End Sub
    End Class

End Namespace

Namespace Microsoft.Practices.EnterpriseLibrary.Data.Sql

    ''' <summary>A Database over System.Data.SqlClient.</summary>
    Public Class SqlDatabase
        Inherits Database

        Public Sub New(ByVal connectionString As String)
            MyBase.New(connectionString)
        End Sub

        Protected Overrides Function CreateConnection() As IDbConnection
            Return New SqlConnection(ConnectionString)
        End Function

        Protected Overrides Function CreateDataAdapter(ByVal command As IDbCommand) As IDbDataAdapter
            Return New SqlDataAdapter(CType(command, SqlCommand))
        End Function
    End Class

End Namespace
