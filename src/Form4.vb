' The about window: the program's title and version. Form2 enables Timer1 before Show, and its
' first tick closes the window, so the next 关于 opens a fresh one.
Public Class Form4

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = My.Application.Info.Title & ControlChars.CrLf & "版本 " & My.Application.Info.Version.ToString
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Close()
    End Sub

End Class
