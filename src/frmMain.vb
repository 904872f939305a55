' The main window: one button a screen of the system module.
Public Class frmMain
    Inherits Form

    Public Sub New()
        Text = "HỆ THỐNG"
        ' TopDown flow stacks the buttons in call order; with a default button height of 23 and
        ' margin of 3, the nine take 9 × 29 = 261 px, inside the 320 px client height.
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
        Controls.Add(pnl)
        ClientSize = New Size(220, 320)
        AddScreen(pnl, "Sao lưu dữ liệu", Function() New BackupDL)
        AddScreen(pnl, "Phục hồi dữ liệu", Function() New RestoreDL)
        AddScreen(pnl, "Thanh lý dữ liệu", Function() New ThanhLyDL)
        AddScreen(pnl, "Đơn vị triển khai", Function() New DonViTrienKhai)
        AddScreen(pnl, "Thông tin công ty", Function() New ThongTinCongTy)
        AddScreen(pnl, "Kết chuyển số dư", Function() New KetChuyenSoDu)
        AddScreen(pnl, "Khóa sổ chứng từ", Function() New KhoaSoChungTu)
        AddScreen(pnl, "Nhật ký hệ thống", Function() New NhatKyHeThong)
        AddScreen(pnl, "Tính giá vốn", Function() New TinhGiaVon)
    End Sub

    ''' <summary>
    ''' Each click calls create, so every click opens a fresh modeless window through Show; two
    ''' clicks give two independent copies of the same screen.
    ''' </summary>
    Private Sub AddScreen(ByVal pnl As FlowLayoutPanel, ByVal caption As String, ByVal create As Func(Of Form))
        Dim btn As New Button With {.Text = caption, .Width = 200}
        AddHandler btn.Click, Sub() create().Show()
        pnl.Controls.Add(btn)
    End Sub
End Class
