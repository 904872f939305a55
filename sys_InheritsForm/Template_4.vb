' Base form of the screens: Esc / btnESC close it, F11 / btnF11 raise aaSaveFormatGrids.
' KeyPreview is on, so the screens' own KeyDown handlers see every key.
Public Class Template_4
    Public Event aaSaveFormatGrids(ByVal sender As Object, ByVal e As EventArgs)

    Public Sub New()
        InitializeComponent()
    End Sub

    ' Mono does not move anchored buttons when a derived designer changes ClientSize, so a screen
    ' that leaves btnF1 and btnF11 alone (NhatKyHeThong) gets them at the top right here.
    Private Sub Template_4_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        btnF1.Left = ClientSize.Width - btnF1.Width
        btnF11.Left = btnF1.Left - btnF11.Width
    End Sub

    Private Sub btnESC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnESC.Click
        Close()
    End Sub

    Private Sub btnF11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnF11.Click
        RaiseEvent aaSaveFormatGrids(Me, e)
    End Sub

    Private Sub Template_4_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        ElseIf e.KeyCode = Keys.F11 Then
            RaiseEvent aaSaveFormatGrids(Me, e)
        End If
    End Sub
End Class
