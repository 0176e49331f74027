''' <summary>
''' Checks batch conversion end to end: pictures generated by MakeImage are listed in main, a
''' convert command is pressed, and the files written and the result lines reported are inspected.
''' Ui.Convert answers the modal results dialog and any message box. It returns the non-blank result
''' lines and, when asked, the message box titles. Each test sets main's controls before converting:
''' output folder, base name, format index, resize, rotation, gray and quality. The outputs are read
''' back through Bitmap to check size, encoding and pixels. The tests show that format index 1
''' writes .png, index 2 writes .gif, and the untouched defaults write .jpg resized to 320 x 240.
''' </summary>
Public Class ConvertTests

    Private Shared Function Png(dir As String, name As String, w As Integer, h As Integer,
                                Optional fill As Color = Nothing, Optional corner As Color = Nothing) As String
        ' Left out, fill and corner stay empty Colors, so MakeImage paints SteelBlue with no
        ' corner.
        Return MakeImage(IO.Path.Combine(dir, name), w, h, Imaging.ImageFormat.Png, fill, corner)
    End Function

    Private Shared Function Pixel(file As String, x As Integer, y As Integer) As Color
        ' A Bitmap loaded from a file keeps that file open until disposed. The Using releases it
        ' before the test reads or deletes the file again.
        Using b As New Bitmap(file)
            Return b.GetPixel(x, y)
        End Using
    End Function

    ''' <summary>Lists a.png (40 x 20) and b.bmp (30 x 60) and chooses the output folder with its button.</summary>
    Private Shared Function ListTwoImages(dest As String) As main
        Dim src = NewDir()
        ' The output box starts empty, and only ChooseFolder's dialog fills it.
        Dim m = MainWith("", Png(src, "a.png", 40, 20), MakeImage(IO.Path.Combine(src, "b.bmp"), 30, 60, Imaging.ImageFormat.Bmp))
        ChooseFolder(m, dest)
        Return m
    End Function

    <Fact>
    Sub FileConvertImages_WritesEveryImageIntoTheChosenFolder_AndListsTheResults()
        Ui.Run(Sub()
                   Dim dest = NewDir()
                   Dim m = ListTwoImages(dest)
                   ' Clicking the File menu's convert command runs the whole batch, and Convert
                   ' gathers the result lines.
                   Dim lines = Convert(m.ConvertToolStripMenuItem)
                   ' With no base name, each output keeps its source name and only the extension
                   ' changes to .jpg.
                   Dim a = IO.Path.Combine(dest, "a.jpg"), b = IO.Path.Combine(dest, "b.jpg")
                   ' One line per image, in list order, each ending in a space.
                   Assert.Equal({a & " - Images Converted ", b & " - Images Converted "}, lines)
                   For Each f In {a, b}
                       Using img As New Bitmap(f)
                           ' Resize is on by default, so both 40 x 20 and 30 x 60 become 320 x 240
                           ' whatever their aspect.
                           Assert.Equal(New Size(320, 240), img.Size)
                           Assert.Equal(Imaging.ImageFormat.Jpeg, img.RawFormat)
                       End Using
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub ToolbarConvert_WritesEveryImageIntoTheChosenFolder()
        Ui.Run(Sub()
                   Dim dest = NewDir()
                   Dim m = ListTwoImages(dest)
                   ' The toolbar's convert button runs the same batch, with one result line per
                   ' listed image.
                   Assert.Equal(2, Convert(m.ToolStripButton2).Count)
                   ' Sorted because Directory.GetFiles gives no order.
                   Assert.Equal({"a.jpg", "b.jpg"}, IO.Directory.GetFiles(dest).Select(AddressOf IO.Path.GetFileName).OrderBy(Function(n) n))
               End Sub)
    End Sub

    <Fact>
    Sub Convert_WithNoOutputFolderChosen_WritesNothing_AndSaysSo()
        Ui.Run(Sub()
                   Dim src = NewDir()
                   ' An empty output box: no folder was chosen.
                   Dim m = MainWith("", Png(src, "a.png", 8, 8))
                   ' The base name is the source folder's name. A write against an empty folder
                   ' would land at the drive root as <name>_1.jpg, the path checked below.
                   m.txt_FileName.Text = IO.Path.GetFileName(src)
                   Dim boxes As New List(Of String)
                   Dim lines = Convert(m.ConvertToolStripMenuItem, boxes)
                   Dim atRoot = IO.Path.Combine(IO.Path.GetPathRoot(src), m.txt_FileName.Text & "_1.jpg")
                   Dim written = IO.File.Exists(atRoot)
                   ' Deleted before asserting, so a failing run leaves nothing at the root.
                   If written Then IO.File.Delete(atRoot)
                   Assert.False(written)
                   Assert.Empty(lines)
                   ' One message box titled like main, and no result lines.
                   Assert.Equal({m.title}, boxes)
               End Sub)
    End Sub

    <Fact>
    Sub Names_BaseNameCountsUp_AnExistingFileIsKeptAndReported_NoBaseNameKeepsTheSourceName()
        Ui.Run(Sub()
                   Dim src = NewDir(), dest = NewDir()
                   Dim m = MainWith(dest, Png(src, "p.png", 8, 8), Png(src, "q.png", 8, 8), Png(src, "r.png", 8, 8))
                   m.cmb_Format.SelectedIndex = 1
                   Dim existing = IO.Path.Combine(dest, "trip_2.png")
                   ' Plain text stands where the second image's numbered output would go.
                   IO.File.WriteAllText(existing, "keep")
                   m.txt_FileName.Text = "trip"
                   Dim name = Function(n As String) IO.Path.Combine(dest, n)
                   ' Numbers follow list position from 1, so a collision still uses up its number.
                   ' q.png's slot is reported with " - Error" and the file is left unchanged,
                   ' while r.png becomes trip_3.png.
                   Assert.Equal({name("trip_1.png") & " - Images Converted ", existing & " - Error", name("trip_3.png") & " - Images Converted "},
                                Convert(m.ConvertToolStripMenuItem))
                   Assert.Equal("keep", IO.File.ReadAllText(existing))
                   m.txt_FileName.Text = ""
                   ' With the base name cleared, each output keeps its source name with the chosen
                   ' .png extension.
                   Assert.Equal({"p.png", "q.png", "r.png"}.Select(Function(n) name(n) & " - Images Converted "), Convert(m.ConvertToolStripMenuItem))
               End Sub)
    End Sub

    <Fact>
    Sub Format_ChosenWhenUseFormatIsOn_SourcesWhenOff_AnUnknownExtensionEndsInTheErrorLine()
        Ui.Run(Sub()
                   Dim src = NewDir(), gifs = NewDir(), kept = NewDir(), failed = NewDir()
                   Dim m = MainWith(gifs, MakeImage(IO.Path.Combine(src, "a.bmp"), 8, 8, Imaging.ImageFormat.Bmp), Png(src, "b.png", 8, 8))
                   m.chk_Resize.Checked = False
                   ' Index 2 writes GIF whatever the source encoding.
                   m.cmb_Format.SelectedIndex = 2
                   Convert(m.ConvertToolStripMenuItem)
                   For Each n In {"a.gif", "b.gif"}
                       Using img As New Bitmap(IO.Path.Combine(gifs, n))
                           Assert.Equal(Imaging.ImageFormat.Gif, img.RawFormat)
                       End Using
                   Next
                   ' With Use Format off, each file keeps its own encoding and extension: a.bmp
                   ' stays BMP and b.png stays PNG.
                   m.chk_Reformat.Checked = False
                   m.txt_DestDir.Text = kept
                   Convert(m.ConvertToolStripMenuItem)
                   Using a As New Bitmap(IO.Path.Combine(kept, "a.bmp")), b As New Bitmap(IO.Path.Combine(kept, "b.png"))
                       Assert.Equal(Imaging.ImageFormat.Bmp, a.RawFormat)
                       Assert.Equal(Imaging.ImageFormat.Png, b.RawFormat)
                   End Using
                   m.lvFiles.Items.Clear()
                   m.lvFiles.Items.Add(MakeImage(IO.Path.Combine(src, "c.jpeg"), 8, 8, Imaging.ImageFormat.Jpeg))
                   m.txt_DestDir.Text = failed
                   Dim boxes As New List(Of String)
                   ' With Use Format still off, a .jpeg source yields the line "<output>/c.jpeg -
                   ' Images not Founded" and a box titled Error. Nothing is written.
                   Assert.Equal({IO.Path.Combine(failed, "c.jpeg") & " - Images not Founded"}, Convert(m.ConvertToolStripMenuItem, boxes))
                   Assert.Equal("Error", boxes(0))
                   Assert.Empty(IO.Directory.GetFiles(failed))
               End Sub)
    End Sub

    <Fact>
    Sub Size_ResizeOnGivesTheWidthAndHeightBoxes_OffKeepsTheSourceSize()
        Ui.Run(Sub()
                   Dim src = NewDir(), resized = NewDir(), kept = NewDir()
                   Dim m = MainWith(resized, Png(src, "a.png", 40, 20), Png(src, "b.png", 30, 60))
                   m.cmb_Format.SelectedIndex = 1
                   m.txt_AbsWidth.Text = "30"
                   m.txt_AbsHeight.Text = "15"
                   ' Resize on takes both numbers as given, so 40 x 20 and 30 x 60 alike become 30
                   ' x 15, with no aspect kept.
                   Convert(m.ConvertToolStripMenuItem)
                   m.chk_Resize.Checked = False
                   m.txt_DestDir.Text = kept
                   Convert(m.ConvertToolStripMenuItem)
                   ' Each tuple holds output folder, file name, expected width and expected
                   ' height.
                   For Each check In {(resized, "a.png", 30, 15), (resized, "b.png", 30, 15), (kept, "a.png", 40, 20), (kept, "b.png", 30, 60)}
                       Using img As New Bitmap(IO.Path.Combine(check.Item1, check.Item2))
                           Assert.Equal(New Size(check.Item3, check.Item4), img.Size)
                       End Using
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub JpegQuality_TheSlidersValueReachesTheEncoder()
        Ui.Run(Sub()
                   Dim src = NewDir(), best = NewDir(), low = NewDir()
                   Dim file = IO.Path.Combine(src, "noise.png")
                   Using b As New Bitmap(64, 64)
                       Dim r As New Random(1)
                       For x = 0 To 63
                           For y = 0 To 63
                               ' Random noise seeded with 1 compresses poorly and the same way on
                               ' every run, so JPEG quality shows clearly in file size. A flat
                               ' colour would give near-equal sizes.
                               b.SetPixel(x, y, Color.FromArgb(r.Next(256), r.Next(256), r.Next(256)))
                           Next
                       Next
                       b.Save(file, Imaging.ImageFormat.Png)
                   End Using
                   Dim m = MainWith(best, file)
                   m.chk_Resize.Checked = False
                   ' The first run uses the slider's starting value, which must produce a larger
                   ' file than quality 20.
                   Convert(m.ConvertToolStripMenuItem)
                   m.sldr_Quality.Value = 20
                   m.txt_DestDir.Text = low
                   Convert(m.ConvertToolStripMenuItem)
                   Assert.True(New IO.FileInfo(IO.Path.Combine(low, "noise.jpg")).Length < New IO.FileInfo(IO.Path.Combine(best, "noise.jpg")).Length)
               End Sub)
    End Sub

    <Fact>
    Sub Rotate_TurnsThePictureClockwiseByTheChosenAngle()
        ' Flips are not checked here: libgdiplus 6.1 loses a flip of a bitmap that a Graphics has
        ' drawn on, so on this machine the program's flips leave the picture as it was.
        Ui.Run(Sub()
                   Dim src = NewDir(), dest = NewDir()
                   ' A 40 x 20 picture whose 10 x 10 top left corner is red.
                   Dim m = MainWith(dest, Png(src, "c.png", 40, 20, Color.Blue, Color.Red))
                   m.chk_Resize.Checked = False
                   m.cmb_Format.SelectedIndex = 1
                   ' Index 1 turns the picture 90 degrees clockwise, mapping (x, y) in a 40 x 20
                   ' picture to (19 - y, x). The red corner's x 0..9, y 0..9 become x 10..19, y
                   ' 0..9. Hence 20 x 40, red at (15, 5) and blue at (5, 5).
                   m.cmb_ROT.SelectedIndex = 1
                   Convert(m.ConvertToolStripMenuItem)
                   Dim result = IO.Path.Combine(dest, "c.png")
                   Using img As New Bitmap(result)
                       Assert.Equal(New Size(20, 40), img.Size)
                   End Using
                   Assert.Equal(Color.Red.ToArgb(), Pixel(result, 15, 5).ToArgb())
                   Assert.Equal(Color.Blue.ToArgb(), Pixel(result, 5, 5).ToArgb())
               End Sub)
    End Sub

    <Fact>
    Sub Grayscale_PureRedBecomesGray()
        Ui.Run(Sub()
                   Dim src = NewDir(), dest = NewDir()
                   Dim m = MainWith(dest, Png(src, "red.png", 10, 10, Color.Red))
                   m.chk_Resize.Checked = False
                   m.cmb_Format.SelectedIndex = 1
                   m.chk_Gray.Checked = True
                   Convert(m.ConvertToolStripMenuItem)
                   Dim p = Pixel(IO.Path.Combine(dest, "red.png"), 5, 5)
                   ' The range allows a red weight near 0.3: 255 x 0.3 is about 76.
                   Assert.InRange(CInt(p.R), 74, 78)
                   ' A gray result has all three channels equal.
                   Assert.Equal(p.R, p.G)
                   Assert.Equal(p.R, p.B)
               End Sub)
    End Sub

    <Fact>
    Sub Caption_IsDrawnWhereTheSavedAlignmentPutsIt()
        Ui.Run(Sub()
                   Dim src = NewDir(), dest = NewDir()
                   ' The caption settings are written directly, without the dialog. Right and
                   ' bottom alignment are 3 and 3.
                   Settings.TxtString = "Hi"
                   Settings.TxtFont = New Font("DejaVu Sans", 16, FontStyle.Bold)
                   Settings.txt_Color = Color.Red
                   Settings.alignH = 3
                   Settings.alignV = 3
                   Using g = Graphics.FromImage(New Bitmap(1, 1))
                       ' txt_Rsize is measured here because the program positions the caption from
                       ' this saved size, and the box below is built from the same value.
                       Settings.txt_Rsize = Size.Ceiling(g.MeasureString("Hi", Settings.TxtFont, New PointF(0, 0), StringFormat.GenericTypographic))
                   End Using
                   Dim m = MainWith(dest, Png(src, "c.png", 200, 100, Color.Blue))
                   m.chk_Resize.Checked = False
                   m.cmb_Format.SelectedIndex = 1
                   Convert(m.ConvertToolStripMenuItem)
                   ' Right and bottom: the text box ends 2 pixels from those edges.
                   Dim box As New Rectangle(200 - Settings.txt_Rsize.Width - 2, 100 - Settings.txt_Rsize.Height - 2,
                                            Settings.txt_Rsize.Width, Settings.txt_Rsize.Height)
                   ' Three pixels on each side allow for glyph overhang and anti-aliasing. A 20 x
                   ' 19 box, for example, becomes 26 x 25.
                   box.Inflate(3, 3)
                   Dim inside = 0, outside = 0
                   Using img As New Bitmap(IO.Path.Combine(dest, "c.png"))
                       For x = 0 To img.Width - 1
                           For y = 0 To img.Height - 1
                               Dim c = img.GetPixel(x, y)
                               ' The blue background has red 0, so only pixels the red caption
                               ' touched pass this test.
                               If c.R > 150 AndAlso c.B < 100 Then
                                   If box.Contains(x, y) Then inside += 1 Else outside += 1
                               End If
                           Next
                       Next
                   End Using
                   Assert.True(inside > 20, "caption pixels in its box: " & inside)
                   ' Every caption pixel must fall inside the inflated box.
                   Assert.Equal(0, outside)
               End Sub)
    End Sub
End Class
