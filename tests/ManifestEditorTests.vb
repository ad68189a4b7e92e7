Imports System.IO
Imports System.Reflection
Imports System.Security.Principal
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ManifestEditorTests
    Implements IDisposable

    Private ReadOnly buildFolder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly settings As Global.WindowsApplication1.My.MySettings = Global.WindowsApplication1.My.MySettings.Default
    Private editor As Global.WindowsApplication1.FRM_Manifest_editor

    Public Sub New()
        ' What the application model does before it makes the main form: My.User.Name reads "host\user".
        AppDomain.CurrentDomain.SetPrincipalPolicy(PrincipalPolicy.WindowsPrincipal)
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
        Directory.CreateDirectory(buildFolder)
        For Each setting As System.Configuration.SettingsProperty In settings.Properties
            settings(setting.Name) = Convert.ChangeType(setting.DefaultValue, setting.PropertyType)
        Next
        settings.First_time_used_software = "False"
        settings.LBL_APK_build_location = buildFolder
        settings.CHK_show_help_screen_on_startup = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            form.Close()
        Next
        Directory.Delete(buildFolder, True)
    End Sub

    Private Sub StartEditor()
        editor = Global.WindowsApplication1.My.MyProject.Forms.FRM_Manifest_editor
        editor.Show()
    End Sub

    ''' <summary>Lets the form's own timer run until done() holds or five seconds pass.</summary>
    Private Shared Function Pump(ByVal done As Func(Of Boolean)) As Boolean
        Dim deadline = Date.Now.AddSeconds(5)
        Do Until done() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return done()
    End Function

    ''' <summary>Writes a build's manifest as the APK builder does and waits for the editor to take it.</summary>
    Private Function Build(ByVal app As String) As String
        Dim manifest = Path.Combine(buildFolder, app, "build", "androidmanifest.xml")
        Directory.CreateDirectory(Path.GetDirectoryName(manifest))
        File.WriteAllText(manifest, "<manifest xmlns:android=""http://schemas.android.com/apk/res/android"" package=""appinventor.ai_someone." & app & """ android:versionCode=""1"" android:versionName=""1.0"" >" & vbCrLf &
            "  <application android:label=""" & app & """ android:icon=""@drawable/ya"" >" & vbCrLf & "  </application>" & vbCrLf & "</manifest>" & vbCrLf)
        Assert.True(Pump(Function() editor.LBL_apk_being_built.Text = app))
        Return manifest
    End Function

    Private Shared Function ApplicationLine(ByVal manifest As String) As String
        Return File.ReadAllLines(manifest).Single(Function(line) line.Contains("<application"))
    End Function

    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {e})
    End Sub

    <Fact>
    Public Sub A_build_is_detected_and_its_manifest_rewritten()
        StartEditor()
        Dim manifest = Build("HelloPurr")

        Dim lines = File.ReadAllLines(manifest)
        Dim application = Array.FindIndex(lines, Function(line) line.Contains("<application"))
        Assert.Contains("android:label=""HelloPurr""", lines(application))
        Assert.Contains("android:debuggable=""false""", lines(application))
        Assert.Contains("android:theme=""@android:style/Theme.Black.NoTitleBar""", lines(application))
        Assert.Equal(1, lines.Count(Function(line) line.Contains("<supports-screens")))
        Assert.Contains("<supports-screens", lines(application - 1))
    End Sub

    <Fact>
    Public Sub Help_checkbox_and_menu_item_follow_each_other()
        settings.CHK_show_help_screen_on_startup = True
        StartEditor()
        Dim help = Global.WindowsApplication1.My.MyProject.Forms.FRM_help
        Assert.True(help.Visible)
        Assert.True(help.CHK_show_help_screen_on_startup.Checked)

        Raise(help.CHK_show_help_screen_on_startup, "OnClick", EventArgs.Empty)
        Assert.False(editor.BTN_show_help_on_startup.Checked)

        editor.BTN_show_help_on_startup.PerformClick()
        Assert.True(help.CHK_show_help_screen_on_startup.Checked)
    End Sub
End Class
