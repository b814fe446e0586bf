Public Class GeralTests

    ' Runs the built program as a user does; xdotool waits for the window that the argument names.
    <Theory>
    <InlineData("/s", "^Form1$")>
    <InlineData("", "^Configurar")>
    <InlineData("/c:1234", "^Configurar")>
    <InlineData("/P 1234", Nothing)>
    <InlineData("x", Nothing)>
    Public Sub MainOpensTheWindowItsArgumentNames(ByVal arg As String, ByVal title As String)
        ' Sends the X server what earlier tests' forms left unsent, so that only the program's window can match.
        Application.DoEvents()
        Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "protecaoTela.exe")
        Using program As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & arg) With {.UseShellExecute = False})
            If title Is Nothing Then
                Assert.True(program.WaitForExit(20000), "the program should end at once")
                Assert.Equal(0, program.ExitCode)
                Return
            End If
            Using search As Process = Process.Start(New ProcessStartInfo("timeout", "20 xdotool search --sync --onlyvisible --name " & title) With {.UseShellExecute = False})
                search.WaitForExit()
                program.Kill()
                Assert.Equal(0, search.ExitCode)
            End Using
        End Using
    End Sub

    <Theory>
    <InlineData(Nothing, False)>
    <InlineData("", False)>
    <InlineData("sim", False)>
    <InlineData(True, True)>
    Public Sub IncludeDateFlagIsTrueOnlyForAStoredTrue(ByVal stored As Object, ByVal expected As Boolean)
        SetIncludeDate(stored)
        Assert.Equal(expected, Global.protecaoTela.Geral.IncludeDateFlag)
    End Sub
End Class
