<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmOpzione
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOpzione))
        Me.btnDefault = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnSaveAndExit = New System.Windows.Forms.Button()
        Me.Opzioni = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.O0023 = New System.Windows.Forms.GroupBox()
        Me.O0024 = New System.Windows.Forms.CheckBox()
        Me.O0001 = New System.Windows.Forms.GroupBox()
        Me.BtnEditLanguage = New System.Windows.Forms.Button()
        Me.BtnNewLanguage = New System.Windows.Forms.Button()
        Me.BtnChangeLanguage = New System.Windows.Forms.Button()
        Me.CmbLanguage = New System.Windows.Forms.ComboBox()
        Me.O0005 = New System.Windows.Forms.GroupBox()
        Me.BtnInitSelectISO = New System.Windows.Forms.Button()
        Me.TxtInitISO = New System.Windows.Forms.TextBox()
        Me.LbISO = New System.Windows.Forms.Label()
        Me.BtnInitSelectHPGL = New System.Windows.Forms.Button()
        Me.TxtInitHPGL = New System.Windows.Forms.TextBox()
        Me.LbHPGL = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.gb3 = New System.Windows.Forms.GroupBox()
        Me.f3 = New System.Windows.Forms.Label()
        Me.cmbFor03 = New System.Windows.Forms.ComboBox()
        Me.btnSelectOUT3 = New System.Windows.Forms.Button()
        Me.txtOut03 = New System.Windows.Forms.TextBox()
        Me.o3 = New System.Windows.Forms.Label()
        Me.btnSelectIN3 = New System.Windows.Forms.Button()
        Me.txtImp03 = New System.Windows.Forms.TextBox()
        Me.i3 = New System.Windows.Forms.Label()
        Me.gb2 = New System.Windows.Forms.GroupBox()
        Me.f2 = New System.Windows.Forms.Label()
        Me.cmbFor02 = New System.Windows.Forms.ComboBox()
        Me.btnSelectOUT2 = New System.Windows.Forms.Button()
        Me.txtOut02 = New System.Windows.Forms.TextBox()
        Me.o2 = New System.Windows.Forms.Label()
        Me.btnSelectIN2 = New System.Windows.Forms.Button()
        Me.txtImp02 = New System.Windows.Forms.TextBox()
        Me.i2 = New System.Windows.Forms.Label()
        Me.gb1 = New System.Windows.Forms.GroupBox()
        Me.f1 = New System.Windows.Forms.Label()
        Me.cmbFor01 = New System.Windows.Forms.ComboBox()
        Me.btnSelectOUT1 = New System.Windows.Forms.Button()
        Me.txtOut01 = New System.Windows.Forms.TextBox()
        Me.o1 = New System.Windows.Forms.Label()
        Me.btnSelectIN1 = New System.Windows.Forms.Button()
        Me.txtImp01 = New System.Windows.Forms.TextBox()
        Me.i1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lbYoutube = New System.Windows.Forms.Label()
        Me.txtAppYoutube = New System.Windows.Forms.TextBox()
        Me.txtAppFacebook = New System.Windows.Forms.TextBox()
        Me.lbFacebook = New System.Windows.Forms.Label()
        Me.btnAppLogoSelect = New System.Windows.Forms.Button()
        Me.txtAppLogo = New System.Windows.Forms.TextBox()
        Me.lbLogo = New System.Windows.Forms.Label()
        Me.lbMail = New System.Windows.Forms.Label()
        Me.txtAppMail = New System.Windows.Forms.TextBox()
        Me.txtAppWeb = New System.Windows.Forms.TextBox()
        Me.lbWeb = New System.Windows.Forms.Label()
        Me.txtAppCopyright = New System.Windows.Forms.TextBox()
        Me.lbAppCopyright = New System.Windows.Forms.Label()
        Me.btnSelectSplash = New System.Windows.Forms.Button()
        Me.txtAppSplash = New System.Windows.Forms.TextBox()
        Me.lbSplash = New System.Windows.Forms.Label()
        Me.txtAppVersion = New System.Windows.Forms.TextBox()
        Me.lbAppVersion = New System.Windows.Forms.Label()
        Me.txtAppName = New System.Windows.Forms.TextBox()
        Me.lbAppName = New System.Windows.Forms.Label()
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog()
        Me.O0025 = New System.Windows.Forms.CheckBox()
        Me.Opzioni.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.O0023.SuspendLayout()
        Me.O0001.SuspendLayout()
        Me.O0005.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.gb3.SuspendLayout()
        Me.gb2.SuspendLayout()
        Me.gb1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnDefault
        '
        Me.btnDefault.Location = New System.Drawing.Point(17, 437)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(103, 23)
        Me.btnDefault.TabIndex = 7
        Me.btnDefault.Text = "Reset Default"
        Me.btnDefault.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(745, 437)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(77, 23)
        Me.BtnCancel.TabIndex = 6
        Me.BtnCancel.Text = "Esci"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnSaveAndExit
        '
        Me.BtnSaveAndExit.Enabled = False
        Me.BtnSaveAndExit.Location = New System.Drawing.Point(596, 437)
        Me.BtnSaveAndExit.Name = "BtnSaveAndExit"
        Me.BtnSaveAndExit.Size = New System.Drawing.Size(142, 23)
        Me.BtnSaveAndExit.TabIndex = 5
        Me.BtnSaveAndExit.Text = "Salva"
        Me.BtnSaveAndExit.UseVisualStyleBackColor = True
        '
        'Opzioni
        '
        Me.Opzioni.Controls.Add(Me.TabPage1)
        Me.Opzioni.Controls.Add(Me.TabPage3)
        Me.Opzioni.Controls.Add(Me.TabPage2)
        Me.Opzioni.Location = New System.Drawing.Point(12, 12)
        Me.Opzioni.Name = "Opzioni"
        Me.Opzioni.SelectedIndex = 0
        Me.Opzioni.Size = New System.Drawing.Size(814, 419)
        Me.Opzioni.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.O0023)
        Me.TabPage1.Controls.Add(Me.O0001)
        Me.TabPage1.Controls.Add(Me.O0005)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(806, 393)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Opzioni"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'O0023
        '
        Me.O0023.Controls.Add(Me.O0025)
        Me.O0023.Controls.Add(Me.O0024)
        Me.O0023.Location = New System.Drawing.Point(7, 164)
        Me.O0023.Name = "O0023"
        Me.O0023.Size = New System.Drawing.Size(791, 73)
        Me.O0023.TabIndex = 2
        Me.O0023.TabStop = False
        Me.O0023.Text = "GBGenerali"
        '
        'O0024
        '
        Me.O0024.AutoSize = True
        Me.O0024.Location = New System.Drawing.Point(7, 20)
        Me.O0024.Name = "O0024"
        Me.O0024.Size = New System.Drawing.Size(46, 17)
        Me.O0024.TabIndex = 0
        Me.O0024.Text = "ck1"
        Me.O0024.UseVisualStyleBackColor = True
        '
        'O0001
        '
        Me.O0001.Controls.Add(Me.BtnEditLanguage)
        Me.O0001.Controls.Add(Me.BtnNewLanguage)
        Me.O0001.Controls.Add(Me.BtnChangeLanguage)
        Me.O0001.Controls.Add(Me.CmbLanguage)
        Me.O0001.Location = New System.Drawing.Point(7, 7)
        Me.O0001.Name = "O0001"
        Me.O0001.Size = New System.Drawing.Size(791, 65)
        Me.O0001.TabIndex = 1
        Me.O0001.TabStop = False
        Me.O0001.Text = "Lingua"
        '
        'BtnEditLanguage
        '
        Me.BtnEditLanguage.Location = New System.Drawing.Point(303, 30)
        Me.BtnEditLanguage.Name = "BtnEditLanguage"
        Me.BtnEditLanguage.Size = New System.Drawing.Size(87, 23)
        Me.BtnEditLanguage.TabIndex = 5
        Me.BtnEditLanguage.Text = "Modifica"
        Me.BtnEditLanguage.UseVisualStyleBackColor = True
        '
        'BtnNewLanguage
        '
        Me.BtnNewLanguage.Location = New System.Drawing.Point(607, 30)
        Me.BtnNewLanguage.Name = "BtnNewLanguage"
        Me.BtnNewLanguage.Size = New System.Drawing.Size(177, 23)
        Me.BtnNewLanguage.TabIndex = 4
        Me.BtnNewLanguage.Text = "Apri Cartella Lingua"
        Me.BtnNewLanguage.UseVisualStyleBackColor = True
        '
        'BtnChangeLanguage
        '
        Me.BtnChangeLanguage.Location = New System.Drawing.Point(209, 30)
        Me.BtnChangeLanguage.Name = "BtnChangeLanguage"
        Me.BtnChangeLanguage.Size = New System.Drawing.Size(87, 23)
        Me.BtnChangeLanguage.TabIndex = 3
        Me.BtnChangeLanguage.Text = "Cambia"
        Me.BtnChangeLanguage.UseVisualStyleBackColor = True
        '
        'CmbLanguage
        '
        Me.CmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLanguage.Enabled = False
        Me.CmbLanguage.FormattingEnabled = True
        Me.CmbLanguage.Location = New System.Drawing.Point(7, 30)
        Me.CmbLanguage.Name = "CmbLanguage"
        Me.CmbLanguage.Size = New System.Drawing.Size(193, 21)
        Me.CmbLanguage.TabIndex = 2
        '
        'O0005
        '
        Me.O0005.Controls.Add(Me.BtnInitSelectISO)
        Me.O0005.Controls.Add(Me.TxtInitISO)
        Me.O0005.Controls.Add(Me.LbISO)
        Me.O0005.Controls.Add(Me.BtnInitSelectHPGL)
        Me.O0005.Controls.Add(Me.TxtInitHPGL)
        Me.O0005.Controls.Add(Me.LbHPGL)
        Me.O0005.Location = New System.Drawing.Point(7, 78)
        Me.O0005.Name = "O0005"
        Me.O0005.Size = New System.Drawing.Size(791, 80)
        Me.O0005.TabIndex = 0
        Me.O0005.TabStop = False
        Me.O0005.Text = "Percorsi Default"
        '
        'BtnInitSelectISO
        '
        Me.BtnInitSelectISO.Location = New System.Drawing.Point(728, 47)
        Me.BtnInitSelectISO.Name = "BtnInitSelectISO"
        Me.BtnInitSelectISO.Size = New System.Drawing.Size(56, 21)
        Me.BtnInitSelectISO.TabIndex = 18
        Me.BtnInitSelectISO.Text = "..."
        Me.BtnInitSelectISO.UseVisualStyleBackColor = True
        '
        'TxtInitISO
        '
        Me.TxtInitISO.Enabled = False
        Me.TxtInitISO.Location = New System.Drawing.Point(145, 47)
        Me.TxtInitISO.Name = "TxtInitISO"
        Me.TxtInitISO.Size = New System.Drawing.Size(576, 21)
        Me.TxtInitISO.TabIndex = 17
        '
        'LbISO
        '
        Me.LbISO.AutoSize = True
        Me.LbISO.Location = New System.Drawing.Point(41, 51)
        Me.LbISO.Name = "LbISO"
        Me.LbISO.Size = New System.Drawing.Size(83, 13)
        Me.LbISO.TabIndex = 16
        Me.LbISO.Text = "Percorso ISO"
        '
        'BtnInitSelectHPGL
        '
        Me.BtnInitSelectHPGL.Location = New System.Drawing.Point(728, 20)
        Me.BtnInitSelectHPGL.Name = "BtnInitSelectHPGL"
        Me.BtnInitSelectHPGL.Size = New System.Drawing.Size(56, 21)
        Me.BtnInitSelectHPGL.TabIndex = 15
        Me.BtnInitSelectHPGL.Text = "..."
        Me.BtnInitSelectHPGL.UseVisualStyleBackColor = True
        '
        'TxtInitHPGL
        '
        Me.TxtInitHPGL.Enabled = False
        Me.TxtInitHPGL.Location = New System.Drawing.Point(145, 20)
        Me.TxtInitHPGL.Name = "TxtInitHPGL"
        Me.TxtInitHPGL.Size = New System.Drawing.Size(576, 21)
        Me.TxtInitHPGL.TabIndex = 14
        '
        'LbHPGL
        '
        Me.LbHPGL.AutoSize = True
        Me.LbHPGL.Location = New System.Drawing.Point(17, 24)
        Me.LbHPGL.Name = "LbHPGL"
        Me.LbHPGL.Size = New System.Drawing.Size(103, 13)
        Me.LbHPGL.TabIndex = 13
        Me.LbHPGL.Text = "Percorso HPGL/2"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.gb3)
        Me.TabPage3.Controls.Add(Me.gb2)
        Me.TabPage3.Controls.Add(Me.gb1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(806, 393)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Spooling"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'gb3
        '
        Me.gb3.Controls.Add(Me.f3)
        Me.gb3.Controls.Add(Me.cmbFor03)
        Me.gb3.Controls.Add(Me.btnSelectOUT3)
        Me.gb3.Controls.Add(Me.txtOut03)
        Me.gb3.Controls.Add(Me.o3)
        Me.gb3.Controls.Add(Me.btnSelectIN3)
        Me.gb3.Controls.Add(Me.txtImp03)
        Me.gb3.Controls.Add(Me.i3)
        Me.gb3.Location = New System.Drawing.Point(14, 269)
        Me.gb3.Name = "gb3"
        Me.gb3.Size = New System.Drawing.Size(778, 110)
        Me.gb3.TabIndex = 2
        Me.gb3.TabStop = False
        Me.gb3.Text = "Spoling 3"
        '
        'f3
        '
        Me.f3.AutoSize = True
        Me.f3.Location = New System.Drawing.Point(7, 75)
        Me.f3.Name = "f3"
        Me.f3.Size = New System.Drawing.Size(134, 13)
        Me.f3.TabIndex = 17
        Me.f3.Text = "Formato Importazione"
        '
        'cmbFor03
        '
        Me.cmbFor03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFor03.FormattingEnabled = True
        Me.cmbFor03.Items.AddRange(New Object() {"HP-GL", "HP-GL/2", "STD", "ISO Cutter", "ASTM"})
        Me.cmbFor03.Location = New System.Drawing.Point(170, 72)
        Me.cmbFor03.Name = "cmbFor03"
        Me.cmbFor03.Size = New System.Drawing.Size(140, 21)
        Me.cmbFor03.TabIndex = 16
        '
        'btnSelectOUT3
        '
        Me.btnSelectOUT3.Location = New System.Drawing.Point(708, 41)
        Me.btnSelectOUT3.Name = "btnSelectOUT3"
        Me.btnSelectOUT3.Size = New System.Drawing.Size(56, 21)
        Me.btnSelectOUT3.TabIndex = 15
        Me.btnSelectOUT3.Text = "..."
        Me.btnSelectOUT3.UseVisualStyleBackColor = True
        '
        'txtOut03
        '
        Me.txtOut03.Enabled = False
        Me.txtOut03.Location = New System.Drawing.Point(170, 41)
        Me.txtOut03.Name = "txtOut03"
        Me.txtOut03.Size = New System.Drawing.Size(530, 21)
        Me.txtOut03.TabIndex = 14
        '
        'o3
        '
        Me.o3.AutoSize = True
        Me.o3.Location = New System.Drawing.Point(30, 44)
        Me.o3.Name = "o3"
        Me.o3.Size = New System.Drawing.Size(114, 13)
        Me.o3.TabIndex = 13
        Me.o3.Text = "Percorso di Import"
        '
        'btnSelectIN3
        '
        Me.btnSelectIN3.Location = New System.Drawing.Point(708, 14)
        Me.btnSelectIN3.Name = "btnSelectIN3"
        Me.btnSelectIN3.Size = New System.Drawing.Size(56, 21)
        Me.btnSelectIN3.TabIndex = 12
        Me.btnSelectIN3.Text = "..."
        Me.btnSelectIN3.UseVisualStyleBackColor = True
        '
        'txtImp03
        '
        Me.txtImp03.Enabled = False
        Me.txtImp03.Location = New System.Drawing.Point(170, 14)
        Me.txtImp03.Name = "txtImp03"
        Me.txtImp03.Size = New System.Drawing.Size(530, 21)
        Me.txtImp03.TabIndex = 11
        '
        'i3
        '
        Me.i3.AutoSize = True
        Me.i3.Location = New System.Drawing.Point(30, 18)
        Me.i3.Name = "i3"
        Me.i3.Size = New System.Drawing.Size(114, 13)
        Me.i3.TabIndex = 10
        Me.i3.Text = "Percorso di Import"
        '
        'gb2
        '
        Me.gb2.Controls.Add(Me.f2)
        Me.gb2.Controls.Add(Me.cmbFor02)
        Me.gb2.Controls.Add(Me.btnSelectOUT2)
        Me.gb2.Controls.Add(Me.txtOut02)
        Me.gb2.Controls.Add(Me.o2)
        Me.gb2.Controls.Add(Me.btnSelectIN2)
        Me.gb2.Controls.Add(Me.txtImp02)
        Me.gb2.Controls.Add(Me.i2)
        Me.gb2.Location = New System.Drawing.Point(14, 136)
        Me.gb2.Name = "gb2"
        Me.gb2.Size = New System.Drawing.Size(778, 110)
        Me.gb2.TabIndex = 1
        Me.gb2.TabStop = False
        Me.gb2.Text = "Spoling 2"
        '
        'f2
        '
        Me.f2.AutoSize = True
        Me.f2.Location = New System.Drawing.Point(7, 75)
        Me.f2.Name = "f2"
        Me.f2.Size = New System.Drawing.Size(134, 13)
        Me.f2.TabIndex = 17
        Me.f2.Text = "Formato Importazione"
        '
        'cmbFor02
        '
        Me.cmbFor02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFor02.FormattingEnabled = True
        Me.cmbFor02.Items.AddRange(New Object() {"HP-GL", "HP-GL/2", "STD", "ISO Cutter", "ASTM"})
        Me.cmbFor02.Location = New System.Drawing.Point(170, 72)
        Me.cmbFor02.Name = "cmbFor02"
        Me.cmbFor02.Size = New System.Drawing.Size(140, 21)
        Me.cmbFor02.TabIndex = 16
        '
        'btnSelectOUT2
        '
        Me.btnSelectOUT2.Location = New System.Drawing.Point(708, 41)
        Me.btnSelectOUT2.Name = "btnSelectOUT2"
        Me.btnSelectOUT2.Size = New System.Drawing.Size(56, 21)
        Me.btnSelectOUT2.TabIndex = 15
        Me.btnSelectOUT2.Text = "..."
        Me.btnSelectOUT2.UseVisualStyleBackColor = True
        '
        'txtOut02
        '
        Me.txtOut02.Enabled = False
        Me.txtOut02.Location = New System.Drawing.Point(170, 41)
        Me.txtOut02.Name = "txtOut02"
        Me.txtOut02.Size = New System.Drawing.Size(530, 21)
        Me.txtOut02.TabIndex = 14
        '
        'o2
        '
        Me.o2.AutoSize = True
        Me.o2.Location = New System.Drawing.Point(30, 44)
        Me.o2.Name = "o2"
        Me.o2.Size = New System.Drawing.Size(114, 13)
        Me.o2.TabIndex = 13
        Me.o2.Text = "Percorso di Import"
        '
        'btnSelectIN2
        '
        Me.btnSelectIN2.Location = New System.Drawing.Point(708, 14)
        Me.btnSelectIN2.Name = "btnSelectIN2"
        Me.btnSelectIN2.Size = New System.Drawing.Size(56, 21)
        Me.btnSelectIN2.TabIndex = 12
        Me.btnSelectIN2.Text = "..."
        Me.btnSelectIN2.UseVisualStyleBackColor = True
        '
        'txtImp02
        '
        Me.txtImp02.Enabled = False
        Me.txtImp02.Location = New System.Drawing.Point(170, 14)
        Me.txtImp02.Name = "txtImp02"
        Me.txtImp02.Size = New System.Drawing.Size(530, 21)
        Me.txtImp02.TabIndex = 11
        '
        'i2
        '
        Me.i2.AutoSize = True
        Me.i2.Location = New System.Drawing.Point(30, 18)
        Me.i2.Name = "i2"
        Me.i2.Size = New System.Drawing.Size(114, 13)
        Me.i2.TabIndex = 10
        Me.i2.Text = "Percorso di Import"
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.f1)
        Me.gb1.Controls.Add(Me.cmbFor01)
        Me.gb1.Controls.Add(Me.btnSelectOUT1)
        Me.gb1.Controls.Add(Me.txtOut01)
        Me.gb1.Controls.Add(Me.o1)
        Me.gb1.Controls.Add(Me.btnSelectIN1)
        Me.gb1.Controls.Add(Me.txtImp01)
        Me.gb1.Controls.Add(Me.i1)
        Me.gb1.Location = New System.Drawing.Point(15, 13)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(778, 110)
        Me.gb1.TabIndex = 0
        Me.gb1.TabStop = False
        Me.gb1.Text = "Spoling 1"
        '
        'f1
        '
        Me.f1.AutoSize = True
        Me.f1.Location = New System.Drawing.Point(7, 75)
        Me.f1.Name = "f1"
        Me.f1.Size = New System.Drawing.Size(134, 13)
        Me.f1.TabIndex = 17
        Me.f1.Text = "Formato Importazione"
        '
        'cmbFor01
        '
        Me.cmbFor01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFor01.FormattingEnabled = True
        Me.cmbFor01.Items.AddRange(New Object() {"HP-GL", "HP-GL/2", "STD", "ISO Cutter", "ASTM"})
        Me.cmbFor01.Location = New System.Drawing.Point(170, 72)
        Me.cmbFor01.Name = "cmbFor01"
        Me.cmbFor01.Size = New System.Drawing.Size(140, 21)
        Me.cmbFor01.TabIndex = 16
        '
        'btnSelectOUT1
        '
        Me.btnSelectOUT1.Location = New System.Drawing.Point(708, 41)
        Me.btnSelectOUT1.Name = "btnSelectOUT1"
        Me.btnSelectOUT1.Size = New System.Drawing.Size(56, 21)
        Me.btnSelectOUT1.TabIndex = 15
        Me.btnSelectOUT1.Text = "..."
        Me.btnSelectOUT1.UseVisualStyleBackColor = True
        '
        'txtOut01
        '
        Me.txtOut01.Enabled = False
        Me.txtOut01.Location = New System.Drawing.Point(170, 41)
        Me.txtOut01.Name = "txtOut01"
        Me.txtOut01.Size = New System.Drawing.Size(530, 21)
        Me.txtOut01.TabIndex = 14
        '
        'o1
        '
        Me.o1.AutoSize = True
        Me.o1.Location = New System.Drawing.Point(35, 44)
        Me.o1.Name = "o1"
        Me.o1.Size = New System.Drawing.Size(109, 13)
        Me.o1.TabIndex = 13
        Me.o1.Text = "Percorso di Uscita"
        Me.o1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnSelectIN1
        '
        Me.btnSelectIN1.Location = New System.Drawing.Point(708, 14)
        Me.btnSelectIN1.Name = "btnSelectIN1"
        Me.btnSelectIN1.Size = New System.Drawing.Size(56, 21)
        Me.btnSelectIN1.TabIndex = 12
        Me.btnSelectIN1.Text = "..."
        Me.btnSelectIN1.UseVisualStyleBackColor = True
        '
        'txtImp01
        '
        Me.txtImp01.Enabled = False
        Me.txtImp01.Location = New System.Drawing.Point(170, 14)
        Me.txtImp01.Name = "txtImp01"
        Me.txtImp01.Size = New System.Drawing.Size(530, 21)
        Me.txtImp01.TabIndex = 11
        '
        'i1
        '
        Me.i1.AutoSize = True
        Me.i1.Location = New System.Drawing.Point(19, 18)
        Me.i1.Name = "i1"
        Me.i1.Size = New System.Drawing.Size(125, 13)
        Me.i1.TabIndex = 10
        Me.i1.Text = "Percorso di Ingresso"
        Me.i1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lbYoutube)
        Me.TabPage2.Controls.Add(Me.txtAppYoutube)
        Me.TabPage2.Controls.Add(Me.txtAppFacebook)
        Me.TabPage2.Controls.Add(Me.lbFacebook)
        Me.TabPage2.Controls.Add(Me.btnAppLogoSelect)
        Me.TabPage2.Controls.Add(Me.txtAppLogo)
        Me.TabPage2.Controls.Add(Me.lbLogo)
        Me.TabPage2.Controls.Add(Me.lbMail)
        Me.TabPage2.Controls.Add(Me.txtAppMail)
        Me.TabPage2.Controls.Add(Me.txtAppWeb)
        Me.TabPage2.Controls.Add(Me.lbWeb)
        Me.TabPage2.Controls.Add(Me.txtAppCopyright)
        Me.TabPage2.Controls.Add(Me.lbAppCopyright)
        Me.TabPage2.Controls.Add(Me.btnSelectSplash)
        Me.TabPage2.Controls.Add(Me.txtAppSplash)
        Me.TabPage2.Controls.Add(Me.lbSplash)
        Me.TabPage2.Controls.Add(Me.txtAppVersion)
        Me.TabPage2.Controls.Add(Me.lbAppVersion)
        Me.TabPage2.Controls.Add(Me.txtAppName)
        Me.TabPage2.Controls.Add(Me.lbAppName)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(806, 393)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Personalizzazione"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lbYoutube
        '
        Me.lbYoutube.AutoSize = True
        Me.lbYoutube.Location = New System.Drawing.Point(399, 179)
        Me.lbYoutube.Name = "lbYoutube"
        Me.lbYoutube.Size = New System.Drawing.Size(57, 13)
        Me.lbYoutube.TabIndex = 19
        Me.lbYoutube.Text = "Youtube:"
        '
        'txtAppYoutube
        '
        Me.txtAppYoutube.Location = New System.Drawing.Point(402, 195)
        Me.txtAppYoutube.Name = "txtAppYoutube"
        Me.txtAppYoutube.Size = New System.Drawing.Size(382, 21)
        Me.txtAppYoutube.TabIndex = 18
        '
        'txtAppFacebook
        '
        Me.txtAppFacebook.Location = New System.Drawing.Point(22, 195)
        Me.txtAppFacebook.Name = "txtAppFacebook"
        Me.txtAppFacebook.Size = New System.Drawing.Size(370, 21)
        Me.txtAppFacebook.TabIndex = 17
        '
        'lbFacebook
        '
        Me.lbFacebook.AutoSize = True
        Me.lbFacebook.Location = New System.Drawing.Point(19, 179)
        Me.lbFacebook.Name = "lbFacebook"
        Me.lbFacebook.Size = New System.Drawing.Size(65, 13)
        Me.lbFacebook.TabIndex = 16
        Me.lbFacebook.Text = "Facebook:"
        '
        'btnAppLogoSelect
        '
        Me.btnAppLogoSelect.Location = New System.Drawing.Point(747, 114)
        Me.btnAppLogoSelect.Name = "btnAppLogoSelect"
        Me.btnAppLogoSelect.Size = New System.Drawing.Size(36, 21)
        Me.btnAppLogoSelect.TabIndex = 15
        Me.btnAppLogoSelect.Text = "..."
        Me.btnAppLogoSelect.UseVisualStyleBackColor = True
        '
        'txtAppLogo
        '
        Me.txtAppLogo.Enabled = False
        Me.txtAppLogo.Location = New System.Drawing.Point(22, 114)
        Me.txtAppLogo.Name = "txtAppLogo"
        Me.txtAppLogo.Size = New System.Drawing.Size(717, 21)
        Me.txtAppLogo.TabIndex = 14
        '
        'lbLogo
        '
        Me.lbLogo.AutoSize = True
        Me.lbLogo.Location = New System.Drawing.Point(21, 98)
        Me.lbLogo.Name = "lbLogo"
        Me.lbLogo.Size = New System.Drawing.Size(147, 13)
        Me.lbLogo.TabIndex = 13
        Me.lbLogo.Text = "Logo Info (398x101 px):"
        '
        'lbMail
        '
        Me.lbMail.AutoSize = True
        Me.lbMail.Location = New System.Drawing.Point(397, 139)
        Me.lbMail.Name = "lbMail"
        Me.lbMail.Size = New System.Drawing.Size(48, 13)
        Me.lbMail.TabIndex = 12
        Me.lbMail.Text = "E-mail:"
        '
        'txtAppMail
        '
        Me.txtAppMail.Location = New System.Drawing.Point(400, 155)
        Me.txtAppMail.Name = "txtAppMail"
        Me.txtAppMail.Size = New System.Drawing.Size(384, 21)
        Me.txtAppMail.TabIndex = 11
        '
        'txtAppWeb
        '
        Me.txtAppWeb.Location = New System.Drawing.Point(22, 155)
        Me.txtAppWeb.Name = "txtAppWeb"
        Me.txtAppWeb.Size = New System.Drawing.Size(370, 21)
        Me.txtAppWeb.TabIndex = 10
        '
        'lbWeb
        '
        Me.lbWeb.AutoSize = True
        Me.lbWeb.Location = New System.Drawing.Point(19, 139)
        Me.lbWeb.Name = "lbWeb"
        Me.lbWeb.Size = New System.Drawing.Size(62, 13)
        Me.lbWeb.TabIndex = 9
        Me.lbWeb.Text = "Sito Web:"
        '
        'txtAppCopyright
        '
        Me.txtAppCopyright.Location = New System.Drawing.Point(311, 32)
        Me.txtAppCopyright.Name = "txtAppCopyright"
        Me.txtAppCopyright.Size = New System.Drawing.Size(471, 21)
        Me.txtAppCopyright.TabIndex = 8
        '
        'lbAppCopyright
        '
        Me.lbAppCopyright.AutoSize = True
        Me.lbAppCopyright.Location = New System.Drawing.Point(311, 16)
        Me.lbAppCopyright.Name = "lbAppCopyright"
        Me.lbAppCopyright.Size = New System.Drawing.Size(68, 13)
        Me.lbAppCopyright.TabIndex = 7
        Me.lbAppCopyright.Text = "Copyright:"
        '
        'btnSelectSplash
        '
        Me.btnSelectSplash.Location = New System.Drawing.Point(747, 70)
        Me.btnSelectSplash.Name = "btnSelectSplash"
        Me.btnSelectSplash.Size = New System.Drawing.Size(36, 21)
        Me.btnSelectSplash.TabIndex = 6
        Me.btnSelectSplash.Text = "..."
        Me.btnSelectSplash.UseVisualStyleBackColor = True
        '
        'txtAppSplash
        '
        Me.txtAppSplash.Enabled = False
        Me.txtAppSplash.Location = New System.Drawing.Point(22, 71)
        Me.txtAppSplash.Name = "txtAppSplash"
        Me.txtAppSplash.Size = New System.Drawing.Size(717, 21)
        Me.txtAppSplash.TabIndex = 5
        '
        'lbSplash
        '
        Me.lbSplash.AutoSize = True
        Me.lbSplash.Location = New System.Drawing.Point(19, 55)
        Me.lbSplash.Name = "lbSplash"
        Me.lbSplash.Size = New System.Drawing.Size(75, 13)
        Me.lbSplash.TabIndex = 4
        Me.lbSplash.Text = "Splascreen:"
        '
        'txtAppVersion
        '
        Me.txtAppVersion.Location = New System.Drawing.Point(220, 32)
        Me.txtAppVersion.Name = "txtAppVersion"
        Me.txtAppVersion.Size = New System.Drawing.Size(83, 21)
        Me.txtAppVersion.TabIndex = 3
        '
        'lbAppVersion
        '
        Me.lbAppVersion.AutoSize = True
        Me.lbAppVersion.Location = New System.Drawing.Point(217, 15)
        Me.lbAppVersion.Name = "lbAppVersion"
        Me.lbAppVersion.Size = New System.Drawing.Size(61, 13)
        Me.lbAppVersion.TabIndex = 2
        Me.lbAppVersion.Text = "Versione:"
        '
        'txtAppName
        '
        Me.txtAppName.Location = New System.Drawing.Point(22, 32)
        Me.txtAppName.Name = "txtAppName"
        Me.txtAppName.Size = New System.Drawing.Size(191, 21)
        Me.txtAppName.TabIndex = 1
        '
        'lbAppName
        '
        Me.lbAppName.AutoSize = True
        Me.lbAppName.Location = New System.Drawing.Point(19, 16)
        Me.lbAppName.Name = "lbAppName"
        Me.lbAppName.Size = New System.Drawing.Size(116, 13)
        Me.lbAppName.TabIndex = 0
        Me.lbAppName.Text = "Nome Programma:"
        '
        'O0025
        '
        Me.O0025.AutoSize = True
        Me.O0025.Location = New System.Drawing.Point(7, 43)
        Me.O0025.Name = "O0025"
        Me.O0025.Size = New System.Drawing.Size(46, 17)
        Me.O0025.TabIndex = 1
        Me.O0025.Text = "ck2"
        Me.O0025.UseVisualStyleBackColor = True
        '
        'FrmOpzione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(838, 472)
        Me.Controls.Add(Me.btnDefault)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnSaveAndExit)
        Me.Controls.Add(Me.Opzioni)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOpzione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Opzioni"
        Me.Opzioni.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.O0023.ResumeLayout(False)
        Me.O0023.PerformLayout()
        Me.O0001.ResumeLayout(False)
        Me.O0005.ResumeLayout(False)
        Me.O0005.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.gb3.ResumeLayout(False)
        Me.gb3.PerformLayout()
        Me.gb2.ResumeLayout(False)
        Me.gb2.PerformLayout()
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnDefault As Button
    Friend WithEvents BtnCancel As Button
    Friend WithEvents BtnSaveAndExit As Button
    Friend WithEvents Opzioni As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents O0001 As GroupBox
    Friend WithEvents BtnEditLanguage As Button
    Friend WithEvents BtnNewLanguage As Button
    Friend WithEvents BtnChangeLanguage As Button
    Friend WithEvents CmbLanguage As ComboBox
    Friend WithEvents O0005 As GroupBox
    Friend WithEvents BtnInitSelectISO As Button
    Friend WithEvents TxtInitISO As TextBox
    Friend WithEvents LbISO As Label
    Friend WithEvents BtnInitSelectHPGL As Button
    Friend WithEvents TxtInitHPGL As TextBox
    Friend WithEvents LbHPGL As Label
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents gb3 As GroupBox
    Friend WithEvents f3 As Label
    Friend WithEvents cmbFor03 As ComboBox
    Friend WithEvents btnSelectOUT3 As Button
    Friend WithEvents txtOut03 As TextBox
    Friend WithEvents o3 As Label
    Friend WithEvents btnSelectIN3 As Button
    Friend WithEvents txtImp03 As TextBox
    Friend WithEvents i3 As Label
    Friend WithEvents gb2 As GroupBox
    Friend WithEvents f2 As Label
    Friend WithEvents cmbFor02 As ComboBox
    Friend WithEvents btnSelectOUT2 As Button
    Friend WithEvents txtOut02 As TextBox
    Friend WithEvents o2 As Label
    Friend WithEvents btnSelectIN2 As Button
    Friend WithEvents txtImp02 As TextBox
    Friend WithEvents i2 As Label
    Friend WithEvents gb1 As GroupBox
    Friend WithEvents f1 As Label
    Friend WithEvents cmbFor01 As ComboBox
    Friend WithEvents btnSelectOUT1 As Button
    Friend WithEvents txtOut01 As TextBox
    Friend WithEvents o1 As Label
    Friend WithEvents btnSelectIN1 As Button
    Friend WithEvents txtImp01 As TextBox
    Friend WithEvents i1 As Label
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents lbYoutube As Label
    Friend WithEvents txtAppYoutube As TextBox
    Friend WithEvents txtAppFacebook As TextBox
    Friend WithEvents lbFacebook As Label
    Friend WithEvents btnAppLogoSelect As Button
    Friend WithEvents txtAppLogo As TextBox
    Friend WithEvents lbLogo As Label
    Friend WithEvents lbMail As Label
    Friend WithEvents txtAppMail As TextBox
    Friend WithEvents txtAppWeb As TextBox
    Friend WithEvents lbWeb As Label
    Friend WithEvents txtAppCopyright As TextBox
    Friend WithEvents lbAppCopyright As Label
    Friend WithEvents btnSelectSplash As Button
    Friend WithEvents txtAppSplash As TextBox
    Friend WithEvents lbSplash As Label
    Friend WithEvents txtAppVersion As TextBox
    Friend WithEvents lbAppVersion As Label
    Friend WithEvents txtAppName As TextBox
    Friend WithEvents lbAppName As Label
    Friend WithEvents FBD As FolderBrowserDialog
    Friend WithEvents O0023 As GroupBox
    Friend WithEvents O0024 As CheckBox
    Friend WithEvents O0025 As CheckBox
End Class
