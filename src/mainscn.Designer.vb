<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mainscn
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainscn))
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.convertto = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.alreadyexists = New System.Windows.Forms.Label()
        Me.errortext = New System.Windows.Forms.Label()
        Me.updatingal = New System.Windows.Forms.Label()
        Me.idlestat = New System.Windows.Forms.Label()
        Me.statustext = New System.Windows.Forms.Label()
        Me.aulibnotfounddl = New System.Windows.Forms.Label()
        Me.alnotfound = New System.Windows.Forms.Label()
        Me.filenamewithoutextensionlabel = New System.Windows.Forms.Label()
        Me.english = New System.Windows.Forms.Label()
        Me.langbox = New System.Windows.Forms.TextBox()
        Me.notconnected = New System.Windows.Forms.Label()
        Me.romana = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.audioupdating = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.warning = New System.Windows.Forms.Label()
        Me.ads = New System.Windows.Forms.Label()
        Me.context = New System.Windows.Forms.Label()
        Me.audiolibupdated = New System.Windows.Forms.Label()
        Me.wasnotfound = New System.Windows.Forms.Label()
        Me.confinish = New System.Windows.Forms.Label()
        Me.allfields = New System.Windows.Forms.Label()
        Me.pversion = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.progresslabel = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.bgconvert = New System.ComponentModel.BackgroundWorker()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.optionsts = New System.Windows.Forms.ToolStripDropDownButton()
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Englishckc = New System.Windows.Forms.ToolStripMenuItem()
        Me.rockc = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.donate = New System.Windows.Forms.ToolStripButton()
        Me.separator = New System.Windows.Forms.ToolStripSeparator()
        Me.updatebtn = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.statustextts = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statustxt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.serverdown = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.loadingbox = New System.Windows.Forms.PictureBox()
        Me.startbtn = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.qualitytxt = New System.Windows.Forms.TextBox()
        Me.aq = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.loadingbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(571, 212)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Browse"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 217)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Output folder:"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(103, 212)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(462, 22)
        Me.TextBox2.TabIndex = 3
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "All Supported Media Files|*.wma;*.flv;*.mp3;*.aiff;*.ogg;*.wav;*.avi;*.flac;*.au;" & _
            "*.ra;*.mp2;*.aac;*.m4a;*.ac3;*.mka"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(571, 130)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 23)
        Me.Button1.TabIndex = 25
        Me.Button1.Text = "Browse"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'convertto
        '
        Me.convertto.Location = New System.Drawing.Point(24, 89)
        Me.convertto.Name = "convertto"
        Me.convertto.Size = New System.Drawing.Size(65, 20)
        Me.convertto.TabIndex = 18
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.qualitytxt)
        Me.GroupBox1.Controls.Add(Me.alreadyexists)
        Me.GroupBox1.Controls.Add(Me.errortext)
        Me.GroupBox1.Controls.Add(Me.updatingal)
        Me.GroupBox1.Controls.Add(Me.idlestat)
        Me.GroupBox1.Controls.Add(Me.statustext)
        Me.GroupBox1.Controls.Add(Me.aulibnotfounddl)
        Me.GroupBox1.Controls.Add(Me.alnotfound)
        Me.GroupBox1.Controls.Add(Me.filenamewithoutextensionlabel)
        Me.GroupBox1.Controls.Add(Me.english)
        Me.GroupBox1.Controls.Add(Me.langbox)
        Me.GroupBox1.Controls.Add(Me.notconnected)
        Me.GroupBox1.Controls.Add(Me.romana)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.audioupdating)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.warning)
        Me.GroupBox1.Controls.Add(Me.ads)
        Me.GroupBox1.Controls.Add(Me.context)
        Me.GroupBox1.Controls.Add(Me.audiolibupdated)
        Me.GroupBox1.Controls.Add(Me.wasnotfound)
        Me.GroupBox1.Controls.Add(Me.confinish)
        Me.GroupBox1.Controls.Add(Me.convertto)
        Me.GroupBox1.Controls.Add(Me.allfields)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 475)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(612, 213)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dev Zone"
        '
        'alreadyexists
        '
        Me.alreadyexists.AutoSize = True
        Me.alreadyexists.Location = New System.Drawing.Point(376, 182)
        Me.alreadyexists.Name = "alreadyexists"
        Me.alreadyexists.Size = New System.Drawing.Size(39, 13)
        Me.alreadyexists.TabIndex = 55
        Me.alreadyexists.Text = "Label3"
        '
        'errortext
        '
        Me.errortext.AutoSize = True
        Me.errortext.Location = New System.Drawing.Point(88, 25)
        Me.errortext.Name = "errortext"
        Me.errortext.Size = New System.Drawing.Size(32, 13)
        Me.errortext.TabIndex = 54
        Me.errortext.Text = "Error:"
        '
        'updatingal
        '
        Me.updatingal.AutoSize = True
        Me.updatingal.Location = New System.Drawing.Point(17, 184)
        Me.updatingal.Name = "updatingal"
        Me.updatingal.Size = New System.Drawing.Size(118, 13)
        Me.updatingal.TabIndex = 53
        Me.updatingal.Text = "Updating audio library..."
        '
        'idlestat
        '
        Me.idlestat.AutoSize = True
        Me.idlestat.Location = New System.Drawing.Point(27, 171)
        Me.idlestat.Name = "idlestat"
        Me.idlestat.Size = New System.Drawing.Size(24, 13)
        Me.idlestat.TabIndex = 52
        Me.idlestat.Text = "Idle"
        '
        'statustext
        '
        Me.statustext.AutoSize = True
        Me.statustext.Location = New System.Drawing.Point(21, 158)
        Me.statustext.Name = "statustext"
        Me.statustext.Size = New System.Drawing.Size(133, 13)
        Me.statustext.TabIndex = 51
        Me.statustext.Text = "statusbar...ex Converting..."
        '
        'aulibnotfounddl
        '
        Me.aulibnotfounddl.AutoSize = True
        Me.aulibnotfounddl.Location = New System.Drawing.Point(238, 158)
        Me.aulibnotfounddl.Name = "aulibnotfounddl"
        Me.aulibnotfounddl.Size = New System.Drawing.Size(324, 13)
        Me.aulibnotfounddl.TabIndex = 50
        Me.aulibnotfounddl.Text = "Audio library was not found. Click OK to download or Cancel to exit."
        '
        'alnotfound
        '
        Me.alnotfound.AutoSize = True
        Me.alnotfound.Location = New System.Drawing.Point(335, 145)
        Me.alnotfound.Name = "alnotfound"
        Me.alnotfound.Size = New System.Drawing.Size(137, 13)
        Me.alnotfound.TabIndex = 49
        Me.alnotfound.Text = "Audio library was not found!"
        '
        'filenamewithoutextensionlabel
        '
        Me.filenamewithoutextensionlabel.AutoSize = True
        Me.filenamewithoutextensionlabel.Location = New System.Drawing.Point(21, 73)
        Me.filenamewithoutextensionlabel.Name = "filenamewithoutextensionlabel"
        Me.filenamewithoutextensionlabel.Size = New System.Drawing.Size(147, 13)
        Me.filenamewithoutextensionlabel.TabIndex = 28
        Me.filenamewithoutextensionlabel.Text = "filenamewithoutextensionlabel"
        '
        'english
        '
        Me.english.AutoSize = True
        Me.english.Location = New System.Drawing.Point(333, 106)
        Me.english.Name = "english"
        Me.english.Size = New System.Drawing.Size(41, 13)
        Me.english.TabIndex = 43
        Me.english.Text = "English"
        '
        'langbox
        '
        Me.langbox.Location = New System.Drawing.Point(333, 122)
        Me.langbox.Name = "langbox"
        Me.langbox.Size = New System.Drawing.Size(100, 20)
        Me.langbox.TabIndex = 41
        '
        'notconnected
        '
        Me.notconnected.AutoSize = True
        Me.notconnected.Location = New System.Drawing.Point(328, 64)
        Me.notconnected.Name = "notconnected"
        Me.notconnected.Size = New System.Drawing.Size(187, 13)
        Me.notconnected.TabIndex = 48
        Me.notconnected.Text = "You are not connected to the internet!"
        '
        'romana
        '
        Me.romana.AutoSize = True
        Me.romana.Location = New System.Drawing.Point(333, 93)
        Me.romana.Name = "romana"
        Me.romana.Size = New System.Drawing.Size(47, 13)
        Me.romana.TabIndex = 42
        Me.romana.Text = "Romana"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(21, 112)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Label13"
        '
        'audioupdating
        '
        Me.audioupdating.AutoSize = True
        Me.audioupdating.Location = New System.Drawing.Point(295, 51)
        Me.audioupdating.Name = "audioupdating"
        Me.audioupdating.Size = New System.Drawing.Size(267, 13)
        Me.audioupdating.TabIndex = 47
        Me.audioupdating.Text = "Audio library is updating. Are you sure you want to quit?"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Label12"
        '
        'warning
        '
        Me.warning.AutoSize = True
        Me.warning.Location = New System.Drawing.Point(330, 36)
        Me.warning.Name = "warning"
        Me.warning.Size = New System.Drawing.Size(50, 13)
        Me.warning.TabIndex = 46
        Me.warning.Text = "Warning!"
        '
        'ads
        '
        Me.ads.AutoSize = True
        Me.ads.Location = New System.Drawing.Point(250, 39)
        Me.ads.Name = "ads"
        Me.ads.Size = New System.Drawing.Size(0, 13)
        Me.ads.TabIndex = 22
        '
        'context
        '
        Me.context.AutoSize = True
        Me.context.Location = New System.Drawing.Point(21, 51)
        Me.context.Name = "context"
        Me.context.Size = New System.Drawing.Size(45, 13)
        Me.context.TabIndex = 22
        Me.context.Text = "con text"
        '
        'audiolibupdated
        '
        Me.audiolibupdated.AutoSize = True
        Me.audiolibupdated.Location = New System.Drawing.Point(21, 125)
        Me.audiolibupdated.Name = "audiolibupdated"
        Me.audiolibupdated.Size = New System.Drawing.Size(169, 13)
        Me.audiolibupdated.TabIndex = 40
        Me.audiolibupdated.Text = "Audio library updated successfully!"
        '
        'wasnotfound
        '
        Me.wasnotfound.AutoSize = True
        Me.wasnotfound.Location = New System.Drawing.Point(21, 138)
        Me.wasnotfound.Name = "wasnotfound"
        Me.wasnotfound.Size = New System.Drawing.Size(77, 13)
        Me.wasnotfound.TabIndex = 38
        Me.wasnotfound.Text = "was not found!"
        '
        'confinish
        '
        Me.confinish.AutoSize = True
        Me.confinish.Location = New System.Drawing.Point(330, 77)
        Me.confinish.Name = "confinish"
        Me.confinish.Size = New System.Drawing.Size(140, 13)
        Me.confinish.TabIndex = 37
        Me.confinish.Text = " was successfully converted"
        '
        'allfields
        '
        Me.allfields.AutoSize = True
        Me.allfields.Location = New System.Drawing.Point(330, 23)
        Me.allfields.Name = "allfields"
        Me.allfields.Size = New System.Drawing.Size(169, 13)
        Me.allfields.TabIndex = 39
        Me.allfields.Text = "Please complete all required fields."
        '
        'pversion
        '
        Me.pversion.AutoSize = True
        Me.pversion.Location = New System.Drawing.Point(305, 459)
        Me.pversion.Name = "pversion"
        Me.pversion.Size = New System.Drawing.Size(22, 13)
        Me.pversion.TabIndex = 21
        Me.pversion.Text = "2.4"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.progresslabel)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.ProgressBar1)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 286)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(612, 133)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(176, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(38, 35)
        Me.PictureBox2.TabIndex = 32
        Me.PictureBox2.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(428, 80)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 13)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Viteza descarcare:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 13)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Descarcat:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Size:"
        '
        'progresslabel
        '
        Me.progresslabel.AutoSize = True
        Me.progresslabel.Location = New System.Drawing.Point(428, 58)
        Me.progresslabel.Name = "progresslabel"
        Me.progresslabel.Size = New System.Drawing.Size(46, 13)
        Me.progresslabel.TabIndex = 6
        Me.progresslabel.Text = "Progres:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(471, 58)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 13)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "0 %"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(520, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "0 KB/Sec"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(62, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "0 B"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(33, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "0 B"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(9, 107)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(594, 16)
        Me.ProgressBar1.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(220, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(118, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Updating audio library..."
        '
        'Timer3
        '
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Advanced Audio Coding (.aac)", "Audio File (.au)", "Audio Codec 3 File (.ac3)", "Audio Interchange File Format (.aiff)", "Free Lossless Audio Codec (.flac)", "Matroska Audio File (.mka)", "MPEG 4 Audio(.m4a)", "MPEG Layer 3 (.mp3)", "MPEG Layer II Compressed Audio File (.mp2)", "Ogg Vorbis (.ogg)", "Real Audio (.ra)", "Waveform Audio File Format (.wav)", "Windows Media Audio (.wma)"})
        Me.ComboBox1.Location = New System.Drawing.Point(103, 158)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(528, 21)
        Me.ComboBox1.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 161)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Convert to:"
        '
        'bgconvert
        '
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(103, 132)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(462, 20)
        Me.TextBox1.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 135)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Input:"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.optionsts, Me.ToolStripButton2, Me.donate, Me.separator, Me.updatebtn})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(646, 25)
        Me.ToolStrip1.TabIndex = 28
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'optionsts
        '
        Me.optionsts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanguageToolStripMenuItem})
        Me.optionsts.Image = CType(resources.GetObject("optionsts.Image"), System.Drawing.Image)
        Me.optionsts.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.optionsts.Name = "optionsts"
        Me.optionsts.Size = New System.Drawing.Size(78, 22)
        Me.optionsts.Text = "Options"
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Englishckc, Me.rockc})
        Me.LanguageToolStripMenuItem.Image = My.Resources.Resources.glob_limba1
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.LanguageToolStripMenuItem.Text = "Language"
        '
        'Englishckc
        '
        Me.Englishckc.Checked = True
        Me.Englishckc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Englishckc.Image = CType(resources.GetObject("Englishckc.Image"), System.Drawing.Image)
        Me.Englishckc.Name = "Englishckc"
        Me.Englishckc.Size = New System.Drawing.Size(118, 22)
        Me.Englishckc.Text = "English"
        '
        'rockc
        '
        Me.rockc.Image = CType(resources.GetObject("rockc.Image"), System.Drawing.Image)
        Me.rockc.Name = "rockc"
        Me.rockc.Size = New System.Drawing.Size(118, 22)
        Me.rockc.Text = "Română"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.about2
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton2.Text = "About"
        '
        'donate
        '
        Me.donate.Image = My.Resources.Resources.dolar
        Me.donate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.donate.Name = "donate"
        Me.donate.Size = New System.Drawing.Size(65, 22)
        Me.donate.Text = "Donate"
        '
        'separator
        '
        Me.separator.Name = "separator"
        Me.separator.Size = New System.Drawing.Size(6, 25)
        Me.separator.Visible = False
        '
        'updatebtn
        '
        Me.updatebtn.Image = My.Resources.Resources.updatev
        Me.updatebtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.updatebtn.Name = "updatebtn"
        Me.updatebtn.Size = New System.Drawing.Size(144, 22)
        Me.updatebtn.Text = "New version available!"
        Me.updatebtn.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statustextts, Me.statustxt})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 288)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(646, 22)
        Me.StatusStrip1.TabIndex = 50
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'statustextts
        '
        Me.statustextts.BackColor = System.Drawing.Color.Transparent
        Me.statustextts.Name = "statustextts"
        Me.statustextts.Size = New System.Drawing.Size(42, 17)
        Me.statustextts.Text = "Status:"
        '
        'statustxt
        '
        Me.statustxt.Name = "statustxt"
        Me.statustxt.Size = New System.Drawing.Size(26, 17)
        Me.statustxt.Text = "Idle"
        '
        'serverdown
        '
        Me.serverdown.AutoSize = True
        Me.serverdown.Location = New System.Drawing.Point(57, 691)
        Me.serverdown.Name = "serverdown"
        Me.serverdown.Size = New System.Drawing.Size(519, 13)
        Me.serverdown.TabIndex = 51
        Me.serverdown.Text = "Error connecting to the update server. Your internet connection might be offline " & _
            "or the update server is down."
        '
        'Timer1
        '
        '
        'loadingbox
        '
        Me.loadingbox.Image = CType(resources.GetObject("loadingbox.Image"), System.Drawing.Image)
        Me.loadingbox.Location = New System.Drawing.Point(211, 254)
        Me.loadingbox.Name = "loadingbox"
        Me.loadingbox.Size = New System.Drawing.Size(169, 26)
        Me.loadingbox.TabIndex = 49
        Me.loadingbox.TabStop = False
        Me.loadingbox.Visible = False
        '
        'startbtn
        '
        Me.startbtn.Image = CType(resources.GetObject("startbtn.Image"), System.Drawing.Image)
        Me.startbtn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.startbtn.Location = New System.Drawing.Point(551, 247)
        Me.startbtn.Name = "startbtn"
        Me.startbtn.Size = New System.Drawing.Size(80, 33)
        Me.startbtn.TabIndex = 36
        Me.startbtn.Text = "Convert"
        Me.startbtn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.startbtn.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(-23, 28)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(669, 89)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'qualitytxt
        '
        Me.qualitytxt.Location = New System.Drawing.Point(114, 44)
        Me.qualitytxt.Name = "qualitytxt"
        Me.qualitytxt.Size = New System.Drawing.Size(100, 20)
        Me.qualitytxt.TabIndex = 55
        Me.qualitytxt.Text = "-ab 192k"
        '
        'aq
        '
        Me.aq.AutoSize = True
        Me.aq.Location = New System.Drawing.Point(16, 188)
        Me.aq.Name = "aq"
        Me.aq.Size = New System.Drawing.Size(70, 13)
        Me.aq.TabIndex = 53
        Me.aq.Text = "Audio quality:"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Low (40 Kbps)", "Medium (64 Kbps)", "High (128 Kbps)", "Very High (192 Kbps)"})
        Me.ComboBox2.Location = New System.Drawing.Point(103, 185)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(528, 21)
        Me.ComboBox2.TabIndex = 52
        '
        'mainscn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(646, 310)
        Me.Controls.Add(Me.aq)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.serverdown)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.loadingbox)
        Me.Controls.Add(Me.startbtn)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pversion)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "mainscn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LANDAREL Audio Converter"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.loadingbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents convertto As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pversion As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents context As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents ads As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents bgconvert As System.ComponentModel.BackgroundWorker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents progresslabel As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents filenamewithoutextensionlabel As System.Windows.Forms.Label
    Friend WithEvents startbtn As System.Windows.Forms.Button
    Friend WithEvents confinish As System.Windows.Forms.Label
    Friend WithEvents wasnotfound As System.Windows.Forms.Label
    Friend WithEvents allfields As System.Windows.Forms.Label
    Friend WithEvents audiolibupdated As System.Windows.Forms.Label
    Friend WithEvents optionsts As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Englishckc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rockc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents langbox As System.Windows.Forms.TextBox
    Friend WithEvents romana As System.Windows.Forms.Label
    Friend WithEvents english As System.Windows.Forms.Label
    Friend WithEvents separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents updatebtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents warning As System.Windows.Forms.Label
    Friend WithEvents audioupdating As System.Windows.Forms.Label
    Friend WithEvents donate As System.Windows.Forms.ToolStripButton
    Friend WithEvents notconnected As System.Windows.Forms.Label
    Friend WithEvents loadingbox As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents alnotfound As System.Windows.Forms.Label
    Friend WithEvents aulibnotfounddl As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents statustextts As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statustxt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statustext As System.Windows.Forms.Label
    Friend WithEvents idlestat As System.Windows.Forms.Label
    Friend WithEvents updatingal As System.Windows.Forms.Label
    Friend WithEvents serverdown As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents errortext As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents qualitytxt As System.Windows.Forms.TextBox
    Friend WithEvents aq As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents alreadyexists As System.Windows.Forms.Label

End Class
