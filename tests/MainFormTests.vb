<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The assembly attribute above runs these tests one at a time. They share Application.OpenForms,
''' the UI message loop and port 25, which AboutTests uses.
''' </summary>
Public Class MainFormTests

    ''' <summary>
    ''' Processes window messages in 20 ms steps until the time runs out or done returns True. done
    ''' is checked before every step, so a condition that is already true returns at once. Without
    ''' done, the method always waits the full time: Pump(0.2) takes about ten steps. It never fails
    ''' on timeout; the assertions that follow detect it.
    ''' </summary>
    Friend Shared Sub Pump(ByVal seconds As Double, Optional ByVal done As Func(Of Boolean) = Nothing)
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do While Date.Now < until AndAlso (done Is Nothing OrElse Not done())
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Pumping briefly after Show lets the form's startup events and first paint run before a test
    ''' touches its controls.
    ''' </summary>
    Private Shared Function Shown() As Pingi.frmMain
        Dim f As New Pingi.frmMain
        f.Show()
        Pump(0.2)
        Return f
    End Function

    <Fact>
    Public Sub StartLoadsIconAndHostImage()
        Using f = Shown()
            ' Checks that the assembly's entry point is declared in frmMain, so this form is the
            ' one the program starts with.
            Assert.Equal(GetType(Pingi.frmMain), GetType(Pingi.frmMain).Assembly.EntryPoint.DeclaringType)
            Assert.Equal("iCe.NET Pingi", f.Text)
            Assert.NotNull(f.Icon)
            Assert.Equal(1, f.ImageList1.Images.Count)
            Assert.Equal("NETHOOD.BMP", f.ImageList1.Images.Keys(0))
        End Using
    End Sub

    <Fact>
    Public Sub GetIpResolvesLocalhostAndRejectsIllegalName()
        Using f = Shown()
            f.txtHost.Text = "no such host"
            f.btnIP.PerformClick()
            Assert.True(f.lblError.Visible)
            Assert.Equal("Illegal Hostname", f.lblError.Text)
            f.txtHost.Text = "localhost"
            f.btnIP.PerformClick()
            Assert.Equal("127.0.0.1", f.txtIP.Text)
            Assert.False(f.lblError.Visible)
            ' A failed resolve after a successful one must empty txtIP and leave the typed host
            ' untouched.
            f.txtHost.Text = "no such host"
            f.btnIP.PerformClick()
            Assert.True(f.lblError.Visible)
            Assert.Equal("", f.txtIP.Text)
            Assert.Equal("no such host", f.txtHost.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PingNeedsAnIpThenPingsLoopbackOnce()
        Using f = Shown()
            f.btnPing.PerformClick()
            Assert.StartsWith("Please first resolve the IP adress via", f.lblError.Text)
            f.txtIP.Text = "127.0.0.1"
            f.btnPing.PerformClick()
            Assert.Equal("127.0.0.1", f.txtIPr.Text)
            Assert.Equal("32", f.txtByte.Text)
            ' The reply's TTL depends on the local system, so only a positive value is required.
            Assert.True(CInt(f.txtTTL.Text) > 0)
            Assert.Equal("One ping successful sent", f.lblProg.Text)
            Assert.False(f.lblError.Visible)
            f.txtIP.Text = "no such host"
            f.btnPing.PerformClick()
            Assert.True(f.lblError.Visible)
            Assert.False(f.lblProg.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub PingAutomaticNeedsAnIpThenPingsEverySecondUntilUnchecked()
        Using f = Shown()
            f.chkUpd.Checked = True
            ' Checking the box without an IP is undone by the form itself, so Checked reads False
            ' right away.
            Assert.False(f.chkUpd.Checked)
            Assert.StartsWith("Please first resolve the IP adress via", f.lblError.Text)
            f.txtIP.Text = "127.0.0.1"
            f.chkUpd.Checked = True
            Assert.True(f.Timer1.Enabled)
            Assert.False(f.txtHost.Enabled)
            Assert.False(f.txtIP.Enabled)
            Assert.Equal("Ping in progress", f.lblProg.Text)
            ' Returns as soon as the first reply fills txtIPr and fails below if none arrives
            ' within 2.5 seconds.
            Pump(2.5, Function() f.txtIPr.Text <> "")
            Assert.Equal("127.0.0.1", f.txtIPr.Text)
            Assert.Equal("32", f.txtByte.Text)
            f.chkUpd.Checked = False
            Assert.False(f.Timer1.Enabled)
            Assert.True(f.txtIP.Enabled)
            f.txtIP.Text = "no such host"
            f.chkUpd.Checked = True
            ' With an unusable address, the form itself must show the error and stop the timer,
            ' without the box being unchecked.
            Pump(2.5, Function() f.lblError.Visible)
            Assert.False(f.Timer1.Enabled)
            Assert.False(f.lblProg.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub HostsListAddsSelectsAndRemoves()
        Using f = Shown()
            f.txtIP.Text = "127.0.0.1"
            f.txtHost.Text = "localhost"
            f.btnAdd.PerformClick()
            Assert.Equal(1, f.listHost.Items.Count)
            Assert.Equal("localhost", f.listHost.Items(0).ToolTipText)
            ' Clearing first proves that selecting the item, not leftover text, restores the IP
            ' and host.
            f.btnClear.PerformClick()
            Assert.Equal("", f.txtIP.Text)
            f.listHost.Items(0).Selected = True
            Assert.Equal("127.0.0.1", f.txtIP.Text)
            Assert.Equal("localhost", f.txtHost.Text)
            f.btnRemove.PerformClick()
            Assert.Equal(0, f.listHost.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesHostAndIpAndClearAllTheResults()
        Using f = Shown()
            f.txtIP.Text = "127.0.0.1"
            f.txtHost.Text = "localhost"
            f.btnPing.PerformClick()
            ' Button1 clears only the four result boxes. Concatenating them lets one assertion
            ' prove that all four are empty while the IP is kept.
            f.Button1.PerformClick()
            Assert.Equal("", f.txtIPr.Text & f.txtTime.Text & f.txtByte.Text & f.txtTTL.Text)
            Assert.Equal("127.0.0.1", f.txtIP.Text)
            f.btnClear.PerformClick()
            Assert.Equal("", f.txtHost.Text & f.txtIP.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AboutOpensAndClosesWithItsDialogResult()
        Using f = Shown()
            ' btnAbout shows the dialog modally and blocks until it closes. The form-based Timer
            ' started before the click therefore ticks inside the dialog's message loop after
            ' about 300 ms. It finds the single open about form, and Controls.Find searches nested
            ' containers to locate the named button.
            For Each button In {"OK_Button", "Cancel_Button"}
                Dim seen As Pingi.about = Nothing
                Dim closer As New Timer With {.Interval = 300}
                AddHandler closer.Tick, Sub()
                                            ' Stopping the timer first makes it fire only once,
                                            ' even though the click it performs takes time.
                                            closer.Stop()
                                            seen = Application.OpenForms.OfType(Of Pingi.about)().Single()
                                            CType(seen.Controls.Find(button, True)(0), Button).PerformClick()
                                        End Sub
                closer.Start()
                f.btnAbout.PerformClick()
                Assert.Equal(If(button = "OK_Button", DialogResult.OK, DialogResult.Cancel), seen.DialogResult)
                ' The closed dialog is only hidden here, so its DialogResult can still be read.
                Assert.False(seen.Visible)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        ' No Using block, because the Exit button itself must dispose the form; IsDisposed
        ' confirms that it did.
        Dim f = Shown()
        f.btnClose.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

End Class
