' One class, so that its tests run one at a time: the program is a single instance.
Public Class JobTests

    ''' <summary>
    ''' Starts the program under mono, waits up to 30 seconds for a visible window titled exactly
    ''' One Ping Only, then expects a second start to exit within 20 seconds while the first keeps
    ''' running.
    ''' </summary>
    <Fact>
    Public Sub TheProgramStartsAndASecondStartEndsAtOnce()
        ' CodeBase is a URI, so LocalPath gives a file path; the quotes keep a path with spaces as
        ' one argument.
        Dim exe = """" & New Uri(GetType(Form1).Assembly.CodeBase).LocalPath & """"
        Using first = Start("mono", exe)
            Try
                Using search = Start("xdotool", "search --sync --onlyvisible --name ""^One Ping Only$""")
                    Dim shown = search.WaitForExit(30000)
                    ' A search still waiting after the timeout is killed so that it does not keep
                    ' running.
                    If Not shown Then search.Kill()
                    Assert.True(shown, "the main window did not come up")
                End Using
                Using second = Start("mono", exe)
                    Assert.True(second.WaitForExit(20000), "a second start kept running")
                End Using
                Assert.False(first.HasExited)
            Finally
                ' Killing the first instance here keeps later tests from meeting a running single
                ' instance.
                If Not first.HasExited Then first.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub PingShowsSuccessInGreenOnlyForAHostThatAnswers()
        Using form As New Form1
            form.Show()
            form.HostBox.Text = "127.0.0.1"
            form.AcceptButton.PerformClick()
            Assert.Equal(("Success!", Color.Green), (form.ResultTxt.Text, form.ResultTxt.ForeColor))
            ' An unresolvable host and an empty host must both show red Fail!; the empty case
            ' depends on Ping throwing for an empty host.
            For Each host In {"no-such-host.invalid", ""}
                form.HostBox.Text = host
                form.PingBTN.PerformClick()
                Assert.Equal(("Fail!", Color.Red), (form.ResultTxt.Text, form.ResultTxt.ForeColor))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AboutAndHelpEachShowTheirOwnMessage()
        Using form As New Form1
            form.Show()
            ' Assert.Single fails if the item opens no message box or more than one.
            Assert.StartsWith("One Ping Only v1.0", Assert.Single(MessagesShownBy(form.AboutToolStripMenuItem)))
            Assert.StartsWith("Step 1: Put an IP address", Assert.Single(MessagesShownBy(form.HelpToolStripMenuItem)))
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindowAndEndsTheProgram()
        Dim app = One_Ping_Only.My.MyProject.Application
        Dim closedByExit As Boolean? = Nothing
        Dim clickExit As EventHandler =
            Sub()
                Dim main = app.OpenForms.OfType(Of Form1).FirstOrDefault()
                ' Idle fires repeatedly, so the handler acts once, and only after the main form is
                ' visible.
                If closedByExit.HasValue OrElse main Is Nothing OrElse Not main.Visible Then Return
                main.ExitToolStripMenuItem.PerformClick()
                closedByExit = main.IsDisposed
                ' If Exit left the form undisposed, the message loop is ended here so that Run
                ' returns and the assert fails.
                If Not closedByExit Then Application.ExitThread()
            End Sub
        AddHandler Application.Idle, clickExit
        Try
            app.Run(New String() {})
        Finally
            ' Idle is a shared event, so the handler is removed to keep it from firing in later
            ' tests.
            RemoveHandler Application.Idle, clickExit
        End Try
        Assert.True(closedByExit)
    End Sub

    Private Shared Function Start(fileName As String, arguments As String) As Process
        Return Process.Start(New ProcessStartInfo(fileName, arguments) With {.UseShellExecute = False})
    End Function

    ' Clicks the menu item, then reads and closes each message box that it opens.
    Private Shared Function MessagesShownBy(item As ToolStripMenuItem) As List(Of String)
        Dim messages As New List(Of String)
        ' This timer ticks on the UI thread, which a modal box keeps pumping, so a tick can read
        ' and close the box.
        Using poll As New Timer With {.Interval = 100}
            AddHandler poll.Tick,
                Sub()
                    ' ToList copies first, since closing a box changes OpenForms during the loop.
                    For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                        ' Mono's message box draws its text itself and keeps it in this field.
                        messages.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                        box.Close()
                    Next
                End Sub
            poll.Start()
            item.PerformClick()
        End Using
        Return messages
    End Function
End Class
