Imports sys_ConData.sys_ConData

Public Class BackupDL
    Private FileName As String
    Private o As sys_ConData.sys_ConData
    Public lg As String = "v"
    Private strUser As String = ""

     Sub New()
        ' khai báo cơ bản
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        o = New sys_ConData.sys_ConData()
    End Sub
    
    Private Sub MyFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.N And (e.Control = True) Then
            ' The shortcut only acts when the button itself could be clicked.
            If btnNhan.Enabled = True And btnNhan.Visible = True Then
                btnNhan_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub btnChonDD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChonDD.Click
        ' chon noi luu du lieu backup
        Dim s1(), s2() As String
        Dim SaveFileDialog1 As New SaveFileDialog
        Dim strPhanMem As String
        Dim oDocFile As New sys_ConData.sys_ConData()
        strPhanMem = oDocFile.DocFileText
        ' The database name is the text after "=" in the second ";"-separated part of the config
        ' text; fewer parts or no "=" throws here.
        s1 = strPhanMem.Split(";")
        s2 = s1(1).Split("=")
        SaveFileDialog1.Filter = "Backup files (*.bak)|*.bak|All files (*.*)|*.*"
        ' lay ten du lieu theo kieu nhu "tendulieu_yyMMdd_hhmmss.bak"
        FileName = s2(1) & "_" & Now.Year.ToString.Substring(2, 2) + IIf(Now.Month.ToString.Length = 1, "0" & Now.Month.ToString, Now.Month.ToString) + IIf(Now.Day.ToString.Length = 1, "0" & Now.Day.ToString, Now.Day.ToString)
        ' Each part is padded to two digits, e.g. hour 9 → "09", so the name looks like
        ' name_yyMMdd_HHmmss.bak.
        FileName = FileName & "_" & IIf(Now.Hour.ToString.Length = 1, "0" & Now.Hour.ToString, Now.Hour.ToString)
        FileName = FileName & IIf(Now.Minute.ToString.Length = 1, "0" & Now.Minute.ToString, Now.Minute.ToString)
        FileName = FileName & IIf(Now.Second.ToString.Length = 1, "0" & Now.Second.ToString, Now.Second.ToString) + ".bak"
        ' If the dialog is cancelled, the box keeps its text.
        SaveFileDialog1.FileName = FileName
        SaveFileDialog1.RestoreDirectory = False ' khong lay thu muc goc
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtFileName.aaText = SaveFileDialog1.FileName
            Me.FileName = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub btnNhan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNhan.Click
        ' khai bao bien
        Dim s1(), s2() As String
        Dim strSQL, strPhanMem As String
        Dim oDocFile As sys_ConData.sys_ConData
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The path in the box is the target, picked with "..." or typed.
            FileName = txtFileName.aaText
            oDocFile = New sys_ConData.sys_ConData
            strPhanMem = oDocFile.DocFileText
            s1 = strPhanMem.Split(";")
            s2 = s1(1).Split("=")
            ' Single quotes in the path are doubled so it stays inside the T-SQL string; the file
            ' is written on the database server's disk.
            strSQL = "use master backup database " & s2(1) & " to disk='" & Replace(FileName, "'", "''") & "'"
            ' add sql string to o
            o.Add_NewCommand(strSQL, sys_ConData.sys_ConData.cmdType.Text)
            ' call  command
            o.ExecCommand_NoReturn(o.Get_NewCommand)
            Me.Cursor = Cursors.Default
            MsgBox("Đã tạo bản sao lưu", MsgBoxStyle.Information, "ixlaNix")
            Me.Close()
        Catch ex As Exception
            ' The cursor is reset on both paths.
            Me.Cursor = Cursors.Default
            MsgBox("Lỗi:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Thong Bao")
        End Try
    End Sub

End Class
