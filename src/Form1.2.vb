Public Class Form1

   

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Uses the Form2 default instance, so repeated calls reuse one window.
        Form2.Show()
    End Sub
End Class
