Imports System.IO

Partial Public Class fentaVofrm
    Inherits System.Windows.Forms.Form

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub SplitContainer5_Panel2_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer5.Paint

    End Sub
    ''' <summary>
    ''' Runs the conversion through a batch script and reports the outcome on the status line only;
    ''' nothing is returned to the caller.
    ''' </summary>
    Private Sub requestdata(params As String)
        statuslbl.Text = "Please wait....."
        ' Flushes pending paint messages so "Please wait" shows up now, because the steps below
        ' run on the UI thread and no repaint happens until they finish.
        Application.DoEvents()
        Dim batPath As String = Application.StartupPath & "\data.bat"
        Dim lines As String()

        ' Deleting first means a script left from an earlier run is gone before writetobat is
        ' called with this run's params.
        If File.Exists(batPath) Then
            File.Delete(batPath)
        End If
        Call writetobat(params)


        ShellandWait(bat_file)

        ' Success is judged only by data_file existing and holding at least one line; its content
        ' is not checked.
        If File.Exists(data_file) Then
            lines = File.ReadAllLines(data_file)

            ' An existing but empty data_file counts as a failure, the same as a missing one.
            If lines.Length < 1 Then
                statuslbl.Text = "Failed getting data"
                Exit Sub
            Else
                statuslbl.Text = ("Done ")
            End If
        Else
            ' A missing data_file gives the same message as an empty one, so the two cases can't
            ' be told apart from the status line.
            statuslbl.Text = "Failed getting data"

        End If
    End Sub

End Class
