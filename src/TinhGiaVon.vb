''' <summary>
''' Runs a cost-calculation stored procedure for a year and month range chosen on a form. On load
''' the form sets the year and both month boxes to the current date. The button wraps the call in a
''' transaction on the shared connection object, committing on success or rolling back and
''' rethrowing, so the click handler can restore the cursor and show the error.
''' </summary>
Public Class TinhGiaVon
    Dim o As sys_ConData.sys_ConData
    Public lg As String = "v"
    Dim strUser As String = ""
    Public Sub New()
        InitializeComponent()
        ' Created here, before Load fires, because cmdThucHien reuses this one object for every
        ' transaction.
        o = New sys_ConData.sys_ConData
    End Sub
    Private Sub TinhGiaVon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadForm()
        Catch ex As Exception
            MsgBox("Lỗi:" & ex.Message, , "Thong Bao")
            Me.Close()
        End Try
    End Sub
    Private Sub btnTinh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTinh.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            cmdThucHien()
            Me.Cursor = Cursors.Default
            MsgBox("Tính thành công.", , "Thong Bao")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Lỗi:" & ex.Message, , "Thong Bao")
        End Try
    End Sub
    Private Sub cmdThucHien()
        Try
            With o
                .BeginTransaction()
                .Add_NewCommand("S00S_TinhGiaVon", sys_ConData.sys_ConData.cmdType.StoredProcedure)
                .Add_MyParametersCommand("@Nam", SqlDbType.Int, Me.numNam.Value)
                .Add_MyParametersCommand("@TuThang", SqlDbType.Int, Me.numTuThang.Value)
                .Add_MyParametersCommand("@DenThang", SqlDbType.Int, Me.numDenThang.Value)
                .Add_MyParametersCommand("@MaHang", SqlDbType.NVarChar, "")

                .ExecCommand_NoReturn(.Get_NewCommand())
                .CommitTransaction()
            End With
        Catch ex As Exception
            ' Undoes the transaction begun at the top of cmdThucHien when any step fails.
            o.RollBackTransaction()
            Throw ex
        End Try
    End Sub
    Private Sub LoadForm()
        Try
            Me.numNam.Value = Now.Year
            ' In May, for example, both month boxes become 5, so a click with the defaults covers
            ' only that month.
            Me.numTuThang.Value = Now.Month
            Me.numDenThang.Value = Now.Month
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
