<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class wizard_new_graveyard_job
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tab_source = New System.Windows.Forms.TabPage
        Me.tab_name = New System.Windows.Forms.TabPage
        Me.tab_schedule = New System.Windows.Forms.TabPage
        Me.tab_fileage = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lstbx_source = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtbx_destination = New System.Windows.Forms.TextBox
        Me.btn_browse = New System.Windows.Forms.Button
        Me.btn_next = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtbx_name = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lstbx_username = New System.Windows.Forms.ListBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lstbx_utilization = New System.Windows.Forms.ListBox
        Me.btn_back2 = New System.Windows.Forms.Button
        Me.btn_next2 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lstbx_scheduletype = New System.Windows.Forms.ListBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.once_date = New System.Windows.Forms.DateTimePicker
        Me.Label14 = New System.Windows.Forms.Label
        Me.pnl_weekly = New System.Windows.Forms.Panel
        Me.chk_sunday = New System.Windows.Forms.CheckBox
        Me.chk_monday = New System.Windows.Forms.CheckBox
        Me.chk_tuesday = New System.Windows.Forms.CheckBox
        Me.chk_wednesday = New System.Windows.Forms.CheckBox
        Me.chk_thursday = New System.Windows.Forms.CheckBox
        Me.chk_friday = New System.Windows.Forms.CheckBox
        Me.chk_saturday = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.pnl_monthly = New System.Windows.Forms.Panel
        Me.monthly_dayqualifier = New System.Windows.Forms.ListBox
        Me.monthly_day = New System.Windows.Forms.ListBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.hours = New System.Windows.Forms.NumericUpDown
        Me.minutes = New System.Windows.Forms.NumericUpDown
        Me.seconds = New System.Windows.Forms.NumericUpDown
        Me.btn_back3 = New System.Windows.Forms.Button
        Me.btn_next3 = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Years_updown = New System.Windows.Forms.NumericUpDown
        Me.Label19 = New System.Windows.Forms.Label
        Me.months_updown = New System.Windows.Forms.NumericUpDown
        Me.Label20 = New System.Windows.Forms.Label
        Me.Days_updown = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.btn_back4 = New System.Windows.Forms.Button
        Me.btn_create = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.AmdB1DataSet = New Archive_Manager.AMDB1DataSet
        Me.AccountsTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.accountsTableAdapter
        Me.Scheduled_jobsTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.scheduled_jobsTableAdapter
        Me.SettingsTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.settingsTableAdapter
        Me.TabControl1.SuspendLayout()
        Me.tab_source.SuspendLayout()
        Me.tab_name.SuspendLayout()
        Me.tab_schedule.SuspendLayout()
        Me.tab_fileage.SuspendLayout()
        Me.pnl_weekly.SuspendLayout()
        Me.pnl_monthly.SuspendLayout()
        CType(Me.hours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.minutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Years_updown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.months_updown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Days_updown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tab_source)
        Me.TabControl1.Controls.Add(Me.tab_name)
        Me.TabControl1.Controls.Add(Me.tab_schedule)
        Me.TabControl1.Controls.Add(Me.tab_fileage)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(396, 414)
        Me.TabControl1.TabIndex = 0
        '
        'tab_source
        '
        Me.tab_source.Controls.Add(Me.Label1)
        Me.tab_source.Controls.Add(Me.Label2)
        Me.tab_source.Controls.Add(Me.Label3)
        Me.tab_source.Controls.Add(Me.lstbx_source)
        Me.tab_source.Controls.Add(Me.Label4)
        Me.tab_source.Controls.Add(Me.txtbx_destination)
        Me.tab_source.Controls.Add(Me.btn_browse)
        Me.tab_source.Controls.Add(Me.btn_next)
        Me.tab_source.Location = New System.Drawing.Point(4, 22)
        Me.tab_source.Name = "tab_source"
        Me.tab_source.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_source.Size = New System.Drawing.Size(388, 388)
        Me.tab_source.Text = "Source"
        Me.tab_source.UseVisualStyleBackColor = True
        Me.tab_source.TabIndex = 0
        '
        'tab_name
        '
        Me.tab_name.Controls.Add(Me.Label5)
        Me.tab_name.Controls.Add(Me.Label6)
        Me.tab_name.Controls.Add(Me.Label7)
        Me.tab_name.Controls.Add(Me.txtbx_name)
        Me.tab_name.Controls.Add(Me.Label8)
        Me.tab_name.Controls.Add(Me.lstbx_username)
        Me.tab_name.Controls.Add(Me.Label9)
        Me.tab_name.Controls.Add(Me.lstbx_utilization)
        Me.tab_name.Controls.Add(Me.btn_back2)
        Me.tab_name.Controls.Add(Me.btn_next2)
        Me.tab_name.Location = New System.Drawing.Point(4, 22)
        Me.tab_name.Name = "tab_name"
        Me.tab_name.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_name.Size = New System.Drawing.Size(388, 388)
        Me.tab_name.Text = "Name"
        Me.tab_name.UseVisualStyleBackColor = True
        Me.tab_name.TabIndex = 1
        '
        'tab_schedule
        '
        Me.tab_schedule.Controls.Add(Me.Label10)
        Me.tab_schedule.Controls.Add(Me.Label11)
        Me.tab_schedule.Controls.Add(Me.Label12)
        Me.tab_schedule.Controls.Add(Me.lstbx_scheduletype)
        Me.tab_schedule.Controls.Add(Me.Label13)
        Me.tab_schedule.Controls.Add(Me.once_date)
        Me.tab_schedule.Controls.Add(Me.Label14)
        Me.tab_schedule.Controls.Add(Me.pnl_weekly)
        Me.tab_schedule.Controls.Add(Me.Label15)
        Me.tab_schedule.Controls.Add(Me.pnl_monthly)
        Me.tab_schedule.Controls.Add(Me.Label16)
        Me.tab_schedule.Controls.Add(Me.hours)
        Me.tab_schedule.Controls.Add(Me.minutes)
        Me.tab_schedule.Controls.Add(Me.seconds)
        Me.tab_schedule.Controls.Add(Me.btn_back3)
        Me.tab_schedule.Controls.Add(Me.btn_next3)
        Me.tab_schedule.Location = New System.Drawing.Point(4, 22)
        Me.tab_schedule.Name = "tab_schedule"
        Me.tab_schedule.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_schedule.Size = New System.Drawing.Size(388, 388)
        Me.tab_schedule.Text = "Schedule"
        Me.tab_schedule.UseVisualStyleBackColor = True
        Me.tab_schedule.TabIndex = 2
        '
        'tab_fileage
        '
        Me.tab_fileage.Controls.Add(Me.Label17)
        Me.tab_fileage.Controls.Add(Me.Label18)
        Me.tab_fileage.Controls.Add(Me.Years_updown)
        Me.tab_fileage.Controls.Add(Me.Label19)
        Me.tab_fileage.Controls.Add(Me.months_updown)
        Me.tab_fileage.Controls.Add(Me.Label20)
        Me.tab_fileage.Controls.Add(Me.Days_updown)
        Me.tab_fileage.Controls.Add(Me.Label21)
        Me.tab_fileage.Controls.Add(Me.btn_back4)
        Me.tab_fileage.Controls.Add(Me.btn_create)
        Me.tab_fileage.Location = New System.Drawing.Point(4, 22)
        Me.tab_fileage.Name = "tab_fileage"
        Me.tab_fileage.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_fileage.Size = New System.Drawing.Size(388, 388)
        Me.tab_fileage.Text = "File Age"
        Me.tab_fileage.UseVisualStyleBackColor = True
        Me.tab_fileage.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 13)
        Me.Label1.Text = "New graveyard job - Step 1: Choose source"
        Me.Label1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(40, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(310, 52)
        Me.Label2.Text = "A graveyard job moves files out of your archive once they have been there for a period of time. Choose the archive folder to clear and where its old files should be moved to."
        Me.Label2.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(40, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 13)
        Me.Label3.Text = "Archive folder to graveyard :"
        Me.Label3.TabIndex = 2
        '
        'lstbx_source
        '
        Me.lstbx_source.FormattingEnabled = True
        Me.lstbx_source.HorizontalScrollbar = True
        Me.lstbx_source.Location = New System.Drawing.Point(40, 122)
        Me.lstbx_source.Name = "lstbx_source"
        Me.lstbx_source.Size = New System.Drawing.Size(310, 134)
        Me.lstbx_source.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(40, 266)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 13)
        Me.Label4.Text = "Move graveyarded files to :"
        Me.Label4.TabIndex = 4
        '
        'txtbx_destination
        '
        Me.txtbx_destination.Location = New System.Drawing.Point(40, 284)
        Me.txtbx_destination.Name = "txtbx_destination"
        Me.txtbx_destination.Size = New System.Drawing.Size(229, 20)
        Me.txtbx_destination.TabIndex = 5
        '
        'btn_browse
        '
        Me.btn_browse.Location = New System.Drawing.Point(275, 282)
        Me.btn_browse.Name = "btn_browse"
        Me.btn_browse.Size = New System.Drawing.Size(75, 23)
        Me.btn_browse.Text = "Browse"
        Me.btn_browse.UseVisualStyleBackColor = True
        Me.btn_browse.TabIndex = 6
        '
        'btn_next
        '
        Me.btn_next.Location = New System.Drawing.Point(275, 330)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(75, 23)
        Me.btn_next.Text = "Next >>"
        Me.btn_next.UseVisualStyleBackColor = True
        Me.btn_next.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(40, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(300, 13)
        Me.Label5.Text = "New graveyard job - Step 2: Name and account"
        Me.Label5.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(40, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(310, 52)
        Me.Label6.Text = "Now please specify a name for your new job, the user account it will run as and how much of the system it may use."
        Me.Label6.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(40, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.Text = "Job name :"
        Me.Label7.TabIndex = 2
        '
        'txtbx_name
        '
        Me.txtbx_name.Location = New System.Drawing.Point(40, 122)
        Me.txtbx_name.Name = "txtbx_name"
        Me.txtbx_name.Size = New System.Drawing.Size(310, 20)
        Me.txtbx_name.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(40, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.Text = "Run as :"
        Me.Label8.TabIndex = 4
        '
        'lstbx_username
        '
        Me.lstbx_username.DataSource = Me.AmdB1DataSet.accounts
        Me.lstbx_username.DisplayMember = "saved_username"
        Me.lstbx_username.ValueMember = "saved_username"
        Me.lstbx_username.FormattingEnabled = True
        Me.lstbx_username.Location = New System.Drawing.Point(40, 170)
        Me.lstbx_username.Name = "lstbx_username"
        Me.lstbx_username.Size = New System.Drawing.Size(310, 69)
        Me.lstbx_username.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(40, 249)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.Text = "Utilization :"
        Me.Label9.TabIndex = 6
        '
        'lstbx_utilization
        '
        Me.lstbx_utilization.FormattingEnabled = True
        Me.lstbx_utilization.Items.AddRange(New Object() {"High", "Normal", "Low", "Trickle"})
        Me.lstbx_utilization.Location = New System.Drawing.Point(40, 267)
        Me.lstbx_utilization.Name = "lstbx_utilization"
        Me.lstbx_utilization.Size = New System.Drawing.Size(120, 56)
        Me.lstbx_utilization.TabIndex = 7
        '
        'btn_back2
        '
        Me.btn_back2.Location = New System.Drawing.Point(194, 330)
        Me.btn_back2.Name = "btn_back2"
        Me.btn_back2.Size = New System.Drawing.Size(75, 23)
        Me.btn_back2.Text = "<< Back"
        Me.btn_back2.UseVisualStyleBackColor = True
        Me.btn_back2.TabIndex = 8
        '
        'btn_next2
        '
        Me.btn_next2.Location = New System.Drawing.Point(275, 330)
        Me.btn_next2.Name = "btn_next2"
        Me.btn_next2.Size = New System.Drawing.Size(75, 23)
        Me.btn_next2.Text = "Next >>"
        Me.btn_next2.UseVisualStyleBackColor = True
        Me.btn_next2.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(40, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(300, 13)
        Me.Label10.Text = "New graveyard job - Step 3: Set Schedule"
        Me.Label10.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(40, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(310, 40)
        Me.Label11.Text = "Using the options below choose when you would like your job to be scheduled to run."
        Me.Label11.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(40, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 13)
        Me.Label12.Text = "Schedule Type :"
        Me.Label12.TabIndex = 2
        '
        'lstbx_scheduletype
        '
        Me.lstbx_scheduletype.FormattingEnabled = True
        Me.lstbx_scheduletype.Items.AddRange(New Object() {"Once", "Weekly", "Monthly"})
        Me.lstbx_scheduletype.Location = New System.Drawing.Point(140, 90)
        Me.lstbx_scheduletype.Name = "lstbx_scheduletype"
        Me.lstbx_scheduletype.Size = New System.Drawing.Size(120, 43)
        Me.lstbx_scheduletype.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(40, 144)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.Text = "Once :"
        Me.Label13.TabIndex = 4
        '
        'once_date
        '
        Me.once_date.Location = New System.Drawing.Point(140, 140)
        Me.once_date.Name = "once_date"
        Me.once_date.Size = New System.Drawing.Size(210, 20)
        Me.once_date.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(40, 172)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.Text = "Weekly :"
        Me.Label14.TabIndex = 6
        '
        'pnl_weekly
        '
        Me.pnl_weekly.Controls.Add(Me.chk_sunday)
        Me.pnl_weekly.Controls.Add(Me.chk_monday)
        Me.pnl_weekly.Controls.Add(Me.chk_tuesday)
        Me.pnl_weekly.Controls.Add(Me.chk_wednesday)
        Me.pnl_weekly.Controls.Add(Me.chk_thursday)
        Me.pnl_weekly.Controls.Add(Me.chk_friday)
        Me.pnl_weekly.Controls.Add(Me.chk_saturday)
        Me.pnl_weekly.Location = New System.Drawing.Point(136, 168)
        Me.pnl_weekly.Name = "pnl_weekly"
        Me.pnl_weekly.Size = New System.Drawing.Size(230, 66)
        Me.pnl_weekly.TabIndex = 7
        '
        'chk_sunday
        '
        Me.chk_sunday.AutoSize = True
        Me.chk_sunday.Location = New System.Drawing.Point(4, 2)
        Me.chk_sunday.Name = "chk_sunday"
        Me.chk_sunday.Size = New System.Drawing.Size(70, 17)
        Me.chk_sunday.Text = "Sunday"
        Me.chk_sunday.UseVisualStyleBackColor = True
        Me.chk_sunday.TabIndex = 0
        '
        'chk_monday
        '
        Me.chk_monday.AutoSize = True
        Me.chk_monday.Location = New System.Drawing.Point(80, 2)
        Me.chk_monday.Name = "chk_monday"
        Me.chk_monday.Size = New System.Drawing.Size(70, 17)
        Me.chk_monday.Text = "Monday"
        Me.chk_monday.UseVisualStyleBackColor = True
        Me.chk_monday.TabIndex = 1
        '
        'chk_tuesday
        '
        Me.chk_tuesday.AutoSize = True
        Me.chk_tuesday.Location = New System.Drawing.Point(156, 2)
        Me.chk_tuesday.Name = "chk_tuesday"
        Me.chk_tuesday.Size = New System.Drawing.Size(70, 17)
        Me.chk_tuesday.Text = "Tuesday"
        Me.chk_tuesday.UseVisualStyleBackColor = True
        Me.chk_tuesday.TabIndex = 2
        '
        'chk_wednesday
        '
        Me.chk_wednesday.AutoSize = True
        Me.chk_wednesday.Location = New System.Drawing.Point(4, 23)
        Me.chk_wednesday.Name = "chk_wednesday"
        Me.chk_wednesday.Size = New System.Drawing.Size(70, 17)
        Me.chk_wednesday.Text = "Wednesday"
        Me.chk_wednesday.UseVisualStyleBackColor = True
        Me.chk_wednesday.TabIndex = 3
        '
        'chk_thursday
        '
        Me.chk_thursday.AutoSize = True
        Me.chk_thursday.Location = New System.Drawing.Point(80, 23)
        Me.chk_thursday.Name = "chk_thursday"
        Me.chk_thursday.Size = New System.Drawing.Size(70, 17)
        Me.chk_thursday.Text = "Thursday"
        Me.chk_thursday.UseVisualStyleBackColor = True
        Me.chk_thursday.TabIndex = 4
        '
        'chk_friday
        '
        Me.chk_friday.AutoSize = True
        Me.chk_friday.Location = New System.Drawing.Point(156, 23)
        Me.chk_friday.Name = "chk_friday"
        Me.chk_friday.Size = New System.Drawing.Size(70, 17)
        Me.chk_friday.Text = "Friday"
        Me.chk_friday.UseVisualStyleBackColor = True
        Me.chk_friday.TabIndex = 5
        '
        'chk_saturday
        '
        Me.chk_saturday.AutoSize = True
        Me.chk_saturday.Location = New System.Drawing.Point(4, 44)
        Me.chk_saturday.Name = "chk_saturday"
        Me.chk_saturday.Size = New System.Drawing.Size(70, 17)
        Me.chk_saturday.Text = "Saturday"
        Me.chk_saturday.UseVisualStyleBackColor = True
        Me.chk_saturday.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(40, 244)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 13)
        Me.Label15.Text = "Monthly :"
        Me.Label15.TabIndex = 8
        '
        'pnl_monthly
        '
        Me.pnl_monthly.Controls.Add(Me.monthly_dayqualifier)
        Me.pnl_monthly.Controls.Add(Me.monthly_day)
        Me.pnl_monthly.Location = New System.Drawing.Point(136, 240)
        Me.pnl_monthly.Name = "pnl_monthly"
        Me.pnl_monthly.Size = New System.Drawing.Size(230, 62)
        Me.pnl_monthly.TabIndex = 9
        '
        'monthly_dayqualifier
        '
        Me.monthly_dayqualifier.FormattingEnabled = True
        Me.monthly_dayqualifier.Items.AddRange(New Object() {"First", "Second", "Third", "Fourth", "Last"})
        Me.monthly_dayqualifier.Location = New System.Drawing.Point(4, 2)
        Me.monthly_dayqualifier.Name = "monthly_dayqualifier"
        Me.monthly_dayqualifier.Size = New System.Drawing.Size(100, 56)
        Me.monthly_dayqualifier.TabIndex = 0
        '
        'monthly_day
        '
        Me.monthly_day.FormattingEnabled = True
        Me.monthly_day.Items.AddRange(New Object() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"})
        Me.monthly_day.Location = New System.Drawing.Point(110, 2)
        Me.monthly_day.Name = "monthly_day"
        Me.monthly_day.Size = New System.Drawing.Size(100, 56)
        Me.monthly_day.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(40, 308)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 13)
        Me.Label16.Text = "Time (hh mm ss) :"
        Me.Label16.TabIndex = 10
        '
        'hours
        '
        Me.hours.Location = New System.Drawing.Point(140, 306)
        Me.hours.Name = "hours"
        Me.hours.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.hours.Size = New System.Drawing.Size(44, 20)
        Me.hours.TabIndex = 11
        '
        'minutes
        '
        Me.minutes.Location = New System.Drawing.Point(190, 306)
        Me.minutes.Name = "minutes"
        Me.minutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.minutes.Size = New System.Drawing.Size(44, 20)
        Me.minutes.TabIndex = 12
        '
        'seconds
        '
        Me.seconds.Location = New System.Drawing.Point(240, 306)
        Me.seconds.Name = "seconds"
        Me.seconds.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.seconds.Size = New System.Drawing.Size(44, 20)
        Me.seconds.TabIndex = 13
        '
        'btn_back3
        '
        Me.btn_back3.Location = New System.Drawing.Point(194, 340)
        Me.btn_back3.Name = "btn_back3"
        Me.btn_back3.Size = New System.Drawing.Size(75, 23)
        Me.btn_back3.Text = "<< Back"
        Me.btn_back3.UseVisualStyleBackColor = True
        Me.btn_back3.TabIndex = 14
        '
        'btn_next3
        '
        Me.btn_next3.Location = New System.Drawing.Point(275, 340)
        Me.btn_next3.Name = "btn_next3"
        Me.btn_next3.Size = New System.Drawing.Size(75, 23)
        Me.btn_next3.Text = "Next >>"
        Me.btn_next3.UseVisualStyleBackColor = True
        Me.btn_next3.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(40, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(300, 13)
        Me.Label17.Text = "New graveyard job - Step 4: File Age"
        Me.Label17.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(40, 44)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(310, 30)
        Me.Label18.Text = "Graveyard files that have been in the archive for:"
        Me.Label18.TabIndex = 1
        '
        'Years_updown
        '
        Me.Years_updown.Location = New System.Drawing.Point(40, 100)
        Me.Years_updown.Name = "Years_updown"
        Me.Years_updown.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Years_updown.Size = New System.Drawing.Size(60, 20)
        Me.Years_updown.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(106, 102)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 13)
        Me.Label19.Text = "Years"
        Me.Label19.TabIndex = 3
        '
        'months_updown
        '
        Me.months_updown.Location = New System.Drawing.Point(40, 130)
        Me.months_updown.Name = "months_updown"
        Me.months_updown.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.months_updown.Size = New System.Drawing.Size(60, 20)
        Me.months_updown.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(106, 132)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 13)
        Me.Label20.Text = "Months"
        Me.Label20.TabIndex = 5
        '
        'Days_updown
        '
        Me.Days_updown.Location = New System.Drawing.Point(40, 160)
        Me.Days_updown.Name = "Days_updown"
        Me.Days_updown.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.Days_updown.Size = New System.Drawing.Size(60, 20)
        Me.Days_updown.TabIndex = 6
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(106, 162)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.Text = "Days"
        Me.Label21.TabIndex = 7
        '
        'btn_back4
        '
        Me.btn_back4.Location = New System.Drawing.Point(194, 330)
        Me.btn_back4.Name = "btn_back4"
        Me.btn_back4.Size = New System.Drawing.Size(75, 23)
        Me.btn_back4.Text = "<< Back"
        Me.btn_back4.UseVisualStyleBackColor = True
        Me.btn_back4.TabIndex = 8
        '
        'btn_create
        '
        Me.btn_create.Location = New System.Drawing.Point(275, 330)
        Me.btn_create.Name = "btn_create"
        Me.btn_create.Size = New System.Drawing.Size(75, 23)
        Me.btn_create.Text = "Create"
        Me.btn_create.UseVisualStyleBackColor = True
        Me.btn_create.TabIndex = 9
        '
        'AmdB1DataSet
        '
        Me.AmdB1DataSet.DataSetName = "AMDB1DataSet"
        Me.AmdB1DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        'wizard_new_graveyard_job
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 414)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "wizard_new_graveyard_job"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Graveyard Job Wizard"
        CType(Me.hours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.minutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Years_updown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.months_updown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Days_updown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tab_source.ResumeLayout(False)
        Me.tab_source.PerformLayout()
        Me.tab_name.ResumeLayout(False)
        Me.tab_name.PerformLayout()
        Me.tab_schedule.ResumeLayout(False)
        Me.tab_schedule.PerformLayout()
        Me.tab_fileage.ResumeLayout(False)
        Me.tab_fileage.PerformLayout()
        Me.pnl_weekly.ResumeLayout(False)
        Me.pnl_weekly.PerformLayout()
        Me.pnl_monthly.ResumeLayout(False)
        Me.pnl_monthly.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tab_source As System.Windows.Forms.TabPage
    Friend WithEvents tab_name As System.Windows.Forms.TabPage
    Friend WithEvents tab_schedule As System.Windows.Forms.TabPage
    Friend WithEvents tab_fileage As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lstbx_source As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtbx_destination As System.Windows.Forms.TextBox
    Friend WithEvents btn_browse As System.Windows.Forms.Button
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtbx_name As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lstbx_username As System.Windows.Forms.ListBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lstbx_utilization As System.Windows.Forms.ListBox
    Friend WithEvents btn_back2 As System.Windows.Forms.Button
    Friend WithEvents btn_next2 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lstbx_scheduletype As System.Windows.Forms.ListBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents once_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pnl_weekly As System.Windows.Forms.Panel
    Friend WithEvents chk_sunday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_monday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_tuesday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_wednesday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_thursday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_friday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_saturday As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents pnl_monthly As System.Windows.Forms.Panel
    Friend WithEvents monthly_dayqualifier As System.Windows.Forms.ListBox
    Friend WithEvents monthly_day As System.Windows.Forms.ListBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents hours As System.Windows.Forms.NumericUpDown
    Friend WithEvents minutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents seconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents btn_back3 As System.Windows.Forms.Button
    Friend WithEvents btn_next3 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Years_updown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents months_updown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Days_updown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btn_back4 As System.Windows.Forms.Button
    Friend WithEvents btn_create As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents AmdB1DataSet As Archive_Manager.AMDB1DataSet
    Friend WithEvents AccountsTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.accountsTableAdapter
    Friend WithEvents Scheduled_jobsTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.scheduled_jobsTableAdapter
    Friend WithEvents SettingsTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.settingsTableAdapter
End Class
