' Replacement for the ComponentOne C1FlexGrid grid, which no package registry serves, built on
' DataGridView. Only the members this program uses. Numbering follows C1: fixed row 0 and fixed
' column 0, data rows and columns from 1 (Cols(i) is DataGridView column i-1).
Imports System.Data

Public Enum AllowSortingEnum
    None
End Enum

Public Enum DragModeEnum
    AutomaticCopy
End Enum

Public Enum SelectionModeEnum
    Row
End Enum

Namespace Util.BaseControls
    Public Enum BorderStyleEnum
        FixedSingle
    End Enum
End Namespace

Public Class C1FlexGrid
    Inherits DataGridView

    ' The base grid stays read-only; AllowEditing only lets a click toggle a Boolean cell.
    Public Property AllowEditing As Boolean = True
    ' None is the only value set here: columns are never sortable.
    Public Property AllowSorting As AllowSortingEnum
    ' DataGridView's own border is already FixedSingle.
    Public Shadows Property BorderStyle As Util.BaseControls.BorderStyleEnum
    Public Property ColumnInfo As String
    Public Property StyleInfo As String
    Public Property DragMode As DragModeEnum
    Public Property Redraw As Boolean = True
    ' The last column fills the rest of the width.
    Public Property ExtendLastCol As Boolean
    Public ReadOnly Property Cols As ColumnCollection
    Public Shadows ReadOnly Property Rows As RowCollection
    Private hitRow, hitCol As Integer
    Private extending As Boolean

    Public Sub New()
        Cols = New ColumnCollection(Me)
        Rows = New RowCollection(Me)
        Me.ReadOnly = True
        AllowUserToAddRows = False
        AllowUserToDeleteRows = False
    End Sub

    ' Row is the only mode set here: full rows are selected.
    Public Shadows WriteOnly Property SelectionMode As SelectionModeEnum
        Set(ByVal value As SelectionModeEnum)
            MyBase.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End Set
    End Property

    ' The current data row (from 1), -1 when none; setting -1 leaves no current cell.
    Public Property Row As Integer
        Get
            Return If(CurrentCell Is Nothing, -1, CurrentCell.RowIndex + 1)
        End Get
        Set(ByVal value As Integer)
            CurrentCell = If(value < 1, Nothing, MyBase.Rows(value - 1).Cells(Math.Max(Col - 1, 0)))
            If value < 1 Then ClearSelection()
        End Set
    End Property

    ' The current column (from 1), -1 when none.
    Public ReadOnly Property Col As Integer
        Get
            Return If(CurrentCell Is Nothing, -1, CurrentCell.ColumnIndex + 1)
        End Get
    End Property

    ' The value of column colName in data row row (from 1), read from the bound row.
    Default Public Shadows ReadOnly Property Item(ByVal row As Integer, ByVal colName As String) As Object
        Get
            Return CType(MyBase.Rows(row - 1).DataBoundItem, DataRowView)(colName)
        End Get
    End Property

    Protected Overrides Sub OnColumnAdded(ByVal e As DataGridViewColumnEventArgs)
        e.Column.SortMode = DataGridViewColumnSortMode.NotSortable
        ' As narrow as DataGridView allows, so a width of 0 to 5 can be stored and shown.
        e.Column.MinimumWidth = 2
        MyBase.OnColumnAdded(e)
    End Sub

    ' ExtendLastCol: the last visible column fills the rest of the width. Mono fills again only on
    ' a resize or when AutoSizeMode is set, so this is redone on binding and on column changes.
    Friend Sub Extend()
        If Not ExtendLastCol OrElse extending Then Return
        extending = True
        Dim last As DataGridViewColumn = Nothing
        For Each c As DataGridViewColumn In Columns
            c.AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            If c.Visible Then last = c
        Next
        If last IsNot Nothing Then last.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        extending = False
    End Sub

    Protected Overrides Sub OnDataBindingComplete(ByVal e As DataGridViewBindingCompleteEventArgs)
        Extend()
        MyBase.OnDataBindingComplete(e)
    End Sub

    Protected Overrides Sub OnColumnWidthChanged(ByVal e As DataGridViewColumnEventArgs)
        Extend()
        MyBase.OnColumnWidthChanged(e)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        Dim h As HitTestInfo = HitTest(e.X, e.Y)
        hitRow = If(h.Type = DataGridViewHitTestType.Cell, h.RowIndex, -1)
        hitCol = h.ColumnIndex
        MyBase.OnMouseDown(e)
    End Sub

    ' A click on a Boolean cell of an editable column toggles the bound value, committed,
    ' before Click is raised, so Click handlers read the new value.
    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        If hitRow >= 0 AndAlso AllowEditing AndAlso Cols(hitCol + 1).AllowEditing Then
            Dim v As DataRowView = CType(MyBase.Rows(hitRow).DataBoundItem, DataRowView)
            Dim name As String = Columns(hitCol).DataPropertyName
            If TypeOf v(name) Is Boolean Then
                v(name) = Not CBool(v(name))
                v.EndEdit()
            End If
        End If
        hitRow = -1
        MyBase.OnClick(e)
    End Sub
End Class

Public Class RowCollection
    Private ReadOnly g As DataGridView

    Friend Sub New(ByVal grid As DataGridView)
        g = grid
    End Sub

    ' Height of new rows.
    Public Property DefaultSize As Integer
        Get
            Return g.RowTemplate.Height
        End Get
        Set(ByVal value As Integer)
            g.RowTemplate.Height = value
        End Set
    End Property
End Class

Public Class ColumnCollection
    Private ReadOnly g As DataGridView

    Friend Sub New(ByVal grid As DataGridView)
        g = grid
    End Sub

    Public ReadOnly Property Fixed As Integer = 1

    ' The data columns and the fixed column 0.
    Public ReadOnly Property Count As Integer
        Get
            Return g.Columns.Count + 1
        End Get
    End Property

    ' Data column i (from 1).
    Default Public ReadOnly Property Item(ByVal i As Integer) As Column
        Get
            Return New Column(g.Columns(i - 1))
        End Get
    End Property

    ' The column of that name, Nothing when there is none.
    Default Public ReadOnly Property Item(ByVal name As String) As Column
        Get
            Dim c As DataGridViewColumn = g.Columns(name)
            Return If(c Is Nothing, Nothing, New Column(c))
        End Get
    End Property
End Class

Public Class Column
    Private ReadOnly c As DataGridViewColumn

    Friend Sub New(ByVal col As DataGridViewColumn)
        c = col
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return c.Name
        End Get
    End Property

    Public Property Width As Integer
        Get
            Return c.Width
        End Get
        Set(ByVal value As Integer)
            c.Width = Math.Max(value, c.MinimumWidth)
        End Set
    End Property

    Public Property Visible As Boolean
        Get
            Return c.Visible
        End Get
        Set(ByVal value As Boolean)
            c.Visible = value
            CType(c.DataGridView, C1FlexGrid).Extend()
        End Set
    End Property

    ' Header text.
    Public Property Caption As String
        Get
            Return c.HeaderText
        End Get
        Set(ByVal value As String)
            c.HeaderText = value
        End Set
    End Property

    ' Kept in the column's Tag; editable unless set False.
    Public Property AllowEditing As Boolean
        Get
            Return Not False.Equals(c.Tag)
        End Get
        Set(ByVal value As Boolean)
            c.Tag = value
        End Set
    End Property
End Class
