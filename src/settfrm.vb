''' <summary>
''' Edits the path settings and debug mode kept in My.Settings: each box is filled on load and
''' copied back and saved on close. The main window reads the paths when it starts.
''' </summary>
Public Class settfrm

    Private Sub settfrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TextBox1.Text = My.Settings.pythonpath
        Me.TextBox2.Text = My.Settings.kodipath
        Me.TextBox3.Text = My.Settings.playerpath
        Me.TextBox4.Text = My.Settings.vlcpath
        Me.TextBox5.Text = My.Settings.potplayerpath
        Me.CheckBox1.Checked = My.Settings.debugmode
    End Sub

    Private Sub settfrm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        My.Settings.pythonpath = Me.TextBox1.Text
        My.Settings.kodipath = Me.TextBox2.Text
        My.Settings.playerpath = Me.TextBox3.Text
        My.Settings.vlcpath = Me.TextBox4.Text
        My.Settings.potplayerpath = Me.TextBox5.Text
        My.Settings.debugmode = Me.CheckBox1.Checked
        My.Settings.Save()
    End Sub
End Class
