''' <summary>
''' Clears TextBox1 each time it loads, before the user types anything.
''' </summary>
Public Class readmescr2

    Private Sub readmescr2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.TextBox1.Text = ""

    End Sub
End Class
