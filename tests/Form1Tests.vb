' Drives Form1 as the program shows it, with stubs/ first on PATH so that the OK button starts the
' stand-ins, which record their calls in a fresh STUBS_LOG file for each test.
Public Class Form1Tests

    Private ReadOnly Log As String = Path.GetTempFileName()

    Shared Sub New()
        Dim Stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
        Environment.SetEnvironmentVariable("PATH", Stubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    Public Sub New()
        Environment.SetEnvironmentVariable("STUBS_LOG", Log)
    End Sub

    <Fact>
    Public Sub LoadShowsSystemAndBitness()
        Using F As New Form1
            F.Show()
            Assert.Equal(New Microsoft.VisualBasic.Devices.ComputerInfo().OSFullName, F.Controls("Label2").Text)
            Assert.Equal(If(IntPtr.Size = 8, "64 bit", "32 bit"), F.Controls("Label3").Text)
            For Each Name As String In {"Label4", "Label5", "Label6"}
                Assert.Equal("", F.Controls(Name).Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub OKCleansReinstallsThenRestartsAfterConfirmation()
        Dim F As New Form1
        F.Show()
        Dim Cleaner As String = If(F.Controls("Label3").Text = "64 bit", "ssdcleanupx64.exe", "ssdcleanup.exe")
        Dim Done As String = Nothing
        Dim LogWhileAsked As String() = ClickOKAndConfirm(F, Sub() Done = F.Controls("Label6").Text)

        Assert.Equal({Cleaner & " -q", "SentinelProtectionInstaller7.5.0.exe /S /v/qn"}, LogWhileAsked)
        Assert.Equal("Gereed..", Done)
        Assert.True(F.IsDisposed)
        Assert.Equal({Cleaner & " -q", "SentinelProtectionInstaller7.5.0.exe /S /v/qn", "shutdown -r -t 00"}, LogOnceRestarted())
    End Sub

    <Fact>
    Public Sub OKRunsThe32BitCleanerUnlessLabel3Says64Bit()
        Dim F As New Form1
        F.Show()
        F.Controls("Label3").Text = "32 bit"
        Assert.Equal("ssdcleanup.exe -q", ClickOKAndConfirm(F, Sub() Return)(0))
    End Sub

    ' Clicks OK; once the message box is open, runs WhileAsked, reads the log and closes the box.
    Private Function ClickOKAndConfirm(F As Form1, WhileAsked As Action) As String()
        Dim LogWhileAsked As String() = Nothing
        Dim Confirm As New Timer With {.Interval = 100}
        AddHandler Confirm.Tick,
            Sub()
                For Each Open As Form In Application.OpenForms
                    If Open IsNot F Then
                        Confirm.Stop()
                        WhileAsked()
                        LogWhileAsked = File.ReadAllLines(Log)
                        Open.Close()
                        Exit For
                    End If
                Next
            End Sub
        Confirm.Start()
        CType(F.Controls("Button1"), Button).PerformClick()
        Confirm.Dispose()
        Return LogWhileAsked
    End Function

    ' The restart is started without waiting for it, so its line may come a moment later.
    Private Function LogOnceRestarted() As String()
        Dim Deadline As Date = Date.Now.AddSeconds(10)
        Do Until File.ReadAllText(Log).Contains("shutdown") OrElse Date.Now > Deadline
            Threading.Thread.Sleep(50)
        Loop
        Return File.ReadAllLines(Log)
    End Function
End Class
