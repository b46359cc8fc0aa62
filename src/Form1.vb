' Runs a hidden tray-icon form whose timer nudges the mouse pointer sideways through a Win32 call,
' alternating right and left on each tick. The tick handler reads and flips the shared DIP flag
' from Modulo1, and the exit menu item removes the tray icon and ends the process.
Imports System.Drawing
Imports evitarcierresesion.Modulo1

Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Puts the form off-screen so that only the tray icon shows.
        Me.Location = New Point(-500, -500)
        NotifyIcon1.Visible = True
        NotifyIcon1.BalloonTipTitle = "INFO"
        NotifyIcon1.BalloonTipText = "Evitar cierre de sesión 1.0" & vbNewLine & "by RALVETO [2011]"
        NotifyIcon1.ShowBalloonTip(2000)
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' DIP starts as Nothing, which compares equal to 0, so the first tick takes the rightward
        ' branch and sets DIP to 1.
        If DIP = 0 Then
            'mouse_event event flags
            mouse_event(MOUSEEVENTF_MOVE, _
               a.X + 11, _
               a.Y, _
               cButt, _
               dwEI)
            DIP = 1
            Exit Sub
        End If
        If DIP = 1 Then
            'mouse_event event flags
            mouse_event(MOUSEEVENTF_MOVE, _
               a.X - 10, _
               a.Y, _
               cButt, _
               dwEI)
            DIP = 0
            Exit Sub
        End If
    End Sub

    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click
        NotifyIcon1.Visible = False
        NotifyIcon1.Dispose()
        End
    End Sub

End Class
