' Fills the cboLoaiCT picker with Code and Name pairs from dbo.SYS_LoaiNhatKyHT when the form
' loads. On each btnLayDL click it runs sys_GetThongTinHeThong with the picked code and binds the
' returned table to grid g. All database work goes through the one shared o object. After every
' binding, FormatGrid applies the layout stored under the key NhatKyHeThong.g, and the same key is
' used to save the layout when aaSaveFormatGrids is raised.
Imports sys_ConData.sys_ConData
Imports sys_Utility.sys_Utility
Public Class NhatKyHeThong
    Dim o As New sys_ConData.sys_ConData
    Public lg As String = "v"
    Dim strUser As String = ""
    Dim dtInfo As DataTable
    Dim drInfo As DataRow
    Sub New()
        InitializeComponent()
    End Sub
    Private Sub NhatKyHeThong_aaSaveFormatGrids(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.aaSaveFormatGrids
        SaveFormatGrid(g, "NhatKyHeThong." & "g", o)
    End Sub
    ''' <summary>
    ''' LoadForm has already shown the error before rethrowing, so this handler only closes the
    ''' form, with no second message.
    ''' </summary>
    Private Sub NhatKyHeThong_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            LoadForm()
        Catch ex As Exception
            Me.Close()
        End Try
    End Sub
    Private Sub GetData()
        Try
            o.Add_NewCommand("sys_GetThongTinHeThong", cmdType.StoredProcedure)
            o.Add_MyParametersCommand("@LoaiNhatKy", SqlDbType.NVarChar, cboLoaiCT.aaValueCode)
            dtInfo = o.ExecCommand_ReturnTable(o.Get_NewCommand)
            g.DataSource = dtInfo
            FormatGrid()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub LoadForm()
        Try
            Dim dt As DataTable = o.ExecQuery_ReturnTable("select Code=MaLoai, [Name]=TenLoai from dbo.SYS_LoaiNhatKyHT")
            cboLoaiCT.aaDataSource = dt
        Catch ex As Exception
            MsgBox("Lỗi:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Thong Bao")
            Throw ex
        End Try
    End Sub
    Private Sub FormatGrid()
        Try
            g.Row = -1
            SetFormatGrid(g, "NhatKyHeThong." & "g", o, lg)
            Dim i As Integer
            ' The loop starts at g.Cols.Fixed, so fixed header columns are never hidden. A stored
            ' width from 0 to 5 marks a column to hide: width 3 is hidden, while width 6 or a
            ' negative width stays visible.
            For i = g.Cols.Fixed To g.Cols.Count - 1
                If (g.Cols(i).Width <= 5) And (g.Cols(i).Width >= 0) Then
                    g.Cols(i).Visible = False
                End If
            Next
        Catch e As Exception
            MsgBox("Không lấy được định dạng lưới.", MsgBoxStyle.OkOnly, "Thong Bao")
        End Try

    End Sub

    Private Sub btnLayDL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLayDL.Click
        Try
            GetData()
        Catch ex As Exception
            MsgBox("Lỗi:" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Thong Bao")
        End Try
    End Sub
End Class
