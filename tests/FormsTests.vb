Imports System.Diagnostics
Imports Xunit

''' <summary>
''' Starts the built program as the README does.
''' </summary>
Public Class FormsTests
    <Fact>
    Public Sub ProgramStartsAndKeepsRunning()
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Semaforov20.exe")
        Using started = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Dim exited = started.WaitForExit(4000)
            If Not exited Then started.Kill()
            Assert.False(exited, "the program ended on its own")
        End Using
    End Sub
End Class
