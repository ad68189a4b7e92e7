Public Class FRM_help
    Private Sub CHK_show_help_screen_on_startup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHK_show_help_screen_on_startup.CheckedChanged
        ' Keeps the main form's menu item in step, so its FormClosed stores the same choice.
        FRM_Manifest_editor.BTN_show_help_on_startup.Checked = CHK_show_help_screen_on_startup.Checked
    End Sub
End Class
