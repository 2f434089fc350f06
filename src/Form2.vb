Public Class Form2
    ''' <summary>
    ''' Sets the hosted network's name and key with netsh, then starts it, through cmd.exe as Form1
    ''' runs netsh. The start line runs only if netsh accepted the name and key. Form2 closes once
    ''' netsh says the network started; otherwise the label shows what netsh said.
    ''' </summary>
    Private Sub startbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startbtn.Click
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
            myStreamWriter.Write("netsh wlan set hostednetwork mode=allow ssid=" + ControlChars.Quote + netname.Text + ControlChars.Quote + " key=" + ControlChars.Quote + netkey.Text + ControlChars.Quote + " >  outd.txt && netsh wlan start hostednetwork >>  outd.txt" + System.Environment.NewLine)
            myStreamWriter.Write("Exit" + System.Environment.NewLine)
            myprocess.WaitForExit()
            Dim myReader As New System.IO.StreamReader("outd.txt")
            Dim netshOutput As String = myReader.ReadToEnd()
            myReader.Close()
            answer.Text = Trim(netshOutput)
            Dim line As String
            For Each line In netshOutput.Split(New String() {System.Environment.NewLine}, StringSplitOptions.None)
                If line.Contains("network") And line.Contains("Started") Then
                    Me.Close()
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If My.Computer.FileSystem.FileExists("outd.txt") Then My.Computer.FileSystem.DeleteFile("outd.txt")
    End Sub

    ''' <summary>
    ''' Form1 hid itself and stopped polling before opening this form; closed by Start or by its close
    ''' box, Form2 brings it back and its poll shows the running hotspot.
    ''' </summary>
    Private Sub Form2_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Form1.Show()
        Form1.Timer1.Start()
    End Sub
End Class
