Imports C1.Win.C1FlexGrid

Public Class sys_Utility
    ' Each control inside the container (nested too) whose name without its 3-letter prefix is a
    ' column of the row, and whose Tag is not "N", shows that column's value.
    Public Shared Sub SetDataToControl(ByVal row As DataRow, ByVal container As Control)
        For Each c As Control In BoundControls(row, container)
            Dim v As Object = row(c.Name.Substring(3))
            If TypeOf c Is CheckBox Then
                CType(c, CheckBox).Checked = Not IsDBNull(v) AndAlso CBool(v)
            Else
                CType(c, sg_Controls.sg_TextBox).aaText = v.ToString()
            End If
        Next
    End Sub

    ' The reverse of SetDataToControl: text goes into the column's type, empty text into DBNull
    ' where the column is not text.
    Public Shared Sub GetDataFromControl(ByVal row As DataRow, ByVal container As Control)
        For Each c As Control In BoundControls(row, container)
            Dim col As DataColumn = row.Table.Columns(c.Name.Substring(3))
            If TypeOf c Is CheckBox Then
                row(col) = CType(c, CheckBox).Checked
            Else
                Dim s As String = CType(c, sg_Controls.sg_TextBox).aaText
                row(col) = If(s = "" AndAlso col.DataType IsNot GetType(String), DBNull.Value, Convert.ChangeType(s, col.DataType))
            End If
        Next
    End Sub

    Private Shared Iterator Function BoundControls(ByVal row As DataRow, ByVal container As Control) As IEnumerable(Of Control)
        For Each c As Control In container.Controls
            If (TypeOf c Is sg_Controls.sg_TextBox OrElse TypeOf c Is CheckBox) Then
                If c.Name.Length > 3 AndAlso row.Table.Columns.Contains(c.Name.Substring(3)) AndAlso Not "N".Equals(c.Tag) Then Yield c
            Else
                For Each inner As Control In BoundControls(row, c)
                    Yield inner
                Next
            End If
        Next
    End Function

    ' A date as text that SQL Server reads the same under any language setting.
    Public Shared Function DateForSQL(ByVal d As Date) As String
        Return d.ToString("yyyyMMdd")
    End Function

    ' Applies the stored layout of grid key: each stored column's width and its caption in
    ' language lg ("v" Vietnamese, else English).
    Public Shared Sub SetFormatGrid(ByVal g As C1FlexGrid, ByVal key As String, ByVal o As sys_ConData.sys_ConData, ByVal lg As String)
        For Each r As DataRow In GetFormat(key, o).Rows
            Dim c As Column = g.Cols(r("ColName").ToString())
            If c Is Nothing Then Continue For
            c.Width = CInt(r("Width"))
            c.Caption = r(If(lg = "v", "CaptionV", "CaptionE")).ToString()
        Next
    End Sub

    ' Stores every column's current width under key.
    Public Shared Sub SaveFormatGrid(ByVal g As C1FlexGrid, ByVal key As String, ByVal o As sys_ConData.sys_ConData)
        Dim dt As DataTable = GetFormat(key, o)
        For i As Integer = g.Cols.Fixed To g.Cols.Count - 1
            Dim c As Column = g.Cols(i)
            Dim found() As DataRow = dt.Select("ColName = '" & c.Name.Replace("'", "''") & "'")
            If found.Length > 0 Then
                found(0)("Width") = c.Width
            Else
                dt.Rows.Add(key, c.Name, c.Caption, c.Caption, c.Width)
            End If
        Next
        o.UpdateTable(o.Get_NewCommand, dt)
    End Sub

    ' Leaves the select command as o's current command, for UpdateTable.
    Private Shared Function GetFormat(ByVal key As String, ByVal o As sys_ConData.sys_ConData) As DataTable
        o.Add_NewCommand("select GridKey, ColName, CaptionV, CaptionE, Width from sys_FormatGrid where GridKey=@GridKey", sys_ConData.sys_ConData.cmdType.Text)
        o.Add_MyParametersCommand("@GridKey", SqlDbType.NVarChar, key)
        Return o.ExecCommand_ReturnTable(o.Get_NewCommand)
    End Function
End Class
