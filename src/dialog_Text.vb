' Shows a near full-screen preview of text stamped onto each image listed in the main form, and
' saves the chosen text settings on OK. On load every listed file becomes a preview with the main
' form's resize, grayscale, flip and rotation choices, and the saved font, text, color, opacity
' and alignment are restored. Each change of text, font, color, opacity, alignment or shown image
' ends in UpdateImage, which draws the text over a fresh copy of the current preview and swaps it
' into the picture box. The navigation buttons move index through imgList, and UpdateUI keeps the
' buttons and counter in step with it.
Option Compare Text

Public Class dialog_Text
    ''' <summary>
    ''' Current preview without text; it is one of the bitmaps in imgList, so its lifetime follows
    ''' that list.
    ''' </summary>
    Private srcIMG As Image

    ''' <summary>
    ''' Preview with the text drawn on, handed to picbox and disposed when the next one replaces it.
    ''' </summary>
    Private img As Bitmap
    ''' <summary>
    ''' Text size from the last measurement, kept so OK can save it.
    ''' </summary>
    Private rectSize As SizeF
    Private bColor As Color
    Private tBrush As SolidBrush
    ''' <summary>
    ''' Text position in pixels from the top-left corner, recomputed on each draw; fractional
    ''' results are rounded when assigned.
    ''' </summary>
    Private x As Integer
    Private y As Integer
    Private w As Integer
    Private h As Integer
    Private res As DialogResult
    Private txtStr As String
    ''' <summary>
    ''' Zero-based position of SourceImage in imgList; imgCnt holds the preview count.
    ''' </summary>
    Private index As Integer
    Private imgCnt As Integer
    ''' <summary>
    ''' Previews made in Load and kept for the life of the form; the next Load disposes them.
    ''' </summary>
    Private imgList As New ObjectModel.Collection(Of Image)

    Private txtAlV As TextAlignV
    Private txtAlH As TextAlignH

    Public Enum TextAlignH
        Left
        Center
        Right
    End Enum

    Public Enum TextAlignV
        Top
        Middle
        Bottom
    End Enum

    Private Sub dialog_Text_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The form fills the primary screen's working area, leaving a 5-pixel margin on each side.
        Dim sb As Rectangle = Screen.PrimaryScreen.WorkingArea
        Me.Size = New Size(sb.Width - 10, sb.Height - 10)
        Me.Location = New Point(5, 5)
        Me.Cursor = Cursors.WaitCursor
        ' The previews of an earlier opening are released before they are made anew.
        For Each old As Image In imgList
            old.Dispose()
        Next
        imgList.Clear()
        For Each lvi As ListViewItem In main.lvFiles.Items
            Try
                ' The loaded file is released once its preview copy is made.
                Using src As Image = Image.FromFile(lvi.Text)
                    Dim m As Bitmap = PrepPreviewImage(src)
                    ' The file name travels with its preview for the status bar.
                    m.Tag = lvi.Text
                    imgList.Add(m)
                End Using
            Catch ex As Exception
                ' A file that fails to load is reported and skipped; the remaining files still get
                ' previews.
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, main.title)
            End Try
        Next
        ' With no preview made, such as when the resize size is empty, there is nothing to show
        ' and the dialog closes.
        If imgList.Count = 0 Then
            Me.Close()
            Exit Sub
        End If
        ' SourceImage must be set before BrushColor and TextBrush below, because their setters
        ' redraw the preview.
        SourceImage = imgList(0)
        index = 0
        ' Navigation counts the previews, since a file that fails to load has none and leaves
        ' imgList shorter than the list view.
        imgCnt = imgList.Count
        txt_Text.Font = My.Settings.TxtFont
        sldr_Opc.Value = My.Settings.Opacity
        lbl_Opc.Text = sldr_Opc.Value.ToString
        BrushColor = My.Settings.txt_Color
        TextBrush = New SolidBrush(My.Settings.txt_Color)
        txt_Text.Text = My.Settings.TxtString
        ' All alignment items are cleared first so only the saved choice ends up checked.
        For Each mi As ToolStripMenuItem In tb_HAlign.DropDownItems
            mi.Checked = False
        Next
        For Each mi As ToolStripMenuItem In tb_VAlign.DropDownItems
            mi.Checked = False
        Next
        ' Saved values 1, 2 and 3 mean Left, Center and Right; any other value checks nothing and
        ' leaves HTextAlign as it was, Left on a new form.
        Select Case My.Settings.alignH
            Case 1
                alignh_Left.Checked = True
                HTextAlign = TextAlignH.Left
            Case 2
                alignh_Center.Checked = True
                HTextAlign = TextAlignH.Center
            Case 3
                alignh_Right.Checked = True
                HTextAlign = TextAlignH.Right
        End Select
        Select Case My.Settings.alignV
            Case 1
                alignV_Top.Checked = True
                VTextAlign = TextAlignV.Top
            Case 2
                alignv_Middle.Checked = True
                VTextAlign = TextAlignV.Middle
            Case 3
                alignv_Bottom.Checked = True
                VTextAlign = TextAlignV.Bottom
        End Select
        ' The alignment setters do not redraw, so this final redraw applies the restored
        ' alignment.
        UpdateImage()
        UpdateUI()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub tb_Back_Click(sender As Object, e As EventArgs) Handles tb_Back.Click
        ' At the first preview Back does nothing; UpdateUI also disables it there.
        If index > 0 Then
            index -= 1
            SourceImage = imgList.Item(index)
            UpdateImage()
            UpdateUI()
        End If
    End Sub

    Private Sub tb_Next_Click(sender As Object, e As EventArgs) Handles tb_Next.Click
        If index < imgCnt - 1 Then
            index += 1
            SourceImage = imgList.Item(index)
            UpdateImage()
            UpdateUI()
        End If
    End Sub

    Private Sub tb_GotoFirst_Click(sender As Object, e As EventArgs) Handles tb_GotoFirst.Click
        index = 0
        SourceImage = imgList.Item(index)
        UpdateImage()
        UpdateUI()
    End Sub

    Private Sub tb_GotoLast_Click(sender As Object, e As EventArgs) Handles tb_GotoLast.Click
        index = imgList.Count - 1
        SourceImage = imgList.Item(index)
        UpdateImage()
        UpdateUI()
    End Sub
    ''' <summary>
    ''' Builds one preview by applying the main form's options in a fixed order: resize, grayscale,
    ''' horizontal flip, vertical flip, rotation, then grayscale again. Flips come before rotation,
    ''' so with a horizontal flip and 90 degrees the mirrored image is then turned. The result is a
    ''' new bitmap, separate from the input.
    ''' </summary>
    Private Function PrepPreviewImage(ByVal i As Image)
        Dim newSize As Size = New Drawing.Size(i.Size)
        If main.chk_Resize.Checked Then
            newSize = main.ResizeImage(newSize)
        End If
        Dim outBmp As Bitmap
        ' The image is scaled to newSize; a 4000x3000 image resized to 800x600 yields an 800x600
        ' preview.
        outBmp = New Bitmap(i, newSize.Width, newSize.Height)
        If main.chk_Gray.Checked = True Then
            outBmp = main.GrayScale(outBmp)
        End If
        If main.chk_FlipH.Checked Then
            outBmp.RotateFlip(RotateFlipType.RotateNoneFlipX)
        End If
        If main.chk_FlipV.Checked Then
            outBmp.RotateFlip(RotateFlipType.RotateNoneFlipY)
        End If

        ' Index 0 means no rotation; 1, 2 and 3 turn the image clockwise by 90, 180 and 270
        ' degrees, and 90 or 270 swaps width and height.
        If main.cmb_ROT.SelectedIndex > 0 Then
            Select Case main.cmb_ROT.SelectedIndex
                Case 1
                    outBmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
                Case 2
                    outBmp.RotateFlip(RotateFlipType.Rotate180FlipNone)
                Case 3
                    outBmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
            End Select
        End If
        If main.chk_Gray.Checked = True Then
            outBmp = main.GrayScale(outBmp)
        End If
        Return outBmp
    End Function
    ''' <summary>
    ''' Redraws the shown image: a fresh bitmap the size of SourceImage, the preview drawn at the
    ''' origin, then the text placed by the alignment with a 2-pixel inset from the chosen edge. Any
    ''' error is shown in a message box and leaves the previous image on screen.
    ''' </summary>
    Private Sub UpdateImage()
        Dim g As Graphics
        Try
            ' With no brush yet, the text defaults to near-white at the slider's opacity; setting
            ' BrushColor already creates a brush and redraws, so this nests one redraw inside
            ' another.
            If TextBrush Is Nothing Then
                BrushColor = Color.FromArgb(sldr_Opc.Value, 240, 240, 240)
                TextBrush = New SolidBrush(BrushColor)
            End If
            img = New Bitmap(SourceImage.Width, SourceImage.Height)
            g = Graphics.FromImage(img)
            g.DrawImage(SourceImage, 0, 0)

            If txt_Text.TextLength > 0 Then
                ' Measuring with the same GenericTypographic format used for drawing keeps the
                ' measured box matched to the drawn text.
                rectSize = g.MeasureString(TextForImages, txt_Text.Font, New PointF(0, 0), StringFormat.GenericTypographic)

                Select Case HTextAlign
                    Case TextAlignH.Center
                        ' Centering example: an 800-pixel-wide image and 200-pixel-wide text give
                        ' x = 400 - 100 = 300; text wider than the image gets a negative x and is
                        ' cut off at both sides.
                        x = (img.Width / 2) - (rectSize.Width / 2)
                    Case TextAlignH.Left
                        x = 2
                    Case TextAlignH.Right
                        ' Right example: 800 - 200 - 2 = 598, so the text ends 2 pixels from the
                        ' right edge.
                        x = img.Width - rectSize.Width - 2
                End Select

                Select Case VTextAlign
                    Case TextAlignV.Bottom
                        y = img.Height - rectSize.Height - 2
                    Case TextAlignV.Middle
                        ' Middle example: a 600-pixel-high image and 40-pixel-high text give y =
                        ' 300 - 20 = 280.
                        y = img.Height / 2 - rectSize.Height / 2
                    Case TextAlignV.Top
                        y = 2
                End Select
                Dim p As Point = New Point(x, y)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                g.DrawString(TextForImages, txt_Text.Font, TextBrush, p, StringFormat.GenericTypographic)
            End If
            g.Dispose()
            ' The preview shown before is released once the box shows the new one.
            Dim shown As Image = picbox.Image
            picbox.Image = Me.img
            If shown IsNot Nothing Then shown.Dispose()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enables Back and First unless at the first preview, and Next and Last unless at the last;
    ''' with a single preview all four are off. The counter reads like "3 of 7".
    ''' </summary>
    Private Sub UpdateUI()
        If index = 0 Then
            tb_Back.Enabled = False
            tb_GotoFirst.Enabled = False
        Else
            tb_Back.Enabled = True
            tb_GotoFirst.Enabled = True
        End If
        If index = imgCnt - 1 Then
            tb_Next.Enabled = False
            tb_GotoLast.Enabled = False
        Else
            tb_Next.Enabled = True
            tb_GotoLast.Enabled = True
        End If
        tb_LblSelImage.Text = (index + 1).ToString & " of " & imgCnt.ToString
        ' The status bar shows the file name stored in the preview's Tag during Load.
        lbl_Stat.Text = imgList(index).Tag
    End Sub

    Private Sub sldr_Opc_Scroll(sender As Object, e As EventArgs) Handles sldr_Opc.Scroll
        lbl_Opc.Text = sldr_Opc.Value.ToString
        ' DoEvents lets the new number paint before the slower redraw.
        My.Application.DoEvents()
        ' Only the alpha changes and red, green and blue are kept, so a slider value of 128 on
        ' white gives half-transparent white.
        BrushColor = Color.FromArgb(sldr_Opc.Value, BrushColor.R, BrushColor.G, BrushColor.B)
        TextBrush = New SolidBrush(BrushColor)
        UpdateImage()
    End Sub

    Private Sub txt_Text_TextChanged(sender As Object, e As EventArgs) Handles txt_Text.TextChanged
        TextForImages = txt_Text.Text
        UpdateImage()
    End Sub

    Private Sub tb_Font_Click(sender As Object, e As EventArgs) Handles tb_Font.Click
        dialog_Font.Font = txt_Text.Font
        res = dialog_Font.ShowDialog()
        If res = Windows.Forms.DialogResult.OK Then
            ' UpdateImage reads the font straight from txt_Text, so setting it there is enough for
            ' the redraw.
            txt_Text.Font = dialog_Font.Font
            UpdateImage()
        End If
    End Sub
    Private Sub tb_Tcolor_Click(sender As Object, e As EventArgs) Handles tb_Tcolor.Click
        Dim cd As New ColorDialog
        cd.FullOpen = True
        res = cd.ShowDialog()
        If res = Windows.Forms.DialogResult.OK Then
            Dim c As Color = cd.Color
            ' Any alpha from the color picker is dropped in favor of the slider's opacity.
            BrushColor = Color.FromArgb(sldr_Opc.Value, c.R, c.G, c.B)
            TextBrush = New SolidBrush(BrushColor)
            UpdateImage()
        End If
    End Sub

    Private Sub GetHAlign(sender As Object, e As ToolStripItemClickedEventArgs) Handles tb_HAlign.DropDownItemClicked
        For Each mi As ToolStripMenuItem In tb_HAlign.DropDownItems
            ' The clicked item becomes the only checked one, so the menu acts as a single-choice
            ' group.
            If mi.Equals(e.ClickedItem) Then
                mi.Checked = True
            Else
                mi.Checked = False
            End If
        Next
        ' Under Option Compare Text these matches ignore case; an item whose text matches none
        ' leaves the alignment unchanged.
        Select Case e.ClickedItem.Text
            Case "Left"
                HTextAlign = TextAlignH.Left
            Case "Center"
                HTextAlign = TextAlignH.Center
            Case "Right"
                HTextAlign = TextAlignH.Right
        End Select
        ' HTextAlign's setter does not redraw, so the redraw happens here.
        UpdateImage()
    End Sub
    Private Sub GetVAlign(sender As Object, e As ToolStripItemClickedEventArgs) Handles tb_VAlign.DropDownItemClicked
        For Each mi As ToolStripMenuItem In tb_VAlign.DropDownItems
            If mi.Equals(e.ClickedItem) Then
                mi.Checked = True
            Else
                mi.Checked = False
            End If
        Next
        Select Case e.ClickedItem.Text
            Case "Top"
                VTextAlign = TextAlignV.Top
            Case "Middle"
                VTextAlign = TextAlignV.Middle
            Case "Bottom"
                VTextAlign = TextAlignV.Bottom
        End Select
        UpdateImage()
    End Sub

    ''' <summary>
    ''' Saves font, text, color with its alpha, opacity and alignment for the next opening;
    ''' alignment is stored as 1 to 3 in the same order Load reads it.
    ''' </summary>
    Private Sub tb_OK_Click(sender As Object, e As EventArgs) Handles tb_OK.Click
        My.Settings.TxtFont = txt_Text.Font
        My.Settings.TxtString = txt_Text.Text
        My.Settings.txt_Color = BrushColor
        My.Settings.Opacity = sldr_Opc.Value
        ' The last measured text size is stored as whole pixels; with empty text it keeps whatever
        ' was measured earlier.
        My.Settings.txt_Rsize = New Size(rectSize.Width, rectSize.Height)
        If VTextAlign = TextAlignV.Top Then
            My.Settings.alignV = 1
        ElseIf VTextAlign = TextAlignV.Middle Then
            My.Settings.alignV = 2
        ElseIf VTextAlign = TextAlignV.Bottom Then
            My.Settings.alignV = 3
        End If
        If HTextAlign = TextAlignH.Left Then
            My.Settings.alignH = 1
        ElseIf HTextAlign = TextAlignH.Center Then
            My.Settings.alignH = 2
        ElseIf HTextAlign = TextAlignH.Right Then
            My.Settings.alignH = 3
        End If
        ' Setting DialogResult before closing lets a ShowDialog caller see OK.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub tb_Cancel_Click(sender As Object, e As EventArgs) Handles tb_Cancel.Click
        ' Nothing is written to My.Settings on cancel.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#Region "Property Procedures"
    ''' <summary>
    ''' Setting it does not redraw; callers follow it with UpdateImage.
    ''' </summary>
    Property SourceImage As Image
        Get
            Return srcIMG
        End Get
        Set(value As Image)
            srcIMG = value
        End Set
    End Property

    ''' <summary>
    ''' Setting a color also builds a matching brush, which through TextBrush triggers a redraw.
    ''' </summary>
    Property BrushColor As Color
        Get
            Return bColor
        End Get
        Set(value As Color)
            bColor = value
            TextBrush = New SolidBrush(bColor)
        End Set
    End Property

    Property TextBrush As SolidBrush
        Get
            Return tBrush
        End Get
        Set(value As SolidBrush)
            ' The brush it replaces is released.
            If tBrush IsNot Nothing Then tBrush.Dispose()
            tBrush = value
            UpdateImage()
        End Set
    End Property

    ''' <summary>
    ''' Kept equal to txt_Text by its TextChanged handler; drawing uses this value, while the
    ''' empty-text check reads the text box.
    ''' </summary>
    Property TextForImages As String
        Get
            Return txtStr
        End Get
        Set(value As String)
            txtStr = value
            UpdateImage()
        End Set
    End Property
    Property VTextAlign As TextAlignV
        Get
            Return txtAlV
        End Get
        Set(value As TextAlignV)
            txtAlV = value
        End Set
    End Property
    Property HTextAlign As TextAlignH
        Get
            Return txtAlH
        End Get
        Set(value As TextAlignH)
            txtAlH = value
        End Set
    End Property

#End Region
End Class
