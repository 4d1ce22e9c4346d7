''' <summary>
''' Its load handler is empty, so loading runs no code here.
''' </summary>
Public Class readmescr

    Private Sub readmescr_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
