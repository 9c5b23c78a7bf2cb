<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInfo))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.gb2 = New System.Windows.Forms.GroupBox()
        Me.lb7 = New System.Windows.Forms.Label()
        Me.lb6 = New System.Windows.Forms.Label()
        Me.txtAppYoutube = New System.Windows.Forms.TextBox()
        Me.txtAppFacebook = New System.Windows.Forms.TextBox()
        Me.lb5 = New System.Windows.Forms.Label()
        Me.txtAppMail = New System.Windows.Forms.TextBox()
        Me.lb4 = New System.Windows.Forms.Label()
        Me.txtAppWeb = New System.Windows.Forms.TextBox()
        Me.txtAppCopyright = New System.Windows.Forms.TextBox()
        Me.lb3 = New System.Windows.Forms.Label()
        Me.gb1 = New System.Windows.Forms.GroupBox()
        Me.lb2 = New System.Windows.Forms.Label()
        Me.txtAppVersion = New System.Windows.Forms.TextBox()
        Me.txtAppName = New System.Windows.Forms.TextBox()
        Me.lb1 = New System.Windows.Forms.Label()
        Me.btnWEB = New System.Windows.Forms.Button()
        Me.btnMail = New System.Windows.Forms.Button()
        Me.btnFacebook = New System.Windows.Forms.Button()
        Me.btnYoutube = New System.Windows.Forms.Button()
        Me.Pic = New System.Windows.Forms.PictureBox()
        Me.gb2.SuspendLayout()
        Me.gb1.SuspendLayout()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(363, 505)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "Chiudi"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'gb2
        '
        Me.gb2.Controls.Add(Me.btnYoutube)
        Me.gb2.Controls.Add(Me.btnFacebook)
        Me.gb2.Controls.Add(Me.btnMail)
        Me.gb2.Controls.Add(Me.btnWEB)
        Me.gb2.Controls.Add(Me.lb7)
        Me.gb2.Controls.Add(Me.lb6)
        Me.gb2.Controls.Add(Me.txtAppYoutube)
        Me.gb2.Controls.Add(Me.txtAppFacebook)
        Me.gb2.Controls.Add(Me.lb5)
        Me.gb2.Controls.Add(Me.txtAppMail)
        Me.gb2.Controls.Add(Me.lb4)
        Me.gb2.Controls.Add(Me.txtAppWeb)
        Me.gb2.Controls.Add(Me.txtAppCopyright)
        Me.gb2.Controls.Add(Me.lb3)
        Me.gb2.Location = New System.Drawing.Point(12, 232)
        Me.gb2.Name = "gb2"
        Me.gb2.Size = New System.Drawing.Size(426, 231)
        Me.gb2.TabIndex = 5
        Me.gb2.TabStop = False
        Me.gb2.Text = "Author"
        '
        'lb7
        '
        Me.lb7.AutoSize = True
        Me.lb7.Location = New System.Drawing.Point(6, 181)
        Me.lb7.Name = "lb7"
        Me.lb7.Size = New System.Drawing.Size(57, 13)
        Me.lb7.TabIndex = 9
        Me.lb7.Text = "Youtube:"
        '
        'lb6
        '
        Me.lb6.AutoSize = True
        Me.lb6.Location = New System.Drawing.Point(6, 141)
        Me.lb6.Name = "lb6"
        Me.lb6.Size = New System.Drawing.Size(65, 13)
        Me.lb6.TabIndex = 8
        Me.lb6.Text = "Facebook:"
        '
        'txtAppYoutube
        '
        Me.txtAppYoutube.Enabled = False
        Me.txtAppYoutube.Location = New System.Drawing.Point(9, 197)
        Me.txtAppYoutube.Name = "txtAppYoutube"
        Me.txtAppYoutube.Size = New System.Drawing.Size(362, 21)
        Me.txtAppYoutube.TabIndex = 7
        '
        'txtAppFacebook
        '
        Me.txtAppFacebook.Enabled = False
        Me.txtAppFacebook.Location = New System.Drawing.Point(9, 157)
        Me.txtAppFacebook.Name = "txtAppFacebook"
        Me.txtAppFacebook.Size = New System.Drawing.Size(362, 21)
        Me.txtAppFacebook.TabIndex = 6
        Me.txtAppFacebook.Text = "info@northwind.example"
        '
        'lb5
        '
        Me.lb5.AutoSize = True
        Me.lb5.Location = New System.Drawing.Point(6, 101)
        Me.lb5.Name = "lb5"
        Me.lb5.Size = New System.Drawing.Size(34, 13)
        Me.lb5.TabIndex = 5
        Me.lb5.Text = "Mail:"
        '
        'txtAppMail
        '
        Me.txtAppMail.Enabled = False
        Me.txtAppMail.Location = New System.Drawing.Point(9, 117)
        Me.txtAppMail.Name = "txtAppMail"
        Me.txtAppMail.Size = New System.Drawing.Size(362, 21)
        Me.txtAppMail.TabIndex = 4
        Me.txtAppMail.Text = "info@northwind.example"
        '
        'lb4
        '
        Me.lb4.AutoSize = True
        Me.lb4.Location = New System.Drawing.Point(6, 61)
        Me.lb4.Name = "lb4"
        Me.lb4.Size = New System.Drawing.Size(62, 13)
        Me.lb4.TabIndex = 3
        Me.lb4.Text = "Web Site:"
        '
        'txtAppWeb
        '
        Me.txtAppWeb.Enabled = False
        Me.txtAppWeb.Location = New System.Drawing.Point(9, 77)
        Me.txtAppWeb.Name = "txtAppWeb"
        Me.txtAppWeb.Size = New System.Drawing.Size(362, 21)
        Me.txtAppWeb.TabIndex = 2
        Me.txtAppWeb.Text = "http://www.northwind.example"
        '
        'txtAppCopyright
        '
        Me.txtAppCopyright.Enabled = False
        Me.txtAppCopyright.Location = New System.Drawing.Point(9, 37)
        Me.txtAppCopyright.Name = "txtAppCopyright"
        Me.txtAppCopyright.Size = New System.Drawing.Size(411, 21)
        Me.txtAppCopyright.TabIndex = 1
        Me.txtAppCopyright.Text = "Northwind Studio"
        '
        'lb3
        '
        Me.lb3.AutoSize = True
        Me.lb3.Location = New System.Drawing.Point(6, 21)
        Me.lb3.Name = "lb3"
        Me.lb3.Size = New System.Drawing.Size(68, 13)
        Me.lb3.TabIndex = 0
        Me.lb3.Text = "Copyright:"
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.lb2)
        Me.gb1.Controls.Add(Me.txtAppVersion)
        Me.gb1.Controls.Add(Me.txtAppName)
        Me.gb1.Controls.Add(Me.lb1)
        Me.gb1.Location = New System.Drawing.Point(12, 120)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(426, 106)
        Me.gb1.TabIndex = 4
        Me.gb1.TabStop = False
        Me.gb1.Text = "Info"
        '
        'lb2
        '
        Me.lb2.AutoSize = True
        Me.lb2.Location = New System.Drawing.Point(6, 61)
        Me.lb2.Name = "lb2"
        Me.lb2.Size = New System.Drawing.Size(120, 13)
        Me.lb2.TabIndex = 3
        Me.lb2.Text = "Application Version:"
        Me.lb2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAppVersion
        '
        Me.txtAppVersion.Enabled = False
        Me.txtAppVersion.Location = New System.Drawing.Point(6, 77)
        Me.txtAppVersion.Name = "txtAppVersion"
        Me.txtAppVersion.Size = New System.Drawing.Size(414, 21)
        Me.txtAppVersion.TabIndex = 2
        '
        'txtAppName
        '
        Me.txtAppName.Enabled = False
        Me.txtAppName.Location = New System.Drawing.Point(6, 37)
        Me.txtAppName.Name = "txtAppName"
        Me.txtAppName.Size = New System.Drawing.Size(414, 21)
        Me.txtAppName.TabIndex = 1
        '
        'lb1
        '
        Me.lb1.AutoSize = True
        Me.lb1.Location = New System.Drawing.Point(6, 21)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(111, 13)
        Me.lb1.TabIndex = 0
        Me.lb1.Text = "Application Name:"
        Me.lb1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnWEB
        '
        Me.btnWEB.Location = New System.Drawing.Point(377, 75)
        Me.btnWEB.Name = "btnWEB"
        Me.btnWEB.Size = New System.Drawing.Size(43, 23)
        Me.btnWEB.TabIndex = 10
        Me.btnWEB.Text = "Vai"
        Me.btnWEB.UseVisualStyleBackColor = True
        '
        'btnMail
        '
        Me.btnMail.Location = New System.Drawing.Point(377, 117)
        Me.btnMail.Name = "btnMail"
        Me.btnMail.Size = New System.Drawing.Size(43, 23)
        Me.btnMail.TabIndex = 11
        Me.btnMail.Text = "Vai"
        Me.btnMail.UseVisualStyleBackColor = True
        '
        'btnFacebook
        '
        Me.btnFacebook.Location = New System.Drawing.Point(377, 157)
        Me.btnFacebook.Name = "btnFacebook"
        Me.btnFacebook.Size = New System.Drawing.Size(43, 23)
        Me.btnFacebook.TabIndex = 12
        Me.btnFacebook.Text = "Vai"
        Me.btnFacebook.UseVisualStyleBackColor = True
        '
        'btnYoutube
        '
        Me.btnYoutube.Location = New System.Drawing.Point(377, 195)
        Me.btnYoutube.Name = "btnYoutube"
        Me.btnYoutube.Size = New System.Drawing.Size(43, 23)
        Me.btnYoutube.TabIndex = 13
        Me.btnYoutube.Text = "Vai"
        Me.btnYoutube.UseVisualStyleBackColor = True
        '
        'Pic
        '
        Me.Pic.Location = New System.Drawing.Point(0, 0)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(443, 101)
        Me.Pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Pic.TabIndex = 7
        Me.Pic.TabStop = False
        '
        'FrmInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(446, 540)
        Me.Controls.Add(Me.Pic)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.gb2)
        Me.Controls.Add(Me.gb1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Info"
        Me.gb2.ResumeLayout(False)
        Me.gb2.PerformLayout()
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnClose As Button
    Friend WithEvents gb2 As GroupBox
    Friend WithEvents lb7 As Label
    Friend WithEvents lb6 As Label
    Friend WithEvents txtAppYoutube As TextBox
    Friend WithEvents txtAppFacebook As TextBox
    Friend WithEvents lb5 As Label
    Friend WithEvents txtAppMail As TextBox
    Friend WithEvents lb4 As Label
    Friend WithEvents txtAppWeb As TextBox
    Friend WithEvents txtAppCopyright As TextBox
    Friend WithEvents lb3 As Label
    Friend WithEvents gb1 As GroupBox
    Friend WithEvents lb2 As Label
    Friend WithEvents txtAppVersion As TextBox
    Friend WithEvents txtAppName As TextBox
    Friend WithEvents lb1 As Label
    Friend WithEvents Pic As PictureBox
    Friend WithEvents btnYoutube As Button
    Friend WithEvents btnFacebook As Button
    Friend WithEvents btnMail As Button
    Friend WithEvents btnWEB As Button
End Class
