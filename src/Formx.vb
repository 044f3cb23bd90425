''' <summary>
''' Main window. Holds the current data file in FILENAME and launches the external programs found
''' under workdir with it.
''' </summary>
Public Class Formx

    ''' <summary>
    ''' Sizes the window from the shared scale factors: 12000 × 0.06 = 720 wide and 9000 × 0.06 =
    ''' 540 high, placed at the screen's top-left corner. fx is left pointing at this form.
    ''' </summary>
    Private Sub Formx_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        formscalex = 0.06
        formscaley = 0.06
        Width = 12000 * formscalex
        Height = 9000 * formscaley
        Left = 0
        Top = 0
        fx = Me     ' 主フォームの定義
        Text = "初期画面"
        ' Six menu items are hidden at startup. Their Click handlers stay wired but cannot be
        ' reached from the menu while the items are hidden.
        MenuItem18.Visible = False
        MenuItem19.Visible = False
        MenuItem25.Visible = False
        MenuItem23.Visible = False
        MenuItem4.Visible = False
        MenuItem10.Visible = False
        ' Working folder, unless USERDIR names another: the settings file, the external programs and
        ' both help files are all looked up beneath it.
        workdir = "d:\user"
        If Environ("USERDIR") <> "" Then workdir = Environ("USERDIR")
        ' filename2 holds workdir as its starting value and is replaced only when environ.f15 is
        ' read below.
        filename2 = workdir
        If System.IO.Directory.Exists(workdir) Then
        Else
            ' The folder has just been created, so environ.f15 cannot be in it yet and the read
            ' below is skipped. Form1x opens alongside the main window.
            MkDir(workdir)
            MsgBox("解凍先指定して、付属ファイルをコピーしてください。")
            Dim A As New Form1x
            A.Show()
        End If
        ' The first 11 lines go into B2 whole, then eight delimited values in fixed order;
        ' whatever writes environ.f15 must keep this layout. filename2 keeps workdir only when the file
        ' is absent.
        If System.IO.File.Exists(workdir + "\environ.f15") Then
            ' File number 15 is used only here, so it does not clash with number 1, which tokudraw
            ' opens on every repaint.
            FileOpen(15, workdir + "\environ.f15", OpenMode.Input)
            For J = 0 To 10
                B2(J) = LineInput(15)
            Next
            ' Input reads one delimited field at a time. The eight reads must match the field
            ' order written to the file, or later values shift into the wrong variables.
            Input(15, filename2)
            Input(15, OOKISA)
            Input(15, ookisax)
            Input(15, ookisay)
            Input(15, ookisa1)
            Input(15, L5)
            Input(15, L6)
            Input(15, L7)
            FileClose(15)
        End If

    End Sub

    ''' <summary>
    ''' FILENAME1 is set equal to FILENAME, so the program gets the same path twice; the trailing
    ''' switch (-HPG1 input, -HPG2 results, -HPG3 section) picks the drawing. Each path is quoted,
    ''' so a path with a space stays one argument.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        ' Any failure from here on, such as gcsh-ch.exe missing from workdir, jumps to L1. The
        ' user sees a message instead of an unhandled error.
        On Error GoTo L1
        ' FILENAME1 is copied just before the launch, so it names whatever file is open at the
        ' moment of the click.
        FILENAME1 = FILENAME
        ' Process1 is one shared component, and every launcher overwrites its StartInfo before
        ' calling Start. No settings carry over from an earlier menu choice.
        With Process1.StartInfo
            .FileName = workdir + "\gcsh-ch.exe"
            .WindowStyle = ProcessWindowStyle.Normal
            .Arguments = """" & FILENAME & """ """ & FILENAME1 & """ -HPG1"
        End With
        Process1.Start()
        Exit Sub
L1:
        MsgBox("入力図形処理が実行できません。")
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        On Error GoTo L1
        FILENAME1 = FILENAME
        With Process1.StartInfo
            .FileName = workdir + "\gcsh-ch.exe"
            .WindowStyle = ProcessWindowStyle.Normal
            .Arguments = """" & FILENAME & """ """ & FILENAME1 & """ -HPG2"
        End With
        Process1.Start()
        Exit Sub
L1:
        MsgBox("結果図形処理が実行できません。")
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        '開く
        With OpenFileDialog1
            .Filter = "all files(*,*)|*.*|data files(*,dat)|*.dat|data files(*,tmp)|*.tmp|out files(*,p)|*.p"
            ' FilterIndex counts from 1, so 2 preselects the *.dat entry of the filter list.
            .FilterIndex = 2

            .Title = "開く"
            ' FILENAME changes only when the dialog returns OK. Cancelling keeps the previously
            ' opened file as the target for all launchers.
            If .ShowDialog() = DialogResult.OK Then
                If Not .FileName = " " Then
                    FILENAME = .FileName
                Else
                    MsgBox("開くに失敗しました。")
                End If
            End If
        End With
    End Sub
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        '保存
        With SaveFileDialog1
            .Filter = "all files(*,*)|*.*|data files(*,dat)|*.dat"
            .FilterIndex = 2
            .Title = "名前をつけ保存"
            ' The dialog is preloaded with the current FILENAME, so it opens on the file in use.
            .FileName = FILENAME

            If .ShowDialog() = DialogResult.OK Then
                If Not .FileName = " " Then
                Else
                    MsgBox("保存に失敗しました。保存用一時ファイルは有ります。")
                End If
            End If
        End With
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Try
            ' The path is quoted, so a space in it does not split the argument Notepad receives.
            isu = Shell("notepad.EXE """ & FILENAME & """", AppWinStyle.NormalFocus)
        Catch ex As System.Exception
            MsgBox("ファイルがありません。")
        End Try


    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        '終了
        End
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        On Error GoTo L1
        FILENAME1 = FILENAME
        With Process1.StartInfo
            .FileName = workdir + "\fpt-ch.exe"
            .WindowStyle = ProcessWindowStyle.Normal
            ' Unlike the gcsh-ch.exe launchers, the calculation program receives only the single
            ' quoted path, with no second copy and no switch.
            .Arguments = """" & FILENAME & """"
        End With
        Process1.Start()
        Exit Sub
L1:
        MsgBox("計算の実行ができません。")

    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        'アニメ表示
        Dim A As New Form31
        A.Show()

    End Sub
    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        Dim A As New Form33
        A.Show()

    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        'ポンプ性能表示
        With Process1.StartInfo
            .FileName = workdir + "\gcsh.exe"
            .WindowStyle = ProcessWindowStyle.Normal
            ' The arguments are the quoted file, a lone "-" and then -HPG4. For example, x.dat
            ' becomes "x.dat" - -HPG4.
            .Arguments = """" & FILENAME & """ - " & "-HPG4"
        End With
        Process1.Start()

    End Sub
    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        '空気弁性能表示
        With Process1.StartInfo
            .FileName = workdir + "\gcsh.exe"
            .WindowStyle = ProcessWindowStyle.Normal
            ' The same command line as the pump item above is built here, so both menu items start
            ' gcsh.exe identically.
            .Arguments = """" & FILENAME & """ - " & "-HPG4"
        End With
        Process1.Start()
    End Sub
    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
    End Sub
    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        Try
            With Process1.StartInfo
                .FileName = workdir + "\channelx.chm"
                .WindowStyle = ProcessWindowStyle.Normal
                .Arguments = ""
            End With
            Process1.Start()
        Catch ex As System.Exception
            ' An exception from starting the help file shows the full path that was tried, built
            ' from workdir.
            MsgBox(workdir + "\channelx.chmがありません。")
        End Try


    End Sub

    Private Sub MenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem23.Click
        '追加ヘルプ
        Try
            ' Shell returns the started process ID into isu. If the program cannot be found, Shell
            ' throws and the catch below reports it.
            isu = Shell("WINHLP32.EXE " & workdir & "\fpt1.hlp", AppWinStyle.NormalFocus)
        Catch ex As System.Exception
            MsgBox("winhlp32.exeか追加ヘルプがありません。")
        End Try

    End Sub

    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        Dim A As New Formabout1
        A.Show()
    End Sub

    Private Sub MenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem25.Click
    End Sub

    Private Sub MenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
        On Error GoTo L1
        With Process1.StartInfo
            .FileName = workdir + "\fpt-ch.exe"
            .WindowStyle = ProcessWindowStyle.Normal
            ' The path is followed by a separate argument 0. This is the only difference from the
            ' calculation launch under MenuItem8.
            .Arguments = """" & FILENAME & """ 0"
        End With
        Process1.Start()
        Exit Sub
L1:
        MsgBox("編集前処理が実行できません。")

    End Sub

    Private Sub MenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub MenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim A As New Formd
        A.Show()
    End Sub

    Private Sub MenuItem11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        On Error GoTo L1
        FILENAME1 = FILENAME
        With Process1.StartInfo
            .FileName = workdir + "\gcsh-ch.exe"
            .WindowStyle = ProcessWindowStyle.Normal
            .Arguments = """" & FILENAME & """ """ & FILENAME1 & """ -HPG3"
        End With
        Process1.Start()
        Exit Sub
L1:
        MsgBox("水路断面図形処理が実行できません。")
    End Sub

    Private Sub tokudraw()
        Dim d As Single
        Dim x1, y1, x2 As Single
        Dim xscale, yscale, xorigin, yorigin As Single
        Dim xend(8) As Single
        Dim ytop(4) As Single
        Dim koumoku(11) As String
        Dim X(20), Y(20) As Single
        Dim g As Graphics   ' its own, so that a repaint leaves the g that Form31 draws with
        Dim pen1 As Pen = New Pen(Color.FromArgb(0, 255, 0), 2)
        Dim pen2 As Pen = New Pen(Color.FromArgb(0, 0, 255), 2)
        Dim myfont As Font = New Font("ＭＳ 明朝", 9)
        Dim brush As SolidBrush = New SolidBrush(Color.Magenta)
        ' Drawing goes straight onto the form's surface through a Graphics object created here.
        ' That object is disposed on both exit paths below.
        g = CreateGraphics()
        ' Data coordinates map to pixels as px = X × 4 + 272 and py = 424 − Y × 3.7, so larger Y
        ' draws higher. For example, X = 10, Y = 20 gives (312, 350).
        xscale = 4
        yscale = 3.7
        xorigin = 272
        yorigin = 424
        ' If any open or read fails, control jumps to L1. Whatever was already drawn stays on
        ' screen and the resources are released.
        On Error GoTo L1
        ' The file is read from its first field with Input, positionally. Every value consumed
        ' below must appear in exactly this order.
        FileOpen(1, workdir + "\environ.f15", OpenMode.Input)
        Input(1, Y(1))
        For K = 1 To 7
            Input(1, X(K))
            Input(1, xend(K))
        Next
        ' One level, then start/end pairs: each pair draws a horizontal line at that level from X
        ' to xend. The last segment uses the green pen, the rest blue.
        d = yorigin - Y(1) * yscale
        y1 = d
        For K = 1 To 7
            x1 = X(K) * xscale + xorigin
            x2 = xend(K) * xscale + xorigin
            If K = 7 Then
                ' y1 was set equal to d, so both ends share one height and each segment is
                ' horizontal.
                g.DrawLine(pen1, x1, d, x2, y1)
            Else
                g.DrawLine(pen2, x1, d, x2, y1)
            End If
        Next

        Input(1, Y(1))
        For K = 1 To 5
            Input(1, X(K))
            Input(1, xend(K))
        Next
        ' The second group has the same shape as the first, but with five start/end pairs, and its
        ' fifth segment is green.
        d = yorigin - Y(1) * yscale
        y1 = d
        For K = 1 To 5
            x1 = X(K) * xscale + xorigin
            x2 = xend(K) * xscale + xorigin
            If K = 5 Then
                g.DrawLine(pen1, x1, d, x2, y1)
            Else
                g.DrawLine(pen2, x1, d, x2, y1)
            End If
        Next

        ' Three X positions are read, then four pairs of bottom and top values. Each X position
        ' gets four vertical strokes, so 12 in all, with the fourth stroke at each position green.
        For K = 1 To 3
            Input(1, X(K))
        Next
        For I = 1 To 4
            Input(1, Y(I))
            Input(1, ytop(I))
        Next
        For K = 1 To 3
            x1 = X(K) * xscale + xorigin
            ' x2 equals x1, so the stroke is vertical, running from d up to y1.
            x2 = x1
            For I = 1 To 4
                d = yorigin - Y(I) * yscale
                y1 = yorigin - ytop(I) * xscale
                If I = 4 Then
                    g.DrawLine(pen1, x1, d, x2, y1)
                Else
                    g.DrawLine(pen2, x1, d, x2, y1)
                End If
            Next
        Next

        ' Six free segments follow, each read as four numbers in the order x1, y1, x2, y2.
        ' Segments 5 and 6 use the green pen.
        For K = 1 To 6
            Input(1, X(1))
            Input(1, Y(1))
            Input(1, X(2))
            Input(1, Y(2))
            x1 = X(1) * xscale + xorigin
            d = yorigin - Y(1) * yscale
            x2 = X(2) * xscale + xorigin
            y1 = yorigin - Y(2) * yscale
            If K > 4 Then
                g.DrawLine(pen1, x1, d, x2, y1)
            Else
                g.DrawLine(pen2, x1, d, x2, y1)
            End If
        Next

        ' Eight markers follow. Each is a 6 × 6 circle centred on the mapped point, since the box
        ' starts 3 pixels left and 3 pixels above it. Markers 2, 4 and 7 are green.
        For K = 1 To 8
            Input(1, X(K))
            Input(1, Y(K))
            x1 = X(K) * xscale + xorigin
            d = yorigin - Y(K) * yscale
            If K = 2 Or K = 4 Or K = 7 Then
                g.DrawEllipse(pen1, x1 - 3, d - 3, 6, 6)
            Else
                g.DrawEllipse(pen2, x1 - 3, d - 3, 6, 6)
            End If
        Next

        ' Five more markers follow, all drawn green.
        For K = 1 To 5
            Input(1, X(K))
            Input(1, Y(K))
            x1 = X(K) * xscale + xorigin
            d = yorigin - Y(K) * yscale
            g.DrawEllipse(pen1, x1 - 3, d - 3, 6, 6)
        Next

        ' All eleven label strings are read before any of their positions. The file therefore
        ' holds the texts as one block, followed by eleven coordinate pairs.
        For K = 1 To 11
            Input(1, koumoku(K))
        Next
        For K = 1 To 11
            Input(1, X(K))
            Input(1, Y(K))
            i1 = X(K) * xscale + xorigin
            ' Each label's top-left corner sits 4 data units above its point. For example, Y = 20
            ' gives 424 − 24 × 3.7 = 335.2.
            j1 = yorigin - (Y(K) + 4.0) * yscale
            g.DrawString(koumoku(K), myfont, brush, i1, j1)
        Next
        ' These last two fields overwrite the shared filename2 and OOKISA each time the form
        ' repaints.
        Input(1, filename2)
        Input(1, OOKISA)
        FileClose(1)
        g.Dispose()
        pen1.Dispose()
        pen2.Dispose()
        myfont.Dispose()
        brush.Dispose()
        Exit Sub
L1:
        FileClose(1)
        g.Dispose()
        pen1.Dispose()
        pen2.Dispose()
        myfont.Dispose()
        brush.Dispose()

    End Sub

    Private Sub Formx_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Each repaint reopens environ.f15 and redraws the whole figure from it. Any edits to the
        ' file show up on the next paint.
        tokudraw()
    End Sub

    Private Sub MenuItem27_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem27.Click
        ' Form1x opens on demand, the same form Load shows when the working folder has to be
        ' created.
        Dim A As New Form1x
        A.Show()
    End Sub
End Class
