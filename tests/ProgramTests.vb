Imports System.IO

' Jobs 1, 2 and 5: the built program is started as a user starts it, with stubs/ first on PATH,
' and driven with xdotool.
Public Class ProgramTests

    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))

    Private Shared Function XDo(ByVal arguments As String) As String
        Using xdotool = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return xdotool.StandardOutput.ReadToEnd().Trim()
        End Using
    End Function

    ' Waits for a window whose name matches the pattern, and gives its id.
    Private Shared Function WaitFor(ByVal pattern As String) As String
        For attempt = 1 To 100
            Dim found = XDo("search --onlyvisible --name " & pattern)
            If found <> "" Then Return found.Split(ControlChars.Lf)(0)
            Threading.Thread.Sleep(200)
        Next
        Throw New TimeoutException("no window " & pattern)
    End Function

    ' Starts the program and waits for its window; the text box has the keyboard.
    Private Shared Function Start() As Process
        Dim info As New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Polka2Bonus.exe")) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        info.EnvironmentVariables("PATH") = Path.Combine(Root, "stubs") & ":" & info.EnvironmentVariables("PATH")
        Dim program = Process.Start(info)
        XDo("mousemove --window " & WaitFor("^Polka_2_Bonus$") & " 5 5")
        Return program
    End Function

    ' Answers the box named by the pattern, checks that the program then ends with exit code 0,
    ' and gives the lines that the stand-in browser printed.
    Private Shared Function AnswerAndEnd(ByVal program As Process, ByVal box As String) As String()
        Try
            WaitFor(box)
            XDo("key Return")
            Assert.True(program.WaitForExit(30000))
            Assert.Equal(0, program.ExitCode)
            Return program.StandardOutput.ReadToEnd().Split(ControlChars.Lf)
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Function

    <Fact>
    Public Sub StartOpensTheWindowWithItsControls()
        Using program = Start()
            Try
                For Each control In {"^Heslo$", "^OK$", "^Ukon"}
                    WaitFor(control)
                Next
            Finally
                program.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RightPasswordHandsEveryAddressToTheShellThenEnds()
        Using program = Start()
            XDo("type qt5P3ivt")
            XDo("mousemove --window " & WaitFor("^OK$") & " 5 5 click 1")
            Dim opened = AnswerAndEnd(program, "^Polka2Bonus$")
            Assert.Equal(1, opened.Count(Function(line) line = "opened www.omfgdogs.com"))
            Assert.Equal(43, opened.Count(Function(line) line = "opened www.leekspin.com"))
        End Using
    End Sub

    <Fact>
    Public Sub QuitAsksWhyThenEnds()
        Using program = Start()
            XDo("mousemove --window " & WaitFor("^Ukon") & " 5 5 click 1")
            AnswerAndEnd(program, "^Ne$")
        End Using
    End Sub
End Class
