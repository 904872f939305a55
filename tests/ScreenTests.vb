Imports System.Text.RegularExpressions
Imports Xunit

' One test a job, through the screens as the program joins them, then the rules the jobs rest on.
Public Class ScreenTests
    Implements IDisposable

    ''' <summary>
    ''' Each test starts from a fresh copy of the seed database file.
    ''' </summary>
    Public Sub New()
        ResetDatabase()
    End Sub

    ''' <summary>
    ''' The form list is copied before disposing because disposing changes Application.OpenForms;
    ''' without this, a later test that takes the newest open form could get one left over from an
    ''' earlier test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Show runs inside Answering, so any message box the form raises while loading is closed with
    ''' OK instead of blocking the test.
    ''' </summary>
    Private Shared Function Open(Of T As Form)(ByVal f As T) As T
        Answering(Sub() f.Show())
        Return f
    End Function

    ''' <summary>
    ''' The first column of the first row; it throws when the query returns no rows.
    ''' </summary>
    Private Shared Function Cell(ByVal sql As String) As Object
        Return Db(sql).Rows(0)(0)
    End Function

    <Fact>
    Public Sub MainWindowOpensEachScreenAndEscClosesIt()
        Dim main As Form = Open(New frmMain)
        Dim names As New List(Of String)
        ' The first control of the main window must hold only buttons, in the order of the
        ' expected screen names below.
        For Each b As Button In main.Controls(0).Controls
            Dim screen As Form = Nothing
            Answering(Sub()
                          b.PerformClick()
                          ' The newest entry of OpenForms is taken as the screen this click
                          ' opened.
                          screen = Application.OpenForms(Application.OpenForms.Count - 1)
                      End Sub)
            names.Add(screen.GetType().Name)
            ' Escape reaches Template_4's KeyDown through OnKeyDown and calls Close, and a form
            ' shown modelessly is disposed on Close.
            Press(screen, Keys.Escape)
            Assert.True(screen.IsDisposed)
        Next
        Assert.Equal({"BackupDL", "RestoreDL", "ThanhLyDL", "DonViTrienKhai", "ThongTinCongTy", "KetChuyenSoDu", "KhoaSoChungTu", "NhatKyHeThong", "TinhGiaVon"}, names)
    End Sub

    ' Backs the database up through BackupDL's "..." and Chấp nhận; returns the name the dialog offered.
    Private Shared Function Backup(ByVal path As String) As String
        ' Deleting the file first means a later File.Exists check can pass only if this backup
        ' wrote it.
        IO.File.Delete(path)
        Dim f As BackupDL = Open(New BackupDL)
        Dim offered As New List(Of String)
        ' The "..." button opens a file dialog, and PickFile records the name the dialog proposed
        ' before typing path over it.
        Answering(Sub() Click(f, "btnChonDD"), PickFile(path, offered))
        ' Exactly one success box is expected, so an added error box would fail here.
        Assert.Equal({"ixlaNix: Đã tạo bản sao lưu"}, Answering(Sub() Click(f, "btnNhan")))
        Return offered(0)
    End Function

    <Fact>
    Public Sub BackupWritesTheDatabaseToTheChosenFileAndNeedsOne()
        Dim f As BackupDL = Open(New BackupDL)
        ' Ctrl+N with no file chosen must show exactly one error box and leave the screen open.
        Dim shown As List(Of String) = Answering(Sub() Press(f, Keys.Control Or Keys.N))
        Assert.StartsWith("Thong Bao: Lỗi:", shown.Single())
        Assert.False(f.IsDisposed)

        Dim path As String = Beside("saved.bak")
        ' The proposed name is KeToan_, two groups of six digits joined by an underscore, then
        ' .bak.
        Assert.Matches("^KeToan_\d{6}_\d{6}\.bak$", Backup(path))
        Assert.True(IO.File.Exists(path))

        ' A path typed into the box is the one used.
        Dim typed As String = Beside("typed.bak")
        IO.File.Delete(typed)
        ' A new BackupDL, never given the dialog, shows that text set straight into txtFileName is
        ' used as the target.
        f = Open(New BackupDL)
        Find(Of sg_Controls.sg_TextBox)(f, "txtFileName").aaText = typed
        Assert.Equal({"ixlaNix: Đã tạo bản sao lưu"}, Answering(Sub() Click(f, "btnNhan")))
        Assert.True(IO.File.Exists(typed))
    End Sub

    ' Restores through RestoreDL's "..." and Chấp nhận; returns the message boxes shown.
    Private Shared Function Restore(ByVal path As String) As List(Of String)
        Dim f As RestoreDL = Open(New RestoreDL)
        ' With path Nothing no file is picked, which lets a caller test the no-file error.
        If path IsNot Nothing Then Answering(Sub() Click(f, "btnChonDD"), PickFile(path))
        Return Answering(Sub() Click(f, "btnNhan"))
    End Function

    ' Removes every row of the table.
    Private Shared Sub Empty(ByVal table As String)
        Dim o As New sys_ConData.sys_ConData
        ' ExecQuery_ReturnTable leaves this select as o's current command, so Get_NewCommand gives
        ' UpdateTable the same select, and the command builder derives a DELETE for each row
        ' marked deleted.
        Dim dt As DataTable = o.ExecQuery_ReturnTable("select * from " & table)
        For Each r As DataRow In dt.Rows
            r.Delete()
        Next
        o.UpdateTable(o.Get_NewCommand, dt)
    End Sub

    Private Shared Sub ChangeCompany(ByVal name As String)
        Dim o As New sys_ConData.sys_ConData
        ' Only the first row is changed; this throws if CompanyInfo has no rows.
        Dim dt As DataTable = o.ExecQuery_ReturnTable("select * from CompanyInfo")
        dt.Rows(0)("Company") = name
        o.UpdateTable(o.Get_NewCommand, dt)
    End Sub

    <Fact>
    Public Sub RestoreBringsBackTheBackupAndLogsIt()
        Assert.StartsWith("Thong Bao: Lỗi:", Restore(Nothing).Single())
        ' Even after the failed restore, the last recorded call switches the database back to
        ' multi_user.
        Assert.Equal("alter database(multi_user)", Calls().Last())
        Dim path As String = Beside("restore.bak")
        Backup(path)
        ' The name is read after the backup and before the change, so only a working restore can
        ' bring it back.
        Dim seedName As Object = Cell("select Company from CompanyInfo")
        ChangeCompany("Đã đổi")
        Assert.Equal({"ixlaNix: Đã phục hồi"}, Restore(path))
        Assert.Equal(seedName, Cell("select Company from CompanyInfo"))
        ' The log must hold exactly one PHDL row, and the failed restore earlier must not have
        ' added one.
        Assert.Equal(1, Db("select * from SYS_NhatKyHT").Rows.Cast(Of DataRow).Count(Function(r) r("LoaiNhatKy").Equals("PHDL")))

        ' A path typed into the box is the one used.
        ChangeCompany("Đã đổi")
        Dim f As RestoreDL = Open(New RestoreDL)
        Find(Of sg_Controls.sg_TextBox)(f, "txtFileName").aaText = path
        Assert.Equal({"ixlaNix: Đã phục hồi"}, Answering(Sub() Click(f, "btnNhan")))
        Assert.Equal(seedName, Cell("select Company from CompanyInfo"))
    End Sub

    <Fact>
    Public Sub RestoreQuotesTheDatabaseNameAndThePath()
        ' An apostrophe ends a T-SQL string literal and a closing bracket ends a bracketed name,
        ' so the path and the database name must both be escaped for this restore to succeed.
        Dim path As String = Beside("it's.bak")
        Backup(path)
        Dim conn As String = Beside("KetNoi.txt")
        Dim text As String = IO.File.ReadAllText(conn)
        Try
            IO.File.WriteAllText(conn, text.Replace("Initial Catalog=KeToan", "Initial Catalog=Ke]Toan"))
            ChangeCompany("Đã đổi")
            Assert.Equal({"ixlaNix: Đã phục hồi"}, Restore(path))
        Finally
            ' KetNoi.txt is put back even when an assertion fails, so later tests still connect to
            ' the usual catalog.
            IO.File.WriteAllText(conn, text)
        End Try
    End Sub

    <Fact>
    Public Sub ThanhLyPurgesInTheChosenModeAndLogsIt()
        Dim f As ThanhLyDL = Open(New ThanhLyDL)
        Dim modes() As String = {"radThanhLyCT_DK", "radThanhLyALL", "radTLCT", "radNhatKy"}
        For Each m As String In modes
            Find(Of RadioButton)(f, m).Checked = True
            ' Each click's confirmation box is answered Yes.
            Answering(Sub() Click(f, "btnNhan"), Function(d) DialogResult.Yes)
        Next
        ' The modes in the order listed map to @Type 0 through 3, and each purge is followed by
        ' one log call that always passes @Type=0.
        Assert.Equal({"S00S_ThanhLyDuLieu(@Type=0)", "S_GhiLog_ThanhLyDL(@Type=0)", "S00S_ThanhLyDuLieu(@Type=1)", "S_GhiLog_ThanhLyDL(@Type=0)",
                      "S00S_ThanhLyDuLieu(@Type=2)", "S_GhiLog_ThanhLyDL(@Type=0)", "S00S_ThanhLyDuLieu(@Type=3)", "S_GhiLog_ThanhLyDL(@Type=0)"}, Calls())
        ' Although four log calls are recorded, the log table ends with a single TLDL row.
        Assert.Equal({"TLDL"}, Db("select * from SYS_NhatKyHT").Rows.Cast(Of DataRow).Select(Function(r) r("LoaiNhatKy")))
    End Sub

    <Fact>
    Public Sub ThanhLyAsksOnCtrlNAndDoesNothingOnNo()
        Dim f As ThanhLyDL = Open(New ThanhLyDL)
        ' The confirmation box is answered No, so no procedure call may be recorded.
        Dim shown As List(Of String) = Answering(Sub() Press(f, Keys.Control Or Keys.N), Function(d) DialogResult.No)
        Assert.StartsWith("Thong Bao: Bạn có chắc muốn thanh lý", shown.Single())
        Assert.Empty(Calls())
    End Sub

    <Fact>
    Public Sub DonViTrienKhaiSavesItsRowAndCopiesTheLogo()
        Dim f As DonViTrienKhai = Open(New DonViTrienKhai)
        ' The seed row's ID1 is 001.
        Assert.Equal("001", Find(Of sg_Controls.sg_TextBox)(f, "txtID1").aaText)
        Find(Of sg_Controls.sg_TextBox)(f, "txtTenCongTy").aaText = "Đơn vị Mới"
        Find(Of sg_Controls.sg_TextBox)(f, "txtDiaChi").aaText = "1 Lê Lợi"
        Find(Of CheckBox)(f, "chkHienThi").Checked = False
        ' The logo is chosen from a temp folder, so the screen has to copy it into PIC beside the
        ' program; the delete on the next line means the Exists check proves that copy.
        Dim logo As String = IO.Path.Combine(IO.Path.GetTempPath(), "newlogo.png")
        IO.File.Copy(Beside("PIC/logo.png"), logo, True)
        IO.File.Delete(Beside("PIC/newlogo.png"))
        Answering(Sub() Click(f, "btnChonDD"), PickFile(logo))
        Assert.True(IO.File.Exists(Beside("PIC/newlogo.png")))
        Assert.EndsWith("newlogo.png", Find(Of PictureBox)(f, "picLogo").ImageLocation)
        Assert.Equal({"Thong Bao: Lưu thành công!"}, Answering(Sub() Click(f, "btnF4")))
        Find(Of sg_Controls.sg_TextBox)(f, "txtFax").aaText = "999"
        ' The F4 key also saves; it is the reopened screen, not a message, that shows the txtFax
        ' change was stored.
        Answering(Sub() Press(f, Keys.F4))

        Dim again As DonViTrienKhai = Open(New DonViTrienKhai(New sys_ConData.sys_ConData))
        ' txtImageName holds only the file name, not the PIC path.
        Assert.Equal({"Đơn vị Mới", "1 Lê Lợi", "999", "newlogo.png"}, {"txtTenCongTy", "txtDiaChi", "txtFax", "txtImageName"}.Select(Function(n) Find(Of sg_Controls.sg_TextBox)(again, n).aaText))
        Assert.False(Find(Of CheckBox)(again, "chkHienThi").Checked)

        ' With no row yet, the first save creates it.
        Empty("sys_DonViTrienKhai")
        Dim first As DonViTrienKhai = Open(New DonViTrienKhai)
        Find(Of sg_Controls.sg_TextBox)(first, "txtTenCongTy").aaText = "Đơn vị Đầu"
        Assert.Equal({"Thong Bao: Lưu thành công!"}, Answering(Sub() Click(first, "btnF4")))
        ' With the table emptied, the first save inserts a single row that gets ID1 001 even
        ' though the test never sets it.
        Assert.Equal({"001", "Đơn vị Đầu"}, Db("select ID1, TenCongTy from sys_DonViTrienKhai").Rows.Cast(Of DataRow).Single().ItemArray)
    End Sub

    <Fact>
    Public Sub ThongTinCongTySavesItsRowAndFont()
        Dim f As ThongTinCongTy = Open(New ThongTinCongTy)
        Find(Of sg_Controls.sg_TextBox)(f, "txtTel").aaText = "0909"
        ' The font dialog is answered by selecting DejaVu Serif and pressing its own OK button;
        ' returning None leaves that button to set the dialog result.
        Answering(Sub() Click(f, "btnChonFont"), Function(d)
                                                        Dim all As List(Of Control) = AllControls(d)
                                                        Dim fonts As ListBox = all.OfType(Of ListBox).First(Function(l) l.Items.Contains("DejaVu Serif"))
                                                        fonts.SelectedItem = "DejaVu Serif"
                                                        all.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
                                                        Return DialogResult.None
                                                    End Function)
        Assert.Equal({"Thong Bao: Lưu thành công!"}, Answering(Sub() Click(f, "btnF4")))

        Dim again As ThongTinCongTy = Open(New ThongTinCongTy)
        ' txtSize reads 36 on reopening, although this test never sets it.
        Assert.Equal({"0909", "DejaVu Serif", "36"}, {"txtTel", "txtFont", "txtSize"}.Select(Function(n) Find(Of sg_Controls.sg_TextBox)(again, n).aaText))

        ' With no record yet, the first save creates it.
        Empty("CompanyInfo")
        Dim first As ThongTinCongTy = Open(New ThongTinCongTy)
        Find(Of sg_Controls.sg_TextBox)(first, "txtCompany").aaText = "Công ty Đầu"
        Assert.Equal({"Thong Bao: Lưu thành công!"}, Answering(Sub() Click(first, "btnF4")))
        Assert.Equal("Công ty Đầu", Db("select * from CompanyInfo").Rows.Cast(Of DataRow).Single()("Company"))
    End Sub

    <Fact>
    Public Sub KetChuyenSoDuRunsTheChosenCarryForwardAtTheChosenDate()
        Dim f As KetChuyenSoDu = Open(New KetChuyenSoDu)
        ' DateForSQL's yyyyMMdd format turns 31 March 2026 into the 20260331 seen in every call
        ' below.
        Find(Of sg_Controls.sg_DateTimePicker)(f, "dtpNgay").aaValue = New Date(2026, 3, 31)
        For Each r As String In {"radTonKhoDK", "radCNPhaiThu", "radCNPhaiTra", "radTien"}
            Find(Of RadioButton)(f, r).Checked = True
            Assert.Equal({"Thong Bao: Kết chuyển thành công."}, Answering(Sub() Click(f, "btnThucHien")))
        Next
        ' The radio buttons in order map to the procedure suffixes Kho, CNPhaiThu, CNPhaiTra and
        ' Tien.
        Assert.Equal({"Kho", "CNPhaiThu", "CNPhaiTra", "Tien"}.Select(Function(k) $"S00S_ChuyenSoDu_{k}(@Ngay=20260331)"), Calls())
    End Sub

    ' The months' locks in order, "x" locked and "." open.
    Private Shared Function Locks(ByVal rows As IEnumerable(Of DataRow)) As String
        ' For example, three locked months followed by nine open ones give "xxx.........".
        Return String.Concat(rows.Select(Function(r) If(CBool(r("KhoaSo")), "x", ".")))
    End Function

    Private Shared Function Locks(ByVal g As DataGridView) As String
        ' This reads the grid's bound DataTable, not the cells as drawn.
        Return Locks(CType(g.DataSource, DataTable).Rows.Cast(Of DataRow))
    End Function

    <Fact>
    Public Sub KhoaSoChungTuLocksBackwardUnlocksForwardAndRecordsTheLatest()
        Dim year As Integer = Now.Year
        ' Language "v" makes the lock column's header the Vietnamese "Khóa sổ".
        Dim f As KhoaSoChungTu = Open(New KhoaSoChungTu(New sys_ConData.sys_ConData, "v"))
        Dim g As sg_Controls.sg_Grid = Find(Of sg_Controls.sg_Grid)(f, "g")
        Assert.Equal(Enumerable.Range(1, 12).Select(Function(m) $"{year}/{m}"), CType(g.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) $"{r("Nam")}/{r("Thang")}"))
        Assert.Equal("Khóa sổ", g.Columns("KhoaSo").HeaderText)
        ' Locking March also locks every earlier month.
        ClickCell(g, 3, "KhoaSo")
        Assert.Equal("xxx.........", Locks(g))
        ' Clicking February, which is locked, unlocks it and every month after it, which leaves
        ' only January locked.
        ClickCell(g, 2, "KhoaSo")
        Assert.Equal("x...........", Locks(g))
        Answering(Sub() Click(f, "btnF4"))
        ' After the save, the latest locked period recorded is January of this year.
        Assert.Equal($"{year}/1", $"{Cell("select Nam from S10T_KyKhoaSo")}/{Cell("select Thang from S10T_KyKhoaSo")}")

        ' The year before: the seed locks January to June; unlocking April unlocks all after it.
        Find(Of NumericUpDown)(f, "numNam").Value = year - 1
        Assert.Equal("xxxxxxxxxxxx", Locks(g))
        ' Unlocking April leaves January to March locked, so the latest locked period recorded
        ' becomes {year - 1, 3}.
        ClickCell(g, 4, "KhoaSo")
        Answering(Sub() Click(f, "btnF4"))
        Assert.Equal({year - 1, 3}, Db("select * from S10T_KyKhoaSo").Rows(0).ItemArray)
        ' These are 24 months from last year onward: only the first three stay locked, so this
        ' year's January, locked before, ends up open, and unlocking forward carries into later
        ' years.
        Assert.Equal("xxx" & New String("."c, 21), Locks(Db("select * from S10T_KhoaSoCT order by Nam asc,Thang asc").Rows.Cast(Of DataRow).Where(Function(r) CInt(r("Nam")) >= year - 1)))
    End Sub

    <Fact>
    Public Sub NhatKyHeThongListsTheChosenTypeWithItsSavedLayout()
        Dim f As NhatKyHeThong = Open(New NhatKyHeThong)
        Dim g As sg_Controls.sg_Grid = Find(Of sg_Controls.sg_Grid)(f, "g")
        ' Fetching with no type chosen shows no message box and binds an empty table.
        Assert.Empty(Answering(Sub() Click(f, "btnLayDL")))
        Assert.Equal(0, CType(g.DataSource, DataTable).Rows.Count)
        Find(Of sg_Controls.sg_ComboTwoCol)(f, "cboLoaiCT").aaValueCode = "PT"
        Click(f, "btnLayDL")
        Dim rows As List(Of DataRow) = CType(g.DataSource, DataTable).Rows.Cast(Of DataRow).ToList()
        Assert.Equal(2, rows.Count)
        ' Both PT rows come newest first.
        Assert.True(rows.All(Function(r) r("LoaiNhatKy").Equals("PT")) AndAlso CDate(rows(0)("NgayGio")) > CDate(rows(1)("NgayGio")))
        Assert.Equal("Nội dung", g.Columns("NoiDung").HeaderText)

        g.Columns("NguoiDung").Width = 200
        ' F11 goes through Template_4's KeyDown, which raises aaSaveFormatGrids to store these
        ' widths.
        g.Columns("LoaiNhatKy").Width = 3
        Press(f, Keys.F11)
        f.Dispose()
        Dim again As NhatKyHeThong = Open(New NhatKyHeThong)
        ' A different type is loaded, so the stored layout has to come from the saved widths and
        ' not from the grid left on screen.
        Find(Of sg_Controls.sg_ComboTwoCol)(again, "cboLoaiCT").aaValueCode = "PC"
        Click(again, "btnLayDL")
        g = Find(Of sg_Controls.sg_Grid)(again, "g")
        Assert.Equal(200, g.Columns("NguoiDung").Width)
        ' The column saved with width 3 comes back hidden.
        Assert.False(g.Columns("LoaiNhatKy").Visible)
    End Sub

    <Fact>
    Public Sub TinhGiaVonComputesForTheShownYearAndMonths()
        Dim f As TinhGiaVon = Open(New TinhGiaVon)
        Find(Of NumericUpDown)(f, "numTuThang").Value = 2
        Find(Of NumericUpDown)(f, "numDenThang").Value = 5
        Assert.Equal({"Thong Bao: Tính thành công."}, Answering(Sub() Click(f, "btnTinh")))
        ' The year is this year because the test never sets one, and MaHang is passed empty.
        Assert.Equal({$"S00S_TinhGiaVon(@Nam={Now.Year};@TuThang=2;@DenThang=5;@MaHang=)"}, Calls())
    End Sub
End Class
