Imports System.Diagnostics

Public Class AboutTests

    ''' <summary>
    ''' Returns an about form that is already shown and filled with the given name and mail, the
    ''' entry at index 1 of cbJob and a fixed message. Each test then changes or checks only what it
    ''' needs. The subject asserted in the first test ends in the same 1.
    ''' </summary>
    Private Shared Function Filled(ByVal name As String, ByVal mail As String) As Pingi.about
        Dim f As New Pingi.about
        f.Show()
        f.txtName.Text = name
        f.txtMail.Text = mail
        f.cbJob.SelectedIndex = 1
        f.txtmsg.Text = "I would like to help."
        Return f
    End Function

    <Fact>
    Public Sub SendAndApplyMailsTheApplicationToTheServer()
        Dim printed As New Text.StringBuilder
        ' The stub server's standard output is the only place the sent mail can be read, so it is
        ' collected into printed before the form sends anything.
        Dim server As Process = StartServer(printed)
        Try
            Using f = Filled("Jane Doe", "jane@localhost")
                f.Button1.PerformClick()
                Assert.Equal("Thanks for your interest", f.lblErr.Text)
                Assert.Equal(Drawing.Color.Green, f.lblErr.ForeColor)
                Assert.False(f.Button1.Enabled)
            End Using
            ' Output lines arrive on another thread after the click returns. Waiting up to 10
            ' seconds for the END MESSAGE line keeps the assertions below from reading a partial
            ' mail.
            MainFormTests.Pump(10, Function() printed.ToString().Contains("END MESSAGE"))
            Dim mail As String = printed.ToString()
            Assert.Contains("Subject: Apply as 1", mail)
            Assert.Contains("Name: Jane Doe", mail)
            Assert.Contains("Email: jane@localhost", mail)
            Assert.Contains("I would like to help.", mail)
        Finally
            ' Killing the server in Finally frees port 25 even when an assertion fails, so later
            ' tests can rely on the port's state.
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub SendAndApplyNeedsNameAndEmail()
        Using f = Filled("", "jane@localhost")
            f.Button1.PerformClick()
            Assert.Equal("Please enter Name and Email", f.lblErr.Text)
            Assert.True(f.Button1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SendAndApplyShowsAFailedSendAndStaysEnabled()
        ' The stand-in maps smtp.1und1.com to this machine; with it stopped, nothing listens there.
        StartServer(New Text.StringBuilder).Kill()
        ' Kill returns before the port is released. Waiting up to 5 seconds until a connection to
        ' port 25 is refused ensures the click below takes the failure path.
        MainFormTests.Pump(5, Function() Not Listening())
        Using f = Filled("Jane Doe", "jane@localhost")
            f.Button1.PerformClick()
            ' The exact error text is not fixed here; the test only rules out the texts of the
            ' other two outcomes and checks the failure styling.
            Assert.NotEqual("Errors", f.lblErr.Text)
            Assert.NotEqual("Thanks for your interest", f.lblErr.Text)
            Assert.Equal(Drawing.Color.Crimson, f.lblErr.ForeColor)
            Assert.True(f.lblErr.Visible)
            Assert.True(f.Button1.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' Runs the stub script with sh from a path four folders above the test output directory. Each
    ''' output line is appended under a lock, because OutputDataReceived is raised off the test
    ''' thread. The function then waits up to 10 seconds for port 25 to accept connections. It
    ''' returns the process even if the port never opens, and the caller's assertions then fail.
    ''' </summary>
    Private Shared Function StartServer(ByVal printed As Text.StringBuilder) As Process
        Dim script As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/smtp-server")
        Dim server As New Process With {.StartInfo = New ProcessStartInfo("sh", script) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}}
        AddHandler server.OutputDataReceived, Sub(s, e)
                                                  SyncLock printed
                                                      printed.AppendLine(e.Data)
                                                  End SyncLock
                                              End Sub
        server.Start()
        server.BeginOutputReadLine()
        MainFormTests.Pump(10, Function() Listening())
        Return server
    End Function

    Private Shared Function Listening() As Boolean
        Try
            Using c As New Net.Sockets.TcpClient("127.0.0.1", 25)
                Return True
            End Using
        Catch ex As Net.Sockets.SocketException
            Return False
        End Try
    End Function

End Class
