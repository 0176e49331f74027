<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class help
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(help))
        Me.tb = New System.Windows.Forms.ToolStrip()
        Me.tb_Close = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.splitHelp = New System.Windows.Forms.SplitContainer()
        Me.tbl_Links = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_SelImages = New System.Windows.Forms.LinkLabel()
        Me.lbl_Intro = New System.Windows.Forms.LinkLabel()
        Me.lbl_Dest = New System.Windows.Forms.LinkLabel()
        Me.lbl_Resize = New System.Windows.Forms.LinkLabel()
        Me.lbl_AddText = New System.Windows.Forms.LinkLabel()
        Me.lbl_Notes = New System.Windows.Forms.LinkLabel()
        Me.lbl_Conv = New System.Windows.Forms.LinkLabel()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.tb.SuspendLayout()
        Me.splitHelp.Panel1.SuspendLayout()
        Me.splitHelp.Panel2.SuspendLayout()
        Me.splitHelp.SuspendLayout()
        Me.tbl_Links.SuspendLayout()
        Me.SuspendLayout()
        '
        'tb
        '
        Me.tb.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tb.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tb.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tb_Close})
        Me.tb.Location = New System.Drawing.Point(0, 0)
        Me.tb.Name = "tb"
        Me.tb.Size = New System.Drawing.Size(586, 25)
        Me.tb.TabIndex = 0
        Me.tb.Text = "ToolStrip1"
        '
        'tb_Close
        '
        Me.tb_Close.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tb_Close.Image = CType(resources.GetObject("tb_Close.Image"), System.Drawing.Image)
        Me.tb_Close.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tb_Close.Name = "tb_Close"
        Me.tb_Close.Size = New System.Drawing.Size(40, 22)
        Me.tb_Close.Text = "Close"
        Me.tb_Close.ToolTipText = "Close Help"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 26)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 26)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 409)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(586, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'splitHelp
        '
        Me.splitHelp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.splitHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitHelp.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.splitHelp.Location = New System.Drawing.Point(0, 25)
        Me.splitHelp.Name = "splitHelp"
        '
        'splitHelp.Panel1
        '
        Me.splitHelp.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.splitHelp.Panel1.Controls.Add(Me.tbl_Links)
        '
        'splitHelp.Panel2
        '
        Me.splitHelp.Panel2.BackColor = System.Drawing.Color.White
        Me.splitHelp.Panel2.Controls.Add(Me.wb)
        Me.splitHelp.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.splitHelp.Size = New System.Drawing.Size(586, 384)
        Me.splitHelp.SplitterDistance = 241
        Me.splitHelp.TabIndex = 3
        '
        'tbl_Links
        '
        Me.tbl_Links.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbl_Links.ColumnCount = 1
        Me.tbl_Links.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tbl_Links.Controls.Add(Me.lbl_SelImages, 0, 1)
        Me.tbl_Links.Controls.Add(Me.lbl_Intro, 0, 0)
        Me.tbl_Links.Controls.Add(Me.lbl_Dest, 0, 2)
        Me.tbl_Links.Controls.Add(Me.lbl_Resize, 0, 3)
        Me.tbl_Links.Controls.Add(Me.lbl_AddText, 0, 4)
        Me.tbl_Links.Controls.Add(Me.lbl_Notes, 0, 6)
        Me.tbl_Links.Controls.Add(Me.lbl_Conv, 0, 5)
        Me.tbl_Links.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbl_Links.Location = New System.Drawing.Point(0, 0)
        Me.tbl_Links.Name = "tbl_Links"
        Me.tbl_Links.RowCount = 8
        Me.tbl_Links.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbl_Links.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbl_Links.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbl_Links.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbl_Links.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbl_Links.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbl_Links.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbl_Links.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tbl_Links.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tbl_Links.Size = New System.Drawing.Size(237, 380)
        Me.tbl_Links.TabIndex = 0
        '
        'lbl_SelImages
        '
        Me.lbl_SelImages.AutoSize = True
        Me.lbl_SelImages.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_SelImages.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SelImages.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_SelImages.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_SelImages.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_SelImages.Location = New System.Drawing.Point(3, 26)
        Me.lbl_SelImages.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lbl_SelImages.Name = "lbl_SelImages"
        Me.lbl_SelImages.Size = New System.Drawing.Size(231, 16)
        Me.lbl_SelImages.TabIndex = 1
        Me.lbl_SelImages.TabStop = True
        Me.lbl_SelImages.Text = "Image Selection Tab"
        '
        'lbl_Intro
        '
        Me.lbl_Intro.AutoSize = True
        Me.lbl_Intro.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_Intro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Intro.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Intro.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_Intro.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Intro.Location = New System.Drawing.Point(3, 5)
        Me.lbl_Intro.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lbl_Intro.Name = "lbl_Intro"
        Me.lbl_Intro.Size = New System.Drawing.Size(231, 16)
        Me.lbl_Intro.TabIndex = 0
        Me.lbl_Intro.TabStop = True
        Me.lbl_Intro.Text = "Introduction"
        '
        'lbl_Dest
        '
        Me.lbl_Dest.AutoSize = True
        Me.lbl_Dest.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_Dest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Dest.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Dest.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_Dest.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Dest.Location = New System.Drawing.Point(3, 47)
        Me.lbl_Dest.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lbl_Dest.Name = "lbl_Dest"
        Me.lbl_Dest.Size = New System.Drawing.Size(231, 16)
        Me.lbl_Dest.TabIndex = 2
        Me.lbl_Dest.TabStop = True
        Me.lbl_Dest.Text = "Destination Tab"
        '
        'lbl_Resize
        '
        Me.lbl_Resize.AutoSize = True
        Me.lbl_Resize.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_Resize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Resize.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Resize.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_Resize.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Resize.Location = New System.Drawing.Point(3, 68)
        Me.lbl_Resize.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lbl_Resize.Name = "lbl_Resize"
        Me.lbl_Resize.Size = New System.Drawing.Size(231, 16)
        Me.lbl_Resize.TabIndex = 4
        Me.lbl_Resize.TabStop = True
        Me.lbl_Resize.Text = "Resizing and Effects Tab"
        '
        'lbl_AddText
        '
        Me.lbl_AddText.AutoSize = True
        Me.lbl_AddText.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_AddText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AddText.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_AddText.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_AddText.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_AddText.Location = New System.Drawing.Point(3, 89)
        Me.lbl_AddText.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lbl_AddText.Name = "lbl_AddText"
        Me.lbl_AddText.Size = New System.Drawing.Size(231, 16)
        Me.lbl_AddText.TabIndex = 6
        Me.lbl_AddText.TabStop = True
        Me.lbl_AddText.Text = "Adding Text"
        '
        'lbl_Notes
        '
        Me.lbl_Notes.AutoSize = True
        Me.lbl_Notes.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Notes.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Notes.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_Notes.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Notes.Location = New System.Drawing.Point(3, 131)
        Me.lbl_Notes.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lbl_Notes.Name = "lbl_Notes"
        Me.lbl_Notes.Size = New System.Drawing.Size(231, 16)
        Me.lbl_Notes.TabIndex = 7
        Me.lbl_Notes.TabStop = True
        Me.lbl_Notes.Text = "Notes, Credits, Etc"
        '
        'lbl_Conv
        '
        Me.lbl_Conv.AutoSize = True
        Me.lbl_Conv.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_Conv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Conv.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Conv.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbl_Conv.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Conv.Location = New System.Drawing.Point(3, 110)
        Me.lbl_Conv.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lbl_Conv.Name = "lbl_Conv"
        Me.lbl_Conv.Size = New System.Drawing.Size(231, 16)
        Me.lbl_Conv.TabIndex = 8
        Me.lbl_Conv.TabStop = True
        Me.lbl_Conv.Text = "Converting the Images"
        '
        'wb
        '
        Me.wb.AllowWebBrowserDrop = False
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.IsWebBrowserContextMenuEnabled = False
        Me.wb.Location = New System.Drawing.Point(3, 3)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = True
        Me.wb.Size = New System.Drawing.Size(331, 374)
        Me.wb.TabIndex = 0
        Me.wb.TabStop = False
        '
        'help
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(586, 431)
        Me.Controls.Add(Me.splitHelp)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tb)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "help"
        Me.Text = "Image Batch Converter Help"
        Me.tb.ResumeLayout(False)
        Me.tb.PerformLayout()
        Me.splitHelp.Panel1.ResumeLayout(False)
        Me.splitHelp.Panel2.ResumeLayout(False)
        Me.splitHelp.ResumeLayout(False)
        Me.tbl_Links.ResumeLayout(False)
        Me.tbl_Links.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb As System.Windows.Forms.ToolStrip
    Friend WithEvents tb_Close As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents splitHelp As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents tbl_Links As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_SelImages As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_Intro As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_Dest As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_Resize As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_AddText As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_Notes As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_Conv As System.Windows.Forms.LinkLabel
End Class
