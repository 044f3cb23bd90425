''' <summary>
''' Reads tmp.f10 from workdir when the window first shows, then replays it in PictureBox1 as a
''' timed animation. A record whose tag does not start with "E" becomes a static outline or label,
''' up to 50 of them. An "E" record adds a distance point to the current time step, and "END" closes
''' that step, with limits of 100 points and 800 steps. Button2 clears the picture and starts
''' Timer1; each tick advances LL1 by one step, redraws the static items with MEMORI and draws
''' change bars with READDRAW.
''' </summary>
Public Class Form31

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化を InitializeComponent() 呼び出しの後で追加します。

    End Sub

    Dim jm As Integer
    Dim LL1 As Integer
    Dim LLM As Integer
    Dim ti(800) As Single
    Dim X0(100) As Single
    Dim y0(800, 100) As Single
    Dim y10(100) As Single
    Dim Y1(50, 20) As Single
    Dim X1(50, 20) As Single
    Dim x2(20) As Single
    Dim y2(20) As Single
    Dim ti1(50) As Single
    Dim c1(50) As String
    Dim k1 As Integer
    Dim LENG As Single
    Dim HEI As Single
    Dim MAGX As Single
    Dim MAGY As Single

    Dim dela As Single

    Private Sub Form31_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Top = 0
        Left = 0
        Width = 12000 * formscalex
        Height = 9000 * formscaley
        Me.Text = "アニメーション"

    End Sub

    ' Read once, when the window first shows; going to another window and back leaves the
    ' animation playing.
    Private Sub Form31_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Dim t2 As Single
        Dim d As Single
        Dim dy As Single

        Timer1.Enabled = False

        y2(1) = 12.5
        x2(1) = 14.5
        On Error GoTo ERR1
        FileOpen(10, workdir & "\tmp.f10", OpenMode.Input)

        ' The first record is a header, and only d and dy, the x and y ranges, are kept; they
        ' scale the data to 510 by 336 pixels, so for d = 100 MAGX is 5.1 pixels per unit.
        Input(10, t2)
        Input(10, LL)
        Input(10, d)
        Input(10, dy)
        Input(10, C)
        MAGX = 510.0 / d
        MAGY = 336.0 / dy
        HEI = 52.5
        LENG = 73.95

        g = PictureBox1.CreateGraphics()
        g.TranslateTransform(LENG, HEI)

        k1 = 0
        jm = 0

        k = 0
        LL1 = 1
        Do Until EOF(10)

            Input(10, t2)
            Input(10, LL)
            For J = 1 To LL

                Input(10, x2(J))
                Input(10, y2(J))

            Next

            Input(10, C)
            If Mid(C, 1, 1) <> "E" Then
                k1 = k1 + 1
                If k1 > 50 Then
                    MsgBox("点数が50オーバ")
                    GoTo 20
                End If
                For J = 1 To LL

                    X1(k1, J) = x2(J) * MAGX
                    ' Heights are measured down from 80 so that larger values sit higher on
                    ' screen; with MAGY = 2, y = 30 maps to (80 - 30) * 2 = 100.
                    Y1(k1, J) = (80 - y2(J)) * MAGY

                Next
                ti1(k1) = LL
                c1(k1) = C

            Else
                k = k + 1

                If k > 100 Then
                    MsgBox("距離点数が100オーバ")
                    GoTo 20
                End If

                X0(k) = x2(1) * MAGX
                y0(LL1, k) = (80 - y2(1)) * MAGY
                y10(k) = (80 - y2(2)) * MAGY

                ti(LL1) = t2

                ' Only the exact tag END closes a step. When the first step closes, its point
                ' count fixes jm, and the second coordinates of its points become row 0, the
                ' baseline that step 1 is compared against.
                If C = "END" Then
                    If LL1 = 1 Then
                        jm = k
                        For J = 1 To jm

                            y0(0, J) = y10(J)

                        Next

                    End If
                    k = 0
                    LL1 = LL1 + 1
                    If LL1 > 800 Then
                        MsgBox("時間点数が800オーバー")
                        Exit Do
                    End If


                End If

            End If

        Loop

20:
        FileClose(10)
        ' LL1 has already moved past the last closed step, so LLM counts the complete steps.
        LLM = LL1 - 1

        Exit Sub

ERR1:
        ' Any read error, including a missing file, comes here and closes the form.
        FileClose(10)


        MsgBox("結果表示の「３軸図とアニメ」実行後でなければ表示できません。")
        Dispose()

    End Sub

    Private Sub READDRAW()


        Dim myPen2 As Pen = New Pen(Color.Blue)
        Dim myPen3 As Pen = New Pen(Color.LightGreen)

        myPen2.Width = 5.5
        myPen3.Width = 5.5
        For J = 2 To jm

            ' A smaller screen y means a higher value, so rises are drawn blue and falls light
            ' green, and unchanged points draw nothing; J starts at 2, so the first point never
            ' gets a bar.
            If y0(LL1, J) < y0(LL1 - 1, J) Then

                g.DrawLine(myPen2, X0(J), y0(LL1, J), X0(J), y0(LL1 - 1, J))

            ElseIf y0(LL1, J) > y0(LL1 - 1, J) Then
                g.DrawLine(myPen3, X0(J), y0(LL1, J), X0(J), y0(LL1 - 1, J))

            End If

        Next

        TextBox1.Text = ti(LL1)
        myPen2.Dispose()
        myPen3.Dispose()


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        fx.Show()
        Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        g.Clear(Color.LightGreen)

        TextBox1.Text = 0
        ' The first tick raises LL1 to 1, so replay starts by comparing step 1 with baseline row
        ' 0.
        LL1 = 0

        Timer1.Enabled = True


    End Sub

    Public Sub delay()

        Dim t1, t3

        t1 = DateAndTime.Timer

        While t3 < (t1 + dela)

            t3 = DateAndTime.Timer

        End While


    End Sub

    Private Sub MEMORI()


        Dim t As Single
        Dim myPen4 As Pen = New Pen(Color.Black)
        Dim font1 As Font = New System.Drawing.Font("ＭＳ 明朝", 9)
        Dim sb As SolidBrush = New SolidBrush(Color.Blue)

        myPen4.Width = 1

        For k = 1 To k1

            t = ti1(k)

            ' A one-point record is a text label placed at that point; longer records are drawn as
            ' connected segments.
            If t = 1 Then
                g.DrawString(c1(k), font1, sb, X1(k, 1), Y1(k, 1))
            Else

                For J = 2 To t

                    g.DrawLine(myPen4, X1(k, J - 1), Y1(k, J - 1), X1(k, J), Y1(k, J))

                Next


            End If

        Next
        myPen4.Dispose()
        font1.Dispose()
        sb.Dispose()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        LL1 = LL1 + 1
        ' Playback stops after the tick that draws step LLM.
        If LL1 >= LLM Then Timer1.Enabled = False
        MEMORI()
        READDRAW()

    End Sub
End Class
