Imports System.Reflection
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the screens as a user does: controls found by name, buttons clicked, modal windows answered.
Public Module UI
    Public Function Beside(ByVal name As String) As String
        Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name)
    End Function

    ' Puts the seed database back.
    Public Sub ResetDatabase()
        IO.File.Copy(Beside("KeToan.seed.xml"), Beside("KeToan.xml"), True)
    End Sub

    Public Function Db(ByVal sql As String) As DataTable
        Return New sys_ConData.sys_ConData().ExecQuery_ReturnTable(sql)
    End Function

    ' The procedure calls the stand-in recorded, as "name(args)".
    Public Function Calls() As String()
        Return Db("select * from StandIn_Journal").Rows.Cast(Of DataRow).Select(Function(r) $"{r("Name")}({r("Args")})").ToArray()
    End Function

    Public Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True).Single(), T)
    End Function

    Public Sub Click(ByVal f As Form, ByVal name As String)
        Find(Of Button)(f, name).PerformClick()
    End Sub

    ' Runs act while each modal window that opens is given to answer, which closes it (a message
    ' box with the DialogResult it returns). Returns "caption: text" of each message box shown.
    Public Function Answering(ByVal act As Action, Optional ByVal answer As Func(Of Form, DialogResult) = Nothing) As List(Of String)
        Dim shown As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not f.Modal OrElse Not seen.Add(f) Then Continue For
                                   Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                   If text IsNot Nothing Then shown.Add(f.Text & ": " & CStr(text.GetValue(f)))
                                   Dim r As DialogResult = If(answer Is Nothing, DialogResult.OK, answer(f))
                                   If r <> DialogResult.None Then f.DialogResult = r
                               Next
                           End Sub
        t.Start()
        Try
            act()
            Application.DoEvents()
        Finally
            t.Dispose()
        End Try
        Return shown
    End Function

    ' Answers a file dialog with path; the name it offered goes to offered.
    Public Function PickFile(ByVal path As String, Optional ByVal offered As List(Of String) = Nothing) As Func(Of Form, DialogResult)
        Return Function(f)
                   Dim all As List(Of Control) = AllControls(f)
                   Dim name As ComboBox = all.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                   offered?.Add(name.Text)
                   name.Text = path
                   all.OfType(Of Button).First(Function(b) {"Open", "Save"}.Contains(b.Text.Replace("&", ""))).PerformClick()
                   Return DialogResult.None
               End Function
    End Function

    ' A key pressed on the form (its KeyDown handlers see it first: KeyPreview).
    Public Sub Press(ByVal f As Form, ByVal key As Keys)
        Invoke(f, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    ' A mouse click on the cell of data row row (from 1) in column col of grid g.
    Public Sub ClickCell(ByVal g As DataGridView, ByVal row As Integer, ByVal col As String)
        Dim r As Rectangle = g.GetCellDisplayRectangle(g.Columns(col).Index, row - 1, False)
        Invoke(g, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0))
        Invoke(g, "OnClick", EventArgs.Empty)
    End Sub

    Private Sub Invoke(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Public Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each c As Control In parent.Controls
            all.Add(c)
            all.AddRange(AllControls(c))
        Next
        Return all
    End Function
End Module
