<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_help
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TEXTBOX_help = New System.Windows.Forms.TextBox()
        Me.CHK_show_help_screen_on_startup = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'TEXTBOX_help
        '
        Me.TEXTBOX_help.Location = New System.Drawing.Point(12, 12)
        Me.TEXTBOX_help.Multiline = True
        Me.TEXTBOX_help.Name = "TEXTBOX_help"
        Me.TEXTBOX_help.ReadOnly = True
        Me.TEXTBOX_help.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TEXTBOX_help.Size = New System.Drawing.Size(360, 200)
        Me.TEXTBOX_help.TabIndex = 0
        Me.TEXTBOX_help.TabStop = False
        Me.TEXTBOX_help.Text = "1. Choose the folder your APKs are built in: Options > Select APK build directory." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "2. Build your app." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "3. While it builds, this editor finds build\androidmanifest.xml under that folder and rewrites it with the app label, theme, title bar, debugging and large display options shown." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "4. Show advanced options shows the manifest for hand edits; Update writes them to the file."
        '
        'CHK_show_help_screen_on_startup
        '
        Me.CHK_show_help_screen_on_startup.AutoSize = True
        Me.CHK_show_help_screen_on_startup.Checked = Global.WindowsApplication1.My.MySettings.Default.CHK_show_help_screen_on_startup
        Me.CHK_show_help_screen_on_startup.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.WindowsApplication1.My.MySettings.Default, "CHK_show_help_screen_on_startup", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CHK_show_help_screen_on_startup.Location = New System.Drawing.Point(12, 222)
        Me.CHK_show_help_screen_on_startup.Name = "CHK_show_help_screen_on_startup"
        Me.CHK_show_help_screen_on_startup.Size = New System.Drawing.Size(178, 17)
        Me.CHK_show_help_screen_on_startup.TabIndex = 1
        Me.CHK_show_help_screen_on_startup.Text = "Show help screen on startup"
        Me.CHK_show_help_screen_on_startup.UseVisualStyleBackColor = True
        '
        'FRM_help
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 251)
        Me.Controls.Add(Me.CHK_show_help_screen_on_startup)
        Me.Controls.Add(Me.TEXTBOX_help)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FRM_help"
        Me.Text = "Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TEXTBOX_help As System.Windows.Forms.TextBox
    Friend WithEvents CHK_show_help_screen_on_startup As System.Windows.Forms.CheckBox

End Class
