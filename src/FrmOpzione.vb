' Lets the user view and change the program's options: the language, the default HPGL and ISO
' folders, three spooling slots (each with an import folder, an output folder and a format), the
' branding texts and images, and two checkboxes. On load, the controls are filled from the g_v
' globals and their captions come from the current language file. Each edit sets the shared flag
' g_vOptionsChanged and enables the save button. SaveAll writes the values to the config file,
' reloads the main settings and refreshes the main form's language. Closing the form with the flag
' still set asks whether to save.
Imports System.IO
Public Class FrmOpzione

    Private Sub FrmOpzioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The order matters: LoadInitForm fills the controls, which fires their change handlers,
        ' and then clears the flag itself. LoadCombo runs last because the language combo has no
        ' change handler shown here.
        LoadInitForm()
        LoadLanguage()
        LoadCombo()
    End Sub

    Private Sub LoadLanguage()
        'Nome Schede
        Opzioni.TabPages(0).Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0015", "", False)

        'Gropbox di Tipo lingue        '
        O0001.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0001", "", False)
        BtnChangeLanguage.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0002", "", False)
        BtnEditLanguage.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0003", "", False)
        BtnNewLanguage.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0004", "", False)

        'Gropbox di Tipo Default        '
        O0005.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0005", "", False)
        LbHPGL.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0006", "", False)
        LbISO.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0007", "", False)
        btnDefault.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0008", "", False)

        'Bottoni altri
        BtnSaveAndExit.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0009", "", False)
        BtnCancel.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0010", "", False)

        'TabPage Spooling
        Opzioni.TabPages(1).Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0011", "", False)
        gb1.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0019", "", False)
        gb2.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0020", "", False)
        gb3.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0021", "", False)

        ' The three spooling group boxes repeat the same layout, so the same key (O0012, O0013,
        ' O0014) labels the matching control in each group.
        i1.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0012", "", False)
        i2.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0012", "", False)
        i3.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0012", "", False)

        o1.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0013", "", False)
        o2.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0013", "", False)
        o3.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0013", "", False)

        f1.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0014", "", False)
        f2.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0014", "", False)
        f3.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0014", "", False)

        'TabPage Costumization
        Opzioni.TabPages(2).Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0015", "", False)
        lbAppName.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0016", "", False)
        lbAppVersion.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0017", "", False)
        lbAppCopyright.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0018", "", False)
        lbSplash.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0019", "", False)
        lbLogo.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0020", "", False)
        lbWeb.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0028", "", False)
        lbMail.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0022", "", False)
        lbFacebook.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0026", "", False)
        lbYoutube.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0027", "", False)

        'checkBox tray bar
        O0023.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0023", "", False)
        O0024.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0024", "", False)
        O0025.Text = IniRead(g_vLanguage, g_vKeyLanguage, "O0025", "", False)

    End Sub

    Private Sub FrmOpzioni_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The close goes ahead whatever the answer. Yes saves everything first; No clears the flag
        ' so that nothing else sees these edits as pending.
        If g_vOptionsChanged Then
            If MsgBox(IniRead(g_vLanguage, g_vKeyLanguage, "S0001", "", False), vbYesNo + MsgBoxStyle.Information, My.Application.Info.AssemblyName) = vbYes Then
                SaveAll()
            Else
                g_vOptionsChanged = False
            End If
        End If
    End Sub

    Private Sub LoadInitForm()
        ' The title uses the global name and version, not the txtAppName/txtAppVersion boxes, so
        ' it shows the values from the last save, not the ones being edited.
        Me.Text = g_vAppName & " - " & g_vAppVersion
        Me.StartPosition = FormStartPosition.CenterScreen
        'path default
        TxtInitHPGL.Text = g_vInitHPGL
        TxtInitISO.Text = g_vInitISO

        'Spooling1
        txtImp01.Text = g_vImp01
        txtOut01.Text = g_vOut01
        ' FindString matches by prefix and ignores case, and it returns -1 when nothing matches.
        ' In that case the format combo is left with no selection, and a later save writes its
        ' empty Text.
        cmbFor01.SelectedIndex = cmbFor01.FindString(g_vFor01)

        'Spooling2
        txtImp02.Text = g_vImp02
        txtOut02.Text = g_vOut02
        cmbFor02.SelectedIndex = cmbFor02.FindString(g_vFor02)

        'Spooling3
        txtImp03.Text = g_vImp03
        txtOut03.Text = g_vOut03
        cmbFor03.SelectedIndex = cmbFor03.FindString(g_vFor03)

        'Costumizati
        txtAppName.Text = g_vAppName
        txtAppVersion.Text = g_vAppVersion
        txtAppCopyright.Text = g_vAppCopyright
        txtAppSplash.Text = g_vAppSplash
        txtAppWeb.Text = g_vAppWeb
        txtAppMail.Text = g_vAppMail
        txtAppLogo.Text = g_vAppLogo
        txtAppFacebook.Text = g_vAppFacebook
        txtAppYoutube.Text = g_vAppYoutube

        'checkBox tray bar
        O0024.Checked = g_vTrayBar
        ' Setting these boxes, like the text boxes and combos above, fires handlers that set
        ' g_vOptionsChanged and enable the save button.
        O0025.Checked = g_vDelFile
        'disabilita tasto btnSaveAndExit
        g_vOptionsChanged = False
        ' These two resets have to run after every control is filled; otherwise the form would
        ' open already marked as changed and would ask to save on close even if the user edited
        ' nothing.
        BtnSaveAndExit.Enabled = False
    End Sub

    ''' <summary>
    ''' The form stays open after saving. SaveAll clears g_vOptionsChanged, so closing afterwards asks
    ''' nothing.
    ''' </summary>
    Private Sub BtnSaveAndExit_Click(sender As Object, e As EventArgs) Handles BtnSaveAndExit.Click
        Try
            SaveAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    Private Sub SaveAll()
        'salva lingue se cambiata
        SaveLanguage()
        ' SaveIniFile handles its own errors, so if one write fails SaveAll still goes on, shows
        ' the success message and clears the flag.
        SaveIniFile()
        LoadInitMain()
        MsgBox(IniRead(g_vLanguage, g_vKeyLanguage, "S0002", "", False), MsgBoxStyle.Information, Application.ProductName)
        'disabilita tasto btnSaveAndExit
        BtnSaveAndExit.Enabled = False
        'resettaValore Salva
        g_vOptionsChanged = False
    End Sub

    Private Sub SaveIniFile()
        ' All writes share one Try. If one IniWrite throws, the keys written before it stay in the
        ' file and the ones after it are skipped.
        Try
            IniWrite(g_vConfigPath, g_vKeyGeneral, "InitHPG", TxtInitHPGL.Text, False)
            IniWrite(g_vConfigPath, g_vKeyGeneral, "InitISO", TxtInitISO.Text, False)

            'Spooling
            IniWrite(g_vConfigPath, g_vKeySpooling, "TrayBar", CInt(O0024.CheckState), False)
            IniWrite(g_vConfigPath, g_vKeySpooling, "DelFile", CInt(O0025.CheckState), False)

            'Imp01
            IniWrite(g_vConfigPath, g_vKeySpooling, "Imp01", txtImp01.Text, False)
            IniWrite(g_vConfigPath, g_vKeySpooling, "Out01", txtOut01.Text, False)
            ' The format is stored as the combo's display text, which is what FindString matches
            ' against when LoadInitForm runs next time.
            IniWrite(g_vConfigPath, g_vKeySpooling, "For01", cmbFor01.Text, False)
            'Imp02
            IniWrite(g_vConfigPath, g_vKeySpooling, "Imp02", txtImp02.Text, False)
            IniWrite(g_vConfigPath, g_vKeySpooling, "Out02", txtOut02.Text, False)
            IniWrite(g_vConfigPath, g_vKeySpooling, "For02", cmbFor02.Text, False)
            'Imp03
            IniWrite(g_vConfigPath, g_vKeySpooling, "Imp03", txtImp03.Text, False)
            IniWrite(g_vConfigPath, g_vKeySpooling, "Out03", txtOut03.Text, False)
            IniWrite(g_vConfigPath, g_vKeySpooling, "For03", cmbFor03.Text, False)

            'Costumizati
            IniWrite(g_vConfigPath, g_vKeyCostumization, "AppName", txtAppName.Text, False)
            IniWrite(g_vConfigPath, g_vKeyCostumization, "AppVersion", txtAppVersion.Text, False)
            IniWrite(g_vConfigPath, g_vKeyCostumization, "AppCopyright", txtAppCopyright.Text, False)
            IniWrite(g_vConfigPath, g_vKeyCostumization, "AppSplash", txtAppSplash.Text, False)
            IniWrite(g_vConfigPath, g_vKeyCostumization, "AppWeb", txtAppWeb.Text, False)
            IniWrite(g_vConfigPath, g_vKeyCostumization, "AppMail", txtAppMail.Text, False)
            IniWrite(g_vConfigPath, g_vKeyCostumization, "Applogo", txtAppLogo.Text, False)
            IniWrite(g_vConfigPath, g_vKeyCostumization, "AppFacebook", txtAppFacebook.Text, False)
            IniWrite(g_vConfigPath, g_vKeyCostumization, "AppYoutube", txtAppYoutube.Text, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    Private Sub LoadCombo()
        Try
            CmbLanguage.Items.Clear()
            'Caricamento lingua
            Dim filePaths As String() = Directory.GetFiles(g_vPathLanguage)
            For Each filePath As String In filePaths
                If Path.GetExtension(filePath) = ".lang" Then
                    CmbLanguage.Items.Add(Path.GetFileNameWithoutExtension(filePath))
                End If
            Next

            ' With no prefix match FindString gives -1 and nothing is selected.
            CmbLanguage.SelectedIndex = CmbLanguage.FindString(g_vKeyLanguage)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    Private Sub BtnChangeLanguage_Click(sender As Object, e As EventArgs) Handles BtnChangeLanguage.Click
        Try
            ' This unlocks the language combo for editing. Nothing is applied until a save, which
            ' writes whatever text the combo holds at that moment.
            CmbLanguage.Enabled = True
            BtnSaveAndExit.Enabled = True
            BtnChangeLanguage.Enabled = False
            g_vOptionsChanged = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    Private Sub SaveLanguage()
        Try
            ' The combo text is written on every save, even when the language was never changed,
            ' because SaveAll always calls this method.
            IniWrite(g_vConfigPath, g_vKeyGeneral, "Language", CmbLanguage.Text, False)
            ' This puts the combo and the button back in their locked state, ready for the next
            ' change.
            CmbLanguage.Enabled = False
            BtnChangeLanguage.Enabled = True
            LoadInitMain()
            LoadCombo()
            ' The main form's captions are reloaded here, after LoadInitMain has run, so they come
            ' from the newly chosen language. The captions of this form are not reloaded; they
            ' change the next time it opens.
            FrmMain.LoadLanguage()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try

    End Sub

    Private Sub BtnEditLanguage_Click(sender As Object, e As EventArgs) Handles BtnEditLanguage.Click
        Try
            Dim startInfo As New ProcessStartInfo
            ' This opens the current language file in Notepad for direct editing. Changes only
            ' show once the form's captions are read again.
            startInfo.FileName = "notepad.exe"
            startInfo.Arguments = SystemPath(g_vLanguage)
            Process.Start(startInfo)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    Private Sub BtnNewLanguage_Click(sender As Object, e As EventArgs) Handles BtnNewLanguage.Click
        Try
            'nuova lingua
            Process.Start(g_vPathLanguage)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    Private Sub BtnInitSelectHPGL_Click(sender As Object, e As EventArgs) Handles BtnInitSelectHPGL.Click
        Try
            ' The single FBD dialog is shared by every folder button, so it opens on whichever
            ' folder was picked last, not on the folder in this text box. If the user cancels,
            ' nothing changes and the flag is not set.
            If FBD.ShowDialog = DialogResult.OK Then
                TxtInitHPGL.Text = FBD.SelectedPath
                BtnSaveAndExit.Enabled = True
                g_vOptionsChanged = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try

    End Sub

    Private Sub BtnInitSelectISO_Click(sender As Object, e As EventArgs) Handles BtnInitSelectISO.Click
        Try
            If FBD.ShowDialog = DialogResult.OK Then
                TxtInitISO.Text = FBD.SelectedPath
                BtnSaveAndExit.Enabled = True
                g_vOptionsChanged = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        ' Close raises FormClosing, so unsaved edits are still offered for saving rather than
        ' dropped without asking.
        Me.Close()

    End Sub

#Region "Spooling Insert Import Out and Format"
#Region "Format"
    Private Sub CmbFor01_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFor01.SelectedIndexChanged
        ' This handler also fires when LoadInitForm sets SelectedIndex at startup. It is harmless
        ' there because LoadInitForm clears the flag afterwards.
        g_vOptionsChanged = True
        BtnSaveAndExit.Enabled = True
    End Sub
    Private Sub CmbFor02_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFor02.SelectedIndexChanged
        g_vOptionsChanged = True
        BtnSaveAndExit.Enabled = True
    End Sub
    Private Sub CmbFor03_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFor03.SelectedIndexChanged
        g_vOptionsChanged = True
        BtnSaveAndExit.Enabled = True
    End Sub
#End Region
#Region "Import"
    Private Sub BtnSelectIN1_Click(sender As Object, e As EventArgs) Handles btnSelectIN1.Click
        Try
            If FBD.ShowDialog = DialogResult.OK Then
                ' The text box change sets the flag by hand because the import and output boxes
                ' have no TextChanged handlers shown in this form.
                txtImp01.Text = FBD.SelectedPath
                BtnSaveAndExit.Enabled = True
                g_vOptionsChanged = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    Private Sub BtnSelectIN2_Click(sender As Object, e As EventArgs) Handles btnSelectIN2.Click
        Try
            If FBD.ShowDialog = DialogResult.OK Then
                txtImp02.Text = FBD.SelectedPath
                BtnSaveAndExit.Enabled = True
                g_vOptionsChanged = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    Private Sub BtnSelectIN3_Click(sender As Object, e As EventArgs) Handles btnSelectIN3.Click
        Try
            If FBD.ShowDialog = DialogResult.OK Then
                txtImp03.Text = FBD.SelectedPath
                BtnSaveAndExit.Enabled = True
                g_vOptionsChanged = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

#End Region

#Region "Out"
    Private Sub BtnSelectOUT1_Click(sender As Object, e As EventArgs) Handles btnSelectOUT1.Click
        Try
            If FBD.ShowDialog = DialogResult.OK Then
                txtOut01.Text = FBD.SelectedPath
                BtnSaveAndExit.Enabled = True
                g_vOptionsChanged = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    Private Sub BtnSelectOUT2_Click(sender As Object, e As EventArgs) Handles btnSelectOUT2.Click
        Try
            If FBD.ShowDialog = DialogResult.OK Then
                txtOut02.Text = FBD.SelectedPath
                BtnSaveAndExit.Enabled = True
                g_vOptionsChanged = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub
    Private Sub BtnSelectOUT3_Click(sender As Object, e As EventArgs) Handles btnSelectOUT3.Click
        Try
            If FBD.ShowDialog = DialogResult.OK Then
                txtOut03.Text = FBD.SelectedPath
                BtnSaveAndExit.Enabled = True
                g_vOptionsChanged = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub
#End Region

#End Region

#Region "Costumizzazione"
    Private Sub TxtAppName_TextChanged(sender As Object, e As EventArgs) Handles txtAppName.TextChanged
        ' Every keystroke raises this handler, so typing a single character and deleting it again
        ' still leaves the form marked as changed.
        BtnSaveAndExit.Enabled = True
        g_vOptionsChanged = True
    End Sub

    Private Sub TxtAppVersion_TextChanged(sender As Object, e As EventArgs) Handles txtAppVersion.TextChanged
        BtnSaveAndExit.Enabled = True
        g_vOptionsChanged = True
    End Sub

    Private Sub TxtAppCopyright_TextChanged(sender As Object, e As EventArgs) Handles txtAppCopyright.TextChanged
        BtnSaveAndExit.Enabled = True
        g_vOptionsChanged = True
    End Sub

    Private Sub TxtAppSplash_TextChanged(sender As Object, e As EventArgs) Handles txtAppSplash.TextChanged
        BtnSaveAndExit.Enabled = True
        g_vOptionsChanged = True
    End Sub

    Private Sub TxtAppWeb_TextChanged(sender As Object, e As EventArgs) Handles txtAppWeb.TextChanged
        BtnSaveAndExit.Enabled = True
        g_vOptionsChanged = True
    End Sub

    Private Sub TxtAppMail_TextChanged(sender As Object, e As EventArgs) Handles txtAppMail.TextChanged
        BtnSaveAndExit.Enabled = True
        g_vOptionsChanged = True
    End Sub

    Private Sub TxtAppFacebook_TextChanged(sender As Object, e As EventArgs) Handles txtAppFacebook.TextChanged
        BtnSaveAndExit.Enabled = True
        g_vOptionsChanged = True
    End Sub

    Private Sub TxtAppYoutube_TextChanged(sender As Object, e As EventArgs) Handles txtAppYoutube.TextChanged
        BtnSaveAndExit.Enabled = True
        g_vOptionsChanged = True
    End Sub

    Private Sub BtnSelectSplash_Click(sender As Object, e As EventArgs) Handles btnSelectSplash.Click
        Dim oDLG As New OpenFileDialog
        With oDLG
            ' The dialog is limited to single PNG files and opens in the program's startup folder.
            ' Its title comes from the language file.
            .Title = IniRead(g_vLanguage, g_vKeyLanguage, "S0003", "", False)
            .FileName = ""
            .Multiselect = False
            .Filter = "PNG Files |*.png"
            .InitialDirectory = Application.StartupPath
        End With

        If oDLG.ShowDialog = DialogResult.OK Then
            txtAppSplash.Text = oDLG.FileName
            ' Unlike the other fields, the global is updated at once when a file is picked, so it
            ' keeps the new path even if the form is then closed without saving.
            g_vAppSplash = oDLG.FileName
            BtnSaveAndExit.Enabled = True
            g_vOptionsChanged = True
        End If

    End Sub

    Private Sub BtnAppLogoSelect_Click(sender As Object, e As EventArgs) Handles btnAppLogoSelect.Click
        Dim oDLG As New OpenFileDialog
        With oDLG
            .Title = IniRead(g_vLanguage, g_vKeyLanguage, "S0004", "", False)
            .FileName = ""
            .Multiselect = False
            .Filter = "PNG Files |*.png"
            .InitialDirectory = Application.StartupPath
        End With

        If oDLG.ShowDialog = DialogResult.OK Then
            txtAppLogo.Text = oDLG.FileName
            ' Like the splash path, the logo global is set as soon as a file is chosen, not when
            ' the form is saved.
            g_vAppLogo = oDLG.FileName
            BtnSaveAndExit.Enabled = True
            g_vOptionsChanged = True
        End If
    End Sub

    Private Sub BtnDefault_Click(sender As Object, e As EventArgs) Handles btnDefault.Click

        ' Nothing is reset unless the user confirms with Yes.
        If MsgBox(IniRead(g_vLanguage, g_vKeyLanguage, "S0012", "", False), vbYesNo + MsgBoxStyle.Information, My.Application.Info.AssemblyName) = vbYes Then
            g_vOptionsChanged = True

            TxtInitHPGL.Text = AddBackSlash(g_vPathData) & "Files\HPGL"
            TxtInitISO.Text = AddBackSlash(g_vPathData) & "Files\ISO"

            ' The data path and a literal backslash are joined directly. With g_vPathData
            ' "C:\Data" this gives "C:\Data\Spooling1\Import\", which ends in a backslash, unlike
            ' the two Init paths above.
            txtImp01.Text = g_vPathData & "\Spooling1\Import\"
            txtOut01.Text = g_vPathData & "\Spooling1\Export\"
            cmbFor01.Text = "HP-GL"

            txtImp02.Text = g_vPathData & "\Spooling2\Import\"
            txtOut02.Text = g_vPathData & "\Spooling2\Export\"
            cmbFor02.Text = "HP-GL/2"

            txtImp03.Text = g_vPathData & "\Spooling3\Import\"
            txtOut03.Text = g_vPathData & "\Spooling3\Export\"
            cmbFor03.Text = "ISO Cutter"

            txtAppName.Text = My.Application.Info.AssemblyName
            txtAppVersion.Text = "Ver. " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
            txtAppCopyright.Text = My.Application.Info.Copyright
            txtAppSplash.Text = ""
            txtAppLogo.Text = ""
            txtAppWeb.Text = "https://www.example-software.example"
            txtAppMail.Text = "info@example-software.example"
            txtAppFacebook.Text = "https://www.facebook.com/ExampleSoftware/"
            txtAppYoutube.Text = ""

            ' If a box is already checked, setting Checked to True does not raise CheckedChanged.
            ' The flag is set earlier in this method in any case.
            O0024.Checked = True
            O0025.Checked = True

            ' The defaults are saved at once, so the reset cannot be undone by closing without
            ' saving. SaveAll also shows the saved message and clears the flag.
            SaveAll()
        End If
    End Sub
#End Region

#Region "CheckBox"

    Private Sub O0024_CheckedChanged(sender As Object, e As EventArgs) Handles O0024.CheckedChanged
        ' Both checkboxes only mark the form as changed here. Their state reaches the config file
        ' as CheckState when SaveIniFile runs.
        g_vOptionsChanged = True
        BtnSaveAndExit.Enabled = True
    End Sub

    Private Sub O0025_CheckedChanged(sender As Object, e As EventArgs) Handles O0025.CheckedChanged
        g_vOptionsChanged = True
        BtnSaveAndExit.Enabled = True
    End Sub
#End Region
End Class
