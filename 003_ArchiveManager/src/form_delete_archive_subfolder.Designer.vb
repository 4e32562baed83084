<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_delete_archive_subfolder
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_delete_archive_subfolder))
        Me.lstbx_archives = New System.Windows.Forms.ListBox
        Me.txtbx_currentarchive = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_delete = New System.Windows.Forms.Button
        Me.chk_return = New System.Windows.Forms.CheckBox
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.lbl_current = New System.Windows.Forms.Label
        Me.lbl_status = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.AmdB1DataSet = New Archive_Manager.AMDB1DataSet
        Me.SettingsTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.settingsTableAdapter
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstbx_archives
        '
        Me.lstbx_archives.FormattingEnabled = True
        Me.lstbx_archives.Location = New System.Drawing.Point(159, 55)
        Me.lstbx_archives.Name = "lstbx_archives"
        Me.lstbx_archives.Size = New System.Drawing.Size(356, 43)
        Me.lstbx_archives.TabIndex = 0
        '
        'txtbx_currentarchive
        '
        Me.txtbx_currentarchive.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtbx_currentarchive.Enabled = False
        Me.txtbx_currentarchive.Location = New System.Drawing.Point(159, 20)
        Me.txtbx_currentarchive.Name = "txtbx_currentarchive"
        Me.txtbx_currentarchive.Size = New System.Drawing.Size(356, 20)
        Me.txtbx_currentarchive.TabIndex = 58
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(137, 13)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "Currently attached archive :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(57, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "Folder to remove :"
        '
        'btn_delete
        '
        Me.btn_delete.Location = New System.Drawing.Point(342, 217)
        Me.btn_delete.Name = "btn_delete"
        Me.btn_delete.Size = New System.Drawing.Size(75, 23)
        Me.btn_delete.TabIndex = 2
        Me.btn_delete.Text = "Start"
        Me.btn_delete.UseVisualStyleBackColor = True
        '
        'chk_return
        '
        Me.chk_return.AutoSize = True
        Me.chk_return.Checked = True
        Me.chk_return.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_return.Location = New System.Drawing.Point(159, 116)
        Me.chk_return.Name = "chk_return"
        Me.chk_return.Size = New System.Drawing.Size(173, 17)
        Me.chk_return.TabIndex = 1
        Me.chk_return.Text = "Return files to origional location"
        Me.chk_return.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(440, 216)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 3
        Me.btn_cancel.Text = "Close"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(81, 176)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 13)
        Me.Label31.TabIndex = 68
        Me.Label31.Text = "Current Item :"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(71, 150)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 13)
        Me.Label32.TabIndex = 67
        Me.Label32.Text = "Current Status :"
        '
        'lbl_current
        '
        Me.lbl_current.AutoEllipsis = True
        Me.lbl_current.AutoSize = True
        Me.lbl_current.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_current.Location = New System.Drawing.Point(161, 178)
        Me.lbl_current.MaximumSize = New System.Drawing.Size(360, 0)
        Me.lbl_current.MinimumSize = New System.Drawing.Size(360, 0)
        Me.lbl_current.Name = "lbl_current"
        Me.lbl_current.Size = New System.Drawing.Size(360, 13)
        Me.lbl_current.TabIndex = 65
        Me.lbl_current.Text = "/"
        '
        'lbl_status
        '
        Me.lbl_status.AutoSize = True
        Me.lbl_status.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_status.Location = New System.Drawing.Point(161, 152)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(12, 13)
        Me.lbl_status.TabIndex = 64
        Me.lbl_status.Text = "/"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1500
        '
        'AmdB1DataSet
        '
        Me.AmdB1DataSet.DataSetName = "AMDB1DataSet"
        Me.AmdB1DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SettingsTableAdapter
        '
        Me.SettingsTableAdapter.ClearBeforeFill = True
        '
        'form_delete_archive_subfolder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(527, 251)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.lbl_current)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.chk_return)
        Me.Controls.Add(Me.btn_delete)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtbx_currentarchive)
        Me.Controls.Add(Me.lstbx_archives)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "form_delete_archive_subfolder"
        Me.Text = "Remove Archive SubFolder"
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstbx_archives As System.Windows.Forms.ListBox
    Friend WithEvents txtbx_currentarchive As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_delete As System.Windows.Forms.Button
    Friend WithEvents chk_return As System.Windows.Forms.CheckBox
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lbl_current As System.Windows.Forms.Label
    Friend WithEvents lbl_status As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents AmdB1DataSet As Archive_Manager.AMDB1DataSet
    Friend WithEvents SettingsTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.settingsTableAdapter
End Class
