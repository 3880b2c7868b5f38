Public Class Form6
    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Indexed late-bound: 0 param, 1 title, 2 url, 3 mode, 4 image, 5 page, 6 story, 7 extra.
        Dim x As Object = fentaVofrm.sentparams


        TextBox1.Text = x(1)
        TextBox4.Text = x(2)
        TextBox3.Text = x(4) 'images
        TextBox2.Text = x(3) 'Mode  
        TextBox5.Text = x(5)
        r2.Text = x(6)
        r3.Text = x(7)
        r1.Text = x(0) 'Param 
    End Sub
End Class
