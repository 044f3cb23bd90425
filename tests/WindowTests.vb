''' <summary>
''' The two windows that the menus open beside the others: 表示 (Formd) and バージョン情報
''' (Formabout1).
''' </summary>
Public Class WindowTests
    Inherits Ui

    ' tmp.f10 of WriteTmp: its static lines lie at y 0 (row 388) and y 60 (row 136) from x 74 to
    ' 584; its E records stand at x 124, 324 and 524 between rows 220 and 388.
    <Fact>
    Public Sub DisplayDrawsTheStaticLinesOfTmpF10()
        WriteTmp(Folder())
        Dim f = Start()
        Run(AddressOf f.MenuItem2.PerformClick)
        Dim w = Application.OpenForms.OfType(Of Formd).Single()
        Assert.Equal("表示", w.Text)
        w.PictureBox1.Refresh()
        Dim b = Shot(w.PictureBox1)
        Assert.True(Has(b, New Rectangle(300, 386, 0, 4), Color.Black))
        Assert.True(Has(b, New Rectangle(300, 134, 0, 4), Color.Black))
        Assert.False(Has(b, New Rectangle(120, 230, 410, 140), Color.Black))
        Run(AddressOf w.Button1.PerformClick)
        Assert.True(w.IsDisposed)
    End Sub

    <Fact>
    Public Sub DisplayWithoutTmpF10Closes()
        Folder()
        Dim f = Start()
        Assert.Equal({"結果表示の「３軸図とアニメ」実行後でなければ表示できません。"}, Run(AddressOf f.MenuItem2.PerformClick))
        Assert.All(Application.OpenForms.OfType(Of Formd), Sub(x) Assert.True(x.IsDisposed))
    End Sub

    <Fact>
    Public Sub VersionShowsTheNameAndVersion()
        Folder()
        Dim f = Start()
        Run(AddressOf f.MenuItem24.PerformClick)
        Dim v = Application.OpenForms.OfType(Of Formabout1).Single()
        Assert.Equal("バージョン情報", v.Text)
        Assert.Equal("開水路流体解析", v.Label1.Text)
        Assert.Contains(GetType(Formx).Assembly.GetName().Version.ToString(), v.Label2.Text)
        Run(AddressOf v.Button1.PerformClick)
        Assert.True(v.IsDisposed)
    End Sub
End Class
