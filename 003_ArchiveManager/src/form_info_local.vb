''' <summary>
''' The performance monitor of form_perf_mon, run on this computer (target "local").
''' </summary>
Public Class form_info_local
    Inherits form_perf_mon

    Private Sub form_info_local_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Local System Info"
        txt_box_servername.Text = "local"
        run_form()
    End Sub

    Private Sub form_info_local_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        set_run = False
    End Sub
End Class
