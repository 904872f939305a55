' A label and a date picker (dd/MM/yyyy).
Public Class sg_DateTimePicker
    Inherits sg_LabeledControl

    Private ReadOnly dtp As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd/MM/yyyy"}

    Public Sub New()
        AddEditor(dtp)
    End Sub

    Public Property aaValue As Date
        Get
            Return dtp.Value
        End Get
        Set(ByVal value As Date)
            ' A date outside the picker's MinDate to MaxDate range throws
            ' ArgumentOutOfRangeException, and any time of day kept in Value stays hidden by the
            ' format.
            dtp.Value = value
        End Set
    End Property
End Class
