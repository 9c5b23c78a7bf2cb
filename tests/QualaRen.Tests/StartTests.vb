Imports QualaRen.ModMain

Public Class StartTests
    Inherits Sandbox

    <Fact>
    Public Sub Start_ReadsTheConfigMakesTheFoldersAndShowsTheCaptions()
        ' For01 is switched to HP-GL and AppWeb removed; the first must load as type 0, and the
        ' second must be written back with the built-in value.
        WriteConfig("Spooling/For01=HP-GL", "Costumization/AppWeb")
        Dim main = ShowMain()

        Assert.Equal("QualaRen - Ver. 1.2.3", main.Text)
        Assert.Equal("Copyright Test", main.TSL.Text)
        Assert.Equal("File", main.M0001.Text)
        Assert.Equal("Close the program", main.T0013.ToolTipText)
        Assert.Equal("Open", main.N0001.Text)
        Assert.Equal(Folder("HPGL"), g_vInitHPGL)
        Assert.Equal(Folder("ISO"), g_vInitISO)
        Assert.Equal(Folder("in2"), g_vImp02)
        Assert.Equal({0, 3, 4}, {g_vTipo1, g_vTipo2, g_vTipo3})
        Assert.True(Directory.Exists(Folder("out3")))
        Assert.Equal("http://www.vendor.example", ConfigValue("Costumization", "AppWeb"))
        ' A start from a complete config shows no message box.
        Assert.Empty(Dialogs.Captions)
    End Sub
End Class
