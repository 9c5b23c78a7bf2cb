Imports System.Drawing
Imports QualaRen.ModMain

Public Class AboutTests
    Inherits Sandbox

    <Fact>
    Public Sub About_ShowsTheConfiguredNameLinksAndImage()
        Dim logo As String = Path.Combine(Root, "logo.png")
        ' A 398 by 101 PNG written into Root gives the logo setting a real file, so the dialog's
        ' image can be checked against that exact size.
        Using image As New Bitmap(398, 101)
            image.Save(logo, Imaging.ImageFormat.Png)
        End Using
        WriteConfig()
        Dim main = ShowMain()

        ' The empty setting runs first: the dialog must still show some image, but only the run
        ' with the file checks its size.
        For Each logoSetting As String In {"", logo}
            g_vAppLogo = logoSetting
            Dim shown As QualaRen.FrmInfo = Nothing
            ' The step is queued before the click because the about dialog is modal; Dialogs runs
            ' it from inside that dialog's loop, and the closing click lets PerformClick below
            ' return.
            Dialogs.WhenShown(Of QualaRen.FrmInfo)(Sub(f)
                                                     shown = f
                                                     Assert.Equal("QualaRen Ver. 1.2.3", f.Text)
                                                     Assert.Equal({"Copyright Test", "https://web.example", "mail@web.example", "https://youtube.example", "https://facebook.example"},
                                                                  {f.txtAppCopyright.Text, f.txtAppWeb.Text, f.txtAppMail.Text, f.txtAppYoutube.Text, f.txtAppFacebook.Text})
                                                     Assert.Equal({"General", "Application Name:", "Close"}, {f.gb1.Text, f.lb1.Text, f.btnClose.Text})
                                                     Assert.NotNull(f.Pic.Image)
                                                     If logoSetting <> "" Then Assert.Equal(New Size(398, 101), f.Pic.Image.Size)
                                                     f.btnClose.PerformClick()
                                                 End Sub)
            main.M0023.PerformClick()
            ' Nothing here means the step never ran, so no visible FrmInfo appeared after the menu
            ' click.
            Assert.NotNull(shown)
            shown.Dispose()
        Next
    End Sub
End Class
