' Opens HP-GL, HP-GL/2, STD, ISO and ASTM files and shows them in the view control, loading each
' one through CaricaFile and then InterpretaTipo with a type code. Results are saved as .hpg with
' SalvaVecchioStile or as a PNG screen capture. A spool mode watches three input folders with
' fswMonitor1 to fswMonitor3 and converts each new file the same way into the matching output
' folder, deleting the input when g_vDelFile is set. Handlers share the g_v globals for paths,
' language file, type codes and flags, and they track state by switching menu, toolbar and tray
' items on and off. Load must run first, because it creates mruList and the folders the other
' handlers use.
Imports System.IO

Public Class FrmMain
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses on MruFileClicked and MruError bind to it. It
    ''' stays Nothing until LoadInitForm creates it, and FormClosing calls Save on it, so both
    ''' depend on Load having run.
    ''' </summary>
    Public WithEvents mruList As BrariLio.MRUMenu

    ''' <summary>
    ''' LoadInitMain runs first because the later steps read g_v globals such as the app name, the
    ''' language file and the folder paths. LoadInitForm must come before any use of mruList, and
    ''' LoadStruttura needs the folder paths already set.
    ''' </summary>
    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call LoadInitMain()
        Call LoadInitForm()
        Call LoadLanguage()
        Call LoadStruttura()
    End Sub

    ''' <summary>
    ''' Makes sure the HP-GL and ISO dialog folders and the three spool input and output pairs
    ''' exist, because the watchers in WatchDogOn and the explorer handlers point at these paths.
    ''' Directory.CreateDirectory also builds missing parent folders. All eight calls share one Try,
    ''' so the first failure skips the remaining folders and shows only a message box.
    ''' </summary>
    Private Sub LoadStruttura()
        Try
            If Not System.IO.Directory.Exists(g_vInitHPGL) Then Directory.CreateDirectory(g_vInitHPGL)
            If Not System.IO.Directory.Exists(g_vInitISO) Then Directory.CreateDirectory(g_vInitISO)
            If Not System.IO.Directory.Exists(g_vImp01) Then Directory.CreateDirectory(g_vImp01)
            If Not System.IO.Directory.Exists(g_vOut01) Then Directory.CreateDirectory(g_vOut01)
            If Not System.IO.Directory.Exists(g_vImp02) Then Directory.CreateDirectory(g_vImp02)
            If Not System.IO.Directory.Exists(g_vOut02) Then Directory.CreateDirectory(g_vOut02)
            If Not System.IO.Directory.Exists(g_vImp03) Then Directory.CreateDirectory(g_vImp03)
            If Not System.IO.Directory.Exists(g_vOut03) Then Directory.CreateDirectory(g_vOut03)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Persists the recent-files list on every close path (M0013, T0013, N0008 or the window box)
    ''' so that mruList.Load in LoadInitForm can restore it on the next start.
    ''' </summary>
    Private Sub Formmain_Closing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        mruList.Save()
    End Sub

    ''' <summary>
    ''' Sets the caption, window position and status text, and builds the recent-files menu.
    ''' LoadLanguage runs after this, so any text assigned here to items it covers is replaced by
    ''' the language file.
    ''' </summary>
    Private Sub LoadInitForm()
        ' This is the base caption that OpenFiles follows with the opened file name.
        Me.Text = g_vAppName & " - " & g_vAppVersion

        Me.StartPosition = FormStartPosition.CenterScreen
        TSL.Text = g_vAppCopyright

        ' The recent-files entries attach under the M0012 menu item, and this form is passed along
        ' with it. MaxItems is set to 3 before Load reads the saved list.
        mruList = New BrariLio.MRUMenu(M0012, Me)
        mruList.MaxItems = 3
        mruList.Load()
    End Sub

    ''' <summary>
    ''' Reopens a recent file and picks the type code from its extension, using the same numbering
    ''' as OpenFiles. For example, "c:\a\part.PLT" gives ".plt", which matches the first branch and
    ''' gives 0, and "job.nc" gives 3. An extension that matches no branch, such as ".txt", keeps 0
    ''' and is read as HP-GL. Code 1 is never chosen here, so every hp or plt file reopens as type
    ''' 0.
    ''' </summary>
    Private Sub MruFileClicked(ByVal mruPath As String) Handles mruList.mruItemClick
        ' Lowercasing lets ".HPGL" and ".hpgl" match alike. Contains is used instead of equality,
        ' so ".hpg", ".hpgl" and ".hp" all hit the "hp" test.
        Dim tipoEstensione As String = Path.GetExtension(mruPath).ToLower()
        Dim tipoFile As Integer = 0
        'carica file HPGL e HPGL2
        If tipoEstensione.Contains("hp") Or tipoEstensione.Contains("plt") Then
            tipoFile = 0
        'Carica file STD
        ElseIf tipoEstensione.Contains(".std") Then
            tipoFile = 2
        'Carica file ISO
        ElseIf tipoEstensione.Contains(".iso") Or tipoEstensione.Contains(".gbr") Or tipoEstensione.Contains(".cut") Or tipoEstensione.Contains(".nc") Then
            tipoFile = 3
        'Carica file ASTM
        ElseIf tipoEstensione.Contains(".astm") Then
            tipoFile = 4
        End If

        'Caricamento File
        Pic.Visible = False
        ' The file is loaded before its type is set. This is the same order that OpenFiles,
        ' LoadNull and ConvertSpoolFile follow, and all four use the 0.1 argument.
        view.CaricaFile(mruPath)
        view.InterpretaTipo(tipoFile, 0.1)
        M0008.Enabled = True
        M0009.Enabled = True

        ' Gives focus back to the form after the menu click.
        Me.Select()
    End Sub

    ''' <summary>
    ''' Receives failures reported by the recent-files menu and shows its error type, message and
    ''' inner exception on three lines joined by carriage returns.
    ''' </summary>
    Private Sub MruError(ex As BrariLio.MRUMenu.MruException) Handles mruList.MruError
        Dim msg As String = "Error: " & ex.ErrorType.ToString & vbCr
        msg = msg & "Message: " & ex.message & vbCr
        msg = msg & "Inner Exception: " & ex.innerException
        MsgBox(msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "MRU Menu Error")
    End Sub

    ''' <summary>
    ''' The value of sValue is both the dialog choice and the type code passed on to InterpretaTipo:
    ''' 0 is HP-GL, 1 is HP-GL/2, 2 is STD, 3 is ISO and 4 is ASTM. The menu and toolbar handlers
    ''' below pass these constants. Any other value shows a dialog with no title, filter or start
    ''' folder.
    ''' </summary>
    Private Sub OpenFiles(ByVal sValue As Short)
        Try
            Dim ofdOpen As New OpenFileDialog

            Select Case sValue
                Case 0
                    With ofdOpen
                        ' Each case reads its dialog title from the language file under its own
                        ' key, S0005 to S0009 for cases 0 to 4.
                        .Title = IniRead(g_vLanguage, g_vKeyLanguage, "S0005", "", False)
                        .FileName = ""

                        .Multiselect = False
                        .Filter = "HP-GL Files (*.hp,*.hpg,*.hpgl,*.plt)|*.hp;*.hpg;*.hpgl;*.plt|Text Files (*.txt,*.text)|*.txt;*.text|All Files (*.*)|*.*"

                        .InitialDirectory = g_vInitHPGL
                    End With
                Case 1
                    With ofdOpen
                        .Title = IniRead(g_vLanguage, g_vKeyLanguage, "S0006", "", False)
                        .FileName = ""

                        .Multiselect = True
                        .Filter = "HP-GL/2 Files (*.hp,*.hpg,*.hpgl,*.plt)|*.hp;*.hpg;*.hpgl;*.plt|Text Files (*.txt,*.text)|*.txt;*.text|All Files (*.*)|*.*"

                        .InitialDirectory = g_vInitHPGL
                    End With
                ' Cases 2 and 4 set no InitialDirectory, so those dialogs open in the dialog's
                ' default folder rather than g_vInitHPGL or g_vInitISO.
                Case 2
                    With ofdOpen
                        .Title = IniRead(g_vLanguage, g_vKeyLanguage, "S0007", "", False)
                        .FileName = ""

                        .Multiselect = False
                        .Filter = "STD Files (*.std)|*.std|Text Files (*.txt,*.text)|*.txt;*.text|All Files (*.*)|*.*"
                    End With
                Case 3
                    With ofdOpen
                        .Title = IniRead(g_vLanguage, g_vKeyLanguage, "S0008", "", False)
                        .FileName = ""

                        .Multiselect = False
                        .Filter = "ISO Files (*.gbr,*.cut,*.iso,*.nc)|*.gbr;*.cut;*.iso;*.nc|Text Files (*.txt,*.text)|*.txt;*.text|All Files (*.*)|*.*"

                        .InitialDirectory = g_vInitISO
                    End With
                Case 4
                    With ofdOpen
                        .Title = IniRead(g_vLanguage, g_vKeyLanguage, "S0009", "", False)
                        .FileName = ""

                        .Multiselect = False
                        .Filter = "ASTM Files (*.astm)|*.astm|Text Files (*.txt,*.text)|*.txt;*.text|All Files (*.*)|*.*"
                    End With
            End Select

            If ofdOpen.ShowDialog = DialogResult.OK Then
                ' Cancelling the dialog or choosing a path that no longer exists leaves the view,
                ' the menus and the caption unchanged.
                If System.IO.File.Exists(ofdOpen.FileName) Then
                    'Caricamento File
                    view.CaricaFile(ofdOpen.FileName)
                    view.InterpretaTipo(sValue, 0.1)
                    ' These items turn on only after CaricaFile and InterpretaTipo return. If
                    ' either call throws, the Catch below runs and the items keep their previous
                    ' state.
                    T0008.Enabled = True
                    M0008.Enabled = True
                    M0011.Enabled = True
                    T0011.Enabled = True

                    ' The path joins the recent list only after a load without exceptions, so a
                    ' file that failed to load is not offered again by MruFileClicked.
                    mruList.AddItem(ofdOpen.FileName)
                    ' Pic is hidden whenever a file is shown; LoadNull is the only place that
                    ' makes it visible again.
                    Pic.Visible = False

                    ' The name follows the base caption that LoadInitForm sets: "App - 1.0 - b.plt".
                    Me.Text = g_vAppName & " - " & g_vAppVersion & " - " & ofdOpen.FileName
                End If
            End If

        Catch ex As Exception
            ' The same message-box pattern is used by every Try in this form: the exception
            ' message with a critical icon.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Writes what the view currently holds to a user-chosen .hpg file through SalvaVecchioStile.
    ''' The success text S0010 is shared with the image export. Afterwards M0008 is switched off,
    ''' the same state LoadNull leaves it in.
    ''' </summary>
    Private Sub SaveFile()
        Try
            Dim sfdSave As New SaveFileDialog

            With sfdSave
                .Title = IniRead(g_vLanguage, g_vKeyLanguage, "S005", "", False)
                .FileName = ""

                ' The single filter means the dialog offers only the .hpg extension, the same one
                ' ConvertSpoolFile uses for spool output.
                .Filter = "HP-GL Files (*.hpg)|*.hpg"
            End With

            If sfdSave.ShowDialog = DialogResult.OK Then
                view.SalvaVecchioStile(sfdSave.FileName)
                MsgBox(IniRead(g_vLanguage, g_vKeyLanguage, "S0010", "", False), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Application.ProductName)
                M0008.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Only records the target path and starts TimerExportImage. The capture itself happens on the
    ''' timer tick, because CopyFromScreen reads screen pixels and the dialog has to be gone from
    ''' over the view by then. Cancelling leaves the timer off and g_vImgPath unchanged.
    ''' </summary>
    Private Sub SaveFileImage()
        Try
            Dim sfdImage As New SaveFileDialog

            With sfdImage
                .Title = IniRead(g_vLanguage, g_vKeyLanguage, "S0011", "", False)
                .FileName = ""

                .Filter = "Image Files (*.png)|*.png"
            End With

            If sfdImage.ShowDialog = DialogResult.OK Then
                g_vImgPath = sfdImage.FileName
                TimerExportImage.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    Private Sub TimerExportImage_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerExportImage.Tick
        ' g_vImgPath is the only link between SaveFileImage and this tick; it holds the last path
        ' chosen. The message follows the save, so it only tells of a file written.
        Try
            ' The Using block disposes the bitmap once Save has written it, including when Save
            ' throws.
            Using btmpImage As Bitmap = TakeScreenShot(view)
                btmpImage.Save(g_vImgPath, System.Drawing.Imaging.ImageFormat.Png)
            End Using
            MsgBox(IniRead(g_vLanguage, g_vKeyLanguage, "S0010", "", False), MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Application.ProductName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a bitmap the size of the given control and fills it with the on-screen pixels of
    ''' view, starting at view's top-left corner mapped to screen coordinates. Because the pixels
    ''' come from the screen, any window overlapping the view at that moment ends up in the image.
    ''' The bitmap is returned undisposed, so the caller owns it.
    ''' </summary>
    Private Function TakeScreenShot(ByVal Control As Control) As Bitmap
        Dim btmpReturn As Bitmap = New Bitmap(Control.Width, Control.Height)

        Using g As Graphics = Graphics.FromImage(btmpReturn)
            ' Source is view's origin in screen coordinates, and the destination is (0,0) in the
            ' bitmap. For a 800x600 view at screen point (120, 90), this copies the rectangle from
            ' (120, 90) to (920, 690).
            g.CopyFromScreen(view.PointToScreen(New Point(0, 0)), New Point(0, 0), New Size(view.Width, view.Height))
        End Using

        ' Switching the timer off here makes each SaveFileImage produce one capture rather than
        ' one per tick.
        TimerExportImage.Enabled = False
        M0009.Enabled = False

        Return btmpReturn
    End Function

    ''' <summary>
    ''' Clears the display by loading the placeholder name "NULLO" as type 1. It then shows Pic
    ''' again, which every load path hides.
    ''' </summary>
    Private Sub LoadNull()
        view.CaricaFile("NULLO")
        view.InterpretaTipo(1, 0.1)
        M0008.Enabled = False

        Pic.Visible = True
    End Sub

    ''' <summary>
    ''' Fills every menu, toolbar and tray caption and tooltip from the language file in
    ''' g_vLanguage. Keys ending in "a" supply tooltips. Toolbar and tray items reuse the menu keys,
    ''' so for example T0019 and N0002 show the same text as M0019. Items with no key in the file
    ''' get the empty default.
    ''' </summary>
    Sub LoadLanguage()
        M0001.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0001", "", False)
        M0002.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0002", "", False)
        M0003.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0003", "", False)
        M0004.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0004", "", False)
        M0005.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0005", "", False)
        M0006.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0006", "", False)
        M0007.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0007", "", False)
        M0008.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0008", "", False)
        M0009.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0009", "", False)
        M0010.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0010", "", False)
        M0011.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0011", "", False)
        M0012.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0012", "", False)
        M0013.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0013", "", False)
        M0014.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0014", "", False)
        M0015.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0015", "", False)
        M0016.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0016", "", False)
        M0017.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0017", "", False)
        M0018.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0018", "", False)
        M0019.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0019", "", False)
        ' All the "in" and "out" sub-items of the three spool slots share M0030 and M0031 in the
        ' menu, toolbar and tray, so one translation covers all of them.
        M0019in.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0030", "", False)
        M0019out.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0031", "", False)
        M0020.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0020", "", False)
        M0020in.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0030", "", False)
        M0020out.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0031", "", False)
        M0021.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0021", "", False)
        M0021in.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0030", "", False)
        M0021out.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0031", "", False)
        M0022.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0022", "", False)
        M0023.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0023", "", False)
        M0023.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0023a", "", False)
        M0024.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0024", "", False)
        M0024.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0024a", "", False)
        M0025.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0025", "", False)
        M0026.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0026", "", False)
        M0027.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0027", "", False)
        M0028.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0028", "", False)
        M0029.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0029", "", False)

        T0002.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0002", "", False)
        T0002.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0002a", "", False)

        T0003.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0003", "", False)
        T0003.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0003a", "", False)

        T0004.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0004", "", False)
        T0004.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0004a", "", False)

        T0005.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0005", "", False)
        T0005.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0005a", "", False)

        T0006.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0006", "", False)
        T0006.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0006a", "", False)

        T0007.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0007", "", False)
        T0007.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0007a", "", False)

        T0008.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0008", "", False)
        T0008.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0008a", "", False)

        T0009.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0009", "", False)
        T0009.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0009a", "", False)

        T0010.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0010", "", False)
        T0010.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0010a", "", False)

        T0011.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0011", "", False)
        T0011.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0011a", "", False)

        T0015.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0015", "", False)
        T0015.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0015a", "", False)

        T0017.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0017", "", False)
        T0017.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0017a", "", False)

        T0018.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0018", "", False)
        T0018.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0018a", "", False)

        T0019.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0019", "", False)
        T0019.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0019a", "", False)
        T0019in.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0030", "", False)
        T0019out.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0031", "", False)

        T0020.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0020", "", False)
        T0020.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0020a", "", False)
        T0020in.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0030", "", False)
        T0020out.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0031", "", False)

        T0021.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0021", "", False)
        T0021.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0021a", "", False)
        T0021in.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0030", "", False)
        T0021out.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0031", "", False)

        T0023.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0023", "", False)
        T0023.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0023a", "", False)

        T0024.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0024", "", False)
        T0024.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0024a", "", False)

        T0025.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0025", "", False)
        T0025.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0025a", "", False)

        T0026.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0026", "", False)
        T0027.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0027", "", False)

        T0013.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0013", "", False)
        T0013.ToolTipText = IniRead(g_vLanguage, g_vKeyLanguage, "M0013a", "", False)

        '*************TRAIBAR*************
        N0001.Text = IniRead(g_vLanguage, g_vKeyLanguage, "N0001", "", False)
        N0002.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0019", "", False)
        N0002in.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0030", "", False)
        N0002out.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0031", "", False)
        N0003.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0020", "", False)
        N0003in.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0030", "", False)
        N0003out.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0031", "", False)
        N0004.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0021", "", False)
        N0004in.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0030", "", False)
        N0004out.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0031", "", False)
        N0005.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0017", "", False)
        N0006.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0018", "", False)
        N0007.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0015", "", False)
        N0008.Text = IniRead(g_vLanguage, g_vKeyLanguage, "M0013", "", False)
    End Sub

    ''' <summary>
    ''' Starts spool mode. It disables starting (M0017, T0017, N0005), the options form (M0015,
    ''' T0015) and M0002/T0002, and enables stopping (M0018, T0018, N0006). Because the options form
    ''' is then unreachable from the menu, the tray route N0007 stops the watchers before opening
    ''' it. Each watcher then sends new files from its input folder to ConvertSpoolFile.
    ''' </summary>
    Private Sub WatchDogOn()
        M0002.Enabled = False
        T0002.Enabled = False

        M0015.Enabled = False
        T0015.Enabled = False

        M0017.Enabled = False
        T0017.Enabled = False

        N0005.Enabled = False

        '********************************************************
        M0018.Enabled = True
        T0018.Enabled = True

        N0006.Enabled = True
        '********************************************************

        fswMonitor1.Path = SystemPath(AddBackSlash(g_vImp01))
        ' "*.*" passes every new file to ConvertSpoolFile whatever its extension; the type used
        ' comes from g_vTipo1-3, not from the name.
        fswMonitor1.Filter = "*.*"
        ' Events are enabled only after Path and Filter are set, so the watcher never reports
        ' files from a previous folder or filter.
        fswMonitor1.EnableRaisingEvents = True

        fswMonitor2.Path = SystemPath(AddBackSlash(g_vImp02))
        fswMonitor2.Filter = "*.*"
        fswMonitor2.EnableRaisingEvents = True

        fswMonitor3.Path = SystemPath(AddBackSlash(g_vImp03))
        fswMonitor3.Filter = "*.*"
        fswMonitor3.EnableRaisingEvents = True
    End Sub

    ''' <summary>
    ''' Exact mirror of WatchDogOn for the same items. Turning EnableRaisingEvents off stops new
    ''' Created events; a ConvertSpoolFile call already running still finishes.
    ''' </summary>
    Private Sub WatchDogOff()
        M0002.Enabled = True
        T0002.Enabled = True

        M0015.Enabled = True
        T0015.Enabled = True

        M0017.Enabled = True
        T0017.Enabled = True

        N0005.Enabled = True

        '********************************************************
        M0018.Enabled = False
        T0018.Enabled = False

        N0006.Enabled = False

        fswMonitor1.EnableRaisingEvents = False
        fswMonitor2.EnableRaisingEvents = False
        fswMonitor3.EnableRaisingEvents = False
        '********************************************************
    End Sub

    ''' <summary>
    ''' Each watcher passes its own type code and slot number. A file dropped into g_vImp02 is
    ''' therefore read with g_vTipo2 and written to g_vOut02 by FswMonitor2_Created.
    ''' </summary>
    Private Sub FswMonitor1_Created(sender As Object, e As FileSystemEventArgs) Handles fswMonitor1.Created
        ConvertSpoolFile(New FileInfo(e.FullPath), e.FullPath, g_vTipo1, 1)
    End Sub

    Private Sub FswMonitor2_Created(sender As Object, e As FileSystemEventArgs) Handles fswMonitor2.Created
        ConvertSpoolFile(New FileInfo(e.FullPath), e.FullPath, g_vTipo2, 2)
    End Sub

    Private Sub FswMonitor3_Created(sender As Object, e As FileSystemEventArgs) Handles fswMonitor3.Created
        ConvertSpoolFile(New FileInfo(e.FullPath), e.FullPath, g_vTipo3, 3)
    End Sub


    ''' <summary>
    ''' The parameter file is used only to test whether the file can be opened exclusively, sFiles
    ''' is the same path as text, sTipo is the type code for InterpretaTipo, and sSpool (1 to 3)
    ''' selects the output folder. The whole body is retried on any exception, so a failed delete
    ''' repeats the load and the save as well. A value of sSpool outside 1 to 3 loads the file but
    ''' saves nothing.
    ''' </summary>
    Private Sub ConvertSpoolFile(ByVal [file] As FileInfo, ByVal sFiles As String, ByVal sTipo As Integer, ByVal sSpool As Integer)
        Dim i As Integer = 0
        Do
            Try
                ' Created fires as soon as the file appears, often while the writer still holds
                ' it. Opening with FileShare.None throws until every other handle is closed, which
                ' sends control to the retry below. The probe handle is closed at once, so it does
                ' not block the load.
                [file].Open(FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
                'Caricamento File
                Dim nFiles As String = Path.GetFileNameWithoutExtension(sFiles)
                view.CaricaFile(sFiles)
                view.InterpretaTipo(sTipo, 0.1)

                Select Case sSpool
                    Case 1
                        view.SalvaVecchioStile(AddBackSlash(g_vOut01) & nFiles & ".hpg")
                        ' The input is deleted only after SalvaVecchioStile returns. If the save
                        ' throws, the source file stays in the input folder.
                        If g_vDelFile = True Then System.IO.File.Delete(sFiles)
                    Case 2
                        view.SalvaVecchioStile(AddBackSlash(g_vOut02) & nFiles & ".hpg")
                        If g_vDelFile = True Then System.IO.File.Delete(sFiles)
                    Case 3
                        view.SalvaVecchioStile(AddBackSlash(g_vOut03) & nFiles & ".hpg")
                        If g_vDelFile = True Then System.IO.File.Delete(sFiles)
                End Select
            Catch ex As Exception
                ' Up to 10 retries after the first attempt, with a 500 ms pause before each. That
                ' is 11 attempts in all, spread over about 5 seconds, before the error is shown.
                ' Sleep blocks the thread that raised the watcher event for that time.
                If i < 10 Then
                    Threading.Thread.Sleep(500)
                    i = i + 1
                    Continue Do
                Else
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Try
            ' Reached after a successful pass or after the final error message. Continue Do skips
            ' it only while retries remain.
            Exit Do
        Loop

    End Sub

    ''' <summary>
    ''' Hides the form and its taskbar button and leaves only the tray icon. N0001 is the tray entry
    ''' that brings the form back.
    ''' </summary>
    Sub TrayBarOn()
        NotifyIcon.Text = g_vAppName & " - Spooling"
        NotifyIcon.Visible = True
        Me.ShowInTaskbar = False
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Menu items and toolbar buttons come in pairs that call the same routine. For the open
    ''' commands, the argument is the type code that OpenFiles passes on to InterpretaTipo.
    ''' </summary>
    Private Sub M0003_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0003.Click
        Call OpenFiles(0)
    End Sub

    Private Sub T0003_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0003.Click
        Call OpenFiles(0)
    End Sub

    Private Sub M0004_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0004.Click
        Call OpenFiles(1)
    End Sub

    Private Sub T0004_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0004.Click
        Call OpenFiles(1)
    End Sub

    Private Sub M0005_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0005.Click
        Call OpenFiles(2)
    End Sub

    Private Sub T0005_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0005.Click
        Call OpenFiles(2)
    End Sub

    Private Sub M0006_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0006.Click
        Call OpenFiles(3)
    End Sub

    Private Sub T0006_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0006.Click
        Call OpenFiles(3)
    End Sub

    Private Sub M0007_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0007.Click
        Call OpenFiles(4)
    End Sub

    Private Sub T0007_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0007.Click
        Call OpenFiles(4)
    End Sub

    ''' <summary>
    ''' M0009 and T0009 save as .hpg; M0010 and T0010 start the PNG export.
    ''' </summary>
    Private Sub M0009_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0009.Click
        Call SaveFile()
    End Sub

    Private Sub T0009_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0009.Click
        Call SaveFile()
    End Sub

    Private Sub M0010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0010.Click
        Call SaveFileImage()
    End Sub

    Private Sub T0010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0010.Click
        Call SaveFileImage()
    End Sub

    ''' <summary>
    ''' M0011 and T0011 clear the view through LoadNull.
    ''' </summary>
    Private Sub M0011_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0011.Click
        Call LoadNull()
    End Sub

    Private Sub T0011_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0011.Click
        Call LoadNull()
    End Sub

    ''' <summary>
    ''' Options are opened modally. While spool mode runs, these items are disabled by WatchDogOn.
    ''' </summary>
    Private Sub M0015_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0015.Click
        FrmOpzione.ShowDialog()
    End Sub

    Private Sub T0015_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0015.Click
        FrmOpzione.ShowDialog()
    End Sub

    ''' <summary>
    ''' When g_vTrayBar is set, the form is hidden first, and then the watchers start.
    ''' </summary>
    Private Sub M0017_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0017.Click
        If g_vTrayBar = True Then Call TrayBarOn()
        Call WatchDogOn()
    End Sub

    Private Sub T0017_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0017.Click
        If g_vTrayBar = True Then Call TrayBarOn()
        Call WatchDogOn()
    End Sub

    ''' <summary>
    ''' Both stop paths switch the start items back on and turn off all three watchers.
    ''' </summary>
    Private Sub M0018_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0018.Click
        Call WatchDogOff()
    End Sub

    Private Sub T0018_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0018.Click
        Call WatchDogOff()
    End Sub

    ''' <summary>
    ''' The in and out items open the spool folders in Explorer: M0019, T0019 and N0002 serve slot
    ''' 1, M0020, T0020 and N0003 serve slot 2, and M0021, T0021 and N0004 serve slot 3, each with
    ''' the same Imp and Out paths that the watchers and ConvertSpoolFile use.
    ''' </summary>
    Private Sub M0019in_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0019in.Click
        Process.Start("explorer.exe", SystemPath(g_vImp01))
    End Sub

    Private Sub M0019out_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0019out.Click
        Process.Start("explorer.exe", SystemPath(g_vOut01))
    End Sub

    Private Sub M0020in_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0020in.Click
        Process.Start("explorer.exe", SystemPath(g_vImp02))
    End Sub

    Private Sub M0020out_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0020out.Click
        Process.Start("explorer.exe", SystemPath(g_vOut02))
    End Sub

    Private Sub M0021in_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0021in.Click
        Process.Start("explorer.exe", SystemPath(g_vImp03))
    End Sub

    Private Sub M0021out_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0021out.Click
        Process.Start("explorer.exe", SystemPath(g_vOut03))
    End Sub

    Private Sub T0019in_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0019in.Click
        Process.Start("explorer.exe", SystemPath(g_vImp01))
    End Sub

    Private Sub T0020in_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0020in.Click
        Process.Start("explorer.exe", SystemPath(g_vImp02))
    End Sub

    Private Sub T0021in_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0021in.Click
        Process.Start("explorer.exe", SystemPath(g_vImp03))
    End Sub

    Private Sub T0019out_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0019out.Click
        Process.Start("explorer.exe", SystemPath(g_vOut01))
    End Sub

    Private Sub T0020out_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0020out.Click
        Process.Start("explorer.exe", SystemPath(g_vOut02))
    End Sub

    Private Sub T0021out_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0021out.Click
        Process.Start("explorer.exe", SystemPath(g_vOut03))
    End Sub

    Private Sub N0002in_Click(ByVal sender As Object, ByVal e As EventArgs) Handles N0002in.Click
        Process.Start("explorer.exe", SystemPath(g_vImp01))
    End Sub

    Private Sub N0003in_Click(ByVal sender As Object, ByVal e As EventArgs) Handles N0003in.Click
        Process.Start("explorer.exe", SystemPath(g_vImp02))
    End Sub

    Private Sub N0004in_Click(ByVal sender As Object, ByVal e As EventArgs) Handles N0004in.Click
        Process.Start("explorer.exe", SystemPath(g_vImp03))
    End Sub

    Private Sub N0002out_Click(ByVal sender As Object, ByVal e As EventArgs) Handles N0002out.Click
        Process.Start("explorer.exe", SystemPath(g_vOut01))
    End Sub

    Private Sub N0003out_Click(ByVal sender As Object, ByVal e As EventArgs) Handles N0003out.Click
        Process.Start("explorer.exe", SystemPath(g_vOut02))
    End Sub

    Private Sub N0004out_Click(ByVal sender As Object, ByVal e As EventArgs) Handles N0004out.Click
        Process.Start("explorer.exe", SystemPath(g_vOut03))
    End Sub

    ''' <summary>
    ''' The about form is shown modally from both the menu and the toolbar.
    ''' </summary>
    Private Sub M0023_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0023.Click
        FrmInfo.ShowDialog()
    End Sub

    Private Sub T0023_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0023.Click
        FrmInfo.ShowDialog()
    End Sub

    ''' <summary>
    ''' The ReadMe and ChangeLog items open text files placed next to the executable.
    ''' </summary>
    Private Sub ReadMeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReadMeToolStripMenuItem.Click
        Process.Start(AddBackSlash(Application.StartupPath) & "ReadMe.txt")
    End Sub

    Private Sub ChangeLogToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChangeLogToolStripMenuItem.Click
        Process.Start(AddBackSlash(Application.StartupPath) & "ChangeLog.txt")
    End Sub

    Private Sub ReadMeToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReadMeToolStripMenuItem1.Click
        Process.Start(AddBackSlash(Application.StartupPath) & "ReadMe.txt")
    End Sub

    Private Sub ChangeLogToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChangeLogToolStripMenuItem1.Click
        Process.Start(AddBackSlash(Application.StartupPath) & "ChangeLog.txt")
    End Sub

    ''' <summary>
    ''' One handler serves both the toolbar button and the menu item named in its Handles clause. It
    ''' opens the Docu folder under g_vPathData in Explorer.
    ''' </summary>
    Private Sub T0024_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles T0024.Click, M0024.Click
        Process.Start("explorer.exe", SystemPath(g_vPathData & "\Docu"))
    End Sub

    ''' <summary>
    ''' Opens the configured public pages through the shell, both from the menu and from the
    ''' toolbar.
    ''' </summary>
    Private Sub M0026_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0026.Click
        Process.Start(g_vAppFacebook)
    End Sub

    Private Sub M0027_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0027.Click
        Process.Start(g_vAppYoutube)
    End Sub

    Private Sub T0026_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0026.Click
        Process.Start(g_vAppFacebook)
    End Sub

    Private Sub T0027_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0027.Click
        Process.Start(g_vAppYoutube)
    End Sub

    ''' <summary>
    ''' Reverses TrayBarOn and brings the form back with its taskbar button. The tray icon's
    ''' visibility is not changed here.
    ''' </summary>
    Private Sub N0001_Click(ByVal sender As Object, ByVal e As EventArgs) Handles N0001.Click
        Me.ShowInTaskbar = True
        Me.Show()
    End Sub

    ''' <summary>
    ''' Starts the watchers from the tray without calling TrayBarOn, so the window stays as it is.
    ''' </summary>
    Private Sub N0005_Click(ByVal sender As Object, ByVal e As EventArgs) Handles N0005.Click
        WatchDogOn()
    End Sub

    Private Sub N0006_Click(ByVal sender As Object, ByVal e As EventArgs) Handles N0006.Click
        WatchDogOff()
    End Sub

    ''' <summary>
    ''' Stops the watchers before showing options, since WatchDogOn keeps M0015 and T0015 disabled
    ''' while spooling.
    ''' </summary>
    Private Sub N0007_Click(ByVal sender As Object, ByVal e As EventArgs) Handles N0007.Click
        WatchDogOff()
        FrmOpzione.ShowDialog()
    End Sub

    ''' <summary>
    ''' Every close path goes through FormClosing, which saves the recent-files list.
    ''' </summary>
    Private Sub N0008_Click(ByVal sender As Object, ByVal e As EventArgs) Handles N0008.Click
        Me.Close()
    End Sub

    Private Sub M0013_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0013.Click
        Me.Close()
    End Sub

    Private Sub T0013_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T0013.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The "mailto:" prefix makes the shell open the default mail program addressed to g_vAppMail.
    ''' </summary>
    Private Sub M0029_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0029.Click
        Process.Start("mailto:" & g_vAppMail)
    End Sub

    Private Sub M0028_Click(ByVal sender As Object, ByVal e As EventArgs) Handles M0028.Click
        Process.Start(g_vAppWeb)
    End Sub
End Class
