' Runs a batch image converter form. The user builds a list of files in lvFiles and picks an
' output folder; each convert handler then walks the list, loading, sizing, flipping, rotating and
' optionally graying each image, drawing a caption from My.Settings onto it and saving it under a
' name built by CreateFileName. Form-level fields carry state between methods: the loop index l
' tells CreateFileName which list item it names, nameCnt numbers typed output names, and tmpBMP
' lets an error handler release a source image a failed step left open. Option Compare Text makes
' every = and Select Case string test in the class ignore case. Load restores the last format and
' folder from My.Settings, and FormClosing stores them back.
Option Compare Text
Imports System.Drawing.Imaging
Imports System.Collections.ObjectModel

Public Class main

#Region "Global Variables"

    Dim appPath As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' Caption used for the message boxes raised throughout the form.
    ''' </summary>
    Friend title As String = "Image converter and resizer"
    ''' <summary>
    ''' Source image of the file being converted. It is a field rather than a local so the
    ''' conversion's Catch block can dispose it and free the file that Image.FromFile keeps locked.
    ''' </summary>
    Private WithEvents tmpBMP As Image
    ''' <summary>
    ''' Output format for the current file, set by SetFormat on each pass; it is Nothing when the
    ''' extension was not recognized.
    ''' </summary>
    Dim imgFormat As ImageFormat
    Dim myStr As String
    Dim s As String
    Dim msg As String
    Dim fileNameStr As String
    ''' <summary>
    ''' Suffix counter for typed output names. Each convert run resets it to 0 and CreateFileName
    ''' raises it before using it, so numbering starts at 1.
    ''' </summary>
    Dim nameCnt As Integer
    ''' <summary>
    ''' Loop index shared by the add and convert loops. CreateFileName reads it to know which list
    ''' item to name, so it must hold the current item's index whenever CreateFileName runs.
    ''' </summary>
    Dim l As Integer
    Dim newW As Integer
    Dim newH As Integer
    ''' <summary>
    ''' Caption position in pixels, set per file by the alignment Select Case blocks. These fields
    ''' are untyped, so they keep whatever the formulas yield, such as a Double from the centering
    ''' division.
    ''' </summary>
    Dim x
    Dim y
    Dim w
    Dim h
    Dim pctW As Double
    Dim pctH As Double
    Dim pctSldr As Double
    ''' <summary>
    ''' Characters numeric_KeyPress lets through: the ten digits plus Backspace and three control
    ''' characters, so editing keys still reach the box.
    ''' </summary>
    Dim isNum() As String = New String() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", _
                    ChrW(3), ChrW(Keys.Back), _
                    ChrW(22), ChrW(24)}
    ''' <summary>
    ''' Filled in main_Load with every character the platform rejects in paths or file names;
    ''' txt_FileName_KeyPress refuses to type any of them.
    ''' </summary>
    Private invChars As New Collection(Of Char)
    ''' <summary>
    ''' Characters that stay allowed in the file-name box even when they also appear in invChars, so
    ''' Backspace and these control characters keep working.
    ''' </summary>
    Dim invExept() As String = New String() {ChrW(3), ChrW(Keys.Back), _
                ChrW(22), ChrW(24)}
    ''' <summary>
    ''' Result of the most recent dialog, reused by several handlers; it is only read right after
    ''' the ShowDialog that set it.
    ''' </summary>
    Dim res As DialogResult

#End Region

    ''' <summary>
    ''' Runs once before the form is shown. invChars must be filled here because
    ''' txt_FileName_KeyPress reads it from the first keystroke on.
    ''' </summary>
    Private Sub main_Load(ByVal sender As Object, _
              ByVal e As System.EventArgs) Handles MyBase.Load

        ' A character that appears in both platform lists is added twice; Contains only asks
        ' whether one copy is present, so this does no harm.
        For Each c As Char In System.IO.Path.GetInvalidPathChars
            invChars.Add(c)
        Next
        For Each c As Char In System.IO.Path.GetInvalidFileNameChars
            invChars.Add(c)
        Next
        ' Restores the last chosen output format, which also raises
        ' cmb_Format_SelectedIndexChanged and so sets the quality slider's state. The stored index
        ' must lie within the combo's item range.
        cmb_Format.SelectedIndex = My.Settings.selFmt
        ' Index 0 of cmb_ROT means no rotation; the convert handlers only rotate for higher
        ' indexes.
        cmb_ROT.SelectedIndex = 0
        ' A saved folder that no longer exists is dropped. The box is left empty, so convert
        ' refuses to run until a folder is chosen.
        If System.IO.Directory.Exists(My.Settings.txt_DestDir) Then
            txt_DestDir.Text = My.Settings.txt_DestDir
        Else
            txt_DestDir.Text = String.Empty
        End If
        UpdateUI()
    End Sub

    ''' <summary>
    ''' Only an existing folder is written back, so a mistyped path never replaces the last working
    ''' one in settings. The format index is saved unconditionally.
    ''' </summary>
    Private Sub main_FormClosing(ByVal sender As Object, _
              ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If System.IO.Directory.Exists(txt_DestDir.Text) Then
            My.Settings.txt_DestDir = txt_DestDir.Text
        End If
        My.Settings.selFmt = cmb_Format.SelectedIndex
    End Sub

    ''' <summary>
    ''' Lets the user pick the output folder. On Cancel the box keeps its old text; an exception
    ''' from the dialog is shown as a message and the form carries on.
    ''' </summary>
    Private Sub btn_DestDir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_DestDir.Click
        Try
            res = dialog_Folder.ShowDialog()
            If res = Windows.Forms.DialogResult.OK Then
                myStr = dialog_Folder.SelectedPath
                ' The trailing separator lets CreateFileName append a file name directly; it also
                ' adds one itself when the text lacks it.
                If Not myStr.EndsWith(IO.Path.DirectorySeparatorChar) Then
                    myStr += IO.Path.DirectorySeparatorChar
                End If
                txt_DestDir.Text = myStr
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title)
        End Try
        UpdateUI()
    End Sub

    ''' <summary>
    ''' Adds the files picked in dialog_Open to lvFiles, skipping any already listed, then selects
    ''' the last item. Under Option Compare Text the duplicate test treats C:\A.jpg and c:\a.jpg as
    ''' the same file.
    ''' </summary>
    Private Sub tb_Add_Click(ByVal sender As Object, _
             ByVal e As System.EventArgs)

        res = dialog_Open.ShowDialog
        If res = Windows.Forms.DialogResult.OK Then
            Try
                Dim dialogFileNames() As String = dialog_Open.FileNames
                For l = 0 To dialogFileNames.Length - 1
                    Dim isInList As Boolean = False
                    For i As Integer = 0 To lvFiles.Items.Count - 1
                        ' Linear scan of the whole list for each picked file, so adding n files to
                        ' a list of m items costs about n times m comparisons.
                        If lvFiles.Items(i).Text = dialogFileNames(l) Then
                            isInList = True
                            Exit For
                        End If
                    Next
                    If isInList = False Then
                        ' GetFullPath normalizes the picked path before it is stored; the convert
                        ' loop later opens the file from exactly this text.
                        Dim item As New ListViewItem(System.IO.Path.GetFullPath(dialogFileNames(l)))
                        lvFiles.Items.Add(item)
                    End If
                Next
                ' Widens the single path column to its longest entry so full paths stay readable.
                lvFiles.AutoResizeColumn(0, ColumnHeaderAutoResizeStyle.ColumnContent)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, title)
            End Try
        End If
        ' On an empty list this indexes item -1 and throws; the empty Catch absorbs that, so
        ' cancelling with no files listed is harmless.
        Try
            lvFiles.Items(lvFiles.Items.Count - 1).Selected = True
        Catch ex As Exception
        End Try
        UpdateUI()
    End Sub

    ''' <summary>
    ''' Removes the checked items, not the selected ones; the list's check boxes decide what goes.
    ''' </summary>
    Private Sub tb_ClearSel_Click(ByVal sender As Object, _
             ByVal e As System.EventArgs)
        Try
            If lvFiles.CheckedItems.Count > 0 Then
                ' Walks the checked indexes from last to first because each removal shifts later
                ' items down. With items 1 and 3 checked, removing 3 first leaves index 1 still
                ' pointing at the right item; removing 1 first would turn the old item 3 into
                ' index 2.
                For l = lvFiles.CheckedIndices.Count - 1 To 0 Step -1
                    lvFiles.Items.RemoveAt(lvFiles.CheckedIndices.Item(l))
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title)
        End Try
        UpdateUI()
    End Sub

    Private Sub tb_ClearAll_Click(ByVal sender As Object, _
             ByVal e As System.EventArgs)
        Try
            lvFiles.Items.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title)
        End Try
        UpdateUI()
    End Sub

    ''' <summary>
    ''' Converts every listed file in list order, shows each file's outcome in dialog_Results, then
    ''' opens the output folder. Each file runs in its own Try, so a failure is reported and the
    ''' loop moves on to the next file.
    ''' </summary>
    Private Sub tb_Convert_Click(ByVal sender As Object, _
             ByVal e As System.EventArgs)
        ' An empty box would put every file at the root of the drive, so nothing is converted.
        If txt_DestDir.TextLength = 0 Then
            MsgBox("Choose an output image directory first.", MsgBoxStyle.Exclamation, title)
            Exit Sub
        End If
        dialog_Results.lb_Results.Items.Clear()
        ' Restarting the counter each run makes typed names begin at _1 again, so outputs left
        ' from an earlier run collide and are skipped.
        nameCnt = 0
        For l = 0 To lvFiles.Items.Count - 1
            Try
                ' This call has to follow the For that sets l, because CreateFileName names item
                ' l. It advances nameCnt even when the file is then skipped: with the typed name
                ' pic and pic_1 already present, the second file becomes pic_2.
                fileNameStr = CreateFileName()
                ' Existing output is never overwritten. The file is reported as skipped, and the
                ' GoTo jumps to NextStep just before Next, so the loop continues with the next
                ' item.
                If System.IO.File.Exists(fileNameStr) Then
                    dialog_Results.lb_Results.Items.Add(fileNameStr & " : SKIPPED - No Overwrite")
                    dialog_Results.lb_Results.Items.Add("")
                    GoTo NextStep
                End If
                ' Image.FromFile keeps the source file locked until the image is disposed. That
                ' happens as soon as the image has been drawn into the new bitmap, or in the
                ' handler below when a step fails.
                tmpBMP = Image.FromFile(lvFiles.Items.Item(l).Text)
                ' The selected format text doubles as an extension. SetFormat must recognize it,
                ' and CreateFileName appends the same text to the output name.
                Dim s As String = cmb_Format.SelectedItem.ToString
                If chk_Reformat.Checked Then
                    imgFormat = SetFormat(s)
                Else
                    ' Without reformatting, the source extension picks the format. An unrecognized
                    ' one such as .jpeg makes SetFormat show a message and return Nothing. The
                    ' imgFormat.Equals call at save time then throws, and because nothing was
                    ' written the file is reported as FILE NOT FOUND.
                    imgFormat = SetFormat(System.IO.Path.GetExtension(lvFiles.Items(l).Text))
                End If
                ' With resizing off, the original size comes back, so the draw below only copies
                ' pixels into the new bitmap.
                Dim imgSize As Size = ResizeImage(tmpBMP.Size)
                Dim bmp As New Bitmap(imgSize.Width, imgSize.Height)
                Dim g As Graphics = Graphics.FromImage(bmp)
                ' Drawing into the target rectangle stretches the image to fit it exactly, with no
                ' regard for proportions: a 1000x500 image drawn at 200x200 is squashed
                ' horizontally.
                g.DrawImage(tmpBMP, New Rectangle(0, 0, imgSize.Width, imgSize.Height))
                tmpBMP.Dispose()
                g.Dispose()

                ' Flips run before rotation, and the order matters: flipping horizontally and then
                ' turning 90 degrees differs from turning first, because the flip then acts on the
                ' other axis.
                If chk_FlipH.Checked Then
                    bmp.RotateFlip(RotateFlipType.RotateNoneFlipX)
                End If
                If chk_FlipV.Checked Then
                    bmp.RotateFlip(RotateFlipType.RotateNoneFlipY)
                End If
                ' Index 0 skips rotation; indexes 1, 2 and 3 map through SelectedIndex - 1 to 90,
                ' 180 and 270 degrees clockwise. For 90 and 270, RotateFlip swaps width and
                ' height, and the caption placement below uses the swapped values.
                If cmb_ROT.SelectedIndex > 0 Then
                    Select Case cmb_ROT.SelectedIndex - 1
                        Case 0
                            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
                        Case 1
                            bmp.RotateFlip(RotateFlipType.Rotate180FlipNone)
                        Case 2
                            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
                    End Select
                End If
                ' GrayScale disposes the bitmap it receives and returns a new one, so bmp must be
                ' reassigned here. A Nothing result makes the bmp.Width access below throw, and
                ' the file is reported by the Catch.
                If chk_Gray.Checked Then
                    bmp = GrayScale(bmp)
                End If
                ' Caption color, font, text and box size all come from My.Settings; the caption is
                ' drawn on every converted file with whatever is stored there.
                Dim brush As New SolidBrush(My.Settings.txt_Color)
                ' alignH 1 puts the caption 2 px from the left, 2 centers it, and 3 puts it 2 px
                ' from the right, using the stored caption size txt_Rsize. For an 800 px wide
                ' image and a 200 px caption, 2 gives 400 - 100 = 300 and 3 gives 800 - 200 - 2 =
                ' 598. Any other value leaves x as the previous file set it.
                Select Case My.Settings.alignH
                    Case 1 : x = 2
                    Case 2 : x = bmp.Width / 2 - My.Settings.txt_Rsize.Width / 2
                    Case 3 : x = bmp.Width - My.Settings.txt_Rsize.Width - 2
                End Select
                ' Same rule on the vertical axis: a 600 px high image with a 40 px caption gives
                ' 2, 280 or 558 for alignV 1, 2 or 3.
                Select Case My.Settings.alignV
                    Case 1 : y = 2
                    Case 2 : y = bmp.Height / 2 - My.Settings.txt_Rsize.Height / 2
                    Case 3 : y = bmp.Height - My.Settings.txt_Rsize.Height - 2
                End Select
                ' The earlier Graphics was released and GrayScale may have replaced bmp, so the
                ' caption needs a Graphics for the current one.
                g = Graphics.FromImage(bmp)
                ' GenericTypographic drops the default layout's added padding, so the glyphs begin
                ' at x, y as computed above.
                g.DrawString(My.Settings.TxtString, My.Settings.TxtFont, brush, _
                            x, y, StringFormat.GenericTypographic)
                g.Dispose()
                brush.Dispose()
                ' Only JPEG output takes the quality slider. Its value is passed as the Quality
                ' encoder parameter, so 75 on the slider asks the encoder for quality 75. Other
                ' formats are saved with that format's default encoder settings.
                If imgFormat.Equals(ImageFormat.Jpeg) Then
                    Dim myEncoder As Imaging.Encoder = Nothing
                    ' Save accepts encoder parameters only together with codec info, not with an
                    ' ImageFormat alone, so the JPEG codec is looked up first.
                    Dim myImageCodecInfo As ImageCodecInfo = GetEncoder(ImageFormat.Jpeg)
                    myEncoder = Imaging.Encoder.Quality
                    Dim myEncoderParameters As New EncoderParameters(1)
                    Dim myEncoderParameter As New EncoderParameter(myEncoder, sldr_Quality.Value)
                    myEncoderParameters.Param(0) = myEncoderParameter
                    bmp.Save(fileNameStr, myImageCodecInfo, myEncoderParameters)
                Else
                    bmp.Save(fileNameStr, imgFormat)
                End If
                ' The finished bitmap is released right after saving so bitmaps do not pile up
                ' over a long list.
                bmp.Dispose()
                ' Each result line is followed by a blank line, which separates the entries in the
                ' results list.
                dialog_Results.lb_Results.Items.Add(fileNameStr & " : SUCCESS!")
                dialog_Results.lb_Results.Items.Add("")
            Catch ex As Exception
                ' Releases the source image if a step failed while it was still open, which frees
                ' the input file for other programs.
                If tmpBMP IsNot Nothing Then tmpBMP.Dispose()
                ' The full exception text, stack trace included, is shown for each failing file
                ' before the loop goes on.
                MsgBox(ex.ToString)
                ' The label depends only on whether the output path exists after the failure: no
                ' file gives FILE NOT FOUND, and a file present gives ERROR.
                If Not System.IO.File.Exists(fileNameStr) Then
                    dialog_Results.lb_Results.Items.Add(fileNameStr & " : FILE NOT FOUND")
                    dialog_Results.lb_Results.Items.Add("")
                Else
                    dialog_Results.lb_Results.Items.Add(fileNameStr & " : ERROR")
                    dialog_Results.lb_Results.Items.Add("")
                End If
            End Try
NextStep:
        Next
        ' Results are shown modally, so the output folder opens only after the dialog is closed.
        dialog_Results.ShowDialog()
        Try
            ' Passing a folder path to Process.Start opens it in the shell's file browser; if that
            ' fails, only a message is shown.
            Process.Start(txt_DestDir.Text)
        Catch ex As Exception
            MsgBox("Could not open destination directory.", MsgBoxStyle.Exclamation, title)
        End Try
    End Sub

    Private Sub tb_Help_Click(ByVal sender As Object, _
             ByVal e As System.EventArgs)
        Try
            ' Shows help modelessly, so the main form stays usable while the help form is open.
            help.Show()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, title)
        End Try
    End Sub

    Private Sub tb_About_Click(ByVal sender As Object, _
             ByVal e As System.EventArgs)
        ' Modal here, while AboutToolStripMenuItem_Click shows the same form modelessly.
        aboutconverter.ShowDialog()
    End Sub

    Private Sub tb_Exit_Click(ByVal sender As Object, _
             ByVal e As System.EventArgs)
        Try
            ' Close raises FormClosing, which writes the folder and format back to My.Settings.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title)
        End Try
    End Sub

    Private Sub chk_TXT_CheckedChanged(ByVal sender As Object, _
              ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Opens dialog_Text for the caption, but only when a list item is selected. Beforehand the
    ''' first list item is loaded as the dialog's SourceImage; a file that cannot be loaded shows
    ''' the exception and the dialog is not opened.
    ''' </summary>
    Private Sub btn_Text_Click(ByVal sender As Object, _
             ByVal e As System.EventArgs) Handles btn_Text.Click
        If lvFiles.SelectedItems.Count = 0 Then
            MsgBox("There are no images in the list.", _
                   MsgBoxStyle.Information, title)
        Else
            Try
                dialog_Text.SourceImage = Image.FromFile(lvFiles.Items(0).Text)
                ' The dialog makes its previews anew when it loads, so this file is released here.
                dialog_Text.SourceImage.Dispose()
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, title)
                Exit Sub
            End Try
            res = dialog_Text.ShowDialog
            If res = Windows.Forms.DialogResult.OK Then
            End If
        End If
    End Sub

    Private Sub sldr_Quality_Scroll(ByVal sender As Object, _
              ByVal e As System.EventArgs) Handles sldr_Quality.Scroll
        ' Keeps the percentage label in step with the slider; the same value becomes the JPEG
        ' quality at save time.
        label_Quality.Text = sldr_Quality.Value.ToString & "%"
    End Sub

    Private Sub sldr_Size_Scroll(ByVal sender As Object, _
              ByVal e As System.EventArgs)
    End Sub

    Private Sub txt_DestDir_TextChanged(ByVal sender As Object, _
                ByVal e As System.EventArgs) Handles txt_DestDir.TextChanged
        UpdateUI()
    End Sub

    Private Sub txt_Dim_TextChanged(ByVal sender As Object, _
                ByVal e As System.EventArgs)
        UpdateUI()
    End Sub


    ''' <summary>
    ''' Setting Handled stops the TextBox from inserting the character, so only the characters
    ''' listed in isNum reach the box.
    ''' </summary>
    Private Sub numeric_KeyPress(ByVal sender As Object, _
              ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Not isNum.Contains(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Only the first format entry enables the quality slider, and every other entry disables it.
    ''' The slider value is read only when the chosen format saves as JPEG.
    ''' </summary>
    Private Sub cmb_Format_SelectedIndexChanged(ByVal sender As Object, _
              ByVal e As System.EventArgs) Handles cmb_Format.SelectedIndexChanged
        Try
            If cmb_Format.SelectedIndex = 0 Then
                sldr_Quality.Enabled = True
            Else
                sldr_Quality.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the first selected item, decodes its file into a fresh bitmap and disposes everything
    ''' again, so the file is opened and loaded but nothing is kept. With no selection, selFile
    ''' stays empty and New Bitmap throws; the empty Catch swallows that, as it does an unreadable
    ''' file.
    ''' </summary>
    Private Sub lvFiles_SelectedIndexChanged(ByVal sender As Object, _
              ByVal e As System.EventArgs)
        Dim selFile As String = String.Empty
        Try
            For Each item As ListViewItem In lvFiles.Items
                If item.Selected Then
                    selFile = item.Text
                    Exit For
                End If
            Next
            Dim tmpBMP As New Bitmap(selFile)
            Dim bmp As New Bitmap(tmpBMP.Width, tmpBMP.Height)
            Dim g As Graphics = Graphics.FromImage(bmp)
            g.DrawImage(tmpBMP, 0, 0)
            tmpBMP.Dispose()
            g.Dispose()
            bmp.Dispose()

            Dim file As New System.IO.FileInfo(selFile)
        Catch ex As Exception

        End Try
        UpdateUI()
    End Sub

    ''' <summary>
    ''' Blocks characters the file system rejects, with a beep, so the typed name can be joined
    ''' safely to the folder in CreateFileName. On Windows, typing ? or * is refused, while
    ''' Backspace passes because invExept lists it.
    ''' </summary>
    Private Sub txt_FileName_KeyPress(ByVal sender As Object, _
              ByVal e As System.Windows.Forms.KeyPressEventArgs) _
              Handles txt_FileName.KeyPress

        If invChars.Contains(e.KeyChar) AndAlso _
                        Not invExept.Contains(e.KeyChar) Then
            Beep()
            e.Handled = True
        End If
    End Sub

    Private Sub chk_Reformat_CheckedChanged(ByVal sender As Object, _
                ByVal e As System.EventArgs) Handles chk_Reformat.CheckedChanged
    End Sub

    Private Sub chk_Resize_CheckedChanged(ByVal sender As Object, _
                ByVal e As System.EventArgs)
        If chk_Resize.Checked Then

        Else

        End If
        UpdateUI()
    End Sub

    Private Sub tab_Resize_SelectedIndexChanged(ByVal sender As Object, _
                ByVal e As System.EventArgs)
        UpdateUI()
    End Sub

    Private Sub tabs_SelectedIndexChanged(ByVal sender As Object, _
                ByVal e As System.EventArgs) Handles tabs.SelectedIndexChanged
        UpdateUI()
    End Sub

    ''' <summary>
    ''' Returns the target size for a source of size s: unchanged when resizing is off, otherwise
    ''' the numbers in txt_AbsWidth and txt_AbsHeight. Val reads leading digits and stops at the
    ''' first other character, so 640px gives 640 and an empty box gives 0. A value too large for
    ''' Integer throws OverflowException, which is caught here to return 0x0; the caller's New
    ''' Bitmap(0, 0) then fails, and that file is reported by the convert loop's Catch.
    ''' </summary>
    Friend Function ResizeImage(ByVal s As Size)
        If chk_Resize.Checked = False Then
            Return s
        End If
        Try
            newH = s.Height * pctW
            newW = s.Width * pctH
            newW = s.Width * pctSldr
            newH = s.Height * pctSldr
            newW = Val(txt_AbsWidth.Text)
            newH = Val(txt_AbsHeight.Text)
        Catch ex As Exception
            Return New Size(0, 0)
        End Try
        Return New Size(newW, newH)
    End Function

    ''' <summary>
    ''' Maps a dot-prefixed extension to its GDI+ format, and under Option Compare Text .PNG matches
    ''' .png. Anything else, including .jpeg or .tiff, shows a message and returns Nothing.
    ''' </summary>
    Private Function SetFormat(ByVal ext As String) As ImageFormat
        Select Case ext
            Case ".jpg" : Return ImageFormat.Jpeg
            Case ".gif" : Return ImageFormat.Gif
            Case ".bmp" : Return ImageFormat.Bmp
            Case ".png" : Return ImageFormat.Png
            Case ".tif" : Return ImageFormat.Tiff
            Case Else
                msg = ext & " is not a supported image format."
                MsgBox(msg, MsgBoxStyle.Information, "Error")
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Builds the output path for list item l: the folder, then either the typed name with _ and
    ''' the next counter value or the source file's base name, then an extension. With folder
    ''' C:\out, typed name pic, nameCnt at 1 and reformat to .png, the result is C:\out\pic_2.png.
    ''' Without a typed name, C:\in\photo.bmp becomes C:\out\photo.bmp.
    ''' </summary>
    Private Function CreateFileName()
        Dim s As String = String.Empty
        s = txt_DestDir.Text
        ' Adds a separator only when it is missing, so C:\out and C:\out\ yield the same path.
        If Not s.EndsWith(IO.Path.DirectorySeparatorChar) Then
            s += IO.Path.DirectorySeparatorChar
        End If
        If txt_FileName.TextLength > 0 Then
            nameCnt += 1
            s += txt_FileName.Text & "_" & nameCnt.ToString
        Else
            s += System.IO.Path.GetFileNameWithoutExtension(lvFiles.Items.Item(l).Text)
        End If
        ' The reformat extension is the combo text exactly as shown, which keeps the saved name in
        ' agreement with the format SetFormat chose from the same text.
        If chk_Reformat.Checked Then
            s += cmb_Format.SelectedItem.ToString
        Else
            s += System.IO.Path.GetExtension(lvFiles.Items(l).Text)
        End If
        Return s
    End Function

    ''' <summary>
    ''' Scans the codecs GDI+ reports and returns the first whose MIME type is image/jpeg, or
    ''' Nothing when none matches.
    ''' </summary>
    Private Function GetEncoder(ByVal format As ImageFormat) As ImageCodecInfo

        Dim codecs As ImageCodecInfo() = ImageCodecInfo.GetImageDecoders()

        Dim codec As ImageCodecInfo
        For Each codec In codecs
            If codec.MimeType.Equals("image/jpeg") Then
                Return codec
            End If
        Next codec
        Return Nothing
    End Function

    ''' <summary>
    ''' Each output channel becomes 0.3R + 0.59G + 0.11B, and alpha is copied unchanged. The weights
    ''' sum to 1, so white stays 255, and pure red (255,0,0) becomes about 76 in all three channels.
    ''' The source image is disposed, since every caller replaces it with the result. On failure a
    ''' message is shown and Nothing is returned.
    ''' </summary>
    Friend Function GrayScale(ByVal img As Drawing.Image)
        Try

            Dim bmp As New Bitmap(img.Width, img.Height)
            Dim g As Graphics = Graphics.FromImage(bmp)
            Dim arrMatrix As Single()() = { _
                                   New Single() {0.3F, 0.3F, 0.3F, 0, 0}, _
                                   New Single() {0.59F, 0.59F, 0.59F, 0, 0}, _
                                   New Single() {0.11F, 0.11F, 0.11F, 0, 0}, _
                                   New Single() {0, 0, 0, 1, 0}, _
                                   New Single() {0, 0, 0, 0, 1}}

            Dim matrix As New System.Drawing.Imaging.ColorMatrix(arrMatrix)

            Dim attributes As New System.Drawing.Imaging.ImageAttributes
            attributes.SetColorMatrix(matrix)

            g.DrawImage(img, New Rectangle(0, 0, img.Width, img.Height), _
                        0, 0, img.Width, img.Height, GraphicsUnit.Pixel, attributes)
            g.Dispose()
            img.Dispose()

            Return bmp
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, title)
            Return Nothing
        End Try
    End Function

    Private Function UpdateUI()
        If lvFiles.Items.Count = 0 Then

        End If
        If chk_Resize.Checked Then
        End If
        If txt_AbsHeight.TextLength = 0 Or txt_AbsWidth.TextLength = 0 Then
        End If
        If txt_DestDir.TextLength = 0 Then
        End If
        Try
            If Not System.IO.Directory.Exists(txt_DestDir.Text) Then
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title)
        End Try
        Return Nothing
    End Function

#Region "New"

    Private Sub dialog_Folder_HelpRequest(ByVal sender As Object, ByVal e As System.EventArgs) Handles dialog_Folder.HelpRequest

    End Sub

    ''' <summary>
    ''' Same body as tb_Add_Click: adds files not yet listed from dialog_Open and selects the last
    ''' item.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        res = dialog_Open.ShowDialog
        If res = Windows.Forms.DialogResult.OK Then
            Try
                Dim dialogFileNames() As String = dialog_Open.FileNames
                For l = 0 To dialogFileNames.Length - 1
                    Dim isInList As Boolean = False
                    For i As Integer = 0 To lvFiles.Items.Count - 1
                        If lvFiles.Items(i).Text = dialogFileNames(l) Then
                            isInList = True
                            Exit For
                        End If
                    Next
                    If isInList = False Then
                        Dim item As New ListViewItem(System.IO.Path.GetFullPath(dialogFileNames(l)))
                        lvFiles.Items.Add(item)
                    End If
                Next
                lvFiles.AutoResizeColumn(0, ColumnHeaderAutoResizeStyle.ColumnContent)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, title)
            End Try
        End If
        Try
            lvFiles.Items(lvFiles.Items.Count - 1).Selected = True
        Catch ex As Exception
        End Try
        UpdateUI()
    End Sub

    ''' <summary>
    ''' Same pipeline, skip rule and result labels as tb_Convert_Click, applied file by file.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An empty box would put every file at the root of the drive, so nothing is converted.
        If txt_DestDir.TextLength = 0 Then
            MsgBox("Choose an output image directory first.", MsgBoxStyle.Exclamation, title)
            Exit Sub
        End If
        dialog_Results.lb_Results.Items.Clear()
        ' Restarted for each run, just as in tb_Convert_Click, so typed names start again at _1.
        nameCnt = 0
        For l = 0 To lvFiles.Items.Count - 1
            Try
                fileNameStr = CreateFileName()
                If System.IO.File.Exists(fileNameStr) Then
                    dialog_Results.lb_Results.Items.Add(fileNameStr & " : SKIPPED - No Overwrite")
                    dialog_Results.lb_Results.Items.Add("")
                    GoTo NextStep
                End If
                tmpBMP = Image.FromFile(lvFiles.Items.Item(l).Text)
                Dim s As String = cmb_Format.SelectedItem.ToString
                If chk_Reformat.Checked Then
                    imgFormat = SetFormat(s)
                Else
                    imgFormat = SetFormat(System.IO.Path.GetExtension(lvFiles.Items(l).Text))
                End If
                Dim imgSize As Size = ResizeImage(tmpBMP.Size)
                Dim bmp As New Bitmap(imgSize.Width, imgSize.Height)
                Dim g As Graphics = Graphics.FromImage(bmp)
                g.DrawImage(tmpBMP, New Rectangle(0, 0, imgSize.Width, imgSize.Height))
                tmpBMP.Dispose()
                g.Dispose()

                If chk_FlipH.Checked Then
                    bmp.RotateFlip(RotateFlipType.RotateNoneFlipX)
                End If
                If chk_FlipV.Checked Then
                    bmp.RotateFlip(RotateFlipType.RotateNoneFlipY)
                End If
                If cmb_ROT.SelectedIndex > 0 Then
                    Select Case cmb_ROT.SelectedIndex - 1
                        Case 0
                            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
                        Case 1
                            bmp.RotateFlip(RotateFlipType.Rotate180FlipNone)
                        Case 2
                            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
                    End Select
                End If
                If chk_Gray.Checked Then
                    bmp = GrayScale(bmp)
                End If
                Dim brush As New SolidBrush(My.Settings.txt_Color)
                Select Case My.Settings.alignH
                    Case 1 : x = 2
                    Case 2 : x = bmp.Width / 2 - My.Settings.txt_Rsize.Width / 2
                    Case 3 : x = bmp.Width - My.Settings.txt_Rsize.Width - 2
                End Select
                Select Case My.Settings.alignV
                    Case 1 : y = 2
                    Case 2 : y = bmp.Height / 2 - My.Settings.txt_Rsize.Height / 2
                    Case 3 : y = bmp.Height - My.Settings.txt_Rsize.Height - 2
                End Select
                g = Graphics.FromImage(bmp)
                g.DrawString(My.Settings.TxtString, My.Settings.TxtFont, brush, _
                            x, y, StringFormat.GenericTypographic)
                g.Dispose()
                brush.Dispose()
                If imgFormat.Equals(ImageFormat.Jpeg) Then
                    Dim myEncoder As Imaging.Encoder = Nothing
                    Dim myImageCodecInfo As ImageCodecInfo = GetEncoder(ImageFormat.Jpeg)
                    myEncoder = Imaging.Encoder.Quality
                    Dim myEncoderParameters As New EncoderParameters(1)
                    Dim myEncoderParameter As New EncoderParameter(myEncoder, sldr_Quality.Value)
                    myEncoderParameters.Param(0) = myEncoderParameter
                    bmp.Save(fileNameStr, myImageCodecInfo, myEncoderParameters)
                Else
                    bmp.Save(fileNameStr, imgFormat)
                End If
                bmp.Dispose()
                dialog_Results.lb_Results.Items.Add(fileNameStr & " : SUCCESS!")
                dialog_Results.lb_Results.Items.Add("")
            Catch ex As Exception
                If tmpBMP IsNot Nothing Then tmpBMP.Dispose()
                MsgBox(ex.ToString)
                If Not System.IO.File.Exists(fileNameStr) Then
                    dialog_Results.lb_Results.Items.Add(fileNameStr & " : FILE NOT FOUND")
                    dialog_Results.lb_Results.Items.Add("")
                Else
                    dialog_Results.lb_Results.Items.Add(fileNameStr & " : ERROR")
                    dialog_Results.lb_Results.Items.Add("")
                End If
            End Try
NextStep:
        Next
        dialog_Results.ShowDialog()
        Try
            Process.Start(txt_DestDir.Text)
        Catch ex As Exception
            MsgBox("Could not open destination directory.", MsgBoxStyle.Exclamation, title)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the whole list, checked or not, then refreshes the form through UpdateUI.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            lvFiles.Items.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title)
        End Try
        UpdateUI()
    End Sub

    Private Sub txt_FileName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_FileName.TextChanged

    End Sub

    ''' <summary>
    ''' Menu entry for adding files, with the same duplicate test and last-item selection as
    ''' tb_Add_Click.
    ''' </summary>
    Private Sub LoadImagesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoadImagesToolStripMenuItem.Click

        res = dialog_Open.ShowDialog
        If res = Windows.Forms.DialogResult.OK Then
            Try
                Dim dialogFileNames() As String = dialog_Open.FileNames
                For l = 0 To dialogFileNames.Length - 1
                    Dim isInList As Boolean = False
                    For i As Integer = 0 To lvFiles.Items.Count - 1
                        If lvFiles.Items(i).Text = dialogFileNames(l) Then
                            isInList = True
                            Exit For
                        End If
                    Next
                    If isInList = False Then
                        Dim item As New ListViewItem(System.IO.Path.GetFullPath(dialogFileNames(l)))
                        lvFiles.Items.Add(item)
                    End If
                Next
                lvFiles.AutoResizeColumn(0, ColumnHeaderAutoResizeStyle.ColumnContent)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, title)
            End Try
        End If
        Try
            lvFiles.Items(lvFiles.Items.Count - 1).Selected = True
        Catch ex As Exception
        End Try
        UpdateUI()

    End Sub

    ''' <summary>
    ''' Menu entry for converting. The pipeline matches tb_Convert_Click, but the labels differ: an
    ''' existing output is reported with - Error rather than a skip message, and success reads -
    ''' Images Converted.
    ''' </summary>
    Private Sub ConvertToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConvertToolStripMenuItem.Click
        ' An empty box would put every file at the root of the drive, so nothing is converted.
        If txt_DestDir.TextLength = 0 Then
            MsgBox("Choose an output image directory first.", MsgBoxStyle.Exclamation, title)
            Exit Sub
        End If
        dialog_Results.lb_Results.Items.Clear()
        nameCnt = 0
        For l = 0 To lvFiles.Items.Count - 1
            Try
                fileNameStr = CreateFileName()
                ' The existing output is still left untouched; only the label wording differs from
                ' tb_Convert_Click.
                If System.IO.File.Exists(fileNameStr) Then
                    dialog_Results.lb_Results.Items.Add(fileNameStr & " - Error")
                    dialog_Results.lb_Results.Items.Add("")
                    GoTo NextStep
                End If
                tmpBMP = Image.FromFile(lvFiles.Items.Item(l).Text)
                Dim s As String = cmb_Format.SelectedItem.ToString
                If chk_Reformat.Checked Then
                    imgFormat = SetFormat(s)
                Else
                    imgFormat = SetFormat(System.IO.Path.GetExtension(lvFiles.Items(l).Text))
                End If
                Dim imgSize As Size = ResizeImage(tmpBMP.Size)
                Dim bmp As New Bitmap(imgSize.Width, imgSize.Height)
                Dim g As Graphics = Graphics.FromImage(bmp)
                g.DrawImage(tmpBMP, New Rectangle(0, 0, imgSize.Width, imgSize.Height))
                tmpBMP.Dispose()
                g.Dispose()

                If chk_FlipH.Checked Then
                    bmp.RotateFlip(RotateFlipType.RotateNoneFlipX)
                End If
                If chk_FlipV.Checked Then
                    bmp.RotateFlip(RotateFlipType.RotateNoneFlipY)
                End If
                If cmb_ROT.SelectedIndex > 0 Then
                    Select Case cmb_ROT.SelectedIndex - 1
                        Case 0
                            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
                        Case 1
                            bmp.RotateFlip(RotateFlipType.Rotate180FlipNone)
                        Case 2
                            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
                    End Select
                End If
                If chk_Gray.Checked Then
                    bmp = GrayScale(bmp)
                End If
                Dim brush As New SolidBrush(My.Settings.txt_Color)
                Select Case My.Settings.alignH
                    Case 1 : x = 2
                    Case 2 : x = bmp.Width / 2 - My.Settings.txt_Rsize.Width / 2
                    Case 3 : x = bmp.Width - My.Settings.txt_Rsize.Width - 2
                End Select
                Select Case My.Settings.alignV
                    Case 1 : y = 2
                    Case 2 : y = bmp.Height / 2 - My.Settings.txt_Rsize.Height / 2
                    Case 3 : y = bmp.Height - My.Settings.txt_Rsize.Height - 2
                End Select
                g = Graphics.FromImage(bmp)
                g.DrawString(My.Settings.TxtString, My.Settings.TxtFont, brush, _
                            x, y, StringFormat.GenericTypographic)
                g.Dispose()
                brush.Dispose()
                If imgFormat.Equals(ImageFormat.Jpeg) Then
                    Dim myEncoder As Imaging.Encoder = Nothing
                    Dim myImageCodecInfo As ImageCodecInfo = GetEncoder(ImageFormat.Jpeg)
                    myEncoder = Imaging.Encoder.Quality
                    Dim myEncoderParameters As New EncoderParameters(1)
                    Dim myEncoderParameter As New EncoderParameter(myEncoder, sldr_Quality.Value)
                    myEncoderParameters.Param(0) = myEncoderParameter
                    bmp.Save(fileNameStr, myImageCodecInfo, myEncoderParameters)
                Else
                    bmp.Save(fileNameStr, imgFormat)
                End If
                bmp.Dispose()
                dialog_Results.lb_Results.Items.Add(fileNameStr & " - Images Converted ")
                dialog_Results.lb_Results.Items.Add("")
            Catch ex As Exception
                If tmpBMP IsNot Nothing Then tmpBMP.Dispose()
                MsgBox(ex.ToString)
                ' Same rule as in the other convert handlers: no output file after the failure
                ' gives the not-found label, and any file present gives - Error.
                If Not System.IO.File.Exists(fileNameStr) Then
                    dialog_Results.lb_Results.Items.Add(fileNameStr & " - Images not Founded")
                    dialog_Results.lb_Results.Items.Add("")
                Else
                    dialog_Results.lb_Results.Items.Add(fileNameStr & " - Error")
                    dialog_Results.lb_Results.Items.Add("")
                End If
            End Try
NextStep:
        Next
        dialog_Results.ShowDialog()
        Try
            Process.Start(txt_DestDir.Text)
        Catch ex As Exception
            MsgBox("Directory not founded.", MsgBoxStyle.Exclamation, title)
        End Try


    End Sub

    ''' <summary>
    ''' Menu counterpart of Button3_Click, with the same body.
    ''' </summary>
    Private Sub ClearImagesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearImagesToolStripMenuItem.Click
        Try
            lvFiles.Items.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title)
        End Try
        UpdateUI()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Close raises FormClosing, so the menu exit also saves the folder and format settings.
        Me.Close()

    End Sub

    Private Sub chk_Gray_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Gray.CheckedChanged

    End Sub

    ''' <summary>
    ''' Toolbar counterpart of LoadImagesToolStripMenuItem_Click, with the same body.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        res = dialog_Open.ShowDialog
        If res = Windows.Forms.DialogResult.OK Then
            Try
                Dim dialogFileNames() As String = dialog_Open.FileNames
                For l = 0 To dialogFileNames.Length - 1
                    Dim isInList As Boolean = False
                    For i As Integer = 0 To lvFiles.Items.Count - 1
                        If lvFiles.Items(i).Text = dialogFileNames(l) Then
                            isInList = True
                            Exit For
                        End If
                    Next
                    If isInList = False Then
                        Dim item As New ListViewItem(System.IO.Path.GetFullPath(dialogFileNames(l)))
                        lvFiles.Items.Add(item)
                    End If
                Next
                lvFiles.AutoResizeColumn(0, ColumnHeaderAutoResizeStyle.ColumnContent)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, title)
            End Try
        End If
        Try
            lvFiles.Items(lvFiles.Items.Count - 1).Selected = True
        Catch ex As Exception
        End Try
        UpdateUI()
    End Sub

    ''' <summary>
    ''' Toolbar counterpart of ConvertToolStripMenuItem_Click, with the same labels and the same
    ''' skip rule.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' An empty box would put every file at the root of the drive, so nothing is converted.
        If txt_DestDir.TextLength = 0 Then
            MsgBox("Choose an output image directory first.", MsgBoxStyle.Exclamation, title)
            Exit Sub
        End If
        dialog_Results.lb_Results.Items.Clear()
        nameCnt = 0
        For l = 0 To lvFiles.Items.Count - 1
            Try
                fileNameStr = CreateFileName()
                If System.IO.File.Exists(fileNameStr) Then
                    dialog_Results.lb_Results.Items.Add(fileNameStr & " - Error")
                    dialog_Results.lb_Results.Items.Add("")
                    GoTo NextStep
                End If
                tmpBMP = Image.FromFile(lvFiles.Items.Item(l).Text)
                Dim s As String = cmb_Format.SelectedItem.ToString
                If chk_Reformat.Checked Then
                    imgFormat = SetFormat(s)
                Else
                    imgFormat = SetFormat(System.IO.Path.GetExtension(lvFiles.Items(l).Text))
                End If
                Dim imgSize As Size = ResizeImage(tmpBMP.Size)
                Dim bmp As New Bitmap(imgSize.Width, imgSize.Height)
                Dim g As Graphics = Graphics.FromImage(bmp)
                g.DrawImage(tmpBMP, New Rectangle(0, 0, imgSize.Width, imgSize.Height))
                tmpBMP.Dispose()
                g.Dispose()

                If chk_FlipH.Checked Then
                    bmp.RotateFlip(RotateFlipType.RotateNoneFlipX)
                End If
                If chk_FlipV.Checked Then
                    bmp.RotateFlip(RotateFlipType.RotateNoneFlipY)
                End If
                If cmb_ROT.SelectedIndex > 0 Then
                    Select Case cmb_ROT.SelectedIndex - 1
                        Case 0
                            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
                        Case 1
                            bmp.RotateFlip(RotateFlipType.Rotate180FlipNone)
                        Case 2
                            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
                    End Select
                End If
                If chk_Gray.Checked Then
                    bmp = GrayScale(bmp)
                End If
                Dim brush As New SolidBrush(My.Settings.txt_Color)
                Select Case My.Settings.alignH
                    Case 1 : x = 2
                    Case 2 : x = bmp.Width / 2 - My.Settings.txt_Rsize.Width / 2
                    Case 3 : x = bmp.Width - My.Settings.txt_Rsize.Width - 2
                End Select
                Select Case My.Settings.alignV
                    Case 1 : y = 2
                    Case 2 : y = bmp.Height / 2 - My.Settings.txt_Rsize.Height / 2
                    Case 3 : y = bmp.Height - My.Settings.txt_Rsize.Height - 2
                End Select
                g = Graphics.FromImage(bmp)
                g.DrawString(My.Settings.TxtString, My.Settings.TxtFont, brush, _
                            x, y, StringFormat.GenericTypographic)
                g.Dispose()
                brush.Dispose()
                If imgFormat.Equals(ImageFormat.Jpeg) Then
                    Dim myEncoder As Imaging.Encoder = Nothing
                    Dim myImageCodecInfo As ImageCodecInfo = GetEncoder(ImageFormat.Jpeg)
                    myEncoder = Imaging.Encoder.Quality
                    Dim myEncoderParameters As New EncoderParameters(1)
                    Dim myEncoderParameter As New EncoderParameter(myEncoder, sldr_Quality.Value)
                    myEncoderParameters.Param(0) = myEncoderParameter
                    bmp.Save(fileNameStr, myImageCodecInfo, myEncoderParameters)
                Else
                    bmp.Save(fileNameStr, imgFormat)
                End If
                bmp.Dispose()
                dialog_Results.lb_Results.Items.Add(fileNameStr & " - Images Converted ")
                dialog_Results.lb_Results.Items.Add("")
            Catch ex As Exception
                If tmpBMP IsNot Nothing Then tmpBMP.Dispose()
                MsgBox(ex.ToString)
                If Not System.IO.File.Exists(fileNameStr) Then
                    dialog_Results.lb_Results.Items.Add(fileNameStr & " - Images not Founded")
                    dialog_Results.lb_Results.Items.Add("")
                Else
                    dialog_Results.lb_Results.Items.Add(fileNameStr & " - Error")
                    dialog_Results.lb_Results.Items.Add("")
                End If
            End Try
NextStep:
        Next
        dialog_Results.ShowDialog()
        Try
            Process.Start(txt_DestDir.Text)
        Catch ex As Exception
            MsgBox("Directory not founded.", MsgBoxStyle.Exclamation, title)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the list like the other clear handlers; UpdateUI then runs on the empty list.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Try
            lvFiles.Items.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, title)
        End Try
        UpdateUI()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Shows the about form modelessly, unlike tb_About_Click, which waits for it to close.
        aboutconverter.Show()
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        ' Menu counterpart of tb_Help_Click, but without its Try, so an exception here is not
        ' turned into a message.
        help.Show()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens the donation page in the default browser through the shell.
        System.Diagnostics.Process.Start("http://www.paypal.com/cgi-bin/webscr?cmd=_donations&business=donations%40samplesoft%2eexample&lc=US&item_name=SampleSoft&no_note=0&currency_code=USD&bn=PP%2dDonationsBF%3abtn_donateCC_LG%2egif%3aNonHostedGuest")
    End Sub

    Private Sub MakeADonationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MakeADonationToolStripMenuItem.Click
        ' Menu counterpart of Button1_Click_1, opening the same page.
        System.Diagnostics.Process.Start("http://www.paypal.com/cgi-bin/webscr?cmd=_donations&business=donations%40samplesoft%2eexample&lc=US&item_name=SampleSoft&no_note=0&currency_code=USD&bn=PP%2dDonationsBF%3abtn_donateCC_LG%2egif%3aNonHostedGuest")
    End Sub

    Private Sub VisitWebsiteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VisitWebsiteToolStripMenuItem.Click
        ' Opens the program's website in the default browser through the shell.
        Process.Start("http://www.samplesoft.example")
    End Sub

#End Region

End Class
