<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class wizard_new_archive_job
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(wizard_new_archive_job))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tab_source = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_browse = New System.Windows.Forms.Button
        Me.txtbx_source = New System.Windows.Forms.TextBox
        Me.btn_next = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tab_name = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtbx_name = New System.Windows.Forms.TextBox
        Me.btn_back2 = New System.Windows.Forms.Button
        Me.btn_next2 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.tab_options = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.chkbx_move = New System.Windows.Forms.CheckBox
        Me.chk_avoidprogs = New System.Windows.Forms.CheckBox
        Me.chk_deltemp = New System.Windows.Forms.CheckBox
        Me.chk_delempty = New System.Windows.Forms.CheckBox
        Me.chkbx_createshortcuts = New System.Windows.Forms.CheckBox
        Me.chkbx_usemod = New System.Windows.Forms.CheckBox
        Me.btn_back3 = New System.Windows.Forms.Button
        Me.btn_next3 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.tab_runas = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.btn_next4 = New System.Windows.Forms.Button
        Me.lstbx_username = New System.Windows.Forms.ListBox
        Me.AmdB1DataSet = New Archive_Manager.AMDB1DataSet
        Me.btn_back4 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.tab_utilization = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.lstbx_utilization = New System.Windows.Forms.ListBox
        Me.btn_back5 = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.tab_schedule = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.monthly_day = New System.Windows.Forms.ListBox
        Me.monthly_dayqualifier = New System.Windows.Forms.ListBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.hours = New System.Windows.Forms.NumericUpDown
        Me.seconds = New System.Windows.Forms.NumericUpDown
        Me.minutes = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.chk_sunday = New System.Windows.Forms.CheckBox
        Me.chk_saturday = New System.Windows.Forms.CheckBox
        Me.chk_friday = New System.Windows.Forms.CheckBox
        Me.chk_thursday = New System.Windows.Forms.CheckBox
        Me.chk_wednesday = New System.Windows.Forms.CheckBox
        Me.chk_tuesday = New System.Windows.Forms.CheckBox
        Me.chk_monday = New System.Windows.Forms.CheckBox
        Me.once_date = New System.Windows.Forms.DateTimePicker
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lstbx_scheduletype = New System.Windows.Forms.ListBox
        Me.btn_back6 = New System.Windows.Forms.Button
        Me.btn_next6 = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.tab_fileage = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Days_updown = New System.Windows.Forms.NumericUpDown
        Me.months_updown = New System.Windows.Forms.NumericUpDown
        Me.Years_updown = New System.Windows.Forms.NumericUpDown
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.btn_back7 = New System.Windows.Forms.Button
        Me.btn_next7 = New System.Windows.Forms.Button
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.tab_create = New System.Windows.Forms.TabPage
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.btn_back8 = New System.Windows.Forms.Button
        Me.btn_create = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.AccountsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.AccountsTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.accountsTableAdapter
        Me.Scheduled_jobsTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.scheduled_jobsTableAdapter
        Me.SettingsTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.settingsTableAdapter
        Me.TabControl1.SuspendLayout()
        Me.tab_source.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tab_name.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tab_options.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.tab_runas.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_utilization.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.tab_schedule.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.hours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.minutes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_fileage.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.Days_updown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.months_updown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Years_updown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_create.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        CType(Me.AccountsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tab_source)
        Me.TabControl1.Controls.Add(Me.tab_name)
        Me.TabControl1.Controls.Add(Me.tab_options)
        Me.TabControl1.Controls.Add(Me.tab_runas)
        Me.TabControl1.Controls.Add(Me.tab_utilization)
        Me.TabControl1.Controls.Add(Me.tab_schedule)
        Me.TabControl1.Controls.Add(Me.tab_fileage)
        Me.TabControl1.Controls.Add(Me.tab_create)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(396, 414)
        Me.TabControl1.TabIndex = 0
        '
        'tab_source
        '
        Me.tab_source.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tab_source.Controls.Add(Me.GroupBox2)
        Me.tab_source.Controls.Add(Me.GroupBox1)
        Me.tab_source.Controls.Add(Me.Label2)
        Me.tab_source.Controls.Add(Me.Label1)
        Me.tab_source.Location = New System.Drawing.Point(4, 22)
        Me.tab_source.Name = "tab_source"
        Me.tab_source.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_source.Size = New System.Drawing.Size(388, 388)
        Me.tab_source.TabIndex = 0
        Me.tab_source.Text = "Source"
        Me.tab_source.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(50, 261)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(288, 100)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tip :"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 27)
        Me.Label3.MaximumSize = New System.Drawing.Size(300, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(279, 39)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Is your share on a server cluster? Please ensure that you select the share you wo" & _
            "uld like to archive files from via its virtual path and not its physical path."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_browse)
        Me.GroupBox1.Controls.Add(Me.txtbx_source)
        Me.GroupBox1.Controls.Add(Me.btn_next)
        Me.GroupBox1.Location = New System.Drawing.Point(50, 131)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(288, 112)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select the source location for the job"
        '
        'btn_browse
        '
        Me.btn_browse.Location = New System.Drawing.Point(207, 37)
        Me.btn_browse.Name = "btn_browse"
        Me.btn_browse.Size = New System.Drawing.Size(75, 23)
        Me.btn_browse.TabIndex = 5
        Me.btn_browse.Text = "Browse"
        Me.btn_browse.UseVisualStyleBackColor = True
        '
        'txtbx_source
        '
        Me.txtbx_source.BackColor = System.Drawing.Color.White
        Me.txtbx_source.Location = New System.Drawing.Point(8, 39)
        Me.txtbx_source.Name = "txtbx_source"
        Me.txtbx_source.ReadOnly = True
        Me.txtbx_source.Size = New System.Drawing.Size(193, 20)
        Me.txtbx_source.TabIndex = 4
        '
        'btn_next
        '
        Me.btn_next.Enabled = False
        Me.btn_next.Location = New System.Drawing.Point(207, 83)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(75, 23)
        Me.btn_next.TabIndex = 2
        Me.btn_next.Text = "Next >>"
        Me.btn_next.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(47, 52)
        Me.Label2.MaximumSize = New System.Drawing.Size(300, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(294, 52)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(74, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "New archive job - Step 1: Choose source"
        '
        'tab_name
        '
        Me.tab_name.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tab_name.Controls.Add(Me.GroupBox3)
        Me.tab_name.Controls.Add(Me.GroupBox4)
        Me.tab_name.Controls.Add(Me.Label5)
        Me.tab_name.Controls.Add(Me.Label6)
        Me.tab_name.Location = New System.Drawing.Point(4, 22)
        Me.tab_name.Name = "tab_name"
        Me.tab_name.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_name.Size = New System.Drawing.Size(388, 388)
        Me.tab_name.TabIndex = 1
        Me.tab_name.Text = "Name"
        Me.tab_name.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Location = New System.Drawing.Point(50, 261)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(288, 100)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tip :"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 26)
        Me.Label4.MaximumSize = New System.Drawing.Size(300, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(280, 39)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "'Archiving' is the process of moving files into your archive, 'graveyarding' is th" & _
            "e process of moving files out of your archive once they have been there for a pe" & _
            "riod of time. "
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtbx_name)
        Me.GroupBox4.Controls.Add(Me.btn_back2)
        Me.GroupBox4.Controls.Add(Me.btn_next2)
        Me.GroupBox4.Location = New System.Drawing.Point(50, 131)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(288, 112)
        Me.GroupBox4.TabIndex = 19
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Specify job name"
        '
        'txtbx_name
        '
        Me.txtbx_name.Location = New System.Drawing.Point(8, 39)
        Me.txtbx_name.Name = "txtbx_name"
        Me.txtbx_name.Size = New System.Drawing.Size(274, 20)
        Me.txtbx_name.TabIndex = 4
        '
        'btn_back2
        '
        Me.btn_back2.Location = New System.Drawing.Point(126, 83)
        Me.btn_back2.Name = "btn_back2"
        Me.btn_back2.Size = New System.Drawing.Size(75, 23)
        Me.btn_back2.TabIndex = 3
        Me.btn_back2.Text = "<< Back"
        Me.btn_back2.UseVisualStyleBackColor = True
        '
        'btn_next2
        '
        Me.btn_next2.Enabled = False
        Me.btn_next2.Location = New System.Drawing.Point(207, 83)
        Me.btn_next2.Name = "btn_next2"
        Me.btn_next2.Size = New System.Drawing.Size(75, 23)
        Me.btn_next2.TabIndex = 2
        Me.btn_next2.Text = "Next >>"
        Me.btn_next2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(55, 52)
        Me.Label5.MaximumSize = New System.Drawing.Size(300, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(279, 26)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Now please specify a name for your new job. It should be unique and descriptive."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(77, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(234, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "New archive job - Step 2: Choose Name"
        '
        'tab_options
        '
        Me.tab_options.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tab_options.Controls.Add(Me.GroupBox5)
        Me.tab_options.Controls.Add(Me.GroupBox6)
        Me.tab_options.Controls.Add(Me.Label8)
        Me.tab_options.Controls.Add(Me.Label9)
        Me.tab_options.Location = New System.Drawing.Point(4, 22)
        Me.tab_options.Name = "tab_options"
        Me.tab_options.Size = New System.Drawing.Size(388, 388)
        Me.tab_options.TabIndex = 2
        Me.tab_options.Text = "Options"
        Me.tab_options.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Location = New System.Drawing.Point(50, 261)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(288, 100)
        Me.GroupBox5.TabIndex = 24
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Tip :"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 31)
        Me.Label7.MaximumSize = New System.Drawing.Size(300, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(278, 26)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "You can hold your mouse pointer over each option above" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for a description" & _
            " of that option."
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkbx_move)
        Me.GroupBox6.Controls.Add(Me.chk_avoidprogs)
        Me.GroupBox6.Controls.Add(Me.chk_deltemp)
        Me.GroupBox6.Controls.Add(Me.chk_delempty)
        Me.GroupBox6.Controls.Add(Me.chkbx_createshortcuts)
        Me.GroupBox6.Controls.Add(Me.chkbx_usemod)
        Me.GroupBox6.Controls.Add(Me.btn_back3)
        Me.GroupBox6.Controls.Add(Me.btn_next3)
        Me.GroupBox6.Location = New System.Drawing.Point(50, 99)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(288, 156)
        Me.GroupBox6.TabIndex = 23
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Choose options"
        '
        'chkbx_move
        '
        Me.chkbx_move.AutoSize = True
        Me.chkbx_move.Checked = True
        Me.chkbx_move.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkbx_move.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkbx_move.Location = New System.Drawing.Point(18, 56)
        Me.chkbx_move.Name = "chkbx_move"
        Me.chkbx_move.Size = New System.Drawing.Size(128, 17)
        Me.chkbx_move.TabIndex = 10
        Me.chkbx_move.Text = "Move Instead of Copy"
        Me.chkbx_move.UseVisualStyleBackColor = True
        '
        'chk_avoidprogs
        '
        Me.chk_avoidprogs.AutoSize = True
        Me.chk_avoidprogs.Checked = True
        Me.chk_avoidprogs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_avoidprogs.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_avoidprogs.Location = New System.Drawing.Point(153, 56)
        Me.chk_avoidprogs.Name = "chk_avoidprogs"
        Me.chk_avoidprogs.Size = New System.Drawing.Size(123, 17)
        Me.chk_avoidprogs.TabIndex = 9
        Me.chk_avoidprogs.Text = "Auto Avoid Programs"
        Me.chk_avoidprogs.UseVisualStyleBackColor = True
        '
        'chk_deltemp
        '
        Me.chk_deltemp.AutoSize = True
        Me.chk_deltemp.Checked = True
        Me.chk_deltemp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_deltemp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_deltemp.Location = New System.Drawing.Point(153, 30)
        Me.chk_deltemp.Name = "chk_deltemp"
        Me.chk_deltemp.Size = New System.Drawing.Size(109, 17)
        Me.chk_deltemp.TabIndex = 8
        Me.chk_deltemp.Text = "Delete Temp Files"
        Me.chk_deltemp.UseVisualStyleBackColor = True
        '
        'chk_delempty
        '
        Me.chk_delempty.AutoSize = True
        Me.chk_delempty.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_delempty.Location = New System.Drawing.Point(18, 108)
        Me.chk_delempty.Name = "chk_delempty"
        Me.chk_delempty.Size = New System.Drawing.Size(124, 17)
        Me.chk_delempty.TabIndex = 7
        Me.chk_delempty.Text = "Delete Empty Folders"
        Me.chk_delempty.UseVisualStyleBackColor = True
        '
        'chkbx_createshortcuts
        '
        Me.chkbx_createshortcuts.AutoSize = True
        Me.chkbx_createshortcuts.Checked = True
        Me.chkbx_createshortcuts.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkbx_createshortcuts.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkbx_createshortcuts.Location = New System.Drawing.Point(18, 82)
        Me.chkbx_createshortcuts.Name = "chkbx_createshortcuts"
        Me.chkbx_createshortcuts.Size = New System.Drawing.Size(118, 17)
        Me.chkbx_createshortcuts.TabIndex = 6
        Me.chkbx_createshortcuts.Text = "Create Recall Stubs"
        Me.chkbx_createshortcuts.UseVisualStyleBackColor = True
        '
        'chkbx_usemod
        '
        Me.chkbx_usemod.AutoSize = True
        Me.chkbx_usemod.Checked = True
        Me.chkbx_usemod.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkbx_usemod.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkbx_usemod.Location = New System.Drawing.Point(18, 30)
        Me.chkbx_usemod.Name = "chkbx_usemod"
        Me.chkbx_usemod.Size = New System.Drawing.Size(112, 17)
        Me.chkbx_usemod.TabIndex = 4
        Me.chkbx_usemod.Text = "Use Modified Date"
        Me.chkbx_usemod.UseVisualStyleBackColor = True
        '
        'btn_back3
        '
        Me.btn_back3.Location = New System.Drawing.Point(126, 127)
        Me.btn_back3.Name = "btn_back3"
        Me.btn_back3.Size = New System.Drawing.Size(75, 23)
        Me.btn_back3.TabIndex = 3
        Me.btn_back3.Text = "<< Back"
        Me.btn_back3.UseVisualStyleBackColor = True
        '
        'btn_next3
        '
        Me.btn_next3.Location = New System.Drawing.Point(207, 127)
        Me.btn_next3.Name = "btn_next3"
        Me.btn_next3.Size = New System.Drawing.Size(75, 23)
        Me.btn_next3.TabIndex = 2
        Me.btn_next3.Text = "Next >>"
        Me.btn_next3.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(60, 52)
        Me.Label8.MaximumSize = New System.Drawing.Size(300, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(269, 26)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Next you need to choose from several option which will control exactly how this j" & _
            "ob will archive you files."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(95, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(199, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "New archive job - Step 3: Options"
        '
        'tab_runas
        '
        Me.tab_runas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tab_runas.Controls.Add(Me.GroupBox7)
        Me.tab_runas.Controls.Add(Me.GroupBox8)
        Me.tab_runas.Controls.Add(Me.Label11)
        Me.tab_runas.Controls.Add(Me.Label12)
        Me.tab_runas.Location = New System.Drawing.Point(4, 22)
        Me.tab_runas.Name = "tab_runas"
        Me.tab_runas.Size = New System.Drawing.Size(388, 388)
        Me.tab_runas.TabIndex = 3
        Me.tab_runas.Text = "Run As"
        Me.tab_runas.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Location = New System.Drawing.Point(53, 261)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(288, 100)
        Me.GroupBox7.TabIndex = 28
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Tip :"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 28)
        Me.Label10.MaximumSize = New System.Drawing.Size(280, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(277, 39)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "You must ensure that the user account that you choose has FULL control over all o" & _
            "f the files you will be archiving to ensure the propper operation of the schedul" & _
            "e job."
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.btn_next4)
        Me.GroupBox8.Controls.Add(Me.lstbx_username)
        Me.GroupBox8.Controls.Add(Me.btn_back4)
        Me.GroupBox8.Location = New System.Drawing.Point(52, 99)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(288, 156)
        Me.GroupBox8.TabIndex = 27
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Choose User Account"
        '
        'btn_next4
        '
        Me.btn_next4.Location = New System.Drawing.Point(207, 127)
        Me.btn_next4.Name = "btn_next4"
        Me.btn_next4.Size = New System.Drawing.Size(75, 23)
        Me.btn_next4.TabIndex = 5
        Me.btn_next4.Text = "Next >>"
        Me.btn_next4.UseVisualStyleBackColor = True
        '
        'lstbx_username
        '
        Me.lstbx_username.DataSource = Me.AmdB1DataSet.accounts
        Me.lstbx_username.DisplayMember = "saved_username"
        Me.lstbx_username.FormattingEnabled = True
        Me.lstbx_username.Location = New System.Drawing.Point(7, 20)
        Me.lstbx_username.MultiColumn = True
        Me.lstbx_username.Name = "lstbx_username"
        Me.lstbx_username.Size = New System.Drawing.Size(275, 95)
        Me.lstbx_username.TabIndex = 4
        Me.lstbx_username.ValueMember = "saved_username"
        '
        'AmdB1DataSet
        '
        Me.AmdB1DataSet.DataSetName = "AMDB1DataSet"
        Me.AmdB1DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btn_back4
        '
        Me.btn_back4.Location = New System.Drawing.Point(126, 127)
        Me.btn_back4.Name = "btn_back4"
        Me.btn_back4.Size = New System.Drawing.Size(75, 23)
        Me.btn_back4.TabIndex = 3
        Me.btn_back4.Text = "<< Back"
        Me.btn_back4.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(45, 52)
        Me.Label11.MaximumSize = New System.Drawing.Size(300, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(299, 26)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Every scheduled job must be assigned to a user account. The job will run under th" & _
            "e credentials of that account."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(76, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(233, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "New archive job - Step 4: User Account"
        '
        'tab_utilization
        '
        Me.tab_utilization.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tab_utilization.Controls.Add(Me.GroupBox9)
        Me.tab_utilization.Controls.Add(Me.GroupBox10)
        Me.tab_utilization.Controls.Add(Me.Label14)
        Me.tab_utilization.Controls.Add(Me.Label15)
        Me.tab_utilization.Location = New System.Drawing.Point(4, 22)
        Me.tab_utilization.Name = "tab_utilization"
        Me.tab_utilization.Size = New System.Drawing.Size(388, 388)
        Me.tab_utilization.TabIndex = 4
        Me.tab_utilization.Text = "Utilization"
        Me.tab_utilization.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label13)
        Me.GroupBox9.Location = New System.Drawing.Point(50, 261)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(288, 100)
        Me.GroupBox9.TabIndex = 32
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Tip :"
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(9, 28)
        Me.Label13.MaximumSize = New System.Drawing.Size(280, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(268, 65)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "High = Normally out of hours use only" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Normal = Out of core business h" & _
            "ours with light user load" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Low = During business hours" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tric" & _
            "kle = Very light load, suitable for archiving over a WAN "
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button1)
        Me.GroupBox10.Controls.Add(Me.lstbx_utilization)
        Me.GroupBox10.Controls.Add(Me.btn_back5)
        Me.GroupBox10.Location = New System.Drawing.Point(50, 99)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(288, 156)
        Me.GroupBox10.TabIndex = 31
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Set utilization level"
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Location = New System.Drawing.Point(207, 127)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Next >>"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lstbx_utilization
        '
        Me.lstbx_utilization.FormattingEnabled = True
        Me.lstbx_utilization.Items.AddRange(New Object() {"High", "Normal", "Low", "Trickle"})
        Me.lstbx_utilization.Location = New System.Drawing.Point(8, 32)
        Me.lstbx_utilization.Name = "lstbx_utilization"
        Me.lstbx_utilization.Size = New System.Drawing.Size(274, 69)
        Me.lstbx_utilization.TabIndex = 4
        '
        'btn_back5
        '
        Me.btn_back5.Cursor = System.Windows.Forms.Cursors.Default
        Me.btn_back5.Location = New System.Drawing.Point(126, 127)
        Me.btn_back5.Name = "btn_back5"
        Me.btn_back5.Size = New System.Drawing.Size(75, 23)
        Me.btn_back5.TabIndex = 3
        Me.btn_back5.Text = "<< Back"
        Me.btn_back5.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(50, 52)
        Me.Label14.MaximumSize = New System.Drawing.Size(300, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(288, 26)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "The utilization of each job can be controlled by defining the jobs utilization lev" & _
            "el."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(77, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(235, 13)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "New archive job - Step 5: Set Utilization"
        '
        'tab_schedule
        '
        Me.tab_schedule.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tab_schedule.Controls.Add(Me.GroupBox11)
        Me.tab_schedule.Controls.Add(Me.Label24)
        Me.tab_schedule.Controls.Add(Me.Label25)
        Me.tab_schedule.Location = New System.Drawing.Point(4, 22)
        Me.tab_schedule.Name = "tab_schedule"
        Me.tab_schedule.Size = New System.Drawing.Size(388, 388)
        Me.tab_schedule.TabIndex = 5
        Me.tab_schedule.Text = "Schedule"
        Me.tab_schedule.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.monthly_day)
        Me.GroupBox11.Controls.Add(Me.monthly_dayqualifier)
        Me.GroupBox11.Controls.Add(Me.Label21)
        Me.GroupBox11.Controls.Add(Me.Label22)
        Me.GroupBox11.Controls.Add(Me.Label23)
        Me.GroupBox11.Controls.Add(Me.hours)
        Me.GroupBox11.Controls.Add(Me.seconds)
        Me.GroupBox11.Controls.Add(Me.minutes)
        Me.GroupBox11.Controls.Add(Me.Label16)
        Me.GroupBox11.Controls.Add(Me.Label17)
        Me.GroupBox11.Controls.Add(Me.Label18)
        Me.GroupBox11.Controls.Add(Me.chk_sunday)
        Me.GroupBox11.Controls.Add(Me.chk_saturday)
        Me.GroupBox11.Controls.Add(Me.chk_friday)
        Me.GroupBox11.Controls.Add(Me.chk_thursday)
        Me.GroupBox11.Controls.Add(Me.chk_wednesday)
        Me.GroupBox11.Controls.Add(Me.chk_tuesday)
        Me.GroupBox11.Controls.Add(Me.chk_monday)
        Me.GroupBox11.Controls.Add(Me.once_date)
        Me.GroupBox11.Controls.Add(Me.Label19)
        Me.GroupBox11.Controls.Add(Me.Label20)
        Me.GroupBox11.Controls.Add(Me.lstbx_scheduletype)
        Me.GroupBox11.Controls.Add(Me.btn_back6)
        Me.GroupBox11.Controls.Add(Me.btn_next6)
        Me.GroupBox11.Location = New System.Drawing.Point(48, 90)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(293, 283)
        Me.GroupBox11.TabIndex = 34
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Set Schedule"
        '
        'monthly_day
        '
        Me.monthly_day.FormattingEnabled = True
        Me.monthly_day.Items.AddRange(New Object() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"})
        Me.monthly_day.Location = New System.Drawing.Point(169, 179)
        Me.monthly_day.Name = "monthly_day"
        Me.monthly_day.Size = New System.Drawing.Size(104, 30)
        Me.monthly_day.TabIndex = 75
        '
        'monthly_dayqualifier
        '
        Me.monthly_dayqualifier.FormattingEnabled = True
        Me.monthly_dayqualifier.Items.AddRange(New Object() {"First", "Second", "Third", "Fourth", "Last"})
        Me.monthly_dayqualifier.Location = New System.Drawing.Point(72, 179)
        Me.monthly_dayqualifier.Name = "monthly_dayqualifier"
        Me.monthly_dayqualifier.Size = New System.Drawing.Size(86, 30)
        Me.monthly_dayqualifier.TabIndex = 74
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(261, 222)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 13)
        Me.Label21.TabIndex = 73
        Me.Label21.Text = "ss"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(192, 223)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(23, 13)
        Me.Label22.TabIndex = 72
        Me.Label22.Text = "mm"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(127, 223)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 13)
        Me.Label23.TabIndex = 71
        Me.Label23.Text = "hh"
        '
        'hours
        '
        Me.hours.Location = New System.Drawing.Point(84, 219)
        Me.hours.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.hours.Name = "hours"
        Me.hours.Size = New System.Drawing.Size(42, 20)
        Me.hours.TabIndex = 70
        '
        'seconds
        '
        Me.seconds.Location = New System.Drawing.Point(219, 219)
        Me.seconds.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.seconds.Name = "seconds"
        Me.seconds.Size = New System.Drawing.Size(42, 20)
        Me.seconds.TabIndex = 69
        '
        'minutes
        '
        Me.minutes.Location = New System.Drawing.Point(149, 219)
        Me.minutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.minutes.Name = "minutes"
        Me.minutes.Size = New System.Drawing.Size(42, 20)
        Me.minutes.TabIndex = 68
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 221)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 13)
        Me.Label16.TabIndex = 67
        Me.Label16.Text = "Time :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 179)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 13)
        Me.Label17.TabIndex = 49
        Me.Label17.Text = "Monthly :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 106)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 46
        Me.Label18.Text = "Weekly :"
        '
        'chk_sunday
        '
        Me.chk_sunday.AutoSize = True
        Me.chk_sunday.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_sunday.Location = New System.Drawing.Point(205, 152)
        Me.chk_sunday.Name = "chk_sunday"
        Me.chk_sunday.Size = New System.Drawing.Size(60, 17)
        Me.chk_sunday.TabIndex = 45
        Me.chk_sunday.Text = "Sunday"
        Me.chk_sunday.UseVisualStyleBackColor = True
        '
        'chk_saturday
        '
        Me.chk_saturday.AutoSize = True
        Me.chk_saturday.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_saturday.Location = New System.Drawing.Point(205, 129)
        Me.chk_saturday.Name = "chk_saturday"
        Me.chk_saturday.Size = New System.Drawing.Size(66, 17)
        Me.chk_saturday.TabIndex = 44
        Me.chk_saturday.Text = "Saturday"
        Me.chk_saturday.UseVisualStyleBackColor = True
        '
        'chk_friday
        '
        Me.chk_friday.AutoSize = True
        Me.chk_friday.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_friday.Location = New System.Drawing.Point(136, 129)
        Me.chk_friday.Name = "chk_friday"
        Me.chk_friday.Size = New System.Drawing.Size(52, 17)
        Me.chk_friday.TabIndex = 43
        Me.chk_friday.Text = "Friday"
        Me.chk_friday.UseVisualStyleBackColor = True
        '
        'chk_thursday
        '
        Me.chk_thursday.AutoSize = True
        Me.chk_thursday.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_thursday.Location = New System.Drawing.Point(69, 129)
        Me.chk_thursday.Name = "chk_thursday"
        Me.chk_thursday.Size = New System.Drawing.Size(68, 17)
        Me.chk_thursday.TabIndex = 42
        Me.chk_thursday.Text = "Thursday"
        Me.chk_thursday.UseVisualStyleBackColor = True
        '
        'chk_wednesday
        '
        Me.chk_wednesday.AutoSize = True
        Me.chk_wednesday.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_wednesday.Location = New System.Drawing.Point(205, 106)
        Me.chk_wednesday.Name = "chk_wednesday"
        Me.chk_wednesday.Size = New System.Drawing.Size(81, 17)
        Me.chk_wednesday.TabIndex = 41
        Me.chk_wednesday.Text = "Wednesday"
        Me.chk_wednesday.UseVisualStyleBackColor = True
        '
        'chk_tuesday
        '
        Me.chk_tuesday.AutoSize = True
        Me.chk_tuesday.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_tuesday.Location = New System.Drawing.Point(136, 106)
        Me.chk_tuesday.Name = "chk_tuesday"
        Me.chk_tuesday.Size = New System.Drawing.Size(65, 17)
        Me.chk_tuesday.TabIndex = 40
        Me.chk_tuesday.Text = "Tuesday"
        Me.chk_tuesday.UseVisualStyleBackColor = True
        '
        'chk_monday
        '
        Me.chk_monday.AutoSize = True
        Me.chk_monday.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_monday.Location = New System.Drawing.Point(69, 106)
        Me.chk_monday.Name = "chk_monday"
        Me.chk_monday.Size = New System.Drawing.Size(62, 17)
        Me.chk_monday.TabIndex = 39
        Me.chk_monday.Text = "Monday"
        Me.chk_monday.UseVisualStyleBackColor = True
        '
        'once_date
        '
        Me.once_date.Location = New System.Drawing.Point(105, 74)
        Me.once_date.Name = "once_date"
        Me.once_date.Size = New System.Drawing.Size(168, 20)
        Me.once_date.TabIndex = 38
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 74)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 37
        Me.Label19.Text = "Once :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 13)
        Me.Label20.TabIndex = 31
        Me.Label20.Text = "Schedule Type :"
        '
        'lstbx_scheduletype
        '
        Me.lstbx_scheduletype.FormattingEnabled = True
        Me.lstbx_scheduletype.Items.AddRange(New Object() {"Once", "Weekly", "Monthly"})
        Me.lstbx_scheduletype.Location = New System.Drawing.Point(136, 24)
        Me.lstbx_scheduletype.Name = "lstbx_scheduletype"
        Me.lstbx_scheduletype.Size = New System.Drawing.Size(137, 43)
        Me.lstbx_scheduletype.TabIndex = 30
        '
        'btn_back6
        '
        Me.btn_back6.Location = New System.Drawing.Point(131, 253)
        Me.btn_back6.Name = "btn_back6"
        Me.btn_back6.Size = New System.Drawing.Size(75, 23)
        Me.btn_back6.TabIndex = 3
        Me.btn_back6.Text = "<< Back"
        Me.btn_back6.UseVisualStyleBackColor = True
        '
        'btn_next6
        '
        Me.btn_next6.Cursor = System.Windows.Forms.Cursors.Default
        Me.btn_next6.Location = New System.Drawing.Point(212, 253)
        Me.btn_next6.Name = "btn_next6"
        Me.btn_next6.Size = New System.Drawing.Size(75, 23)
        Me.btn_next6.TabIndex = 2
        Me.btn_next6.Text = "Next >>"
        Me.btn_next6.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoEllipsis = True
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(44, 52)
        Me.Label24.MaximumSize = New System.Drawing.Size(300, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(300, 26)
        Me.Label24.TabIndex = 33
        Me.Label24.Text = "Using the options below choose when you would like your job to be scheduled to ru" & _
            "n."
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(78, 28)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(232, 13)
        Me.Label25.TabIndex = 32
        Me.Label25.Text = "New archive job - Step 6: Set Schedule"
        '
        'tab_fileage
        '
        Me.tab_fileage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tab_fileage.Controls.Add(Me.GroupBox12)
        Me.tab_fileage.Controls.Add(Me.GroupBox13)
        Me.tab_fileage.Controls.Add(Me.Label33)
        Me.tab_fileage.Controls.Add(Me.Label34)
        Me.tab_fileage.Location = New System.Drawing.Point(4, 22)
        Me.tab_fileage.Name = "tab_fileage"
        Me.tab_fileage.Size = New System.Drawing.Size(388, 388)
        Me.tab_fileage.TabIndex = 6
        Me.tab_fileage.Text = "File Age"
        Me.tab_fileage.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label26)
        Me.GroupBox12.Location = New System.Drawing.Point(50, 284)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(288, 77)
        Me.GroupBox12.TabIndex = 36
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Tip :"
        '
        'Label26
        '
        Me.Label26.AutoEllipsis = True
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(19, 28)
        Me.Label26.MaximumSize = New System.Drawing.Size(280, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(250, 39)
        Me.Label26.TabIndex = 9
        Me.Label26.Text = "The age of files is measured against either thier last modoified or last accessed " & _
            "date depending on the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "options chosen earlier."
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label27)
        Me.GroupBox13.Controls.Add(Me.Label28)
        Me.GroupBox13.Controls.Add(Me.Label29)
        Me.GroupBox13.Controls.Add(Me.Days_updown)
        Me.GroupBox13.Controls.Add(Me.months_updown)
        Me.GroupBox13.Controls.Add(Me.Years_updown)
        Me.GroupBox13.Controls.Add(Me.Label30)
        Me.GroupBox13.Controls.Add(Me.Label31)
        Me.GroupBox13.Controls.Add(Me.Label32)
        Me.GroupBox13.Controls.Add(Me.btn_back7)
        Me.GroupBox13.Controls.Add(Me.btn_next7)
        Me.GroupBox13.Location = New System.Drawing.Point(50, 122)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(288, 156)
        Me.GroupBox13.TabIndex = 35
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Set minimum file age"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(16, 98)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(31, 13)
        Me.Label27.TabIndex = 69
        Me.Label27.Text = "Days"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(16, 63)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(48, 13)
        Me.Label28.TabIndex = 68
        Me.Label28.Text = "Months :"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(16, 28)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 13)
        Me.Label29.TabIndex = 67
        Me.Label29.Text = "Years :"
        '
        'Days_updown
        '
        Me.Days_updown.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Days_updown.Location = New System.Drawing.Point(126, 96)
        Me.Days_updown.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.Days_updown.Name = "Days_updown"
        Me.Days_updown.Size = New System.Drawing.Size(58, 20)
        Me.Days_updown.TabIndex = 63
        '
        'months_updown
        '
        Me.months_updown.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.months_updown.Location = New System.Drawing.Point(126, 61)
        Me.months_updown.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.months_updown.Name = "months_updown"
        Me.months_updown.Size = New System.Drawing.Size(58, 20)
        Me.months_updown.TabIndex = 62
        '
        'Years_updown
        '
        Me.Years_updown.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Years_updown.Location = New System.Drawing.Point(126, 26)
        Me.Years_updown.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Years_updown.Name = "Years_updown"
        Me.Years_updown.Size = New System.Drawing.Size(58, 20)
        Me.Years_updown.TabIndex = 60
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Location = New System.Drawing.Point(184, 99)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 13)
        Me.Label30.TabIndex = 66
        Me.Label30.Text = "Day(s)"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Location = New System.Drawing.Point(184, 64)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(48, 13)
        Me.Label31.TabIndex = 65
        Me.Label31.Text = "Month(s)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Location = New System.Drawing.Point(187, 30)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(40, 13)
        Me.Label32.TabIndex = 64
        Me.Label32.Text = "Year(s)"
        '
        'btn_back7
        '
        Me.btn_back7.Location = New System.Drawing.Point(126, 127)
        Me.btn_back7.Name = "btn_back7"
        Me.btn_back7.Size = New System.Drawing.Size(75, 23)
        Me.btn_back7.TabIndex = 3
        Me.btn_back7.Text = "<< Back"
        Me.btn_back7.UseVisualStyleBackColor = True
        '
        'btn_next7
        '
        Me.btn_next7.Cursor = System.Windows.Forms.Cursors.Default
        Me.btn_next7.Location = New System.Drawing.Point(207, 127)
        Me.btn_next7.Name = "btn_next7"
        Me.btn_next7.Size = New System.Drawing.Size(75, 23)
        Me.btn_next7.TabIndex = 2
        Me.btn_next7.Text = "Next >>"
        Me.btn_next7.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoEllipsis = True
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(45, 52)
        Me.Label33.MaximumSize = New System.Drawing.Size(300, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(299, 52)
        Me.Label33.TabIndex = 34
        Me.Label33.Text = "Archive Manager acrhives files based on how long ago they were last used. You can" & _
            " use the options below to specify the minimum length of time a file must of been" & _
            " unused for before it is archived."
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(67, 28)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(254, 13)
        Me.Label34.TabIndex = 33
        Me.Label34.Text = "New archive job - Step 7: Minimum File Age"
        '
        'tab_create
        '
        Me.tab_create.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tab_create.Controls.Add(Me.GroupBox14)
        Me.tab_create.Controls.Add(Me.GroupBox15)
        Me.tab_create.Controls.Add(Me.Label36)
        Me.tab_create.Controls.Add(Me.Label37)
        Me.tab_create.Location = New System.Drawing.Point(4, 22)
        Me.tab_create.Name = "tab_create"
        Me.tab_create.Size = New System.Drawing.Size(388, 388)
        Me.tab_create.TabIndex = 7
        Me.tab_create.Text = "Create"
        Me.tab_create.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label35)
        Me.GroupBox14.Location = New System.Drawing.Point(50, 258)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(288, 77)
        Me.GroupBox14.TabIndex = 40
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Tip :"
        '
        'Label35
        '
        Me.Label35.AutoEllipsis = True
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(19, 28)
        Me.Label35.MaximumSize = New System.Drawing.Size(280, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(253, 39)
        Me.Label35.TabIndex = 9
        Me.Label35.Text = "After your job has been created you can edit it by " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "double clicking on" & _
            " it in the scheduled jobs section of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " the main screen."
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.btn_back8)
        Me.GroupBox15.Controls.Add(Me.btn_create)
        Me.GroupBox15.Location = New System.Drawing.Point(50, 162)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(288, 79)
        Me.GroupBox15.TabIndex = 39
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Create Job"
        '
        'btn_back8
        '
        Me.btn_back8.Location = New System.Drawing.Point(126, 50)
        Me.btn_back8.Name = "btn_back8"
        Me.btn_back8.Size = New System.Drawing.Size(75, 23)
        Me.btn_back8.TabIndex = 3
        Me.btn_back8.Text = "<< Back"
        Me.btn_back8.UseVisualStyleBackColor = True
        '
        'btn_create
        '
        Me.btn_create.Cursor = System.Windows.Forms.Cursors.Default
        Me.btn_create.Location = New System.Drawing.Point(207, 50)
        Me.btn_create.Name = "btn_create"
        Me.btn_create.Size = New System.Drawing.Size(75, 23)
        Me.btn_create.TabIndex = 2
        Me.btn_create.Text = "Create >>"
        Me.btn_create.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoEllipsis = True
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(44, 62)
        Me.Label36.MaximumSize = New System.Drawing.Size(300, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(300, 52)
        Me.Label36.TabIndex = 38
        Me.Label36.Text = resources.GetString("Label36.Text")
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(86, 28)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(217, 13)
        Me.Label37.TabIndex = 37
        Me.Label37.Text = "New archive job - Step 8: Create Job"
        '
        'AccountsTableAdapter
        '
        Me.AccountsTableAdapter.ClearBeforeFill = True
        '
        'Scheduled_jobsTableAdapter
        '
        Me.Scheduled_jobsTableAdapter.ClearBeforeFill = True
        '
        'SettingsTableAdapter
        '
        Me.SettingsTableAdapter.ClearBeforeFill = True
        '
        'wizard_new_archive_job
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 414)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "wizard_new_archive_job"
        Me.Text = "New Archive Job Wizard"
        Me.TabControl1.ResumeLayout(False)
        Me.tab_source.ResumeLayout(False)
        Me.tab_source.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tab_name.ResumeLayout(False)
        Me.tab_name.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.tab_options.ResumeLayout(False)
        Me.tab_options.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.tab_runas.ResumeLayout(False)
        Me.tab_runas.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_utilization.ResumeLayout(False)
        Me.tab_utilization.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.tab_schedule.ResumeLayout(False)
        Me.tab_schedule.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.hours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.minutes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_fileage.ResumeLayout(False)
        Me.tab_fileage.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.Days_updown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.months_updown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Years_updown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_create.ResumeLayout(False)
        Me.tab_create.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        CType(Me.AccountsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tab_source As System.Windows.Forms.TabPage
    Friend WithEvents tab_name As System.Windows.Forms.TabPage
    Friend WithEvents tab_options As System.Windows.Forms.TabPage
    Friend WithEvents tab_runas As System.Windows.Forms.TabPage
    Friend WithEvents tab_utilization As System.Windows.Forms.TabPage
    Friend WithEvents tab_schedule As System.Windows.Forms.TabPage
    Friend WithEvents tab_fileage As System.Windows.Forms.TabPage
    Friend WithEvents tab_create As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_browse As System.Windows.Forms.Button
    Friend WithEvents txtbx_source As System.Windows.Forms.TextBox
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtbx_name As System.Windows.Forms.TextBox
    Friend WithEvents btn_back2 As System.Windows.Forms.Button
    Friend WithEvents btn_next2 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents chkbx_move As System.Windows.Forms.CheckBox
    Friend WithEvents chk_avoidprogs As System.Windows.Forms.CheckBox
    Friend WithEvents chk_deltemp As System.Windows.Forms.CheckBox
    Friend WithEvents chk_delempty As System.Windows.Forms.CheckBox
    Friend WithEvents chkbx_createshortcuts As System.Windows.Forms.CheckBox
    Friend WithEvents chkbx_usemod As System.Windows.Forms.CheckBox
    Friend WithEvents btn_back3 As System.Windows.Forms.Button
    Friend WithEvents btn_next3 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_next4 As System.Windows.Forms.Button
    Friend WithEvents lstbx_username As System.Windows.Forms.ListBox
    Friend WithEvents btn_back4 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents lstbx_utilization As System.Windows.Forms.ListBox
    Friend WithEvents btn_back5 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents hours As System.Windows.Forms.NumericUpDown
    Friend WithEvents seconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents minutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents chk_sunday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_saturday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_friday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_thursday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_wednesday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_tuesday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_monday As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lstbx_scheduletype As System.Windows.Forms.ListBox
    Friend WithEvents btn_back6 As System.Windows.Forms.Button
    Friend WithEvents btn_next6 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Days_updown As System.Windows.Forms.NumericUpDown
    Friend WithEvents months_updown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Years_updown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents btn_back7 As System.Windows.Forms.Button
    Friend WithEvents btn_next7 As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_back8 As System.Windows.Forms.Button
    Friend WithEvents btn_create As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents AccountsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents monthly_day As System.Windows.Forms.ListBox
    Friend WithEvents monthly_dayqualifier As System.Windows.Forms.ListBox
    Friend WithEvents once_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents AmdB1DataSet As Archive_Manager.AMDB1DataSet
    Friend WithEvents AccountsTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.accountsTableAdapter
    Friend WithEvents Scheduled_jobsTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.scheduled_jobsTableAdapter
    Friend WithEvents SettingsTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.settingsTableAdapter
End Class
