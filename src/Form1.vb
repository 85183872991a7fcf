''' <summary>
''' Replaces the Sentinel protection driver in one click. On load, the form shows the OS name and
''' whether the process runs as 64- or 32-bit. The button then quietly runs the matching cleanup
''' tool, silently runs the 7.5.0 installer, and restarts the computer once the user confirms. The
''' bitness text that Form1_Load writes to Label3 is what Button1_Click reads to pick the cleanup
''' tool.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.Label1.Text = "Moment a.u.b."
        Me.Label4.Text = "Verwijderen huidig stuurprogramma Sentinel 7.6.1"
        Me.Button1.Enabled = False
        Me.TopMost = True
        ' Repaint now, because the waits below block the UI thread and the form would otherwise
        ' show stale text.
        Me.Refresh()

        ' Label3 reflects the process bitness, not the OS bitness, so a 32-bit build on 64-bit
        ' Windows takes the Else branch.
        If Label3.Text = "64 bit" Then
            Application.DoEvents()
            Dim P1 As System.Diagnostics.Process
            P1 = New Process With {.StartInfo = New ProcessStartInfo("ssdcleanupx64.exe", "-q")}
            With P1
                .StartInfo.CreateNoWindow = True
                .StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            End With
            P1.Start()
            ' Blocking here ensures the reinstall below starts only after the cleanup tool has
            ' exited.
            P1.WaitForExit()
            P1.Close()
        Else
            Application.DoEvents()
            Dim P1 As System.Diagnostics.Process
            P1 = New Process With {.StartInfo = New ProcessStartInfo("ssdcleanup.exe", "-q")}
            With P1
                .StartInfo.CreateNoWindow = True
                .StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            End With
            P1.Start()
            P1.WaitForExit()
            P1.Close()
        End If

        Me.Label5.Text = "Opnieuw installeren stuurprogramma Sentinel 7.5.0"
        Application.DoEvents()

        Dim P2 As System.Diagnostics.Process
        P2 = New Process With {.StartInfo = New ProcessStartInfo("SentinelProtectionInstaller7.5.0.exe", "/S /v/qn")}
        With P2
            .StartInfo.CreateNoWindow = True
            .StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        End With
        P2.Start()
        P2.WaitForExit()
        P2.Close()

        Me.Label6.Text = "Gereed.."
        Me.TopMost = False
        MsgBox("De computer moet nu opnieuw starten om de installatie te voltooien, sluit alle openstaande programma's en druk op OK om te herstarten. Hierna is de installatie klaar en kunt u Easy-work weer gebruiken..")
        ' Restarts with no delay; the modal MsgBox above holds this back until the user presses
        ' OK.
        Process.Start("shutdown", "-r -t 00")
        Me.Close()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If the size is neither 8 nor 4, Label3 keeps its designer text and the button takes the
        ' 32-bit branch.
        If IntPtr.Size = 8 Then ' Values: 8 for a 64-bit process, 4 for a 32-bit process
            Me.Label2.Text = My.Computer.Info.OSFullName
            Me.Label3.Text = "64 bit"
        ElseIf IntPtr.Size = 4 Then
            Me.Label2.Text = My.Computer.Info.OSFullName
            Me.Label3.Text = "32 bit"
        End If
        Me.Label4.Text = ""
        Me.Label5.Text = ""
        Me.Label6.Text = ""

    End Sub
End Class
