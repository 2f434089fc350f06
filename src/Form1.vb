''' <summary>
''' Drives the Windows hosted network through netsh, which each handler runs inside a hidden
''' cmd.exe. The command's output is redirected into a text file in the working directory. The
''' handler then reads that file, scans its lines for fixed English phrases and deletes it.
''' Timer1_Tick polls the network state and switches the form between a running view (SSID, client
''' count, close button) and a not-running view (Label5, Button3). Button3 checks driver support and
''' reveals start, which hands over to Form2. The shared fields carry results between these
''' handlers.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' 1 only after Button3_Click found a supported line; 0 before Button3 has run or after an
    ''' unsupported result, and closebtn_Click then closes at once.
    ''' </summary>
    Dim status As Integer
    ''' <summary>
    ''' Reused by every netsh handler; holds the latest command output split into lines.
    ''' </summary>
    Dim parts() As String
    ''' <summary>
    ''' Parsed by Timer1_Tick and copied into the ssid and clientss labels.
    ''' </summary>
    Dim ssidName As String
    Dim clients As String
    ''' <summary>
    ''' Set by each Timer1_Tick: 1 when netsh reports the status as Started, otherwise 0.
    ''' </summary>
    Dim is_wlan_running As Integer
    ''' <summary>
    ''' Hides both views and shows only the loading picture with a busy cursor; the first
    ''' Timer1_Tick decides which view appears and restores the default cursor.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Hide()
        LinkLabel1.Hide()
        start.Hide()
        closebtn.Hide()
        Button3.Hide()
        CheckBox1.Hide()
        Me.Cursor = Cursors.AppStarting
        picload.Show()
        Label6.Hide()
        ssid.Hide()
        clientss.Hide()

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        AboutBox1.ShowDialog()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Dim myprocess As New Process()
            myprocess.StartInfo.FileName = "cmd.exe"
            myprocess.StartInfo.UseShellExecute = False
            myprocess.StartInfo.CreateNoWindow = True
            myprocess.StartInfo.RedirectStandardOutput = True
            myprocess.StartInfo.RedirectStandardInput = True
            myprocess.StartInfo.RedirectStandardError = True
            myprocess.Start()
            Dim myStreamWriter As System.IO.StreamWriter = myprocess.StandardInput
            myStreamWriter.AutoFlush = True
            ' The trailing "Exit" ends cmd so WaitForExit can return; the redirect puts netsh's
            ' text in outa.txt instead of the redirected output stream.
            myStreamWriter.Write("netsh wlan show drivers >  outa.txt" + System.Environment.NewLine)
            myStreamWriter.Write("Exit" + System.Environment.NewLine)
            myprocess.WaitForExit()
            If Not myprocess.HasExited Then
                myprocess.Kill()
            End If
            myStreamWriter.Flush()
            Dim netshOutput As String
            ' If cmd never produced the file, this throws and the catch below shows the message
            ' instead of changing Label5.
            Dim myReader As New System.IO.StreamReader("outa.txt")
            netshOutput = myReader.ReadToEnd()
            ' Reset before scanning so a stale 1 from an earlier click cannot survive an
            ' unsupported result.
            status = 0
            parts = netshOutput.Split(New String() {System.Environment.NewLine}, StringSplitOptions.None)
            Dim line As String
            For Each line In parts
                ' Both substrings must sit on the same line and matching is case-sensitive, so a
                ' line such as "Hosted network supported : Yes" sets status to 1.
                If line.Contains("Hosted network supported") And line.Contains("Yes") Then
                    status = 1

                    start.Show()

                End If
            Next
            If status = 1 Then
                Label5.Text = "Congrats,Your System Support Hotspot Creation"
            Else
                Label5.Text = "Sorry,Your System Does not Support Hotspot Creation"
                LinkLabel1.Show()
                start.Hide()
                closebtn.Show()
            End If
            myReader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Runs after the Try block whether or not it failed, so no stale outa.txt is left for the
        ' next click.
        If My.Computer.FileSystem.FileExists("outa.txt") Then My.Computer.FileSystem.DeleteFile("outa.txt")
    End Sub

    Private Sub closebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closebtn.Click
        ' Me.Close does not leave this method, so the CheckBox1 test below still runs.
        If status = 0 Then
            Me.Close()
        End If
        ' When checked, the form closes without issuing the stop command, leaving the hosted
        ' network as it was.
        If CheckBox1.Checked Then
            Me.Close()
        Else
            Try
                Dim myprocess As New Process()
                myprocess.StartInfo.FileName = "cmd.exe"
                myprocess.StartInfo.UseShellExecute = False
                myprocess.StartInfo.CreateNoWindow = True
                myprocess.StartInfo.RedirectStandardOutput = True
                myprocess.StartInfo.RedirectStandardInput = True
                myprocess.StartInfo.RedirectStandardError = True
                myprocess.Start()
                Dim myStreamWriter As System.IO.StreamWriter = myprocess.StandardInput
                myStreamWriter.AutoFlush = True
                myStreamWriter.Write("netsh wlan stop hostednetwork >  oute.txt" + System.Environment.NewLine)
                myStreamWriter.Write("Exit" + System.Environment.NewLine)
                myprocess.WaitForExit()
                If Not myprocess.HasExited Then
                    myprocess.Kill()
                End If
                myStreamWriter.Flush()
                Dim netshOutput As String
                Dim myReader As New System.IO.StreamReader("oute.txt")
                netshOutput = myReader.ReadToEnd()
                parts = netshOutput.Split(New String() {System.Environment.NewLine}, StringSplitOptions.None)
                Dim line As String
                For Each line In parts
                    ' Case-sensitive test; any line containing both words counts as a successful
                    ' stop.
                    If line.Contains("network") And line.Contains("Stopped") Then
                        Label5.Text = "Virtual hotspot stopped successfully."
                        ' The timer is stopped so no further poll runs netsh while the form is
                        ' closing; Sleep then holds the UI thread for 1000 ms before closing.
                        Timer1.Stop()
                        System.Threading.Thread.Sleep(1000)
                        Me.Close()

                    End If
                Next
                ' Me.Close inside the loop does not break it, so the reader is still closed here.
                myReader.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            If My.Computer.FileSystem.FileExists("oute.txt") Then My.Computer.FileSystem.DeleteFile("oute.txt")
        End If
    End Sub

    Private Sub start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start.Click
        ' No polling happens while Form1 is hidden; ShowDialog blocks this handler until Form2
        ' closes.
        Timer1.Stop()
        Me.Hide()
        Form2.ShowDialog()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Dim myprocess As New Process()
            myprocess.StartInfo.FileName = "cmd.exe"
            myprocess.StartInfo.UseShellExecute = False
            myprocess.StartInfo.CreateNoWindow = True
            myprocess.StartInfo.RedirectStandardOutput = True
            myprocess.StartInfo.RedirectStandardInput = True
            myprocess.StartInfo.RedirectStandardError = True
            myprocess.Start()
            Dim myStreamWriter As System.IO.StreamWriter = myprocess.StandardInput
            myStreamWriter.AutoFlush = True
            myStreamWriter.Write("netsh wlan show hostednetwork >  outc.txt" + System.Environment.NewLine)
            myStreamWriter.Write("Exit" + System.Environment.NewLine)
            myprocess.WaitForExit()
            If Not myprocess.HasExited Then
                myprocess.Kill()
            End If
            myStreamWriter.Flush()
            ' Unlike the other handlers, the process object is released before its output file is
            ' read.
            myprocess.Close()
            Dim netshOutput As String
            Dim myReader As New System.IO.StreamReader("outc.txt")
            netshOutput = myReader.ReadToEnd()
            ' Reset every tick, so the view switches to not-running as soon as a poll lacks a
            ' Started status line.
            is_wlan_running = 0
            parts = netshOutput.Split(New String() {System.Environment.NewLine}, StringSplitOptions.None)
            Dim line As String
            For Each line In parts
                If line.Contains("Status") And line.Contains("Started") Then
                    is_wlan_running = 1
                End If
                ' The leading space is part of the test. Example: '    SSID name : "Net"' trims to
                ' 'SSID name : "Net"', loses "SSID name", the quotes and the colon, and ends as
                ' "Net". Any colon inside the name is removed too. A later matching line
                ' overwrites an earlier one.
                If line.Contains(" SSID") Then
                    line = Trim(line)
                    ssidName = line.Replace("SSID name", "")
                    ssidName = Trim(ssidName)
                    ssidName = ssidName.Replace(ControlChars.Quote, "")
                    ssidName = ssidName.Replace(":", "")
                    ssidName = Trim(ssidName)
                End If
                If line.Contains("clients") Then
                    line = Trim(line)
                    ' Example: "    Number of clients : 2" trims and loses the label and colon,
                    ' leaving "2".
                    clients = line.Replace("Number of clients", "")
                    clients = Trim(clients)
                    clients = clients.Replace(":", "")
                    clients = Trim(clients)
                End If
            Next
            myReader.Close()
        Catch ex As Exception
            ' Stopped while the box is open, so its message loop starts no further tick.
            Timer1.Stop()
            MessageBox.Show(ex.Message)
            ' The timer is restarted after the box closes, so one failed poll does not end
            ' polling.
            Timer1.Start()
        End Try
        ' Deleted on every tick, so the next poll reads only its own fresh output.
        If My.Computer.FileSystem.FileExists("outc.txt") Then My.Computer.FileSystem.DeleteFile("outc.txt")
        ' ssidName and clients keep their values from earlier ticks if no matching line was found on
        ' this tick.
        If is_wlan_running = 1 Then
            ' Running view: shows the SSID, the client count, the keep-running checkbox and
            ' closebtn, and hides start and the support check.
            Label6.Show()
            ssid.Show()
            clientss.Show()
            CheckBox1.Show()
            Label5.Hide()
            Button3.Hide()
            PictureBox1.Show()
            ssid.Text = ssidName
            clientss.Text = clients
            start.Hide()
            closebtn.Show()
            picload.Hide()
            loading.Hide()


            Me.Cursor = Cursors.Default
        Else
            ' Not-running view: shows Label5 and Button3 so support can be checked; start stays as
            ' Button3_Click last left it.
            Label6.Hide()
            ssid.Hide()
            clientss.Hide()
            CheckBox1.Hide()
            PictureBox1.Hide()
            Label5.Show()
            Button3.Show()
            loading.Hide()
            picload.Hide()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub ssid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ssid.Click

    End Sub

    Private Sub clientss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clientss.Click

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    Private Sub PictureBox1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub ABOUTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub ExitWithoutAnyConditionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitWithoutAnyConditionToolStripMenuItem.Click

        ' Closes without running netsh, so the hosted network state is left untouched.
        Me.Close()
    End Sub

    Private Sub VersionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionToolStripMenuItem1.Click
        ' Shown modally; the timer keeps ticking while ver is open.
        ver.ShowDialog()
    End Sub

    Private Sub picload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picload.Click

    End Sub
End Class
