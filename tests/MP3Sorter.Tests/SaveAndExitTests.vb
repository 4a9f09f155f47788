Imports System.Diagnostics

''' <summary>
''' End ends the process, so each start runs in a child process with a HOME of the test's own.
''' </summary>
Public Class SaveAndExitTests
    Inherits FormTest

    ''' <summary>
    ''' Runs this test assembly under mono with HOME set to the test's folder, so each child reads
    ''' what the previous one saved; the output is read to the end before waiting, then split on
    ''' line feeds without empty lines.
    ''' </summary>
    Private Function Child(ByVal ParamArray args() As String) As String()
        Dim Run As New ProcessStartInfo("mono", """" & GetType(ChildProcess).Assembly.Location & """ " & String.Join(" ", args)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Run.EnvironmentVariables("HOME") = Work
        Using Started = Process.Start(Run)
            Dim Output = Started.StandardOutput.ReadToEnd()
            Started.WaitForExit()
            Assert.Equal(0, Started.ExitCode)
            Return Output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    <Fact>
    Public Sub SavedFoldersAndOptionsAreShownAgainOnTheNextStart()
        Child("save", "Button3", "RB_DO_MS", "RadioButton2", "RadioButton4", "CheckBox1")
        ' Six folders went in but five come back, newest first, so the oldest one drops off the
        ' saved list.
        Assert.Equal({"/in6\|/in5\|/in4\|/in3\|/in2\",
                      "CheckBox1 RadioButton2 RadioButton4 RadioButton5 RadioButton7 RB_DO_MS"}, Child("show"))
        Child("save", "Btn_Exit", "RB_DO_SA", "RadioButton1", "RadioButton11")
        Assert.Equal("CheckBox1 RadioButton1 RadioButton11 RadioButton3 RadioButton6 RB_DO_SA", Child("show")(1))
    End Sub
End Class
