' A label and a drop-down list of the rows of aaDataSource (columns Code and Name), drawn as
' two columns: Code aaCodeWidth wide, then Name.
Imports System.Data

Public Class sg_ComboTwoCol
    Inherits sg_LabeledControl

    Private WithEvents cbo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .DrawMode = DrawMode.OwnerDrawFixed}
    Private table As DataTable

    Public Sub New()
        AddEditor(cbo)
    End Sub

    Public Property aaCodeWidth As Integer = 60
    Public Property aaVisibleAddNew As Boolean

    ' Sets the rows shown; none is chosen.
    Public Property aaDataSource As DataTable
        Get
            Return table
        End Get
        Set(ByVal value As DataTable)
            table = value
            cbo.Items.Clear()
            For Each r As DataRow In value.Rows
                cbo.Items.Add(r("Code").ToString() & " " & r("Name").ToString())
            Next
        End Set
    End Property

    ' Code of the chosen row, "" when none.
    Public Property aaValueCode As String
        Get
            Return Chosen("Code")
        End Get
        Set(ByVal value As String)
            Choose("Code", value)
        End Set
    End Property

    ' Name of the chosen row, "" when none.
    Public Property aaValueName As String
        Get
            Return Chosen("Name")
        End Get
        Set(ByVal value As String)
            Choose("Name", value)
        End Set
    End Property

    Public Property aaSelectIndex As Integer
        Get
            Return cbo.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            cbo.SelectedIndex = value
        End Set
    End Property

    Public Property aaMaxDropDownItems As Integer
        Get
            Return cbo.MaxDropDownItems
        End Get
        Set(ByVal value As Integer)
            cbo.MaxDropDownItems = value
        End Set
    End Property

    Private Function Chosen(ByVal col As String) As String
        Return If(cbo.SelectedIndex < 0, "", table.Rows(cbo.SelectedIndex)(col).ToString())
    End Function

    ' Chooses the first row whose col is value, none when there is no such row.
    Private Sub Choose(ByVal col As String, ByVal value As String)
        Dim i As Integer = -1
        If table IsNot Nothing Then
            For Each r As DataRow In table.Rows
                If r(col).ToString() = value Then i = table.Rows.IndexOf(r) : Exit For
            Next
        End If
        cbo.SelectedIndex = i
    End Sub

    Private Sub cbo_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles cbo.DrawItem
        e.DrawBackground()
        If e.Index < 0 Then Return
        Dim r As DataRow = table.Rows(e.Index)
        Dim b As Rectangle = e.Bounds
        Dim f As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis
        TextRenderer.DrawText(e.Graphics, r("Code").ToString(), e.Font, New Rectangle(b.X, b.Y, aaCodeWidth, b.Height), e.ForeColor, f)
        TextRenderer.DrawText(e.Graphics, r("Name").ToString(), e.Font, New Rectangle(b.X + aaCodeWidth, b.Y, b.Width - aaCodeWidth, b.Height), e.ForeColor, f)
    End Sub
End Class
