''' <summary>
''' A Windows Forms tool that resolves a host name to an IP address, pings that address once or on
''' every timer tick, and keeps a list of saved addresses. txtIP is the hub of the form. Get IP
''' fills it from DNS, selecting a list item fills it along with the host name, and both ping paths
''' and the add button read from it. Its TextChanged handler toggles the add and clear buttons and
''' empties the host box whenever txtIP becomes empty. Automatic pinging is driven by chkUpd:
''' checking it starts Timer1 and locks the inputs, and any failed send or reply stops the timer.
''' </summary>
Public Class frmMain

    Private Sub btnIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIP.Click
        Dim myHostEntry As System.Net.IPHostEntry
        Dim myAdress_List() As System.Net.IPAddress
        Dim i As Integer
        Try
            myHostEntry = System.Net.Dns.GetHostEntry(txtHost.Text)
            myAdress_List = myHostEntry.AddressList
            ' Each pass overwrites txtIP, so only the last entry in AddressList remains; with two
            ' addresses, index 1 is the one shown.
            For i = 0 To myAdress_List.GetUpperBound(0)
                txtIP.Text = myAdress_List(i).ToString()
            Next i
        Catch ex As Exception
            lblError.Visible = True
            lblError.Text = "Illegal Hostname"
            ' The old IP no longer belongs to this host. Emptying txtIP also empties the host name
            ' (txtIP_TextChanged), so the name that failed is put back.
            Dim failedHost As String = txtHost.Text
            txtIP.Text = ""
            txtHost.Text = failedHost
            txtHost.Focus()
        End Try
        ' An error left over from an earlier attempt is hidden once txtIP holds an address; after
        ' the catch txtIP is empty, so the error stays.
        If lblError.Visible = True Then
            If txtIP.Text.Length > 0 Then
                lblError.Visible = False
            Else
                lblError.Visible = True
            End If
        End If
    End Sub

    Private Sub btnPing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPing.Click
        ' With chkUpd checked, the button only re-enables Timer1 and sends no immediate ping; the
        ' next reply comes from Timer1_Tick.
        If chkUpd.Checked = True Then
            lblError.Visible = False
            Timer1.Enabled = True
        ElseIf txtIP.Text = "" Then
            lblError.Visible = True
            lblError.Text = "Please first resolve the IP adress via " & Chr(34) & "Get IP" & Chr(34)
        Else
            lblError.Visible = False
            Dim pingHost As System.Net.NetworkInformation.Ping = New System.Net.NetworkInformation.Ping
            Dim pingOptions As System.Net.NetworkInformation.PingOptions = New System.Net.NetworkInformation.PingOptions
            Dim pingBuffer() As Byte
            Dim pingString As String
            Dim pingReply As System.Net.NetworkInformation.PingReply
            pingOptions.DontFragment = True
            ' Thirty-two ASCII characters give a 32-byte payload, which txtByte later shows as
            ' Buffer.Length on success.
            pingString = "aaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaa"
            pingBuffer = System.Text.Encoding.ASCII.GetBytes(pingString)
            ' Any reply slower than the 120 ms timeout comes back as a non-success status.
            Dim pingTimeout As Integer = 120
            Try
                ' Send is synchronous, so the form stops responding for up to the timeout while it
                ' waits.
                pingReply = pingHost.Send(txtIP.Text, pingTimeout, pingBuffer, pingOptions)
            Catch ex As Exception
                lblProg.Visible = False
                lblError.Visible = True
                lblError.Text = ex.Message
                ' Exit Sub inside Try still runs Finally, so the Ping is disposed, and pingReply
                ' is never read after a failed send.
                Exit Sub
            Finally
                pingHost.Dispose()
            End Try
            If pingReply.Status = Net.NetworkInformation.IPStatus.Success Then
                txtIPr.Text = pingReply.Address.ToString()
                ' RoundtripTime and Buffer.Length are numbers; Visual Basic converts them
                ' implicitly to text for these boxes.
                txtTime.Text = pingReply.RoundtripTime
                txtByte.Text = pingReply.Buffer.Length
                ' An IPv6 reply has no Options, so its TTL stays empty.
                txtTTL.Text = If(pingReply.Options Is Nothing, "", pingReply.Options.Ttl.ToString)
                lblProg.Visible = True
                lblProg.Text = "One ping successful sent"
            Else
                txtIPr.Text = ""
                txtTime.Text = ""
                txtByte.Text = ""
                txtTTL.Text = ""
                lblProg.Visible = False
                lblError.Visible = True
                lblError.Text = pingReply.Status.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on each Timer1 tick while automatic pinging is on, with the same 32-byte, 120 ms ping
    ''' as btnPing_Click; on success it leaves lblProg as chkUpd set it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim pingHost As System.Net.NetworkInformation.Ping = New System.Net.NetworkInformation.Ping
        Dim pingOptions As System.Net.NetworkInformation.PingOptions = New System.Net.NetworkInformation.PingOptions
        Dim pingBuffer() As Byte
        Dim pingString As String
        Dim pingReply As System.Net.NetworkInformation.PingReply
        pingOptions.DontFragment = True
        pingString = "aaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaa"
        pingBuffer = System.Text.Encoding.ASCII.GetBytes(pingString)
        Dim pingTimeout As Integer = 120
        Try
            pingReply = pingHost.Send(txtIP.Text, pingTimeout, pingBuffer, pingOptions)
        Catch ex As Exception
            ' A failed send ends automatic pinging, as a failed reply does.
            Timer1.Enabled = False
            lblProg.Visible = False
            lblError.Visible = True
            lblError.Text = ex.Message
            Exit Sub
        Finally
            pingHost.Dispose()
        End Try
        If pingReply.Status = Net.NetworkInformation.IPStatus.Success Then
            txtIPr.Text = pingReply.Address.ToString()
            txtTime.Text = pingReply.RoundtripTime
            txtByte.Text = pingReply.Buffer.Length
            txtTTL.Text = If(pingReply.Options Is Nothing, "", pingReply.Options.Ttl.ToString)
        Else
            ' A non-success status turns the timer off but leaves chkUpd checked and the inputs
            ' disabled until the box is unchecked.
            Timer1.Enabled = False
            txtIPr.Text = ""
            txtTime.Text = ""
            txtByte.Text = ""
            txtTTL.Text = ""
            lblProg.Visible = False
            lblError.Visible = True
            lblError.Text = pingReply.Status.ToString
        End If
    End Sub

    Private Sub chkUpd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUpd.CheckedChanged
        ' Refusing by setting Checked back to False raises CheckedChanged again; that pass lands
        ' here too, finds Checked already False, and ends.
        If txtIP.Text = "" Then
            lblError.Visible = True
            lblError.Text = "Please first resolve the IP adress via " & Chr(34) & "Get IP" & Chr(34)
            chkUpd.Checked = False
        ElseIf chkUpd.Checked = True Then
            Timer1.Enabled = True
            lblError.Visible = False
            txtHost.Enabled = False
            txtIP.Enabled = False
            lblProg.Visible = True
            lblProg.Text = "Ping in progress"
            btnClear.Enabled = False
        Else
            Timer1.Enabled = False
            lblError.Visible = False
            txtHost.Enabled = True
            txtIP.Enabled = True
            lblProg.Visible = False
            btnClear.Enabled = True
        End If
    End Sub

    Private Sub txtIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIP.Click
        ' Unchecking runs chkUpd_CheckedChanged, which stops Timer1 and re-enables the inputs.
        chkUpd.Checked = False
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If txtIP.Text.Length > 0 Then
            ' The IP becomes the item text with image index 0, and the host name is kept in
            ' ToolTipText, which listHost_SelectedIndexChanged reads back as the host.
            listHost.Items.Add(txtIP.Text, 0).ToolTipText = txtHost.Text
        Else
            lblError.Visible = True
            lblError.Text = "Please enter an IP"
        End If
    End Sub

    Private Sub txtIP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIP.TextChanged
        If txtIP.Text.Length > 0 Then
            btnAdd.Enabled = True
            btnClear.Enabled = True
        Else
            btnAdd.Enabled = False
            btnClear.Enabled = False
            ' Because of this, btnIP_Click saves the failed host name before emptying txtIP and
            ' puts it back afterwards.
            txtHost.Text = ""
        End If
    End Sub

    Private Sub listHost_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listHost.SelectedIndexChanged
        If listHost.SelectedItems.Count > 0 Then
            btnRemove.Enabled = True
            ' Walking the selection backwards means index 0 is written last, so its values are the
            ' ones left in the boxes. txtIP is set before txtHost so that any blanking by
            ' txtIP_TextChanged is overwritten.
            For iCounter As Integer = listHost.SelectedItems.Count - 1 To 0 Step -1
                Me.txtIP.Text = listHost.SelectedItems.Item(iCounter).Text
                Me.txtHost.Text = listHost.SelectedItems.Item(iCounter).ToolTipText
            Next iCounter
        Else
            btnRemove.Enabled = False
        End If
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If listHost.SelectedItems.Count > 0 Then
            ' Removing from the highest index down keeps the lower indices of SelectedItems valid
            ' as the selection shrinks.
            For iCounter As Integer = listHost.SelectedItems.Count - 1 To 0 Step -1
                listHost.Items.Remove(Me.listHost.SelectedItems.Item(iCounter))
            Next iCounter
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        lblProg.Text = ""
        txtHost.Text = ""
        ' Emptying txtIP also empties txtHost again and disables the add and clear buttons through
        ' txtIP_TextChanged.
        txtIP.Text = ""
        txtHost.Focus()
    End Sub

    Private Sub txtHost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHost.TextChanged
        If txtHost.Text.Length > 0 Then
            btnClear.Enabled = True
        Else
            btnClear.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Clears only the reply fields; the host, the IP and the saved list are left as they are.
        txtIPr.Text = ""
        txtTime.Text = ""
        txtByte.Text = ""
        txtTTL.Text = ""
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtHost.Focus()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        Dim frmNew As New about
        ' ShowDialog blocks this form until the about window is closed.
        frmNew.ShowDialog()
    End Sub

End Class
