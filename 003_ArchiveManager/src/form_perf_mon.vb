' Starts and stops a monitor for the server named in a text box. The start button calls run_form,
' which acts only when the shared run flag is False. It then sets the flag and launches six
' background threads: four Performance_counter objects, each bound to one progress bar, and two
' wait_perf_mon_remote objects given the start button and the server box. Every worker is handed
' this form as its parent. The stop button clears the flag, or shows a message if it is already
' False.
Imports System.Threading
Public Class form_perf_mon
    ''' <summary>
    ''' Shared running flag: run_form refuses to start while it is True, and the stop button clears
    ''' it.
    ''' </summary>
    Dim run As Boolean = False
    Public errorsshown As Boolean = False

    ''' <summary>
    ''' Declared without a type, so it gets and sets Object; the stop handler's comparison with True
    ''' works because only Boolean values are assigned in this file.
    ''' </summary>
    Public Property set_run()
        Get
            Return run
        End Get
        Set(ByVal value)
            run = value

        End Set
    End Property

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_start.Click
        'start button
        errorsshown = False

        run_form()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_stop.Click
        'stop button
        If set_run = True Then
            set_run = False
        Else
            MessageBox.Show("Monitor is already stopped", "Monitor Already Stopped", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    Public Sub run_form()
        'Start and run the monitor
        Try
            If run = False Then

                ' Turns off this form's cross-thread call check so the worker threads started
                ' below can reach its controls without raising an exception.
                Me.CheckForIllegalCrossThreadCalls = False
                'register our intent to run this form

                set_run = True

                ' Unlike the other three counters, this one is given no updatefreq, so it keeps
                ' the class's own value.
                Dim proc_counter As New Performance_counter
                proc_counter.proc_util_updateobject = bar_cpu_util
                proc_counter.target = txt_box_servername.Text.ToString
                proc_counter.parent = Me

                'run our various counters
                Dim proc_counter_runner As New Thread(AddressOf proc_counter.proc_counter_start)
                proc_counter_runner.Start()

                Dim ram_counter As New Performance_counter
                ram_counter.ram_avail_updateobject = bar_av_ram
                ram_counter.updatefreq = 1000
                ram_counter.target = txt_box_servername.Text.ToString
                ram_counter.parent = Me
                Dim ram_counter_runner As New Thread(AddressOf ram_counter.AvRam_counter_start)
                ram_counter_runner.Start()

                Dim disk_r_counter As New Performance_counter
                disk_r_counter.disk_read_updateobject = bar_disk_read
                disk_r_counter.updatefreq = 750
                disk_r_counter.target = txt_box_servername.Text.ToString
                disk_r_counter.parent = Me
                Dim disk_r_counter_runner As New Thread(AddressOf disk_r_counter.DiskRead_counter_start)
                disk_r_counter_runner.Start()

                Dim disk_w_counter As New Performance_counter
                disk_w_counter.disk_write_updateobject = bar_disk_write
                disk_w_counter.updatefreq = 750
                disk_w_counter.target = txt_box_servername.Text.ToString
                disk_w_counter.parent = Me
                Dim disk_w_counter_runner As New Thread(AddressOf disk_w_counter.DiskWrite_counter_start)
                disk_w_counter_runner.Start()

                ' The last two threads receive the start button and the server box rather than a
                ' progress bar.
                Dim handle_monitor_button As New wait_perf_mon_remote
                handle_monitor_button.set_btn = btn_start
                handle_monitor_button.set_parent = Me
                Dim button_runner As New Thread(AddressOf handle_monitor_button.hold_a_btn)
                button_runner.Start()

                Dim handle_monitor_box As New wait_perf_mon_remote
                handle_monitor_box.set_box = txt_box_servername
                handle_monitor_box.set_parent = Me
                Dim box_runner As New Thread(AddressOf handle_monitor_box.hold_a_box)
                box_runner.Start()

            Else
                MessageBox.Show("This monitor is already running", "Monitor Already Running", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch
            MessageBox.Show("There was a problem attaching to the target server." & System.Environment.NewLine & _
            "Please ensure that you are logged in using an account that has suitable rights to the remote system, " & System.Environment.NewLine & _
            "and that the target system is running Windows 2000 SP4 or later, and that the performance logs and alerts service is running on it.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

End Class
