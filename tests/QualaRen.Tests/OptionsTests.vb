Imports QualaRen.ModMain

Public Class OptionsTests
    Inherits Sandbox

    ''' <summary>Opens Options from the main menu, as the user does, and runs steps in it.</summary>
    Private Sub InOptions(main As QualaRen.FrmMain, steps As Action(Of QualaRen.FrmOpzione))
        ' The step is queued before the menu click because Options is modal; closing the form at
        ' the end of the step lets PerformClick return.
        Dialogs.WhenShown(Of QualaRen.FrmOpzione)(Sub(f)
                                                    steps(f)
                                                    f.Close()
                                                End Sub)
        main.M0015.PerformClick()
    End Sub

    <Fact>
    Public Sub Options_SavedFieldsLandInTheConfigAndTheGlobals()
        WriteConfig()
        Dim main = ShowMain()

        InOptions(main, Sub(f)
                            ' The tab caption and cmbFor02 come from the language file and the
                            ' config, and Save starts disabled before any field is edited.
                            Assert.Equal("Spooling", f.Opzioni.TabPages(1).Text)
                            Assert.Equal("ISO Cutter", f.cmbFor02.Text)
                            Assert.False(f.BtnSaveAndExit.Enabled)
                            f.txtImp01.Text = Folder("new in")
                            ' ASTM in the first format box must come back as type 4 in g_vTipo1,
                            ' the number the viewer reads as ASTM.
                            f.cmbFor01.Text = "ASTM"
                            ' Unchecking O0025 must save DelFile as 0 and clear g_vDelFile.
                            f.O0025.Checked = False
                            f.txtAppName.Text = "Renamed"
                            f.txtAppLogo.Text = Folder("logo.png")
                            f.BtnSaveAndExit.PerformClick()
                        End Sub)

        Assert.Equal(Folder("new in"), ConfigValue("Spooling", "Imp01"))
        Assert.Equal("ASTM", ConfigValue("Spooling", "For01"))
        Assert.Equal("0", ConfigValue("Spooling", "DelFile"))
        Assert.Equal({Folder("new in"), "Renamed", Folder("logo.png")}, {g_vImp01, g_vAppName, g_vAppLogo})
        Assert.Equal(4, g_vTipo1)
        Assert.False(g_vDelFile)
        ' The new import folder must be created on save, not only recorded.
        Assert.True(Directory.Exists(Folder("new in")))
        ' Exactly one message box, captioned with the product name, is expected from the save.
        Assert.Equal({Application.ProductName}, Dialogs.Captions)
    End Sub

    <Fact>
    Public Sub Options_FacebookOrYoutubeEditAloneEnablesSaveAndIsSaved()
        WriteConfig()
        Dim main = ShowMain()

        ' Each edit is made alone after a save, so each must enable Save by itself; the form stays
        ' open between the two clicks.
        InOptions(main, Sub(f)
                            f.txtAppFacebook.Text = "https://facebook.example/new"
                            Assert.True(f.BtnSaveAndExit.Enabled)
                            f.BtnSaveAndExit.PerformClick()
                            f.txtAppYoutube.Text = "https://youtube.example/new"
                            Assert.True(f.BtnSaveAndExit.Enabled)
                            f.BtnSaveAndExit.PerformClick()
                        End Sub)

        Assert.Equal({"https://facebook.example/new", "https://youtube.example/new"}, {ConfigValue("Costumization", "AppFacebook"), ConfigValue("Costumization", "AppYoutube")})
        Assert.Equal({"https://facebook.example/new", "https://youtube.example/new"}, {g_vAppFacebook, g_vAppYoutube})
    End Sub

    <Fact>
    Public Sub Options_ChangedLanguageIsSavedAndReloadsTheCaptions()
        ' A private language folder holds a copy of English.lang and a one-key Italian file, so
        ' the combo must list exactly these two and the Italian caption for M0001 is known.
        Dim languages As String = Folder("lang") & Path.DirectorySeparatorChar
        Directory.CreateDirectory(languages)
        File.Copy(Path.Combine(g_vPathLanguage, "English.lang"), languages & "English.lang")
        File.WriteAllText(languages & "Italiano.lang", "[Italiano]" & vbCrLf & "M0001=Archivio" & vbCrLf)
        g_vPathLanguage = languages
        WriteConfig()
        Dim main = ShowMain()

        InOptions(main, Sub(f)
                            Assert.Equal({"English", "Italiano"}, f.CmbLanguage.Items.Cast(Of String)().OrderBy(Function(s) s))
                            f.BtnChangeLanguage.PerformClick()
                            f.CmbLanguage.SelectedItem = "Italiano"
                            f.BtnSaveAndExit.PerformClick()
                        End Sub)

        Assert.Equal("Italiano", ConfigValue("Generals", "Language"))
        ' The already-shown main menu must carry the Italian text, so the captions are reloaded at
        ' once and not only stored.
        Assert.Equal("Archivio", main.M0001.Text)
    End Sub

    <Fact>
    Public Sub Options_ClosingWithChangesAsksAndNoKeepsTheConfig()
        WriteConfig()
        Dim main = ShowMain()
        ' No answers the question shown when Options closes with an unsaved change; the name must
        ' not reach the config, and exactly one box must appear.
        Dialogs.Watch(DialogResult.No)

        ' The step only edits, leaving the close to InOptions, so the close meets a pending
        ' change.
        InOptions(main, Sub(f) f.txtAppName.Text = "Unsaved")

        Assert.Equal("QualaRen", ConfigValue("Costumization", "AppName"))
        Assert.Single(Dialogs.Captions)
    End Sub

    <Fact>
    Public Sub Options_DefaultResetsEveryFieldAndSaves()
        ' DelFile off and For03 changed make sure the reset visibly rewrites stored values instead
        ' of keeping the written ones.
        WriteConfig("Spooling/DelFile=False", "Spooling/For03=HP-GL")
        Dim main = ShowMain()
        ' Yes answers every box that the reset and the closing show.
        Dialogs.Watch(DialogResult.Yes)

        InOptions(main, Sub(f) f.btnDefault.PerformClick())

        ' The built-in import folder sits under g_vPathData with backslashes, not under Root.
        Assert.Equal(g_vPathData & "\Spooling1\Import\", ConfigValue("Spooling", "Imp01"))
        Assert.Equal({"HP-GL", "HP-GL/2", "ISO Cutter"}, {ConfigValue("Spooling", "For01"), ConfigValue("Spooling", "For02"), ConfigValue("Spooling", "For03")})
        Assert.Equal("1", ConfigValue("Spooling", "DelFile"))
        ' The default formats HP-GL, HP-GL/2 and ISO Cutter map to types 0, 1 and 3.
        Assert.Equal({0, 1, 3}, {g_vTipo1, g_vTipo2, g_vTipo3})
        Assert.True(g_vDelFile)
    End Sub
End Class
