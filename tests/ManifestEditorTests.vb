Imports System.IO
Imports System.Reflection
Imports System.Security.Principal
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit builds a new instance for each test, so the constructor and Dispose wrap every test.
''' Parallel runs are switched off above because all tests share the My.Settings default object and
''' the My.Forms default form instances.
''' </summary>
Public Class ManifestEditorTests
    Implements IDisposable

    ''' <summary>
    ''' A random folder per test instance. The editor is pointed at it through
    ''' LBL_APK_build_location, and it is deleted recursively in Dispose.
    ''' </summary>
    Private ReadOnly buildFolder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' The shared settings singleton, which tests change and closed forms save into, so it is reset
    ''' below.
    ''' </summary>
    Private ReadOnly settings As Global.WindowsApplication1.My.MySettings = Global.WindowsApplication1.My.MySettings.Default
    Private editor As Global.WindowsApplication1.FRM_Manifest_editor

    Public Sub New()
        ' What the application model does before it makes the main form: My.User.Name reads "host\user".
        AppDomain.CurrentDomain.SetPrincipalPolicy(PrincipalPolicy.WindowsPrincipal)
        ' With ThrowException, an exception inside a form's event handler reaches the test instead
        ' of being shown in the thread-exception dialog.
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
        Directory.CreateDirectory(buildFolder)
        ' Resets every setting to its declared default, converting the stored default text to the
        ' property's type. This keeps choices saved by an earlier test's FormClosed out of the
        ' next test.
        For Each setting As System.Configuration.SettingsProperty In settings.Properties
            settings(setting.Name) = Convert.ChangeType(setting.DefaultValue, setting.PropertyType)
        Next
        ' This setting is a string, which is why it is set to "False" and not a Boolean.
        settings.First_time_used_software = "False"
        settings.LBL_APK_build_location = buildFolder
        ' Starts most tests with no help window; the help test turns this on again before
        ' StartEditor.
        settings.CHK_show_help_screen_on_startup = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a copy because closing a form removes it from OpenForms during the loop.
        ' Closing the main form also runs its FormClosed, which writes the settings.
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            form.Close()
        Next
        ' Runs only after the forms are closed, so the editor no longer has the build folder open.
        Directory.Delete(buildFolder, True)
    End Sub

    Private Sub StartEditor()
        ' The My.Forms default instance. Once the form has been closed, this gives a fresh form,
        ' so a second StartEditor loads the options again from settings.
        editor = Global.WindowsApplication1.My.MyProject.Forms.FRM_Manifest_editor
        editor.Show()
    End Sub

    ''' <summary>Lets the form's own timer run until done() holds or five seconds pass.</summary>
    Private Shared Function Pump(ByVal done As Func(Of Boolean)) As Boolean
        ' About 250 rounds of DoEvents and a 20 ms sleep fit in five seconds. DoEvents lets queued
        ' messages, including WinForms timer ticks, run on this thread.
        Dim deadline = Date.Now.AddSeconds(5)
        Do Until done() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' Returns done() once more so the caller can assert on whether the wait succeeded.
        Return done()
    End Function

    ''' <summary>Writes a build's manifest as the APK builder does and waits for the editor to take it.</summary>
    Private Function Build(ByVal app As String) As String
        ' For app "HelloPurr", the path is <buildFolder>\HelloPurr\build\androidmanifest.xml.
        Dim manifest = Path.Combine(buildFolder, app, "build", "androidmanifest.xml")
        Directory.CreateDirectory(Path.GetDirectoryName(manifest))
        ' The label attribute is the only application attribute besides the icon, and there is no
        ' supports-screens element, so any debuggable, theme or supports-screens the tests find
        ' was added by the editor.
        File.WriteAllText(manifest, "<manifest xmlns:android=""http://schemas.android.com/apk/res/android"" package=""appinventor.ai_someone." & app & """ android:versionCode=""1"" android:versionName=""1.0"" >" & vbCrLf &
            "  <application android:label=""" & app & """ android:icon=""@drawable/ya"" >" & vbCrLf & "  </application>" & vbCrLf & "</manifest>" & vbCrLf)
        ' The label showing the app name is the sign that the editor picked the manifest up.
        Assert.True(Pump(Function() editor.LBL_apk_being_built.Text = app))
        Return manifest
    End Function

    Private Shared Function ApplicationLine(ByVal manifest As String) As String
        ' Single throws on zero or several matches, so every use also checks that the application
        ' line was not duplicated.
        Return File.ReadAllLines(manifest).Single(Function(line) line.Contains("<application"))
    End Function

    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        ' Calls the protected Control.OnClick or OnKeyPress through reflection, so the event fires
        ' as a user action would. On a CheckBox with AutoCheck on, OnClick also flips Checked.
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {e})
    End Sub

    <Fact>
    Public Sub A_build_is_detected_and_its_manifest_rewritten()
        ' The file that the sound-card stand-in, stubs/asoundrc, writes what is played to.
        Const played = "/tmp/WindowsApplication1-sound.raw"
        File.Delete(played)
        StartEditor()
        Dim manifest = Build("HelloPurr")
        ' Passes once the played-sound file is non-empty.
        Assert.True(Pump(Function() File.Exists(played) AndAlso New FileInfo(played).Length > 0))

        Dim lines = File.ReadAllLines(manifest)
        Dim application = Array.FindIndex(lines, Function(line) line.Contains("<application"))
        Assert.Contains("android:label=""HelloPurr""", lines(application))
        Assert.Contains("android:debuggable=""false""", lines(application))
        Assert.Contains("android:theme=""@android:style/Theme.Black.NoTitleBar""", lines(application))
        Assert.Equal(1, lines.Count(Function(line) line.Contains("<supports-screens")))
        ' The single supports-screens element must sit on the line just above the application
        ' element.
        Assert.Contains("<supports-screens", lines(application - 1))
    End Sub

    <Fact>
    Public Sub Help_checkbox_and_menu_item_follow_each_other()
        ' Set before StartEditor, so the editor opens the help form while it loads.
        settings.CHK_show_help_screen_on_startup = True
        StartEditor()
        Dim help = Global.WindowsApplication1.My.MyProject.Forms.FRM_help
        Assert.True(help.Visible)
        Assert.True(help.CHK_show_help_screen_on_startup.Checked)

        ' Unchecks the box; the FRM_help handler copies this to the menu item.
        Raise(help.CHK_show_help_screen_on_startup, "OnClick", EventArgs.Empty)
        Assert.False(editor.BTN_show_help_on_startup.Checked)

        ' Checks the other direction, from the menu item back to the help checkbox.
        editor.BTN_show_help_on_startup.PerformClick()
        Assert.True(help.CHK_show_help_screen_on_startup.Checked)

        ' After closing, FRM_help gives a new instance, and the menu item must show that one.
        help.Close()
        editor.Help_instructions_ToolStripMenuItem.PerformClick()
        Assert.True(Global.WindowsApplication1.My.MyProject.Forms.FRM_help.Visible)
    End Sub

    <Fact>
    Public Sub Changed_options_rewrite_the_loaded_manifest()
        StartEditor()
        Dim manifest = Build("HelloPurr")

        editor.LISTBOX_theme_name.SelectedIndex = 1
        editor.OPTBTN_theme_notitlebar_fullscreen.PerformClick()
        ' Each click flips the box: debugging goes from off to on, and large display support goes
        ' from on to off, which removes supports-screens.
        Raise(editor.CHKBOX_allow_debug, "OnClick", EventArgs.Empty)
        Raise(editor.CHKBOX_large_display_support, "OnClick", EventArgs.Empty)
        Assert.Contains("android:debuggable=""true""", ApplicationLine(manifest))
        Assert.Contains("Theme.Light.NoTitleBar.Fullscreen""", ApplicationLine(manifest))
        Assert.DoesNotContain("<supports-screens", File.ReadAllText(manifest))

        ' Turning large display support back on must add exactly one element, not a second copy.
        Raise(editor.CHKBOX_large_display_support, "OnClick", EventArgs.Empty)
        Assert.Equal(1, File.ReadAllLines(manifest).Count(Function(line) line.Contains("<supports-screens")))
    End Sub

    <Fact>
    Public Sub A_typed_label_is_written_on_Enter_and_remembered_for_the_same_APK()
        StartEditor()
        Dim manifest = Build("HelloPurr")
        ' Chr(13) is the carriage return that the Enter key sends.
        Dim enter As New KeyPressEventArgs(Chr(13))

        ' An empty label falls back to the APK's name.
        editor.TEXTBOX_app_label.Text = ""
        Raise(editor.TEXTBOX_app_label, "OnKeyPress", enter)
        Assert.Contains("android:label=""HelloPurr""", ApplicationLine(manifest))

        editor.TEXTBOX_app_label.Text = "Purr Deluxe"
        Raise(editor.TEXTBOX_app_label, "OnKeyPress", enter)
        Assert.Contains("android:label=""Purr Deluxe""", ApplicationLine(manifest))

        ' Deleting the manifest ends the build. Rebuilding an APK with the same name restores the
        ' label typed for it.
        File.Delete(manifest)
        Assert.True(Pump(Function() editor.LBL_apk_being_built.Text = "(None Available)"))
        manifest = Build("HelloPurr")
        Assert.Equal("Purr Deluxe", editor.TEXTBOX_app_label.Text)
        Assert.Contains("android:label=""Purr Deluxe""", ApplicationLine(manifest))

        File.Delete(manifest)
        Assert.True(Pump(Function() editor.LBL_apk_being_built.Text = "(None Available)"))
        ' A differently named APK keeps its own name as its label.
        manifest = Build("Other")
        Assert.Contains("android:label=""Other""", ApplicationLine(manifest))

        ' Quotes, ampersand and angle brackets must be escaped. Loading the file with XDocument
        ' proves it is still valid XML and the value survives unchanged.
        editor.TEXTBOX_app_label.Text = "Tom's ""Purr"" & <Co>"
        Raise(editor.TEXTBOX_app_label, "OnKeyPress", enter)
        Dim label = XDocument.Load(manifest).Root.Element("application").Attribute(XName.Get("label", "http://schemas.android.com/apk/res/android"))
        Assert.Equal("Tom's ""Purr"" & <Co>", label.Value)
    End Sub

    <Fact>
    Public Sub A_hand_edit_is_written_and_the_options_reapplied()
        ' Advanced options must be on for the manifest text box and its update panel to be shown.
        settings.CHK_show_advanced_options = True
        StartEditor()
        Dim manifest = Build("HelloPurr")

        ' The edit adds a permission line and a second label. The update keeps the permission but
        ' applies the options again, so the label returns to HelloPurr.
        editor.TEXTBOX_AndroidManifestxml.Text = editor.TEXTBOX_AndroidManifestxml.Text.Replace("  <application", "  <uses-permission android:name=""android.permission.CAMERA"" />" & vbLf & "  <application android:label=""Hand""")
        Assert.True(editor.PNL_update_manifest.Visible)
        editor.BTN_update_manifest.PerformClick()

        Assert.Contains("<uses-permission android:name=""android.permission.CAMERA"" />", File.ReadAllText(manifest))
        Assert.Contains("android:label=""HelloPurr""", ApplicationLine(manifest))
        Assert.DoesNotContain("Hand", ApplicationLine(manifest))
    End Sub

    <Fact>
    Public Sub A_finished_build_clears_the_view()
        StartEditor()
        ' Build returns only after the editor has taken the manifest, so deleting it here acts as
        ' the end of a build.
        File.Delete(Build("HelloPurr"))

        Assert.True(Pump(Function() editor.LBL_manifest_date.Text = "no manifest available"))
        Assert.Equal("(None Available)", editor.LBL_apk_being_built.Text)
        Assert.Equal("", editor.TEXTBOX_AndroidManifestxml.Text)
    End Sub

    <Fact>
    Public Sub Advanced_options_widen_and_shrink_the_window()
        StartEditor()

        Raise(editor.CHK_show_advanced_options, "OnClick", EventArgs.Empty)
        Assert.True(editor.SplitContainer1.Panel2.Visible)
        ' The window widens to 1033 to show the advanced panel; hiding it shrinks the window back
        ' to MinimumSize.
        Assert.Equal(1033, editor.Width)

        Raise(editor.CHK_show_advanced_options, "OnClick", EventArgs.Empty)
        Assert.False(editor.SplitContainer1.Panel2.Visible)
        Assert.Equal(editor.MinimumSize, editor.Size)
    End Sub

    <Fact>
    Public Sub Options_are_stored_on_close_and_restored_on_load()
        StartEditor()
        editor.LISTBOX_theme_name.SelectedIndex = 2
        editor.OPTBTN_theme_show_titlebar.PerformClick()
        Raise(editor.CHKBOX_allow_debug, "OnClick", EventArgs.Empty)
        Raise(editor.CHKBOX_large_display_support, "OnClick", EventArgs.Empty)
        ' Clicking toggles the notification sound off.
        editor.BTN_notification_sound.PerformClick()
        editor.Close()

        ' With the show-titlebar choice, the test expects this setting to be stored as 3.
        Assert.Equal(3, settings.OPTBTN_theme_titlebar)
        Assert.Equal(2, settings.LISTBOX_theme_name_SelectedIndex)
        Assert.True(settings.CHKBOX_allow_debug)
        Assert.False(settings.CHKBOX_large_display_support)
        Assert.False(settings.BTN_notification_sound)
        Assert.Equal("False", settings.First_time_used_software)

        ' A fresh default form, which must restore every option from the saved settings.
        StartEditor()
        Assert.Equal(2, editor.LISTBOX_theme_name.SelectedIndex)
        Assert.True(editor.OPTBTN_theme_show_titlebar.Checked)
        Assert.True(editor.CHKBOX_allow_debug.Checked)
        Assert.False(editor.CHKBOX_large_display_support.Checked)
        Assert.False(editor.BTN_notification_sound.Checked)
    End Sub
End Class
