<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.tbWiz = New System.Windows.Forms.TabControl()
        Me.tbIntro = New System.Windows.Forms.TabPage()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtReadme = New System.Windows.Forms.TextBox()
        Me.tbUSB = New System.Windows.Forms.TabPage()
        Me.lblFreespace = New System.Windows.Forms.Label()
        Me.lblRequiredspace = New System.Windows.Forms.Label()
        Me.btnUpgrade = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnFonts = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboFont = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboTimeout = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboScreensaver = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnInstall = New System.Windows.Forms.Button()
        Me.cboDrive = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.tbEnd = New System.Windows.Forms.TabPage()
        Me.btnCanrestart = New System.Windows.Forms.Button()
        Me.cboRestart = New System.Windows.Forms.CheckBox()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.lblEnd = New System.Windows.Forms.Label()
        Me.lblVer = New System.Windows.Forms.Label()
        Me.lblWeb = New System.Windows.Forms.LinkLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.progressbar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Bar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblNeed = New System.Windows.Forms.Label()
        Me.tbWiz.SuspendLayout()
        Me.tbIntro.SuspendLayout()
        Me.tbUSB.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbEnd.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbWiz
        '
        Me.tbWiz.Controls.Add(Me.tbIntro)
        Me.tbWiz.Controls.Add(Me.tbUSB)
        Me.tbWiz.Controls.Add(Me.tbEnd)
        Me.tbWiz.Location = New System.Drawing.Point(104, 71)
        Me.tbWiz.Name = "tbWiz"
        Me.tbWiz.SelectedIndex = 0
        Me.tbWiz.Size = New System.Drawing.Size(477, 404)
        Me.tbWiz.TabIndex = 0
        '
        'tbIntro
        '
        Me.tbIntro.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbIntro.Controls.Add(Me.btnCancel)
        Me.tbIntro.Controls.Add(Me.btnNext)
        Me.tbIntro.Controls.Add(Me.Label9)
        Me.tbIntro.Controls.Add(Me.Label8)
        Me.tbIntro.Controls.Add(Me.txtReadme)
        Me.tbIntro.Location = New System.Drawing.Point(4, 22)
        Me.tbIntro.Name = "tbIntro"
        Me.tbIntro.Padding = New System.Windows.Forms.Padding(3)
        Me.tbIntro.Size = New System.Drawing.Size(469, 378)
        Me.tbIntro.TabIndex = 0
        Me.tbIntro.Text = "Introduction"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(378, 347)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(296, 347)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = "Next >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(26, 39)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(405, 16)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "This wizard will guide you through the installation of Retroplay USB. "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(24, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(394, 25)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Welcome to the Retroplay Setup Wizard"
        '
        'txtReadme
        '
        Me.txtReadme.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtReadme.Location = New System.Drawing.Point(6, 68)
        Me.txtReadme.Multiline = True
        Me.txtReadme.Name = "txtReadme"
        Me.txtReadme.ReadOnly = True
        Me.txtReadme.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReadme.Size = New System.Drawing.Size(456, 272)
        Me.txtReadme.TabIndex = 0
        '
        'tbUSB
        '
        Me.tbUSB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbUSB.Controls.Add(Me.lblNeed)
        Me.tbUSB.Controls.Add(Me.lblFreespace)
        Me.tbUSB.Controls.Add(Me.lblRequiredspace)
        Me.tbUSB.Controls.Add(Me.btnUpgrade)
        Me.tbUSB.Controls.Add(Me.Label10)
        Me.tbUSB.Controls.Add(Me.btnFonts)
        Me.tbUSB.Controls.Add(Me.Label7)
        Me.tbUSB.Controls.Add(Me.cboFont)
        Me.tbUSB.Controls.Add(Me.Label6)
        Me.tbUSB.Controls.Add(Me.cboTimeout)
        Me.tbUSB.Controls.Add(Me.Label5)
        Me.tbUSB.Controls.Add(Me.cboScreensaver)
        Me.tbUSB.Controls.Add(Me.Label4)
        Me.tbUSB.Controls.Add(Me.Label3)
        Me.tbUSB.Controls.Add(Me.Label2)
        Me.tbUSB.Controls.Add(Me.btnInstall)
        Me.tbUSB.Controls.Add(Me.cboDrive)
        Me.tbUSB.Controls.Add(Me.Label1)
        Me.tbUSB.Controls.Add(Me.PictureBox3)
        Me.tbUSB.Controls.Add(Me.PictureBox4)
        Me.tbUSB.Location = New System.Drawing.Point(4, 22)
        Me.tbUSB.Name = "tbUSB"
        Me.tbUSB.Padding = New System.Windows.Forms.Padding(3)
        Me.tbUSB.Size = New System.Drawing.Size(469, 378)
        Me.tbUSB.TabIndex = 2
        Me.tbUSB.Text = "USB Installation"
        '
        'lblFreespace
        '
        Me.lblFreespace.AutoSize = True
        Me.lblFreespace.Location = New System.Drawing.Point(196, 52)
        Me.lblFreespace.Name = "lblFreespace"
        Me.lblFreespace.Size = New System.Drawing.Size(0, 13)
        Me.lblFreespace.TabIndex = 20
        '
        'lblRequiredspace
        '
        Me.lblRequiredspace.AutoSize = True
        Me.lblRequiredspace.Location = New System.Drawing.Point(196, 30)
        Me.lblRequiredspace.Name = "lblRequiredspace"
        Me.lblRequiredspace.Size = New System.Drawing.Size(0, 13)
        Me.lblRequiredspace.TabIndex = 18
        '
        'btnUpgrade
        '
        Me.btnUpgrade.Location = New System.Drawing.Point(199, 349)
        Me.btnUpgrade.Name = "btnUpgrade"
        Me.btnUpgrade.Size = New System.Drawing.Size(75, 23)
        Me.btnUpgrade.TabIndex = 17
        Me.btnUpgrade.Text = "Upgrade"
        Me.btnUpgrade.UseVisualStyleBackColor = True
        Me.btnUpgrade.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(314, 167)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "minutes"
        '
        'btnFonts
        '
        Me.btnFonts.Location = New System.Drawing.Point(314, 191)
        Me.btnFonts.Name = "btnFonts"
        Me.btnFonts.Size = New System.Drawing.Size(75, 23)
        Me.btnFonts.TabIndex = 15
        Me.btnFonts.Text = "Fonts"
        Me.btnFonts.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(153, 194)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Font"
        '
        'cboFont
        '
        Me.cboFont.FormattingEnabled = True
        Me.cboFont.Items.AddRange(New Object() {"Normal", "Small", "Big", "Italics", "Bold", "Broadway", "Computer", "Courier", "Future", "Hollow", "LCD", "Medieval", "Slant", "Stretch"})
        Me.cboFont.Location = New System.Drawing.Point(187, 191)
        Me.cboFont.Name = "cboFont"
        Me.cboFont.Size = New System.Drawing.Size(121, 21)
        Me.cboFont.TabIndex = 13
        Me.cboFont.Text = "Normal"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(77, 167)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Screensaver timeout"
        '
        'cboTimeout
        '
        Me.cboTimeout.FormattingEnabled = True
        Me.cboTimeout.Items.AddRange(New Object() {"5", "6", "7", "8", "9", "10", "11", "12", "13", "14"})
        Me.cboTimeout.Location = New System.Drawing.Point(187, 164)
        Me.cboTimeout.Name = "cboTimeout"
        Me.cboTimeout.Size = New System.Drawing.Size(121, 21)
        Me.cboTimeout.TabIndex = 11
        Me.cboTimeout.Text = "9"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(114, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Screensaver"
        '
        'cboScreensaver
        '
        Me.cboScreensaver.FormattingEnabled = True
        Me.cboScreensaver.Items.AddRange(New Object() {"enable", "disable"})
        Me.cboScreensaver.Location = New System.Drawing.Point(187, 137)
        Me.cboScreensaver.Name = "cboScreensaver"
        Me.cboScreensaver.Size = New System.Drawing.Size(121, 21)
        Me.cboScreensaver.TabIndex = 9
        Me.cboScreensaver.Text = "enable"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(181, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(121, 31)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Settings"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(44, 307)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(303, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "you should BACKUP your files off of the USB before continuing"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(41, 294)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(425, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "If you CONTINUE with INSTALLATION the FILES will be DELETED off of the USB drive"
        '
        'btnInstall
        '
        Me.btnInstall.Location = New System.Drawing.Point(199, 349)
        Me.btnInstall.Name = "btnInstall"
        Me.btnInstall.Size = New System.Drawing.Size(75, 23)
        Me.btnInstall.TabIndex = 3
        Me.btnInstall.Text = "Install"
        Me.btnInstall.UseVisualStyleBackColor = True
        '
        'cboDrive
        '
        Me.cboDrive.FormattingEnabled = True
        Me.cboDrive.Location = New System.Drawing.Point(217, 6)
        Me.cboDrive.Name = "cboDrive"
        Me.cboDrive.Size = New System.Drawing.Size(175, 21)
        Me.cboDrive.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(205, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "What is the drive letter of your USB drive?"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.RetPlayInstaller.My.Resources.Resources.info
        Me.PictureBox3.Location = New System.Drawing.Point(3, 285)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(35, 48)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = Global.RetPlayInstaller.My.Resources.Resources.pencil
        Me.PictureBox4.Location = New System.Drawing.Point(18, 89)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(72, 58)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        '
        'tbEnd
        '
        Me.tbEnd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbEnd.Controls.Add(Me.btnCanrestart)
        Me.tbEnd.Controls.Add(Me.cboRestart)
        Me.tbEnd.Controls.Add(Me.btnEnd)
        Me.tbEnd.Controls.Add(Me.lblEnd)
        Me.tbEnd.Location = New System.Drawing.Point(4, 22)
        Me.tbEnd.Name = "tbEnd"
        Me.tbEnd.Padding = New System.Windows.Forms.Padding(3)
        Me.tbEnd.Size = New System.Drawing.Size(469, 378)
        Me.tbEnd.TabIndex = 3
        Me.tbEnd.Text = "Done"
        '
        'btnCanrestart
        '
        Me.btnCanrestart.Location = New System.Drawing.Point(179, 329)
        Me.btnCanrestart.Name = "btnCanrestart"
        Me.btnCanrestart.Size = New System.Drawing.Size(94, 23)
        Me.btnCanrestart.TabIndex = 3
        Me.btnCanrestart.Text = "Cancel restart"
        Me.btnCanrestart.UseVisualStyleBackColor = True
        Me.btnCanrestart.Visible = False
        '
        'cboRestart
        '
        Me.cboRestart.AutoSize = True
        Me.cboRestart.Location = New System.Drawing.Point(154, 153)
        Me.cboRestart.Name = "cboRestart"
        Me.cboRestart.Size = New System.Drawing.Size(130, 17)
        Me.cboRestart.TabIndex = 2
        Me.cboRestart.Text = "Restart computer now"
        Me.cboRestart.UseVisualStyleBackColor = True
        '
        'btnEnd
        '
        Me.btnEnd.Location = New System.Drawing.Point(190, 193)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(64, 23)
        Me.btnEnd.TabIndex = 1
        Me.btnEnd.Text = "Done"
        Me.btnEnd.UseVisualStyleBackColor = True
        '
        'lblEnd
        '
        Me.lblEnd.AutoSize = True
        Me.lblEnd.Location = New System.Drawing.Point(7, 7)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.Size = New System.Drawing.Size(430, 117)
        Me.lblEnd.TabIndex = 0
        Me.lblEnd.Text = resources.GetString("lblEnd.Text")
        '
        'lblVer
        '
        Me.lblVer.AutoSize = True
        Me.lblVer.Location = New System.Drawing.Point(433, 482)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(67, 13)
        Me.lblVer.TabIndex = 2
        Me.lblVer.Text = "Version:Beta"
        '
        'lblWeb
        '
        Me.lblWeb.AutoSize = True
        Me.lblWeb.Location = New System.Drawing.Point(12, 479)
        Me.lblWeb.Name = "lblWeb"
        Me.lblWeb.Size = New System.Drawing.Size(0, 13)
        Me.lblWeb.TabIndex = 3
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.progressbar, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 506)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(582, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'progressbar
        '
        Me.progressbar.Name = "progressbar"
        Me.progressbar.Size = New System.Drawing.Size(100, 16)
        Me.progressbar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.progressbar.Visible = False
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(228, 17)
        Me.ToolStripStatusLabel2.Text = "Retroplay USB Portable Gaming System for PC"
        '
        'Bar
        '
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(100, 16)
        Me.Bar.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(228, 17)
        Me.ToolStripStatusLabel1.Text = "Retroplay USB Portable Gaming System for PC"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(506, 477)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "About"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = Global.RetPlayInstaller.My.Resources.Resources.sidebar
        Me.PictureBox2.Location = New System.Drawing.Point(2, 71)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 400)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.RetPlayInstaller.My.Resources.Resources.title
        Me.PictureBox1.Location = New System.Drawing.Point(174, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(264, 59)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'lblNeed
        '
        Me.lblNeed.AutoSize = True
        Me.lblNeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNeed.ForeColor = System.Drawing.Color.Red
        Me.lblNeed.Location = New System.Drawing.Point(15, 69)
        Me.lblNeed.Name = "lblNeed"
        Me.lblNeed.Size = New System.Drawing.Size(0, 17)
        Me.lblNeed.TabIndex = 21
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(582, 528)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.lblWeb)
        Me.Controls.Add(Me.lblVer)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.tbWiz)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Retroplay USB Installer"
        Me.tbWiz.ResumeLayout(False)
        Me.tbIntro.ResumeLayout(False)
        Me.tbIntro.PerformLayout()
        Me.tbUSB.ResumeLayout(False)
        Me.tbUSB.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbEnd.ResumeLayout(False)
        Me.tbEnd.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbWiz As System.Windows.Forms.TabControl
    Friend WithEvents tbIntro As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblVer As System.Windows.Forms.Label
    Friend WithEvents lblWeb As System.Windows.Forms.LinkLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Bar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents progressbar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents tbUSB As System.Windows.Forms.TabPage
    Friend WithEvents tbEnd As System.Windows.Forms.TabPage
    Friend WithEvents cboDrive As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnInstall As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboFont As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboTimeout As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboScreensaver As System.Windows.Forms.ComboBox
    Friend WithEvents btnFonts As System.Windows.Forms.Button
    Friend WithEvents txtReadme As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblEnd As System.Windows.Forms.Label
    Friend WithEvents cboRestart As System.Windows.Forms.CheckBox
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnCanrestart As System.Windows.Forms.Button
    Friend WithEvents btnUpgrade As System.Windows.Forms.Button
    Friend WithEvents lblFreespace As System.Windows.Forms.Label
    Friend WithEvents lblRequiredspace As System.Windows.Forms.Label
    Friend WithEvents lblNeed As System.Windows.Forms.Label

End Class
