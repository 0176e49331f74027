<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Covers main's startup and closing, its menus and toolbar, and its file-name box. Each body runs
''' on the forms' thread through Ui.Run, which resets Settings first.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Sub Start_RestoresSavedFolderAndFormat_AndSavesThemWhenTheProgramEnds()
        Ui.Run(Sub()
                   Dim dir = NewDir()
                   Settings.txt_DestDir = dir
                   Settings.selFmt = 3
                   Dim shownDir As String = Nothing, shownFormat As String = Nothing, quality As Boolean = True
                   ' Application.Run blocks until the program ends. A timer therefore polls for
                   ' the visible main, reads what it shows, changes the format and closes it from
                   ' inside that loop.
                   Dim closeWhenShown As New Timer With {.Interval = 50}
                   AddHandler closeWhenShown.Tick, Sub()
                                                       Dim m = Application.OpenForms.OfType(Of main)().FirstOrDefault()
                                                       If m Is Nothing OrElse Not m.Visible Then Return
                                                       closeWhenShown.Stop()
                                                       shownDir = m.txt_DestDir.Text
                                                       shownFormat = m.cmb_Format.Text
                                                       quality = m.sldr_Quality.Enabled
                                                       ' Changed just before closing, so the saved value
                                                       ' shows what closing wrote.
                                                       m.cmb_Format.SelectedIndex = 1
                                                       m.Close()
                                                   End Sub
                   closeWhenShown.Start()
                   Batch_Converter.My.MyProject.Application.Run(New String() {})
                   Assert.Equal(dir, shownDir)
                   ' Saved index 3 shows as .bmp with the quality slider disabled. The next test
                   ' shows the default leaves it enabled.
                   Assert.Equal(".bmp", shownFormat)
                   Assert.False(quality)
                   ' What the program saved at its end, read back from the settings file.
                   Settings.selFmt = 4
                   Settings.Reload()
                   ' Setting 4 and then reloading discards the in-memory value. The 1 must
                   ' therefore come from the settings file written when the program ended.
                   Assert.Equal(1, Settings.selFmt)
                   Assert.Equal(dir, Settings.txt_DestDir)
               End Sub)
    End Sub

    <Fact>
    Sub Start_DropsASavedFolderThatNoLongerExists_AndClosingKeepsTheSavedOne()
        Ui.Run(Sub()
                   Dim gone = NewDir()
                   ' The path now names a folder that does not exist.
                   IO.Directory.Delete(gone)
                   Settings.txt_DestDir = gone
                   Dim m = OpenMain()
                   Assert.Equal("", m.txt_DestDir.Text)
                   Assert.True(m.sldr_Quality.Enabled)
                   m.Close()
                   ' Closing with an empty box does not overwrite the saved folder.
                   Assert.Equal(gone, Settings.txt_DestDir)
               End Sub)
    End Sub

    <Fact>
    Sub AddImages_FileMenuAndToolbar_SkipAPathAlreadyListed()
        Ui.Run(Sub()
                   Dim dir = NewDir()
                   Dim a = MakeImage(IO.Path.Combine(dir, "a.png"), 20, 10, Imaging.ImageFormat.Png)
                   Dim b = MakeImage(IO.Path.Combine(dir, "b.bmp"), 20, 10, Imaging.ImageFormat.Bmp)
                   Dim m = OpenMain()
                   AddImages(m, a)
                   Using Answer(Sub(f) PickFiles(f, a, b))
                       ' a is already listed from the menu. The toolbar picks a and b, and only b
                       ' is added.
                       m.ToolStripButton1.PerformClick()
                   End Using
                   Assert.Equal({a, b}, m.lvFiles.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
               End Sub)
    End Sub

    <Fact>
    Sub ClearImages_FileMenuAndToolbar_EmptyTheList()
        Ui.Run(Sub()
                   ' The paths need not exist: clearing never opens them.
                   Dim m = MainWith("", "/x/a.png", "/x/b.png")
                   m.ClearImagesToolStripMenuItem.PerformClick()
                   Assert.Equal(0, m.lvFiles.Items.Count)
                   m.lvFiles.Items.Add("/x/c.png")
                   m.ToolStripButton3.PerformClick()
                   Assert.Equal(0, m.lvFiles.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Sub FolderButton_PutsTheChosenFolderInTheOutputBox()
        Ui.Run(Sub()
                   Dim dir = NewDir()
                   Dim m = OpenMain()
                   ChooseFolder(m, dir)
                   ' The folder dialog's choice arrives with a trailing separator.
                   Assert.Equal(dir & IO.Path.DirectorySeparatorChar, m.txt_DestDir.Text)
               End Sub)
    End Sub

    <Fact>
    Sub HelpAbout_OpensTheAboutBox_AndItsButtonClosesIt()
        Ui.Run(Sub()
                   Dim m = OpenMain()
                   m.AboutToolStripMenuItem.PerformClick()
                   Dim about = Forms.aboutconverter
                   Assert.True(about.Visible)
                   Assert.StartsWith("Version ", about.LabelVersion.Text)
                   about.OKButton.PerformClick()
                   Assert.True(about.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Sub VisitWebsiteAndDonate_HandTheirAddressesToTheDesktop()
        ' Mono 6.8 on Linux never reaches the desktop's opener for an address: its shell execute
        ' stops with "file not found" (error 2) once the address is not a program. Here each
        ' command's hand-over shows as that error.
        Ui.Run(Sub()
                   Dim m = OpenMain()
                   For Each command As Action In New Action() {AddressOf m.VisitWebsiteToolStripMenuItem.PerformClick,
                                                               AddressOf m.MakeADonationToolStripMenuItem.PerformClick,
                                                               AddressOf m.Button1.PerformClick}
                       ' Assert.Throws returns the exception, so its native error code can be
                       ' checked for each command.
                       Assert.Equal(2, Assert.Throws(Of ComponentModel.Win32Exception)(command).NativeErrorCode)
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub FileExit_ClosesTheProgram()
        Ui.Run(Sub()
                   Dim m = OpenMain()
                   m.ExitToolStripMenuItem.PerformClick()
                   Assert.True(m.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Sub NameBox_RefusesACharacterAFileNameCannotHold()
        Ui.Run(Sub()
                   Dim m = OpenMain()
                   Dim slash As New KeyPressEventArgs("/"c), letter As New KeyPressEventArgs("a"c)
                   Raise(m.txt_FileName, "OnKeyPress", slash)
                   Raise(m.txt_FileName, "OnKeyPress", letter)
                   ' The KeyPress handler marks a refused key as Handled: "/" is refused and "a"
                   ' passes.
                   Assert.True(slash.Handled)
                   Assert.False(letter.Handled)
               End Sub)
    End Sub
End Class
