<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_exclusions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_exclusions))
        Me.ExclusionsDataGridView = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_add = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.btn_close = New System.Windows.Forms.Button
        Me.AmdB1DataSet = New Archive_Manager.AMDB1DataSet
        Me.ExclusionsTableAdapter = New Archive_Manager.AMDB1DataSetTableAdapters.exclusionsTableAdapter
        Me.ExclusionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PathDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.JobDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.ExclusionsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExclusionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ExclusionsDataGridView
        '
        Me.ExclusionsDataGridView.AllowUserToAddRows = False
        Me.ExclusionsDataGridView.AllowUserToDeleteRows = False
        Me.ExclusionsDataGridView.AutoGenerateColumns = False
        Me.ExclusionsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PathDataGridViewTextBoxColumn, Me.JobDataGridViewTextBoxColumn})
        Me.ExclusionsDataGridView.DataSource = Me.ExclusionsBindingSource
        Me.ExclusionsDataGridView.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ExclusionsDataGridView.Location = New System.Drawing.Point(3, 66)
        Me.ExclusionsDataGridView.MultiSelect = False
        Me.ExclusionsDataGridView.Name = "ExclusionsDataGridView"
        Me.ExclusionsDataGridView.ReadOnly = True
        Me.ExclusionsDataGridView.RowHeadersVisible = False
        Me.ExclusionsDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ExclusionsDataGridView.Size = New System.Drawing.Size(466, 252)
        Me.ExclusionsDataGridView.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 25)
        Me.Label1.MaximumSize = New System.Drawing.Size(450, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(423, 26)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Locations displayed below will not be archived by any archive jobs. You can folde" & _
            "rs and shares to the exclusion list, and remove items from it by using the butto" & _
            "ns below."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ExclusionsDataGridView)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(472, 321)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Exclusions"
        '
        'btn_add
        '
        Me.btn_add.Location = New System.Drawing.Point(136, 339)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(111, 23)
        Me.btn_add.TabIndex = 6
        Me.btn_add.Text = "Add Exclusion"
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(253, 339)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(111, 23)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Remove Exclusion"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(370, 339)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(111, 23)
        Me.btn_close.TabIndex = 8
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'AmdB1DataSet
        '
        Me.AmdB1DataSet.DataSetName = "AMDB1DataSet"
        Me.AmdB1DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ExclusionsTableAdapter
        '
        Me.ExclusionsTableAdapter.ClearBeforeFill = True
        '
        'ExclusionsBindingSource
        '
        Me.ExclusionsBindingSource.DataMember = "exclusions"
        Me.ExclusionsBindingSource.DataSource = Me.AmdB1DataSet
        '
        'PathDataGridViewTextBoxColumn
        '
        Me.PathDataGridViewTextBoxColumn.DataPropertyName = "_path"
        Me.PathDataGridViewTextBoxColumn.HeaderText = "Excluded Path"
        Me.PathDataGridViewTextBoxColumn.MinimumWidth = 470
        Me.PathDataGridViewTextBoxColumn.Name = "PathDataGridViewTextBoxColumn"
        Me.PathDataGridViewTextBoxColumn.ReadOnly = True
        Me.PathDataGridViewTextBoxColumn.Width = 470
        '
        'JobDataGridViewTextBoxColumn
        '
        Me.JobDataGridViewTextBoxColumn.DataPropertyName = "_job"
        Me.JobDataGridViewTextBoxColumn.HeaderText = "_job"
        Me.JobDataGridViewTextBoxColumn.Name = "JobDataGridViewTextBoxColumn"
        Me.JobDataGridViewTextBoxColumn.ReadOnly = True
        Me.JobDataGridViewTextBoxColumn.Visible = False
        '
        'form_exclusions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(495, 372)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btn_add)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "form_exclusions"
        Me.Text = "Exclusions"
        CType(Me.ExclusionsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.AmdB1DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExclusionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExclusionsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents PathDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JobDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExclusionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AmdB1DataSet As Archive_Manager.AMDB1DataSet
    Friend WithEvents ExclusionsTableAdapter As Archive_Manager.AMDB1DataSetTableAdapters.exclusionsTableAdapter
End Class
