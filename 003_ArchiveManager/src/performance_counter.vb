' Polls four Windows performance counters (total processor time, available memory in megabytes,
' and average disk read and write queue length) and shows each on a ProgressBar, coloured green,
' orange or red by threshold. Each *_counter_start method blocks the calling thread until
' parent.set_run becomes False, so the four can only run side by side on separate threads. The
' caller must assign the matching ProgressBar field and parent before calling. All loops share
' target and updatefreq and read them on every pass. While errorsshown is False, an exception in
' any pass shows one message and clears set_run, which ends every loop; each loop then resets its
' bar to zero and white and closes its counter.
Imports System.Threading
Imports System.Diagnostics

Public Class Performance_counter

    Public proc_util_updateobject As ProgressBar
    Public ram_avail_updateobject As ProgressBar
    Public disk_read_updateobject As ProgressBar
    Public disk_write_updateobject As ProgressBar

    ''' <summary>
    ''' Milliseconds each loop sleeps between samples; it is read on every pass, so a change takes
    ''' effect at the next sleep.
    ''' </summary>
    Public updatefreq As Integer = 1000 'default - 1 second
    ''' <summary>
    ''' The value "local" means this computer ("."). Any other value is used as the server name.
    ''' </summary>
    Public target As String = "local"
    ''' <summary>
    ''' Supplies set_run, the run flag every loop checks, and errorsshown, which keeps the
    ''' connection error message to one showing across all four loops.
    ''' </summary>
    Public parent As form_perf_mon

    ''''' procedure for (%) PROCESSOR UTILISATION PERFORMANCE COUNTER
    Public Sub proc_counter_start()
        ' Integer, so the Single from NextValue is rounded on assignment, e.g. 59.6 becomes 60,
        ' which still counts as green.
        Dim calculator As Integer = 0
        Dim targetcolor As System.Drawing.Color
        ' Category, counter and instance are fixed here, but MachineName is set inside the loop.
        Dim cpuCounter As New PerformanceCounter()
        cpuCounter.CategoryName = "Processor"
        cpuCounter.CounterName = "% Processor Time"
        cpuCounter.InstanceName = "_Total"
        proc_util_updateobject.Maximum = 100
        proc_util_updateobject.Minimum = 0
        ''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''THIS IS WHERE THE COUNTING TAKES PLACES###########
        Do While parent.set_run = True
            Try
                ' MachineName is reassigned on every pass, so a change to target between samples
                ' sends the next read to the new machine; "." means this computer.
                If target = "local" Then
                    cpuCounter.MachineName = "."
                Else
                    cpuCounter.MachineName = target.ToString
                End If
                ' A newly created processor time counter returns 0 on its first NextValue, so the
                ' bar starts at zero for one interval.
                calculator = cpuCounter.NextValue
                ' Clamped because assigning a Value above Maximum makes the ProgressBar throw, and
                ' the Catch below would report that as a connection problem.
                If calculator > 100 Then
                    calculator = 100
                End If
                proc_util_updateobject.Value = calculator
                proc_util_updateobject.Update()
                ' Integer bands: 0 to 60 green, 61 to 79 orange, 80 and up red; e.g. 72 gives
                ' orange.
                If calculator <= 60 Then
                    targetcolor = Color.LightGreen
                ElseIf calculator > 60 And calculator < 80 Then
                    targetcolor = Color.Orange
                ElseIf calculator >= 80 Then
                    targetcolor = Color.Red
                End If
                proc_util_updateobject.BackColor = targetcolor
                ' The sleep sits inside the Try, so the pause between samples happens only on a
                ' pass that succeeds.
                Call Thread.Sleep(updatefreq)
            Catch ex As Exception
                ' Only the first failing loop shows the message; clearing set_run also stops the
                ' other three loops at their next check.
                If parent.errorsshown = False Then
                    parent.errorsshown = True
                    parent.set_run = False
                    MessageBox.Show("CONNECTION PROBLEMS ENCOUNTERED: Please ensure that the server name entered is correct and that you are logged in using an account with sufficent rights to the target machine", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Try
        Loop
        ' Runs once the loop ends, leaving the bar empty and white for the next start.
        proc_util_updateobject.Value = 0
        cpuCounter.Close()
        proc_util_updateobject.BackColor = Color.White
    End Sub

    '''''procedure for AVAILABLE RAM (MB) COUNTER
    Public Sub AvRam_counter_start()
        Dim RAMCounter As New PerformanceCounter()
        RAMCounter.CategoryName = "Memory"
        RAMCounter.CounterName = "Available MBytes"
        ' A fixed 0 to 250 MB scale; any machine with more free memory than that shows a full bar.
        ram_avail_updateobject.Maximum = 250
        ram_avail_updateobject.Minimum = 0
        Dim calculator As Integer
        Dim targetcolor As System.Drawing.Color
        ''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''THIS IS WHERE THE COUNTING TAKES PLACES###########
        Do While parent.set_run = True
            Try
                If target = "local" Then
                    RAMCounter.MachineName = "."
                Else
                    RAMCounter.MachineName = target.ToString
                End If
                calculator = RAMCounter.NextValue
                If calculator > 250 Then
                    calculator = 250
                End If
                ram_avail_updateobject.Value = calculator
                ram_avail_updateobject.Update()
                ' The colours are reversed compared with the processor bar, because more free
                ' memory is better: 200 and up green, 100 to 199 orange, below 100 red; e.g. 150
                ' gives orange.
                If calculator >= 200 Then
                    targetcolor = Color.LightGreen
                ElseIf calculator >= 100 And calculator < 200 Then
                    targetcolor = Color.Orange
                ElseIf calculator < 100 Then
                    targetcolor = Color.Red
                End If
                ram_avail_updateobject.BackColor = targetcolor
                Call Thread.Sleep(updatefreq)
            Catch ex As Exception
                If parent.errorsshown = False Then
                    parent.errorsshown = True
                    parent.set_run = False
                    MessageBox.Show("CONNECTION PROBLEMS ENCOUNTERED: Please ensure that the server name entered is correct and that you are logged in using an account with sufficent rights to the target machine", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Try
        Loop
        ram_avail_updateobject.Value = 0
        RAMCounter.Close()
        ram_avail_updateobject.BackColor = Color.White
    End Sub

    '''''procedure for DISK READS COUNTER
    Public Sub DiskRead_counter_start()
        Dim calculator As Integer
        Dim targetcolor As System.Drawing.Color
        Dim DiskReadCounter As New PerformanceCounter()
        DiskReadCounter.CategoryName = "PhysicalDisk"
        DiskReadCounter.CounterName = "Avg. Disk Read Queue Length"
        DiskReadCounter.InstanceName = "_Total"
        ' Queue length shares the fixed 0 to 250 scale, so typical small values fill only a sliver
        ' of the bar, and the colour carries most of the signal.
        disk_read_updateobject.Maximum = 250
        disk_read_updateobject.Minimum = 0
        ''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''THIS IS WHERE THE COUNTING TAKES PLACES###########
        Do While parent.set_run = True
            Try
                If target = "local" Then
                    DiskReadCounter.MachineName = "."
                Else
                    DiskReadCounter.MachineName = target.ToString
                End If
                ' Queue length is fractional, and rounding to Integer decides the band, e.g. 1.4
                ' becomes 1 (green) and 2.6 becomes 3 (orange).
                calculator = DiskReadCounter.NextValue
                If calculator > 250 Then
                    calculator = 250
                End If
                disk_read_updateobject.Value = calculator
                disk_read_updateobject.Update()
                ' 0 to 1 green, 2 to 3 orange, 4 and up red; because the value is already an
                ' Integer, every value falls into one band.
                If calculator <= 1 Then
                    targetcolor = Color.LightGreen
                ElseIf calculator >= 2 And calculator <= 3 Then
                    targetcolor = Color.Orange
                ElseIf calculator >= 4 Then
                    targetcolor = Color.Red
                End If
                Call Thread.Sleep(updatefreq)
                disk_read_updateobject.BackColor = targetcolor
            Catch ex As Exception
                If parent.errorsshown = False Then
                    parent.errorsshown = True
                    parent.set_run = False
                    MessageBox.Show("CONNECTION PROBLEMS ENCOUNTERED: Please ensure that the server name entered is correct and that you are logged in using an account with sufficent rights to the target machine", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Try
        Loop
        disk_read_updateobject.Value = 0
        DiskReadCounter.Close()
        disk_read_updateobject.BackColor = Color.White
    End Sub

    '''''procedure for DISK WRITES COUNTER
    Public Sub DiskWrite_counter_start()
        Dim calculator As Integer
        Dim targetcolor As System.Drawing.Color
        Dim DiskWriteCounter As New PerformanceCounter()
        DiskWriteCounter.CategoryName = "PhysicalDisk"
        DiskWriteCounter.CounterName = "Avg. Disk Write Queue Length"
        DiskWriteCounter.InstanceName = "_Total"
        ' Same 0 to 250 scale and clamp as the read queue bar.
        disk_write_updateobject.Maximum = 250
        disk_write_updateobject.Minimum = 0
        ''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''THIS IS WHERE THE COUNTING TAKES PLACES###########
        Do While parent.set_run = True
            Try
                If target = "local" Then
                    DiskWriteCounter.MachineName = "."
                Else
                    DiskWriteCounter.MachineName = target.ToString
                End If
                calculator = DiskWriteCounter.NextValue
                If calculator > 250 Then
                    calculator = 250
                End If
                disk_write_updateobject.Value = calculator
                disk_write_updateobject.Update()
                ' Same bands as the read queue: up to 1 green, 2 to 3 orange, 4 and up red.
                If calculator <= 1 Then
                    targetcolor = Color.LightGreen
                ElseIf calculator >= 2 And calculator <= 3 Then
                    targetcolor = Color.Orange
                ElseIf calculator >= 4 Then
                    targetcolor = Color.Red
                End If
                Call Thread.Sleep(updatefreq)
                disk_write_updateobject.BackColor = targetcolor
            Catch ex As Exception
                If parent.errorsshown = False Then
                    parent.errorsshown = True
                    parent.set_run = False
                    MessageBox.Show("CONNECTION PROBLEMS ENCOUNTERED: Please ensure that the server name entered is correct and that you are logged in using an account with sufficent rights to the target machine", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Try
        Loop
        ' Runs once set_run is False, after the last sleep, resetting the bar and releasing the
        ' counter.
        disk_write_updateobject.Value = 0
        DiskWriteCounter.Close()
        disk_write_updateobject.BackColor = Color.White
    End Sub

End Class
