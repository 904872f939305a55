' Base of the sg_ edit controls: a label aaLabelWidth wide on the left, the editing control
' filling the rest. Inner controls keep empty names (callers find controls by Name).
Public Class sg_LabeledControl
    Inherits UserControl

    Protected ReadOnly lbl As New Label With {.Dock = DockStyle.Left, .Width = 100, .TextAlign = ContentAlignment.MiddleLeft}

    Public Sub New()
        Controls.Add(lbl)
    End Sub

    Protected Sub AddEditor(ByVal c As Control)
        c.Dock = DockStyle.Fill
        Controls.Add(c)
        c.BringToFront()
    End Sub

    Public Property aaLabel As String
        Get
            Return lbl.Text
        End Get
        Set(ByVal value As String)
            lbl.Text = value
        End Set
    End Property

    Public Property aaLabelWidth As Integer
        Get
            Return lbl.Width
        End Get
        Set(ByVal value As Integer)
            lbl.Width = value
        End Set
    End Property

    Public Property aaForeColorLabel As Color
        Get
            Return lbl.ForeColor
        End Get
        Set(ByVal value As Color)
            lbl.ForeColor = value
        End Set
    End Property

    Public Property aaBorderLine As Boolean
    ' Enter moves to the next control.
    Public Property aaAcceptNextControl As Boolean

    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter AndAlso aaAcceptNextControl AndAlso FindForm() IsNot Nothing Then
            Return FindForm().SelectNextControl(ActiveControl, True, True, True, True)
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function
End Class
