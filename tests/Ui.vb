<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared by the tests: a working folder for each test, the message boxes and dialogs that the
''' forms open, what the windows show, and the closing of every window when a test ends.
''' </summary>
Public MustInherit Class Ui
    Implements IDisposable

    Public Shared ReadOnly Prog As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>A new working folder named by USERDIR and made the current folder, holding the
    ''' named files from the built program's folder.</summary>
    Public Shared Function Folder(ParamArray files() As String) As String
        Dim d = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(d)
        For Each f In files
            FileCopy(Path.Combine(Prog, f), Path.Combine(d, f))
        Next
        Environment.SetEnvironmentVariable("USERDIR", d)
        Environment.CurrentDirectory = d
        Return d
    End Function

    ''' <summary>Runs act and lets the windows work for ms milliseconds; every message box is read
    ''' and closed, and every other modal window is handed to dialog. Returns the boxes' texts.</summary>
    Public Shared Function Run(act As Action, Optional ms As Integer = 300, Optional dialog As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form).ToArray()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                                       f.Close()
                                   ElseIf f.Modal AndAlso dialog IsNot Nothing Then
                                       dialog(f)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            act()
            Dim w = Stopwatch.StartNew()
            While w.ElapsedMilliseconds < ms
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
        Finally
            t.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>The main window as the program starts it.</summary>
    Public Shared Function Start() As Formx
        Dim f As New Formx
        Run(AddressOf f.Show)
        Return f
    End Function

    ''' <summary>ファイル > 開く, answering the file dialog with file, or cancelling it when file
    ''' is Nothing.</summary>
    Public Shared Sub Open(f As Formx, file As String)
        Run(AddressOf f.MenuItem3.PerformClick, 300,
            Sub(x)
                If file IsNot Nothing Then x.Controls.OfType(Of ComboBox)().ElementAt(1).Text = file
                x.Controls.OfType(Of Button)().First(Function(b) b.Text = If(file Is Nothing, "Cancel", "Open")).PerformClick()
            End Sub)
    End Sub

    ''' <summary>The lines of run.log, trimmed and sorted, once it holds n of them or after ten
    ''' seconds.</summary>
    Public Shared Function Log(n As Integer) As String()
        Dim lines() As String = {}
        For i = 1 To 100
            If File.Exists("run.log") Then lines = File.ReadAllLines("run.log")
            If lines.Length >= n Then Exit For
            Run(Sub()
                End Sub, 100)
        Next
        Return lines.Select(Function(s) s.Trim()).OrderBy(Function(s) s, StringComparer.Ordinal).ToArray()
    End Function

    ''' <summary>What the screen shows in c's client area.</summary>
    Public Shared Function Shot(c As Control) As Bitmap
        Dim b As New Bitmap(c.ClientSize.Width, c.ClientSize.Height)
        Using gr = Graphics.FromImage(b)
            gr.CopyFromScreen(c.PointToScreen(Point.Empty), Point.Empty, b.Size)
        End Using
        Return b
    End Function

    ''' <summary>Whether a pixel of the given colour lies in the rectangle.</summary>
    Public Shared Function Has(b As Bitmap, r As Rectangle, c As Color) As Boolean
        For x = r.Left To r.Right
            For y = r.Top To r.Bottom
                If b.GetPixel(x, y).ToArgb() = c.ToArgb() Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>tmp.f10 of the result display: two static lines and a label, then two time
    ''' steps of three E records each.</summary>
    Public Shared Sub WriteTmp(d As String)
        File.WriteAllLines(Path.Combine(d, "tmp.f10"), {
            "0,0,1020,80,HEAD", "0,2,0,0,1020,0,BOTTOM", "0,2,0,60,1020,60,BANK", "0,1,500,70,LABEL",
            "0.5,2,100,40,100,0,E", "0.5,2,500,40,500,0,E", "0.5,2,900,40,900,0,END",
            "1.5,2,100,20,100,0,E", "1.5,2,500,20,500,0,E", "1.5,2,900,20,900,0,END"})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form).ToArray()
            f.Dispose()
        Next
    End Sub
End Class
