<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_accounts_edit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_accounts_edit))
        Me.txtbx_username = New System.Windows.Forms.TextBox
        Me.txtbx_password1 = New System.Windows.Forms.TextBox
        Me.txtbx_password2 = New System.Windows.Forms.TextBox
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_close = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.AmdB1DataSet = New Archive_Manager.AMDB1DataSet
        Me.AccountsTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.accountsTableAdapter
        Me.Scheduled_jobsTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.scheduled_jobsTableAdapter
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtbx_username
        '
        Me.txtbx_username.BackColor = System.Drawing.Color.White
        Me.txtbx_username.Enabled = False
        Me.txtbx_username.Location = New System.Drawing.Point(12, 28)
        Me.txtbx_username.Name = "txtbx_username"
        Me.txtbx_username.ReadOnly = True
        Me.txtbx_username.Size = New System.Drawing.Size(245, 20)
        Me.txtbx_username.TabIndex = 1
        '
        'txtbx_password1
        '
        Me.txtbx_password1.AcceptsReturn = True
        Me.txtbx_password1.Location = New System.Drawing.Point(12, 73)
        Me.txtbx_password1.Name = "txtbx_password1"
        Me.txtbx_password1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtbx_password1.Size = New System.Drawing.Size(245, 20)
        Me.txtbx_password1.TabIndex = 2
        Me.txtbx_password1.UseSystemPasswordChar = True
        '
        'txtbx_password2
        '
        Me.txtbx_password2.Location = New System.Drawing.Point(12, 116)
        Me.txtbx_password2.Name = "txtbx_password2"
        Me.txtbx_password2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtbx_password2.Size = New System.Drawing.Size(245, 20)
        Me.txtbx_password2.TabIndex = 3
        Me.txtbx_password2.UseSystemPasswordChar = True
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(101, 165)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_save.TabIndex = 4
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(183, 164)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.TabIndex = 5
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Username"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Re-Enter Password"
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
        'form_accounts_edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(274, 206)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.txtbx_password2)
        Me.Controls.Add(Me.txtbx_password1)
        Me.Controls.Add(Me.txtbx_username)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "form_accounts_edit"
        Me.Text = "Edit Account Password"
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtbx_username As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_password1 As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_password2 As System.Windows.Forms.TextBox
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AmdB1DataSet As Archive_Manager.AMDB1DataSet
    Friend WithEvents AccountsTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.accountsTableAdapter
    Friend WithEvents Scheduled_jobsTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.scheduled_jobsTableAdapter
End Class
