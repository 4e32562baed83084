<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_accounts_add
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_accounts_add))
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtbx_password2 = New System.Windows.Forms.TextBox()
        Me.txtbx_password1 = New System.Windows.Forms.TextBox()
        Me.txtbx_username = New System.Windows.Forms.TextBox()
        Me.AmdB1DataSet1 = New Archive_Manager.AMDB1DataSet()
        CType(Me.AmdB1DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(132, 168)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 37
        Me.Button2.Text = "Close"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(34, 168)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 36
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 13)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Re-Enter Password"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Password"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(188, 13)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Username eg 'YourDomain\Username'"
        '
        'txtbx_password2
        '
        Me.txtbx_password2.Location = New System.Drawing.Point(22, 124)
        Me.txtbx_password2.Name = "txtbx_password2"
        Me.txtbx_password2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtbx_password2.Size = New System.Drawing.Size(197, 20)
        Me.txtbx_password2.TabIndex = 32
        Me.txtbx_password2.UseSystemPasswordChar = True
        '
        'txtbx_password1
        '
        Me.txtbx_password1.Location = New System.Drawing.Point(22, 81)
        Me.txtbx_password1.Name = "txtbx_password1"
        Me.txtbx_password1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtbx_password1.Size = New System.Drawing.Size(197, 20)
        Me.txtbx_password1.TabIndex = 31
        Me.txtbx_password1.UseSystemPasswordChar = True
        '
        'txtbx_username
        '
        Me.txtbx_username.Location = New System.Drawing.Point(22, 38)
        Me.txtbx_username.Name = "txtbx_username"
        Me.txtbx_username.Size = New System.Drawing.Size(197, 20)
        Me.txtbx_username.TabIndex = 30
        '
        'AmdB1DataSet1
        '
        Me.AmdB1DataSet1.DataSetName = "AMDB1DataSet"
        Me.AmdB1DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'form_accounts_add
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(238, 212)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtbx_password2)
        Me.Controls.Add(Me.txtbx_password1)
        Me.Controls.Add(Me.txtbx_username)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "form_accounts_add"
        Me.Text = "Add New Account"
        CType(Me.AmdB1DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtbx_password2 As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_password1 As System.Windows.Forms.TextBox
    Friend WithEvents txtbx_username As System.Windows.Forms.TextBox
    Friend WithEvents AmdB1DataSet1 As Archive_Manager.AMDB1DataSet
End Class
