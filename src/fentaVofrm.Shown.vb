' On first display, restores the saved section and add-on selections, loading add-ons in between.
Partial Public Class fentaVofrm
    Inherits System.Windows.Forms.Form

    Private Sub fentaVofrm_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Try
            ' An out-of-range saved index throws, and the empty Catch then leaves the current
            ' section selection.
            sectionscmb.SelectedIndex = My.Settings.lastsection_index
        Catch

        End Try
        getaddons()
        Try
            addonslst.SelectedIndex = lastaddon_index
        Catch
            ' Index 0 is set only when items exist, because an empty list would throw again.
            If addonslst.Items.Count > 0 Then
                addonslst.SelectedIndex = 0
            End If
        End Try
    End Sub

End Class
