' Stand-in for the SQL Server database, used because no SQL Server runs here: runs the few statements
' and procedures the program sends on the connection's DataSet; anything else fails as SQL Server would.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions

Public Class StandInCommand
    Inherits DbCommand

    Private Const Opt As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
    Private Const Nm = "(?:\w+|\[\w+\])"
    Private Const Db = "(?<d>\w+|\[(?:[^\]]|\]\])+\])"
    Private Const Disk = "disk\s*=\s*'(?<f>(?:[^']|'')*)'"
    Private Shared ReadOnly SelectRx As New Regex("^\s*select\s+(?:top\s+(?<n>\d+)\s+)?(?<c>.+?)\s+from\s+(?:dbo\.)?(?<t>" & Nm & ")(?:\s+where\s+(?<w>.+?))?(?:\s+order\s+by\s+(?<o>.+?))?\s*$", Opt)
    Private Shared ReadOnly DbRx As New Regex("^\s*(?:use\s+master\s+)?(?:(?<k>backup)\s+database\s+" & Db & "\s+to\s+" & Disk & "|(?<k>restore)\s+database\s+" & Db & "\s+from\s+" & Disk & "\s+with\s+replace|(?<k>alter)\s+database\s+" & Db & "\s+set\s+(?:single|restricted|multi)_user(?:\s+with\s+rollback\s+immediate)?)\s*$", Opt)
    Private ReadOnly sql As New SqlCommand

    Public Overrides Property CommandText As String
    ''' <summary>
    ''' Defaults to 0 and is never applied, whereas SqlCommand defaults to 30 seconds.
    ''' </summary>
    Public Overrides Property CommandTimeout As Integer
    ''' <summary>
    ''' Starts as 0, not CommandType.Text as in SqlCommand; any type other than StoredProcedure is
    ''' run as text.
    ''' </summary>
    Public Overrides Property CommandType As CommandType
    Public Overrides Property UpdatedRowSource As UpdateRowSource
    Public Overrides Property DesignTimeVisible As Boolean
    Protected Overrides Property DbConnection As DbConnection
    ''' <summary>
    ''' Never checked: a command run without the connection's open transaction still joins it,
    ''' whereas SqlCommand throws InvalidOperationException.
    ''' </summary>
    Protected Overrides Property DbTransaction As DbTransaction

    Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
        Get
            Return sql.Parameters
        End Get
    End Property

    Protected Overrides Function CreateDbParameter() As DbParameter
        Return New SqlParameter
    End Function

    Public Overrides Sub Cancel()
    End Sub

    Public Overrides Sub Prepare()
    End Sub

    ''' <summary>
    ''' Always Nothing here, without running the command, unlike SqlCommand, which runs it and
    ''' returns the first column of the first row.
    ''' </summary>
    Public Overrides Function ExecuteScalar() As Object
        Return Nothing
    End Function

    Public Overrides Function ExecuteNonQuery() As Integer
        Execute()
        Return -1
    End Function

    Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
        ' The behavior argument is ignored, so CloseConnection does not close the connection when
        ' the reader closes, as it does with SqlCommand.
        Return New DataTableReader(If(Execute(), New DataTable))
    End Function

    Friend Function Conn() As StandInConnection
        Return DirectCast(Connection, StandInConnection)
    End Function

    Friend Function SelectTable() As DataTable
        Return Table(Check(SelectRx.Match(CommandText), CommandText).Groups("t").Value)
    End Function

    Private Function Execute() As DataTable
        If CommandType = CommandType.StoredProcedure Then Return RunProc()
        If Regex.IsMatch(CommandText, "^\s*select\s", Opt) Then Return Query(CommandText)
        Dim m = Check(DbRx.Match(CommandText), CommandText)
        Dim d = m.Groups("d").Value
        If d.StartsWith("[") Then d = d.Substring(1, d.Length - 2).Replace("]]", "]")
        If Not String.Equals(d, Conn.Database, StringComparison.OrdinalIgnoreCase) Then Throw Fail($"Database '{d}' does not exist. Make sure that the name is entered correctly.")
        Dim f = m.Groups("f").Value.Replace("''", "'")
        Select Case m.Groups("k").Value.ToLowerInvariant()
            Case "backup"
                Dim p = Device(f, False)
                Try
                    Conn.Store.WriteXml(p, XmlWriteMode.WriteSchema)
                Catch ex As Exception
                    Throw Fail($"Cannot open backup device '{f}'. Operating system error: {ex.Message} BACKUP DATABASE is terminating abnormally.")
                End Try
            Case "restore"
                Dim p = Device(f, True)
                Dim n As New DataSet
                Try
                    n.ReadXml(p, XmlReadMode.ReadSchema)
                Catch ex As Exception
                    Throw Fail($"The media family on device '{f}' is incorrectly formed. SQL Server cannot process this media family. RESTORE DATABASE is terminating abnormally.")
                End Try
                Conn.Store = n
                Conn.Changed()
            Case "alter"
                ' The user mode it sets is kept in the journal.
                Table("StandIn_Journal").Rows.Add("alter database", Regex.Match(CommandText, "\w+_user", Opt).Value.ToLowerInvariant())
                Conn.Changed()
        End Select
        Return Nothing
    End Function

    Private Shared Function Device(f As String, restore As Boolean) As String
        Dim p = If(f = "", "", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, f))
        If p = "" OrElse Directory.Exists(p) OrElse restore AndAlso Not File.Exists(p) Then Throw Fail($"Cannot open backup device '{f}'. Operating system error 2(The system cannot find the file specified.).")
        Return p
    End Function

    ' select [top n] * | a, [b]=c from [dbo.]T [where x=@p [and ...]] [order by a [asc|desc], ...]
    Private Function Query(text As String) As DataTable
        Dim m = Check(SelectRx.Match(text), text)
        Dim t = Table(m.Groups("t").Value)
        Dim cols = If(m.Groups("c").Value.Trim() = "*",
            t.Columns.Cast(Of DataColumn).Select(Function(c) {c.ColumnName, c.ColumnName}),
            Items(m.Groups("c").Value, ",", "^\s*(?:(?<a>" & Nm & ")\s*=\s*)?(?<s>" & Nm & ")\s*$").Select(Function(i) {Bare(If(i.Groups("a").Success, i.Groups("a"), i.Groups("s")).Value), Col(t, i.Groups("s").Value)})).ToList()
        Dim rows As IEnumerable(Of DataRow) = t.Rows.Cast(Of DataRow).ToList()
        If m.Groups("o").Success Then rows = t.Select("", String.Join(",", Items(m.Groups("o").Value, ",", "^\s*(?<c>" & Nm & ")(?:\s+(?<d>asc|desc))?\s*$").Select(Function(o) $"[{Col(t, o.Groups("c").Value)}] {o.Groups("d").Value}")))
        If m.Groups("w").Success Then
            For Each w In Items(m.Groups("w").Value, "\s+and\s+", "^\s*(?<c>" & Nm & ")\s*=\s*(?<p>@\w+)\s*$")
                Dim c = t.Columns(Col(t, w.Groups("c").Value))
                Dim v = Convert.ChangeType(Arg(w.Groups("p").Value), c.DataType, CultureInfo.InvariantCulture)
                rows = rows.Where(Function(r) v.Equals(r(c))).ToList()
            Next
        End If
        If m.Groups("n").Success Then rows = rows.Take(CInt(m.Groups("n").Value))
        Dim res As New DataTable(t.TableName)
        For Each c In cols
            res.Columns.Add(c(0), t.Columns(c(1)).DataType)
        Next
        For Each r In rows
            res.Rows.Add(cols.Select(Function(c) r(c(1))).ToArray())
        Next
        Return res
    End Function

    Private Function RunProc() As DataTable
        Dim res As DataTable = Nothing
        Select Case CommandText.ToLowerInvariant()
            Case "s10s_khoasochungtu"
                Dim t = Table("S10T_KhoaSoCT"), nam = CInt(Arg("@Nam"))
                For thang = 1 To 12
                    If t.Select($"Nam={nam} AND Thang={thang}").Length = 0 Then t.Rows.Add(nam, thang, False)
                Next
                res = Query("select * from S10T_KhoaSoCT where Nam=@Nam order by Thang")
            Case "s10s_capnhatkhoasochungtu"
                Dim t = Table("S10T_KyKhoaSo")
                t.Rows.Clear()
                t.Rows.Add(CInt(Arg("@Nam")), CInt(Arg("@Thang")))
            Case "s_ghilog_thanhlydl"
                Dim k = CInt(Arg("@Type"))
                If k = 0 OrElse k = 1 Then Table("SYS_NhatKyHT").Rows.Add({"TLDL", "PHDL"}(k), Now, "", {"Thanh lý dữ liệu", "Phục hồi dữ liệu"}(k))
            Case "sys_getthongtinhethong"
                res = Query("select * from SYS_NhatKyHT where LoaiNhatKy=@LoaiNhatKy order by NgayGio desc")
            Case "s00s_thanhlydulieu"
                Dim k = CInt(Arg("@Type"))
                If k = 1 OrElse k = 3 Then Table("SYS_NhatKyHT").Rows.Clear()
            Case "s00s_chuyensodu_kho", "s00s_chuyensodu_cnphaithu", "s00s_chuyensodu_cnphaitra", "s00s_chuyensodu_tien", "s00s_tinhgiavon"
                ' Their work is on accounting data the stand-in does not hold.
            Case Else
                Throw Fail($"Could not find stored procedure '{CommandText}'.")
        End Select
        Table("StandIn_Journal").Rows.Add(CommandText, String.Join(";", sql.Parameters.Cast(Of SqlParameter).Select(Function(p) p.ParameterName & "=" & Convert.ToString(p.Value, CultureInfo.InvariantCulture))))
        Conn.Changed()
        Return res
    End Function

    Private Function Arg(name As String) As Object
        If Not sql.Parameters.Contains(name) Then Throw Fail(If(CommandType = CommandType.StoredProcedure, $"Procedure or function '{CommandText}' expects parameter '{name}', which was not supplied.", $"Must declare the scalar variable ""{name}""."))
        Return sql.Parameters(name).Value
    End Function

    Private Function Table(name As String) As DataTable
        name = Bare(name)
        If Not Conn.Store.Tables.Contains(name) Then Throw Fail($"Invalid object name '{name}'.")
        Return Conn.Store.Tables(name)
    End Function

    Private Shared Function Col(t As DataTable, name As String) As String
        name = Bare(name)
        If Not t.Columns.Contains(name) Then Throw Fail($"Invalid column name '{name}'.")
        Return t.Columns(name).ColumnName
    End Function

    Private Shared Function Bare(name As String) As String
        Return name.Trim("["c, "]"c)
    End Function

    Private Shared Function Items(text As String, sep As String, rx As String) As List(Of Match)
        Return Regex.Split(text, sep, Opt).Select(Function(s) Check(Regex.Match(s, rx, Opt), s)).ToList()
    End Function

    Private Shared Function Check(m As Match, text As String) As Match
        If Not m.Success Then Throw Fail($"Incorrect syntax near '{text.Trim()}'.")
        Return m
    End Function

    Private Shared Function Fail(message As String) As Exception
        Return New StandInException(message)
    End Function
End Class
