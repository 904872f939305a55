Imports Xunit

' The rules that every screen's work rests on in sys_ConData.
Public Class ConDataTests
    ''' <summary>
    ''' Every test starts from a fresh copy of the seed database, so a count taken at its start is
    ''' measured against a known state.
    ''' </summary>
    Public Sub New()
        ResetDatabase()
    End Sub

    Private Shared Function LogCount() As Integer
        Return Db("select * from SYS_NhatKyHT").Rows.Count
    End Function

    Private Shared Sub WriteLog(ByVal o As sys_ConData.sys_ConData)
        ' A stored procedure call; with no transaction open, Run opens a connection and closes it
        ' after the call, and inside a transaction the call joins the open one.
        o.Add_NewCommand("S_GhiLog_ThanhLyDL", sys_ConData.sys_ConData.cmdType.StoredProcedure)
        o.Add_MyParametersCommand("@Type", SqlDbType.NVarChar, 0)
        o.ExecCommand_NoReturn(o.Get_NewCommand)
    End Sub

    <Fact>
    Public Sub RollBackUndoesTheTransactionAndDoesNothingWithoutOne()
        Dim before As Integer = LogCount()
        Dim o As New sys_ConData.sys_ConData
        ' With no transaction open, tran is Nothing and RollBackTransaction returns at once; the
        ' last call in the test takes the same path, because EndTransaction cleared tran.
        o.RollBackTransaction()
        o.BeginTransaction()
        WriteLog(o)
        ' The failing query runs on the transaction's connection while the log row written above
        ' is still uncommitted, so the rollback has to remove that row for the count to match.
        Assert.ThrowsAny(Of Exception)(Sub() o.ExecQuery_ReturnTable("select * from NoSuchTable"))
        o.RollBackTransaction()
        Assert.Equal(before, LogCount())
        o.RollBackTransaction()
    End Sub

    <Fact>
    Public Sub CommandOutsideATransactionIsSavedAtOnce()
        Dim before As Integer = LogCount()
        WriteLog(New sys_ConData.sys_ConData)
        Assert.Equal(before + 1, LogCount())
    End Sub

    <Fact>
    Public Sub UpdateTableWritesAnEditedRowBack()
        Dim o As New sys_ConData.sys_ConData
        Dim dt As DataTable = o.ExecQuery_ReturnTable("select top 1 * from dbo.CompanyInfo")
        dt.Rows(0)("Company") = "Công ty Mới"
        ' ExecQuery_ReturnTable left its own select as the current command; this select on the
        ' whole table is the one the command builder uses to derive the UPDATE.
        o.Add_NewCommand("select * from CompanyInfo", sys_ConData.sys_ConData.cmdType.Text)
        o.UpdateTable(o.Get_NewCommand, dt)
        Assert.Equal("Công ty Mới", Db("select top 1 * from dbo.CompanyInfo").Rows(0)("Company"))
    End Sub
End Class
