<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialog_Results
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
        Me.lb_Results = New System.Windows.Forms.ListBox()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lb_Results
        '
        Me.lb_Results.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lb_Results.FormattingEnabled = True
        Me.lb_Results.HorizontalScrollbar = True
        Me.lb_Results.Location = New System.Drawing.Point(0, 0)
        Me.lb_Results.Name = "lb_Results"
        Me.lb_Results.Size = New System.Drawing.Size(584, 238)
        Me.lb_Results.TabIndex = 0
        '
        'btn_OK
        '
        Me.btn_OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn_OK.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_OK.Location = New System.Drawing.Point(0, 238)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(584, 23)
        Me.btn_OK.TabIndex = 1
        Me.btn_OK.Text = "OK"
        Me.btn_OK.UseVisualStyleBackColor = True
        '
        'dialog_Results
        '
        Me.AcceptButton = Me.btn_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 261)
        Me.Controls.Add(Me.lb_Results)
        Me.Controls.Add(Me.btn_OK)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialog_Results"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Results"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lb_Results As System.Windows.Forms.ListBox
    Friend WithEvents btn_OK As System.Windows.Forms.Button
End Class
