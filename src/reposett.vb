''' <summary>
''' Shows nine repository settings from My.Settings for editing: the Load handler fills one text box
''' per setting, and the FormClosed handler writes each box back, so both handlers must keep the
''' same box-to-setting pairs.
''' </summary>
Public Class reposett

    Private Sub GroupBox5_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox5.Enter

    End Sub

    ''' <summary>
    ''' Edits reach My.Settings only on close, so the settings keep their earlier values while the
    ''' form is open.
    ''' </summary>
    Private Sub reposett_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        My.Settings.reponame = Me.TextBox13.Text
        My.Settings.repoid = Me.TextBox15.Text
        My.Settings.repoversion = Me.TextBox16.Text
        My.Settings.repoauthor = Me.TextBox17.Text
        My.Settings.reposummary = Me.TextBox18.Text
        My.Settings.repodescription = Me.TextBox19.Text
        My.Settings.repourl = Me.TextBox20.Text
        My.Settings.serverrepopath = Me.TextBox14.Text
        My.Settings.repooutputpath = Me.TextBox21.Text

    End Sub

    ''' <summary>
    ''' TextBox14 holds serverrepopath and TextBox21 holds repooutputpath, matching the pairs in the
    ''' closing handler.
    ''' </summary>
    Private Sub reposett_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.TextBox13.Text = My.Settings.reponame
        me.TextBox15.Text = My.Settings.repoid
        me.TextBox16.Text =My.Settings.repoversion  
        me.TextBox17.Text =My.Settings.repoauthor 
        me.TextBox18.Text =My.Settings.reposummary
        me.TextBox19.Text =My.Settings.repodescription 
        me.TextBox20.Text =My.Settings.repourl 
        me.TextBox21.Text =My.Settings.repooutputpath 
        me.TextBox14.Text =My.Settings.serverrepopath 

    End Sub
End Class
