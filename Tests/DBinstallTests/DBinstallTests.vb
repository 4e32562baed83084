Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms

'Needs the SQL Server stand-in freshly started and a fresh install.sh (see README).
<TestFixture(), Apartment(Threading.ApartmentState.STA)>
Public Class DBinstallTests
    Dim messages As New List(Of String)

    'Runs DBinstall as the program does (Form1's load event runs every step and closes the form),
    'closing each message box and keeping its text.
    Private Sub Install()
        messages.Clear()
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form).ToList
                                        Dim text As FieldInfo = box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                        If text IsNot Nothing Then messages.Add(text.GetValue(box)) : box.Close()
                                    Next
                                End Sub
        closer.Start()
        Application.Run(New DBinstall.Form1)
        closer.Stop()
    End Sub

    Private Function Query(ByVal connection As String, ByVal sql As String) As DataTable
        Dim table As New DataTable
        Using con As New SqlConnection(connection)
            Call New SqlDataAdapter(sql, con).Fill(table)
        End Using
        Return table
    End Function

    <Test()>
    Public Sub InstallAttachesAMDB1AndCreatesItsLoginOnce()
        Install()
        'Only the manual-start message: attach, login, user and role all went through.
        Assert.AreEqual({"Could not start the SQL Express service, please start it manually BEFORE clicking 'Ok'"}, messages)
        'The job service's connection string (JobScheduleEngine.OnStart) reads the settings rows.
        Dim settings As DataTable = Query("Data Source=.\SQLExpress;Initial Catalog=AMDB1;Integrated Security=False;Persist Security Info=True;User ID=prog_archivemanager;Password=YOUR_PASSWORD", "SELECT _setting, _txtvalue FROM dbo.settings")
        Assert.AreEqual("not set", settings.Select("_setting = 'archivelocation'").Single()("_txtvalue"))

        Install()
        Assert.AreEqual(2, messages.Count)
        StringAssert.StartsWith("Errors encountered configuring database and/or security.", messages(1))
    End Sub
End Class
