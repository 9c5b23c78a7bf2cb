Imports QualaRen.ModMain

Public Class SpoolTests
    Inherits Sandbox

    ''' <summary>
    ''' A 10 mm side is 400 plotter units at 40 per millimetre, so all three inputs must give these
    ''' same moves.
    ''' </summary>
    Private Const Expected As String = "IN;SP1;" & vbCrLf & "PU 0,0;" & vbCrLf & "PD 400,0;" & vbCrLf & "PD 400,400;" & vbCrLf & "PU;SP0;" & vbCrLf

    <Fact>
    Public Sub Spooling_ConvertsEachImportFolderIntoHpgl()
        WriteConfig()
        Dim main = ShowMain()
        ' M0017 starts spooling; with TrayBar False, the window stays shown.
        main.M0017.PerformClick()
        Assert.True(main.Visible)

        File.WriteAllText(Path.Combine(Folder("in1"), "a.hpgl"), "IN;PU0,0;PD400,0,400,400;")
        ' The third line has no G word, so G01 stays in force and it draws too: X10 Y10 becomes
        ' 400,400.
        File.WriteAllText(Path.Combine(Folder("in2"), "b.iso"), "G00 X0 Y0" & vbLf & "G01 X10 Y0" & vbLf & "X10 Y10" & vbLf)
        ' The POLYLINE's own point is ignored and only its three VERTEX points make the path, so
        ' the output starts with PU 0,0.
        File.WriteAllText(Path.Combine(Folder("in3"), "c.dxf"), String.Join(vbLf, {
            "0", "SECTION", "2", "ENTITIES", "0", "POLYLINE", "10", "0", "20", "0",
            "0", "VERTEX", "10", "0", "20", "0", "0", "VERTEX", "10", "10", "20", "0",
            "0", "VERTEX", "10", "10", "20", "10", "0", "SEQEND", "0", "ENDSEC", "0", "EOF"}))

        Dim outputs As String() = {Path.Combine(Folder("out1"), "a.hpg"), Path.Combine(Folder("out2"), "b.hpg"), Path.Combine(Folder("out3"), "c.hpg")}
        Assert.True(PumpUntil(Function() outputs.All(AddressOf File.Exists)))
        For Each output As String In outputs
            Assert.Equal(Expected, File.ReadAllText(output))
        Next
        ' With DelFile True, every source file is removed after conversion.
        Assert.Empty(Directory.GetFiles(Folder("in1")).Concat(Directory.GetFiles(Folder("in2"))).Concat(Directory.GetFiles(Folder("in3"))))

        ' M0018 stops spooling: start is enabled again and the first folder's watcher stops
        ' raising events.
        main.M0018.PerformClick()
        Assert.True(main.M0017.Enabled)
        Assert.False(main.fswMonitor1.EnableRaisingEvents)
    End Sub

    <Fact>
    Public Sub Spooling_TrayBarHidesTheWindowAndTrayOpenShowsItAgain()
        WriteConfig("Spooling/TrayBar=True")
        Dim main = ShowMain()
        main.M0017.PerformClick()
        ' With TrayBar on, starting hides the window and its taskbar button; the tray's N0001
        ' brings both back while spooling keeps running.
        Assert.False(main.Visible)
        Assert.False(main.ShowInTaskbar)

        main.N0001.PerformClick()
        Application.DoEvents()

        Assert.True(main.Visible)
        Assert.True(main.ShowInTaskbar)
        Assert.True(main.M0018.Enabled)
        Assert.True(main.fswMonitor1.EnableRaisingEvents)
    End Sub

    <Fact>
    Public Sub Spooling_KeepsTheSourceWhenDelFileIsOff()
        WriteConfig("Spooling/DelFile=False")
        Dim main = ShowMain()
        main.M0017.PerformClick()

        Dim source As String = Path.Combine(Folder("in1"), "a.plt")
        File.WriteAllText(source, "PU0,0;PD400,0,400,400;")

        ' The source is still there after its output appears because DelFile is False.
        Assert.True(PumpUntil(Function() File.Exists(Path.Combine(Folder("out1"), "a.hpg"))))
        Assert.True(File.Exists(source))
    End Sub
End Class
