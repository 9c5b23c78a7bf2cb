' Loads the program's settings from an INI-style file beside the executable into public module
' fields that the rest of the program reads, creating the file with built-in values when it is
' absent. Field initializers give each setting its default. LoadInitMain then reads each key
' through IniRead, writes the default back through IniWrite when the key reads empty, and copies
' the result into its field. Along the way it creates folders for path settings and maps each
' format name to a number. IniRead and IniWrite wrap the two Win32 profile-string calls declared
' at the top, and LoadInitMain must run before other code relies on the fields or on the splash
' image it sets on FrmMain.Pic.
Imports System.IO


Module ModMain

#Region "Dichiarazione"

    ''' <summary>
    ''' Declared Auto, so the runtime picks the Unicode or ANSI entry point; the API copies the
    ''' value into lpReturnedString, which IniRead passes as a preallocated buffer.
    ''' </summary>
    Private Declare Auto Function GetPrivateProfileString Lib "kernel32.dll" (lpApplicationName As String, lpKeyName As String, lpDefault As String, lpReturnedString As String, nSize As Integer, lpFileName As String) As Integer
    ''' <summary>
    ''' Returns nonzero on success, and IniWrite turns that into a Boolean.
    ''' </summary>
    Private Declare Auto Function WritePrivateProfileString Lib "kernel32.dll" (lpApplicationName As String, lpKeyName As String, lpString As String, lpFileName As String) As Integer

#End Region

#Region "Variabili Pubbliche"


    ' ** Programma
    Public g_vAppName As String = System.Windows.Forms.Application.ProductName
    Public g_vAppVersion As String = "Ver. " & My.Application.Info.Version.Major & "." & _
                                            My.Application.Info.Version.Minor & "." & _
                                            My.Application.Info.Version.Revision
    Public g_vAppCopyright = My.Application.Info.Copyright
    Public g_vAppWeb As String = "http://www.vendor.example"
    Public g_vAppMail As String = "info@vendor.example"
    ''' <summary>
    ''' Stays empty until LoadInitMain finds a non-empty AppSplash key; the logo field below works
    ''' the same way with AppLogo.
    ''' </summary>
    Public g_vAppSplash As String = String.Empty
    Public g_vAppLogo As String = String.Empty

    Public g_vAppFacebook As String = "https://www.facebook.com/examplevendor/"
    Public g_vAppYoutube As String = "https://www.youtube.com/channel/UCexamplechannel000000000"

    ''' <summary>
    ''' Module fields initialize in textual order, so this must come before the paths built from it.
    ''' With startup folder C:\Prog it is C:\Prog\Data, and the next line gives
    ''' C:\Prog\Data\Language\.
    ''' </summary>
    Public g_vPathData As String = AddBackSlash(Application.StartupPath) & "Data"
    Public g_vPathLanguage As String = AddBackSlash(g_vPathData) & "Language\"
    Public g_vInitHPGL As String = AddBackSlash(g_vPathData) & "Files\HPGL"
    Public g_vInitISO As String = AddBackSlash(g_vPathData) & "Files\ISO"

    ''' <summary>
    ''' Uses the product name as it is before any override from the AppName key, so renaming the
    ''' program through the configuration does not move the file.
    ''' </summary>
    Public g_vConfigName As String = g_vAppName & ".conf"
    Public g_vConfigPath As String = Application.StartupPath & "\" & g_vConfigName

    ' Dichiarazione testate
    Public g_vKeyGeneral As String = "Generals"
    ''' <summary>
    ''' Together with g_vKeyGeneral, the three section names under which LoadInitMain and
    ''' CreateNewConfig keep their keys.
    ''' </summary>
    Public g_vKeySpooling As String = "Spooling"
    Public g_vKeyCostumization As String = "Costumization"

    ' Variabili Pubbliche.
    Public g_vOptionsChanged As Boolean = False

    Public g_vImgPath As String = String.Empty

    ''' <summary>
    ''' Codes for the three spoolers' formats, set by LoadInitMain from For01 to For03: HP-GL 0,
    ''' HP-GL/2 1, STD 2, ISO Cutter 3, ASTM 4. Any other name leaves the code as it was.
    ''' </summary>
    Public g_vTipo1 As Integer = 0
    Public g_vTipo2 As Integer = 0
    Public g_vTipo3 As Integer = 0

    ' Lingua.
    Public g_vKeyLanguage As String = "Italiano"

    ' Percorso.
    Public g_vLanguage As String = String.Empty
    ''' <summary>
    ''' Stored in the file as the text True or False and turned back into a Boolean with CBool.
    ''' </summary>
    Public g_vTrayBar As Boolean = True
    Public g_vDelFile As Boolean = True

    ''' <summary>
    ''' With data folder C:\Prog\Data this is C:\Prog\Data\Spooling1\Import\. Each of the three
    ''' spoolers has an import folder, an export folder and a format name, all replaceable from the
    ''' Spooling section.
    ''' </summary>
    Public g_vImp01 As String = g_vPathData & "\Spooling1\Import\"
    Public g_vOut01 As String = g_vPathData & "\Spooling1\Export\"
    Public g_vFor01 As String = "HP-GL/2"

    Public g_vImp02 As String = g_vPathData & "\Spooling2\Import\"
    Public g_vOut02 As String = g_vPathData & "\Spooling2\Export\"
    Public g_vFor02 As String = "ISO Cutter"

    Public g_vImp03 As String = g_vPathData & "\Spooling3\Import\"
    Public g_vOut03 As String = g_vPathData & "\Spooling3\Export\"
    Public g_vFor03 As String = "ASTM"

#End Region

#Region "Metodi per Path"

    Public Function AddBackSlash(sPath As String) As String
        ' IIf returns Object, which is converted back to String. C:\A becomes C:\A\, and C:\A\
        ' comes back unchanged. An empty string becomes a lone backslash, since Right gives an
        ' empty string.
        Return IIf(Right(sPath, 1) = "\", sPath, sPath & "\")
    End Function

    ''' <summary>
    ''' The path with the system's own separator. Under Mono a file watcher and a started program take
    ''' the path as it is, and there a backslash is no separator.
    ''' </summary>
    Public Function SystemPath(sPath As String) As String
        ' On Windows the separator is already a backslash and the text is unchanged; where it is a
        ' slash, Data\Files\HPGL becomes Data/Files/HPGL.
        Return sPath.Replace("\"c, Path.DirectorySeparatorChar)
    End Function

#End Region

#Region "Metodi Pubblici."


    ''' <summary>
    ''' Reads every setting into the module fields. Any exception ends loading at that point with a
    ''' message, so later settings keep their built-in values. Examples are a folder that cannot be
    ''' created or a TrayBar or DelFile value CBool cannot read.
    ''' </summary>
    Public Sub LoadInitMain()
        Dim sOut As String
        Try
' Target of the jump back once CreateNewConfig has written the file.
CaricaConfig:
            If File.Exists(g_vConfigPath) Then

                ' *** Carica lingua ***
                sOut = ModMain.IniRead(g_vConfigPath, g_vKeyGeneral, "Language", "", False)
                If sOut = vbNullString Then
                    ' Only the file changes here. g_vKeyLanguage keeps its built-in value and
                    ' g_vLanguage stays empty for this run, so the written language takes effect
                    ' at the next start.
                    ModMain.IniWrite(g_vConfigPath, g_vKeyGeneral, "Language", "English", False)
                Else
                    g_vKeyLanguage = sOut
                    ' For the language English this is the Language folder path followed by
                    ' English.lang.
                    g_vLanguage = AddBackSlash(g_vPathLanguage) & g_vKeyLanguage & ".lang"
                    If Not File.Exists(g_vLanguage) Then
                        ' The path stays set even though the file is missing, and loading goes on.
                        MsgBox("Sorry but the language select don't exist. :( try to restart a program with another language or check if language is present in: " & vbCrLf & g_vPathLanguage)
                    End If
                End If
                sOut = String.Empty

                ' *** Carica Percorsi DEFAULT ***
                Do
                    ' After writing the default, the loop reads the key again, so on exit sOut
                    ' holds what the file now contains rather than the in-memory default. A write
                    ' that fails ends the loop with the in-memory default.
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeyGeneral, "InitHPG", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeyGeneral, "InitHPG", g_vInitHPGL, False) Then sOut = g_vInitHPGL : Exit Do
                    Else
                        Exit Do
                    End If
                Loop
                g_vInitHPGL = sOut
                ' CreateDirectory also builds any missing parent folders; a path that cannot be
                ' created throws and ends loading through the Catch.
                If Not Directory.Exists(g_vInitHPGL) Then
                    Directory.CreateDirectory(g_vInitHPGL)
                End If

                sOut = String.Empty
                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeyGeneral, "InitISO", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeyGeneral, "InitISO", g_vInitISO, False) Then sOut = g_vInitISO : Exit Do
                    Else
                        Exit Do
                    End If
                Loop
                g_vInitISO = sOut
                If Not Directory.Exists(g_vInitISO) Then
                    Directory.CreateDirectory(g_vInitISO)
                End If


                sOut = String.Empty
                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeySpooling, "TrayBar", "", False)
                    If sOut = vbNullString Then
                        ' The Boolean is written as its text, True or False; after a failed write
                        ' sOut gets the same text from the field.
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "TrayBar", g_vTrayBar, False) Then sOut = g_vTrayBar : Exit Do
                    Else
                        Exit Do
                    End If
                Loop
                ' CBool accepts True or False in any letter case, and numbers, where 0 is False;
                ' other text throws.
                g_vTrayBar = CBool(sOut)


                sOut = String.Empty
                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeySpooling, "DelFile", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "DelFile", g_vDelFile, False) Then sOut = g_vDelFile : Exit Do
                    Else
                        Exit Do
                    End If
                Loop
                g_vDelFile = CBool(sOut)

                sOut = String.Empty
                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeySpooling, "Imp01", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "Imp01", g_vImp01, False) Then sOut = g_vImp01 : Exit Do
                    Else
                        Exit Do
                    End If
                Loop
                ' The path is used exactly as read, without AddBackSlash, so a value stored
                ' without a trailing backslash keeps that form.
                g_vImp01 = sOut
                If Not Directory.Exists(g_vImp01) Then
                    Directory.CreateDirectory(g_vImp01)
                End If

                sOut = String.Empty
                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeySpooling, "Out01", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "Out01", g_vOut01, False) Then sOut = g_vOut01 : Exit Do
                    Else
                        Exit Do
                    End If
                Loop
                g_vOut01 = sOut
                If Not Directory.Exists(g_vOut01) Then
                    Directory.CreateDirectory(g_vOut01)
                End If

                sOut = String.Empty
                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeySpooling, "For01", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "For01", g_vFor01, False) Then sOut = g_vFor01 : Exit Do
                    Else
                        Exit Do
                    End If
                Loop
                ' The name is kept as read, and only the five names below set g_vTipo1; with the
                ' default HP-GL/2 it becomes 1.
                g_vFor01 = sOut
                Select Case sOut
                    Case "HP-GL"
                        g_vTipo1 = 0
                    Case "HP-GL/2"
                        g_vTipo1 = 1
                    Case "STD"
                        g_vTipo1 = 2
                    Case "ISO Cutter"
                        g_vTipo1 = 3
                    Case "ASTM"
                        g_vTipo1 = 4
                End Select

                sOut = String.Empty
                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeySpooling, "Imp02", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "Imp02", g_vImp02, False) Then sOut = g_vImp02 : Exit Do
                    Else
                        Exit Do
                    End If
                Loop
                g_vImp02 = sOut
                If Not Directory.Exists(g_vImp02) Then
                    Directory.CreateDirectory(g_vImp02)
                End If

                sOut = String.Empty
                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeySpooling, "Out02", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "Out02", g_vOut02, False) Then sOut = g_vOut02 : Exit Do
                    Else
                        Exit Do
                    End If
                Loop
                g_vOut02 = sOut
                If Not Directory.Exists(g_vOut02) Then
                    Directory.CreateDirectory(g_vOut02)
                End If

                sOut = String.Empty
                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeySpooling, "For02", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "For02", g_vFor02, False) Then sOut = g_vFor02 : Exit Do
                    Else
                        Exit Do
                    End If
                Loop
                g_vFor02 = sOut
                ' Same mapping as for the first spooler, applied to g_vTipo2.
                Select Case sOut
                    Case "HP-GL"
                        g_vTipo2 = 0
                    Case "HP-GL/2"
                        g_vTipo2 = 1
                    Case "STD"
                        g_vTipo2 = 2
                    Case "ISO Cutter"
                        g_vTipo2 = 3
                    Case "ASTM"
                        g_vTipo2 = 4
                End Select

                sOut = String.Empty
                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeySpooling, "Imp03", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "Imp03", g_vImp03, False) Then sOut = g_vImp03 : Exit Do
                    Else
                        Exit Do
                    End If
                Loop
                g_vImp03 = sOut
                If Not Directory.Exists(g_vImp03) Then
                    Directory.CreateDirectory(g_vImp03)
                End If

                sOut = String.Empty
                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeySpooling, "Out03", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "Out03", g_vOut03, False) Then sOut = g_vOut03 : Exit Do
                    Else
                        Exit Do
                    End If
                Loop
                g_vOut03 = sOut
                If Not Directory.Exists(g_vOut03) Then
                    Directory.CreateDirectory(g_vOut03)
                End If

                sOut = String.Empty
                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeySpooling, "For03", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "For03", g_vFor03, False) Then sOut = g_vFor03 : Exit Do
                    Else
                        Exit Do
                    End If
                Loop
                g_vFor03 = sOut
                ' Same mapping again, applied to g_vTipo3.
                Select Case sOut
                    Case "HP-GL"
                        g_vTipo3 = 0
                    Case "HP-GL/2"
                        g_vTipo3 = 1
                    Case "STD"
                        g_vTipo3 = 2
                    Case "ISO Cutter"
                        g_vTipo3 = 3
                    Case "ASTM"
                        g_vTipo3 = 4
                End Select

                sOut = String.Empty
                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeyCostumization, "AppName", "", False)
                    If sOut = vbNullString Then
                        ' Unlike the path keys, a failed write here exits and keeps the built-in
                        ' value. A successful one loops, so the value is read back and taken from
                        ' the file.
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppName", g_vAppName, False) Then Exit Do
                    Else
                        g_vAppName = sOut
                        Exit Do
                    End If
                Loop

                ' sOut is not reset before this loop because each pass assigns it before testing
                ' it.
                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeyCostumization, "AppVersion", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppVersion", g_vAppVersion, False) Then Exit Do
                    Else
                        g_vAppVersion = sOut
                        Exit Do
                    End If
                Loop

                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeyCostumization, "AppCopyright", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppCopyright", g_vAppCopyright, False) Or g_vAppCopyright = vbNullString Then Exit Do
                    Else
                        g_vAppCopyright = sOut
                        Exit Do
                    End If
                Loop

                ' No loop here, because the default is empty and reading it back would give empty
                ' again. An empty key leaves the picture as it was.
                sOut = ModMain.IniRead(g_vConfigPath, g_vKeyCostumization, "AppSplash", "", False)
                If sOut = vbNullString Then
                    ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppSplash", "", False)
                Else
                    g_vAppSplash = sOut
                    If File.Exists(sOut) Then
                        ' Loads the configured image file; a path that is set but names no
                        ' existing file falls back to the embedded splash resource.
                        FrmMain.Pic.Image = System.Drawing.Image.FromFile(sOut)
                    Else
                        FrmMain.Pic.Image = My.Resources.QualaRen_Splash
                    End If
                End If

                sOut = ModMain.IniRead(g_vConfigPath, g_vKeyCostumization, "AppLogo", "", False)
                If sOut = vbNullString Then
                    ' Profile key names are matched without regard to letter case, so this writes
                    ' the same AppLogo key read above.
                    ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "Applogo", "", False)
                Else
                    ' Only the path is stored; this module does not load the logo image.
                    g_vAppLogo = sOut
                End If

                ' The link and mail keys below follow the same pattern as AppName: keep the file's
                ' value, or write the built-in one and read it back.
                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeyCostumization, "AppWeb", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppWeb", g_vAppWeb, False) Then Exit Do
                    Else
                        g_vAppWeb = sOut
                        Exit Do
                    End If
                Loop

                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeyCostumization, "AppMail", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppMail", g_vAppMail, False) Then Exit Do
                    Else
                        g_vAppMail = sOut
                        Exit Do
                    End If
                Loop

                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeyCostumization, "AppFacebook", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppFacebook", g_vAppFacebook, False) Then Exit Do
                    Else
                        g_vAppFacebook = sOut
                        Exit Do
                    End If
                Loop

                Do
                    sOut = ModMain.IniRead(g_vConfigPath, g_vKeyCostumization, "AppYoutube", "", False)
                    If sOut = vbNullString Then
                        If Not ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppYoutube", g_vAppYoutube, False) Then Exit Do
                    Else
                        g_vAppYoutube = sOut
                        Exit Do
                    End If
                Loop


            Else
                ' Writes every key with its built-in value, then jumps back to read them as if the
                ' file had always existed. If ReadMe.txt is missing, Process.Start throws and the
                ' reload is skipped by the Catch. A file that could not be created is not read, and
                ' the built-in values stay.
                CreateNewConfig()
                Process.Start(AddBackSlash(Application.StartupPath) & "ReadMe.txt")
                If File.Exists(g_vConfigPath) Then GoTo CaricaConfig
            End If
        Catch ex As Exception
            ' Shows the error and returns. Settings read before the failure stay in the fields,
            ' and the rest keep their built-in values.
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.InnerException)
        End Try

    End Sub

#End Region

#Region "Metodi Privati."

    ''' <summary>
    ''' Writes every key LoadInitMain reads, using the field values at call time, which on first
    ''' start are the built-in ones. Each write's result is ignored; LoadInitMain only checks
    ''' afterwards whether the file exists. Splash and logo are written empty.
    ''' </summary>
    Private Sub CreateNewConfig()
        ' *** Carica lingua ***
        ModMain.IniWrite(g_vConfigPath, g_vKeyGeneral, "Language", "English", False)
        ' *** Carica Percorsi DEFAULT ***
        ModMain.IniWrite(g_vConfigPath, g_vKeyGeneral, "InitHPG", g_vInitHPGL, False)
        ModMain.IniWrite(g_vConfigPath, g_vKeyGeneral, "InitISO", g_vInitISO, False)

        ' Booleans go to the file as the text True or False, the form CBool reads back.
        ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "TrayBar", g_vTrayBar, False)
        ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "DelFile", g_vDelFile, False)

        ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "Imp01", g_vImp01, False)
        ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "Out01", g_vOut01, False)
        ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "For01", g_vFor01, False)

        ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "Imp02", g_vImp02, False)
        ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "Out02", g_vOut02, False)
        ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "For02", g_vFor02, False)

        ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "Imp03", g_vImp03, False)
        ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "Out03", g_vOut03, False)
        ModMain.IniWrite(g_vConfigPath, g_vKeySpooling, "For03", g_vFor03, False)

        ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppName", g_vAppName, False)
        ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppVersion", g_vAppVersion, False)
        ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppCopyright", g_vAppCopyright, False)
        ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppSplash", "", False)
        ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppLogo", "", False)
        ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppWeb", g_vAppWeb, False)
        ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppMail", g_vAppMail, False)
        ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppFacebook", g_vAppFacebook, False)
        ModMain.IniWrite(g_vConfigPath, g_vKeyCostumization, "AppYoutube", g_vAppYoutube, False)
    End Sub

#End Region

#Region "Metodi INI."


    ' Legge dati
    Friend Function IniRead(ByVal Filename As String, ByVal Section As String, ByVal Key As String, Optional ByVal lpDefault As String = "", Optional ByVal bRaiseError As Boolean = False) As String
        ' The API fills this preallocated buffer. Its 255 characters include the terminating null,
        ' so at most 254 characters come back and longer values are cut.
        Dim sBuffer As New String(" "c, 255)
        Dim lSizeRead = GetPrivateProfileString(Section, Key, lpDefault, sBuffer, sBuffer.Length, Filename)
        ' Zero means the file or key is missing, or the value is empty; with an empty default
        ' these cannot be told apart. Every call in this module passes False, so it returns an
        ' empty string instead of throwing.
        If lSizeRead = 0 Then
            ' Verifica se chiamare errore
            If bRaiseError Then
                Dim sErrore As String
                If File.Exists(Filename) = False Then
                    sErrore = "Impossibile aprire il file INI" & Filename
                Else
                    sErrore = "La sezione o la chiave sono errate oppure l’accesso al file non è consentito"
                End If
                Throw New Exception(sErrore)
            End If
        End If
        ' Keeps only the characters the API reported and drops the unused space padding.
        Return sBuffer.Substring(0, lSizeRead)
    End Function

    '   Scive dati
    Friend Function IniWrite(ByVal Filename As String, ByVal Section As String, ByVal Key As String, ByVal Value As String, Optional ByVal bRaiseError As Boolean = False) As Boolean
        Dim iRetVal As Integer
        Dim sErrore As String
        ' The API creates the file and the section when they are absent, as long as the folder
        ' exists.
        iRetVal = WritePrivateProfileString(Section, Key, Value, Filename)
        If iRetVal = 0 And bRaiseError Then
            If File.Exists(Filename) = False Then
                sErrore = "Impossibile aprire il file INI" & Filename
            Else
                sErrore = "Accesso al file non consentito"
            End If
            Throw New Exception(sErrore)
        End If
        ' True on success; with bRaiseError False, a failure is reported only through this result.
        Return iRetVal <> 0
    End Function

#End Region


End Module
