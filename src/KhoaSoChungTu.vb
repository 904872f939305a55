' Shows lock flags for each Nam and Thang pair in a grid and lets the user cascade and save them.
' LoadData fills dtInfo from a stored procedure for the Nam in numNam and binds it to g, and it
' also reloads every S10T_KhoaSoCT row into dtInfo2. Clicking a KhoaSo cell applies the same
' cascade to both tables. F4 writes dtInfo2 and then calls an update procedure with one chosen
' period, all inside one transaction. Nam and Thang are shared between the click and save
' handlers.
Imports System.Data.sqlClient
Imports System.Data
Public Class KhoaSoChungTu
    Dim obj As sys_ConData.sys_ConData
    Dim dtInfo, dtInfo2 As DataTable
    Dim lg As String
    ''' <summary>
    ''' Stays True until the first LoadData in Load finishes, because setting numNam there raises
    ''' ValueChanged and would otherwise load twice.
    ''' </summary>
    Dim flagisLoad As Boolean = True
    Dim KhoaSo As Boolean = False
    Dim Nam As Integer = 0, Thang As Integer = 0
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        obj = New sys_ConData.sys_ConData
        dtInfo = New DataTable
        lg = "v"
    End Sub

    Public Sub New(ByVal o As sys_ConData.sys_ConData, ByVal lang As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        obj = o
        dtInfo = New DataTable
        lg = lang
    End Sub
#Region "Functions"
    Private Sub LoadData()
        Try
            ' The command is built in a fixed order: Add_NewCommand, then its parameters, then
            ' Get_NewCommand is executed.
            obj.Add_NewCommand("S10S_KhoaSoChungTu", sys_ConData.sys_ConData.cmdType.StoredProcedure)
            obj.Add_MyParametersCommand("@Nam", SqlDbType.Int, numNam.Value)
            dtInfo = obj.ExecCommand_ReturnTable(obj.Get_NewCommand)
            g.Redraw = False
            g.DataSource = dtInfo
            formatgrid()
            g.Redraw = True
            ' dtInfo2 covers every Nam, whatever numNam shows, so any reload replaces it and drops
            ' cascade edits that were not saved.
            dtInfo2 = obj.ExecQuery_ReturnTable("Select * from S10T_KhoaSoCT order by Nam asc,Thang asc")
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub formatgrid()
        Try
            ' The layout saved under "KhoaSoChungTu.g" (the same key SaveFormatGrid uses) is
            ' applied first, so the editing and width settings below override it.
            sys_Utility.sys_Utility.SetFormatGrid(Me.g, "KhoaSoChungTu.g", obj, lg)
            Me.g.Cols("Nam").AllowEditing = False
            Me.g.Cols("Thang").AllowEditing = False
            Me.g.Cols("KhoaSo").AllowEditing = True
            g.Cols("Nam").Width = 100
            g.Cols("Thang").Width = 100
        Catch ex As Exception
            MessageBox.Show("Lỗi:" + ex.Message, "ExampleCo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region
#Region "Events"

    Private Sub KhoaSoChungTu_aaSaveFormatGrids(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.aaSaveFormatGrids
        sys_Utility.sys_Utility.SaveFormatGrid(Me.g, "KhoaSoChungTu.g", obj)
    End Sub

    Private Sub KhoaSoChungTu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        numNam.Value = DateTime.Now.Year
        LoadData()
        flagisLoad = False
    End Sub

    Private Sub numNam_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numNam.ValueChanged
        If Not flagisLoad Then
            LoadData()
        End If
    End Sub

    Private Sub btnF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF4.Click
        Try
            Thang = 0
            Nam = 0
            ' Picks a locked row whose Thang and Nam are both above the current pick. For rows
            ' (2023,12) and (2024,3) scanned from the end, (2024,3) is taken first, and (2023,12)
            ' then fails on Nam, so (2024,3) is kept.
            For i As Integer = dtInfo2.Rows.Count - 1 To 0 Step -1
                If dtInfo2.Rows(i).Item("KhoaSo") = True And dtInfo2.Rows(i).Item("Thang") > Thang And dtInfo2.Rows(i).Item("Nam") > Nam Then
                    Thang = dtInfo2.Rows(i).Item("Thang")
                    Nam = dtInfo2.Rows(i).Item("Nam")
                End If
            Next i
            Cursor = Cursors.WaitCursor
            obj.BeginTransaction()
            obj.Add_NewCommand("Select * from S10T_KhoaSoCT", sys_ConData.sys_ConData.cmdType.Text)
            obj.UpdateTable(obj.Get_NewCommand, dtInfo2)

            ' With no locked rows, both values stay 0, and only the table update runs.
            If Thang > 0 And Nam > 0 Then
                obj.Add_NewCommand("S10S_CapNhatKhoaSoChungTu", sys_ConData.sys_ConData.cmdType.StoredProcedure)
                obj.Add_MyParametersCommand("@Nam", SqlDbType.Int, Nam)
                obj.Add_MyParametersCommand("@Thang", SqlDbType.Int, Thang)
                obj.ExecCommand_NoReturn(obj.Get_NewCommand)
            End If
            obj.CommitTransaction()
            Cursor = Cursors.Default
            MessageBox.Show("Lưu thành công!", "ExampleCo", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Cursor = Cursors.Default
            ' Any exception undoes the table update and the procedure call together.
            obj.RollBackTransaction()
            MessageBox.Show("Lỗi:" + ex.Message, "ExampleCo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub g_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles g.Click
        Try
            ' The column name is matched case-insensitively.
            If g.Cols(g.Col).Name.ToLower() = "KhoaSo".ToLower() Then
                Nam = g(g.Row, "Nam")
                Thang = g(g.Row, "Thang")
                KhoaSo = g(g.Row, "KhoaSo")

                ' Locking cascades backward: for a click on (2024,5), rows (2023,11) and (2024,5)
                ' become True, while (2024,6) is left unchanged.
                If KhoaSo = True Then
                    ' Khóa bên 2
                    For Each d As DataRow In dtInfo.Rows
                        If d.Item("Nam") <= Nam AndAlso (d.Item("Nam") < Nam Or (d.Item("Nam") = Nam And d.Item("Thang") <= Thang)) Then
                            d.Item("KhoaSo") = KhoaSo
                        End If
                    Next
                ElseIf KhoaSo = False Then
                    'Mở bên 2
                    For Each d As DataRow In dtInfo.Rows
                        ' Unlocking cascades forward: for a click on (2024,5), rows (2024,5),
                        ' (2024,8) and (2025,1) become False, while (2024,4) keeps its value.
                        If d.Item("Nam") >= Nam AndAlso (d.Item("Nam") > Nam Or (d.Item("Nam") = Nam And d.Item("Thang") >= Thang)) Then
                            d.Item("Khoaso") = KhoaSo
                        End If
                    Next
                End If

                ' The same rules are repeated on dtInfo2, because F4 saves that table rather than
                ' the grid's dtInfo.
                If KhoaSo = True Then
                    'Khóa bên 3
                    For Each d As DataRow In dtInfo2.Rows
                        If d.Item("Nam") <= Nam AndAlso (d.Item("Nam") < Nam Or (d.Item("Nam") = Nam And d.Item("Thang") <= Thang)) Then
                            d.Item("KhoaSo") = KhoaSo
                        End If
                    Next
                ElseIf KhoaSo = False Then
                    'Mở bên 3
                    For Each d As DataRow In dtInfo2.Rows
                        If d.Item("Nam") >= Nam AndAlso (d.Item("Nam") > Nam Or (d.Item("Nam") = Nam And d.Item("Thang") >= Thang)) Then
                            d.Item("Khoaso") = KhoaSo
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Lỗi:" + ex.Message, "ExampleCo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

End Class
