''' <summary>
''' Lets the user choose between two job kinds with a pair of radio buttons, then opens the matching
''' wizard and closes itself; only the archive wizard receives this form's version value.
''' </summary>
Public Class newjob_start
    Public passedjob As job_new_archive
    Public passedgraveyardjob As job_new_graveyard
    ''' <summary>
    ''' Stays 0 unless set before the button is clicked, and is copied into the archive wizard.
    ''' </summary>
    Public version As Integer = 0

    ''' <summary>
    ''' Both handlers run the same checks, so whichever button is checked clears the other; archive
    ''' is tested first.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_archive.CheckedChanged
        If rbtn_archive.Checked Then
            rbtn_graveyard.Checked = False
        End If
        If rbtn_graveyard.Checked Then
            rbtn_archive.Checked = False
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_graveyard.CheckedChanged
        If rbtn_archive.Checked Then
            rbtn_graveyard.Checked = False
        End If
        If rbtn_graveyard.Checked Then
            rbtn_archive.Checked = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If rbtn_archive.Checked Then
            Dim x As New wizard_new_archive_job
            x.version = version
            x.Show()
        ElseIf rbtn_graveyard.Checked Then
            Dim x As New wizard_new_graveyard_job
            x.Show()
        End If
        ' Closes even when neither option is checked, in which case no wizard opens.
        Me.Close()
    End Sub
End Class
