<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class wizard_registration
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(wizard_registration))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tab_lic_welcome = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_begin = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tab_lic_computerid = New System.Windows.Forms.TabPage
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.txtbx_compid = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.tab_lic_process = New System.Windows.Forms.TabPage
        Me.btn_back = New System.Windows.Forms.Button
        Me.btn_next = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtbx_code = New System.Windows.Forms.TextBox
        Me.txtbx_date = New System.Windows.Forms.TextBox
        Me.txtbx_name = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.tab_lic_thankyou = New System.Windows.Forms.TabPage
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtbx_reg_version = New System.Windows.Forms.TextBox
        Me.txtbx_reg_code = New System.Windows.Forms.TextBox
        Me.txtbx_reg_id = New System.Windows.Forms.TextBox
        Me.txtbx_reg_name = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.AmdB1DataSet = New Archive_Manager.AMDB1DataSet
        Me.SettingsTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.settingsTableAdapter
        Me.TabControl1.SuspendLayout()
        Me.tab_lic_welcome.SuspendLayout()
        Me.tab_lic_computerid.SuspendLayout()
        Me.tab_lic_process.SuspendLayout()
        Me.tab_lic_thankyou.SuspendLayout()
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tab_lic_welcome)
        Me.TabControl1.Controls.Add(Me.tab_lic_computerid)
        Me.TabControl1.Controls.Add(Me.tab_lic_process)
        Me.TabControl1.Controls.Add(Me.tab_lic_thankyou)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(365, 232)
        Me.TabControl1.TabIndex = 0
        '
        'tab_lic_welcome
        '
        Me.tab_lic_welcome.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tab_lic_welcome.Controls.Add(Me.Label3)
        Me.tab_lic_welcome.Controls.Add(Me.btn_begin)
        Me.tab_lic_welcome.Controls.Add(Me.Label2)
        Me.tab_lic_welcome.Controls.Add(Me.Label1)
        Me.tab_lic_welcome.Location = New System.Drawing.Point(4, 22)
        Me.tab_lic_welcome.Name = "tab_lic_welcome"
        Me.tab_lic_welcome.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_lic_welcome.Size = New System.Drawing.Size(357, 206)
        Me.tab_lic_welcome.TabIndex = 0
        Me.tab_lic_welcome.Text = "Welcome"
        Me.tab_lic_welcome.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 104)
        Me.Label3.MaximumSize = New System.Drawing.Size(330, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(316, 52)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "The first step is to obtain your unique ID number for this computer." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please note that trial/eval" & _
            "uation codes are available by e-mailing sales@vendor.example."
        '
        'btn_begin
        '
        Me.btn_begin.Location = New System.Drawing.Point(272, 173)
        Me.btn_begin.Name = "btn_begin"
        Me.btn_begin.Size = New System.Drawing.Size(75, 23)
        Me.btn_begin.TabIndex = 2
        Me.btn_begin.Text = "Begin >>"
        Me.btn_begin.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(322, 39)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "On the following screens you will be guided through the process of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "licencing Archive M" & _
            "anager to enable additional functionality not " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "present in the shareware" & _
            " version."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(31, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(289, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Welcome to the Archive Manager Licence wizard."
        '
        'tab_lic_computerid
        '
        Me.tab_lic_computerid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tab_lic_computerid.Controls.Add(Me.LinkLabel1)
        Me.tab_lic_computerid.Controls.Add(Me.txtbx_compid)
        Me.tab_lic_computerid.Controls.Add(Me.Label5)
        Me.tab_lic_computerid.Controls.Add(Me.Label4)
        Me.tab_lic_computerid.Controls.Add(Me.Button2)
        Me.tab_lic_computerid.Controls.Add(Me.Button1)
        Me.tab_lic_computerid.Location = New System.Drawing.Point(4, 22)
        Me.tab_lic_computerid.Name = "tab_lic_computerid"
        Me.tab_lic_computerid.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_lic_computerid.Size = New System.Drawing.Size(357, 206)
        Me.tab_lic_computerid.TabIndex = 1
        Me.tab_lic_computerid.Text = "ComputerID"
        Me.tab_lic_computerid.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(9, 149)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(335, 13)
        Me.LinkLabel1.TabIndex = 5
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Click here to visit the Archive Manger registration page at vendor.example"
        '
        'txtbx_compid
        '
        Me.txtbx_compid.BackColor = System.Drawing.Color.White
        Me.txtbx_compid.Location = New System.Drawing.Point(33, 120)
        Me.txtbx_compid.Name = "txtbx_compid"
        Me.txtbx_compid.ReadOnly = True
        Me.txtbx_compid.Size = New System.Drawing.Size(290, 20)
        Me.txtbx_compid.TabIndex = 4
        Me.txtbx_compid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(30, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(293, 65)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(69, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(215, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Licence wizard Step 1 : Computer ID"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(191, 173)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "<< Back"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(272, 173)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Next >>"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'tab_lic_process
        '
        Me.tab_lic_process.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tab_lic_process.Controls.Add(Me.btn_back)
        Me.tab_lic_process.Controls.Add(Me.btn_next)
        Me.tab_lic_process.Controls.Add(Me.Label10)
        Me.tab_lic_process.Controls.Add(Me.Label9)
        Me.tab_lic_process.Controls.Add(Me.Label8)
        Me.tab_lic_process.Controls.Add(Me.txtbx_code)
        Me.tab_lic_process.Controls.Add(Me.txtbx_date)
        Me.tab_lic_process.Controls.Add(Me.txtbx_name)
        Me.tab_lic_process.Controls.Add(Me.Label7)
        Me.tab_lic_process.Controls.Add(Me.Label6)
        Me.tab_lic_process.Location = New System.Drawing.Point(4, 22)
        Me.tab_lic_process.Name = "tab_lic_process"
        Me.tab_lic_process.Size = New System.Drawing.Size(357, 206)
        Me.tab_lic_process.TabIndex = 2
        Me.tab_lic_process.Text = "Process"
        Me.tab_lic_process.UseVisualStyleBackColor = True
        '
        'btn_back
        '
        Me.btn_back.Location = New System.Drawing.Point(191, 173)
        Me.btn_back.Name = "btn_back"
        Me.btn_back.Size = New System.Drawing.Size(75, 23)
        Me.btn_back.TabIndex = 12
        Me.btn_back.Text = "<< Back"
        Me.btn_back.UseVisualStyleBackColor = True
        '
        'btn_next
        '
        Me.btn_next.Location = New System.Drawing.Point(272, 173)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(75, 23)
        Me.btn_next.TabIndex = 11
        Me.btn_next.Text = "Validate >>"
        Me.btn_next.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(63, 145)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Code :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 122)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Date Generated :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(60, 98)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Name :"
        '
        'txtbx_code
        '
        Me.txtbx_code.Location = New System.Drawing.Point(107, 142)
        Me.txtbx_code.Name = "txtbx_code"
        Me.txtbx_code.Size = New System.Drawing.Size(178, 20)
        Me.txtbx_code.TabIndex = 7
        '
        'txtbx_date
        '
        Me.txtbx_date.Location = New System.Drawing.Point(107, 119)
        Me.txtbx_date.Name = "txtbx_date"
        Me.txtbx_date.Size = New System.Drawing.Size(178, 20)
        Me.txtbx_date.TabIndex = 6
        '
        'txtbx_name
        '
        Me.txtbx_name.Location = New System.Drawing.Point(107, 95)
        Me.txtbx_name.Name = "txtbx_name"
        Me.txtbx_name.Size = New System.Drawing.Size(178, 20)
        Me.txtbx_name.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(40, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(273, 52)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(81, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(191, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Licence wizard Step 2 : Validate"
        '
        'tab_lic_thankyou
        '
        Me.tab_lic_thankyou.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tab_lic_thankyou.Controls.Add(Me.Button3)
        Me.tab_lic_thankyou.Controls.Add(Me.Label16)
        Me.tab_lic_thankyou.Controls.Add(Me.Label15)
        Me.tab_lic_thankyou.Controls.Add(Me.Label14)
        Me.tab_lic_thankyou.Controls.Add(Me.Label13)
        Me.tab_lic_thankyou.Controls.Add(Me.txtbx_reg_version)
        Me.tab_lic_thankyou.Controls.Add(Me.txtbx_reg_code)
        Me.tab_lic_thankyou.Controls.Add(Me.txtbx_reg_id)
        Me.tab_lic_thankyou.Controls.Add(Me.txtbx_reg_name)
        Me.tab_lic_thankyou.Controls.Add(Me.Label11)
        Me.tab_lic_thankyou.Controls.Add(Me.Label12)
        Me.tab_lic_thankyou.Location = New System.Drawing.Point(4, 22)
        Me.tab_lic_thankyou.Name = "tab_lic_thankyou"
        Me.tab_lic_thankyou.Size = New System.Drawing.Size(357, 206)
        Me.tab_lic_thankyou.TabIndex = 3
        Me.tab_lic_thankyou.Text = "Thank you"
        Me.tab_lic_thankyou.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(272, 169)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 15
        Me.Button3.Text = "Close"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(53, 146)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 13)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "Reg Code :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(53, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 13)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "Computer ID :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(53, 94)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 13)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Registered To :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(53, 68)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Version :"
        '
        'txtbx_reg_version
        '
        Me.txtbx_reg_version.BackColor = System.Drawing.Color.White
        Me.txtbx_reg_version.Location = New System.Drawing.Point(135, 65)
        Me.txtbx_reg_version.Name = "txtbx_reg_version"
        Me.txtbx_reg_version.ReadOnly = True
        Me.txtbx_reg_version.Size = New System.Drawing.Size(164, 20)
        Me.txtbx_reg_version.TabIndex = 10
        '
        'txtbx_reg_code
        '
        Me.txtbx_reg_code.BackColor = System.Drawing.Color.White
        Me.txtbx_reg_code.Location = New System.Drawing.Point(135, 143)
        Me.txtbx_reg_code.Name = "txtbx_reg_code"
        Me.txtbx_reg_code.ReadOnly = True
        Me.txtbx_reg_code.Size = New System.Drawing.Size(164, 20)
        Me.txtbx_reg_code.TabIndex = 9
        '
        'txtbx_reg_id
        '
        Me.txtbx_reg_id.BackColor = System.Drawing.Color.White
        Me.txtbx_reg_id.Location = New System.Drawing.Point(135, 117)
        Me.txtbx_reg_id.Name = "txtbx_reg_id"
        Me.txtbx_reg_id.ReadOnly = True
        Me.txtbx_reg_id.Size = New System.Drawing.Size(164, 20)
        Me.txtbx_reg_id.TabIndex = 8
        '
        'txtbx_reg_name
        '
        Me.txtbx_reg_name.BackColor = System.Drawing.Color.White
        Me.txtbx_reg_name.Location = New System.Drawing.Point(135, 91)
        Me.txtbx_reg_name.Name = "txtbx_reg_name"
        Me.txtbx_reg_name.ReadOnly = True
        Me.txtbx_reg_name.Size = New System.Drawing.Size(164, 20)
        Me.txtbx_reg_name.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(47, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(259, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Your licence details have been sucessfully validated. "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(50, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(252, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Thank you for purchasing Archive Manager"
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
        'wizard_registration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(365, 232)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "wizard_registration"
        Me.Text = "Registration Wizard"
        Me.TabControl1.ResumeLayout(False)
        Me.tab_lic_welcome.ResumeLayout(False)
        Me.tab_lic_welcome.PerformLayout()
        Me.tab_lic_computerid.ResumeLayout(False)
        Me.tab_lic_computerid.PerformLayout()
        Me.tab_lic_process.ResumeLayout(False)
        Me.tab_lic_process.PerformLayout()
        Me.tab_lic_thankyou.ResumeLayout(False)
        Me.tab_lic_thankyou.PerformLayout()
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tab_lic_welcome As System.Windows.Forms.TabPage
    Friend WithEvents tab_lic_computerid As System.Windows.Forms.TabPage
    Friend WithEvents tab_lic_process As System.Windows.Forms.TabPage
    Friend WithEvents tab_lic_thankyou As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_begin As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents txtbx_compid As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtbx_code As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_date As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_name As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_back As System.Windows.Forms.Button
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtbx_reg_version As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_reg_code As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_reg_id As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_reg_name As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents AmdB1DataSet As Archive_Manager.AMDB1DataSet
    Friend WithEvents SettingsTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.settingsTableAdapter
End Class
