Imports System.Data.SqlClient
Imports System.Reflection

'What the console tests share: the database (AMDB1 attached by DBinstallTests, see README), the
'forms' members, and a timer that answers every message box and folder dialog, keeping the text.
Public Module UI
    ''' <summary>
    ''' Connection string for the AMDB1 database, shared by Query, Exec and Setting; it signs in
    ''' with a SQL login rather than Windows authentication.
    ''' </summary>
    Public Const Db As String = "Data Source=.\SQLExpress;Initial Catalog=AMDB1;Integrated Security=False;Persist Security Info=True;User ID=prog_archivemanager;Password=YOUR_PASSWORD"
    ''' <summary>
    ''' Texts of the message boxes the timer has answered since the last Watch, in the order they
    ''' were clicked.
    ''' </summary>
    Public Messages As New List(Of String)
    ''' <summary>
    ''' Caption of the button the timer presses on a message box. Watch resets it to "Yes", so a
    ''' test that wants another answer sets it after calling Watch.
    ''' </summary>
    Public Answer As String = "Yes"
    ''' <summary>
    ''' Forms already clicked, so a box that is still visible on the next 50 ms tick is not clicked
    ''' twice; entries are never removed.
    ''' </summary>
    Private answered As New HashSet(Of Form)
    Private WithEvents closer As New Timer With {.Interval = 50}
    Private Const Members As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    ''' <summary>
    ''' Clears the kept texts and the answer before starting the timer, so each test sees only its
    ''' own boxes.
    ''' </summary>
    Public Sub Watch()
        Messages.Clear()
        Answer = "Yes"
        closer.Start()
    End Sub

    Private Sub closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles closer.Tick
        ' OpenForms is turned into a list first, because a click can close a form and change the
        ' collection during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If answered.Contains(f) OrElse Not f.Visible Then Continue For
            Dim text As FieldInfo = f.GetType.GetField("msgbox_text", Members)
            Dim buttons As IEnumerable(Of Button)
            If text IsNot Nothing Then
                Messages.Add(text.GetValue(f))
                buttons = CType(f.GetType.GetField("buttons", Members).GetValue(f), Button()).Where(Function(b) b IsNot Nothing)
                ' Ampersands are dropped before comparing, e.g. Answer "No" with buttons "&Yes"
                ' and "&No" keeps only "&No". With Answer "Cancel" neither matches, so the whole
                ' list stays and First presses its first button.
                buttons = If(buttons.Where(Function(b) b.Text.Replace("&", "") = Answer).Any, buttons.Where(Function(b) b.Text.Replace("&", "") = Answer), buttons)
            ElseIf f.GetType.Namespace = "System.Windows.Forms" Then
                ' Other forms of the Windows Forms library get their OK button pressed, searched
                ' through the whole control tree because it can sit inside panels.
                buttons = Descendants(f).OfType(Of Button).Where(Function(b) b.Text.Replace("&", "") = "OK")
            Else
                Continue For
            End If
            ' Recorded before the click, so the form is skipped on later ticks even if it stays
            ' open.
            answered.Add(f)
            buttons.First.PerformClick()
        Next
    End Sub

    Private Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        ' Yields each control and then its children, depth first.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    'A control or component of a form, by its designer name.
    Public Function Ctl(ByVal owner As Object, ByVal name As String) As Object
        ' Reads a property, not a field, whether it is public or not; an unknown name makes
        ' GetProperty return Nothing and GetValue then fails.
        Return owner.GetType.GetProperty(name, Members).GetValue(owner)
    End Function

    'Raises the Click event of a form's button, menu item or tool strip button, as a click would.
    Public Sub Press(ByVal owner As Object, ByVal name As String)
        Dim c As Object = Ctl(owner, name)
        ' OnClick is protected, so it is found with the non-public flags and its exact EventArgs
        ' signature; DoEvents then lets messages posted by the handler run before the test checks
        ' anything.
        c.GetType.GetMethod("OnClick", Members, Nothing, {GetType(EventArgs)}, Nothing).Invoke(c, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    'Selects the list entry that shows the given text, as a click on it would.
    Public Sub Pick(ByVal list As ListBox, ByVal text As String)
        ' Compares the displayed text from GetItemText, so bound items match too; First throws
        ' when no entry shows the text.
        list.SelectedIndex = Enumerable.Range(0, list.Items.Count).First(Function(i) list.GetItemText(list.Items(i)) = text)
    End Sub

    Public Function Opened(Of T As Form)() As T
        ' Last gives the form of that type that was opened most recently.
        Return Application.OpenForms.OfType(Of T).Last
    End Function

    ''' <summary>
    ''' Polls every 20 ms while pumping messages so the forms keep working, and returns a final
    ''' check, so False means the condition still failed after ms milliseconds (15 s by default).
    ''' </summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal ms As Integer = 15000) As Boolean
        Dim until As Date = Now.AddMilliseconds(ms)
        Do Until condition() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    Public Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Using con As New SqlConnection(Db)
            Dim da As New SqlDataAdapter(sql, con)
            For i As Integer = 0 To values.Length - 1
                da.SelectCommand.Parameters.AddWithValue("@p" & i, values(i))
            Next
            da.Fill(table)
        End Using
        Return table
    End Function

    Public Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Using con As New SqlConnection(Db)
            Dim cmd As New SqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Setting(ByVal name As String) As DataRow
        ' Rows(0) throws when no settings row has that name.
        Return Query("SELECT * FROM settings WHERE _setting = @p0", name).Rows(0)
    End Function
End Module
