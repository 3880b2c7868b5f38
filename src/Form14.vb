''' <summary>
''' Lists the channels of a new youtube add-on, one "title;channel id" line each in the channels
''' file of tmp\new_addons\&lt;id&gt;. The caller sets the form's Text to the add-on id before showing
''' it. Every add and remove writes the file again.
''' </summary>
Public Class Form14
    Dim channelsfile As String = ""

    Private Sub Form14_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        channelsfile = fentaVofrm.appPath & "\tmp\new_addons\" & Me.Text & "\channels"
        If IO.File.Exists(channelsfile) Then
            ListBox1.Items.AddRange(IO.File.ReadAllLines(channelsfile))
        End If
    End Sub

    Private Sub savechannels()
        Dim lines As New List(Of String)
        For Each line As String In ListBox1.Items
            lines.Add(line)
        Next
        IO.File.WriteAllLines(channelsfile, lines)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ListBox1.Items.Add(TextBox1.Text & ";" & TextBox2.Text)
        savechannels()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If ListBox1.SelectedIndex < 0 Then
            Return
        End If
        ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        savechannels()
    End Sub
End Class
