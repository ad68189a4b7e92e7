<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Manifest_editor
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Manifest_editor))
        Me.CHKBOX_large_display_support = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TEXTBOX_app_label = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Andriodmanifestxml_location_LBL = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.LBL_manifest_date = New System.Windows.Forms.Label()
        Me.PNL_Theme_setup = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.OPTBTN_theme_notitlebar_fullscreen = New System.Windows.Forms.RadioButton()
        Me.OPTBTN_theme_show_titlebar = New System.Windows.Forms.RadioButton()
        Me.LISTBOX_theme_name = New System.Windows.Forms.ComboBox()
        Me.OPTBTN_theme_notitlebar = New System.Windows.Forms.RadioButton()
        Me.CHKBOX_allow_debug = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BTN_update = New System.Windows.Forms.PictureBox()
        Me.TEXTBOX_AndroidManifestxml = New System.Windows.Forms.RichTextBox()
        Me.BTN_update_manifest = New System.Windows.Forms.Button()
        Me.PNL_update_manifest = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_build_directory = New System.Windows.Forms.ToolStripMenuItem()
        Me.LBL_APK_build_location = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTN_notification_sound = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_show_help_on_startup = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Help_instructions_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Help_online_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ManifestForumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContactMeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LBL_apk_being_built = New System.Windows.Forms.Label()
        Me.CHK_show_advanced_options = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PNL_Theme_setup.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.BTN_update, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PNL_update_manifest.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'CHKBOX_large_display_support
        '
        Me.CHKBOX_large_display_support.AutoSize = True
        Me.CHKBOX_large_display_support.Checked = True
        Me.CHKBOX_large_display_support.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHKBOX_large_display_support.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CHKBOX_large_display_support.ForeColor = System.Drawing.Color.Blue
        Me.CHKBOX_large_display_support.Location = New System.Drawing.Point(47, 172)
        Me.CHKBOX_large_display_support.Name = "CHKBOX_large_display_support"
        Me.CHKBOX_large_display_support.Size = New System.Drawing.Size(143, 30)
        Me.CHKBOX_large_display_support.TabIndex = 1
        Me.CHKBOX_large_display_support.Text = "Improve graphics of app " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Support Larger displays)"
        Me.CHKBOX_large_display_support.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "App Label:"
        '
        'TEXTBOX_app_label
        '
        Me.TEXTBOX_app_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXTBOX_app_label.ForeColor = System.Drawing.Color.Green
        Me.TEXTBOX_app_label.Location = New System.Drawing.Point(70, 22)
        Me.TEXTBOX_app_label.Name = "TEXTBOX_app_label"
        Me.TEXTBOX_app_label.Size = New System.Drawing.Size(146, 20)
        Me.TEXTBOX_app_label.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Last Updated:"
        '
        'Andriodmanifestxml_location_LBL
        '
        Me.Andriodmanifestxml_location_LBL.AutoSize = True
        Me.Andriodmanifestxml_location_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Andriodmanifestxml_location_LBL.Location = New System.Drawing.Point(6, 76)
        Me.Andriodmanifestxml_location_LBL.Name = "Andriodmanifestxml_location_LBL"
        Me.Andriodmanifestxml_location_LBL.Size = New System.Drawing.Size(90, 13)
        Me.Andriodmanifestxml_location_LBL.TabIndex = 7
        Me.Andriodmanifestxml_location_LBL.Text = "not generated yet"
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        '
        'LBL_manifest_date
        '
        Me.LBL_manifest_date.AutoSize = True
        Me.LBL_manifest_date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LBL_manifest_date.Location = New System.Drawing.Point(99, 54)
        Me.LBL_manifest_date.Name = "LBL_manifest_date"
        Me.LBL_manifest_date.Size = New System.Drawing.Size(98, 13)
        Me.LBL_manifest_date.TabIndex = 8
        Me.LBL_manifest_date.Text = "LBL_manifest_date"
        '
        'PNL_Theme_setup
        '
        Me.PNL_Theme_setup.Controls.Add(Me.Label5)
        Me.PNL_Theme_setup.Controls.Add(Me.OPTBTN_theme_notitlebar_fullscreen)
        Me.PNL_Theme_setup.Controls.Add(Me.OPTBTN_theme_show_titlebar)
        Me.PNL_Theme_setup.Controls.Add(Me.LISTBOX_theme_name)
        Me.PNL_Theme_setup.Controls.Add(Me.OPTBTN_theme_notitlebar)
        Me.PNL_Theme_setup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PNL_Theme_setup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PNL_Theme_setup.Location = New System.Drawing.Point(9, 42)
        Me.PNL_Theme_setup.Name = "PNL_Theme_setup"
        Me.PNL_Theme_setup.Size = New System.Drawing.Size(233, 120)
        Me.PNL_Theme_setup.TabIndex = 13
        Me.PNL_Theme_setup.TabStop = False
        Me.PNL_Theme_setup.Text = "Theme setup"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Name:"
        '
        'OPTBTN_theme_notitlebar_fullscreen
        '
        Me.OPTBTN_theme_notitlebar_fullscreen.AutoSize = True
        Me.OPTBTN_theme_notitlebar_fullscreen.Location = New System.Drawing.Point(59, 65)
        Me.OPTBTN_theme_notitlebar_fullscreen.Name = "OPTBTN_theme_notitlebar_fullscreen"
        Me.OPTBTN_theme_notitlebar_fullscreen.Size = New System.Drawing.Size(149, 17)
        Me.OPTBTN_theme_notitlebar_fullscreen.TabIndex = 22
        Me.OPTBTN_theme_notitlebar_fullscreen.Text = "No Titlebar and Fullscreen"
        Me.OPTBTN_theme_notitlebar_fullscreen.UseVisualStyleBackColor = True
        '
        'OPTBTN_theme_show_titlebar
        '
        Me.OPTBTN_theme_show_titlebar.AutoSize = True
        Me.OPTBTN_theme_show_titlebar.Location = New System.Drawing.Point(59, 88)
        Me.OPTBTN_theme_show_titlebar.Name = "OPTBTN_theme_show_titlebar"
        Me.OPTBTN_theme_show_titlebar.Size = New System.Drawing.Size(86, 17)
        Me.OPTBTN_theme_show_titlebar.TabIndex = 21
        Me.OPTBTN_theme_show_titlebar.Text = "Show titlebar"
        Me.OPTBTN_theme_show_titlebar.UseVisualStyleBackColor = True
        '
        'LISTBOX_theme_name
        '
        Me.LISTBOX_theme_name.DisplayMember = "0"
        Me.LISTBOX_theme_name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LISTBOX_theme_name.FormattingEnabled = True
        Me.LISTBOX_theme_name.Items.AddRange(New Object() {"Black", "Light", "Translucent"})
        Me.LISTBOX_theme_name.Location = New System.Drawing.Point(59, 15)
        Me.LISTBOX_theme_name.Name = "LISTBOX_theme_name"
        Me.LISTBOX_theme_name.Size = New System.Drawing.Size(157, 21)
        Me.LISTBOX_theme_name.TabIndex = 4
        '
        'OPTBTN_theme_notitlebar
        '
        Me.OPTBTN_theme_notitlebar.AutoSize = True
        Me.OPTBTN_theme_notitlebar.Checked = True
        Me.OPTBTN_theme_notitlebar.Location = New System.Drawing.Point(59, 42)
        Me.OPTBTN_theme_notitlebar.Name = "OPTBTN_theme_notitlebar"
        Me.OPTBTN_theme_notitlebar.Size = New System.Drawing.Size(77, 17)
        Me.OPTBTN_theme_notitlebar.TabIndex = 20
        Me.OPTBTN_theme_notitlebar.TabStop = True
        Me.OPTBTN_theme_notitlebar.Text = "No Titlebar"
        Me.OPTBTN_theme_notitlebar.UseVisualStyleBackColor = True
        '
        'CHKBOX_allow_debug
        '
        Me.CHKBOX_allow_debug.AutoSize = True
        Me.CHKBOX_allow_debug.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CHKBOX_allow_debug.ForeColor = System.Drawing.Color.Purple
        Me.CHKBOX_allow_debug.Location = New System.Drawing.Point(23, 34)
        Me.CHKBOX_allow_debug.Name = "CHKBOX_allow_debug"
        Me.CHKBOX_allow_debug.Size = New System.Drawing.Size(125, 17)
        Me.CHKBOX_allow_debug.TabIndex = 20
        Me.CHKBOX_allow_debug.Text = "Allow app debugging"
        Me.CHKBOX_allow_debug.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.CHKBOX_large_display_support)
        Me.GroupBox2.Controls.Add(Me.TEXTBOX_app_label)
        Me.GroupBox2.Controls.Add(Me.BTN_update)
        Me.GroupBox2.Controls.Add(Me.PNL_Theme_setup)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(4, 57)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(250, 227)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "App basic setup option"
        '
        'BTN_update
        '
        Me.BTN_update.BackColor = System.Drawing.Color.Transparent
        Me.BTN_update.Image = CType(resources.GetObject("BTN_update.Image"), System.Drawing.Image)
        Me.BTN_update.Location = New System.Drawing.Point(222, 22)
        Me.BTN_update.Name = "BTN_update"
        Me.BTN_update.Size = New System.Drawing.Size(20, 20)
        Me.BTN_update.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_update.TabIndex = 12
        Me.BTN_update.TabStop = False
        '
        'TEXTBOX_AndroidManifestxml
        '
        Me.TEXTBOX_AndroidManifestxml.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TEXTBOX_AndroidManifestxml.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.TEXTBOX_AndroidManifestxml.Location = New System.Drawing.Point(9, 92)
        Me.TEXTBOX_AndroidManifestxml.Name = "TEXTBOX_AndroidManifestxml"
        Me.TEXTBOX_AndroidManifestxml.Size = New System.Drawing.Size(748, 253)
        Me.TEXTBOX_AndroidManifestxml.TabIndex = 23
        Me.TEXTBOX_AndroidManifestxml.Text = ""
        '
        'BTN_update_manifest
        '
        Me.BTN_update_manifest.Location = New System.Drawing.Point(3, 3)
        Me.BTN_update_manifest.Name = "BTN_update_manifest"
        Me.BTN_update_manifest.Size = New System.Drawing.Size(75, 34)
        Me.BTN_update_manifest.TabIndex = 29
        Me.BTN_update_manifest.Text = "Update"
        Me.BTN_update_manifest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_update_manifest.UseVisualStyleBackColor = True
        '
        'PNL_update_manifest
        '
        Me.PNL_update_manifest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PNL_update_manifest.Controls.Add(Me.PictureBox2)
        Me.PNL_update_manifest.Controls.Add(Me.BTN_update_manifest)
        Me.PNL_update_manifest.Location = New System.Drawing.Point(676, 52)
        Me.PNL_update_manifest.Name = "PNL_update_manifest"
        Me.PNL_update_manifest.Size = New System.Drawing.Size(81, 41)
        Me.PNL_update_manifest.TabIndex = 30
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(48, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 22
        Me.PictureBox2.TabStop = False
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Please select APK build folder (e.g. In Windows 7  ""C:\Users\<username>\AppData\L" & _
            "ocal\Temp"")"
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1017, 24)
        Me.MenuStrip1.TabIndex = 38
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTN_build_directory, Me.LBL_APK_build_location, Me.ToolStripSeparator1, Me.BTN_notification_sound, Me.BTN_show_help_on_startup})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'BTN_build_directory
        '
        Me.BTN_build_directory.Image = CType(resources.GetObject("BTN_build_directory.Image"), System.Drawing.Image)
        Me.BTN_build_directory.Name = "BTN_build_directory"
        Me.BTN_build_directory.ShortcutKeyDisplayString = ""
        Me.BTN_build_directory.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.BTN_build_directory.Size = New System.Drawing.Size(254, 26)
        Me.BTN_build_directory.Text = "Select APK build directory"
        '
        'LBL_APK_build_location
        '
        Me.LBL_APK_build_location.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.LBL_APK_build_location.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.LBL_APK_build_location.Name = "LBL_APK_build_location"
        Me.LBL_APK_build_location.Size = New System.Drawing.Size(254, 26)
        Me.LBL_APK_build_location.Text = "?"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(251, 6)
        '
        'BTN_notification_sound
        '
        Me.BTN_notification_sound.Checked = True
        Me.BTN_notification_sound.CheckOnClick = True
        Me.BTN_notification_sound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BTN_notification_sound.Name = "BTN_notification_sound"
        Me.BTN_notification_sound.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.BTN_notification_sound.Size = New System.Drawing.Size(254, 26)
        Me.BTN_notification_sound.Text = "Notification sound"
        '
        'BTN_show_help_on_startup
        '
        Me.BTN_show_help_on_startup.Checked = True
        Me.BTN_show_help_on_startup.CheckOnClick = True
        Me.BTN_show_help_on_startup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BTN_show_help_on_startup.Name = "BTN_show_help_on_startup"
        Me.BTN_show_help_on_startup.Size = New System.Drawing.Size(254, 26)
        Me.BTN_show_help_on_startup.Text = "Show help on startup"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Help_instructions_ToolStripMenuItem, Me.Help_online_ToolStripMenuItem, Me.ToolStripSeparator2, Me.ManifestForumToolStripMenuItem, Me.ContactMeToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'Help_instructions_ToolStripMenuItem
        '
        Me.Help_instructions_ToolStripMenuItem.Image = CType(resources.GetObject("Help_instructions_ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Help_instructions_ToolStripMenuItem.Name = "Help_instructions_ToolStripMenuItem"
        Me.Help_instructions_ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.Help_instructions_ToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.Help_instructions_ToolStripMenuItem.Text = "Help/Instructions"
        '
        'Help_online_ToolStripMenuItem
        '
        Me.Help_online_ToolStripMenuItem.Name = "Help_online_ToolStripMenuItem"
        Me.Help_online_ToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.Help_online_ToolStripMenuItem.Text = "Help Online"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(186, 6)
        '
        'ManifestForumToolStripMenuItem
        '
        Me.ManifestForumToolStripMenuItem.Image = CType(resources.GetObject("ManifestForumToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ManifestForumToolStripMenuItem.Name = "ManifestForumToolStripMenuItem"
        Me.ManifestForumToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.ManifestForumToolStripMenuItem.Text = "Manifest Forum"
        '
        'ContactMeToolStripMenuItem
        '
        Me.ContactMeToolStripMenuItem.Name = "ContactMeToolStripMenuItem"
        Me.ContactMeToolStripMenuItem.Size = New System.Drawing.Size(189, 26)
        Me.ContactMeToolStripMenuItem.Text = "Contact Me"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CHK_show_advanced_options)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1017, 348)
        Me.SplitContainer1.SplitterDistance = 256
        Me.SplitContainer1.TabIndex = 39
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LBL_apk_being_built)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(250, 45)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "APK currently being built:"
        '
        'LBL_apk_being_built
        '
        Me.LBL_apk_being_built.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBL_apk_being_built.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_apk_being_built.Location = New System.Drawing.Point(6, 19)
        Me.LBL_apk_being_built.Name = "LBL_apk_being_built"
        Me.LBL_apk_being_built.Size = New System.Drawing.Size(238, 17)
        Me.LBL_apk_being_built.TabIndex = 25
        Me.LBL_apk_being_built.Text = "None"
        Me.LBL_apk_being_built.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CHK_show_advanced_options
        '
        Me.CHK_show_advanced_options.AutoSize = True
        Me.CHK_show_advanced_options.Location = New System.Drawing.Point(51, 306)
        Me.CHK_show_advanced_options.Name = "CHK_show_advanced_options"
        Me.CHK_show_advanced_options.Size = New System.Drawing.Size(141, 17)
        Me.CHK_show_advanced_options.TabIndex = 24
        Me.CHK_show_advanced_options.Text = "Show advanced options"
        Me.CHK_show_advanced_options.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.PNL_update_manifest)
        Me.GroupBox3.Controls.Add(Me.CHKBOX_allow_debug)
        Me.GroupBox3.Controls.Add(Me.TEXTBOX_AndroidManifestxml)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Andriodmanifestxml_location_LBL)
        Me.GroupBox3.Controls.Add(Me.LBL_manifest_date)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(757, 348)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Advanced Editing"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(6, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(299, 13)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Do not edit the manifest file manually unless you understand it "
        '
        'FRM_Manifest_editor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1017, 372)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(256, 400)
        Me.Name = "FRM_Manifest_editor"
        Me.Text = "AI Manifest editor(V1.02alpha)"
        Me.PNL_Theme_setup.ResumeLayout(False)
        Me.PNL_Theme_setup.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.BTN_update, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PNL_update_manifest.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CHKBOX_large_display_support As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TEXTBOX_app_label As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Andriodmanifestxml_location_LBL As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents LBL_manifest_date As System.Windows.Forms.Label
    Friend WithEvents BTN_update As System.Windows.Forms.PictureBox
    Friend WithEvents PNL_Theme_setup As System.Windows.Forms.GroupBox
    Friend WithEvents LISTBOX_theme_name As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents OPTBTN_theme_notitlebar_fullscreen As System.Windows.Forms.RadioButton
    Friend WithEvents OPTBTN_theme_show_titlebar As System.Windows.Forms.RadioButton
    Friend WithEvents OPTBTN_theme_notitlebar As System.Windows.Forms.RadioButton
    Friend WithEvents CHKBOX_allow_debug As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TEXTBOX_AndroidManifestxml As System.Windows.Forms.RichTextBox
    Friend WithEvents BTN_update_manifest As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PNL_update_manifest As System.Windows.Forms.Panel
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_build_directory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LBL_APK_build_location As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTN_notification_sound As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Help_online_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ManifestForumToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContactMeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents CHK_show_advanced_options As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LBL_apk_being_built As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BTN_show_help_on_startup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Help_instructions_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
