''' <summary>
''' Pings the host name or IP address typed into HostBox when the button is clicked and shows the
''' outcome in ResultTxt as green "Success!" or red "Fail!", while menu items show about and help
''' messages or close the form.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Holds the text last sent to the ping; each click overwrites it, and no other code shown here
    ''' reads it.
    ''' </summary>
    Dim Host As String = Nothing

    Public Sub HostBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HostBox.TextChanged
    End Sub


    Public Sub PingBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PingBTN.Click
        ' An exception from Ping, such as one for an empty or unresolvable host, is caught and
        ' reported the same way as an unanswered ping.
        Try
            Host = HostBox.Text
            ' Ping returns True only when an echo reply arrives within its default timeout, and
            ' the call blocks the UI thread until then.
            Dim ServerReply = My.Computer.Network.Ping(Host)

            If ServerReply = True Then
                ResultTxt.Text = "Success!"
                ResultTxt.ForeColor = Color.Green
            Else
                ResultTxt.Text = "Fail!"
                ResultTxt.ForeColor = Color.Red
            End If
        Catch ex As Exception
            ResultTxt.Text = "Fail!"
            ResultTxt.ForeColor = Color.Red
        End Try
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MessageBox.Show("One Ping Only v1.0" & Environment.NewLine & Environment.NewLine & "(C) 2013 JANE EXAMPLE" & Environment.NewLine & "Please don't steal my code, I worked hard on this.")
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        MessageBox.Show("Step 1: Put an IP address or host name in the box." & Environment.NewLine & "Step 2: Press ENTER or press the only button in the window." & Environment.NewLine & "Step 3: ???" & Environment.NewLine & "Step 4: Profit." & Environment.NewLine & Environment.NewLine & "Yes, its a Hunt For Red October reference.")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub
End Class
