''' <summary>
''' Starts the built program under mono in the tests' output folder and waits for its main window,
''' matching the title that a mitefc built in this process carries. Every half second, for up to 40
''' tries (about 20 seconds), TopWindows lists the X root window's children through xwininfo and the
''' test searches that text for the title. Once the window shows, the test waits one more second and
''' requires the process to still be alive. The Finally block kills the process whether an assertion
''' passed or failed.
''' </summary>
Public Class StartTests

    ''' <summary>Started as the README starts it, the program opens its main window and keeps running.</summary>
    <Fact>
    Public Sub TheBuiltProgramOpensItsWindow()
        Dim title As String
        Using form As New mitefc()
            title = form.Text
        End Using
        Using program = Process.Start(New ProcessStartInfo("mono", "QUARENEX.exe") With {
                .WorkingDirectory = TestSave.Folder, .UseShellExecute = False})
            Try
                Dim shown = False
                For tries = 1 To 40
                    Threading.Thread.Sleep(500)
                    If TopWindows().Contains(title) Then shown = True : Exit For
                Next
                Assert.True(shown, "no window titled " & title)
                Threading.Thread.Sleep(1000)
                Assert.False(program.HasExited)
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

    Private Shared Function TopWindows() As String
        Dim info As New ProcessStartInfo("xwininfo", "-root -children") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Using lister = Process.Start(info)
            Dim listed = lister.StandardOutput.ReadToEnd()
            lister.WaitForExit()
            Return listed
        End Using
    End Function

End Class
