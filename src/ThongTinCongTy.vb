' Edits the single company-information record kept in dbo.CompanyInfo. On load the first row is
' fetched into dtInfo and held in drInfo, and SetDataToControl copies its columns into the form's
' controls. If loading fails, an error message is shown and the form closes. Saving, by button or
' F4, copies the control values back into the row and writes the table inside a transaction.
Imports sys_ConData.sys_ConData
Imports sys_Utility.sys_Utility

Public Class ThongTinCongTy
    ''' <summary>
    ''' Shared by the load and save paths, so its transaction calls must stay paired.
    ''' </summary>
    Dim o As sys_ConData.sys_ConData
    Public lg As String = "v"
    Dim strUser As String = ""
    '-----------------------------------------------
    Dim dtInfo As DataTable
    Dim drInfo As DataRow
    '-----------------------------------------------
    Public Sub New()
        InitializeComponent()
        o = New sys_ConData.sys_ConData
    End Sub
    Private Sub ThongTinCongTy_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadForm()
        Catch ex As Exception
            Me.Close()
        End Try
    End Sub
    '--------------------------------------------------------------------------------
    Private Sub MyFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        'F4: Save
        If e.KeyCode = Keys.F4 AndAlso (btnF4.Enabled And btnF4.Visible) Then btnF4_Click(Nothing, Nothing)
    End Sub
    Private Sub btnF4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnF4.Click
        Save()
    End Sub
    Private Sub btnChonFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChonFont.Click
        ' Once a first save has added a row, Count is 1 here and the stored font name is used
        ' instead.
        If dtInfo.Rows.Count = 0 Then
            dlg_Font.Font = New Font("Times New Roman", 36, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point)
        Else

            ' Only the name comes from the record: a stored "Arial" opens the dialog as Arial at
            ' 36, bold italic.
            dlg_Font.Font = New Font(dtInfo.Rows(0)("Font").ToString(), 36, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point)
        End If

        If dlg_Font.ShowDialog = DialogResult.OK Then
            txtFont.aaText = dlg_Font.Font.Name
            txtSize.aaText = dlg_Font.Font.Size.ToString
        End If
    End Sub
    '--------------------------------------------------------------------------------
    Private Sub GetData()
        Try
            dtInfo = o.ExecQuery_ReturnTable("select top 1 * from dbo.CompanyInfo")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub GetDataControl()
        ' With no record yet, the first save adds one.
        If drInfo Is Nothing Then drInfo = dtInfo.Rows.Add()
        GetDataFromControl(drInfo, Me)
    End Sub
    Private Sub SetDataControl()
        Call SetDataToControl(drInfo, Me)
    End Sub
    Private Sub LoadForm()
        Try
            Call GetData()
            ' With no stored record, drInfo stays Nothing until a save and the controls keep their
            ' designer defaults, Times New Roman at 36.
            If dtInfo.Rows.Count > 0 Then
                drInfo = dtInfo.Rows(0)
                Call SetDataControl()
            End If
        Catch ex As Exception
            MsgBox("Lỗi:" + vbNewLine + ex.Message, MsgBoxStyle.OkOnly, "Thong Bao")
            ' The rethrow reaches the Load handler, which closes the form.
            Throw ex
        End Try
    End Sub
    Private Sub Save()
        Try
            GetDataControl()
            o.BeginTransaction()
            ' UpdateTable uses this command with dtInfo to write the pending row changes within
            ' the open transaction.
            o.Add_NewCommand("select * from CompanyInfo", sys_ConData.sys_ConData.cmdType.Text)
            o.UpdateTable(o.Get_NewCommand, dtInfo)
            o.CommitTransaction()
            MsgBox("Lưu thành công!", , "Thong Bao")
        Catch ex As Exception
            ' drInfo keeps its edited values after rollback, so saving again retries the same
            ' data.
            o.RollBackTransaction()
            MsgBox("Lưu thất bại!" + vbNewLine + ex.Message, , "Thong Bao")
        End Try
    End Sub
End Class
