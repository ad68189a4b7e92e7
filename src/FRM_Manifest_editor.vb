''' <summary>
''' Watches a build folder for an Android manifest, rewrites that manifest's application line from
''' the options chosen on this form, and shows the result. A timer tick looks for
''' build\androidmanifest.xml under each subfolder of the chosen folder. The first time it finds
''' one, it reads the app name from the package attribute and calls PROC_read_manifest_file. That
''' routine rewrites the file with the debuggable, label, theme and supports-screens settings, then
''' reloads it into a rich text box with each changed part highlighted. The field mfile_found is
''' shared by every handler: it is True only while a manifest has been read, and each change handler
''' checks it before touching the file. Options and the last app name and label are kept in
''' My.Settings, saved on close and restored on load.
''' </summary>
Public Class FRM_Manifest_editor
    Dim MUsername() As String = Split(My.User.Name, "\")
    Dim MDI As New System.IO.DirectoryInfo("C:\Users\" & MUsername(1) & "\AppData\Local\Temp")
    Dim Mfiles() As System.IO.FileInfo
    Dim mfile_found = False

    ''' <summary>
    ''' Runs on each tick, so a manifest is picked up while the folder is being filled and dropped
    ''' again when it disappears.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' The Trim check stops an empty path, such as one left by a cancelled folder dialog, from
        ' being scanned.
        If IO.Directory.Exists(LBL_APK_build_location.Text) And Trim(LBL_APK_build_location.Text) <> "" Then
            Dim last_location = Andriodmanifestxml_location_LBL.Text
            ' Each subfolder that has a manifest overwrites the label, so the last match in the
            ' order GetDirectories returns is the one used.
            For Each item As String In System.IO.Directory.GetDirectories(LBL_APK_build_location.Text)
                ' File names on Windows compare without regard to case, so this lowercase name
                ' also matches AndroidManifest.xml.
                If System.IO.File.Exists(item & "\build\androidmanifest.xml") Then
                    Andriodmanifestxml_location_LBL.Text = item & "\build\androidmanifest.xml"
                End If
            Next
            ' A manifest that wins from another folder is a new build, read like the first.
            If Andriodmanifestxml_location_LBL.Text <> last_location Then mfile_found = False
            If Not System.IO.File.Exists(Andriodmanifestxml_location_LBL.Text) Then
                ' mfile_found is cleared below, so this sound plays only once: on the tick where a
                ' manifest that had been read goes away.
                If mfile_found = True And BTN_notification_sound.Checked Then My.Computer.Audio.Play(My.Resources.Complete_sound, AudioPlayMode.Background)
                LBL_manifest_date.Text = "no manifest available"
                mfile_found = False
                Andriodmanifestxml_location_LBL.Text = ""
                TEXTBOX_AndroidManifestxml.Text = ""
                Andriodmanifestxml_location_LBL.Text = ""
                PNL_update_manifest.Visible = False
                BTN_update.Visible = False
                LBL_apk_being_built.Text = "(None Available)"
                TEXTBOX_app_label.Text = ""
            ElseIf mfile_found = False Then
                mfile_found = True
                If BTN_notification_sound.Checked Then My.Computer.Audio.Play(My.Resources.Water_drop_sound, AudioPlayMode.Background)
                ' Every method here uses file number 1, so each open must be closed before the
                ' next one, or FileOpen fails.
                FileOpen(1, Andriodmanifestxml_location_LBL.Text, OpenMode.Input)
                Do While Not EOF(1)                                                 ' Loop until end of file.
                    Dim M_line = LineInput(1)                                              ' Read line into variable.
                    ' Only a package that starts with appinventor. is read; for any other package
                    ' the name box keeps its current text.
                    If M_line.contains("package=""appinventor.") Then
                        Dim package_parts() As String = Split(M_line, """")        ' package="appinventor.app_admin.todolist.Screen1"
                        package_parts = Split(package_parts(3), ".")      ' appinventor.app_admin.todolist.Screen1"
                        LBL_apk_being_built.Text = package_parts(2)
                        TEXTBOX_app_label.Text = package_parts(2)
                    End If
                Loop
                FileClose(1)
                ' The saved label is restored only when the same app is built again, and only if
                ' the saved label is not empty.
                If My.Settings.APK_name = LBL_apk_being_built.Text And My.Settings.APK_label <> "" Then TEXTBOX_app_label.Text = My.Settings.APK_label
                ' Setting TopMost and then clearing it brings the window to the front without
                ' keeping it above other windows.
                Me.TopMost = True
                Me.TopMost = False
                ' Applies the form's current options to the newly found manifest straight away.
                PROC_read_manifest_file()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Searches the whole tree below the folder with GetFiles, not just each subfolder's build
    ''' folder, and takes the last match in the returned array.
    ''' </summary>
    Private Sub old_Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IO.Directory.Exists(LBL_APK_build_location.Text) And Trim(LBL_APK_build_location.Text) <> "" Then
            Dim MDI As New System.IO.DirectoryInfo(LBL_APK_build_location.Text)
            Dim Mfiles() As System.IO.FileInfo
            Mfiles = MDI.GetFiles("AndroidManifest.xml", System.IO.SearchOption.AllDirectories)
            ' UBound of an empty array is -1, which means no manifest was found.
            If UBound(Mfiles) = -1 Then
                'No file found andriodmanifestxml_location_LBL is set..., 
                If mfile_found = True And BTN_notification_sound.Checked Then My.Computer.Audio.Play(My.Resources.Complete_sound, AudioPlayMode.Background)
                LBL_manifest_date.Text = "no manifest available"
                mfile_found = False
                Andriodmanifestxml_location_LBL.Text = ""
                TEXTBOX_AndroidManifestxml.Text = ""
                Andriodmanifestxml_location_LBL.Text = ""
                PNL_update_manifest.Visible = False
                BTN_update.Visible = False
                LBL_apk_being_built.Name = "(None Available)"
            End If
            If UBound(Mfiles) > -1 And mfile_found = False Then
                mfile_found = True
                Andriodmanifestxml_location_LBL.Text = Mfiles(UBound(Mfiles)).FullName
                If BTN_notification_sound.Checked Then My.Computer.Audio.Play(My.Resources.Water_drop_sound, AudioPlayMode.Background)
                FileOpen(1, Andriodmanifestxml_location_LBL.Text, OpenMode.Input)
                Do While Not EOF(1)                                                 ' Loop until end of file.
                    Dim M_line = LineInput(1)                                              ' Read line into variable.
                    If M_line.contains("package=""appinventor.") Then
                        Dim package_parts() As String = Split(M_line, """")        ' package="appinventor.app_admin.todolist.Screen1"
                        package_parts = Split(package_parts(3), ".")      ' appinventor.app_admin.todolist.Screen1"
                        LBL_apk_being_built.Text = package_parts(2)
                        TEXTBOX_app_label.Text = package_parts(2)
                    End If
                Loop
                FileClose(1)
                If My.Settings.APK_name = LBL_apk_being_built.Text And My.Settings.APK_label <> "" Then TEXTBOX_app_label.Text = My.Settings.APK_label
                Me.TopMost = True
                Me.TopMost = False
                PROC_read_manifest_file()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rewrites the manifest from the form's options, saves the app name and label, and reloads the
    ''' file for display. It may only run after a manifest path has been set, which is why every
    ''' caller checks mfile_found first.
    ''' </summary>
    Private Sub PROC_read_manifest_file()
        Dim manifest_change_debuggable = ""
        Dim manifest_change_theme = ""
        Dim manifest_change_supports_screens = ""
        Dim manifest_change_label = ""
        ' When the label box is blank, the label falls back to the app name read from the package.
        If Trim(TEXTBOX_app_label.Text) = "" Then
            manifest_change_label = "android:label='" & LBL_apk_being_built.Text & "' "
        Else
            ' Escape turns quotes into entities, so the later swap of ' for " cannot break the
            ' attribute.
            manifest_change_label = "android:label='" & System.Security.SecurityElement.Escape(TEXTBOX_app_label.Text) & "' "
        End If
        If CHKBOX_allow_debug.Checked Then
            manifest_change_debuggable = "android:debuggable='true' "
        Else
            manifest_change_debuggable = "android:debuggable='false' "
        End If
        ' For example, theme Black with the NoTitleBar option gives
        ' '@android:style/Theme.Black.NoTitleBar'. The closing quote and trailing space come only
        ' from the three option checks below, so exactly one of them must be checked.
        manifest_change_theme = "android:theme='@android:style/Theme." & LISTBOX_theme_name.Text '' android:theme="@android:style/Theme.Black.NoTitleBar"
        If OPTBTN_theme_notitlebar.Checked Then
            manifest_change_theme = manifest_change_theme & ".NoTitleBar' "
        End If
        If OPTBTN_theme_notitlebar_fullscreen.Checked Then
            manifest_change_theme = manifest_change_theme & ".NoTitleBar.Fullscreen' "
        End If
        If OPTBTN_theme_show_titlebar.Checked Then
            manifest_change_theme = manifest_change_theme & "' "
        End If
        If CHKBOX_large_display_support.Checked Then
            ' Written with single quotes like the other fragments; they become double quotes
            ' below, along with the application line.
            manifest_change_supports_screens = "  <supports-screens android:resizeable='false' android:smallScreens='true' android:normalScreens='true' android:largeScreens='true' android:anyDensity='false' />" & vbCrLf
        Else
            manifest_change_supports_screens = ""
        End If
        Dim data_line
        Dim NEW_DATA = ""
        FileOpen(1, Andriodmanifestxml_location_LBL.Text, OpenMode.Input)
        Do While Not EOF(1)                                                 ' Loop until end of file.
            data_line = LineInput(1)                                              ' Read line into variable.
            ' Drops an existing supports-screens line by reading the next line in its place, so
            ' the element is never duplicated. When the checkbox is on, it is added again just
            ' before the application line.
            If data_line.contains("<supports-screens") Then data_line = LineInput(1)
            ' The whole application line is replaced, so any other attributes on that line are not
            ' kept. Running this twice gives the same file, because the replaced line is rebuilt
            ' each time.
            If data_line.Contains("<application") Then
                data_line = manifest_change_supports_screens
                data_line = data_line & "  <application " & manifest_change_debuggable & manifest_change_label & manifest_change_theme & "android:icon='@drawable/ya' >"
                data_line = Replace(data_line, "'", """")
            End If
            NEW_DATA = NEW_DATA & data_line & vbCrLf
        Loop
        FileClose(1)
        FileOpen(1, Andriodmanifestxml_location_LBL.Text, OpenMode.Output)
        ' Print writes the text as built, and every line already ends in vbCrLf.
        Print(1, NEW_DATA)
        FileClose(1)
        ' Saved so that the timer can restore this label when the same app appears again.
        My.Settings.APK_name = LBL_apk_being_built.Text
        My.Settings.APK_label = TEXTBOX_app_label.Text
        FileOpen(1, Andriodmanifestxml_location_LBL.Text, OpenMode.Input)
        ' Reloading the box raises its TextChanged event, which shows the update panel; that is
        ' why the panel is hidden again at the end.
        TEXTBOX_AndroidManifestxml.Text = ""
        Do While Not EOF(1)                                                 ' Loop until end of file.
            data_line = LineInput(1)                                              ' Read line into variable.
            TEXTBOX_AndroidManifestxml.Text = TEXTBOX_AndroidManifestxml.Text & data_line & vbCrLf
        Loop
        FileClose(1)
        ' The fragments are given double quotes here so that Find matches them exactly as they
        ' were written to the file.
        manifest_change_debuggable = Replace(manifest_change_debuggable, "'", """")
        manifest_change_theme = Replace(manifest_change_theme, "'", """")
        manifest_change_supports_screens = Replace(manifest_change_supports_screens, "'", """")
        manifest_change_label = Replace(manifest_change_label, "'", """")
        TEXTBOX_AndroidManifestxml.SelectionStart = TEXTBOX_AndroidManifestxml.Find(manifest_change_debuggable)
        TEXTBOX_AndroidManifestxml.SelectionLength = Len(manifest_change_debuggable)
        TEXTBOX_AndroidManifestxml.SelectionColor = CHKBOX_allow_debug.ForeColor
        TEXTBOX_AndroidManifestxml.SelectionFont = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold)
        TEXTBOX_AndroidManifestxml.SelectionStart = TEXTBOX_AndroidManifestxml.Find(manifest_change_theme)
        TEXTBOX_AndroidManifestxml.SelectionLength = Len(manifest_change_theme)
        TEXTBOX_AndroidManifestxml.SelectionColor = PNL_Theme_setup.ForeColor
        TEXTBOX_AndroidManifestxml.SelectionFont = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold)
        ' An empty fragment means no supports-screens line was written, so there is nothing to
        ' highlight.
        If manifest_change_supports_screens <> "" Then
            TEXTBOX_AndroidManifestxml.SelectionStart = TEXTBOX_AndroidManifestxml.Find("<supports-screens")
            ' The RichTextBox stores each line break as a single character, so the two-character
            ' vbCrLf at the end of manifest_change_supports_screens counts as one less. The "- 1" makes the
            ' highlight end at the closing "/>".
            TEXTBOX_AndroidManifestxml.SelectionLength = Len(manifest_change_supports_screens) - 1
            TEXTBOX_AndroidManifestxml.SelectionColor = CHKBOX_large_display_support.ForeColor
            TEXTBOX_AndroidManifestxml.SelectionFont = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold)
        End If
        TEXTBOX_AndroidManifestxml.SelectionStart = TEXTBOX_AndroidManifestxml.Find(manifest_change_label)
        TEXTBOX_AndroidManifestxml.SelectionLength = Len(manifest_change_label)
        TEXTBOX_AndroidManifestxml.SelectionColor = TEXTBOX_app_label.ForeColor
        TEXTBOX_AndroidManifestxml.SelectionFont = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold)
        ' Hidden after the reload, because changing the text raised the TextChanged handlers,
        ' which made these visible.
        BTN_update.Visible = False
        PNL_update_manifest.Visible = False
        ' Shows the time of the last rewrite.
        LBL_manifest_date.Text = Now()
    End Sub
    Private Sub FRM_Manifest_editor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Settings.LBL_APK_build_location = LBL_APK_build_location.Text
        My.Settings.CHKBOX_large_display_support = CHKBOX_large_display_support.Checked
        My.Settings.LISTBOX_theme_name_SelectedIndex = LISTBOX_theme_name.SelectedIndex
        ' Stores the title bar choice as 1, 2 or 3; Form1_Load maps the same numbers back to the
        ' options.
        If OPTBTN_theme_notitlebar.Checked Then My.Settings.OPTBTN_theme_titlebar = 1
        If OPTBTN_theme_notitlebar_fullscreen.Checked Then My.Settings.OPTBTN_theme_titlebar = 2
        If OPTBTN_theme_show_titlebar.Checked Then My.Settings.OPTBTN_theme_titlebar = 3
        My.Settings.BTN_notification_sound = BTN_notification_sound.Checked
        My.Settings.CHKBOX_allow_debug = CHKBOX_allow_debug.Checked
        My.Settings.CHK_show_help_screen_on_startup = BTN_show_help_on_startup.Checked
        My.Settings.CHK_show_advanced_options = CHK_show_advanced_options.Checked
        ' From now on, Form1_Load takes the stored settings instead of the defaults.
        My.Settings.First_time_used_software = False
    End Sub
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared before the controls are set, so the change events those settings raise do not
        ' rewrite any file.
        mfile_found = False
        PNL_update_manifest.Visible = False
        ' The defaults branch runs while this setting is still empty; FormClosed sets it to False.
        If My.Settings.First_time_used_software = "" Then
            LBL_APK_build_location.Text = "C:\Users\" & MUsername(1) & "\AppData\Local\Temp"
            LISTBOX_theme_name.SelectedIndex = 0
            OPTBTN_theme_notitlebar.Checked = True
            BTN_notification_sound.Checked = True
            CHKBOX_allow_debug.Checked = False
            BTN_show_help_on_startup.Checked = True
            CHK_show_advanced_options.Checked = False
            My.Settings.CHK_show_help_screen_on_startup = True
        Else
            LBL_APK_build_location.Text = My.Settings.LBL_APK_build_location
            CHKBOX_large_display_support.Checked = My.Settings.CHKBOX_large_display_support
            ' -1 is stored when no theme was selected on close, so the first theme is used
            ' instead.
            If My.Settings.LISTBOX_theme_name_SelectedIndex = -1 Then
                LISTBOX_theme_name.SelectedIndex = 0
            Else
                LISTBOX_theme_name.SelectedIndex = My.Settings.LISTBOX_theme_name_SelectedIndex
            End If
            If My.Settings.OPTBTN_theme_titlebar = 1 Then OPTBTN_theme_notitlebar.Checked = True
            If My.Settings.OPTBTN_theme_titlebar = 2 Then OPTBTN_theme_notitlebar_fullscreen.Checked = True
            If My.Settings.OPTBTN_theme_titlebar = 3 Then OPTBTN_theme_show_titlebar.Checked = True
            BTN_notification_sound.Checked = My.Settings.BTN_notification_sound
            CHKBOX_allow_debug.Checked = My.Settings.CHKBOX_allow_debug
            BTN_show_help_on_startup.Checked = My.Settings.CHK_show_help_screen_on_startup
            CHK_show_advanced_options.Checked = My.Settings.CHK_show_advanced_options
        End If
        ' Falls back to the user's Temp folder, and only asks for a folder if that is missing too.
        ' If the dialog is cancelled, an empty path can result, and the timer skips it.
        If Not IO.Directory.Exists(LBL_APK_build_location.Text) Then
            LBL_APK_build_location.Text = "C:\Users\" & MUsername(1) & "\AppData\Local\Temp"
            If Not IO.Directory.Exists(LBL_APK_build_location.Text) Then
                LBL_APK_build_location.Text = ""
                FolderBrowserDialog1.ShowDialog()
                LBL_APK_build_location.Text = FolderBrowserDialog1.SelectedPath
            End If
        End If
        ' Starts with no manifest, so the first timer tick reads whatever is in the folder.
        LBL_manifest_date.Text = "no manifest available"
        mfile_found = False
        Andriodmanifestxml_location_LBL.Text = ""
        TEXTBOX_AndroidManifestxml.Text = ""
        Andriodmanifestxml_location_LBL.Text = ""
        BTN_update.Visible = False
        ' Sets the layout to match the restored advanced options checkbox.
        proc_display_advanced_options()
        If BTN_show_help_on_startup.Checked Then FRM_help.Show()
    End Sub

    ''' <summary>
    ''' Shared by every option control. Each change rewrites the file from the form's options. A
    ''' click that also changes the list selection can run this twice, which gives the same file.
    ''' </summary>
    Private Sub PROC_manifest_make_change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHKBOX_allow_debug.Click, OPTBTN_theme_show_titlebar.Click, OPTBTN_theme_notitlebar.Click, BTN_update.Click, OPTBTN_theme_notitlebar_fullscreen.Click, LISTBOX_theme_name.SelectedIndexChanged, LISTBOX_theme_name.Click, CHKBOX_large_display_support.Click
        If mfile_found = True Then PROC_read_manifest_file()
    End Sub
    Private Sub TEXTBOX_app_label_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TEXTBOX_app_label.KeyPress
        ' Enter applies the label only while the update button shows that an edit is pending.
        If e.KeyChar = ControlChars.Cr And mfile_found = True And BTN_update.Visible Then PROC_read_manifest_file()
    End Sub
    Private Sub TEXTBOX_app_label_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TEXTBOX_app_label.TextChanged
        ' Also raised when the timer fills in the name; PROC_read_manifest_file hides the button
        ' again afterwards.
        If mfile_found = True Then BTN_update.Visible = True
    End Sub
    Private Sub TEXTBOX_AndroidManifestxml_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TEXTBOX_AndroidManifestxml.TextChanged
        If mfile_found = True Then PNL_update_manifest.Visible = True
    End Sub
    ''' <summary>
    ''' Writes the hand-edited text to the file as it stands. The rewrite that follows then applies
    ''' the form's options on top, so hand edits to the application or supports-screens lines are
    ''' replaced.
    ''' </summary>
    Private Sub BTN_update_manifest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_update_manifest.Click, PictureBox2.Click
        If mfile_found = True Then
            FileOpen(1, Andriodmanifestxml_location_LBL.Text, OpenMode.Output)
            Print(1, TEXTBOX_AndroidManifestxml.Text)
            FileClose(1)
            PROC_read_manifest_file()
        End If
    End Sub
    Private Sub HelpInfoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Help_online_ToolStripMenuItem.Click
        ' Opens the page in the default browser through the shell.
        System.Diagnostics.Process.Start("http://author.example/#!app-inventor/c1dvd")
    End Sub
    Private Sub ManifestForumToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ManifestForumToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://groups.google.com/forum/?fromgroups=&hl=en-GB#!topic/appinventor/MMRmpZuyvvk")
    End Sub
    Private Sub ContactMeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContactMeToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://author.example/#!form__map/c24vq")
    End Sub
    Private Sub BTN_build_directory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_build_directory.Click
        ' The label takes the dialog's SelectedPath whether or not a folder was chosen.
        FolderBrowserDialog1.ShowDialog()
        LBL_APK_build_location.Text = FolderBrowserDialog1.SelectedPath
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHK_show_advanced_options.CheckedChanged
        proc_display_advanced_options()
    End Sub
    ''' <summary>
    ''' Shows or hides the second panel and changes the form's size and border to match.
    ''' </summary>
    Private Sub proc_display_advanced_options()
        If CHK_show_advanced_options.Checked Then
            SplitContainer1.Panel2.Show()
            Me.Width = 1033
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        Else
            SplitContainer1.Panel2.Hide()
            ' Going back to MinimumSize shrinks the form to the compact layout. The fixed border
            ' then stops the user from resizing it.
            Me.Size = Me.MinimumSize
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub
    Private Sub BTN_show_help_on_startup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_show_help_on_startup.Click
        ' Keeps the help form's own startup checkbox in step with this one.
        FRM_help.CHK_show_help_screen_on_startup.Checked = BTN_show_help_on_startup.Checked
    End Sub

    Private Sub Help_instructions_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Help_instructions_ToolStripMenuItem.Click
        ' Hiding and then showing the help form displays it again, whether or not it is already
        ' open.
        FRM_help.Hide()
        FRM_help.Show()
    End Sub
End Class
