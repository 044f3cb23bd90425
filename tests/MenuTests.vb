''' <summary>
''' The accessory files and the programs and windows that the menus start: the stand-ins, the settings
''' screen and the animation.
''' </summary>
Public Class MenuTests
    Inherits Ui

    ''' <summary>
    ''' The tests drive the main window's menus as a user would, then check what the program leaves
    ''' behind: the files copied into the working folder, the command lines logged to run.log, the
    ''' settings files rewritten or left alone, and the animation window's final state. Each test
    ''' makes a fresh working folder with Folder and starts the main window with Start. It presses
    ''' buttons through Run, which reads and closes any message boxes that appear. Lines written to
    ''' run.log by the started programs are awaited and read back with Log.
    ''' </summary>
    Shared ReadOnly Six() As String = {"fpt-ch.exe", "gcsh-ch.exe", "channelx.chm", "FCT1C.DAT", "BIWAKOC.DAT", "environ.f15"}

    ''' <summary>
    ''' Single throws unless exactly one copy window is open, so this must follow the menu click
    ''' that opens it; it fills the source box and returns the window for the test to read and
    ''' press.
    ''' </summary>
    Shared Function CopyWindow(source As String) As Form1x
        Dim c = Application.OpenForms.OfType(Of Form1x).Single()
        c.TextBox1.Text = source
        Return c
    End Function

    <Fact>
    Public Sub CopyBringsTheSixFilesFromTheProgramsFolder()
        Dim d = Folder()
        Dim f = Start()
        f.MenuItem27.PerformClick()
        ' Prog comes from BaseDirectory with a trailing "/", which is trimmed so the source is a
        ' plain folder path.
        Dim c = CopyWindow(Prog.TrimEnd("/"c))
        ' The target box comes prefilled with the working folder that Folder made and named by
        ' USERDIR.
        Assert.Equal(d, c.TextBox2.Text)
        Assert.Equal({"付属ファイルのコピー完了"}, Run(AddressOf c.Button1.PerformClick))
        Assert.All(Six, Sub(n) Assert.True(File.Exists(Path.Combine(d, n))))
        ' Running the copied fpt-ch.exe shows the copy is usable, and its one run.log line is
        ' awaited by Log(1).
        Process.Start(New ProcessStartInfo(Path.Combine(d, "fpt-ch.exe")) With {.UseShellExecute = False}).WaitForExit()
        Assert.Equal({"fpt-ch.exe"}, Log(1))
    End Sub

    <Fact>
    Public Sub CopyErrorsKeepWhatWasCopied()
        ' Only two of the six files exist in this source folder, so the second copy attempt fails
        ' partway.
        Dim d = Folder("fpt-ch.exe", "gcsh-ch.exe")
        Dim target = Path.Combine(d, "target")
        MkDir(target)
        Dim f = Start()
        f.MenuItem27.PerformClick()
        Dim c = CopyWindow("")
        c.TextBox2.Text = target
        ' An empty source path fails before any file is copied, so the target stays empty.
        Assert.Equal({"デイレクトリー参照エラーです。"}, Run(AddressOf c.Button1.PerformClick))
        Assert.Empty(Directory.GetFiles(target))
        c.TextBox1.Text = d
        Assert.Equal({"コピーのエラーです。"}, Run(AddressOf c.Button1.PerformClick))
        ' The files copied before the failure remain; GetFiles gives no fixed order, hence the
        ' sort.
        Assert.Equal({"fpt-ch.exe", "gcsh-ch.exe"}, Directory.GetFiles(target).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
    End Sub

    ' The programs get the data file as one argument, though its path holds a space.
    Shared Function InFolderWithASpace(d As String, name As String) As String
        Dim p = Path.Combine(d, "data 1", name)
        MkDir(Path.GetDirectoryName(p))
        FileCopy(Path.Combine(Prog, name), p)
        Return p
    End Function

    <Fact>
    Public Sub SolverAndDrawingMenusPassTheDataFile()
        Dim d = Folder("fpt-ch.exe", "gcsh-ch.exe")
        Dim f = Start()
        Dim p = InFolderWithASpace(d, "FCT1C.DAT")
        Open(f, p)
        For Each m In {f.MenuItem8, f.MenuItem26, f.MenuItem11, f.MenuItem13}
            Assert.Empty(Run(AddressOf m.PerformClick))
        Next
        ' Log sorts ordinally, so this is sorted order, not click order; each call quotes the
        ' path, and the gcsh-ch.exe calls pass it twice, with -HPG2 or -HPG3.
        Assert.Equal({$"fpt-ch.exe ""{p}""", $"fpt-ch.exe ""{p}"" ""0""", $"gcsh-ch.exe ""{p}"" ""{p}"" ""-HPG2""", $"gcsh-ch.exe ""{p}"" ""{p}"" ""-HPG3"""}, Log(4))
        File.Delete(Path.Combine(d, "fpt-ch.exe"))
        ' With fpt-ch.exe gone, the solver menu reports that it cannot run.
        Assert.Equal({"計算の実行ができません。"}, Run(AddressOf f.MenuItem8.PerformClick))
    End Sub

    <Fact>
    Public Sub EditAndHelpStartNotepadAndTheHelpFile()
        Dim d = Folder("notepad.EXE", "channelx.chm")
        Dim path0 = Environment.GetEnvironmentVariable("PATH")
        ' Putting d first on PATH, with ":" as the separator, lets notepad.EXE be found there;
        ' Finally restores PATH for later tests.
        Environment.SetEnvironmentVariable("PATH", d & ":" & path0)
        Try
            Dim f = Start()
            Dim p = InFolderWithASpace(d, "FCT1C.DAT")
            Open(f, p)
            Assert.Empty(Run(AddressOf f.MenuItem5.PerformClick))
            Assert.Empty(Run(AddressOf f.MenuItem22.PerformClick))
            Assert.Equal({"channelx.chm", $"notepad.EXE ""{p}"""}, Log(2))
            File.Delete(Path.Combine(d, "channelx.chm"))
            File.Delete(Path.Combine(d, "notepad.EXE"))
            ' The help message names the working folder, then the file name.
            Assert.Equal({d & "\channelx.chmがありません。"}, Run(AddressOf f.MenuItem22.PerformClick))
            Assert.Equal({"ファイルがありません。"}, Run(AddressOf f.MenuItem5.PerformClick))
        Finally
            Environment.SetEnvironmentVariable("PATH", path0)
        End Try
    End Sub

    ' environ.f14 as the test writes it; Form33 shows IBAK=3abc as 3.
    Shared Function Settings() As Form33
        Dim d = Folder("environ.f15")
        File.WriteAllLines(Path.Combine(d, "environ.f14"), {"   FONDIR=fonts", "     IBAK=3abc", "     ISUB=1", "     IGEN=2", "     IVAL=4", "     IHIG=5", "  PASSWOR=6", " PASSWORD=x", "         =a", "         =b"})
        Start().MenuItem17.PerformClick()
        Return Application.OpenForms.OfType(Of Form33).SingleOrDefault()
    End Function

    <Fact>
    Public Sub SettingsSaveThroughTheTrialPath()
        Dim s = Settings()
        ' IBAK's 3abc shows as 3, PASSWORD's x shows as x, and the last of the two unnamed lines,
        ' b, fills TextBox9.
        Assert.Equal({"fonts", "3", "1", "x", "b", "d:\user"}, {s.TextBox0.Text, s.TextBox1.Text, s.TextBox2.Text, s.TextBox7.Text, s.TextBox9.Text, s.TextBox10.Text})
        s.TextBox7.Text = "abc"
        Assert.Equal({"パスワードが間違っています。"}, Run(AddressOf s.Button3.PerformClick))
        s.TextBox1.Text = "7"
        s.TextBox17.Text = "9"
        ' Saving first shows the trial-edition box, then the saved box; environ.f14 gets IBAK=7
        ' and a blanked PASSWORD.
        Assert.Equal({"開水路流体解析の体験版", "環境設定ファイルを保存しました。"}, Run(AddressOf s.Button1.PerformClick))
        Assert.Equal({"   FONDIR=fonts", "     IBAK=7", "     ISUB=1", "     IGEN=2", "     IVAL=4", "     IHIG=5", "  PASSWOR=6", " PASSWORD= ", "         =a", "         =b"}, File.ReadAllLines("environ.f14"))
        Dim shipped = File.ReadAllLines(Path.Combine(Prog, "environ.f15"))
        ' environ.f15 keeps its first eleven shipped lines, and its twelfth becomes a new record
        ' ending with TextBox17's 9.
        Assert.Equal(shipped.Take(11).Concat({"""d:\user"",1,1,1,1,0,0,9"}), File.ReadAllLines("environ.f15"))
    End Sub

    <Fact>
    Public Sub SettingsCancelWritesNothingAndNoEnviron14Closes()
        Dim s = Settings()
        s.TextBox1.Text = "7"
        Run(AddressOf s.Button2.PerformClick)
        ' Cancelling leaves environ.f14 as the test wrote it, IBAK still 3abc.
        Assert.Contains("     IBAK=3abc", File.ReadAllLines("environ.f14"))
        Assert.True(s.IsDisposed)
        File.Delete("environ.f14")
        Start().MenuItem17.PerformClick()
        ' Without environ.f14, any settings window the menu opens is already disposed.
        Assert.All(Application.OpenForms.OfType(Of Form33), Sub(x) Assert.True(x.IsDisposed))
    End Sub

    <Fact>
    Public Sub AnimationRunsToTheLastStep()
        WriteTmp(Folder())
        Dim f = Start()
        Run(AddressOf f.MenuItem14.PerformClick)
        Dim a = Application.OpenForms.OfType(Of Form31).Single()
        f.Refresh()   ' the main window repaints under it, as the closing menu makes it do here
        Dim before = Shot(a.PictureBox1)
        ' Going to the main window and back while it plays does not stop it.
        Run(Sub()
                a.Button2.PerformClick()
                f.Activate()
                a.Activate()
            End Sub, 1500)
        ' After 1500 ms the timer has stopped on the last step, time 1.5 of WriteTmp.
        Assert.False(a.Timer1.Enabled)
        Assert.Equal("1.5", a.TextBox1.Text)
        Assert.True(Has(Shot(a.PictureBox1), New Rectangle(0, 0, 647, 439), Color.LightGreen))
        Assert.False(Has(before, New Rectangle(0, 0, 647, 439), Color.LightGreen))
    End Sub

    <Fact>
    Public Sub AnimationWithoutAStepStopsAndWithoutTmpF10Closes()
        Dim d = Folder()
        ' Only the header and a single E record, so the play stops within 700 ms.
        File.WriteAllLines(Path.Combine(d, "tmp.f10"), {"0,0,1020,80,HEAD", "0.5,2,100,40,100,0,E"})
        Dim f = Start()
        Run(AddressOf f.MenuItem14.PerformClick)
        Dim a = Application.OpenForms.OfType(Of Form31).Single()
        Run(AddressOf a.Button2.PerformClick, 700)
        Assert.False(a.Timer1.Enabled)
        a.Dispose()
        File.Delete(Path.Combine(d, "tmp.f10"))
        ' With tmp.f10 gone, the menu shows the message and leaves no Form31 open.
        Assert.Equal({"結果表示の「３軸図とアニメ」実行後でなければ表示できません。"}, Run(AddressOf f.MenuItem14.PerformClick))
        Assert.Empty(Application.OpenForms.OfType(Of Form31))
    End Sub
End Class
