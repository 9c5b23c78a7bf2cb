Imports QualaRen.ModMain

Public Class ConfigTests
    Inherits Sandbox

    <Fact>
    Public Sub NewConfig_IsWrittenWithTheBuiltInValuesAndGivesSpoolTwoTheIsoType()
        ' The first call finds no QualaRen.conf in Root; the second loads whatever the first left,
        ' so the asserts check what was stored and not only the globals.
        LoadInitMain()
        LoadInitMain()

        Assert.Equal("ISO Cutter", ConfigValue("Spooling", "For02"))
        Assert.Equal(3, g_vTipo2)
        Assert.Equal("English", g_vKeyLanguage)
        Assert.True(Directory.Exists(g_vOut03))
    End Sub

    <Fact>
    Public Sub EmptyKeyWithAnEmptyBuiltInValue_EndsTheLoadWithTheRestRead()
        ' AppCopyright is written with an empty value and its global is emptied, so both the file
        ' and the global give an empty string.
        WriteConfig("Costumization/AppCopyright=")
        g_vAppCopyright = ""

        ' The load runs on a background thread, so a load that never ends fails at Join's
        ' ten-second limit instead of hanging the run.
        Dim load As New Threading.Thread(AddressOf LoadInitMain) With {.IsBackground = True}
        load.Start()

        Assert.True(load.Join(10000))
        Assert.Equal("", g_vAppCopyright)
        ' AppYoutube comes after AppCopyright in the written config, so its value proves the load
        ' went on past the empty key.
        Assert.Equal("https://youtube.example", g_vAppYoutube)
    End Sub

    <Fact>
    Public Sub IniReadAndWrite_ReportMissingFilesKeysAndFailedWrites()
        Dim missing As String = Path.Combine(Root, "missing.conf")
        ' Without the last argument, a missing file yields an empty string; with True, it throws
        ' with the Italian message.
        Assert.Equal("", IniRead(missing, "Generals", "Language"))
        Assert.StartsWith("Impossibile aprire il file INI", Assert.Throws(Of Exception)(Function() IniRead(missing, "Generals", "Language", "", True)).Message)

        WriteConfig()
        Assert.StartsWith("La sezione o la chiave", Assert.Throws(Of Exception)(Function() IniRead(g_vConfigPath, "Generals", "Nothing", "", True)).Message)

        ' The folder "no folder" doesn't exist, so the write fails: IniWrite returns False, or
        ' throws when asked to report.
        Dim unwritable As String = Path.Combine(Root, "no folder", "x.conf")
        Assert.False(IniWrite(unwritable, "Generals", "Language", "English"))
        Assert.StartsWith("Impossibile aprire il file INI", Assert.Throws(Of Exception)(Function() IniWrite(unwritable, "Generals", "Language", "English", True)).Message)
    End Sub
End Class
