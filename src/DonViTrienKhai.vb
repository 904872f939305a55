''' <summary>
''' Edits a single settings row from sys_DonViTrienKhai, together with a logo picture kept in the
''' PIC folder under the application's startup path. On load, GetData reads the first row into
''' dtInfo, and LoadForm binds it to the controls through drInfo and shows the logo if its file
''' exists. Saving, by the F4 button or the F4 key, copies the control values back into drInfo. It
''' then writes dtInfo through the shared connection object o inside a transaction.
''' </summary>
Public Class DonViTrienKhai

    ''' <summary>
    ''' Either created by the parameterless constructor or supplied by the caller, so the form can
    ''' share an existing connection.
    ''' </summary>
    Dim o As sys_ConData.sys_ConData
    Dim dtInfo As New DataTable
    Dim drInfo As DataRow

    Sub New()
        InitializeComponent()
        o = New sys_ConData.sys_ConData
    End Sub
    Sub New(ByVal obj As sys_ConData.sys_ConData)
        InitializeComponent()
        o = obj
    End Sub

    Private Sub btnChonDD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChonDD.Click
        Dim dlg As New OpenFileDialog
        dlg.Filter = "Picture files (*.png)|*.png|All files (*.*)|*.*"
        dlg.RestoreDirectory = False
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtImageLocation.aaText = dlg.FileName
            ' The part after the last backslash or slash is the file name, e.g. "C:\img\logo.png" or
            ' "/img/logo.png" gives "logo.png".
            Dim arrData() As String = txtImageLocation.aaText.Split("\"c, "/"c)
            txtImageName.aaText = arrData(arrData.Length - 1)
            ' If a file with this name is already in PIC, it is shown as it is and the chosen file
            ' is not copied.
            If System.IO.File.Exists(Application.StartupPath & "\PIC\" & txtImageName.aaText) Then
                picLogo.ImageLocation = Application.StartupPath & "\PIC\" & txtImageName.aaText
            Else
                ' Copying into PIC lets LoadForm find the logo later by the stored name alone.
                System.IO.File.Copy(txtImageLocation.aaText, Application.StartupPath & "\PIC\" & txtImageName.aaText, True)
                picLogo.ImageLocation = Application.StartupPath & "\PIC\" & txtImageName.aaText
            End If
        End If
    End Sub

    Private Sub DonViTrienKhai_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            LoadForm()
        Catch ex As Exception
            ' LoadForm has already shown the error, so a failed load just closes the form.
            Me.Close()
        End Try
    End Sub

    Private Sub MyFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F4 acts only when the button itself is enabled and visible.
        If e.KeyCode = Keys.F4 AndAlso (btnF4.Enabled And btnF4.Visible) Then btnF4_Click(Nothing, Nothing)
    End Sub

    Private Sub GetData()
        Dim sSQL As String = ""
        sSQL = "select top 1 * from sys_DonViTrienKhai"
        Try
            ' The returned table also supplies the columns for the row that GetDataControl adds
            ' when the table is empty.
            dtInfo = o.ExecQuery_ReturnTable(sSQL)
            Return
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub GetDataControl()
        ' With no row yet, the first save adds one.
        If drInfo Is Nothing Then drInfo = dtInfo.Rows.Add()
        Call sys_Utility.sys_Utility.GetDataFromControl(drInfo, Me)
    End Sub

    Private Sub SetDataControl()
        Call sys_Utility.sys_Utility.SetDataToControl(drInfo, Me)
    End Sub

    Private Sub LoadForm()
        Try
            Call GetData()
            If dtInfo.Rows.Count > 0 Then
                drInfo = dtInfo.Rows(0)
                SetDataControl()
                If System.IO.File.Exists(Application.StartupPath & "\PIC\" & txtImageName.aaText) Then
                    picLogo.ImageLocation = Application.StartupPath & "\PIC\" & txtImageName.aaText
                End If
            Else
                ' With an empty table only ID1 is preset to "001", and drInfo stays unset until a save.
                txtID1.aaText = "001"
            End If

        Catch ex As Exception
            MsgBox("Lỗi:" & vbCrLf & ex.Message, , "Thong Bao")
            Throw ex
        End Try
    End Sub

    Private Sub Save()
        Try
            Call GetDataControl()
            o.BeginTransaction()
            o.Add_NewCommand("select * from sys_DonViTrienKhai", sys_ConData.sys_ConData.cmdType.Text)
            ' The full-table select is passed with dtInfo to UpdateTable, so the edited or added
            ' row is written within the open transaction.
            o.UpdateTable(o.Get_NewCommand, dtInfo)
            o.CommitTransaction()
            MsgBox("Lưu thành công!", , "Thong Bao")
            Return
        Catch ex As Exception
            ' Any failure undoes the transaction and is reported without being rethrown, so the
            ' form stays open with its edits.
            o.RollBackTransaction()
            MsgBox("Lưu thất bại!" & vbCrLf & ex.Message, , "Thong Bao")
            Return
        End Try
    End Sub

    Private Sub btnF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF4.Click
        Call Save()
    End Sub

End Class
