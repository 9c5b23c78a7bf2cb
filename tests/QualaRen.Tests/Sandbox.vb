Imports QualaRen.ModMain

''' <summary>
''' Each test starts from the program's built-in settings, with QualaRen.conf and every folder it
''' names in a fresh temporary folder, and ends with its windows closed and that folder removed.
''' </summary>
Public MustInherit Class Sandbox
    Implements IDisposable

    ''' <summary>
    ''' Root's name carries a fresh GUID, so no two tests share a folder.
    ''' </summary>
    Protected ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "qualaren-" & Guid.NewGuid().ToString("N"))

    Protected Sub New()
        ' Re-running ModMain's shared initializer puts every global back to its built-in value
        ' before each test.
        GetType(ModMain).TypeInitializer.Invoke(Nothing, Nothing)
        Directory.CreateDirectory(Root)
        ' The config path is set after the reset, which would otherwise overwrite it.
        g_vConfigPath = Path.Combine(Root, "QualaRen.conf")
        ' Dialogs starts answering OK at once, so a message box opened during a test never blocks
        ' it.
        Dialogs.Watch()
    End Sub

    ''' <summary>Writes QualaRen.conf with every key pointing into Root, then the given overrides.</summary>
    Protected Sub WriteConfig(ParamArray keys As String())
        ' Every folder key points into Root, so the folders the program makes land there; the
        ' sections are written in the order their first key appears.
        Dim values As New Dictionary(Of String, String) From {
            {"Generals/Language", "English"}, {"Generals/InitHPG", Folder("HPGL")}, {"Generals/InitISO", Folder("ISO")},
            {"Spooling/TrayBar", "False"}, {"Spooling/DelFile", "True"},
            {"Spooling/Imp01", Folder("in1")}, {"Spooling/Out01", Folder("out1")}, {"Spooling/For01", "HP-GL/2"},
            {"Spooling/Imp02", Folder("in2")}, {"Spooling/Out02", Folder("out2")}, {"Spooling/For02", "ISO Cutter"},
            {"Spooling/Imp03", Folder("in3")}, {"Spooling/Out03", Folder("out3")}, {"Spooling/For03", "ASTM"},
            {"Costumization/AppName", "QualaRen"}, {"Costumization/AppVersion", "Ver. 1.2.3"},
            {"Costumization/AppCopyright", "Copyright Test"}, {"Costumization/AppWeb", "https://web.example"},
            {"Costumization/AppMail", "mail@web.example"}, {"Costumization/AppFacebook", "https://facebook.example"},
            {"Costumization/AppYoutube", "https://youtube.example"}}
        For Each pair As String In keys
            Dim parts As String() = pair.Split({"="c}, 2)
            ' An override without "=" removes its key, as "Costumization/AppWeb" does; otherwise
            ' the value replaces or adds it.
            If parts.Length = 1 Then values.Remove(parts(0)) Else values(parts(0)) = parts(1)
        Next
        Dim text As New Text.StringBuilder
        ' Keys are grouped by the part before the slash into INI sections, and the part after the
        ' slash becomes the key name.
        For Each section In values.GroupBy(Function(kv) kv.Key.Split("/"c)(0))
            text.AppendLine("[" & section.Key & "]")
            For Each kv In section
                text.AppendLine(kv.Key.Split("/"c)(1) & "=" & kv.Value)
            Next
        Next
        File.WriteAllText(g_vConfigPath, text.ToString())
    End Sub

    Protected Function Folder(name As String) As String
        Return Path.Combine(Root, name)
    End Function

    Protected Function ConfigValue(section As String, key As String) As String
        ' The read doesn't report errors, so a missing key gives an empty string instead of
        ' throwing.
        Return IniRead(g_vConfigPath, section, key, "", False)
    End Function

    ''' <summary>The main window as the program makes it, shown, so that FrmMain_Load has run.</summary>
    Protected Function ShowMain() As QualaRen.FrmMain
        ' The form's default instance is used; once an exit has disposed it, the next call gets a
        ' new window, as the recent-list test relies on.
        Dim main As QualaRen.FrmMain = QualaRen.My.MyProject.Forms.FrmMain
        main.Show()
        ' DoEvents lets Load and queued messages run before the test touches the window.
        Application.DoEvents()
        Return main
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A copy of OpenForms is walked, since closing a form removes it from the collection.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Close()
            f.Dispose()
        Next
        ' Pending events run before Root is deleted, so handlers still working on its files finish
        ' first.
        Application.DoEvents()
        Directory.Delete(Root, True)
    End Sub
End Class
