''' <summary>
''' Disables a button or text box until the parent form's set_run flag becomes False, then enables
''' it again. set_btn or set_box must be assigned first, along with set_parent. hold_a_btn and
''' hold_a_box block their caller and check the flag every 1.5 seconds, so the control can stay
''' disabled for up to that long after the run stops.
''' </summary>
Public Class wait_perf_mon_remote
    Dim btn As Button
    Dim parent As form_perf_mon
    Dim box As TextBox
    Public Property set_btn()
        Get
            Return btn
        End Get
        Set(ByVal value)
            btn = value
        End Set
    End Property
    Public Property set_parent()
        Get
            Return parent
        End Get
        Set(ByVal value)
            parent = value
        End Set
    End Property
    Public Property set_box()
        Get
            Return box
        End Get
        Set(ByVal value)
            box = value
        End Set
    End Property

    Public Sub hold_a_btn()
        btn.Enabled = False
        btn.Update()
        Do While parent.set_run = True
            Call Threading.Thread.Sleep(1500)
        Loop
        btn.Enabled = True
        btn.Update()
    End Sub
    Public Sub hold_a_box()
        box.Enabled = False
        box.Update()
        Do While parent.set_run = True
            Call Threading.Thread.Sleep(1500)
        Loop
        box.Enabled = True
        box.Update()
    End Sub
End Class
