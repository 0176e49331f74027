''' <summary>
''' Exercises the Add Text caption dialog on the forms' thread, from preview to the drawn caption.
''' Each test lists pictures in main and clicks btn_Text. Because dialog_Text is modal, it is driven
''' from a timer callback that must close it. Every other modal window that appears is closed, and
''' its title is collected, so tests can tell how many message windows came up. After OK or Cancel
''' the tests read the caption settings back from Settings. One test then converts and checks where
''' the caption landed in the output pixels.
''' </summary>
Public Class CaptionTests

    ''' <summary>Main with two 200 x 100 blue pictures added through File > Load Images.</summary>
    Private Shared Function MainWithTwoImages(ByRef a As String, ByRef b As String) As main
        ' The two sources sit in their own new folder, and main gets a second empty folder as
        ' output. A converted a.png therefore never overwrites its source.
        Dim src = NewDir()
        a = MakeImage(IO.Path.Combine(src, "a.png"), 200, 100, Imaging.ImageFormat.Png, Color.Blue)
        b = MakeImage(IO.Path.Combine(src, "b.png"), 200, 100, Imaging.ImageFormat.Png, Color.Blue)
        Dim m = MainWith(NewDir())
        AddImages(m, a, b)
        Return m
    End Function

    ''' <summary>Clicks Add Text and hands the dialog to answer; returns the titles of other modal windows.</summary>
    Private Shared Function WithTextDialog(m As main, answer As Action(Of dialog_Text)) As List(Of String)
        Dim others As New List(Of String)
        ' Ui.Answer only hands over a modal window once it has stayed open for a few ticks. The
        ' text dialog goes to answer, which must close it itself. Any other window is closed here,
        ' otherwise btn_Text's PerformClick would never return.
        Using Ui.Answer(Sub(f)
                            If TypeOf f Is dialog_Text Then
                                answer(DirectCast(f, dialog_Text))
                            Else
                                others.Add(f.Text)
                                f.Close()
                            End If
                        End Sub)
            ' PerformClick blocks until every modal window it opens has closed, and the timer
            ' keeps ticking inside their message loop.
            m.btn_Text.PerformClick()
        End Using
        ' The list is empty when the text dialog was the only modal window.
        Return others
    End Function

    <Fact>
    Sub AddText_PreviewsEachImage_OkSavesTheCaption_AndTheConvertDrawsIt()
        Ui.Run(Sub()
                   Dim a As String = Nothing, b As String = Nothing
                   Dim m = MainWithTwoImages(a, b)
                   Dim seen As New List(Of String)
                   WithTextDialog(m, Sub(d)
                                         ' Records the counter and status before and after
                                         ' tb_Next. The expected "1 of 2 <a>" then "2 of 2 <b>"
                                         ' shows that lbl_Stat holds the previewed file's path.
                                         seen.Add(d.tb_LblSelImage.Text & " " & d.lbl_Stat.Text)
                                         d.txt_Text.Text = "Hi"
                                         ' Right is expected to save as alignH 3 and Middle as
                                         ' alignV 2. The cancel test checks Center as 2 and Top as
                                         ' 1.
                                         d.alignh_Right.PerformClick()
                                         d.alignv_Middle.PerformClick()
                                         d.sldr_Opc.Value = 128
                                         ' Setting Value from code raises no Scroll event, so
                                         ' OnScroll is invoked by reflection. The assertions show
                                         ' that the handler feeds both Opacity and the alpha of
                                         ' txt_Color, here 128.
                                         Raise(d.sldr_Opc, "OnScroll", EventArgs.Empty)
                                         d.tb_Next.PerformClick()
                                         seen.Add(d.tb_LblSelImage.Text & " " & d.lbl_Stat.Text)
                                         d.tb_OK.PerformClick()
                                     End Sub)
                   Assert.Equal({"1 of 2 " & a, "2 of 2 " & b}, seen)
                   Assert.Equal("Hi", Settings.TxtString)
                   Assert.Equal(3, Settings.alignH)
                   Assert.Equal(2, Settings.alignV)
                   Assert.Equal(128, Settings.Opacity)
                   Assert.Equal(128, CInt(Settings.txt_Color.A))
                   ' The measured text size must be non-empty. The placement test in ConvertTests
                   ' derives the caption's box from txt_Rsize.
                   Assert.True(Settings.txt_Rsize.Width > 0 AndAlso Settings.txt_Rsize.Height > 0)
                   m.chk_Resize.Checked = False
                   ' Resize off keeps 200 x 100, so pixel coordinates match the source. Format
                   ' index 1 writes the a.png that the check opens.
                   m.cmb_Format.SelectedIndex = 1
                   Convert(m.ConvertToolStripMenuItem)
                   ' The half-clear caption lightens the blue on the right only, around the middle.
                   Dim lightened = Function(x0 As Integer, x1 As Integer, y0 As Integer, y1 As Integer)
                                       ' Counts pixels in an inclusive rectangle whose red exceeds
                                       ' 60. The pure-blue background has red 0, so only pixels
                                       ' the caption touched are counted.
                                       Dim n = 0
                                       Using img As New Bitmap(IO.Path.Combine(m.txt_DestDir.Text, "a.png"))
                                           For x = x0 To x1
                                               For y = y0 To y1
                                                   If img.GetPixel(x, y).R > 60 Then n += 1
                                               Next
                                           Next
                                       End Using
                                       Return n
                                   End Function
                   ' The right half around the vertical middle, rows 30 to 70, must hold more than
                   ' 20 touched pixels.
                   Assert.True(lightened(100, 199, 30, 70) > 20)
                   ' The whole left half and the right half's rows 0 to 20 and 80 to 99 must stay
                   ' pure blue, so the three counts sum to zero.
                   Assert.Equal(0, lightened(0, 99, 0, 99) + lightened(100, 199, 0, 20) + lightened(100, 199, 80, 99))
               End Sub)
    End Sub

    <Fact>
    Sub AddText_AFileThatFailsToLoadIsLeftOut_AndWithNoneLoadedTheDialogClosesItself()
        Ui.Run(Sub()
                   Dim src = NewDir()
                   Dim a = MakeImage(IO.Path.Combine(src, "a.png"), 20, 10, Imaging.ImageFormat.Png)
                   Dim broken = IO.Path.Combine(src, "b.png")
                   ' Text in a .png name makes this file fail to load as a picture, while a and c
                   ' are real 20 x 10 images.
                   IO.File.WriteAllText(broken, "not a picture")
                   Dim c = MakeImage(IO.Path.Combine(src, "c.png"), 20, 10, Imaging.ImageFormat.Png)
                   Dim m = MainWith(NewDir())
                   AddImages(m, a, broken, c)
                   Dim seen As New List(Of String)
                   Dim others = WithTextDialog(m, Sub(d)
                                                      For Each i In {1, 2}
                                                          d.tb_Next.PerformClick()
                                                          ' Both Next clicks land on c with "2 of 2" and Next
                                                          ' disabled. The unloadable file is left out of the
                                                          ' count, and Next stays on the last image.
                                                          seen.Add(d.tb_LblSelImage.Text & " " & d.lbl_Stat.Text & " " & d.tb_Next.Enabled)
                                                      Next
                                                      d.tb_Cancel.PerformClick()
                                                  End Sub)
                   Assert.Equal({"2 of 2 " & c & " False", "2 of 2 " & c & " False"}, seen)
                   ' Exactly one other modal window, titled like main, opens during this Add Text
                   ' run.
                   Assert.Equal({m.title}, others)
                   ' An empty width gives no preview at all.
                   m.txt_AbsWidth.Text = ""
                   Dim opened = False
                   others = WithTextDialog(m, Sub(d)
                                                  ' opened stays False when the text dialog never
                                                  ' stays open long enough for Answer's sixth tick.
                                                  opened = True
                                                  d.tb_Cancel.PerformClick()
                                              End Sub)
                   Assert.False(opened)
                   ' Three windows titled like main are closed during the second run, and the text
                   ' dialog is never answered.
                   Assert.Equal({m.title, m.title, m.title}, others)
               End Sub)
    End Sub

    <Fact>
    Sub AddText_CancelKeepsTheSettings_AndTheDialogReopensWithTheSavedAlignmentChecked()
        Ui.Run(Sub()
                   Dim a As String = Nothing, b As String = Nothing
                   Dim m = MainWithTwoImages(a, b)
                   WithTextDialog(m, Sub(d)
                                         d.txt_Text.Text = "dropped"
                                         d.alignh_Center.PerformClick()
                                         d.tb_Cancel.PerformClick()
                                     End Sub)
                   ' Ui.Run reset the settings, so an empty TxtString and alignH 0 show that
                   ' Cancel saved neither edit.
                   Assert.Equal("", Settings.TxtString)
                   Assert.Equal(0, Settings.alignH)
                   WithTextDialog(m, Sub(d)
                                         d.alignh_Center.PerformClick()
                                         d.alignV_Top.PerformClick()
                                         d.tb_OK.PerformClick()
                                     End Sub)
                   Dim checkedItems As String() = Nothing
                   WithTextDialog(m, Sub(d)
                                         ' Gathers the captions of the checked entries of both
                                         ' alignment drop-downs, horizontal items first. Only the
                                         ' saved pair may appear.
                                         checkedItems = d.tb_HAlign.DropDownItems.Cast(Of ToolStripMenuItem)().
                                             Concat(d.tb_VAlign.DropDownItems.Cast(Of ToolStripMenuItem)()).
                                             Where(Function(i) i.Checked).Select(Function(i) i.Text).ToArray()
                                         d.tb_Cancel.PerformClick()
                                     End Sub)
                   Assert.Equal({"Center", "Top"}, checkedItems)
                   ' Center saved as alignH 2 and Top as alignV 1.
                   Assert.Equal(2, Settings.alignH)
                   Assert.Equal(1, Settings.alignV)
               End Sub)
    End Sub

    <Fact>
    Sub AddText_WithNoImageListed_ShowsItsMessageAndNoDialog()
        Ui.Run(Sub()
                   ' OpenMain lists no images. btn_Text must therefore show one window titled like
                   ' main and never open the text dialog.
                   Dim m = OpenMain()
                   Dim opened = False
                   Dim others = WithTextDialog(m, Sub(d)
                                                      opened = True
                                                      d.tb_Cancel.PerformClick()
                                                  End Sub)
                   Assert.False(opened)
                   Assert.Equal({m.title}, others)
               End Sub)
    End Sub
End Class
