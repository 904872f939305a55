Imports Xunit

' The binding rule of sys_Utility that DonViTrienKhai and ThongTinCongTy rest on.
Public Class UtilityTests
    <Fact>
    Public Sub ControlsBindToColumnsByNameLessPrefix()
        ' The four columns cover text, decimal, a Tag-excluded text and boolean, and the decimal
        ' and check box sit in a nested panel, so BoundControls has to search child controls too.
        Dim dt As New DataTable
        dt.Columns.Add("Company", GetType(String))
        dt.Columns.Add("Size", GetType(Decimal))
        dt.Columns.Add("Note", GetType(String))
        dt.Columns.Add("HienThi", GetType(Boolean))
        Dim row As DataRow = dt.Rows.Add("A", 12D, "kept", True)
        Dim txtCompany As New sg_Controls.sg_TextBox With {.Name = "txtCompany"}
        Dim txtSize As New sg_Controls.sg_TextBox With {.Name = "txtSize"}
        Dim txtNote As New sg_Controls.sg_TextBox With {.Name = "txtNote", .Tag = "N"}
        Dim chkHienThi As New CheckBox With {.Name = "chkHienThi"}
        Dim inner As New Panel
        inner.Controls.AddRange({txtSize, chkHienThi})
        Dim outer As New Panel
        outer.Controls.AddRange({txtCompany, txtNote, inner})

        sys_Utility.sys_Utility.SetDataToControl(row, outer)
        ' txtNote stays empty because Tag "N" excludes it, and the decimal 12 shows as "12"
        ' through ToString.
        Assert.Equal({"A", "12", ""}, {txtCompany.aaText, txtSize.aaText, txtNote.aaText})
        Assert.True(chkHienThi.Checked)

        txtCompany.aaText = "B"
        txtNote.aaText = "changed"
        chkHienThi.Checked = False
        txtSize.aaText = "7"
        ' Convert.ChangeType turns "7" into the decimal 7, and Note keeps "kept" because the
        ' excluded control is never read back.
        sys_Utility.sys_Utility.GetDataFromControl(row, outer)
        Assert.Equal({"B", 7D, "kept", False}, row.ItemArray)
        ' Empty text on a column that is not text becomes DBNull and is never passed to a
        ' conversion.
        txtSize.aaText = ""
        sys_Utility.sys_Utility.GetDataFromControl(row, outer)
        Assert.Equal(DBNull.Value, row("Size"))
    End Sub
End Class
