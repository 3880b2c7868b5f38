''' <summary>
''' On load, fills the form's text boxes from entries 0 to 7 of fentaVofrm.sentparams.
''' </summary>
Public Class Form6
    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Typed Object, so each params(i) lookup below is resolved only at run time.
        Dim params As Object = fentaVofrm.sentparams


        TextBox1.Text = params(1)
        TextBox4.Text = params(2)
        TextBox3.Text = params(4) 'images
        TextBox2.Text = params(3) 'Mode  
        TextBox5.Text = params(5)
        r2.Text = params(6)
        r3.Text = params(7)
        r1.Text = params(0) 'Param 
    End Sub
End Class
