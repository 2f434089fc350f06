''' <summary>
''' Drives Form1's default instance by showing it, clicking its buttons and menu items, and letting
''' its Timer1 poll run through WaitFor while the netsh state is set or read with Netsh and
''' AddClients. Each test gets fresh forms, folder and netsh state, so a network one test starts or
''' stops never reaches the next. Modal dialogs are answered from their Shown event by WhenShown,
''' and LeftOpen then tells whether they closed themselves.
''' </summary>
Public Class Form1Tests
    Inherits Hotspot

    <Fact>
    Public Sub Start_ShowsOnlyTheLoadingPictureUntilThePollAnswers()
        Dim f = Main
        f.Show()
        ' No WaitFor follows Show, so this runs before any poll has answered, while only the
        ' loading picture and label are up.
        Assert.True(f.picload.Visible AndAlso f.loading.Visible)
        Assert.NotNull(f.picload.Image)
        Assert.False(f.Button3.Visible OrElse f.start.Visible OrElse f.closebtn.Visible OrElse f.ssid.Visible)
    End Sub

    <Fact>
    Public Sub Poll_ShowsCheckThenTheStartedNetworksNameAndClients()
        Dim f = ShowMain()
        Assert.True(f.Button3.Visible)
        Assert.False(f.ssid.Visible)

        ' The network is started behind Form1's back, and a later poll must switch the form from
        ' Check to the running view.
        Netsh("set hostednetwork mode=allow ssid=HomeNet key=12345678")
        Netsh("start hostednetwork")
        ' Two lines in the clients file, so the client count expected is 2.
        AddClients(2)
        Assert.True(WaitFor(Function() f.ssid.Visible))
        Assert.Equal("HomeNet", f.ssid.Text)
        Assert.Equal("2", f.clientss.Text)
        Assert.True(f.closebtn.Visible AndAlso f.CheckBox1.Visible)
        Assert.False(f.Button3.Visible)

        ' Stopping it outside the form must bring Check back and hide the name, client count and
        ' keep-running box.
        Netsh("stop hostednetwork")
        Assert.True(WaitFor(Function() f.Button3.Visible))
        Assert.False(f.ssid.Visible OrElse f.clientss.Visible OrElse f.CheckBox1.Visible)
    End Sub

    <Fact>
    Public Sub Poll_GoesOnAfterItsErrorBoxWhenNoAnswerWasWritten()
        Dim found = Environment.GetEnvironmentVariable("PATH")
        ' With PATH empty, the first poll shows an error box. The dismiss timer counts that box,
        ' puts PATH back and closes it, so later polls succeed and Check appears.
        Environment.SetEnvironmentVariable("PATH", "")
        Dim boxes = 0
        Dim dismiss As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler dismiss.Tick, Sub()
                                     For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot Main).ToList()
                                         boxes += 1
                                         Environment.SetEnvironmentVariable("PATH", found)
                                         box.Close()
                                     Next
                                 End Sub
        Try
            Dim f = ShowMain()
            Assert.Equal(1, boxes)
            Assert.True(f.Button3.Visible)
        Finally
            dismiss.Dispose()
            ' PATH is put back here too, in case no box ever came up.
            Environment.SetEnvironmentVariable("PATH", found)
        End Try
    End Sub

    <Fact>
    Public Sub Check_ShowsStartWhenSupported_AndSorryLinkAndCloseWhenNot()
        Dim f = ShowMain()
        f.Button3.PerformClick()
        Assert.Equal("Congrats,Your System Support Hotspot Creation", f.Label5.Text)
        Assert.True(f.start.Visible)
        Assert.False(f.LinkLabel1.Visible)

        ' With the stub told No, Start must give way to the link and Close, and the answer file
        ' must be gone.
        Environment.SetEnvironmentVariable("NETSH_HOSTED_SUPPORTED", "No")
        f.Button3.PerformClick()
        Assert.Equal("Sorry,Your System Does not Support Hotspot Creation", f.Label5.Text)
        Assert.False(f.start.Visible)
        Assert.True(f.LinkLabel1.Visible AndAlso f.closebtn.Visible)
        Assert.False(File.Exists("outa.txt"))
    End Sub

    <Fact>
    Public Sub Close_StopsTheNetwork_UnlessTheBoxIsTicked()
        Netsh("set hostednetwork mode=allow ssid=HomeNet key=12345678")
        Netsh("start hostednetwork")
        Dim f = ShowMain()
        ' Ticked, Close leaves the network running. Unticked, it stops the network and reports
        ' this in Label5 before the form goes.
        f.CheckBox1.Checked = True
        f.closebtn.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Contains("Status                 : Started", Netsh("show hostednetwork"))

        f = ShowMain()
        f.closebtn.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Equal("Virtual hotspot stopped successfully.", f.Label5.Text)
        Assert.Contains("Not started", Netsh("show hostednetwork"))
    End Sub

    <Fact>
    Public Sub Link_OpensAboutBoxWithProductAndDescription()
        Environment.SetEnvironmentVariable("NETSH_HOSTED_SUPPORTED", "No")
        Dim f = ShowMain()
        f.Button3.PerformClick()
        Dim about = Global.lockhotspot.My.MyProject.Forms.AboutBox1
        Dim product As String = Nothing, description As String = Nothing
        WhenShown(about, Sub()
                             product = about.LabelProductName.Text
                             description = about.TextBoxDescription.Text
                             about.OKButton.PerformClick()
                         End Sub)
        ' LinkLabel has no PerformClick, so its protected OnLinkClicked is called by reflection
        ' with the first link, as a click would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.LinkLabel1, {New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0))})
        ' False means the box closed through its own OK button.
        Assert.False(LeftOpen)
        Assert.Equal("lockhotspot", product)
        Assert.Contains("hosted network", description)
    End Sub

    <Fact>
    Public Sub Version_ShowsTheAssemblysVersion()
        Dim f = ShowMain()
        Dim dialog = Global.lockhotspot.My.MyProject.Forms.ver
        Dim shown As String = Nothing
        WhenShown(dialog, Sub()
                              shown = dialog.version.Text
                              dialog.okbtn.PerformClick()
                          End Sub)
        f.VersionToolStripMenuItem1.PerformClick()
        Assert.False(LeftOpen)
        Assert.Equal("Version " & GetType(lockhotspot.Form1).Assembly.GetName().Version.ToString(), shown)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheFormAndLeavesTheNetworkRunning()
        Netsh("set hostednetwork mode=allow ssid=HomeNet key=12345678")
        Netsh("start hostednetwork")
        Dim f = ShowMain()
        f.ExitWithoutAnyConditionToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Contains("Status                 : Started", Netsh("show hostednetwork"))
    End Sub
End Class
