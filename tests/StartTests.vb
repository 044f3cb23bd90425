''' <summary>
''' The start, the channel diagram and the ファイル menu's 開く and 終了.
''' </summary>
Public Class StartTests
    Inherits Ui

    <Fact>
    Public Sub StartReadsTheRecordOfEnviron15()
        Dim d = Folder()
        File.WriteAllLines(Path.Combine(d, "environ.f15"), Enumerable.Repeat("0", 11).Concat({"c:\data,2.5,1,1,1,0,0,7"}))
        Dim f = Start()
        Assert.Equal("初期画面", f.Text)
        Assert.Equal(New Rectangle(0, 0, 720, 540), f.Bounds)
        Assert.Equal("c:\data", filename2)
        Assert.Equal(2.5!, OOKISA)
        Assert.Equal(7.0!, L7)
    End Sub

    <Fact>
    Public Sub StartWithoutTheFolderMakesItAndOpensTheCopyWindow()
        Dim d = Folder()
        Directory.Delete(d)
        Dim f As New Formx
        Assert.Equal({"解凍先指定して、付属ファイルをコピーしてください。"}, Run(AddressOf f.Show))
        Assert.True(Directory.Exists(d))
        Assert.Single(Application.OpenForms.OfType(Of Form1x))
    End Sub

    ' environ.f15 as shipped: level 30 (y 313) from -60 to 80 (x 32 to 592), the last segment
    ' green; level 10 (y 387); nothing at y 460.
    <Fact>
    Public Sub RepaintDrawsTheChannelDiagram()
        Folder("environ.f15")
        Dim b = Shot(Start())
        Assert.True(Has(b, New Rectangle(100, 311, 0, 4), Color.Blue))
        Assert.True(Has(b, New Rectangle(560, 311, 0, 4), Color.Lime))
        Assert.True(Has(b, New Rectangle(100, 385, 0, 4), Color.Blue))
        Assert.False(Has(b, New Rectangle(40, 450, 600, 10), Color.Blue))
    End Sub

    ' Only the first section of the diagram, with the lines and the record that the start reads:
    ' the level 30 lines are drawn, the rest fails to read, and the next repaint draws again.
    <Fact>
    Public Sub ShortEnviron15DrawsWhatItHas()
        Dim d = Folder()
        Dim lines = File.ReadAllLines(Path.Combine(Prog, "environ.f15"))
        File.WriteAllLines(Path.Combine(d, "environ.f15"), lines.Take(2).Concat(Enumerable.Repeat("", 9)).Concat(lines.Skip(11)))
        Dim f = Start()
        f.Refresh()
        Dim b = Shot(f)
        Assert.True(Has(b, New Rectangle(100, 311, 0, 4), Color.Blue))
        Assert.False(Has(b, New Rectangle(100, 385, 0, 4), Color.Blue))
    End Sub

    <Fact>
    Public Sub OpenSetsFilenameAndCancelKeepsIt()
        Dim d = Folder("FCT1C.DAT")
        Dim f = Start()
        Open(f, Path.Combine(d, "FCT1C.DAT"))
        Assert.Equal(Path.Combine(d, "FCT1C.DAT"), FILENAME)
        Open(f, Nothing)
        Assert.Equal(Path.Combine(d, "FCT1C.DAT"), FILENAME)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProcess()
        Folder("environ.f15")
        Dim p = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Prog, "WindowsApplication1.Tests.exe") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Assert.True(p.WaitForExit(30000))
        Assert.Equal("shown", p.StandardOutput.ReadToEnd().Trim())
    End Sub
End Class
