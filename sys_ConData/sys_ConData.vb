Imports System.Configuration
Imports System.Data.Common
Imports System.Data.SqlClient

' Data layer of the program: commands, queries and transactions on the database that the
' connection file names, through the ADO.NET provider chosen in the program's config.
Public Class sys_ConData
    Public Enum cmdType
        Text
        StoredProcedure
    End Enum

    Private ReadOnly factory As DbProviderFactory = DbProviderFactories.GetFactory(If(ConfigurationManager.AppSettings("DbProvider"), "System.Data.SqlClient"))
    Private cmd As DbCommand
    Private cn As DbConnection
    Private tran As DbTransaction

    ' The connection text kept in KetNoi.txt beside the program.
    Public Function DocFileText() As String
        Return IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "KetNoi.txt")).Trim()
    End Function

    Public Sub Add_NewCommand(ByVal text As String, ByVal type As cmdType)
        cmd = factory.CreateCommand()
        cmd.CommandText = text
        cmd.CommandType = If(type = cmdType.StoredProcedure, CommandType.StoredProcedure, CommandType.Text)
    End Sub

    Public Sub Add_MyParametersCommand(ByVal name As String, ByVal type As SqlDbType, ByVal value As Object)
        Dim p As DbParameter = cmd.CreateParameter()
        p.ParameterName = name
        If TypeOf p Is SqlParameter Then CType(p, SqlParameter).SqlDbType = type
        p.Value = value
        cmd.Parameters.Add(p)
    End Sub

    Public Function Get_NewCommand() As DbCommand
        Return cmd
    End Function

    Public Sub ExecCommand_NoReturn(ByVal c As DbCommand)
        Run(c, Sub() c.ExecuteNonQuery())
    End Sub

    Public Function ExecCommand_ReturnTable(ByVal c As DbCommand) As DataTable
        Dim dt As New DataTable
        Dim da As DbDataAdapter = factory.CreateDataAdapter()
        da.SelectCommand = c
        Run(c, Sub() da.Fill(dt))
        Return dt
    End Function

    Public Function ExecQuery_ReturnTable(ByVal sql As String) As DataTable
        Add_NewCommand(sql, cmdType.Text)
        Return ExecCommand_ReturnTable(cmd)
    End Function

    ' Writes the added, changed and deleted rows of the table back through the select command c.
    Public Sub UpdateTable(ByVal c As DbCommand, ByVal table As DataTable)
        Dim da As DbDataAdapter = factory.CreateDataAdapter()
        da.SelectCommand = c
        Dim cb As DbCommandBuilder = factory.CreateCommandBuilder()
        cb.DataAdapter = da
        Run(c, Sub() da.Update(table))
    End Sub

    Public Sub BeginTransaction()
        cn = NewConnection()
        tran = cn.BeginTransaction()
    End Sub

    Public Sub CommitTransaction()
        tran.Commit()
        EndTransaction()
    End Sub

    ' Does nothing when no transaction is open.
    Public Sub RollBackTransaction()
        If tran Is Nothing Then Return
        tran.Rollback()
        EndTransaction()
    End Sub

    Private Sub EndTransaction()
        tran = Nothing
        cn.Close()
    End Sub

    Private Function NewConnection() As DbConnection
        Dim c As DbConnection = factory.CreateConnection()
        c.ConnectionString = DocFileText()
        c.Open()
        Return c
    End Function

    ' A command runs in the open transaction, else on a connection opened and closed for it.
    Private Sub Run(ByVal c As DbCommand, ByVal work As Action)
        If tran IsNot Nothing Then
            c.Connection = cn
            c.Transaction = tran
            work()
            Return
        End If
        c.Connection = NewConnection()
        Try
            work()
        Finally
            c.Connection.Close()
        End Try
    End Sub
End Class
