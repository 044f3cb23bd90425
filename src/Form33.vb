''' <summary>
''' Shows and edits the program's environment settings, which are read from environ.f14 and
''' environ.f15 in workdir and written back to both. Loading fills text boxes from ten "NAME=value"
''' lines of environ.f14 and from the eight comma-separated fields on the twelfth line of
''' environ.f15. The first eleven lines of environ.f15 are kept in B2 and rewritten unchanged.
''' Saving rebuilds each line from the fixed prefixes in B1, so load and save must agree on entry
''' order and field layout. Save and cancel both show fx and dispose this form, and a combo box with
''' Button4 copies a named sample section out of fptsamp.txt into the folder held in filename2.
''' </summary>
Public Class Form33
    ''' <summary>
    ''' On load, b holds the ten environ.f14 values, taken from after their "="; on save, it holds
    ''' the full "NAME=value" lines.
    ''' </summary>
    Dim b(9) As String
    ''' <summary>
    ''' B1 holds ten-character key prefixes, each ending in "=". B2 keeps the first eleven lines of
    ''' environ.f15 verbatim so they can be written back as they were.
    ''' </summary>
    Dim B1(9), B2(10) As String

    Private Sub Form33_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 9000 * formscalex
        Me.Height = 6800 * formscaley
        Me.Left = 0
        Me.Top = 0
        Me.Text = "環境設定"
        ' Each item starts with a sample name padded to ten characters, because the selection
        ' handler takes the first ten characters, trimmed, as the name. The blank items separate
        ' groups and yield an empty name.
        ComboBox1.Items.Add("f5        (ポンプ)")
        ComboBox1.Items.Add("f52       (ポンプ)")
        ComboBox1.Items.Add("f53       (ポンプ,弁付逆流)")
        ComboBox1.Items.Add("f54       (ポンプ回転数制御)")
        ComboBox1.Items.Add("f5b       (ポンプ,弁)")
        ComboBox1.Items.Add("f5d       (ポンプ起動)")
        ComboBox1.Items.Add("f5dr      (ポンプ起動,ONOFF制御)")
        ComboBox1.Items.Add("f5p       (ポンプ起動 チェキ弁)")
        ComboBox1.Items.Add("f5py      (ポンプ起動 チェキ弁)")
        ComboBox1.Items.Add("f5px      (ポンプ締切 弁開)")
        ComboBox1.Items.Add("f5w       (ポンプ締切 弁閉-開-閉)")
        ComboBox1.Items.Add("f5x       (チェッキ弁,閉-->開)")
        ComboBox1.Items.Add("f5aa      (ポンプ起動,ループ配管)")
        ComboBox1.Items.Add("loop      (ループ配管)")
        ComboBox1.Items.Add("f5bb      (ポンプ)")
        ComboBox1.Items.Add("ina       (各社比較)")
        ComboBox1.Items.Add("mizu0.dat (ポンプ、仮想管路)")
        ComboBox1.Items.Add("f5e       (二相流)")
        ComboBox1.Items.Add("f5g       (水柱分離)")
        ComboBox1.Items.Add("f5i       (二相流)")
        ComboBox1.Items.Add("f5f       (弁と水柱分離)")
        ComboBox1.Items.Add("f5h       (水柱分離)")
        ComboBox1.Items.Add("f5xy      (弁と水柱分離)")
        ComboBox1.Items.Add("f5co.dat  (水柱分離)")
        ComboBox1.Items.Add("f52p.dat  (二相流)")
        ComboBox1.Items.Add("f5z       (空気弁)")
        ComboBox1.Items.Add("f5y       (空気管)")
        ComboBox1.Items.Add("f5q       (ベッセル)")
        ComboBox1.Items.Add("f5cc      (ポンプONOFF制御)")
        ComboBox1.Items.Add("f5ff      (空気弁,UPHEAD)")
        ComboBox1.Items.Add("d5gg      (ダウンサージ)")
        ComboBox1.Items.Add("f5hh      (アップサージ) ")
        ComboBox1.Items.Add("singuu.dat(ポンプ停止、サージ)")
        ComboBox1.Items.Add("ooeda.dat (ポンプ起動,サージ)")
        ComboBox1.Items.Add("f5ii      (開水路+管路+ポンプ)")
        ComboBox1.Items.Add("f5l       (管の遷移水路,=FCT11.DAT)")
        ComboBox1.Items.Add("f5lr      (管の遷移水路,=FCT11R.DAT)")
        ComboBox1.Items.Add("f5jj      (管の遷移水路,=FCT12.DAT)")
        ComboBox1.Items.Add("f5kk      (管路,80)")
        ComboBox1.Items.Add("f5ll      (管路,78)")
        ComboBox1.Items.Add("f5za      (管路,44,F5ZA1)")
        ComboBox1.Items.Add("f5pp      (管路,52)")
        ComboBox1.Items.Add("f5qq      (管路,18)")
        ComboBox1.Items.Add("f5yoku    (ポンプ可動翼)")
        ComboBox1.Items.Add("f5yokur   (ポンプ可動翼ＰＩＤ)")
        ComboBox1.Items.Add("taijyu.dat(血液循環,ｽﾃｰｼｮﾝ別解法)")
        ComboBox1.Items.Add("")
        ComboBox1.Items.Add("f5a       (タービン,調速機付)")
        ComboBox1.Items.Add("f5k       (タービン)")
        ComboBox1.Items.Add("")
        ComboBox1.Items.Add("f5j       (開水路,流量が0)")
        ComboBox1.Items.Add("fct.dat   (開水路)")
        ComboBox1.Items.Add("fct1.dat  (開水路下流端流量が0)")
        ComboBox1.Items.Add("fct2.dat  (開水路上流端流量が3.66)")
        ComboBox1.Items.Add("fct3.dat  (開水路下流端流量ＰＩＤ)")
        ComboBox1.Items.Add("fct4.dat  (開水路ゲート,1200L)")
        ComboBox1.Items.Add("fct5.dat  (開水路ゲート)")
        ComboBox1.Items.Add("fct7.dat  (開水路上流端流量ＰＩＤ)")
        ComboBox1.Items.Add("fct8.dat  (開水路OVER)")
        ComboBox1.Items.Add("fct9.dat  (開水路OVER)")
        ComboBox1.Items.Add("fct10.dat (開水路損失)")
        ComboBox1.Items.Add("fct11.dat (開水路円形,=F5L)")
        ComboBox1.Items.Add("fct11r.dat(開水路円形,=F5LR)")
        ComboBox1.Items.Add("fct12.dat (開水路円形,=F5JJ)")
        ComboBox1.Items.Add("f5dd      (管路+開水路)")
        ComboBox1.Items.Add("f5ee      (開水路+管路)")
        ComboBox1.Items.Add("fct13.dat (仮想水路)")
        ComboBox1.Items.Add("fct14.dat (遷移水路,220m)")
        ComboBox1.Items.Add("fct15.dat (遷移水路,220m)")
        ComboBox1.Items.Add("fct17.dat (遷移水路,22m)")
        ComboBox1.Items.Add("biwako.dat(琵琶湖､淀川水系)")
        ComboBox1.Items.Add("")
        ComboBox1.Items.Add("f5u       (熱伝導)")
        ComboBox1.Items.Add("f5c       (熱伝導)")
        ComboBox1.Items.Add("")
        ComboBox1.Items.Add("f5m       (圧力脈動,管路)")
        ComboBox1.Items.Add("f5yz      (圧力脈動,空気)")
        ComboBox1.Items.Add("ppc.dat   (圧力脈動,空気)")
        ComboBox1.Items.Add("")
        ComboBox1.Items.Add("pln1.dat  (管網)")
        ComboBox1.Items.Add("pln2.dat  (管網)")
        ComboBox1.Items.Add("pln3.dat  (管網)")
        ComboBox1.Items.Add("pln4.dat  (管網,管路,94)")
        ComboBox1.Items.Add("pln6.dat  (管網,指定動水位)")

        TextBox5.Visible = False
        TextBox8.Visible = False
        TextBox11.Visible = False
        TextBox12.Visible = False
        TextBox13.Visible = False
        TextBox14.Visible = False
        TextBox15.Visible = False
        TextBox16.Visible = False
        TextBox17.Visible = False
        ' Every prefix is ten characters wide, so a saved line such as "     IBAK=3" has its "="
        ' at position 10 and the load reads the value from position 11.
        B1(0) = "   FONDIR="
        B1(1) = "     IBAK="
        B1(2) = "     ISUB="
        B1(3) = "     IGEN="
        B1(4) = "     IVAL="
        B1(5) = "     IHIG="
        B1(6) = "  PASSWOR="
        B1(7) = " PASSWORD="
        B1(8) = "         ="
        B1(9) = "         ="
        Label3.Visible = False
        TextBox0.Visible = False
        TextBox4.Visible = False
        Label7.Visible = False
        TextBox10.Visible = False
        Label9.Visible = False
        ComboBox1.Visible = False
        Label10.Visible = False
        Label11.Visible = False
        Button4.Visible = False
        Try
            FileOpen(14, workdir + "\" + "environ.f14", OpenMode.Input)
            For J = 0 To 9
                Input(14, a)
                isu = InStr(a, "=")
                ' Entries 1 to 6 go through Val, which keeps only a leading number: "12abc"
                ' becomes 12 and non-numeric text becomes 0. Entries 0 and 7 to 9 keep their text.
                ' A line without "=" gives InStr 0, so Mid returns the whole line.
                If J > 0 And J < 7 Then
                    b(J) = Val(Mid(a, isu + 1))
                Else
                    b(J) = Mid(a, isu + 1)

                End If
            Next J
            FileClose(14)
            TextBox0.Text = b(0)
            TextBox1.Text = b(1)
            TextBox2.Text = b(2)
            TextBox3.Text = b(3)
            TextBox4.Text = b(4)
            TextBox5.Text = b(5)
            TextBox6.Text = b(6)
            TextBox7.Text = b(7)
            TextBox8.Text = b(8)
            TextBox9.Text = b(9)
        Catch ex As Exception
            ' If environ.f14 is missing or holds fewer than ten entries, the form shows fx and
            ' disposes itself without displaying the settings.
            FileClose(14)
            fx.Show()
            Me.Dispose()
            Exit Sub

        End Try
        Try
            FileOpen(15, workdir + "\" + "environ.f15", OpenMode.Input)
            ' The first eleven lines are kept as raw text, and only the twelfth holds the eight
            ' fields read next.
            For J = 0 To 10
                B2(J) = LineInput(15)
            Next J
            Input(15, filename2)
            Input(15, OOKISA)
            Input(15, ookisax)
            Input(15, ookisay)
            Input(15, ookisa1)
            Input(15, L5)
            Input(15, L6)
            Input(15, L7)
            FileClose(15)
            TextBox10.Text = filename2
            TextBox11.Text = OOKISA
            TextBox12.Text = ookisax
            TextBox13.Text = ookisay
            TextBox14.Text = ookisa1
            TextBox15.Text = L5
            TextBox16.Text = L6
            TextBox17.Text = L7
            Exit Sub
        Catch ex As Exception
            ' A failure in environ.f15 is silent: the form stays open and TextBox10 to TextBox17
            ' are not filled, though any globals read before the failure keep their new values.
            FileClose(15)
            Exit Sub
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Any runtime error from here jumps to ERR1, which reports an input error, closes both
        ' units and leaves the form open.
        On Error GoTo ERR1
        ' TextBox7 is compared with two fixed strings. Any other entry triggers the trial-version
        ' notice and is replaced by a single space, which is then saved as the PASSWORD entry.
        If TextBox7.Text = "\\671330" = True Or TextBox7.Text = "\\133010" = True Then
        Else
            MsgBox("開水路流体解析の体験版")
            TextBox7.Text = " "
        End If

        b(0) = B1(0) + TextBox0.Text
        ' Numeric entries are rewritten through Val, so "7x" in TextBox1 is stored as "
        ' IBAK=7" and empty text is stored as 0.
        b(1) = B1(1) & Val(TextBox1.Text)
        b(2) = B1(2) & Val(TextBox2.Text)
        b(3) = B1(3) & Val(TextBox3.Text)
        b(4) = B1(4) & Val(TextBox4.Text)
        b(5) = B1(5) & Val(TextBox5.Text)
        b(6) = B1(6) & Val(TextBox6.Text)
        b(7) = B1(7) + TextBox7.Text
        ' TextBox8 is hidden, so entry 8 is rewritten as it was loaded at startup.
        b(8) = B1(8) + TextBox8.Text
        b(9) = B1(9) + TextBox9.Text
        ' OpenMode.Output truncates environ.f14, and all ten lines are rewritten in the order the
        ' load reads them.
        FileOpen(14, workdir + "\" + "environ.f14", OpenMode.Output)
        For J = 0 To 9
            PrintLine(14, b(J))
        Next J
        FileClose(14)
        filename2 = TextBox10.Text
        ' These values pass through Val before they are written, so the record holds numbers even
        ' when the text boxes held other characters.
        OOKISA = Val(TextBox11.Text)
        ookisax = Val(TextBox12.Text)
        ookisay = Val(TextBox13.Text)
        ookisa1 = Val(TextBox14.Text)
        L5 = Val(TextBox15.Text)
        L6 = Val(TextBox16.Text)
        L7 = Val(TextBox17.Text)
        FileOpen(15, workdir + "\" + "environ.f15", OpenMode.Output)
        For J = 0 To 10
            ' The eleven kept lines are written first, so the record lands on the twelfth line
            ' where the load expects it.
            PrintLine(15, B2(J))
        Next J
        ' Field order must match the Input calls in the load, because this record is read back
        ' field by field at the commas; the folder is quoted, so a comma in it stays in it.
        a = """" & filename2 & """," & OOKISA & "," & ookisax & "," & ookisay & "," & ookisa1 & "," & L5 & "," & L6 & "," & L7
        PrintLine(15, a)
        FileClose(15)
        MsgBox("環境設定ファイルを保存しました。")

        ' After a successful save this form is disposed, so the next opening reloads both files.
        fx.Show()
        Me.Dispose()
        Exit Sub
ERR1:
        MsgBox("入力のエラーです")
        FileClose(14)
        FileClose(15)
        Exit Sub
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes without writing either file, so all edits are discarded.
        fx.Show()
        Me.Dispose()
        Exit Sub

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Only warns about a wrong entry; it neither saves nor changes TextBox7.
        If TextBox7.Text = "\\671330" = True Or TextBox7.Text = "\\133010" = True Then
        Else
            MsgBox("パスワードが間違っています。")

        End If


    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        On Error GoTo err1
        Dim m As MsgBoxResult
        ' FILENAME1 is set by the combo box handler as the folder in filename2 plus the selected
        ' sample name.
        m = MsgBox(FILENAME1 & " を作成しますか", MsgBoxStyle.OkCancel, "確認")
        If m = MsgBoxResult.Ok Then
            ' Each sample section in fptsamp.txt is located by a header line containing "."
            ' followed by the sample name and a space.
            FileOpen(11, workdir + "\" + "fptsamp.txt", OpenMode.Input)
            FileOpen(12, FILENAME1, OpenMode.Output)
            J = 0
            Do
                If EOF(11) = True Then
                    Exit Do
                End If
                a = LineInput(11)
                ' The trailing space keeps name prefixes apart: for FILENAME "f5", the search
                ' string ".f5 " does not match a line containing ".f52 ".
                If InStr(a, "." & FILENAME & " ") = 0 Then
                Else
                    J = J + 1
                End If
                ' On the first match, the line right after the header is read and discarded. Each
                ' following line is then copied to FILENAME1 until a line containing the asterisk
                ' run or the end of file is reached.
                If J = 1 Then
                    a = LineInput(11)
                    Do
20:                     If EOF(11) Then
                            ' Both exits jump straight to label 10, so J can reach 1 but never
                            ' more.
                            GoTo 10
                        End If

                        a = LineInput(11)
                        If InStr(a, "**********************") <> 0 Then
                            GoTo 10
                        Else
                            PrintLine(12, a)

                        End If
                    Loop
                End If
            Loop
10:         FileClose(11)
            FileClose(12)

            ' J is 0 here only when the whole file was scanned without a header match, and in that
            ' case FILENAME1 has been created empty.
            If J <> 1 Then
                MsgBox("該当のファイルは作成出来ません。" & FILENAME & " " & J)
            Else
            End If
        Else
            Exit Sub
        End If
        Exit Sub
err1:
        ' Reached when fptsamp.txt is absent or either file cannot be opened or written.
        MsgBox("実行デレクトリーに元データがないか、使用中のため作成できません。")
        FileClose(11)
        FileClose(12)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' "mizu0.dat (ポンプ、仮想管路)" gives "mizu0.dat", and "f5        (ポンプ)" gives "f5". The path
        ' uses filename2 as it is at selection time, so a folder chosen later applies only after
        ' the item is selected again.
        FILENAME = Trim(Mid(ComboBox1.Text, 1, 10))
        FILENAME1 = filename2 & "\" & FILENAME

    End Sub

    Private Sub TextBox9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox9.KeyPress
        ' Enter (character 13) in TextBox9 copies the folder text from TextBox10 into filename2
        ' without saving, so a later combo selection uses that folder.
        If e.KeyChar = Chr(13) Then
            filename2 = TextBox10.Text

        Else
        End If

    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click

        ' The chosen path only fills TextBox10. filename2 changes when the settings are saved or
        ' Enter is pressed in TextBox9.
        If (FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then

            TextBox10.Text = FolderBrowserDialog1.SelectedPath

        End If
    End Sub
End Class
