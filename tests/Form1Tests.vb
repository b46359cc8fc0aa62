Imports System.Reflection
Imports System.Threading

' The three jobs in one class, so that they run one at a time and the exit test finds only the
' started program's icon in the tray.
Public Class Form1Tests

    ' As the program does: My.Forms makes Form1 and the application shows it as its main form.
    Private Shared Function ShowForm() As Form1
        Dim form As New Form1
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub StartHidesTheWindowAndShowsTheTrayIcon()
        Using form = ShowForm()
            Assert.Equal(New Point(-500, -500), form.Location)
            Assert.True(form.NotifyIcon1.Visible)
            Assert.Equal("INFO", form.NotifyIcon1.BalloonTipTitle)
            Assert.Equal("Evitar cierre de sesión 1.0" & vbNewLine & "by RALVETO [2011]", form.NotifyIcon1.BalloonTipText)
            Assert.True(form.Timer1.Enabled)
            Assert.Equal(30000, form.Timer1.Interval)
        End Using
    End Sub

    <Fact>
    Public Sub TickMovesThePointerRightThenBack()
        Using form = ShowForm()
            Dim onTick = form.Timer1.GetType().GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance)
            Cursor.Position = New Point(100, 100)
            onTick.Invoke(form.Timer1, {EventArgs.Empty})
            Assert.Equal(New Point(111, 100), Cursor.Position)
            onTick.Invoke(form.Timer1, {EventArgs.Empty})
            Assert.Equal(New Point(101, 100), Cursor.Position)
        End Using
    End Sub

    Private Shared Sub Xdotool(arguments As String)
        Process.Start("xdotool", arguments).WaitForExit()
    End Sub

    ' Started as the README starts it; End stops the whole process, so the click can't be made in here.
    <Fact>
    Public Sub SalirEndsTheProgram()
        Using program = Process.Start(New ProcessStartInfo("mono", """" & GetType(Form1).Assembly.Location & """") With {.UseShellExecute = False})
            Try
                Thread.Sleep(5000)
                ' trayer's panel, 24 px high, holds only this icon, at its left.
                Xdotool("search --name ^panel$ mousemove --window %1 12 12 click 3")
                Thread.Sleep(1000)
                Xdotool("mousemove_relative 40 13 click 1")
                Assert.True(program.WaitForExit(5000))
                Assert.Equal(0, program.ExitCode)
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

End Class
