<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.Menu = New System.Windows.Forms.MenuStrip()
        Me.M0001 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0002 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0003 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0004 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.M0005 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.M0006 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.M0007 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0008 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0009 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.M0010 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.M0011 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.M0012 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.M0013 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0014 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0015 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0016 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0017 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0018 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.M0019 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0019in = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0019out = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0020 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0020in = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0020out = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0021 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0021in = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0021out = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0022 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0023 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadMeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0024 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.M0025 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0026 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.M0027 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.M0028 = New System.Windows.Forms.ToolStripMenuItem()
        Me.M0029 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TS = New System.Windows.Forms.ToolStrip()
        Me.T0002 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.T0003 = New System.Windows.Forms.ToolStripMenuItem()
        Me.T0004 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.T0005 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.T0006 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.T0007 = New System.Windows.Forms.ToolStripMenuItem()
        Me.T0008 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.T0009 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.T0010 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.T0011 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.T0015 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.T0017 = New System.Windows.Forms.ToolStripButton()
        Me.T0018 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.T0019 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.T0019in = New System.Windows.Forms.ToolStripMenuItem()
        Me.T0019out = New System.Windows.Forms.ToolStripMenuItem()
        Me.T0020 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.T0020in = New System.Windows.Forms.ToolStripMenuItem()
        Me.T0020out = New System.Windows.Forms.ToolStripMenuItem()
        Me.T0021 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.T0021in = New System.Windows.Forms.ToolStripMenuItem()
        Me.T0021out = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.T0023 = New System.Windows.Forms.ToolStripButton()
        Me.T0024 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ReadMeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeLogToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.T0025 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.T0026 = New System.Windows.Forms.ToolStripMenuItem()
        Me.T0027 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.T0013 = New System.Windows.Forms.ToolStripButton()
        Me.Status = New System.Windows.Forms.StatusStrip()
        Me.TSL = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.view = New AxVECTVISLib.AxVectVis()
        Me.TimerExportImage = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Spooling = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.N0001 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.N0002 = New System.Windows.Forms.ToolStripMenuItem()
        Me.N0002in = New System.Windows.Forms.ToolStripMenuItem()
        Me.N0002out = New System.Windows.Forms.ToolStripMenuItem()
        Me.N0003 = New System.Windows.Forms.ToolStripMenuItem()
        Me.N0003in = New System.Windows.Forms.ToolStripMenuItem()
        Me.N0003out = New System.Windows.Forms.ToolStripMenuItem()
        Me.N0004 = New System.Windows.Forms.ToolStripMenuItem()
        Me.N0004in = New System.Windows.Forms.ToolStripMenuItem()
        Me.N0004out = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.N0005 = New System.Windows.Forms.ToolStripMenuItem()
        Me.N0006 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.N0007 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.N0008 = New System.Windows.Forms.ToolStripMenuItem()
        Me.fswMonitor1 = New System.IO.FileSystemWatcher()
        Me.fswMonitor2 = New System.IO.FileSystemWatcher()
        Me.fswMonitor3 = New System.IO.FileSystemWatcher()
        Me.Pic = New System.Windows.Forms.PictureBox()
        Me.Menu.SuspendLayout()
        Me.TS.SuspendLayout()
        Me.Status.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.view, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Spooling.SuspendLayout()
        CType(Me.fswMonitor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fswMonitor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fswMonitor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Menu
        '
        Me.Menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M0001, Me.M0014, Me.M0016, Me.M0022})
        Me.Menu.Location = New System.Drawing.Point(0, 0)
        Me.Menu.Name = "Menu"
        Me.Menu.Size = New System.Drawing.Size(1179, 24)
        Me.Menu.TabIndex = 0
        Me.Menu.Text = "MenuStrip1"
        '
        'M0001
        '
        Me.M0001.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M0002, Me.M0008, Me.ToolStripSeparator5, Me.M0011, Me.ToolStripSeparator6, Me.M0012, Me.ToolStripSeparator7, Me.M0013})
        Me.M0001.Name = "M0001"
        Me.M0001.Size = New System.Drawing.Size(37, 20)
        Me.M0001.Text = "File"
        '
        'M0002
        '
        Me.M0002.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M0003, Me.M0004, Me.ToolStripSeparator1, Me.M0005, Me.ToolStripSeparator2, Me.M0006, Me.ToolStripSeparator3, Me.M0007})
        Me.M0002.Image = My.Resources.Resources.document_import
        Me.M0002.Name = "M0002"
        Me.M0002.Size = New System.Drawing.Size(134, 22)
        Me.M0002.Text = "Importa"
        '
        'M0003
        '
        Me.M0003.Name = "M0003"
        Me.M0003.Size = New System.Drawing.Size(186, 22)
        Me.M0003.Text = "File HP-GL"
        '
        'M0004
        '
        Me.M0004.Name = "M0004"
        Me.M0004.Size = New System.Drawing.Size(186, 22)
        Me.M0004.Text = "File HP-GL/2"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(183, 6)
        '
        'M0005
        '
        Me.M0005.Name = "M0005"
        Me.M0005.Size = New System.Drawing.Size(186, 22)
        Me.M0005.Text = "File STD"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(183, 6)
        '
        'M0006
        '
        Me.M0006.Image = My.Resources.Resources.cutter
        Me.M0006.Name = "M0006"
        Me.M0006.Size = New System.Drawing.Size(186, 22)
        Me.M0006.Text = "File ISO Cutter (*.gbr)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(183, 6)
        '
        'M0007
        '
        Me.M0007.Name = "M0007"
        Me.M0007.Size = New System.Drawing.Size(186, 22)
        Me.M0007.Text = "File ASTM"
        '
        'M0008
        '
        Me.M0008.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M0009, Me.ToolStripSeparator4, Me.M0010})
        Me.M0008.Enabled = False
        Me.M0008.Image = My.Resources.Resources.document_export
        Me.M0008.Name = "M0008"
        Me.M0008.Size = New System.Drawing.Size(134, 22)
        Me.M0008.Text = "Esporta"
        '
        'M0009
        '
        Me.M0009.Name = "M0009"
        Me.M0009.Size = New System.Drawing.Size(151, 22)
        Me.M0009.Text = "Esporta HP-GL"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(148, 6)
        '
        'M0010
        '
        Me.M0010.Image = My.Resources.Resources.picture_save
        Me.M0010.Name = "M0010"
        Me.M0010.Size = New System.Drawing.Size(151, 22)
        Me.M0010.Text = "Esporta PNG"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(131, 6)
        '
        'M0011
        '
        Me.M0011.Image = My.Resources.Resources.page_white_delete
        Me.M0011.Name = "M0011"
        Me.M0011.Size = New System.Drawing.Size(134, 22)
        Me.M0011.Text = "Pulisci"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(131, 6)
        '
        'M0012
        '
        Me.M0012.Name = "M0012"
        Me.M0012.Size = New System.Drawing.Size(134, 22)
        Me.M0012.Text = "File Recenti"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(131, 6)
        '
        'M0013
        '
        Me.M0013.Image = My.Resources.Resources.control_power1
        Me.M0013.Name = "M0013"
        Me.M0013.Size = New System.Drawing.Size(134, 22)
        Me.M0013.Text = "Esci"
        '
        'M0014
        '
        Me.M0014.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M0015})
        Me.M0014.Name = "M0014"
        Me.M0014.Size = New System.Drawing.Size(87, 20)
        Me.M0014.Text = "Impostazioni"
        '
        'M0015
        '
        Me.M0015.Image = My.Resources.Resources.cog
        Me.M0015.Name = "M0015"
        Me.M0015.Size = New System.Drawing.Size(115, 22)
        Me.M0015.Text = "Opzioni"
        '
        'M0016
        '
        Me.M0016.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M0017, Me.M0018, Me.ToolStripSeparator8, Me.M0019, Me.M0020, Me.M0021})
        Me.M0016.Name = "M0016"
        Me.M0016.Size = New System.Drawing.Size(66, 20)
        Me.M0016.Text = "Spooling"
        '
        'M0017
        '
        Me.M0017.Image = My.Resources.Resources.control_play
        Me.M0017.Name = "M0017"
        Me.M0017.Size = New System.Drawing.Size(113, 22)
        Me.M0017.Text = "Avvia"
        '
        'M0018
        '
        Me.M0018.Enabled = False
        Me.M0018.Image = My.Resources.Resources.control_stop
        Me.M0018.Name = "M0018"
        Me.M0018.Size = New System.Drawing.Size(113, 22)
        Me.M0018.Text = "Ferma"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(110, 6)
        '
        'M0019
        '
        Me.M0019.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M0019in, Me.M0019out})
        Me.M0019.Image = My.Resources.Resources.folder_black1
        Me.M0019.Name = "M0019"
        Me.M0019.Size = New System.Drawing.Size(113, 22)
        Me.M0019.Text = "Spool 1"
        '
        'M0019in
        '
        Me.M0019in.Name = "M0019in"
        Me.M0019in.Size = New System.Drawing.Size(144, 22)
        Me.M0019in.Text = "Importazione"
        '
        'M0019out
        '
        Me.M0019out.Name = "M0019out"
        Me.M0019out.Size = New System.Drawing.Size(144, 22)
        Me.M0019out.Text = "Esportazione"
        '
        'M0020
        '
        Me.M0020.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M0020in, Me.M0020out})
        Me.M0020.Image = My.Resources.Resources.folder_red1
        Me.M0020.Name = "M0020"
        Me.M0020.Size = New System.Drawing.Size(113, 22)
        Me.M0020.Text = "Spool 2"
        '
        'M0020in
        '
        Me.M0020in.Name = "M0020in"
        Me.M0020in.Size = New System.Drawing.Size(144, 22)
        Me.M0020in.Text = "Importazione"
        '
        'M0020out
        '
        Me.M0020out.Name = "M0020out"
        Me.M0020out.Size = New System.Drawing.Size(144, 22)
        Me.M0020out.Text = "Esportazione"
        '
        'M0021
        '
        Me.M0021.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M0021in, Me.M0021out})
        Me.M0021.Image = My.Resources.Resources.folder_green1
        Me.M0021.Name = "M0021"
        Me.M0021.Size = New System.Drawing.Size(113, 22)
        Me.M0021.Text = "Spool 3"
        '
        'M0021in
        '
        Me.M0021in.Name = "M0021in"
        Me.M0021in.Size = New System.Drawing.Size(144, 22)
        Me.M0021in.Text = "Importazione"
        '
        'M0021out
        '
        Me.M0021out.Name = "M0021out"
        Me.M0021out.Size = New System.Drawing.Size(144, 22)
        Me.M0021out.Text = "Esportazione"
        '
        'M0022
        '
        Me.M0022.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M0023, Me.M0024, Me.ToolStripSeparator9, Me.M0025, Me.ToolStripSeparator11, Me.M0028, Me.M0029})
        Me.M0022.Name = "M0022"
        Me.M0022.Size = New System.Drawing.Size(24, 20)
        Me.M0022.Text = "?"
        '
        'M0023
        '
        Me.M0023.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadMeToolStripMenuItem, Me.ChangeLogToolStripMenuItem})
        Me.M0023.Image = My.Resources.Resources.information
        Me.M0023.Name = "M0023"
        Me.M0023.Size = New System.Drawing.Size(153, 22)
        Me.M0023.Text = "Informazioni"
        '
        'ReadMeToolStripMenuItem
        '
        Me.ReadMeToolStripMenuItem.Image = My.Resources.Resources.text_document
        Me.ReadMeToolStripMenuItem.Name = "ReadMeToolStripMenuItem"
        Me.ReadMeToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.ReadMeToolStripMenuItem.Text = "ReadMe"
        '
        'ChangeLogToolStripMenuItem
        '
        Me.ChangeLogToolStripMenuItem.Name = "ChangeLogToolStripMenuItem"
        Me.ChangeLogToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.ChangeLogToolStripMenuItem.Text = "ChangeLog"
        '
        'M0024
        '
        Me.M0024.Image = My.Resources.Resources.help
        Me.M0024.Name = "M0024"
        Me.M0024.Size = New System.Drawing.Size(153, 22)
        Me.M0024.Text = "Documenti"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(150, 6)
        '
        'M0025
        '
        Me.M0025.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M0026, Me.ToolStripSeparator10, Me.M0027})
        Me.M0025.Image = My.Resources.Resources.network_share
        Me.M0025.Name = "M0025"
        Me.M0025.Size = New System.Drawing.Size(153, 22)
        Me.M0025.Text = "Social Network"
        '
        'M0026
        '
        Me.M0026.Name = "M0026"
        Me.M0026.Size = New System.Drawing.Size(125, 22)
        Me.M0026.Text = "Facebook"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(122, 6)
        '
        'M0027
        '
        Me.M0027.Name = "M0027"
        Me.M0027.Size = New System.Drawing.Size(125, 22)
        Me.M0027.Text = "Youtube"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(150, 6)
        '
        'M0028
        '
        Me.M0028.Name = "M0028"
        Me.M0028.Size = New System.Drawing.Size(153, 22)
        Me.M0028.Text = "Sito Web"
        '
        'M0029
        '
        Me.M0029.Image = My.Resources.Resources.mail_yellow
        Me.M0029.Name = "M0029"
        Me.M0029.Size = New System.Drawing.Size(153, 22)
        Me.M0029.Text = "Invia una Mail"
        '
        'TS
        '
        Me.TS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T0002, Me.T0008, Me.ToolStripSeparator16, Me.T0011, Me.ToolStripSeparator17, Me.T0015, Me.ToolStripSeparator18, Me.T0017, Me.T0018, Me.ToolStripSeparator19, Me.T0019, Me.T0020, Me.T0021, Me.ToolStripSeparator20, Me.T0023, Me.T0024, Me.ToolStripSeparator21, Me.T0025, Me.ToolStripSeparator22, Me.T0013})
        Me.TS.Location = New System.Drawing.Point(0, 24)
        Me.TS.Margin = New System.Windows.Forms.Padding(2)
        Me.TS.Name = "TS"
        Me.TS.Size = New System.Drawing.Size(1179, 71)
        Me.TS.Stretch = True
        Me.TS.TabIndex = 1
        Me.TS.Text = "ToolStrip"
        '
        'T0002
        '
        Me.T0002.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T0003, Me.T0004, Me.ToolStripSeparator12, Me.T0005, Me.ToolStripSeparator13, Me.T0006, Me.ToolStripSeparator14, Me.T0007})
        Me.T0002.Image = My.Resources.Resources.document_import1
        Me.T0002.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T0002.Margin = New System.Windows.Forms.Padding(5, 15, 0, 5)
        Me.T0002.Name = "T0002"
        Me.T0002.Size = New System.Drawing.Size(62, 51)
        Me.T0002.Text = "Importa"
        Me.T0002.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T0003
        '
        Me.T0003.Name = "T0003"
        Me.T0003.Size = New System.Drawing.Size(186, 22)
        Me.T0003.Text = "File HP-GL"
        '
        'T0004
        '
        Me.T0004.Name = "T0004"
        Me.T0004.Size = New System.Drawing.Size(186, 22)
        Me.T0004.Text = "File HP-GL/2"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(183, 6)
        '
        'T0005
        '
        Me.T0005.Name = "T0005"
        Me.T0005.Size = New System.Drawing.Size(186, 22)
        Me.T0005.Text = "File STD"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(183, 6)
        '
        'T0006
        '
        Me.T0006.Name = "T0006"
        Me.T0006.Size = New System.Drawing.Size(186, 22)
        Me.T0006.Text = "File ISO Cutter (*.gbr)"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(183, 6)
        '
        'T0007
        '
        Me.T0007.Name = "T0007"
        Me.T0007.Size = New System.Drawing.Size(186, 22)
        Me.T0007.Text = "File ASTM"
        '
        'T0008
        '
        Me.T0008.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T0009, Me.ToolStripSeparator15, Me.T0010})
        Me.T0008.Enabled = False
        Me.T0008.Image = My.Resources.Resources.document_export1
        Me.T0008.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T0008.Margin = New System.Windows.Forms.Padding(10, 15, 2, 5)
        Me.T0008.Name = "T0008"
        Me.T0008.Size = New System.Drawing.Size(59, 51)
        Me.T0008.Text = "Esporta"
        Me.T0008.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T0009
        '
        Me.T0009.Name = "T0009"
        Me.T0009.Size = New System.Drawing.Size(151, 22)
        Me.T0009.Text = "Esporta HP-GL"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(148, 6)
        '
        'T0010
        '
        Me.T0010.Name = "T0010"
        Me.T0010.Size = New System.Drawing.Size(151, 22)
        Me.T0010.Text = "Esporta PNG"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 71)
        '
        'T0011
        '
        Me.T0011.Enabled = False
        Me.T0011.Image = My.Resources.Resources.page_white_delete1
        Me.T0011.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T0011.Margin = New System.Windows.Forms.Padding(10, 15, 2, 5)
        Me.T0011.Name = "T0011"
        Me.T0011.Size = New System.Drawing.Size(45, 51)
        Me.T0011.Text = "Pulisci"
        Me.T0011.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 71)
        '
        'T0015
        '
        Me.T0015.Image = My.Resources.Resources.cog1
        Me.T0015.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T0015.Margin = New System.Windows.Forms.Padding(10, 15, 2, 5)
        Me.T0015.Name = "T0015"
        Me.T0015.Size = New System.Drawing.Size(52, 51)
        Me.T0015.Text = "Opzioni"
        Me.T0015.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 71)
        '
        'T0017
        '
        Me.T0017.Image = My.Resources.Resources.control_play1
        Me.T0017.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T0017.Margin = New System.Windows.Forms.Padding(10, 15, 2, 5)
        Me.T0017.Name = "T0017"
        Me.T0017.Size = New System.Drawing.Size(40, 51)
        Me.T0017.Text = "Avvia"
        Me.T0017.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T0018
        '
        Me.T0018.Enabled = False
        Me.T0018.Image = My.Resources.Resources.control_stop1
        Me.T0018.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T0018.Margin = New System.Windows.Forms.Padding(10, 15, 2, 5)
        Me.T0018.Name = "T0018"
        Me.T0018.Size = New System.Drawing.Size(44, 51)
        Me.T0018.Text = "Ferma"
        Me.T0018.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 71)
        '
        'T0019
        '
        Me.T0019.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T0019in, Me.T0019out})
        Me.T0019.Image = My.Resources.Resources.folder_black
        Me.T0019.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T0019.Margin = New System.Windows.Forms.Padding(10, 15, 2, 5)
        Me.T0019.Name = "T0019"
        Me.T0019.Size = New System.Drawing.Size(59, 51)
        Me.T0019.Text = "Spool 1"
        Me.T0019.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T0019in
        '
        Me.T0019in.Name = "T0019in"
        Me.T0019in.Size = New System.Drawing.Size(144, 22)
        Me.T0019in.Text = "Importazione"
        '
        'T0019out
        '
        Me.T0019out.Name = "T0019out"
        Me.T0019out.Size = New System.Drawing.Size(144, 22)
        Me.T0019out.Text = "Esportazione"
        '
        'T0020
        '
        Me.T0020.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T0020in, Me.T0020out})
        Me.T0020.Image = My.Resources.Resources.folder_red
        Me.T0020.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T0020.Margin = New System.Windows.Forms.Padding(10, 15, 2, 5)
        Me.T0020.Name = "T0020"
        Me.T0020.Size = New System.Drawing.Size(59, 51)
        Me.T0020.Text = "Spool 2"
        Me.T0020.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T0020in
        '
        Me.T0020in.Name = "T0020in"
        Me.T0020in.Size = New System.Drawing.Size(144, 22)
        Me.T0020in.Text = "Importazione"
        '
        'T0020out
        '
        Me.T0020out.Name = "T0020out"
        Me.T0020out.Size = New System.Drawing.Size(144, 22)
        Me.T0020out.Text = "Esportazione"
        '
        'T0021
        '
        Me.T0021.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T0021in, Me.T0021out})
        Me.T0021.Image = My.Resources.Resources.folder_green
        Me.T0021.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T0021.Margin = New System.Windows.Forms.Padding(10, 15, 2, 5)
        Me.T0021.Name = "T0021"
        Me.T0021.Size = New System.Drawing.Size(59, 51)
        Me.T0021.Text = "Spool 3"
        Me.T0021.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T0021in
        '
        Me.T0021in.Name = "T0021in"
        Me.T0021in.Size = New System.Drawing.Size(144, 22)
        Me.T0021in.Text = "Importazione"
        '
        'T0021out
        '
        Me.T0021out.Name = "T0021out"
        Me.T0021out.Size = New System.Drawing.Size(144, 22)
        Me.T0021out.Text = "Esportazione"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 71)
        '
        'T0023
        '
        Me.T0023.Image = My.Resources.Resources.information1
        Me.T0023.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T0023.Margin = New System.Windows.Forms.Padding(10, 15, 2, 5)
        Me.T0023.Name = "T0023"
        Me.T0023.Size = New System.Drawing.Size(40, 51)
        Me.T0023.Text = "Aiuto"
        Me.T0023.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T0024
        '
        Me.T0024.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadMeToolStripMenuItem1, Me.ChangeLogToolStripMenuItem1})
        Me.T0024.Image = My.Resources.Resources.help1
        Me.T0024.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T0024.Margin = New System.Windows.Forms.Padding(10, 15, 2, 5)
        Me.T0024.Name = "T0024"
        Me.T0024.Size = New System.Drawing.Size(66, 51)
        Me.T0024.Text = "Manuale"
        Me.T0024.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ReadMeToolStripMenuItem1
        '
        Me.ReadMeToolStripMenuItem1.Image = My.Resources.Resources.text_document
        Me.ReadMeToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ReadMeToolStripMenuItem1.Name = "ReadMeToolStripMenuItem1"
        Me.ReadMeToolStripMenuItem1.Size = New System.Drawing.Size(135, 22)
        Me.ReadMeToolStripMenuItem1.Text = "ReadMe"
        '
        'ChangeLogToolStripMenuItem1
        '
        Me.ChangeLogToolStripMenuItem1.Name = "ChangeLogToolStripMenuItem1"
        Me.ChangeLogToolStripMenuItem1.Size = New System.Drawing.Size(135, 22)
        Me.ChangeLogToolStripMenuItem1.Text = "ChangeLog"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 71)
        '
        'T0025
        '
        Me.T0025.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T0026, Me.T0027})
        Me.T0025.Image = My.Resources.Resources.network_share1
        Me.T0025.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T0025.Margin = New System.Windows.Forms.Padding(10, 15, 2, 5)
        Me.T0025.Name = "T0025"
        Me.T0025.Size = New System.Drawing.Size(71, 51)
        Me.T0025.Text = "Condividi"
        Me.T0025.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T0026
        '
        Me.T0026.Name = "T0026"
        Me.T0026.Size = New System.Drawing.Size(125, 22)
        Me.T0026.Text = "Facebook"
        '
        'T0027
        '
        Me.T0027.Name = "T0027"
        Me.T0027.Size = New System.Drawing.Size(125, 22)
        Me.T0027.Text = "Youtube"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 71)
        '
        'T0013
        '
        Me.T0013.Image = My.Resources.Resources.control_power
        Me.T0013.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T0013.Margin = New System.Windows.Forms.Padding(10, 15, 2, 5)
        Me.T0013.Name = "T0013"
        Me.T0013.Size = New System.Drawing.Size(36, 51)
        Me.T0013.Text = "Esci"
        Me.T0013.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Status
        '
        Me.Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSL})
        Me.Status.Location = New System.Drawing.Point(0, 561)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(1179, 22)
        Me.Status.TabIndex = 2
        Me.Status.Text = "StatusStrip1"
        '
        'TSL
        '
        Me.TSL.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSL.ForeColor = System.Drawing.Color.Maroon
        Me.TSL.Name = "TSL"
        Me.TSL.Size = New System.Drawing.Size(47, 17)
        Me.TSL.Text = "Ready"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Pic)
        Me.Panel1.Controls.Add(Me.view)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 95)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Size = New System.Drawing.Size(1179, 466)
        Me.Panel1.TabIndex = 3
        '
        'view
        '
        Me.view.Dock = System.Windows.Forms.DockStyle.Fill
        Me.view.Enabled = True
        Me.view.Location = New System.Drawing.Point(10, 10)
        Me.view.Name = "view"
        Me.view.OcxState = CType(resources.GetObject("view.OcxState"), System.Windows.Forms.AxHost.State)
        Me.view.Size = New System.Drawing.Size(1159, 446)
        Me.view.TabIndex = 0
        '
        'TimerExportImage
        '
        Me.TimerExportImage.Interval = 1000
        '
        'NotifyIcon
        '
        Me.NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon.BalloonTipText = "Titolo"
        Me.NotifyIcon.BalloonTipTitle = "Test"
        Me.NotifyIcon.ContextMenuStrip = Me.Spooling
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "QualaRen Spooling"
        Me.NotifyIcon.Visible = True
        '
        'Spooling
        '
        Me.Spooling.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.N0001, Me.ToolStripSeparator23, Me.N0002, Me.N0003, Me.N0004, Me.ToolStripSeparator24, Me.N0005, Me.N0006, Me.ToolStripSeparator25, Me.N0007, Me.ToolStripSeparator26, Me.N0008})
        Me.Spooling.Name = "Spooling"
        Me.Spooling.Size = New System.Drawing.Size(116, 204)
        '
        'N0001
        '
        Me.N0001.Name = "N0001"
        Me.N0001.Size = New System.Drawing.Size(115, 22)
        Me.N0001.Text = "Apri"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(112, 6)
        '
        'N0002
        '
        Me.N0002.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.N0002in, Me.N0002out})
        Me.N0002.Image = My.Resources.Resources.folder_black1
        Me.N0002.Name = "N0002"
        Me.N0002.Size = New System.Drawing.Size(115, 22)
        Me.N0002.Text = "Spool 1"
        '
        'N0002in
        '
        Me.N0002in.Name = "N0002in"
        Me.N0002in.Size = New System.Drawing.Size(116, 22)
        Me.N0002in.Text = "Importa"
        '
        'N0002out
        '
        Me.N0002out.Name = "N0002out"
        Me.N0002out.Size = New System.Drawing.Size(116, 22)
        Me.N0002out.Text = "Esporta"
        '
        'N0003
        '
        Me.N0003.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.N0003in, Me.N0003out})
        Me.N0003.Image = My.Resources.Resources.folder_red1
        Me.N0003.Name = "N0003"
        Me.N0003.Size = New System.Drawing.Size(115, 22)
        Me.N0003.Text = "Spool 2"
        '
        'N0003in
        '
        Me.N0003in.Name = "N0003in"
        Me.N0003in.Size = New System.Drawing.Size(116, 22)
        Me.N0003in.Text = "Importa"
        '
        'N0003out
        '
        Me.N0003out.Name = "N0003out"
        Me.N0003out.Size = New System.Drawing.Size(116, 22)
        Me.N0003out.Text = "Esporta"
        '
        'N0004
        '
        Me.N0004.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.N0004in, Me.N0004out})
        Me.N0004.Image = My.Resources.Resources.folder_green1
        Me.N0004.Name = "N0004"
        Me.N0004.Size = New System.Drawing.Size(115, 22)
        Me.N0004.Text = "Spool 3"
        '
        'N0004in
        '
        Me.N0004in.Name = "N0004in"
        Me.N0004in.Size = New System.Drawing.Size(116, 22)
        Me.N0004in.Text = "Importa"
        '
        'N0004out
        '
        Me.N0004out.Name = "N0004out"
        Me.N0004out.Size = New System.Drawing.Size(116, 22)
        Me.N0004out.Text = "Esporta"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(112, 6)
        '
        'N0005
        '
        Me.N0005.Image = My.Resources.Resources.control_play
        Me.N0005.Name = "N0005"
        Me.N0005.Size = New System.Drawing.Size(115, 22)
        Me.N0005.Text = "Avvia"
        '
        'N0006
        '
        Me.N0006.Enabled = False
        Me.N0006.Image = My.Resources.Resources.control_stop
        Me.N0006.Name = "N0006"
        Me.N0006.Size = New System.Drawing.Size(115, 22)
        Me.N0006.Text = "Arresta"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(112, 6)
        '
        'N0007
        '
        Me.N0007.Image = My.Resources.Resources.cog
        Me.N0007.Name = "N0007"
        Me.N0007.Size = New System.Drawing.Size(115, 22)
        Me.N0007.Text = "Opzioni"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(112, 6)
        '
        'N0008
        '
        Me.N0008.Image = My.Resources.Resources.control_power1
        Me.N0008.Name = "N0008"
        Me.N0008.Size = New System.Drawing.Size(115, 22)
        Me.N0008.Text = "Esci"
        '
        'fswMonitor1
        '
        Me.fswMonitor1.EnableRaisingEvents = True
        Me.fswMonitor1.SynchronizingObject = Me
        '
        'fswMonitor2
        '
        Me.fswMonitor2.EnableRaisingEvents = True
        Me.fswMonitor2.SynchronizingObject = Me
        '
        'fswMonitor3
        '
        Me.fswMonitor3.EnableRaisingEvents = True
        Me.fswMonitor3.SynchronizingObject = Me
        '
        'Pic
        '
        Me.Pic.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pic.Image = My.Resources.Resources.QualaRen_Splash
        Me.Pic.Location = New System.Drawing.Point(10, 10)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(1159, 446)
        Me.Pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Pic.TabIndex = 2
        Me.Pic.TabStop = False
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1179, 583)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.TS)
        Me.Controls.Add(Me.Menu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.Menu
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QualaRen"
        Me.Menu.ResumeLayout(False)
        Me.Menu.PerformLayout()
        Me.TS.ResumeLayout(False)
        Me.TS.PerformLayout()
        Me.Status.ResumeLayout(False)
        Me.Status.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.view, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Spooling.ResumeLayout(False)
        CType(Me.fswMonitor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fswMonitor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fswMonitor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Menu As System.Windows.Forms.MenuStrip
    Friend WithEvents M0001 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0002 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0003 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0004 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M0005 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M0006 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M0007 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0008 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0009 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M0010 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M0011 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M0012 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M0013 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0014 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0015 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0016 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0017 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0018 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M0019 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0020 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0021 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0022 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0023 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0024 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M0025 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0026 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M0027 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M0028 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0029 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS As System.Windows.Forms.ToolStrip
    Friend WithEvents T0002 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents T0003 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T0004 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T0005 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T0006 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T0007 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Status As System.Windows.Forms.StatusStrip
    Friend WithEvents TSL As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents T0011 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T0015 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T0017 As System.Windows.Forms.ToolStripButton
    Friend WithEvents T0018 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T0023 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T0013 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TimerExportImage As System.Windows.Forms.Timer
    Friend WithEvents M0019in As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0019out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0020in As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0020out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0021in As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M0021out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents view As AxVECTVISLib.AxVectVis
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents Spooling As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents N0001 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents N0002 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents N0002in As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents N0002out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents N0003 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents N0003in As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents N0003out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents N0004 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents N0004in As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents N0004out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents N0005 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents N0006 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents N0007 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents N0008 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fswMonitor1 As System.IO.FileSystemWatcher
    Friend WithEvents fswMonitor2 As System.IO.FileSystemWatcher
    Friend WithEvents fswMonitor3 As System.IO.FileSystemWatcher
    Friend WithEvents ReadMeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T0008 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents T0009 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T0010 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T0019 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents T0019in As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T0019out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T0020 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents T0020in As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T0020out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T0021 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents T0021in As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T0021out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T0024 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ReadMeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeLogToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T0025 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents T0026 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T0027 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pic As System.Windows.Forms.PictureBox
End Class
