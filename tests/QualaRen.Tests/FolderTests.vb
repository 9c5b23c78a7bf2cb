Imports QualaRen.ModMain

Public Class FolderTests
    Inherits Sandbox

    <Fact>
    Public Sub SpoolAndDocumentCommands_OpenTheirFoldersInExplorer()
        Dim bin As String = Folder("bin")
        Directory.CreateDirectory(bin)
        Dim calls As String = Path.Combine(bin, "calls")
        ' A shell script named explorer.exe, put first on PATH, appends each argument list it gets
        ' to calls, so the test sees which folders the program asked to open.
        File.WriteAllText(Path.Combine(bin, "explorer.exe"), "#!/bin/sh" & vbLf & "echo ""$*"" >> """ & calls & """" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "explorer.exe")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", bin & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        ' These three folders are stored with backslashes; the expected list shows them reaching
        ' explorer ending in a slash, and M0024 opens Data/Docu under the program's folder.
        WriteConfig("Spooling/Imp01=" & Root & "\in1\", "Spooling/Out02=" & Root & "\out2\", "Spooling/Imp03=" & Root & "\in3\")
        Dim main = ShowMain()

        For Each item As ToolStripItem In {main.M0019in, main.T0020out, main.N0004in, main.M0024}
            item.PerformClick()
        Next

        Dim expected As String() = {Folder("in1") & "/", Folder("out2") & "/", Folder("in3") & "/", Path.Combine(Application.StartupPath, "Data", "Docu")}
        ' Each command starts its own process, so the lines may come in any order; both lists are
        ' sorted before comparing.
        Assert.True(PumpUntil(Function() File.Exists(calls) AndAlso File.ReadAllLines(calls).Length = 4))
        Assert.Equal(expected.OrderBy(Function(s) s), File.ReadAllLines(calls).OrderBy(Function(s) s))
    End Sub
End Class
