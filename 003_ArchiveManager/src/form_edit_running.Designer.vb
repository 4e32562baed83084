<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_edit_running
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_edit_running))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtbx_source = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtbx_jobtype = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtbx_actioned = New System.Windows.Forms.TextBox
        Me.txtbx_checked = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btn_close = New System.Windows.Forms.Button
        Me.btn_apply = New System.Windows.Forms.Button
        Me.lstbx_utilization = New System.Windows.Forms.ListBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkbx_move = New System.Windows.Forms.CheckBox
        Me.chk_avoidprogs = New System.Windows.Forms.CheckBox
        Me.chk_deltemp = New System.Windows.Forms.CheckBox
        Me.chk_delempty = New System.Windows.Forms.CheckBox
        Me.chkbx_createshortcuts = New System.Windows.Forms.CheckBox
        Me.chkbx_usemod = New System.Windows.Forms.CheckBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.AmdB1DataSet = New Archive_Manager.AMDB1DataSet
        Me.Running_jobsTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.running_jobsTableAdapter
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(219, 81)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Job"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(9, 42)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(202, 20)
        Me.TextBox1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Job Name :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtbx_source)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtbx_jobtype)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtbx_actioned)
        Me.GroupBox2.Controls.Add(Me.txtbx_checked)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 101)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(218, 178)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Information"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Job Source :"
        '
        'txtbx_source
        '
        Me.txtbx_source.BackColor = System.Drawing.Color.White
        Me.txtbx_source.Location = New System.Drawing.Point(87, 26)
        Me.txtbx_source.Name = "txtbx_source"
        Me.txtbx_source.ReadOnly = True
        Me.txtbx_source.Size = New System.Drawing.Size(125, 20)
        Me.txtbx_source.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Job Type :"
        '
        'txtbx_jobtype
        '
        Me.txtbx_jobtype.BackColor = System.Drawing.Color.White
        Me.txtbx_jobtype.Location = New System.Drawing.Point(86, 59)
        Me.txtbx_jobtype.Name = "txtbx_jobtype"
        Me.txtbx_jobtype.ReadOnly = True
        Me.txtbx_jobtype.Size = New System.Drawing.Size(125, 20)
        Me.txtbx_jobtype.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Files Actioned :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Files Checked :"
        '
        'txtbx_actioned
        '
        Me.txtbx_actioned.BackColor = System.Drawing.Color.White
        Me.txtbx_actioned.Location = New System.Drawing.Point(87, 125)
        Me.txtbx_actioned.Name = "txtbx_actioned"
        Me.txtbx_actioned.ReadOnly = True
        Me.txtbx_actioned.Size = New System.Drawing.Size(125, 20)
        Me.txtbx_actioned.TabIndex = 1
        '
        'txtbx_checked
        '
        Me.txtbx_checked.BackColor = System.Drawing.Color.White
        Me.txtbx_checked.Location = New System.Drawing.Point(86, 92)
        Me.txtbx_checked.Name = "txtbx_checked"
        Me.txtbx_checked.ReadOnly = True
        Me.txtbx_checked.Size = New System.Drawing.Size(125, 20)
        Me.txtbx_checked.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btn_close)
        Me.GroupBox3.Controls.Add(Me.btn_apply)
        Me.GroupBox3.Controls.Add(Me.lstbx_utilization)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.chkbx_move)
        Me.GroupBox3.Controls.Add(Me.chk_avoidprogs)
        Me.GroupBox3.Controls.Add(Me.chk_deltemp)
        Me.GroupBox3.Controls.Add(Me.chk_delempty)
        Me.GroupBox3.Controls.Add(Me.chkbx_createshortcuts)
        Me.GroupBox3.Controls.Add(Me.chkbx_usemod)
        Me.GroupBox3.Location = New System.Drawing.Point(237, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(170, 267)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Options"
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(89, 238)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.TabIndex = 20
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_apply
        '
        Me.btn_apply.Location = New System.Drawing.Point(6, 238)
        Me.btn_apply.Name = "btn_apply"
        Me.btn_apply.Size = New System.Drawing.Size(75, 23)
        Me.btn_apply.TabIndex = 19
        Me.btn_apply.Text = "Apply"
        Me.btn_apply.UseVisualStyleBackColor = True
        '
        'lstbx_utilization
        '
        Me.lstbx_utilization.FormattingEnabled = True
        Me.lstbx_utilization.Items.AddRange(New Object() {"High", "Normal", "Low", "Trickle"})
        Me.lstbx_utilization.Location = New System.Drawing.Point(15, 41)
        Me.lstbx_utilization.Name = "lstbx_utilization"
        Me.lstbx_utilization.Size = New System.Drawing.Size(136, 56)
        Me.lstbx_utilization.TabIndex = 18
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Utilization :"
        '
        'chkbx_move
        '
        Me.chkbx_move.AutoSize = True
        Me.chkbx_move.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkbx_move.Location = New System.Drawing.Point(21, 126)
        Me.chkbx_move.Name = "chkbx_move"
        Me.chkbx_move.Size = New System.Drawing.Size(130, 17)
        Me.chkbx_move.TabIndex = 16
        Me.chkbx_move.Text = "Move Instead of Copy"
        Me.chkbx_move.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkbx_move.UseVisualStyleBackColor = True
        '
        'chk_avoidprogs
        '
        Me.chk_avoidprogs.AutoSize = True
        Me.chk_avoidprogs.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_avoidprogs.Location = New System.Drawing.Point(26, 202)
        Me.chk_avoidprogs.Name = "chk_avoidprogs"
        Me.chk_avoidprogs.Size = New System.Drawing.Size(125, 17)
        Me.chk_avoidprogs.TabIndex = 15
        Me.chk_avoidprogs.Text = "Auto Avoid Programs"
        Me.chk_avoidprogs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_avoidprogs.UseVisualStyleBackColor = True
        '
        'chk_deltemp
        '
        Me.chk_deltemp.AutoSize = True
        Me.chk_deltemp.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_deltemp.Location = New System.Drawing.Point(40, 183)
        Me.chk_deltemp.Name = "chk_deltemp"
        Me.chk_deltemp.Size = New System.Drawing.Size(111, 17)
        Me.chk_deltemp.TabIndex = 14
        Me.chk_deltemp.Text = "Delete Temp Files"
        Me.chk_deltemp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_deltemp.UseVisualStyleBackColor = True
        '
        'chk_delempty
        '
        Me.chk_delempty.AutoSize = True
        Me.chk_delempty.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_delempty.Location = New System.Drawing.Point(25, 164)
        Me.chk_delempty.Name = "chk_delempty"
        Me.chk_delempty.Size = New System.Drawing.Size(126, 17)
        Me.chk_delempty.TabIndex = 13
        Me.chk_delempty.Text = "Delete Empty Folders"
        Me.chk_delempty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_delempty.UseVisualStyleBackColor = True
        '
        'chkbx_createshortcuts
        '
        Me.chkbx_createshortcuts.AutoSize = True
        Me.chkbx_createshortcuts.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkbx_createshortcuts.Location = New System.Drawing.Point(31, 145)
        Me.chkbx_createshortcuts.Name = "chkbx_createshortcuts"
        Me.chkbx_createshortcuts.Size = New System.Drawing.Size(120, 17)
        Me.chkbx_createshortcuts.TabIndex = 12
        Me.chkbx_createshortcuts.Text = "Create Recall Stubs"
        Me.chkbx_createshortcuts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkbx_createshortcuts.UseVisualStyleBackColor = True
        '
        'chkbx_usemod
        '
        Me.chkbx_usemod.AutoSize = True
        Me.chkbx_usemod.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkbx_usemod.Location = New System.Drawing.Point(37, 107)
        Me.chkbx_usemod.Name = "chkbx_usemod"
        Me.chkbx_usemod.Size = New System.Drawing.Size(114, 17)
        Me.chkbx_usemod.TabIndex = 11
        Me.chkbx_usemod.Text = "Use Modified Date"
        Me.chkbx_usemod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkbx_usemod.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'AmdB1DataSet
        '
        Me.AmdB1DataSet.DataSetName = "AMDB1DataSet"
        Me.AmdB1DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Running_jobsTableAdapter
        '
        Me.Running_jobsTableAdapter.ClearBeforeFill = True
        '
        'form_edit_running
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(411, 291)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "form_edit_running"
        Me.Text = "Edit Running Job"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtbx_actioned As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_checked As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtbx_jobtype As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtbx_source As System.Windows.Forms.TextBox
    Friend WithEvents lstbx_utilization As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkbx_move As System.Windows.Forms.CheckBox
    Friend WithEvents chk_avoidprogs As System.Windows.Forms.CheckBox
    Friend WithEvents chk_deltemp As System.Windows.Forms.CheckBox
    Friend WithEvents chk_delempty As System.Windows.Forms.CheckBox
    Friend WithEvents chkbx_createshortcuts As System.Windows.Forms.CheckBox
    Friend WithEvents chkbx_usemod As System.Windows.Forms.CheckBox
    Friend WithEvents btn_apply As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents AmdB1DataSet As Archive_Manager.AMDB1DataSet
    Friend WithEvents Running_jobsTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.running_jobsTableAdapter
End Class
