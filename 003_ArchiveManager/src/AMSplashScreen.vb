Public NotInheritable Class AMSplashScreen

#Region "Methods"

    Private Sub AMSplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Version.Text is used as a format string, so if it holds "{0}.{1}", version 2.5 displays
        ' as "2.5".
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

        Copyright.Text = My.Application.Info.Copyright

    End Sub

#End Region

End Class
