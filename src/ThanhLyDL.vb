' Runs a database clean-up after the user answers Yes to a warning prompt, started by the button
' or Ctrl+N. The checked radio button becomes a numeric Type passed to one stored procedure, then
' a second procedure runs, both in one transaction on the connection object made in the
' constructor. Success commits; any exception rolls back and shows the error.
Imports System.Data.SqlClient
Imports sys_ConData
Imports sys_InheritsForm
Imports sys_Utility
Imports ControlForms
Public Class ThanhLyDL
    Dim o As sys_ConData.sys_ConData
    Public lg As String = "v"
    Dim strUser As String = ""

    Public Sub New()
        InitializeComponent()
        o = New sys_ConData.sys_ConData
    End Sub

    Private Sub MyFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+N calls the click handler only when the button could itself be clicked, so a hidden
        ' or disabled button also blocks the shortcut.
        If e.KeyCode = Keys.N And e.Control = True Then
            If btnNhan.Enabled = True And btnNhan.Visible = True Then
                btnNhan_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub ThanhLyDuLieu()
        Try

            Me.Cursor = Cursors.WaitCursor
            Dim Type As Integer

            ' The first three radio buttons give Type 0, 1 and 2; if none of them is checked, Type
            ' falls to 3.
            If Me.radThanhLyCT_DK.Checked = True Then
                Type = 0
            ElseIf Me.radThanhLyALL.Checked = True Then
                Type = 1
            ElseIf Me.radTLCT.Checked = True Then
                Type = 2
            Else
                Type = 3
            End If
            With o
                ' The second procedure runs only if the first succeeded, and both are committed
                ' together.
                .BeginTransaction()
                'them du lieu vao cac bang xuat nhap
                .Add_NewCommand("S00S_ThanhLyDuLieu", sys_ConData.sys_ConData.cmdType.StoredProcedure)
                .Add_MyParametersCommand("@Type", SqlDbType.NVarChar, Type)
                .ExecCommand_NoReturn(.Get_NewCommand)


                .Add_NewCommand("S_GhiLog_ThanhLyDL", sys_ConData.sys_ConData.cmdType.StoredProcedure)
                .Add_MyParametersCommand("@Type", SqlDbType.NVarChar, 0)
                .ExecCommand_NoReturn(.Get_NewCommand)
                .CommitTransaction()
            End With
            Me.Cursor = Cursors.Default
            MsgBox("Thanh lý thành công.", MsgBoxStyle.OkOnly, "Thong Bao")
        Catch ex As Exception
            ' Rolls back whichever commands already ran; the cursor is reset here because the
            ' reset in the try block was skipped.
            o.RollBackTransaction()
            Me.Cursor = Cursors.Default
            MsgBox("Lỗi:" & ex.Message, MsgBoxStyle.OkOnly, "Thong Bao")
        End Try
    End Sub

    Private Sub btnNhan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNhan.Click
        If MsgBox("Bạn có chắc muốn thanh lý dữ liệu của chương trình không?" & vbCrLf & "Bạn vui lòng sao lưu dữ liệu trước khi thanh lý.", MsgBoxStyle.YesNo, "Thong Bao") = MsgBoxResult.Yes Then
            ThanhLyDuLieu()
        End If
    End Sub

End Class
