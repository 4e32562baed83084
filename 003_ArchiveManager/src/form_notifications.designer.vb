<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_notifications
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_notifications))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.lstbx_notifyusers = New System.Windows.Forms.ListBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtbx_notifysendas = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.lstbx_notifylevel = New System.Windows.Forms.ListBox()
        Me.lstbx_notifyauth = New System.Windows.Forms.ListBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtbx_notifypassword = New System.Windows.Forms.TextBox()
        Me.txtbx_notifyusername = New System.Windows.Forms.TextBox()
        Me.txtbx_notifyserver = New System.Windows.Forms.TextBox()
        Me.AmdB1DataSet = New Archive_Manager.AMDB1DataSet()
        Me.Notify_serversTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.notify_serversTableAdapter()
        Me.Notify_usersTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.notify_usersTableAdapter()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.lstbx_notifyusers)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(446, 225)
        Me.GroupBox1.TabIndex = 98
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Accounts"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(337, 90)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(96, 23)
        Me.Button12.TabIndex = 96
        Me.Button12.Text = "Delete user"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(337, 61)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(96, 23)
        Me.Button11.TabIndex = 95
        Me.Button11.Text = "Add user"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, 41)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(259, 13)
        Me.Label50.TabIndex = 94
        Me.Label50.Text = "defined when each scheduled archive job completes."
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 28)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(259, 13)
        Me.Label49.TabIndex = 93
        Me.Label49.Text = "The accounts listed below will recieve notifications as"
        '
        'lstbx_notifyusers
        '
        Me.lstbx_notifyusers.DataSource = Me.AmdB1DataSet.notify_users
        Me.lstbx_notifyusers.DisplayMember = "notify_address"
        Me.lstbx_notifyusers.FormattingEnabled = True
        Me.lstbx_notifyusers.Location = New System.Drawing.Point(9, 61)
        Me.lstbx_notifyusers.MultiColumn = True
        Me.lstbx_notifyusers.Name = "lstbx_notifyusers"
        Me.lstbx_notifyusers.Size = New System.Drawing.Size(322, 147)
        Me.lstbx_notifyusers.TabIndex = 92
        Me.lstbx_notifyusers.ValueMember = "notify_address"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Controls.Add(Me.txtbx_notifysendas)
        Me.GroupBox2.Controls.Add(Me.Label57)
        Me.GroupBox2.Controls.Add(Me.Button13)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.lstbx_notifylevel)
        Me.GroupBox2.Controls.Add(Me.lstbx_notifyauth)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Controls.Add(Me.Label52)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.txtbx_notifypassword)
        Me.GroupBox2.Controls.Add(Me.txtbx_notifyusername)
        Me.GroupBox2.Controls.Add(Me.txtbx_notifyserver)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 244)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(443, 218)
        Me.GroupBox2.TabIndex = 99
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "E-mail Server"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 13)
        Me.Label1.TabIndex = 112
        Me.Label1.Text = "Authentication Method :"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(9, 190)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(52, 13)
        Me.Label59.TabIndex = 111
        Me.Label59.Text = "Send as :"
        '
        'txtbx_notifysendas
        '
        Me.txtbx_notifysendas.Location = New System.Drawing.Point(147, 187)
        Me.txtbx_notifysendas.Name = "txtbx_notifysendas"
        Me.txtbx_notifysendas.Size = New System.Drawing.Size(100, 20)
        Me.txtbx_notifysendas.TabIndex = 110
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(5, 26)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(432, 13)
        Me.Label57.TabIndex = 109
        Me.Label57.Text = "The settings below are used to send the job completion notifications to the speci" & _
            "fied users."
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(317, 149)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(96, 23)
        Me.Button13.TabIndex = 107
        Me.Button13.Text = "Save Settings"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(272, 61)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(39, 13)
        Me.Label55.TabIndex = 106
        Me.Label55.Text = "Level :"
        '
        'lstbx_notifylevel
        '
        Me.lstbx_notifylevel.FormattingEnabled = True
        Me.lstbx_notifylevel.Items.AddRange(New Object() {"Errors only - with log", "Errors only - no log", "All - with log", "All - no log"})
        Me.lstbx_notifylevel.Location = New System.Drawing.Point(317, 61)
        Me.lstbx_notifylevel.Name = "lstbx_notifylevel"
        Me.lstbx_notifylevel.Size = New System.Drawing.Size(120, 69)
        Me.lstbx_notifylevel.TabIndex = 105
        '
        'lstbx_notifyauth
        '
        Me.lstbx_notifyauth.FormattingEnabled = True
        Me.lstbx_notifyauth.Items.AddRange(New Object() {"Integrated/None", "Specified"})
        Me.lstbx_notifyauth.Location = New System.Drawing.Point(147, 90)
        Me.lstbx_notifyauth.Name = "lstbx_notifyauth"
        Me.lstbx_notifyauth.Size = New System.Drawing.Size(100, 30)
        Me.lstbx_notifyauth.TabIndex = 104
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(9, 161)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(88, 13)
        Me.Label53.TabIndex = 103
        Me.Label53.Text = "Login Password :"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(7, 132)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(90, 13)
        Me.Label52.TabIndex = 102
        Me.Label52.Text = "Login Username :"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(5, 64)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(136, 13)
        Me.Label51.TabIndex = 101
        Me.Label51.Text = "E-mail Server (FQDN or IP):"
        '
        'txtbx_notifypassword
        '
        Me.txtbx_notifypassword.Location = New System.Drawing.Point(147, 158)
        Me.txtbx_notifypassword.Name = "txtbx_notifypassword"
        Me.txtbx_notifypassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtbx_notifypassword.Size = New System.Drawing.Size(100, 20)
        Me.txtbx_notifypassword.TabIndex = 100
        Me.txtbx_notifypassword.UseSystemPasswordChar = True
        '
        'txtbx_notifyusername
        '
        Me.txtbx_notifyusername.Location = New System.Drawing.Point(147, 129)
        Me.txtbx_notifyusername.Name = "txtbx_notifyusername"
        Me.txtbx_notifyusername.Size = New System.Drawing.Size(100, 20)
        Me.txtbx_notifyusername.TabIndex = 99
        '
        'txtbx_notifyserver
        '
        Me.txtbx_notifyserver.Location = New System.Drawing.Point(147, 61)
        Me.txtbx_notifyserver.Name = "txtbx_notifyserver"
        Me.txtbx_notifyserver.Size = New System.Drawing.Size(100, 20)
        Me.txtbx_notifyserver.TabIndex = 98
        '
        'AmdB1DataSet
        '
        Me.AmdB1DataSet.DataSetName = "AMDB1DataSet"
        Me.AmdB1DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Notify_serversTableAdapter
        '
        Me.Notify_serversTableAdapter.ClearBeforeFill = True
        '
        'Notify_usersTableAdapter
        '
        Me.Notify_usersTableAdapter.ClearBeforeFill = True
        '
        'form_notifications
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(468, 476)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "form_notifications"
        Me.Text = "Notifications and Alerts"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents lstbx_notifyusers As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtbx_notifysendas As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents lstbx_notifylevel As System.Windows.Forms.ListBox
    Friend WithEvents lstbx_notifyauth As System.Windows.Forms.ListBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtbx_notifypassword As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_notifyusername As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_notifyserver As System.Windows.Forms.TextBox
    Friend WithEvents AmdB1DataSet As Archive_Manager.AMDB1DataSet
    Friend WithEvents Notify_serversTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.notify_serversTableAdapter
    Friend WithEvents Notify_usersTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.notify_usersTableAdapter
End Class
