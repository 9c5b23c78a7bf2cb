' Fills an about box with captions read from the language strings and with the program's name,
' version, contacts and logo, all taken from shared globals. Load shows the logo from the logo
' path when that file exists, and otherwise shows an embedded image. FormClosed disposes that
' image. The buttons hand the stored addresses to the shell to open.
Option Explicit On
Public Class FrmInfo

    '*****************************************************************************************************************************
    ' INIZIO LOAD/CLOSE
    Private Sub frmInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each caption is read by its key from the language section chosen by g_vLanguage and
        ' g_vKeyLanguage. The keys do not follow the label order, so a new label needs its own key
        ' checked against the language file.
        Me.gb1.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0023", "", False)
        Me.lb1.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0016", "", False)
        Me.lb2.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0017", "", False)
        Me.lb3.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0018", "", False)
        Me.lb4.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0028", "", False)
        Me.lb5.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0022", "", False)
        Me.lb6.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0026", "", False)
        Me.lb7.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0027", "", False)

        ' The title bar joins the name and version with one space, for example a name and version
        ' of "App" and "2.1" give "App 2.1".
        Me.Text = g_vAppName & " " & g_vAppVersion
        Me.txtAppName.Text = g_vAppName
        Me.txtAppVersion.Text = g_vAppVersion
        Me.txtAppCopyright.Text = g_vAppCopyright
        Me.txtAppWeb.Text = g_vAppWeb
        Me.txtAppMail.Text = g_vAppMail
        Me.txtAppYoutube.Text = g_vAppYoutube
        Me.txtAppFacebook.Text = g_vAppFacebook
        Me.btnClose.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0010", "", False)

        ' File.Exists is also false for a path that is unreadable or malformed, so the embedded
        ' image is shown instead. Image.FromFile keeps the logo file locked while the image is in
        ' use, so frmInfo_FormClosed lets it go.
        If System.IO.File.Exists(g_vAppLogo) = True Then
            Me.Pic.Image = System.Drawing.Image.FromFile(g_vAppLogo)
        Else
            Me.Pic.Image = Global.QualaRen.My.Resources.Resources.GalteRio
        End If


    End Sub

    Private Sub frmInfo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Load sets the image again on the next opening.
        Me.Pic.Image.Dispose()
        Me.Pic.Image = Nothing
    End Sub
    ' FINE LOAD/CLOSE
    '*****************************************************************************************************************************

    '*****************************************************************************************************************************
    ' INIZIO BUTTON
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Closing raises FormClosed, which is where the logo image is released.
        Me.Close()
    End Sub

    Private Sub BtnWEB_Click(sender As Object, e As EventArgs) Handles btnWEB.Click
        ' Process.Start passes the address to the shell, which opens it with the default handler.
        ' An empty or unopenable address throws from this handler.
        System.Diagnostics.Process.Start(g_vAppWeb)
    End Sub

    Private Sub BtnMail_Click(sender As Object, e As EventArgs) Handles btnMail.Click
        ' The mailto: prefix makes the shell open the default mail program with this address as
        ' the recipient.
        System.Diagnostics.Process.Start("mailto:" & g_vAppMail)
    End Sub

    Private Sub BtnFacebook_Click(sender As Object, e As EventArgs) Handles btnFacebook.Click
        ' Same as the web button, using the Facebook address.
        System.Diagnostics.Process.Start(g_vAppFacebook)
    End Sub

    Private Sub BtnYoutube_Click(sender As Object, e As EventArgs) Handles btnYoutube.Click
        ' Same as the web button, using the YouTube address.
        System.Diagnostics.Process.Start(g_vAppYoutube)
    End Sub
    ' FINE BUTTON
    '*****************************************************************************************************************************

End Class
