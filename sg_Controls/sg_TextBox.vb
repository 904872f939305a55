' A label and a text box.
Public Class sg_TextBox
    Inherits sg_LabeledControl

    Private WithEvents txt As New TextBox
    ''' <summary>
    ''' Label point size chosen through aaLabelSize; 0, the default, means no size was chosen and
    ''' the label keeps whatever font it already has.
    ''' </summary>
    Private labelSize As Single

    Public Sub New()
        AddEditor(txt)
    End Sub

    Public Property aaText As String
        Get
            Return txt.Text
        End Get
        Set(ByVal value As String)
            txt.Text = value
        End Set
    End Property

    Public Property aaReadOnly As Boolean
        Get
            Return txt.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            txt.ReadOnly = value
        End Set
    End Property

    Public Property aaMultiline As Boolean
        Get
            Return txt.Multiline
        End Get
        Set(ByVal value As Boolean)
            txt.Multiline = value
        End Set
    End Property

    Public Property aaTextAlign As HorizontalAlignment
        Get
            Return txt.TextAlign
        End Get
        Set(ByVal value As HorizontalAlignment)
            txt.TextAlign = value
        End Set
    End Property

    Public Property aaFontText As Font
        Get
            Return txt.Font
        End Get
        Set(ByVal value As Font)
            txt.Font = value
        End Set
    End Property

    Public Property aaForeColor As Color
        Get
            Return txt.ForeColor
        End Get
        Set(ByVal value As Color)
            txt.ForeColor = value
        End Set
    End Property

    Public Property aaVisibleText As Boolean
        Get
            Return txt.Visible
        End Get
        Set(ByVal value As Boolean)
            txt.Visible = value
        End Set
    End Property

    ' The label's font size, in the control's font.
    Public Property aaLabelSize As Single
        Get
            ' Reads the label's live font, so before any size is set this gives the size the label
            ' inherits from the control, not 0.
            Return lbl.Font.Size
        End Get
        Set(ByVal value As Single)
            ' Stored before OnFontChanged is called so the label is rebuilt at once; for example,
            ' a 9 pt bold control font and a value of 12 give a 12 pt bold label in the same
            ' family.
            labelSize = value
            OnFontChanged(EventArgs.Empty)
        End Set
    End Property

    Public Property aaSelectAllFocus As Boolean
    Public Property aaCustomFormat As String
    Public Property aaDecimalPoint As Boolean
    Public Property aaFormatThousands As Boolean
    Public Property aaOnlyNumber As Boolean

    Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
        MyBase.OnFontChanged(e)
        ' Runs on every font change, so the label follows the control's family and style but keeps
        ' its own size; it takes the control's Font, never aaFontText. With labelSize 0 or less
        ' nothing is rebuilt, so a label font set earlier stays as it was.
        If labelSize > 0 Then lbl.Font = New Font(Font.FontFamily, labelSize, Font.Style)
    End Sub

    Private Sub txt_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txt.Enter
        If aaSelectAllFocus Then txt.SelectAll()
    End Sub
End Class
