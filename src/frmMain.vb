Imports System.IO
Imports Ionic.Zip

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Make and a zip file of a directory 

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TP_items = New System.Windows.Forms.TabPage()
        Me.btnSaveFPE = New System.Windows.Forms.Button()
        Me.ChbDeleteBinDBO = New System.Windows.Forms.CheckBox()
        Me.btnEntryFX = New System.Windows.Forms.Button()
        Me.btnEntryAudio = New System.Windows.Forms.Button()
        Me.btnEntryScript = New System.Windows.Forms.Button()
        Me.btnEntryEntity = New System.Windows.Forms.Button()
        Me.btnFX = New System.Windows.Forms.Button()
        Me.txtFX = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnZip = New System.Windows.Forms.Button()
        Me.btnDestPath = New System.Windows.Forms.Button()
        Me.txtDestPath = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnSrcPath = New System.Windows.Forms.Button()
        Me.txtSrcPath = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ButtonResize = New System.Windows.Forms.Button()
        Me.btnDestination = New System.Windows.Forms.Button()
        Me.btnSource = New System.Windows.Forms.Button()
        Me.txtDest = New System.Windows.Forms.TextBox()
        Me.txtSource = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RTBimage1000 = New System.Windows.Forms.RadioButton()
        Me.RTBimage150 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnUserName = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RTBAmmo = New System.Windows.Forms.RadioButton()
        Me.RTBthirdperson = New System.Windows.Forms.RadioButton()
        Me.RTBmultitexture = New System.Windows.Forms.RadioButton()
        Me.RTBvegetation = New System.Windows.Forms.RadioButton()
        Me.RTBweapons = New System.Windows.Forms.RadioButton()
        Me.RTBcharacters = New System.Windows.Forms.RadioButton()
        Me.rtbAdvancedFPEfile = New System.Windows.Forms.RadioButton()
        Me.rbtAnimateItem = New System.Windows.Forms.RadioButton()
        Me.rbtBasicItem = New System.Windows.Forms.RadioButton()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.BTNaudio = New System.Windows.Forms.Button()
        Me.txtAudio = New System.Windows.Forms.TextBox()
        Me.lblGetAudioFolderPath = New System.Windows.Forms.Label()
        Me.btnGetScriptFilePath = New System.Windows.Forms.Button()
        Me.txtGetScriptFilePath = New System.Windows.Forms.TextBox()
        Me.lblGetScriptFolderPath = New System.Windows.Forms.Label()
        Me.btnGetFolderPath = New System.Windows.Forms.Button()
        Me.txtGetFolderPath = New System.Windows.Forms.TextBox()
        Me.lblGetFolderPath = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.TPviewFile = New System.Windows.Forms.TabPage()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TPtuto = New System.Windows.Forms.TabPage()
        Me.rtbTuto = New System.Windows.Forms.RichTextBox()
        Me.TPBunchOfDirs = New System.Windows.Forms.TabPage()
        Me.btnZipBunch = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.txtGetMultiFolderPath = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnGetMultiFolder = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TPresizeBunchPics = New System.Windows.Forms.TabPage()
        Me.PicBunchPics = New System.Windows.Forms.PictureBox()
        Me.lbBunchPics = New System.Windows.Forms.ListBox()
        Me.btnBunchPics = New System.Windows.Forms.Button()
        Me.txtBunchPics = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFPEFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFPEFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenRTFOrTXTFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveRTFOrTXTFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.AboutGSRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1.SuspendLayout()
        Me.TP_items.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TPviewFile.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TPtuto.SuspendLayout()
        Me.TPBunchOfDirs.SuspendLayout()
        Me.TPresizeBunchPics.SuspendLayout()
        CType(Me.PicBunchPics, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TP_items)
        Me.TabControl1.Controls.Add(Me.TPviewFile)
        Me.TabControl1.Controls.Add(Me.TPtuto)
        Me.TabControl1.Controls.Add(Me.TPBunchOfDirs)
        Me.TabControl1.Controls.Add(Me.TPresizeBunchPics)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1174, 662)
        Me.TabControl1.TabIndex = 0
        '
        'TP_items
        '
        Me.TP_items.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TP_items.Controls.Add(Me.btnSaveFPE)
        Me.TP_items.Controls.Add(Me.ChbDeleteBinDBO)
        Me.TP_items.Controls.Add(Me.btnEntryFX)
        Me.TP_items.Controls.Add(Me.btnEntryAudio)
        Me.TP_items.Controls.Add(Me.btnEntryScript)
        Me.TP_items.Controls.Add(Me.btnEntryEntity)
        Me.TP_items.Controls.Add(Me.btnFX)
        Me.TP_items.Controls.Add(Me.txtFX)
        Me.TP_items.Controls.Add(Me.Label9)
        Me.TP_items.Controls.Add(Me.Panel4)
        Me.TP_items.Controls.Add(Me.Panel3)
        Me.TP_items.Controls.Add(Me.PictureBox1)
        Me.TP_items.Controls.Add(Me.btnUserName)
        Me.TP_items.Controls.Add(Me.Panel1)
        Me.TP_items.Controls.Add(Me.BTNaudio)
        Me.TP_items.Controls.Add(Me.txtAudio)
        Me.TP_items.Controls.Add(Me.lblGetAudioFolderPath)
        Me.TP_items.Controls.Add(Me.btnGetScriptFilePath)
        Me.TP_items.Controls.Add(Me.txtGetScriptFilePath)
        Me.TP_items.Controls.Add(Me.lblGetScriptFolderPath)
        Me.TP_items.Controls.Add(Me.btnGetFolderPath)
        Me.TP_items.Controls.Add(Me.txtGetFolderPath)
        Me.TP_items.Controls.Add(Me.lblGetFolderPath)
        Me.TP_items.Controls.Add(Me.txtUserName)
        Me.TP_items.Controls.Add(Me.lblUserName)
        Me.TP_items.Location = New System.Drawing.Point(4, 22)
        Me.TP_items.Name = "TP_items"
        Me.TP_items.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_items.Size = New System.Drawing.Size(1166, 636)
        Me.TP_items.TabIndex = 0
        Me.TP_items.Text = "Models"
        Me.TP_items.ToolTipText = "Manage items on this tab"
        '
        'btnSaveFPE
        '
        Me.btnSaveFPE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveFPE.Location = New System.Drawing.Point(889, 13)
        Me.btnSaveFPE.Name = "btnSaveFPE"
        Me.btnSaveFPE.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveFPE.TabIndex = 25
        Me.btnSaveFPE.Text = "Save FPE file"
        Me.btnSaveFPE.UseVisualStyleBackColor = True
        '
        'ChbDeleteBinDBO
        '
        Me.ChbDeleteBinDBO.AutoSize = True
        Me.ChbDeleteBinDBO.Location = New System.Drawing.Point(892, 165)
        Me.ChbDeleteBinDBO.Name = "ChbDeleteBinDBO"
        Me.ChbDeleteBinDBO.Size = New System.Drawing.Size(137, 17)
        Me.ChbDeleteBinDBO.TabIndex = 24
        Me.ChbDeleteBinDBO.Text = "Delete bin and dbo files"
        Me.ChbDeleteBinDBO.UseVisualStyleBackColor = True
        '
        'btnEntryFX
        '
        Me.btnEntryFX.AutoSize = True
        Me.btnEntryFX.BackColor = System.Drawing.Color.Gainsboro
        Me.btnEntryFX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEntryFX.Location = New System.Drawing.Point(889, 117)
        Me.btnEntryFX.Name = "btnEntryFX"
        Me.btnEntryFX.Size = New System.Drawing.Size(140, 23)
        Me.btnEntryFX.TabIndex = 23
        Me.btnEntryFX.Text = "Generate entries in fpe file"
        Me.btnEntryFX.UseVisualStyleBackColor = False
        '
        'btnEntryAudio
        '
        Me.btnEntryAudio.AutoSize = True
        Me.btnEntryAudio.BackColor = System.Drawing.Color.Gainsboro
        Me.btnEntryAudio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEntryAudio.Location = New System.Drawing.Point(889, 91)
        Me.btnEntryAudio.Name = "btnEntryAudio"
        Me.btnEntryAudio.Size = New System.Drawing.Size(140, 23)
        Me.btnEntryAudio.TabIndex = 22
        Me.btnEntryAudio.Text = "Generate entries in fpe file"
        Me.btnEntryAudio.UseVisualStyleBackColor = False
        '
        'btnEntryScript
        '
        Me.btnEntryScript.AutoSize = True
        Me.btnEntryScript.BackColor = System.Drawing.Color.Gainsboro
        Me.btnEntryScript.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEntryScript.Location = New System.Drawing.Point(889, 65)
        Me.btnEntryScript.Name = "btnEntryScript"
        Me.btnEntryScript.Size = New System.Drawing.Size(140, 23)
        Me.btnEntryScript.TabIndex = 21
        Me.btnEntryScript.Text = "Generate entries in fpe file"
        Me.btnEntryScript.UseVisualStyleBackColor = False
        '
        'btnEntryEntity
        '
        Me.btnEntryEntity.AutoSize = True
        Me.btnEntryEntity.BackColor = System.Drawing.Color.Gainsboro
        Me.btnEntryEntity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEntryEntity.Location = New System.Drawing.Point(889, 40)
        Me.btnEntryEntity.Name = "btnEntryEntity"
        Me.btnEntryEntity.Size = New System.Drawing.Size(140, 23)
        Me.btnEntryEntity.TabIndex = 20
        Me.btnEntryEntity.Text = "Generate entries in fpe file"
        Me.btnEntryEntity.UseVisualStyleBackColor = False
        '
        'btnFX
        '
        Me.btnFX.AutoSize = True
        Me.btnFX.BackColor = System.Drawing.Color.Gainsboro
        Me.btnFX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFX.Enabled = False
        Me.btnFX.Location = New System.Drawing.Point(807, 117)
        Me.btnFX.Name = "btnFX"
        Me.btnFX.Size = New System.Drawing.Size(76, 23)
        Me.btnFX.TabIndex = 19
        Me.btnFX.Text = "Select folder"
        Me.btnFX.UseVisualStyleBackColor = False
        '
        'txtFX
        '
        Me.txtFX.Location = New System.Drawing.Point(132, 117)
        Me.txtFX.Name = "txtFX"
        Me.txtFX.ReadOnly = True
        Me.txtFX.Size = New System.Drawing.Size(670, 20)
        Me.txtFX.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 124)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(108, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Get effect folder Path"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.btnZip)
        Me.Panel4.Controls.Add(Me.btnDestPath)
        Me.Panel4.Controls.Add(Me.txtDestPath)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.btnSrcPath)
        Me.Panel4.Controls.Add(Me.txtSrcPath)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Location = New System.Drawing.Point(11, 271)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(591, 142)
        Me.Panel4.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 13)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Create zip file"
        '
        'btnZip
        '
        Me.btnZip.BackColor = System.Drawing.Color.Gainsboro
        Me.btnZip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZip.Location = New System.Drawing.Point(97, 107)
        Me.btnZip.Name = "btnZip"
        Me.btnZip.Size = New System.Drawing.Size(110, 23)
        Me.btnZip.TabIndex = 28
        Me.btnZip.Text = "Generate zip file"
        Me.btnZip.UseVisualStyleBackColor = False
        '
        'btnDestPath
        '
        Me.btnDestPath.BackColor = System.Drawing.Color.Gainsboro
        Me.btnDestPath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDestPath.Font = New System.Drawing.Font("MS Reference Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDestPath.Location = New System.Drawing.Point(521, 75)
        Me.btnDestPath.Name = "btnDestPath"
        Me.btnDestPath.Size = New System.Drawing.Size(37, 29)
        Me.btnDestPath.TabIndex = 27
        Me.btnDestPath.Text = "-"
        Me.btnDestPath.UseVisualStyleBackColor = False
        '
        'txtDestPath
        '
        Me.txtDestPath.Location = New System.Drawing.Point(97, 81)
        Me.txtDestPath.Name = "txtDestPath"
        Me.txtDestPath.Size = New System.Drawing.Size(418, 20)
        Me.txtDestPath.TabIndex = 26
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 81)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 13)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Destination Path"
        '
        'btnSrcPath
        '
        Me.btnSrcPath.BackColor = System.Drawing.Color.Gainsboro
        Me.btnSrcPath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSrcPath.Font = New System.Drawing.Font("MS Reference Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSrcPath.Location = New System.Drawing.Point(521, 33)
        Me.btnSrcPath.Name = "btnSrcPath"
        Me.btnSrcPath.Size = New System.Drawing.Size(37, 29)
        Me.btnSrcPath.TabIndex = 24
        Me.btnSrcPath.Text = "-"
        Me.btnSrcPath.UseVisualStyleBackColor = False
        '
        'txtSrcPath
        '
        Me.txtSrcPath.Location = New System.Drawing.Point(97, 39)
        Me.txtSrcPath.Name = "txtSrcPath"
        Me.txtSrcPath.Size = New System.Drawing.Size(418, 20)
        Me.txtSrcPath.TabIndex = 23
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(26, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Source path"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.ButtonResize)
        Me.Panel3.Controls.Add(Me.btnDestination)
        Me.Panel3.Controls.Add(Me.btnSource)
        Me.Panel3.Controls.Add(Me.txtDest)
        Me.Panel3.Controls.Add(Me.txtSource)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.RTBimage1000)
        Me.Panel3.Controls.Add(Me.RTBimage150)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Location = New System.Drawing.Point(11, 432)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(591, 185)
        Me.Panel3.TabIndex = 15
        '
        'ButtonResize
        '
        Me.ButtonResize.BackColor = System.Drawing.Color.Gainsboro
        Me.ButtonResize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonResize.Location = New System.Drawing.Point(410, 138)
        Me.ButtonResize.Name = "ButtonResize"
        Me.ButtonResize.Size = New System.Drawing.Size(96, 23)
        Me.ButtonResize.TabIndex = 10
        Me.ButtonResize.Text = "Resize image"
        Me.ButtonResize.UseVisualStyleBackColor = False
        '
        'btnDestination
        '
        Me.btnDestination.AutoSize = True
        Me.btnDestination.BackColor = System.Drawing.Color.Gainsboro
        Me.btnDestination.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDestination.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDestination.Location = New System.Drawing.Point(521, 86)
        Me.btnDestination.Name = "btnDestination"
        Me.btnDestination.Size = New System.Drawing.Size(37, 34)
        Me.btnDestination.TabIndex = 9
        Me.btnDestination.Text = "-"
        Me.btnDestination.UseVisualStyleBackColor = False
        '
        'btnSource
        '
        Me.btnSource.AutoSize = True
        Me.btnSource.BackColor = System.Drawing.Color.Gainsboro
        Me.btnSource.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSource.Location = New System.Drawing.Point(521, 39)
        Me.btnSource.Name = "btnSource"
        Me.btnSource.Size = New System.Drawing.Size(37, 34)
        Me.btnSource.TabIndex = 8
        Me.btnSource.Text = "-"
        Me.btnSource.UseVisualStyleBackColor = False
        '
        'txtDest
        '
        Me.txtDest.Location = New System.Drawing.Point(109, 96)
        Me.txtDest.Name = "txtDest"
        Me.txtDest.Size = New System.Drawing.Size(397, 20)
        Me.txtDest.TabIndex = 6
        '
        'txtSource
        '
        Me.txtSource.Location = New System.Drawing.Point(109, 49)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.Size = New System.Drawing.Size(397, 20)
        Me.txtSource.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Image destination"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(32, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Image source"
        '
        'RTBimage1000
        '
        Me.RTBimage1000.AutoSize = True
        Me.RTBimage1000.Location = New System.Drawing.Point(205, 144)
        Me.RTBimage1000.Name = "RTBimage1000"
        Me.RTBimage1000.Size = New System.Drawing.Size(72, 17)
        Me.RTBimage1000.TabIndex = 2
        Me.RTBimage1000.TabStop = True
        Me.RTBimage1000.Text = "1000x563"
        Me.RTBimage1000.UseVisualStyleBackColor = True
        '
        'RTBimage150
        '
        Me.RTBimage150.AutoSize = True
        Me.RTBimage150.Location = New System.Drawing.Point(111, 144)
        Me.RTBimage150.Name = "RTBimage150"
        Me.RTBimage150.Size = New System.Drawing.Size(66, 17)
        Me.RTBimage150.TabIndex = 1
        Me.RTBimage150.TabStop = True
        Me.RTBimage150.Text = "150x150"
        Me.RTBimage150.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Make pics, store ready"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.boxlogo
        Me.PictureBox1.Location = New System.Drawing.Point(634, 271)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(509, 346)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'btnUserName
        '
        Me.btnUserName.BackColor = System.Drawing.Color.Gainsboro
        Me.btnUserName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUserName.Location = New System.Drawing.Point(808, 13)
        Me.btnUserName.Name = "btnUserName"
        Me.btnUserName.Size = New System.Drawing.Size(75, 23)
        Me.btnUserName.TabIndex = 12
        Me.btnUserName.Text = "Save name"
        Me.btnUserName.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.RTBAmmo)
        Me.Panel1.Controls.Add(Me.RTBthirdperson)
        Me.Panel1.Controls.Add(Me.RTBmultitexture)
        Me.Panel1.Controls.Add(Me.RTBvegetation)
        Me.Panel1.Controls.Add(Me.RTBweapons)
        Me.Panel1.Controls.Add(Me.RTBcharacters)
        Me.Panel1.Controls.Add(Me.rtbAdvancedFPEfile)
        Me.Panel1.Controls.Add(Me.rbtAnimateItem)
        Me.Panel1.Controls.Add(Me.rbtBasicItem)
        Me.Panel1.Controls.Add(Me.lblInfo)
        Me.Panel1.Location = New System.Drawing.Point(11, 165)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(824, 90)
        Me.Panel1.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Making FPE files"
        '
        'RTBAmmo
        '
        Me.RTBAmmo.AutoSize = True
        Me.RTBAmmo.Location = New System.Drawing.Point(481, 42)
        Me.RTBAmmo.Name = "RTBAmmo"
        Me.RTBAmmo.Size = New System.Drawing.Size(54, 17)
        Me.RTBAmmo.TabIndex = 9
        Me.RTBAmmo.TabStop = True
        Me.RTBAmmo.Text = "Ammo"
        Me.RTBAmmo.UseVisualStyleBackColor = True
        '
        'RTBthirdperson
        '
        Me.RTBthirdperson.AutoSize = True
        Me.RTBthirdperson.Location = New System.Drawing.Point(392, 42)
        Me.RTBthirdperson.Name = "RTBthirdperson"
        Me.RTBthirdperson.Size = New System.Drawing.Size(84, 17)
        Me.RTBthirdperson.TabIndex = 8
        Me.RTBthirdperson.TabStop = True
        Me.RTBthirdperson.Text = "Third person"
        Me.RTBthirdperson.UseVisualStyleBackColor = True
        '
        'RTBmultitexture
        '
        Me.RTBmultitexture.AutoSize = True
        Me.RTBmultitexture.Location = New System.Drawing.Point(706, 42)
        Me.RTBmultitexture.Name = "RTBmultitexture"
        Me.RTBmultitexture.Size = New System.Drawing.Size(104, 17)
        Me.RTBmultitexture.TabIndex = 7
        Me.RTBmultitexture.TabStop = True
        Me.RTBmultitexture.Text = "Multi-texture item"
        Me.RTBmultitexture.UseVisualStyleBackColor = True
        '
        'RTBvegetation
        '
        Me.RTBvegetation.AutoSize = True
        Me.RTBvegetation.Location = New System.Drawing.Point(612, 42)
        Me.RTBvegetation.Name = "RTBvegetation"
        Me.RTBvegetation.Size = New System.Drawing.Size(90, 17)
        Me.RTBvegetation.TabIndex = 6
        Me.RTBvegetation.TabStop = True
        Me.RTBvegetation.Text = "Animated tree"
        Me.RTBvegetation.UseVisualStyleBackColor = True
        '
        'RTBweapons
        '
        Me.RTBweapons.AutoSize = True
        Me.RTBweapons.Location = New System.Drawing.Point(541, 42)
        Me.RTBweapons.Name = "RTBweapons"
        Me.RTBweapons.Size = New System.Drawing.Size(66, 17)
        Me.RTBweapons.TabIndex = 5
        Me.RTBweapons.TabStop = True
        Me.RTBweapons.Text = "Weapon"
        Me.RTBweapons.UseVisualStyleBackColor = True
        '
        'RTBcharacters
        '
        Me.RTBcharacters.AutoSize = True
        Me.RTBcharacters.Location = New System.Drawing.Point(316, 42)
        Me.RTBcharacters.Name = "RTBcharacters"
        Me.RTBcharacters.Size = New System.Drawing.Size(71, 17)
        Me.RTBcharacters.TabIndex = 4
        Me.RTBcharacters.TabStop = True
        Me.RTBcharacters.Text = "Character"
        Me.RTBcharacters.UseVisualStyleBackColor = True
        '
        'rtbAdvancedFPEfile
        '
        Me.rtbAdvancedFPEfile.AutoSize = True
        Me.rtbAdvancedFPEfile.Location = New System.Drawing.Point(195, 42)
        Me.rtbAdvancedFPEfile.Name = "rtbAdvancedFPEfile"
        Me.rtbAdvancedFPEfile.Size = New System.Drawing.Size(116, 17)
        Me.rtbAdvancedFPEfile.TabIndex = 3
        Me.rtbAdvancedFPEfile.TabStop = True
        Me.rtbAdvancedFPEfile.Text = "Advanced FPE File"
        Me.rtbAdvancedFPEfile.UseVisualStyleBackColor = True
        '
        'rbtAnimateItem
        '
        Me.rbtAnimateItem.AutoSize = True
        Me.rbtAnimateItem.Location = New System.Drawing.Point(105, 42)
        Me.rbtAnimateItem.Name = "rbtAnimateItem"
        Me.rbtAnimateItem.Size = New System.Drawing.Size(85, 17)
        Me.rbtAnimateItem.TabIndex = 2
        Me.rbtAnimateItem.TabStop = True
        Me.rbtAnimateItem.Text = "Animate item"
        Me.rbtAnimateItem.UseVisualStyleBackColor = True
        '
        'rbtBasicItem
        '
        Me.rbtBasicItem.AutoSize = True
        Me.rbtBasicItem.Location = New System.Drawing.Point(26, 42)
        Me.rbtBasicItem.Name = "rbtBasicItem"
        Me.rbtBasicItem.Size = New System.Drawing.Size(74, 17)
        Me.rbtBasicItem.TabIndex = 1
        Me.rbtBasicItem.TabStop = True
        Me.rbtBasicItem.Text = "Basic Item"
        Me.rbtBasicItem.UseVisualStyleBackColor = True
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(23, 42)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(81, 13)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Making FPE file"
        '
        'BTNaudio
        '
        Me.BTNaudio.AutoSize = True
        Me.BTNaudio.BackColor = System.Drawing.Color.Gainsboro
        Me.BTNaudio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTNaudio.Enabled = False
        Me.BTNaudio.Location = New System.Drawing.Point(807, 91)
        Me.BTNaudio.Name = "BTNaudio"
        Me.BTNaudio.Size = New System.Drawing.Size(76, 23)
        Me.BTNaudio.TabIndex = 10
        Me.BTNaudio.Text = "Select folder"
        Me.BTNaudio.UseVisualStyleBackColor = False
        '
        'txtAudio
        '
        Me.txtAudio.Location = New System.Drawing.Point(132, 91)
        Me.txtAudio.Name = "txtAudio"
        Me.txtAudio.ReadOnly = True
        Me.txtAudio.Size = New System.Drawing.Size(670, 20)
        Me.txtAudio.TabIndex = 9
        '
        'lblGetAudioFolderPath
        '
        Me.lblGetAudioFolderPath.AutoSize = True
        Me.lblGetAudioFolderPath.Location = New System.Drawing.Point(14, 98)
        Me.lblGetAudioFolderPath.Name = "lblGetAudioFolderPath"
        Me.lblGetAudioFolderPath.Size = New System.Drawing.Size(107, 13)
        Me.lblGetAudioFolderPath.TabIndex = 8
        Me.lblGetAudioFolderPath.Text = "Get audio folder Path"
        '
        'btnGetScriptFilePath
        '
        Me.btnGetScriptFilePath.AutoSize = True
        Me.btnGetScriptFilePath.BackColor = System.Drawing.Color.Gainsboro
        Me.btnGetScriptFilePath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGetScriptFilePath.Enabled = False
        Me.btnGetScriptFilePath.Location = New System.Drawing.Point(807, 65)
        Me.btnGetScriptFilePath.Name = "btnGetScriptFilePath"
        Me.btnGetScriptFilePath.Size = New System.Drawing.Size(76, 23)
        Me.btnGetScriptFilePath.TabIndex = 7
        Me.btnGetScriptFilePath.Text = "Select folder"
        Me.btnGetScriptFilePath.UseVisualStyleBackColor = False
        '
        'txtGetScriptFilePath
        '
        Me.txtGetScriptFilePath.Location = New System.Drawing.Point(132, 65)
        Me.txtGetScriptFilePath.Name = "txtGetScriptFilePath"
        Me.txtGetScriptFilePath.ReadOnly = True
        Me.txtGetScriptFilePath.Size = New System.Drawing.Size(670, 20)
        Me.txtGetScriptFilePath.TabIndex = 6
        '
        'lblGetScriptFolderPath
        '
        Me.lblGetScriptFolderPath.AutoSize = True
        Me.lblGetScriptFolderPath.Location = New System.Drawing.Point(14, 70)
        Me.lblGetScriptFolderPath.Name = "lblGetScriptFolderPath"
        Me.lblGetScriptFolderPath.Size = New System.Drawing.Size(111, 13)
        Me.lblGetScriptFolderPath.TabIndex = 5
        Me.lblGetScriptFolderPath.Text = "Get Script Folder Path"
        '
        'btnGetFolderPath
        '
        Me.btnGetFolderPath.AutoSize = True
        Me.btnGetFolderPath.BackColor = System.Drawing.Color.Gainsboro
        Me.btnGetFolderPath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGetFolderPath.Enabled = False
        Me.btnGetFolderPath.Location = New System.Drawing.Point(807, 39)
        Me.btnGetFolderPath.Name = "btnGetFolderPath"
        Me.btnGetFolderPath.Size = New System.Drawing.Size(76, 23)
        Me.btnGetFolderPath.TabIndex = 4
        Me.btnGetFolderPath.Text = "Select folder"
        Me.btnGetFolderPath.UseVisualStyleBackColor = False
        '
        'txtGetFolderPath
        '
        Me.txtGetFolderPath.Location = New System.Drawing.Point(132, 39)
        Me.txtGetFolderPath.Name = "txtGetFolderPath"
        Me.txtGetFolderPath.ReadOnly = True
        Me.txtGetFolderPath.Size = New System.Drawing.Size(670, 20)
        Me.txtGetFolderPath.TabIndex = 3
        '
        'lblGetFolderPath
        '
        Me.lblGetFolderPath.AutoSize = True
        Me.lblGetFolderPath.Location = New System.Drawing.Point(14, 40)
        Me.lblGetFolderPath.Name = "lblGetFolderPath"
        Me.lblGetFolderPath.Size = New System.Drawing.Size(105, 13)
        Me.lblGetFolderPath.TabIndex = 2
        Me.lblGetFolderPath.Text = "Get entity folder path"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(132, 13)
        Me.txtUserName.MaxLength = 50
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(670, 20)
        Me.txtUserName.TabIndex = 1
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Location = New System.Drawing.Point(14, 13)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(88, 13)
        Me.lblUserName.TabIndex = 0
        Me.lblUserName.Text = "Store User Name"
        '
        'TPviewFile
        '
        Me.TPviewFile.Controls.Add(Me.RichTextBox1)
        Me.TPviewFile.Location = New System.Drawing.Point(4, 22)
        Me.TPviewFile.Name = "TPviewFile"
        Me.TPviewFile.Padding = New System.Windows.Forms.Padding(3)
        Me.TPviewFile.Size = New System.Drawing.Size(1166, 636)
        Me.TPviewFile.TabIndex = 1
        Me.TPviewFile.Text = "Edit FPE, TXT, RTF files"
        Me.TPviewFile.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(1160, 630)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem1, Me.CutToolStripMenuItem1, Me.PasteToolStripMenuItem1, Me.UndoToolStripMenuItem1, Me.RedoToolStripMenuItem1, Me.SelectAllToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(121, 136)
        '
        'CopyToolStripMenuItem1
        '
        Me.CopyToolStripMenuItem1.Name = "CopyToolStripMenuItem1"
        Me.CopyToolStripMenuItem1.Size = New System.Drawing.Size(120, 22)
        Me.CopyToolStripMenuItem1.Text = "Copy"
        '
        'CutToolStripMenuItem1
        '
        Me.CutToolStripMenuItem1.Name = "CutToolStripMenuItem1"
        Me.CutToolStripMenuItem1.Size = New System.Drawing.Size(120, 22)
        Me.CutToolStripMenuItem1.Text = "Cut"
        '
        'PasteToolStripMenuItem1
        '
        Me.PasteToolStripMenuItem1.Name = "PasteToolStripMenuItem1"
        Me.PasteToolStripMenuItem1.Size = New System.Drawing.Size(120, 22)
        Me.PasteToolStripMenuItem1.Text = "Paste"
        '
        'UndoToolStripMenuItem1
        '
        Me.UndoToolStripMenuItem1.Name = "UndoToolStripMenuItem1"
        Me.UndoToolStripMenuItem1.Size = New System.Drawing.Size(120, 22)
        Me.UndoToolStripMenuItem1.Text = "Undo"
        '
        'RedoToolStripMenuItem1
        '
        Me.RedoToolStripMenuItem1.Name = "RedoToolStripMenuItem1"
        Me.RedoToolStripMenuItem1.Size = New System.Drawing.Size(120, 22)
        Me.RedoToolStripMenuItem1.Text = "Redo"
        '
        'SelectAllToolStripMenuItem1
        '
        Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllToolStripMenuItem1.Size = New System.Drawing.Size(120, 22)
        Me.SelectAllToolStripMenuItem1.Text = "Select all"
        '
        'TPtuto
        '
        Me.TPtuto.Controls.Add(Me.rtbTuto)
        Me.TPtuto.Location = New System.Drawing.Point(4, 22)
        Me.TPtuto.Name = "TPtuto"
        Me.TPtuto.Padding = New System.Windows.Forms.Padding(3)
        Me.TPtuto.Size = New System.Drawing.Size(1166, 636)
        Me.TPtuto.TabIndex = 2
        Me.TPtuto.Text = "Tips - how to"
        Me.TPtuto.UseVisualStyleBackColor = True
        '
        'rtbTuto
        '
        Me.rtbTuto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rtbTuto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbTuto.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTuto.Location = New System.Drawing.Point(3, 3)
        Me.rtbTuto.Name = "rtbTuto"
        Me.rtbTuto.ReadOnly = True
        Me.rtbTuto.Size = New System.Drawing.Size(1160, 630)
        Me.rtbTuto.TabIndex = 0
        Me.rtbTuto.Text = ""
        '
        'TPBunchOfDirs
        '
        Me.TPBunchOfDirs.Controls.Add(Me.btnZipBunch)
        Me.TPBunchOfDirs.Controls.Add(Me.Label12)
        Me.TPBunchOfDirs.Controls.Add(Me.Label11)
        Me.TPBunchOfDirs.Controls.Add(Me.ListBox2)
        Me.TPBunchOfDirs.Controls.Add(Me.txtGetMultiFolderPath)
        Me.TPBunchOfDirs.Controls.Add(Me.Label10)
        Me.TPBunchOfDirs.Controls.Add(Me.btnGetMultiFolder)
        Me.TPBunchOfDirs.Controls.Add(Me.ListBox1)
        Me.TPBunchOfDirs.Location = New System.Drawing.Point(4, 22)
        Me.TPBunchOfDirs.Name = "TPBunchOfDirs"
        Me.TPBunchOfDirs.Padding = New System.Windows.Forms.Padding(3)
        Me.TPBunchOfDirs.Size = New System.Drawing.Size(1166, 636)
        Me.TPBunchOfDirs.TabIndex = 3
        Me.TPBunchOfDirs.Text = "work with bunch of dirs"
        Me.TPBunchOfDirs.ToolTipText = "Work with a lot of directories at time here"
        Me.TPBunchOfDirs.UseVisualStyleBackColor = True
        '
        'btnZipBunch
        '
        Me.btnZipBunch.AutoSize = True
        Me.btnZipBunch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZipBunch.Location = New System.Drawing.Point(644, 12)
        Me.btnZipBunch.Name = "btnZipBunch"
        Me.btnZipBunch.Size = New System.Drawing.Size(98, 23)
        Me.btnZipBunch.TabIndex = 7
        Me.btnZipBunch.Text = "Generate zip files"
        Me.btnZipBunch.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(551, 53)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Destination paths"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 53)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 13)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Source paths"
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(554, 79)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(588, 537)
        Me.ListBox2.TabIndex = 4
        '
        'txtGetMultiFolderPath
        '
        Me.txtGetMultiFolderPath.Location = New System.Drawing.Point(91, 15)
        Me.txtGetMultiFolderPath.Name = "txtGetMultiFolderPath"
        Me.txtGetMultiFolderPath.Size = New System.Drawing.Size(448, 20)
        Me.txtGetMultiFolderPath.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Get folder path"
        '
        'btnGetMultiFolder
        '
        Me.btnGetMultiFolder.Location = New System.Drawing.Point(554, 13)
        Me.btnGetMultiFolder.Name = "btnGetMultiFolder"
        Me.btnGetMultiFolder.Size = New System.Drawing.Size(75, 23)
        Me.btnGetMultiFolder.TabIndex = 1
        Me.btnGetMultiFolder.Text = "Select folder"
        Me.btnGetMultiFolder.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(11, 79)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(528, 537)
        Me.ListBox1.TabIndex = 0
        '
        'TPresizeBunchPics
        '
        Me.TPresizeBunchPics.Controls.Add(Me.PicBunchPics)
        Me.TPresizeBunchPics.Controls.Add(Me.lbBunchPics)
        Me.TPresizeBunchPics.Controls.Add(Me.btnBunchPics)
        Me.TPresizeBunchPics.Controls.Add(Me.txtBunchPics)
        Me.TPresizeBunchPics.Controls.Add(Me.Label13)
        Me.TPresizeBunchPics.Location = New System.Drawing.Point(4, 22)
        Me.TPresizeBunchPics.Name = "TPresizeBunchPics"
        Me.TPresizeBunchPics.Padding = New System.Windows.Forms.Padding(3)
        Me.TPresizeBunchPics.Size = New System.Drawing.Size(1166, 636)
        Me.TPresizeBunchPics.TabIndex = 4
        Me.TPresizeBunchPics.Text = "Resize bunch of pics"
        Me.TPresizeBunchPics.ToolTipText = "Resize a lot of pictures here"
        Me.TPresizeBunchPics.UseVisualStyleBackColor = True
        '
        'PicBunchPics
        '
        Me.PicBunchPics.Location = New System.Drawing.Point(629, 70)
        Me.PicBunchPics.Name = "PicBunchPics"
        Me.PicBunchPics.Size = New System.Drawing.Size(520, 537)
        Me.PicBunchPics.TabIndex = 5
        Me.PicBunchPics.TabStop = False
        '
        'lbBunchPics
        '
        Me.lbBunchPics.FormattingEnabled = True
        Me.lbBunchPics.Location = New System.Drawing.Point(9, 70)
        Me.lbBunchPics.Name = "lbBunchPics"
        Me.lbBunchPics.Size = New System.Drawing.Size(605, 537)
        Me.lbBunchPics.TabIndex = 3
        '
        'btnBunchPics
        '
        Me.btnBunchPics.AutoSize = True
        Me.btnBunchPics.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBunchPics.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBunchPics.Location = New System.Drawing.Point(629, 19)
        Me.btnBunchPics.Name = "btnBunchPics"
        Me.btnBunchPics.Size = New System.Drawing.Size(231, 33)
        Me.btnBunchPics.TabIndex = 2
        Me.btnBunchPics.Text = "Select source path and resize images"
        Me.btnBunchPics.UseVisualStyleBackColor = True
        '
        'txtBunchPics
        '
        Me.txtBunchPics.Location = New System.Drawing.Point(79, 26)
        Me.txtBunchPics.Name = "txtBunchPics"
        Me.txtBunchPics.Size = New System.Drawing.Size(535, 20)
        Me.txtBunchPics.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Source path"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FToolStripMenuItem, Me.EditToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1174, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FToolStripMenuItem
        '
        Me.FToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenFPEFileToolStripMenuItem, Me.SaveFPEFileToolStripMenuItem, Me.OpenRTFOrTXTFileToolStripMenuItem, Me.SaveRTFOrTXTFileToolStripMenuItem, Me.AboutGSRToolStripMenuItem})
        Me.FToolStripMenuItem.Name = "FToolStripMenuItem"
        Me.FToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FToolStripMenuItem.Text = "File"
        '
        'OpenFPEFileToolStripMenuItem
        '
        Me.OpenFPEFileToolStripMenuItem.Name = "OpenFPEFileToolStripMenuItem"
        Me.OpenFPEFileToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.OpenFPEFileToolStripMenuItem.Text = "Open FPE file"
        '
        'SaveFPEFileToolStripMenuItem
        '
        Me.SaveFPEFileToolStripMenuItem.Name = "SaveFPEFileToolStripMenuItem"
        Me.SaveFPEFileToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.SaveFPEFileToolStripMenuItem.Text = "Save FPE file"
        '
        'OpenRTFOrTXTFileToolStripMenuItem
        '
        Me.OpenRTFOrTXTFileToolStripMenuItem.Name = "OpenRTFOrTXTFileToolStripMenuItem"
        Me.OpenRTFOrTXTFileToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.OpenRTFOrTXTFileToolStripMenuItem.Text = "Open RTF or TXT file"
        '
        'SaveRTFOrTXTFileToolStripMenuItem
        '
        Me.SaveRTFOrTXTFileToolStripMenuItem.Name = "SaveRTFOrTXTFileToolStripMenuItem"
        Me.SaveRTFOrTXTFileToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.SaveRTFOrTXTFileToolStripMenuItem.Text = "Save RTF or TXT file"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem, Me.CutToolStripMenuItem, Me.PasteToolStripMenuItem, Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.SelectAllToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.UndoToolStripMenuItem.Text = "Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.RedoToolStripMenuItem.Text = "Redo"
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select all"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(109, 96)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(397, 20)
        Me.TextBox2.TabIndex = 6
        '
        'AboutGSRToolStripMenuItem
        '
        Me.AboutGSRToolStripMenuItem.Name = "AboutGSRToolStripMenuItem"
        Me.AboutGSRToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.AboutGSRToolStripMenuItem.Text = "About GSR"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(1174, 686)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "Get Store Ready"
        Me.TabControl1.ResumeLayout(False)
        Me.TP_items.ResumeLayout(False)
        Me.TP_items.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TPviewFile.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TPtuto.ResumeLayout(False)
        Me.TPBunchOfDirs.ResumeLayout(False)
        Me.TPBunchOfDirs.PerformLayout()
        Me.TPresizeBunchPics.ResumeLayout(False)
        Me.TPresizeBunchPics.PerformLayout()
        CType(Me.PicBunchPics, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
