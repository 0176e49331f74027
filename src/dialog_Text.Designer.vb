<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_Text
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dialog_Text))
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
        Me.tb_Back = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tb_LblSelImage = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tb_Next = New System.Windows.Forms.ToolStripButton()
        Me.tb_GotoLast = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.sldr_Opc = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Opc = New System.Windows.Forms.Label()
        Me.panel_IMG = New System.Windows.Forms.Panel()
        Me.picbox = New System.Windows.Forms.PictureBox()
        Me.panel_Controls = New System.Windows.Forms.Panel()
        Me.dialog_Font = New System.Windows.Forms.FontDialog()
        Me.txt_Text = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbl_Stat = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tb_Text.SuspendLayout()
        CType(Me.sldr_Opc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_IMG.SuspendLayout()
        CType(Me.picbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_Controls.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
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
        'tb_Back
        '
        Me.tb_Back.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tb_Back.Image = CType(resources.GetObject("tb_Back.Image"), System.Drawing.Image)
        Me.tb_Back.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tb_Back.Name = "tb_Back"
        Me.tb_Back.Size = New System.Drawing.Size(23, 26)
        Me.tb_Back.ToolTipText = "Previous Image"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 29)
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
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 29)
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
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
        'panel_IMG
        '
        Me.panel_IMG.AutoScroll = True
        Me.panel_IMG.BackColor = System.Drawing.Color.DarkSlateGray
        Me.panel_IMG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panel_IMG.Controls.Add(Me.picbox)
        Me.panel_IMG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel_IMG.Location = New System.Drawing.Point(0, 60)
        Me.panel_IMG.Name = "panel_IMG"
        Me.panel_IMG.Size = New System.Drawing.Size(721, 407)
        Me.panel_IMG.TabIndex = 8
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
        'txt_Text
        '
        Me.txt_Text.Dock = System.Windows.Forms.DockStyle.Top
        Me.txt_Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Text.HideSelection = False
        Me.txt_Text.Location = New System.Drawing.Point(0, 34)
        Me.txt_Text.Name = "txt_Text"
        Me.txt_Text.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_Text.Size = New System.Drawing.Size(721, 26)
        Me.txt_Text.TabIndex = 2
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
        Me.TableLayoutPanel1.Controls.Add(Me.panel_Controls, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(721, 34)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_Stat})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 467)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(721, 22)
        Me.StatusStrip1.TabIndex = 12
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbl_Stat
        '
        Me.lbl_Stat.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.lbl_Stat.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.lbl_Stat.Name = "lbl_Stat"
        Me.lbl_Stat.Size = New System.Drawing.Size(706, 17)
        Me.lbl_Stat.Spring = True
        Me.lbl_Stat.Text = "No image..."
        Me.lbl_Stat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dialog_Text
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(721, 489)
        Me.Controls.Add(Me.panel_IMG)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.txt_Text)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_Text"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Text"
        Me.tb_Text.ResumeLayout(False)
        Me.tb_Text.PerformLayout()
        CType(Me.sldr_Opc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_IMG.ResumeLayout(False)
        Me.panel_IMG.PerformLayout()
        CType(Me.picbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_Controls.ResumeLayout(False)
        Me.panel_Controls.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb_Text As System.Windows.Forms.ToolStrip
    Friend WithEvents tb_Font As System.Windows.Forms.ToolStripButton
    Friend WithEvents tb_Tcolor As System.Windows.Forms.ToolStripButton
    Friend WithEvents tb_Talign As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents sldr_Opc As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Opc As System.Windows.Forms.Label
    Friend WithEvents panel_IMG As System.Windows.Forms.Panel
    Friend WithEvents panel_Controls As System.Windows.Forms.Panel
    Friend WithEvents tb_OK As System.Windows.Forms.ToolStripButton
    Friend WithEvents tb_Cancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dialog_Font As System.Windows.Forms.FontDialog
    Friend WithEvents txt_Text As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tb_Back As System.Windows.Forms.ToolStripButton
    Friend WithEvents tb_Next As System.Windows.Forms.ToolStripButton
    Friend WithEvents picbox As System.Windows.Forms.PictureBox
    Friend WithEvents tb_HAlign As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents alignh_Left As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents alignh_Right As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents alignh_Center As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tb_VAlign As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents alignV_Top As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents alignv_Middle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents alignv_Bottom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tb_LblSelImage As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_Stat As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tb_GotoFirst As System.Windows.Forms.ToolStripButton
    Friend WithEvents tb_GotoLast As System.Windows.Forms.ToolStripButton
End Class
