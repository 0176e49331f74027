<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.dialog_Open = New System.Windows.Forms.OpenFileDialog()
        Me.dialog_Folder = New System.Windows.Forms.FolderBrowserDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tp_FileNames = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chk_Gray = New System.Windows.Forms.CheckBox()
        Me.btn_Text = New System.Windows.Forms.Button()
        Me.gb_ImgFX = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmb_ROT = New System.Windows.Forms.ComboBox()
        Me.chk_FlipV = New System.Windows.Forms.CheckBox()
        Me.chk_FlipH = New System.Windows.Forms.CheckBox()
        Me.lvFiles = New System.Windows.Forms.ListView()
        Me.imageName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_DestDir = New System.Windows.Forms.TextBox()
        Me.btn_DestDir = New System.Windows.Forms.Button()
        Me.txt_FileName = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmb_Format = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chk_Reformat = New System.Windows.Forms.CheckBox()
        Me.sldr_Quality = New System.Windows.Forms.TrackBar()
        Me.label_Quality = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chk_Resize = New System.Windows.Forms.CheckBox()
        Me.txt_AbsHeight = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_AbsWidth = New System.Windows.Forms.TextBox()
        Me.tabs = New System.Windows.Forms.TabControl()
        Me.tb_GotoLast = New System.Windows.Forms.ToolStripButton()
        Me.panel_IMG = New System.Windows.Forms.Panel()
        Me.picbox = New System.Windows.Forms.PictureBox()
        Me.tb_Next = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tb_Back = New System.Windows.Forms.ToolStripButton()
        Me.tb_LblSelImage = New System.Windows.Forms.ToolStripLabel()
        Me.sldr_Opc = New System.Windows.Forms.TrackBar()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbl_Stat = New System.Windows.Forms.ToolStripStatusLabel()
        Me.txt_Text = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tb_Text = New System.Windows.Forms.ToolStrip()
        Me.tb_OK = New System.Windows.Forms.ToolStripButton()
        Me.tb_Cancel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tb_Font = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tb_Tcolor = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tb_Talign = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tb_HAlign = New System.Windows.Forms.ToolStripMenuItem()
        Me.alignh_Left = New System.Windows.Forms.ToolStripMenuItem()
        Me.alignh_Center = New System.Windows.Forms.ToolStripMenuItem()
        Me.alignh_Right = New System.Windows.Forms.ToolStripMenuItem()
        Me.tb_VAlign = New System.Windows.Forms.ToolStripMenuItem()
        Me.alignV_Top = New System.Windows.Forms.ToolStripMenuItem()
        Me.alignv_Middle = New System.Windows.Forms.ToolStripMenuItem()
        Me.alignv_Bottom = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tb_GotoFirst = New System.Windows.Forms.ToolStripButton()
        Me.panel_Controls = New System.Windows.Forms.Panel()
        Me.lbl_Opc = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadImagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConvertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearImagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.VisitWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MakeADonationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.tp_FileNames.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gb_ImgFX.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.sldr_Quality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.tabs.SuspendLayout()
        Me.panel_IMG.SuspendLayout()
        CType(Me.picbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldr_Opc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tb_Text.SuspendLayout()
        Me.panel_Controls.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dialog_Open
        '
        Me.dialog_Open.AutoUpgradeEnabled = False
        Me.dialog_Open.Filter = "All Supported Formats|*.jpg;*.png;*.gif;*.bmp;*.tif;*.ico|JPG|*.jpg|PNG|*.png|GI" & _
            "F|*.gif|BMP|*.bmp|TIF|*.tif"
        Me.dialog_Open.Multiselect = True
        Me.dialog_Open.Title = "Select Files To Add"
        '
        'dialog_Folder
        '
        Me.dialog_Folder.Description = "Choose directory to save your image."
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'tp_FileNames
        '
        Me.tp_FileNames.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tp_FileNames.Controls.Add(Me.GroupBox4)
        Me.tp_FileNames.Controls.Add(Me.GroupBox3)
        Me.tp_FileNames.Controls.Add(Me.gb_ImgFX)
        Me.tp_FileNames.Controls.Add(Me.lvFiles)
        Me.tp_FileNames.Controls.Add(Me.Label9)
        Me.tp_FileNames.Controls.Add(Me.Label8)
        Me.tp_FileNames.Controls.Add(Me.txt_DestDir)
        Me.tp_FileNames.Controls.Add(Me.btn_DestDir)
        Me.tp_FileNames.Controls.Add(Me.txt_FileName)
        Me.tp_FileNames.Controls.Add(Me.GroupBox1)
        Me.tp_FileNames.Controls.Add(Me.GroupBox2)
        Me.tp_FileNames.Location = New System.Drawing.Point(4, 22)
        Me.tp_FileNames.Name = "tp_FileNames"
        Me.tp_FileNames.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_FileNames.Size = New System.Drawing.Size(824, 521)
        Me.tp_FileNames.TabIndex = 1
        Me.tp_FileNames.Text = "Destination"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button1)
        Me.GroupBox4.Location = New System.Drawing.Point(729, 392)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(87, 117)
        Me.GroupBox4.TabIndex = 32
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Make a Donation"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 54)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Donate"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chk_Gray)
        Me.GroupBox3.Controls.Add(Me.btn_Text)
        Me.GroupBox3.Location = New System.Drawing.Point(370, 457)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(353, 52)
        Me.GroupBox3.TabIndex = 31
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Images Effect"
        '
        'chk_Gray
        '
        Me.chk_Gray.AutoSize = True
        Me.chk_Gray.Location = New System.Drawing.Point(145, 22)
        Me.chk_Gray.Name = "chk_Gray"
        Me.chk_Gray.Size = New System.Drawing.Size(73, 17)
        Me.chk_Gray.TabIndex = 2
        Me.chk_Gray.Text = "Grayscale"
        Me.chk_Gray.UseVisualStyleBackColor = True
        '
        'btn_Text
        '
        Me.btn_Text.Location = New System.Drawing.Point(230, 18)
        Me.btn_Text.Name = "btn_Text"
        Me.btn_Text.Size = New System.Drawing.Size(75, 23)
        Me.btn_Text.TabIndex = 3
        Me.btn_Text.Text = "Add Text"
        Me.btn_Text.UseVisualStyleBackColor = True
        '
        'gb_ImgFX
        '
        Me.gb_ImgFX.Controls.Add(Me.Label11)
        Me.gb_ImgFX.Controls.Add(Me.cmb_ROT)
        Me.gb_ImgFX.Controls.Add(Me.chk_FlipV)
        Me.gb_ImgFX.Controls.Add(Me.chk_FlipH)
        Me.gb_ImgFX.Location = New System.Drawing.Point(8, 457)
        Me.gb_ImgFX.Name = "gb_ImgFX"
        Me.gb_ImgFX.Size = New System.Drawing.Size(355, 50)
        Me.gb_ImgFX.TabIndex = 28
        Me.gb_ImgFX.TabStop = False
        Me.gb_ImgFX.Text = "Rotate Images"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Rotation Value"
        '
        'cmb_ROT
        '
        Me.cmb_ROT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_ROT.FormattingEnabled = True
        Me.cmb_ROT.Items.AddRange(New Object() {"0", "90", "180", "270"})
        Me.cmb_ROT.Location = New System.Drawing.Point(89, 17)
        Me.cmb_ROT.Name = "cmb_ROT"
        Me.cmb_ROT.Size = New System.Drawing.Size(58, 21)
        Me.cmb_ROT.TabIndex = 3
        '
        'chk_FlipV
        '
        Me.chk_FlipV.AutoSize = True
        Me.chk_FlipV.Location = New System.Drawing.Point(153, 18)
        Me.chk_FlipV.Name = "chk_FlipV"
        Me.chk_FlipV.Size = New System.Drawing.Size(87, 17)
        Me.chk_FlipV.TabIndex = 1
        Me.chk_FlipV.Text = "Flip Vertically"
        Me.chk_FlipV.UseVisualStyleBackColor = True
        '
        'chk_FlipH
        '
        Me.chk_FlipH.AutoSize = True
        Me.chk_FlipH.Location = New System.Drawing.Point(246, 18)
        Me.chk_FlipH.Name = "chk_FlipH"
        Me.chk_FlipH.Size = New System.Drawing.Size(99, 17)
        Me.chk_FlipH.TabIndex = 0
        Me.chk_FlipH.Text = "Flip Horizontally"
        Me.chk_FlipH.UseVisualStyleBackColor = True
        '
        'lvFiles
        '
        Me.lvFiles.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvFiles.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lvFiles.BackgroundImageTiled = True
        Me.lvFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.imageName})
        Me.lvFiles.ForeColor = System.Drawing.Color.Black
        Me.lvFiles.FullRowSelect = True
        Me.lvFiles.GridLines = True
        Me.lvFiles.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvFiles.HotTracking = True
        Me.lvFiles.HoverSelection = True
        Me.lvFiles.LabelEdit = True
        Me.lvFiles.Location = New System.Drawing.Point(-4, 12)
        Me.lvFiles.MultiSelect = False
        Me.lvFiles.Name = "lvFiles"
        Me.lvFiles.ShowItemToolTips = True
        Me.lvFiles.Size = New System.Drawing.Size(824, 291)
        Me.lvFiles.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvFiles.TabIndex = 25
        Me.lvFiles.UseCompatibleStateImageBehavior = False
        Me.lvFiles.View = System.Windows.Forms.View.Details
        '
        'imageName
        '
        Me.imageName.Text = "Selected Images"
        Me.imageName.Width = 234
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 310)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Output Image Directory"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 349)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Write Images Name"
        '
        'txt_DestDir
        '
        Me.txt_DestDir.BackColor = System.Drawing.Color.White
        Me.txt_DestDir.ForeColor = System.Drawing.Color.Black
        Me.txt_DestDir.Location = New System.Drawing.Point(8, 326)
        Me.txt_DestDir.Name = "txt_DestDir"
        Me.txt_DestDir.ReadOnly = True
        Me.txt_DestDir.Size = New System.Drawing.Size(772, 20)
        Me.txt_DestDir.TabIndex = 19
        Me.txt_DestDir.TabStop = False
        '
        'btn_DestDir
        '
        Me.btn_DestDir.Image = CType(resources.GetObject("btn_DestDir.Image"), System.Drawing.Image)
        Me.btn_DestDir.Location = New System.Drawing.Point(786, 324)
        Me.btn_DestDir.Name = "btn_DestDir"
        Me.btn_DestDir.Size = New System.Drawing.Size(30, 23)
        Me.btn_DestDir.TabIndex = 20
        Me.btn_DestDir.UseVisualStyleBackColor = True
        '
        'txt_FileName
        '
        Me.txt_FileName.BackColor = System.Drawing.Color.White
        Me.txt_FileName.ForeColor = System.Drawing.Color.Black
        Me.txt_FileName.Location = New System.Drawing.Point(8, 365)
        Me.txt_FileName.Name = "txt_FileName"
        Me.txt_FileName.Size = New System.Drawing.Size(808, 20)
        Me.txt_FileName.TabIndex = 16
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cmb_Format)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.chk_Reformat)
        Me.GroupBox1.Controls.Add(Me.sldr_Quality)
        Me.GroupBox1.Controls.Add(Me.label_Quality)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 391)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(355, 66)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Choose Images format "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(210, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Jpeg Quality"
        '
        'cmb_Format
        '
        Me.cmb_Format.BackColor = System.Drawing.Color.White
        Me.cmb_Format.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Format.ForeColor = System.Drawing.Color.Black
        Me.cmb_Format.FormattingEnabled = True
        Me.cmb_Format.Items.AddRange(New Object() {".jpg", ".png", ".gif", ".bmp", ".tif"})
        Me.cmb_Format.Location = New System.Drawing.Point(135, 34)
        Me.cmb_Format.Name = "cmb_Format"
        Me.cmb_Format.Size = New System.Drawing.Size(50, 21)
        Me.cmb_Format.TabIndex = 2
        Me.cmb_Format.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(120, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Choose Format"
        '
        'chk_Reformat
        '
        Me.chk_Reformat.AutoSize = True
        Me.chk_Reformat.Checked = True
        Me.chk_Reformat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Reformat.Location = New System.Drawing.Point(13, 34)
        Me.chk_Reformat.Name = "chk_Reformat"
        Me.chk_Reformat.Size = New System.Drawing.Size(117, 17)
        Me.chk_Reformat.TabIndex = 4
        Me.chk_Reformat.Text = "Use Format Images"
        Me.chk_Reformat.UseVisualStyleBackColor = True
        '
        'sldr_Quality
        '
        Me.sldr_Quality.AutoSize = False
        Me.sldr_Quality.Location = New System.Drawing.Point(195, 34)
        Me.sldr_Quality.Maximum = 100
        Me.sldr_Quality.Minimum = 10
        Me.sldr_Quality.Name = "sldr_Quality"
        Me.sldr_Quality.Size = New System.Drawing.Size(108, 30)
        Me.sldr_Quality.TabIndex = 0
        Me.sldr_Quality.TickFrequency = 5
        Me.sldr_Quality.TickStyle = System.Windows.Forms.TickStyle.None
        Me.sldr_Quality.Value = 100
        '
        'label_Quality
        '
        Me.label_Quality.BackColor = System.Drawing.Color.White
        Me.label_Quality.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.label_Quality.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_Quality.ForeColor = System.Drawing.Color.Black
        Me.label_Quality.Location = New System.Drawing.Point(301, 34)
        Me.label_Quality.Name = "label_Quality"
        Me.label_Quality.Padding = New System.Windows.Forms.Padding(2)
        Me.label_Quality.Size = New System.Drawing.Size(44, 23)
        Me.label_Quality.TabIndex = 3
        Me.label_Quality.Text = "100%"
        Me.label_Quality.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chk_Resize)
        Me.GroupBox2.Controls.Add(Me.txt_AbsHeight)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txt_AbsWidth)
        Me.GroupBox2.Location = New System.Drawing.Point(370, 392)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(353, 65)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Choose Image Size"
        '
        'chk_Resize
        '
        Me.chk_Resize.AutoSize = True
        Me.chk_Resize.Checked = True
        Me.chk_Resize.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Resize.Location = New System.Drawing.Point(7, 15)
        Me.chk_Resize.Name = "chk_Resize"
        Me.chk_Resize.Size = New System.Drawing.Size(95, 17)
        Me.chk_Resize.TabIndex = 26
        Me.chk_Resize.Text = "Resize Images"
        Me.chk_Resize.UseVisualStyleBackColor = True
        '
        'txt_AbsHeight
        '
        Me.txt_AbsHeight.Location = New System.Drawing.Point(271, 39)
        Me.txt_AbsHeight.Name = "txt_AbsHeight"
        Me.txt_AbsHeight.Size = New System.Drawing.Size(64, 20)
        Me.txt_AbsHeight.TabIndex = 3
        Me.txt_AbsHeight.Text = "240"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(50, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Width:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(224, 43)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Height:"
        '
        'txt_AbsWidth
        '
        Me.txt_AbsWidth.Location = New System.Drawing.Point(114, 39)
        Me.txt_AbsWidth.Name = "txt_AbsWidth"
        Me.txt_AbsWidth.Size = New System.Drawing.Size(64, 20)
        Me.txt_AbsWidth.TabIndex = 2
        Me.txt_AbsWidth.Text = "320"
        '
        'tabs
        '
        Me.tabs.Controls.Add(Me.tp_FileNames)
        Me.tabs.Location = New System.Drawing.Point(0, 28)
        Me.tabs.Name = "tabs"
        Me.tabs.SelectedIndex = 0
        Me.tabs.Size = New System.Drawing.Size(832, 547)
        Me.tabs.TabIndex = 26
        '
        'tb_GotoLast
        '
        Me.tb_GotoLast.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tb_GotoLast.Image = CType(resources.GetObject("tb_GotoLast.Image"), System.Drawing.Image)
        Me.tb_GotoLast.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tb_GotoLast.Name = "tb_GotoLast"
        Me.tb_GotoLast.Size = New System.Drawing.Size(23, 26)
        Me.tb_GotoLast.Text = "ToolStripButton2"
        Me.tb_GotoLast.ToolTipText = "Go to last image"
        '
        'panel_IMG
        '
        Me.panel_IMG.AutoScroll = True
        Me.panel_IMG.BackColor = System.Drawing.Color.DarkSlateGray
        Me.panel_IMG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_IMG.Controls.Add(Me.picbox)
        Me.panel_IMG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel_IMG.Location = New System.Drawing.Point(0, 60)
        Me.panel_IMG.Name = "panel_IMG"
        Me.panel_IMG.Size = New System.Drawing.Size(832, 666)
        Me.panel_IMG.TabIndex = 34
        '
        'picbox
        '
        Me.picbox.Location = New System.Drawing.Point(1, 1)
        Me.picbox.Name = "picbox"
        Me.picbox.Size = New System.Drawing.Size(37, 38)
        Me.picbox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picbox.TabIndex = 0
        Me.picbox.TabStop = False
        '
        'tb_Next
        '
        Me.tb_Next.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tb_Next.Image = CType(resources.GetObject("tb_Next.Image"), System.Drawing.Image)
        Me.tb_Next.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tb_Next.Name = "tb_Next"
        Me.tb_Next.Size = New System.Drawing.Size(23, 26)
        Me.tb_Next.Text = "ToolStripButton2"
        Me.tb_Next.ToolTipText = "Next Image"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 29)
        '
        'tb_Back
        '
        Me.tb_Back.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tb_Back.Image = CType(resources.GetObject("tb_Back.Image"), System.Drawing.Image)
        Me.tb_Back.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tb_Back.Name = "tb_Back"
        Me.tb_Back.Size = New System.Drawing.Size(23, 26)
        Me.tb_Back.ToolTipText = "Previous Image"
        '
        'tb_LblSelImage
        '
        Me.tb_LblSelImage.BackColor = System.Drawing.Color.White
        Me.tb_LblSelImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tb_LblSelImage.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_LblSelImage.ForeColor = System.Drawing.Color.Black
        Me.tb_LblSelImage.Name = "tb_LblSelImage"
        Me.tb_LblSelImage.Size = New System.Drawing.Size(63, 26)
        Me.tb_LblSelImage.Text = "No Image"
        '
        'sldr_Opc
        '
        Me.sldr_Opc.AutoSize = False
        Me.sldr_Opc.Location = New System.Drawing.Point(56, 3)
        Me.sldr_Opc.Maximum = 255
        Me.sldr_Opc.Name = "sldr_Opc"
        Me.sldr_Opc.Size = New System.Drawing.Size(158, 23)
        Me.sldr_Opc.TabIndex = 0
        Me.sldr_Opc.TabStop = False
        Me.sldr_Opc.TickStyle = System.Windows.Forms.TickStyle.None
        Me.sldr_Opc.Value = 255
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 29)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Opacity:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_Stat})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 726)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(832, 22)
        Me.StatusStrip1.TabIndex = 36
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbl_Stat
        '
        Me.lbl_Stat.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lbl_Stat.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.lbl_Stat.Name = "lbl_Stat"
        Me.lbl_Stat.Size = New System.Drawing.Size(817, 17)
        Me.lbl_Stat.Spring = True
        Me.lbl_Stat.Text = "No image..."
        Me.lbl_Stat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Text
        '
        Me.txt_Text.Dock = System.Windows.Forms.DockStyle.Top
        Me.txt_Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Text.HideSelection = False
        Me.txt_Text.Location = New System.Drawing.Point(0, 34)
        Me.txt_Text.Name = "txt_Text"
        Me.txt_Text.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_Text.Size = New System.Drawing.Size(832, 26)
        Me.txt_Text.TabIndex = 33
        Me.txt_Text.TabStop = False
        Me.txt_Text.WordWrap = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tb_Text, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'tb_Text
        '
        Me.tb_Text.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tb_Text.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tb_Text.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tb_OK, Me.tb_Cancel, Me.ToolStripSeparator4, Me.tb_Font, Me.ToolStripSeparator5, Me.tb_Tcolor, Me.ToolStripSeparator1, Me.tb_Talign, Me.ToolStripSeparator3, Me.tb_GotoFirst, Me.tb_Back, Me.ToolStripSeparator6, Me.tb_LblSelImage, Me.ToolStripSeparator7, Me.tb_Next, Me.tb_GotoLast, Me.ToolStripSeparator2})
        Me.tb_Text.Location = New System.Drawing.Point(0, 0)
        Me.tb_Text.Name = "tb_Text"
        Me.tb_Text.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tb_Text.Size = New System.Drawing.Size(393, 29)
        Me.tb_Text.TabIndex = 1
        Me.tb_Text.Text = "ToolStrip1"
        '
        'tb_OK
        '
        Me.tb_OK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tb_OK.Image = CType(resources.GetObject("tb_OK.Image"), System.Drawing.Image)
        Me.tb_OK.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tb_OK.Name = "tb_OK"
        Me.tb_OK.Size = New System.Drawing.Size(23, 26)
        Me.tb_OK.ToolTipText = "Save work and return to main window"
        '
        'tb_Cancel
        '
        Me.tb_Cancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tb_Cancel.Image = CType(resources.GetObject("tb_Cancel.Image"), System.Drawing.Image)
        Me.tb_Cancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tb_Cancel.Name = "tb_Cancel"
        Me.tb_Cancel.Size = New System.Drawing.Size(23, 26)
        Me.tb_Cancel.Text = "ToolStripButton2"
        Me.tb_Cancel.ToolTipText = "Discard work and return to main window"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 29)
        '
        'tb_Font
        '
        Me.tb_Font.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tb_Font.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Font.Image = CType(resources.GetObject("tb_Font.Image"), System.Drawing.Image)
        Me.tb_Font.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tb_Font.Name = "tb_Font"
        Me.tb_Font.Size = New System.Drawing.Size(23, 26)
        Me.tb_Font.Text = "f"
        Me.tb_Font.ToolTipText = "Font"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 29)
        '
        'tb_Tcolor
        '
        Me.tb_Tcolor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tb_Tcolor.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_Tcolor.ForeColor = System.Drawing.Color.Red
        Me.tb_Tcolor.Image = CType(resources.GetObject("tb_Tcolor.Image"), System.Drawing.Image)
        Me.tb_Tcolor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tb_Tcolor.Name = "tb_Tcolor"
        Me.tb_Tcolor.Size = New System.Drawing.Size(25, 26)
        Me.tb_Tcolor.Text = "A"
        Me.tb_Tcolor.ToolTipText = "Text Color"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tb_Talign
        '
        Me.tb_Talign.AutoToolTip = False
        Me.tb_Talign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tb_Talign.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tb_HAlign, Me.tb_VAlign})
        Me.tb_Talign.Image = CType(resources.GetObject("tb_Talign.Image"), System.Drawing.Image)
        Me.tb_Talign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tb_Talign.Name = "tb_Talign"
        Me.tb_Talign.Size = New System.Drawing.Size(91, 26)
        Me.tb_Talign.Text = "Align on Image"
        '
        'tb_HAlign
        '
        Me.tb_HAlign.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.alignh_Left, Me.alignh_Center, Me.alignh_Right})
        Me.tb_HAlign.Name = "tb_HAlign"
        Me.tb_HAlign.Size = New System.Drawing.Size(133, 22)
        Me.tb_HAlign.Text = "Horizontal"
        '
        'alignh_Left
        '
        Me.alignh_Left.Checked = True
        Me.alignh_Left.CheckOnClick = True
        Me.alignh_Left.CheckState = System.Windows.Forms.CheckState.Checked
        Me.alignh_Left.Name = "alignh_Left"
        Me.alignh_Left.Size = New System.Drawing.Size(118, 22)
        Me.alignh_Left.Text = "Left"
        '
        'alignh_Center
        '
        Me.alignh_Center.CheckOnClick = True
        Me.alignh_Center.Name = "alignh_Center"
        Me.alignh_Center.Size = New System.Drawing.Size(118, 22)
        Me.alignh_Center.Text = "Center"
        '
        'alignh_Right
        '
        Me.alignh_Right.CheckOnClick = True
        Me.alignh_Right.Name = "alignh_Right"
        Me.alignh_Right.Size = New System.Drawing.Size(118, 22)
        Me.alignh_Right.Text = "Right"
        '
        'tb_VAlign
        '
        Me.tb_VAlign.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.alignV_Top, Me.alignv_Middle, Me.alignv_Bottom})
        Me.tb_VAlign.Name = "tb_VAlign"
        Me.tb_VAlign.Size = New System.Drawing.Size(133, 22)
        Me.tb_VAlign.Text = "Vertical"
        '
        'alignV_Top
        '
        Me.alignV_Top.CheckOnClick = True
        Me.alignV_Top.Name = "alignV_Top"
        Me.alignV_Top.Size = New System.Drawing.Size(119, 22)
        Me.alignV_Top.Text = "Top"
        '
        'alignv_Middle
        '
        Me.alignv_Middle.CheckOnClick = True
        Me.alignv_Middle.Name = "alignv_Middle"
        Me.alignv_Middle.Size = New System.Drawing.Size(119, 22)
        Me.alignv_Middle.Text = "Middle"
        '
        'alignv_Bottom
        '
        Me.alignv_Bottom.Checked = True
        Me.alignv_Bottom.CheckOnClick = True
        Me.alignv_Bottom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.alignv_Bottom.Name = "alignv_Bottom"
        Me.alignv_Bottom.Size = New System.Drawing.Size(119, 22)
        Me.alignv_Bottom.Text = "Bottom"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'tb_GotoFirst
        '
        Me.tb_GotoFirst.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tb_GotoFirst.Image = CType(resources.GetObject("tb_GotoFirst.Image"), System.Drawing.Image)
        Me.tb_GotoFirst.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tb_GotoFirst.Name = "tb_GotoFirst"
        Me.tb_GotoFirst.Size = New System.Drawing.Size(23, 26)
        Me.tb_GotoFirst.Text = "ToolStripButton1"
        Me.tb_GotoFirst.ToolTipText = "Go to first image"
        '
        'panel_Controls
        '
        Me.panel_Controls.Controls.Add(Me.sldr_Opc)
        Me.panel_Controls.Controls.Add(Me.Label1)
        Me.panel_Controls.Controls.Add(Me.lbl_Opc)
        Me.panel_Controls.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel_Controls.Location = New System.Drawing.Point(396, 3)
        Me.panel_Controls.Name = "panel_Controls"
        Me.panel_Controls.Size = New System.Drawing.Size(269, 28)
        Me.panel_Controls.TabIndex = 9
        '
        'lbl_Opc
        '
        Me.lbl_Opc.AutoSize = True
        Me.lbl_Opc.BackColor = System.Drawing.Color.White
        Me.lbl_Opc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Opc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Opc.ForeColor = System.Drawing.Color.Black
        Me.lbl_Opc.Location = New System.Drawing.Point(220, 4)
        Me.lbl_Opc.Name = "lbl_Opc"
        Me.lbl_Opc.Size = New System.Drawing.Size(30, 15)
        Me.lbl_Opc.TabIndex = 2
        Me.lbl_Opc.Text = "255"
        Me.lbl_Opc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(832, 24)
        Me.MenuStrip1.TabIndex = 34
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadImagesToolStripMenuItem, Me.ConvertToolStripMenuItem, Me.ClearImagesToolStripMenuItem, Me.ToolStripSeparator8, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadImagesToolStripMenuItem
        '
        Me.LoadImagesToolStripMenuItem.Name = "LoadImagesToolStripMenuItem"
        Me.LoadImagesToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.LoadImagesToolStripMenuItem.Text = "Load Images"
        '
        'ConvertToolStripMenuItem
        '
        Me.ConvertToolStripMenuItem.Name = "ConvertToolStripMenuItem"
        Me.ConvertToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ConvertToolStripMenuItem.Text = "Convert Images"
        '
        'ClearImagesToolStripMenuItem
        '
        Me.ClearImagesToolStripMenuItem.Name = "ClearImagesToolStripMenuItem"
        Me.ClearImagesToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ClearImagesToolStripMenuItem.Text = "Clear Images"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(159, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.AboutToolStripMenuItem, Me.ToolStripSeparator9, Me.VisitWebsiteToolStripMenuItem, Me.ToolStripSeparator12, Me.MakeADonationToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(165, 22)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(162, 6)
        '
        'VisitWebsiteToolStripMenuItem
        '
        Me.VisitWebsiteToolStripMenuItem.Name = "VisitWebsiteToolStripMenuItem"
        Me.VisitWebsiteToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.VisitWebsiteToolStripMenuItem.Text = "Visit Website"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(162, 6)
        '
        'MakeADonationToolStripMenuItem
        '
        Me.MakeADonationToolStripMenuItem.Name = "MakeADonationToolStripMenuItem"
        Me.MakeADonationToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MakeADonationToolStripMenuItem.Text = "Make a Donation"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator10, Me.ToolStripButton2, Me.ToolStripSeparator11, Me.ToolStripButton3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(832, 39)
        Me.ToolStrip1.TabIndex = 35
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton1.Text = "Add Images"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton2.Text = "Convert"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton3.Text = "Clear All Images"
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(832, 575)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.tabs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Free Image Converter and Resizer"
        Me.tp_FileNames.ResumeLayout(False)
        Me.tp_FileNames.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gb_ImgFX.ResumeLayout(False)
        Me.gb_ImgFX.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.sldr_Quality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tabs.ResumeLayout(False)
        Me.panel_IMG.ResumeLayout(False)
        Me.panel_IMG.PerformLayout()
        CType(Me.picbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldr_Opc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tb_Text.ResumeLayout(False)
        Me.tb_Text.PerformLayout()
        Me.panel_Controls.ResumeLayout(False)
        Me.panel_Controls.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dialog_Open As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dialog_Folder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tp_FileNames As System.Windows.Forms.TabPage
    Friend WithEvents txt_AbsHeight As System.Windows.Forms.TextBox
    Friend WithEvents txt_AbsWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gb_ImgFX As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chk_Gray As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Text As System.Windows.Forms.Button
    Friend WithEvents cmb_ROT As System.Windows.Forms.ComboBox
    Friend WithEvents chk_FlipV As System.Windows.Forms.CheckBox
    Friend WithEvents chk_FlipH As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Resize As System.Windows.Forms.CheckBox
    Friend WithEvents lvFiles As System.Windows.Forms.ListView
    Friend WithEvents imageName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chk_Reformat As System.Windows.Forms.CheckBox
    Friend WithEvents txt_DestDir As System.Windows.Forms.TextBox
    Friend WithEvents btn_DestDir As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents label_Quality As System.Windows.Forms.Label
    Friend WithEvents sldr_Quality As System.Windows.Forms.TrackBar
    Friend WithEvents cmb_Format As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_FileName As System.Windows.Forms.TextBox
    Friend WithEvents tabs As System.Windows.Forms.TabControl
    Friend WithEvents tb_GotoLast As System.Windows.Forms.ToolStripButton
    Friend WithEvents panel_IMG As System.Windows.Forms.Panel
    Friend WithEvents picbox As System.Windows.Forms.PictureBox
    Friend WithEvents tb_Next As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tb_Back As System.Windows.Forms.ToolStripButton
    Friend WithEvents tb_LblSelImage As System.Windows.Forms.ToolStripLabel
    Friend WithEvents sldr_Opc As System.Windows.Forms.TrackBar
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_Stat As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txt_Text As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tb_Text As System.Windows.Forms.ToolStrip
    Friend WithEvents tb_OK As System.Windows.Forms.ToolStripButton
    Friend WithEvents tb_Cancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tb_Font As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tb_Tcolor As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tb_Talign As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tb_HAlign As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents alignh_Left As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents alignh_Center As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents alignh_Right As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tb_VAlign As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents alignV_Top As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents alignv_Middle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents alignv_Bottom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tb_GotoFirst As System.Windows.Forms.ToolStripButton
    Friend WithEvents panel_Controls As System.Windows.Forms.Panel
    Friend WithEvents lbl_Opc As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadImagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConvertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearImagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MakeADonationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents VisitWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator

End Class
