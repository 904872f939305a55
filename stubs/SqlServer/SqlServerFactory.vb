' Stand-in for the SQL Server database, used because no SQL Server runs here: an ADO.NET provider
' keeping the database as a DataSet in the XML file that the connection string's Data Source names.
Imports System.Data.Common
Imports System.IO

Public NotInheritable Class SqlServerFactory
    Inherits DbProviderFactory

    Public Shared ReadOnly Instance As New SqlServerFactory

    Public Overrides Function CreateConnection() As DbConnection
        Return New StandInConnection
    End Function

    Public Overrides Function CreateCommand() As DbCommand
        Return New StandInCommand
    End Function

    Public Overrides Function CreateParameter() As DbParameter
        Return New SqlClient.SqlParameter
    End Function

    Public Overrides Function CreateDataAdapter() As DbDataAdapter
        Return New StandInDataAdapter
    End Function

    Public Overrides Function CreateCommandBuilder() As DbCommandBuilder
        Return New StandInCommandBuilder
    End Function
End Class

' Changes are saved to the file at once, or at Commit when a transaction is open.
Public Class StandInConnection
    Inherits DbConnection

    Private file, catalog As String
    Private st As ConnectionState
    Friend Store As DataSet
    Friend Tran As StandInTransaction

    Public Overrides Property ConnectionString As String

    Public Overrides ReadOnly Property Database As String
        Get
            Return catalog
        End Get
    End Property

    Public Overrides ReadOnly Property DataSource As String
        Get
            Return file
        End Get
    End Property

    ''' <summary>
    ''' Fixed text here, unlike SqlConnection, which reports the server's version number.
    ''' </summary>
    Public Overrides ReadOnly Property ServerVersion As String
        Get
            Return "stand-in"
        End Get
    End Property

    Public Overrides ReadOnly Property State As ConnectionState
        Get
            Return st
        End Get
    End Property

    ''' <summary>
    ''' Opening again while open rereads the file into a new DataSet here, whereas SqlConnection
    ''' throws InvalidOperationException.
    ''' </summary>
    Public Overrides Sub Open()
        Dim b As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
        file = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, CStr(b("Data Source")))
        catalog = CStr(b("Initial Catalog"))
        Load()
        st = ConnectionState.Open
    End Sub

    Public Overrides Sub Close()
        Tran = Nothing
        Store = Nothing
        st = ConnectionState.Closed
    End Sub

    ''' <summary>
    ''' Empty here: the catalog and data stay as opened, unlike SqlConnection, which switches to the
    ''' named database.
    ''' </summary>
    Public Overrides Sub ChangeDatabase(name As String)
    End Sub

    ''' <summary>
    ''' A second BeginTransaction replaces the open one here, whereas SqlConnection throws
    ''' InvalidOperationException because it does not support parallel transactions.
    ''' </summary>
    Protected Overrides Function BeginDbTransaction(level As IsolationLevel) As DbTransaction
        Tran = New StandInTransaction(Me)
        Return Tran
    End Function

    Protected Overrides Function CreateDbCommand() As DbCommand
        Return New StandInCommand With {.Connection = Me}
    End Function

    Friend Sub Load()
        Store = New DataSet
        Store.ReadXml(file, XmlReadMode.ReadSchema)
    End Sub

    Friend Sub Save()
        Store.WriteXml(file, XmlWriteMode.WriteSchema)
    End Sub

    Friend Sub Changed()
        If Tran Is Nothing Then Save()
    End Sub
End Class

Public Class StandInTransaction
    Inherits DbTransaction

    Private ReadOnly cn As StandInConnection

    Friend Sub New(c As StandInConnection)
        cn = c
    End Sub

    Protected Overrides ReadOnly Property DbConnection As DbConnection
        Get
            Return cn
        End Get
    End Property

    Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
        Get
            ' Always ReadCommitted here, whatever level BeginTransaction was given, unlike
            ' SqlTransaction, which reports the requested level.
            Return IsolationLevel.ReadCommitted
        End Get
    End Property

    Public Overrides Sub Commit()
        cn.Tran = Nothing
        cn.Save()
    End Sub

    Public Overrides Sub Rollback()
        cn.Tran = Nothing
        cn.Load()
    End Sub
End Class

' Fill reads the command's result; Update writes the changed rows to the table of the select's FROM.
Public Class StandInDataAdapter
    Inherits DbDataAdapter

    Protected Overrides Function Update(dataRows() As DataRow, tableMapping As DataTableMapping) As Integer
        Dim c = DirectCast(SelectCommand, StandInCommand)
        Dim t = c.SelectTable()
        For Each r In dataRows
            Dim cols = r.Table.Columns.Cast(Of DataColumn)
            Dim s As DataRow = Nothing
            If r.RowState <> DataRowState.Added Then
                s = t.Rows.Cast(Of DataRow).FirstOrDefault(Function(x) cols.All(Function(col) Object.Equals(x(col.ColumnName), r(col, DataRowVersion.Original))))
                If s Is Nothing Then Throw New DBConcurrencyException($"Concurrency violation: the {If(r.RowState = DataRowState.Deleted, "Delete", "Update")}Command affected 0 of the expected 1 records.", Nothing, {r})
            End If
            If r.RowState = DataRowState.Deleted Then
                t.Rows.Remove(s)
                Continue For
            End If
            Dim n = If(s, t.NewRow())
            For Each col In cols
                n(col.ColumnName) = r(col)
            Next
            If s Is Nothing Then t.Rows.Add(n)
        Next
        For Each r In dataRows
            r.AcceptChanges()
        Next
        c.Conn.Changed()
        Return dataRows.Length
    End Function
End Class

' Given the adapter by sys_ConData.UpdateTable; the adapter does not use its commands.
Public Class StandInCommandBuilder
    Inherits DbCommandBuilder

    Protected Overrides Sub ApplyParameterInfo(p As DbParameter, row As DataRow, type As StatementType, whereClause As Boolean)
    End Sub

    Protected Overrides Function GetParameterName(i As Integer) As String
        Return "@p" & i
    End Function

    Protected Overrides Function GetParameterName(name As String) As String
        Return "@" & name
    End Function

    Protected Overrides Function GetParameterPlaceholder(i As Integer) As String
        Return "@p" & i
    End Function

    Protected Overrides Sub SetRowUpdatingHandler(adapter As DbDataAdapter)
    End Sub
End Class

Public Class StandInException
    Inherits DbException

    Friend Sub New(message As String)
        MyBase.New(message)
    End Sub
End Class
