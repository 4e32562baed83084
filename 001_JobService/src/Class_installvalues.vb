''' <summary>
''' The service account entered in Form_setupservice, which ProjectInstaller gives the service
''' process installer.
''' </summary>
Public Class Class_installvalues
    Public username As String = ""
    Public domain As String = ""
    Public password As String = ""
End Class
