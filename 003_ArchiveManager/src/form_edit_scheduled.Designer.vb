<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_edit_scheduled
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_edit_scheduled))
        Me.lbl_runas = New System.Windows.Forms.Label()
        Me.lstbx_username = New System.Windows.Forms.ListBox()
        Me.AmdB1DataSet = New Archive_Manager.AMDB1DataSet()
        Me.AccountsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Days_updown = New System.Windows.Forms.NumericUpDown()
        Me.Months_updown = New System.Windows.Forms.NumericUpDown()
        Me.Years_updown = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SelectedDate = New System.Windows.Forms.Label()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.monthly_day = New System.Windows.Forms.DomainUpDown()
        Me.monthly_dayqualifier = New System.Windows.Forms.DomainUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chk_sunday = New System.Windows.Forms.CheckBox()
        Me.chk_saturday = New System.Windows.Forms.CheckBox()
        Me.chk_friday = New System.Windows.Forms.CheckBox()
        Me.chk_thursday = New System.Windows.Forms.CheckBox()
        Me.chk_wednesday = New System.Windows.Forms.CheckBox()
        Me.chk_tuesday = New System.Windows.Forms.CheckBox()
        Me.chk_monday = New System.Windows.Forms.CheckBox()
        Me.drp_hours = New System.Windows.Forms.NumericUpDown()
        Me.drp_seconds = New System.Windows.Forms.NumericUpDown()
        Me.drp_minutes = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lstbx_once = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lstbx_utilization = New System.Windows.Forms.ListBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lstbx_scheduletype = New System.Windows.Forms.ListBox()
        Me.chk_progavoid = New System.Windows.Forms.CheckBox()
        Me.chk_deltemp = New System.Windows.Forms.CheckBox()
        Me.chk_delempty = New System.Windows.Forms.CheckBox()
        Me.chk_shortcuts = New System.Windows.Forms.CheckBox()
        Me.chk_move = New System.Windows.Forms.CheckBox()
        Me.chk_usemod = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtbx_jobname = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Scheduled_jobsTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.scheduled_jobsTableAdapter()
        Me.AccountsTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.accountsTableAdapter()
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Days_updown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Months_updown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Years_updown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.drp_hours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.drp_seconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.drp_minutes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_runas
        '
        Me.lbl_runas.AutoSize = True
        Me.lbl_runas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_runas.Location = New System.Drawing.Point(12, 82)
        Me.lbl_runas.Name = "lbl_runas"
        Me.lbl_runas.Size = New System.Drawing.Size(56, 13)
        Me.lbl_runas.TabIndex = 150
        Me.lbl_runas.Text = "Run As :"
        '
        'lstbx_username
        '
        Me.lstbx_username.DataSource = Me.AmdB1DataSet.accounts
        Me.lstbx_username.DisplayMember = "saved_username"
        Me.lstbx_username.FormattingEnabled = True
        Me.lstbx_username.Location = New System.Drawing.Point(98, 82)
        Me.lstbx_username.Name = "lstbx_username"
        Me.lstbx_username.Size = New System.Drawing.Size(157, 56)
        Me.lstbx_username.TabIndex = 149
        Me.lstbx_username.ValueMember = "saved_username"
        '
        'AmdB1DataSet
        '
        Me.AmdB1DataSet.DataSetName = "AMDB1DataSet"
        Me.AmdB1DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AccountsBindingSource
        '
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(278, 229)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 13)
        Me.Label23.TabIndex = 148
        Me.Label23.Text = "ss"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(210, 230)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(23, 13)
        Me.Label24.TabIndex = 147
        Me.Label24.Text = "mm"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(147, 230)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 13)
        Me.Label25.TabIndex = 146
        Me.Label25.Text = "hh"
        '
        'Days_updown
        '
        Me.Days_updown.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Days_updown.Location = New System.Drawing.Point(210, 171)
        Me.Days_updown.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.Days_updown.Name = "Days_updown"
        Me.Days_updown.Size = New System.Drawing.Size(45, 20)
        Me.Days_updown.TabIndex = 116
        '
        'Months_updown
        '
        Me.Months_updown.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Months_updown.Location = New System.Drawing.Point(135, 171)
        Me.Months_updown.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.Months_updown.Name = "Months_updown"
        Me.Months_updown.Size = New System.Drawing.Size(45, 20)
        Me.Months_updown.TabIndex = 115
        '
        'Years_updown
        '
        Me.Years_updown.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Years_updown.Location = New System.Drawing.Point(59, 171)
        Me.Years_updown.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Years_updown.Name = "Years_updown"
        Me.Years_updown.Size = New System.Drawing.Size(45, 20)
        Me.Years_updown.TabIndex = 114
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Location = New System.Drawing.Point(213, 194)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 144
        Me.Label4.Text = "Day(s)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Location = New System.Drawing.Point(134, 194)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 143
        Me.Label5.Text = "Month(s)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Location = New System.Drawing.Point(61, 194)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 142
        Me.Label6.Text = "Year(s)"
        '
        'SelectedDate
        '
        Me.SelectedDate.AutoEllipsis = True
        Me.SelectedDate.AutoSize = True
        Me.SelectedDate.BackColor = System.Drawing.SystemColors.Control
        Me.SelectedDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectedDate.Location = New System.Drawing.Point(12, 151)
        Me.SelectedDate.Name = "SelectedDate"
        Me.SelectedDate.Size = New System.Drawing.Size(148, 13)
        Me.SelectedDate.TabIndex = 141
        Me.SelectedDate.Text = "Archive files not used in:"
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(180, 18)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 134
        Me.btn_cancel.Text = "Close"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(97, 18)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_save.TabIndex = 133
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(2, 193)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 13)
        Me.Label19.TabIndex = 140
        Me.Label19.Text = "Monthly :"
        '
        'monthly_day
        '
        Me.monthly_day.Items.Add("Sunday")
        Me.monthly_day.Items.Add("Monday")
        Me.monthly_day.Items.Add("Tuesday")
        Me.monthly_day.Items.Add("Wednesday")
        Me.monthly_day.Items.Add("Thursday")
        Me.monthly_day.Items.Add("Friday")
        Me.monthly_day.Items.Add("Saturday")
        Me.monthly_day.Location = New System.Drawing.Point(180, 191)
        Me.monthly_day.Name = "monthly_day"
        Me.monthly_day.Size = New System.Drawing.Size(96, 20)
        Me.monthly_day.TabIndex = 132
        Me.monthly_day.Text = "Sunday"
        '
        'monthly_dayqualifier
        '
        Me.monthly_dayqualifier.Items.Add("First")
        Me.monthly_dayqualifier.Items.Add("Second")
        Me.monthly_dayqualifier.Items.Add("Third")
        Me.monthly_dayqualifier.Items.Add("Fourth")
        Me.monthly_dayqualifier.Items.Add("Last")
        Me.monthly_dayqualifier.Location = New System.Drawing.Point(98, 191)
        Me.monthly_dayqualifier.Name = "monthly_dayqualifier"
        Me.monthly_dayqualifier.Size = New System.Drawing.Size(78, 20)
        Me.monthly_dayqualifier.TabIndex = 131
        Me.monthly_dayqualifier.Text = "First"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(4, 117)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 13)
        Me.Label16.TabIndex = 139
        Me.Label16.Text = "Weekly :"
        '
        'chk_sunday
        '
        Me.chk_sunday.AutoSize = True
        Me.chk_sunday.Location = New System.Drawing.Point(208, 163)
        Me.chk_sunday.Name = "chk_sunday"
        Me.chk_sunday.Size = New System.Drawing.Size(62, 17)
        Me.chk_sunday.TabIndex = 127
        Me.chk_sunday.Text = "Sunday"
        Me.chk_sunday.UseVisualStyleBackColor = True
        '
        'chk_saturday
        '
        Me.chk_saturday.AutoSize = True
        Me.chk_saturday.Location = New System.Drawing.Point(208, 140)
        Me.chk_saturday.Name = "chk_saturday"
        Me.chk_saturday.Size = New System.Drawing.Size(68, 17)
        Me.chk_saturday.TabIndex = 130
        Me.chk_saturday.Text = "Saturday"
        Me.chk_saturday.UseVisualStyleBackColor = True
        '
        'chk_friday
        '
        Me.chk_friday.AutoSize = True
        Me.chk_friday.Location = New System.Drawing.Point(138, 140)
        Me.chk_friday.Name = "chk_friday"
        Me.chk_friday.Size = New System.Drawing.Size(54, 17)
        Me.chk_friday.TabIndex = 126
        Me.chk_friday.Text = "Friday"
        Me.chk_friday.UseVisualStyleBackColor = True
        '
        'chk_thursday
        '
        Me.chk_thursday.AutoSize = True
        Me.chk_thursday.Location = New System.Drawing.Point(67, 140)
        Me.chk_thursday.Name = "chk_thursday"
        Me.chk_thursday.Size = New System.Drawing.Size(70, 17)
        Me.chk_thursday.TabIndex = 129
        Me.chk_thursday.Text = "Thursday"
        Me.chk_thursday.UseVisualStyleBackColor = True
        '
        'chk_wednesday
        '
        Me.chk_wednesday.AutoSize = True
        Me.chk_wednesday.Location = New System.Drawing.Point(208, 117)
        Me.chk_wednesday.Name = "chk_wednesday"
        Me.chk_wednesday.Size = New System.Drawing.Size(83, 17)
        Me.chk_wednesday.TabIndex = 125
        Me.chk_wednesday.Text = "Wednesday"
        Me.chk_wednesday.UseVisualStyleBackColor = True
        '
        'chk_tuesday
        '
        Me.chk_tuesday.AutoSize = True
        Me.chk_tuesday.Location = New System.Drawing.Point(138, 117)
        Me.chk_tuesday.Name = "chk_tuesday"
        Me.chk_tuesday.Size = New System.Drawing.Size(67, 17)
        Me.chk_tuesday.TabIndex = 128
        Me.chk_tuesday.Text = "Tuesday"
        Me.chk_tuesday.UseVisualStyleBackColor = True
        '
        'chk_monday
        '
        Me.chk_monday.AutoSize = True
        Me.chk_monday.Location = New System.Drawing.Point(67, 117)
        Me.chk_monday.Name = "chk_monday"
        Me.chk_monday.Size = New System.Drawing.Size(64, 17)
        Me.chk_monday.TabIndex = 124
        Me.chk_monday.Text = "Monday"
        Me.chk_monday.UseVisualStyleBackColor = True
        '
        'drp_hours
        '
        Me.drp_hours.Location = New System.Drawing.Point(102, 226)
        Me.drp_hours.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.drp_hours.Name = "drp_hours"
        Me.drp_hours.Size = New System.Drawing.Size(42, 20)
        Me.drp_hours.TabIndex = 120
        '
        'drp_seconds
        '
        Me.drp_seconds.Location = New System.Drawing.Point(234, 226)
        Me.drp_seconds.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.drp_seconds.Name = "drp_seconds"
        Me.drp_seconds.Size = New System.Drawing.Size(42, 20)
        Me.drp_seconds.TabIndex = 122
        '
        'drp_minutes
        '
        Me.drp_minutes.Location = New System.Drawing.Point(168, 226)
        Me.drp_minutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.drp_minutes.Name = "drp_minutes"
        Me.drp_minutes.Size = New System.Drawing.Size(42, 20)
        Me.drp_minutes.TabIndex = 121
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(19, 228)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.TabIndex = 138
        Me.Label9.Text = "Time :"
        '
        'lstbx_once
        '
        Me.lstbx_once.Location = New System.Drawing.Point(128, 81)
        Me.lstbx_once.Name = "lstbx_once"
        Me.lstbx_once.Size = New System.Drawing.Size(142, 20)
        Me.lstbx_once.TabIndex = 123
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 85)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 13)
        Me.Label12.TabIndex = 137
        Me.Label12.Text = "Once :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 136
        Me.Label8.Text = "Utilisation :"
        '
        'lstbx_utilization
        '
        Me.lstbx_utilization.FormattingEnabled = True
        Me.lstbx_utilization.Items.AddRange(New Object() {"Trickle", "Low", "Normal", "High"})
        Me.lstbx_utilization.Location = New System.Drawing.Point(97, 20)
        Me.lstbx_utilization.Name = "lstbx_utilization"
        Me.lstbx_utilization.Size = New System.Drawing.Size(158, 56)
        Me.lstbx_utilization.TabIndex = 119
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(18, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 135
        Me.Label7.Text = "Type :"
        '
        'lstbx_scheduletype
        '
        Me.lstbx_scheduletype.FormattingEnabled = True
        Me.lstbx_scheduletype.Items.AddRange(New Object() {"Once", "Weekly", "Monthly"})
        Me.lstbx_scheduletype.Location = New System.Drawing.Point(98, 27)
        Me.lstbx_scheduletype.Name = "lstbx_scheduletype"
        Me.lstbx_scheduletype.Size = New System.Drawing.Size(172, 43)
        Me.lstbx_scheduletype.TabIndex = 118
        '
        'chk_progavoid
        '
        Me.chk_progavoid.AutoSize = True
        Me.chk_progavoid.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_progavoid.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_progavoid.Location = New System.Drawing.Point(69, 316)
        Me.chk_progavoid.Name = "chk_progavoid"
        Me.chk_progavoid.Size = New System.Drawing.Size(186, 17)
        Me.chk_progavoid.TabIndex = 112
        Me.chk_progavoid.Text = "Enable program folder avoidance?"
        Me.chk_progavoid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_progavoid.UseVisualStyleBackColor = True
        '
        'chk_deltemp
        '
        Me.chk_deltemp.AutoSize = True
        Me.chk_deltemp.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_deltemp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_deltemp.Location = New System.Drawing.Point(54, 297)
        Me.chk_deltemp.Name = "chk_deltemp"
        Me.chk_deltemp.Size = New System.Drawing.Size(201, 17)
        Me.chk_deltemp.TabIndex = 111
        Me.chk_deltemp.Text = "Delete tempoary files while archiving?"
        Me.chk_deltemp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_deltemp.UseVisualStyleBackColor = True
        '
        'chk_delempty
        '
        Me.chk_delempty.AutoSize = True
        Me.chk_delempty.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_delempty.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_delempty.Location = New System.Drawing.Point(51, 278)
        Me.chk_delempty.Name = "chk_delempty"
        Me.chk_delempty.Size = New System.Drawing.Size(204, 17)
        Me.chk_delempty.TabIndex = 108
        Me.chk_delempty.Text = "Delete empty directories from source? "
        Me.chk_delempty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_delempty.UseVisualStyleBackColor = True
        '
        'chk_shortcuts
        '
        Me.chk_shortcuts.AutoSize = True
        Me.chk_shortcuts.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_shortcuts.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_shortcuts.Location = New System.Drawing.Point(24, 259)
        Me.chk_shortcuts.Name = "chk_shortcuts"
        Me.chk_shortcuts.Size = New System.Drawing.Size(231, 17)
        Me.chk_shortcuts.TabIndex = 106
        Me.chk_shortcuts.Text = "Create recall stubs if files are being moved?:"
        Me.chk_shortcuts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_shortcuts.UseVisualStyleBackColor = True
        '
        'chk_move
        '
        Me.chk_move.AutoSize = True
        Me.chk_move.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_move.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_move.Location = New System.Drawing.Point(69, 240)
        Me.chk_move.Name = "chk_move"
        Me.chk_move.Size = New System.Drawing.Size(186, 17)
        Me.chk_move.TabIndex = 105
        Me.chk_move.Text = "Move files instead of just copying?"
        Me.chk_move.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_move.UseVisualStyleBackColor = True
        '
        'chk_usemod
        '
        Me.chk_usemod.AutoSize = True
        Me.chk_usemod.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_usemod.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chk_usemod.Location = New System.Drawing.Point(23, 221)
        Me.chk_usemod.Name = "chk_usemod"
        Me.chk_usemod.Size = New System.Drawing.Size(232, 17)
        Me.chk_usemod.TabIndex = 102
        Me.chk_usemod.Text = "Use modified date instead of last accessed?"
        Me.chk_usemod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_usemod.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "Job Name :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lstbx_scheduletype)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.lstbx_once)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.chk_monday)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.chk_tuesday)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.chk_wednesday)
        Me.GroupBox1.Controls.Add(Me.chk_thursday)
        Me.GroupBox1.Controls.Add(Me.chk_friday)
        Me.GroupBox1.Controls.Add(Me.chk_saturday)
        Me.GroupBox1.Controls.Add(Me.chk_sunday)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.monthly_dayqualifier)
        Me.GroupBox1.Controls.Add(Me.monthly_day)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.drp_minutes)
        Me.GroupBox1.Controls.Add(Me.drp_hours)
        Me.GroupBox1.Controls.Add(Me.drp_seconds)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 99)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(305, 309)
        Me.GroupBox1.TabIndex = 153
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Schedule Options"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtbx_jobname)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(305, 81)
        Me.GroupBox2.TabIndex = 154
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Selected Job"
        '
        'txtbx_jobname
        '
        Me.txtbx_jobname.BackColor = System.Drawing.Color.White
        Me.txtbx_jobname.Location = New System.Drawing.Point(84, 22)
        Me.txtbx_jobname.Name = "txtbx_jobname"
        Me.txtbx_jobname.ReadOnly = True
        Me.txtbx_jobname.Size = New System.Drawing.Size(207, 20)
        Me.txtbx_jobname.TabIndex = 104
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chk_usemod)
        Me.GroupBox3.Controls.Add(Me.chk_move)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.chk_shortcuts)
        Me.GroupBox3.Controls.Add(Me.lstbx_utilization)
        Me.GroupBox3.Controls.Add(Me.lbl_runas)
        Me.GroupBox3.Controls.Add(Me.chk_delempty)
        Me.GroupBox3.Controls.Add(Me.lstbx_username)
        Me.GroupBox3.Controls.Add(Me.Days_updown)
        Me.GroupBox3.Controls.Add(Me.chk_deltemp)
        Me.GroupBox3.Controls.Add(Me.SelectedDate)
        Me.GroupBox3.Controls.Add(Me.Months_updown)
        Me.GroupBox3.Controls.Add(Me.chk_progavoid)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Years_updown)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Location = New System.Drawing.Point(323, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(276, 342)
        Me.GroupBox3.TabIndex = 155
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Options"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btn_save)
        Me.GroupBox4.Controls.Add(Me.btn_cancel)
        Me.GroupBox4.Location = New System.Drawing.Point(323, 360)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(276, 47)
        Me.GroupBox4.TabIndex = 156
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Save Changes"
        '
        'Scheduled_jobsTableAdapter
        '
        Me.Scheduled_jobsTableAdapter.ClearBeforeFill = True
        '
        'AccountsTableAdapter
        '
        Me.AccountsTableAdapter.ClearBeforeFill = True
        '
        'form_edit_scheduled
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(608, 413)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "form_edit_scheduled"
        Me.Text = "Edit scheduled job"
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Days_updown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Months_updown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Years_updown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.drp_hours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.drp_seconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.drp_minutes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbl_runas As System.Windows.Forms.Label
    Friend WithEvents lstbx_username As System.Windows.Forms.ListBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Days_updown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Months_updown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Years_updown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SelectedDate As System.Windows.Forms.Label
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents monthly_day As System.Windows.Forms.DomainUpDown
    Friend WithEvents monthly_dayqualifier As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chk_sunday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_saturday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_friday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_thursday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_wednesday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_tuesday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_monday As System.Windows.Forms.CheckBox
    Friend WithEvents drp_hours As System.Windows.Forms.NumericUpDown
    Friend WithEvents drp_seconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents drp_minutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lstbx_once As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lstbx_utilization As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lstbx_scheduletype As System.Windows.Forms.ListBox
    Friend WithEvents chk_progavoid As System.Windows.Forms.CheckBox
    Friend WithEvents chk_deltemp As System.Windows.Forms.CheckBox
    Friend WithEvents chk_delempty As System.Windows.Forms.CheckBox
    Friend WithEvents chk_shortcuts As System.Windows.Forms.CheckBox
    Friend WithEvents chk_move As System.Windows.Forms.CheckBox
    Friend WithEvents chk_usemod As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents AccountsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents txtbx_jobname As System.Windows.Forms.TextBox
    Friend WithEvents AmdB1DataSet As Archive_Manager.AMDB1DataSet
    Friend WithEvents Scheduled_jobsTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.scheduled_jobsTableAdapter
    Friend WithEvents AccountsTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.accountsTableAdapter
End Class
