Imports System.Drawing
Imports QualaRen.ModMain

Public Class ViewerTests
    Inherits Sandbox

    ''' <summary>
    ''' PD with four numbers gives two moves and PA keeps the pen down, so this draws three sides
    ''' and exports as PU 0,0 followed by three PD lines.
    ''' </summary>
    Private Const Square As String = "IN;SP1;PU0,0;PD400,0,400,400;PA0,400;PU;SP0;"
    Private Const SquareHpgl As String = "IN;SP1;" & vbCrLf & "PU 0,0;" & vbCrLf & "PD 400,0;" & vbCrLf & "PD 400,400;" & vbCrLf & "PD 0,400;" & vbCrLf & "PU;SP0;" & vbCrLf

    ''' <summary>Opens the file from the recent menu, as a click on its entry does.</summary>
    Private Function OpenRecent(main As QualaRen.FrmMain, name As String, text As String) As String
        Dim file As String = Path.Combine(Root, name)
        IO.File.WriteAllText(file, text)
        main.mruList.AddItem(file)
        ' The new file is the newest entry, so item 0 of the recent menu opens it.
        main.M0012.DropDownItems(0).PerformClick()
        Return file
    End Function

    Private Function Export(main As QualaRen.FrmMain) As String
        Dim file As String = Path.Combine(Root, "export.hpg")
        main.view.SalvaVecchioStile(file)
        Return IO.File.ReadAllText(file)
    End Function

    <Fact>
    Public Sub RecentHpglIsoAndAstmFiles_OpenAndExportAsHpgl()
        WriteConfig()
        Dim main = ShowMain()

        OpenRecent(main, "square.plt", Square)
        ' A loaded drawing hides the Pic box.
        Assert.False(main.Pic.Visible)
        Assert.Equal(SquareHpgl, Export(main))

        ' The upper-case name must also be read as ISO, so the extension check ignores case.
        For Each name As String In {"square.iso", "SQUARE.ISO"}
            ' X and Y stay in force: "G01 X10" keeps Y at 0 and "Y10" keeps X at 10, giving the
            ' same corners once millimetres are multiplied by 40.
            OpenRecent(main, name, "G00 X0 Y0" & vbLf & "G01 X10" & vbLf & "Y10" & vbLf & "X0 Y10" & vbLf)
            Assert.Equal(SquareHpgl, Export(main))
        Next

        ' An LWPOLYLINE lists all its points as repeated 10 and 20 pairs inside one entity.
        OpenRecent(main, "square.astm", String.Join(vbLf, {"0", "SECTION", "2", "ENTITIES", "0", "LWPOLYLINE",
            "10", "0", "20", "0", "10", "10", "20", "0", "10", "10", "20", "10", "10", "0", "20", "10", "0", "ENDSEC", "0", "EOF"}))
        Assert.Equal(SquareHpgl, Export(main))
    End Sub

    <Fact>
    Public Sub ExportPng_SavesTheDrawingAsShown()
        WriteConfig()
        Dim main = ShowMain()
        OpenRecent(main, "square.plt", Square)
        g_vImgPath = Path.Combine(Root, "square.png")

        ' Enabling the timer starts the export, which is done once the PNG exists and the timer
        ' has switched itself off.
        main.TimerExportImage.Enabled = True
        Assert.True(PumpUntil(Function() IO.File.Exists(g_vImgPath) AndAlso Not main.TimerExportImage.Enabled))

        Using image As New Bitmap(g_vImgPath)
            Assert.Equal(main.view.Size, image.Size)
            Dim dark As Integer = 0
            ' Every second pixel in each direction is sampled; between 100 and a fortieth of the
            ' pixel count dark means lines were drawn without the image being filled.
            For x As Integer = 0 To image.Width - 1 Step 2
                For y As Integer = 0 To image.Height - 1 Step 2
                    If image.GetPixel(x, y).GetBrightness() < 0.5 Then dark += 1
                Next
            Next
            Assert.InRange(dark, 100, image.Width * image.Height \ 40)
        End Using
        Assert.Equal({Application.ProductName}, Dialogs.Captions)

        ' A folder that can't be written: the error is shown instead of the success message.
        Dialogs.Watch()
        ' A folder that doesn't exist makes the save fail, so the box shown must differ from the
        ' single success caption.
        g_vImgPath = Path.Combine(Root, "missing", "square.png")
        main.TimerExportImage.Enabled = True
        Assert.True(PumpUntil(Function() Dialogs.Captions.Count > 0 AndAlso Not main.TimerExportImage.Enabled))
        Assert.False(IO.File.Exists(g_vImgPath))
        Assert.NotEqual({Application.ProductName}, Dialogs.Captions)
    End Sub

    <Fact>
    Public Sub Clear_EmptiesTheView()
        WriteConfig()
        Dim main = ShowMain()
        OpenRecent(main, "square.plt", Square)

        ' M0011 clears the view: the export then holds only the opening and closing commands, and
        ' M0008 is disabled.
        main.M0011.PerformClick()

        Assert.Equal("IN;SP1;" & vbCrLf & "PU;SP0;" & vbCrLf, Export(main))
        Assert.False(main.M0008.Enabled)
    End Sub
End Class
