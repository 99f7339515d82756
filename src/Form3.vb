' The log window. Form2 fills ListView投影机1 and the clock in Label1, and keeps doing so while
' this window shows. Closing it by its close box only hides it and shows Form2 again, so the
' default instance and its rows survive; the program still ends when Form2 closes.
Public Class Form3

    Private Sub Form3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Me.Hide()
        Form2.Show()
    End Sub

End Class
