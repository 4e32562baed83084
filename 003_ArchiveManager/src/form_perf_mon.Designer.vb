<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_perf_mon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_perf_mon))
        Me.bar_cpu_util = New System.Windows.Forms.ProgressBar
        Me.bar_av_ram = New System.Windows.Forms.ProgressBar
        Me.bar_disk_read = New System.Windows.Forms.ProgressBar
        Me.bar_disk_write = New System.Windows.Forms.ProgressBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.btn_stop = New System.Windows.Forms.Button
        Me.btn_start = New System.Windows.Forms.Button
        Me.txt_box_servername = New System.Windows.Forms.TextBox
        Me.PerformanceCounter1 = New System.Diagnostics.PerformanceCounter
        Me.Label14 = New System.Windows.Forms.Label
        CType(Me.PerformanceCounter1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bar_cpu_util
        '
        Me.bar_cpu_util.Location = New System.Drawing.Point(206, 70)
        Me.bar_cpu_util.Name = "bar_cpu_util"
        Me.bar_cpu_util.Size = New System.Drawing.Size(173, 23)
        Me.bar_cpu_util.TabIndex = 0
        '
        'bar_av_ram
        '
        Me.bar_av_ram.Location = New System.Drawing.Point(206, 106)
        Me.bar_av_ram.Name = "bar_av_ram"
        Me.bar_av_ram.Size = New System.Drawing.Size(173, 23)
        Me.bar_av_ram.TabIndex = 1
        '
        'bar_disk_read
        '
        Me.bar_disk_read.Location = New System.Drawing.Point(206, 142)
        Me.bar_disk_read.Name = "bar_disk_read"
        Me.bar_disk_read.Size = New System.Drawing.Size(173, 23)
        Me.bar_disk_read.TabIndex = 2
        '
        'bar_disk_write
        '
        Me.bar_disk_write.Location = New System.Drawing.Point(206, 178)
        Me.bar_disk_write.Name = "bar_disk_write"
        Me.bar_disk_write.Size = New System.Drawing.Size(173, 23)
        Me.bar_disk_write.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Processor Utilisation"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Available RAM"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Total Disk Read Queue Length"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 188)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(154, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Total Disk Write Queue Length"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(187, 188)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(187, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(385, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "10+"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(385, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "10+"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(171, 116)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "0 MB"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(385, 116)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 13)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "250 MB+"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(176, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "0%"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(386, 79)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 13)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "100%"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(215, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Please enter the FQDN of the target server :"
        '
        'btn_stop
        '
        Me.btn_stop.Location = New System.Drawing.Point(304, 221)
        Me.btn_stop.Name = "btn_stop"
        Me.btn_stop.Size = New System.Drawing.Size(75, 23)
        Me.btn_stop.TabIndex = 17
        Me.btn_stop.Text = "Stop"
        Me.btn_stop.UseVisualStyleBackColor = True
        '
        'btn_start
        '
        Me.btn_start.Location = New System.Drawing.Point(206, 221)
        Me.btn_start.Name = "btn_start"
        Me.btn_start.Size = New System.Drawing.Size(75, 23)
        Me.btn_start.TabIndex = 18
        Me.btn_start.Text = "Start"
        Me.btn_start.UseVisualStyleBackColor = True
        '
        'txt_box_servername
        '
        Me.txt_box_servername.Location = New System.Drawing.Point(227, 12)
        Me.txt_box_servername.Name = "txt_box_servername"
        Me.txt_box_servername.Size = New System.Drawing.Size(152, 20)
        Me.txt_box_servername.TabIndex = 19
        '
        'PerformanceCounter1
        '
        Me.PerformanceCounter1.CategoryName = "PhysicalDisk"
        Me.PerformanceCounter1.CounterName = "Avg. Disk Read Queue Length"
        Me.PerformanceCounter1.InstanceName = "_Total"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(7, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(171, 13)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "(eg YourServer.YourDomain.Local)"
        '
        'form_perf_mon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 262)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txt_box_servername)
        Me.Controls.Add(Me.btn_start)
        Me.Controls.Add(Me.btn_stop)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bar_disk_write)
        Me.Controls.Add(Me.bar_disk_read)
        Me.Controls.Add(Me.bar_av_ram)
        Me.Controls.Add(Me.bar_cpu_util)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "form_perf_mon"
        Me.Text = "Remote System Monitor"
        CType(Me.PerformanceCounter1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bar_cpu_util As System.Windows.Forms.ProgressBar
    Friend WithEvents bar_av_ram As System.Windows.Forms.ProgressBar
    Friend WithEvents bar_disk_read As System.Windows.Forms.ProgressBar
    Friend WithEvents bar_disk_write As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btn_stop As System.Windows.Forms.Button
    Friend WithEvents btn_start As System.Windows.Forms.Button
    Friend WithEvents txt_box_servername As System.Windows.Forms.TextBox
    Friend WithEvents PerformanceCounter1 As System.Diagnostics.PerformanceCounter
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
