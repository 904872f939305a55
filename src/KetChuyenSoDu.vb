Public Class KetChuyenSoDu
    ''' <summary>
    ''' Created in the constructor and shared by all four methods; each one opens and closes its own
    ''' transaction on it.
    ''' </summary>
    Dim o As sys_ConData.sys_ConData
    Public lg As String = "v"
    Dim strUser As String = ""

    Public Sub New()
        InitializeComponent()
        o = New sys_ConData.sys_ConData
    End Sub

    Private Sub KetChuyenSoDu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Any error while loading is shown and the form closes instead of opening
        ' half-initialised.
        Try
            Call LoadForm()
        Catch ex As Exception
            MsgBox("Lỗi:" & ex.Message, , "Thong Bao")
            Me.Close()
        End Try
    End Sub
    Private Sub KetChuyen_Kho()
        Try
            ' Rollback in the Catch undoes this transaction, and the rethrow hands the message to
            ' btnThucHien_Click.
            o.BeginTransaction()
            With o
                .Add_NewCommand("S00S_ChuyenSoDu_Kho", sys_ConData.sys_ConData.cmdType.StoredProcedure)
                ' The date goes to the procedure as text formatted by DateForSQL rather than as a
                ' date-typed parameter.
                .Add_MyParametersCommand("@Ngay", SqlDbType.NVarChar, sys_Utility.sys_Utility.DateForSQL(dtpNgay.aaValue))

                .ExecCommand_NoReturn(.Get_NewCommand)
            End With
            o.CommitTransaction()
        Catch ex As Exception
            o.RollBackTransaction()
            Throw ex
        End Try
    End Sub
    Private Sub KetChuyen_CNPhaiThu()
        Try
            o.BeginTransaction()
            With o
                .Add_NewCommand("S00S_ChuyenSoDu_CNPhaiThu", sys_ConData.sys_ConData.cmdType.StoredProcedure)
                .Add_MyParametersCommand("@Ngay", SqlDbType.NVarChar, sys_Utility.sys_Utility.DateForSQL(dtpNgay.aaValue))

                .ExecCommand_NoReturn(.Get_NewCommand)
            End With
            o.CommitTransaction()
        Catch ex As Exception
            o.RollBackTransaction()
            Throw ex
        End Try
    End Sub
    Private Sub KetChuyen_CNPhaiTra()
        Try
            o.BeginTransaction()
            With o
                .Add_NewCommand("S00S_ChuyenSoDu_CNPhaiTra", sys_ConData.sys_ConData.cmdType.StoredProcedure)
                .Add_MyParametersCommand("@Ngay", SqlDbType.NVarChar, sys_Utility.sys_Utility.DateForSQL(dtpNgay.aaValue))

                .ExecCommand_NoReturn(.Get_NewCommand)
            End With
            o.CommitTransaction()
        Catch ex As Exception
            o.RollBackTransaction()
            Throw ex
        End Try
    End Sub
    Private Sub KetChuyen_Tien()
        Try
            o.BeginTransaction()
            With o
                .Add_NewCommand("S00S_ChuyenSoDu_Tien", sys_ConData.sys_ConData.cmdType.StoredProcedure)
                .Add_MyParametersCommand("@Ngay", SqlDbType.NVarChar, sys_Utility.sys_Utility.DateForSQL(dtpNgay.aaValue))

                .ExecCommand_NoReturn(.Get_NewCommand)
            End With
            o.CommitTransaction()
        Catch ex As Exception
            o.RollBackTransaction()
            Throw ex
        End Try
    End Sub
    Private Sub LoadForm()
        Try

            ' Defaults the date to the current moment.
            dtpNgay.aaValue = Now
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub btnThucHien_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThucHien.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Only the first checked option runs. If none is checked, no procedure runs, yet the
            ' success message below still appears.
            If radTonKhoDK.Checked = True Then
                Call KetChuyen_Kho()
            ElseIf radCNPhaiThu.Checked = True Then
                Call KetChuyen_CNPhaiThu()
            ElseIf radCNPhaiTra.Checked = True Then
                Call KetChuyen_CNPhaiTra()
            ElseIf radTien.Checked = True Then
                Call KetChuyen_Tien()
            End If
            Me.Cursor = Cursors.Default
            MsgBox("Kết chuyển thành công.", , "Thong Bao")
        Catch ex As Exception
            ' Restores the cursor here too, because an exception skips the reset above.
            Me.Cursor = Cursors.Default
            MsgBox("Lỗi:" & ex.Message, , "Thong Bao")
        End Try
    End Sub

End Class
