Imports System.Xml.Linq
Imports QualaRen.ModMain

Public Class RecentTests
    Inherits Sandbox

    ''' <summary>
    ''' The recent list lives under the program's own folder, outside Root, so Sandbox's cleanup
    ''' leaves it in place from one test to the next.
    ''' </summary>
    Private ReadOnly RecentFile As String = Path.Combine(Application.StartupPath, "Data", "P2D_recent.xml")

    Private Function NewFile(name As String) As String
        Dim file As String = Path.Combine(Root, name)
        ' Each file draws one line from 0,0 to the character code of its name's first letter, 97
        ' for a.plt, so an export shows which file was opened.
        IO.File.WriteAllText(file, "IN;PU0,0;PD" & AscW(name(0)) & ",0;")
        Return file
    End Function

    Private Function MenuPaths(main As QualaRen.FrmMain) As String()
        ' Only entries carrying a Tag are counted, and each Tag is read as a file path.
        Return main.M0012.DropDownItems.Cast(Of ToolStripItem)().Where(Function(i) i.Tag IsNot Nothing).Select(Function(i) CStr(i.Tag)).ToArray()
    End Function

    <Fact>
    Public Sub Exit_ClosesTheWindowAndSavesTheRecentListForTheNextStart()
        WriteConfig()
        Dim main = ShowMain()
        Dim files As String() = {NewFile("a.plt"), NewFile("b.plt")}
        main.mruList.AddItem(files(0))
        main.mruList.AddItem(files(1))

        ' M0013 exits: the window must be disposed, the list saved newest first, and the next main
        ' window must show it again.
        main.M0013.PerformClick()

        Assert.True(main.IsDisposed)
        Assert.Equal(files.Reverse(), XDocument.Load(RecentFile).Root.Elements("item").Select(Function(e) e.Attribute("path").Value))
        Assert.Equal(files.Reverse(), MenuPaths(ShowMain()))
    End Sub

    <Fact>
    Public Sub RecentList_StoredRelativeKeepsAFileOnAnotherDrive()
        ' The program's folder, split at backslashes, shares no drive with a path on this system.
        Dim file As String = NewFile("a.plt")
        ' Relative storing is on both when saving and when loading, and the full path must still
        ' come back unchanged.
        Dim saved As New BrariLio.MRUMenu(New ToolStripMenuItem, New Form) With {.FileName = Folder("recent.xml"), .StoreRelativePaths = True}
        saved.AddItem(file)
        saved.Save()

        Dim recent As New ToolStripMenuItem
        Dim loaded As New BrariLio.MRUMenu(recent, New Form) With {.FileName = Folder("recent.xml"), .StoreRelativePaths = True}
        loaded.Load()

        Assert.Equal(file, recent.DropDownItems(0).Tag)
    End Sub

    <Fact>
    Public Sub Recent_MenuKeepsThreeAndTheFullListOpensTheChosenFile()
        WriteConfig()
        Dim main = ShowMain()
        Dim files As String() = {NewFile("a.plt"), NewFile("b.plt"), NewFile("c.plt"), NewFile("d.plt")}
        For Each file As String In files
            main.mruList.AddItem(file)
        Next
        ' Adding b.plt again moves it to the top instead of adding a second entry; the menu then
        ' shows only the three newest: b, d, c.
        main.mruList.AddItem(files(1))

        Assert.Equal({files(1), files(3), files(2)}, MenuPaths(main))
        ' After the three file entries, index 3 is the item that opens the full list.
        Dim more As ToolStripItem = main.M0012.DropDownItems(3)
        Assert.Equal("Altri …", more.Text)

        ' The full list is a plain modal form with one list box holding all four paths, newest
        ' first (b, d, c, a), so index 3 is a.plt.
        Dialogs.WhenShown(Of Form)(Sub(f)
                                       Dim list As ListBox = f.Controls.OfType(Of ListBox)().Single()
                                       Assert.Equal(4, list.Items.Count)
                                       list.SelectedIndex = 3
                                       f.Controls.OfType(Of Button)().Single(Function(b) b.Text = "&Apri").PerformClick()
                                   End Sub)
        more.PerformClick()

        Dim exported As String = Path.Combine(Root, "out.hpg")
        main.view.SalvaVecchioStile(exported)
        ' a.plt draws to x 97, the code of "a", which shows that the chosen file was opened and
        ' not the newest.
        Assert.Contains("PD 97,0;", File.ReadAllText(exported))
    End Sub

    <Fact>
    Public Sub Recent_ClearAsksAndOnlyYesEmptiesTheList()
        WriteConfig()
        Dim main = ShowMain()
        main.mruList.AddItem(NewFile("a.plt"))

        ' The clear command is the last menu item; No must leave the entry and Yes remove it, each
        ' after exactly one question.
        For Each reply As DialogResult In {DialogResult.No, DialogResult.Yes}
            Dialogs.Watch(reply)
            main.M0012.DropDownItems.Cast(Of ToolStripItem)().Last().PerformClick()
            Assert.Single(Dialogs.Captions)
        Next

        Assert.Empty(MenuPaths(main))
        ' With no entries left, the recent menu itself is disabled.
        Assert.False(main.M0012.Enabled)
    End Sub

    <Fact>
    Public Sub Recent_BrokenOrMissingListIsReportedAtStart()
        WriteConfig()
        ' A truncated XML and a deleted file must each be reported once, by a box captioned MRU
        ' Menu Error, when the main window loads.
        For Each content As String In {"<mruList><item path=", Nothing}
            If content Is Nothing Then File.Delete(RecentFile) Else File.WriteAllText(RecentFile, content)
            Dialogs.Watch()

            ShowMain().Close()

            Assert.Equal({"MRU Menu Error"}, Dialogs.Captions)
        Next
        ' After the start with the file missing, closing the window leaves a readable list file
        ' with no items.
        Assert.Empty(XDocument.Load(RecentFile).Root.Elements())

        ' A list that can't be written is reported at exit, and the window still closes.
        Dim main = ShowMain()
        main.mruList.FileName = Folder("locked.xml")
        ' A folder at the list's file name makes the save at exit fail.
        Directory.CreateDirectory(main.mruList.FileName)
        Dialogs.Watch()
        main.M0013.PerformClick()
        Assert.Equal({"MRU Menu Error"}, Dialogs.Captions)
        Assert.True(main.IsDisposed)
    End Sub
End Class
