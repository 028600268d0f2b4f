''' <summary>
''' Checks what Form1 shows on start; ProgramTests runs the built program under Mono, finds its
''' window with xdotool and presses Return until it exits with code 0.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Test>
    Public Sub StartsWithVersionPitchListAndPlateHeight()
        Assert.AreEqual("Version 0.12  01FEB27", Box("Label11").Text)
        Assert.AreEqual(9, CType(Box("ComboBox1"), ComboBox).Items.Count)
        Assert.AreEqual("Shingle Plate Height will be 76.90", Box("Notes").Text)
    End Sub
End Class

Public Class ProgramTests
    <Test>
    Public Sub ProgramOpensItsWindowAndExitEndsIt()
        Dim program = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "RoofingShakeShingles.exe") & """") With {.UseShellExecute = False})
        Try
            Dim window As String = ""
            Dim deadline = Date.Now.AddSeconds(60)
            ' Polls every half second until xdotool finds the window title or the shared 60 second
            ' deadline passes.
            Do While window = "" AndAlso Date.Now < deadline
                Threading.Thread.Sleep(500)
                window = Xdotool("search --name ""Roofing Shake Shingles""")
            Loop
            Assert.AreNotEqual("", window, "the main window did not come up")
            Do Until program.WaitForExit(1000) OrElse Date.Now > deadline
                ' Search can print several window ids, one per line; the first one gets the key.
                Xdotool("key --window " & window.Split(ChrW(10))(0) & " Return")
            Loop
            Assert.IsTrue(program.HasExited, "Exit did not end the program")
            Assert.AreEqual(0, program.ExitCode)
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    Private Function Xdotool(arguments As String) As String
        Dim tool = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Reading all output before WaitForExit keeps a full pipe from blocking the tool; an empty
        ' string means no match.
        Dim output = tool.StandardOutput.ReadToEnd().Trim()
        tool.WaitForExit()
        Return output
    End Function
End Class
