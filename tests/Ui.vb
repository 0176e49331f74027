''' <summary>
''' Drives the program's own forms. Its default form instances and its settings belong to the
''' thread that made them, so every test body runs on one thread, as the program does.
''' </summary>
Module Ui
    Private ReadOnly jobs As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly worker As Threading.Thread = StartWorker()

    Private Function StartWorker() As Threading.Thread
        Dim t As New Threading.Thread(Sub()
                                          For Each job In jobs.GetConsumingEnumerable()
                                              job()
                                          Next
                                      End Sub)
        t.IsBackground = True
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Runs a test body on the forms' thread with the settings at their defaults, then disposes
    ''' every default form.
    ''' </summary>
    Sub Run(body As Action)
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim done As New Threading.ManualResetEventSlim()
        jobs.Add(Sub()
                     Try
                         Settings.Reset()
                         body()
                     Catch ex As Exception
                         failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                     End Try
                     With Batch_Converter.My.MyProject.Forms
                         .main = Nothing
                         .dialog_Text = Nothing
                         .dialog_Results = Nothing
                         .help = Nothing
                         .aboutconverter = Nothing
                     End With
                     done.Set()
                 End Sub)
        Assert.True(done.Wait(60000), "the forms' thread did not finish")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ReadOnly Property Forms As Batch_Converter.My.MyProject.MyForms
        Get
            Return Batch_Converter.My.MyProject.Forms
        End Get
    End Property

    ReadOnly Property Settings As Batch_Converter.My.MySettings
        Get
            Return Batch_Converter.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Opens a new main window as the start does.</summary>
    Function OpenMain() As main
        Dim m As main = Forms.main
        m.Show()
        Return m
    End Function

    ''' <summary>Opens main with an output folder and listed images.</summary>
    Function MainWith(dest As String, ParamArray images() As String) As main
        Dim m = OpenMain()
        m.txt_DestDir.Text = dest
        For Each i In images
            m.lvFiles.Items.Add(i)
        Next
        Return m
    End Function

    ''' <summary>
    ''' While the returned timer runs, each modal window that opens (a dialog or a message box) is
    ''' handed to answer, which must close it. A modal window blocks the test until it closes;
    ''' the timer ticks inside its loop. A window is answered once it has been open for a few
    ''' ticks: Mono's file dialog hangs when it is closed while it still draws its thumbnails.
    ''' </summary>
    Function Answer(answerer As Action(Of Form)) As Timer
        Dim t As New Timer With {.Interval = 50}
        Dim open As Form = Nothing, ticks As Integer
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(w) w.Modal AndAlso w.Visible)
                               If f IsNot open Then
                                   open = f
                                   ticks = 0
                               ElseIf f IsNot Nothing Then
                                   ticks += 1
                                   If ticks = 6 Then answerer(f)
                               End If
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Clicks a convert command, closes each message box (its title goes to boxes) and the
    ''' results dialog, and returns the dialog's lines without the blank separators.
    ''' </summary>
    Function Convert(command As ToolStripItem, Optional boxes As List(Of String) = Nothing) As List(Of String)
        Dim lines As New List(Of String)
        Using Answer(Sub(f)
                         Dim results = TryCast(f, dialog_Results)
                         If results Is Nothing Then
                             If boxes IsNot Nothing Then boxes.Add(f.Text)
                             f.Close()
                         Else
                             lines.AddRange(results.lb_Results.Items.Cast(Of String)().Where(Function(l) l <> ""))
                             results.btn_OK.PerformClick()
                         End If
                     End Sub)
            command.PerformClick()
        End Using
        Return lines
    End Function

    ''' <summary>Adds the files with File > Load Images.</summary>
    Sub AddImages(m As main, ParamArray files() As String)
        Using Answer(Sub(f) PickFiles(f, files))
            m.LoadImagesToolStripMenuItem.PerformClick()
        End Using
    End Sub

    ''' <summary>Chooses the output folder with its button, the folder dialog already on it.</summary>
    Sub ChooseFolder(m As main, dir As String)
        m.dialog_Folder.SelectedPath = dir
        Using Answer(Sub(f) Find(Of Button)(f, Function(b) b.Text = "OK").PerformClick())
            m.btn_DestDir.PerformClick()
        End Using
    End Sub

    ''' <summary>The first control of type T under root that passes the test.</summary>
    Function Find(Of T As Control)(root As Control, Optional test As Func(Of T, Boolean) = Nothing) As T
        For Each c As Control In root.Controls
            Dim hit = TryCast(c, T)
            If hit IsNot Nothing AndAlso (test Is Nothing OrElse test(hit)) Then Return hit
            hit = Find(c, test)
            If hit IsNot Nothing Then Return hit
        Next
        Return Nothing
    End Function

    ''' <summary>Answers Mono's OpenFileDialog by typing the files into its name box and clicking Open.</summary>
    Sub PickFiles(f As Form, ParamArray files() As String)
        Find(Of ComboBox)(f, Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text =
            String.Join(" ", files.Select(Function(p) """" & p & """"))
        Find(Of Button)(f, Function(b) b.Text = "Open").PerformClick()
    End Sub

    ''' <summary>Raises a protected On... event method of a control, as a user's action would.</summary>
    Sub Raise(c As Control, onEvent As String, e As EventArgs)
        c.GetType().GetMethod(onEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    ''' <summary>A new empty folder.</summary>
    Function NewDir() As String
        Dim d = IO.Path.Combine(IO.Path.GetTempPath(), "bc-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>Saves a w x h picture in one colour, with an optional 10 x 10 corner of another.</summary>
    Function MakeImage(path As String, w As Integer, h As Integer, fmt As Imaging.ImageFormat,
                       Optional fill As Color = Nothing, Optional corner As Color = Nothing) As String
        Using b As New Bitmap(w, h), g = Graphics.FromImage(b)
            g.Clear(If(fill.IsEmpty, Color.SteelBlue, fill))
            If Not corner.IsEmpty Then g.FillRectangle(New SolidBrush(corner), 0, 0, 10, 10)
            b.Save(path, fmt)
        End Using
        Return path
    End Function
End Module
