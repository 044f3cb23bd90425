''' <summary>
''' Still figure of workdir\tmp.f10, the drawing file that the result display writes: the static lines
''' and labels that Form31 animates the levels over. The E records are not drawn here.
''' </summary>
Public Class Formd

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Dim Y1(50, 20) As Single
    Dim X1(50, 20) As Single
    Dim x2(20) As Single
    Dim y2(20) As Single
    Dim ti1(50) As Integer
    Dim c1(50) As String
    Dim k1 As Integer

    Private Sub Formd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim t2 As Single
        Dim d As Single
        Dim dy As Single
        Dim MAGX As Single
        Dim MAGY As Single

        On Error GoTo ERR1
        ' Read as Form31 reads it, with the same scale and flip.
        FileOpen(10, workdir & "\tmp.f10", OpenMode.Input)

        Input(10, t2)
        Input(10, LL)
        Input(10, d)
        Input(10, dy)
        Input(10, C)
        MAGX = 510.0 / d
        MAGY = 336.0 / dy

        k1 = 0
        Do Until EOF(10)

            Input(10, t2)
            Input(10, LL)
            For J = 1 To LL
                Input(10, x2(J))
                Input(10, y2(J))
            Next
            Input(10, C)
            If Mid(C, 1, 1) <> "E" Then
                If k1 = 50 Then
                    MsgBox("点数が50オーバ")
                    Exit Do
                End If
                k1 = k1 + 1
                For J = 1 To LL
                    X1(k1, J) = x2(J) * MAGX
                    Y1(k1, J) = (80 - y2(J)) * MAGY
                Next
                ti1(k1) = LL
                c1(k1) = C
            End If

        Loop
        FileClose(10)

        Exit Sub

ERR1:
        FileClose(10)

        MsgBox("結果表示の「３軸図とアニメ」実行後でなければ表示できません。")
        Dispose()

    End Sub

    ''' <summary>
    ''' Draws the records as Form31's MEMORI does: a one-point record as its label, the others as
    ''' lines. Drawn on every repaint, so the figure comes back after the window is covered.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint

        Dim myPen4 As Pen = New Pen(Color.Black)
        Dim font1 As Font = New System.Drawing.Font("ＭＳ 明朝", 9)
        Dim sb As SolidBrush = New SolidBrush(Color.Blue)

        e.Graphics.TranslateTransform(73.95, 52.5)
        For n = 1 To k1
            If ti1(n) = 1 Then
                e.Graphics.DrawString(c1(n), font1, sb, X1(n, 1), Y1(n, 1))
            Else
                For m = 2 To ti1(n)
                    e.Graphics.DrawLine(myPen4, X1(n, m - 1), Y1(n, m - 1), X1(n, m), Y1(n, m))
                Next
            End If
        Next

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        fx.Show()
        Dispose()
    End Sub
End Class
