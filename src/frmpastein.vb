''' <summary>
''' Copies the typed text into pastedtxt for other code to read, then closes.
''' </summary>
Public Class frmpastein

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        pastedtxt = TextBox1.Text
        Me.Close()
    End Sub

End Class
