' Restores the database named in the connection text from a backup file that is either chosen with
' btnChonDD or typed into txtFileName. btnNhan, or Ctrl+N while that button is enabled and
' visible, takes the database name from the second semicolon-separated part of DocFileText. It
' then puts the database into single-user and then restricted-user mode, restores it with replace,
' returns it to multi-user mode and runs S_GhiLog_ThanhLyDL with @Type 1. On success the form
' closes; all statements go through the one o object.
Imports sys_ConData.sys_ConData
Public Class RestoreDL
    Private FileName As String
    Sub New()
        InitializeComponent()
    End Sub
    Dim o As New sys_ConData.sys_ConData
    Public lg As String = "v"
    Dim strUser As String = ""
    Private Sub MyFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.N And e.Control Then
            If Me.btnNhan.Enabled = True And Me.btnNhan.Visible = True Then
                Call btnNhan_Click(Nothing, Nothing)
            End If
        End If
    End Sub
    Private Sub btnChonDD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChonDD.Click
        Dim dlg As New OpenFileDialog
        dlg.Filter = "Backup files (*.bak)|*.bak|All files (*.*)|*.*"
        dlg.RestoreDirectory = False
        If dlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            Me.txtFileName.aaText = dlg.FileName
            ' Chấp nhận reads the box again, so a typed path is used too.
            FileName = Me.txtFileName.aaText
        End If
    End Sub

    Private Sub btnNhan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNhan.Click
        Dim clsDoc As New sys_ConData.sys_ConData
        Dim strKetNoi As String
        Dim arrTam() As String
        Dim arrFile() As String
        strKetNoi = clsDoc.DocFileText()
        arrTam = strKetNoi.Split(";"c)
        ' Takes the value after the first equals sign of the second part, so
        ' Server=A;Database=Sales;... gives Sales. Text with fewer parts, or with no equals sign
        ' in that part, throws before the Try.
        arrFile = arrTam(1).Split("="c)
        Dim Cs As String
        ' Brackets, with any closing bracket doubled, keep the name one identifier: Sa]les becomes
        ' [Sa]]les].
        Dim strDB As String = "[" & Replace(Trim(arrFile(1)), "]", "]]") & "]"
        FileName = Me.txtFileName.aaText
        ' Doubles single quotes so the path stays one string literal: a'b.bak becomes a''b.bak.
        Dim strFile As String = Replace(FileName, "'", "''")
        Try

            Me.Cursor = Cursors.WaitCursor
            ' Each of these statements starts with use master, so the session is not inside the
            ' database being altered and restored. ROLLBACK IMMEDIATE ends other sessions' open
            ' work instead of waiting for it.
            Cs = "use master ALTER DATABASE " & strDB & " SET SINGLE_USER WITH ROLLBACK IMMEDIATE"
            o.Add_NewCommand(Cs, cmdType.Text)
            o.ExecCommand_NoReturn(o.Get_NewCommand)
            Cs = "use master ALTER DATABASE " & strDB & " SET RESTRICTED_USER WITH ROLLBACK IMMEDIATE"
            o.Add_NewCommand(Cs, cmdType.Text)
            o.ExecCommand_NoReturn(o.Get_NewCommand)
            Cs = "use master restore database " & strDB & " from disk='" & strFile & "' with replace"
            o.Add_NewCommand(Cs, cmdType.Text)
            o.ExecCommand_NoReturn(o.Get_NewCommand)
            Cs = "alter database " & strDB & " SET MULTI_USER"
            o.Add_NewCommand(Cs, cmdType.Text)
            o.ExecCommand_NoReturn(o.Get_NewCommand)
            o.Add_NewCommand("S_GhiLog_ThanhLyDL", cmdType.StoredProcedure)
            o.Add_MyParametersCommand("@Type", SqlDbType.NVarChar, 1)
            o.ExecCommand_NoReturn(o.Get_NewCommand)
            Me.Cursor = Cursors.Default
            MsgBox("Đã phục hồi", MsgBoxStyle.Information, "ixlaNix")

            Me.Close()

        Catch ex As Exception
            ' Any failed step skips the rest and the log entry; the database is still set back to
            ' MULTI_USER, and the first error is the one shown.
            Me.Cursor = Cursors.Default
            o.RollBackTransaction()
            Try
                o.Add_NewCommand("alter database " & strDB & " SET MULTI_USER", cmdType.Text)
                o.ExecCommand_NoReturn(o.Get_NewCommand)
            Catch
            End Try
            MsgBox("Lỗi: " & ex.Message, MsgBoxStyle.OkOnly, "Thong Bao")

        End Try
    End Sub
End Class
