''' <summary>
''' Copies six fixed support files from the source folder in TextBox1 to the destination folder in
''' TextBox2 and reports completion or a copy error in a message box. On load the destination box is
''' filled from the shared filename2, and each copy attempt writes the destination back into it;
''' Label2 serves as the browse button for the source folder.
''' </summary>
Public Class Form1x

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化を InitializeComponent() 呼び出しの後で追加します。

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim filename(5) As String


        filename(0) = "fpt-ch.exe"
        filename(1) = "gcsh-ch.exe"
        filename(2) = "channelx.chm"
        filename(3) = "FCT1C.DAT"
        filename(4) = "BIWAKOC.DAT"
        filename(5) = "environ.f15"

        On Error GoTo ERR1
        ' Both folders are checked.
        If TextBox1.Text = " " Or TextBox1.Text = "" Or TextBox2.Text = " " Or TextBox2.Text = "" Then
            MsgBox("デイレクトリー参照エラーです。")
            Exit Sub
        End If
        filename2 = TextBox2.Text
        For i = 0 To 5
            ' The first failing copy jumps to ERR1 and ends the loop, and files already copied
            ' stay in place.
            FileCopy(TextBox1.Text & "\" & filename(i), TextBox2.Text & "\" & filename(i))

        Next

        MsgBox("付属ファイルのコピー完了")

        Exit Sub
ERR1:
        MsgBox("コピーのエラーです。")
        Exit Sub

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = FolderBrowserDialog1.SelectedPath
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Dispose()
    End Sub

    Private Sub Form1x_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Text = "付属ファイルコピー"
        Label1.Text = "コピー元デイレクトリー（解凍先ディレクトリー）"
        Label2.Text = "参照．．．"
        Label3.Text = "コピー先デイレクトリー (使用ディレクトリー) "
        TextBox2.Text = filename2
        Button1.Text = "コピー実行"
        Button2.Text = "戻る"

    End Sub
End Class
