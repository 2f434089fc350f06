''' <summary>
''' Starts the network through Form2, which is reached from Form1's Check and Start, and checks what
''' Form2 shows and what Form1 and netsh show afterwards. StartThroughForm2 answers the modal Form2
''' from its Shown event and keeps what the tests need in two fields.
''' </summary>
Public Class Form2Tests
    Inherits Hotspot

    Private answer As String
    Private mainHidden As Boolean

    ''' <summary>Clicks Check, then Start, and fills Form2 with name and key once it shows.</summary>
    Private Function StartThroughForm2(ByVal name As String, ByVal key As String) As lockhotspot.Form1
        Dim f = ShowMain()
        f.Button3.PerformClick()
        Dim dialog = Global.lockhotspot.My.MyProject.Forms.Form2
        WhenShown(dialog, Sub()
                              mainHidden = Not f.Visible
                              dialog.netname.Text = name
                              dialog.netkey.Text = key
                              dialog.startbtn.PerformClick()
                              answer = dialog.answer.Text
                          End Sub)
        f.start.PerformClick()
        Assert.True(mainHidden)
        ' Form1 is visible again because Form2's FormClosed shows it, whichever way Form2 closed.
        Assert.True(f.Visible)
        Return f
    End Function

    <Fact>
    Public Sub Start_StartsTheNetworkAndForm1ShowsIt()
        Dim f = StartThroughForm2("HomeNet", "12345678")
        Assert.False(LeftOpen)
        Assert.True(WaitFor(Function() f.ssid.Visible))
        Assert.Equal("HomeNet", f.ssid.Text)
        Assert.Equal("0", f.clientss.Text)
        Assert.Contains("Status                 : Started", Netsh("show hostednetwork"))
    End Sub

    <Fact>
    Public Sub Start_WithAShortKeyShowsTheRefusalAndStartsNothing()
        ' A name is set but never started, so a refused key must leave the status at Not started.
        Netsh("set hostednetwork mode=allow ssid=OldNet key=12345678")
        Dim f = StartThroughForm2("HomeNet", "abc")
        ' True, because Form2 stays open on a refusal and WhenShown had to close it.
        Assert.True(LeftOpen)
        Assert.Contains("at least 8 characters", answer)
        Assert.Contains("Not started", Netsh("show hostednetwork"))
        Assert.True(WaitFor(Function() f.Button3.Visible))
        ' Form2 deletes its answer file after each attempt.
        Assert.False(File.Exists("outd.txt"))
    End Sub
End Class
