<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs the forms with stubs/ first on PATH, in a folder of its own (the forms write
''' out*.txt into the current folder) and with a netsh state of its own. The forms are the program's
''' own default instances, as Form1 and Form2 reach each other.
''' </summary>
Public MustInherit Class Hotspot
    Implements IDisposable

    Private Shared ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "lockhotspot-" + Guid.NewGuid().ToString("N"))
    Private ReadOnly before As String = Environment.CurrentDirectory

    Protected Sub New()
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        Environment.SetEnvironmentVariable("NETSH_STATE", Path.Combine(folder, "netsh"))
        Environment.SetEnvironmentVariable("NETSH_HOSTED_SUPPORTED", Nothing)
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(Stubs) Then
            Environment.SetEnvironmentVariable("PATH", Stubs + Path.PathSeparator + Environment.GetEnvironmentVariable("PATH"))
        End If
    End Sub

    Protected ReadOnly Property Main As lockhotspot.Form1
        Get
            Return Global.lockhotspot.My.MyProject.Forms.Form1
        End Get
    End Property

    ''' <summary>Runs stubs/netsh wlan ARGS and returns what it printed.</summary>
    Protected Function Netsh(ByVal args As String) As String
        Dim p = Process.Start(New ProcessStartInfo(Path.Combine(Stubs, "netsh"), "wlan " + args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output
    End Function

    Protected Sub AddClients(ByVal count As Integer)
        File.WriteAllLines(Path.Combine(folder, "netsh", "clients"), Enumerable.Range(1, count).Select(Function(i) "client" & i))
    End Sub

    ''' <summary>Lets the forms run (Timer1 polls every 2 s) until done says so, for 10 s at most.</summary>
    Protected Function WaitFor(ByVal done As Func(Of Boolean)) As Boolean
        Dim clock = Stopwatch.StartNew()
        While Not done() AndAlso clock.Elapsed.TotalSeconds < 10
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return done()
    End Function

    ''' <summary>Shows Form1 and waits for its first poll to replace the loading picture.</summary>
    Protected Function ShowMain() As lockhotspot.Form1
        Dim f = Main
        f.Show()
        Assert.True(WaitFor(Function() Not f.picload.Visible))
        Return f
    End Function

    ''' <summary>Set when the dialog was still open after WhenShown's act, which then closed it.</summary>
    Protected LeftOpen As Boolean

    ''' <summary>
    ''' Does act once the modal form dialog is shown, since ShowDialog returns only when it closes;
    ''' act only takes what it needs, the asserts come after ShowDialog.
    ''' </summary>
    Protected Sub WhenShown(ByVal dialog As Form, ByVal act As Action)
        Dim handler As EventHandler = Nothing
        handler = Sub(sender, e)
                      RemoveHandler dialog.Shown, handler
                      act()
                      LeftOpen = dialog.Visible
                      If LeftOpen Then dialog.Close()
                  End Sub
        AddHandler dialog.Shown, handler
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        With Global.lockhotspot.My.MyProject.Forms
            .Form1 = Nothing
            .Form2 = Nothing
            .ver = Nothing
            .AboutBox1 = Nothing
        End With
        Environment.CurrentDirectory = before
        Directory.Delete(folder, True)
    End Sub
End Class
