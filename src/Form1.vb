''' <summary>
''' A form that drives a hearing-threshold run through text files and plots the results. The first
''' button checks the entries and writes config.txt. Key presses then write a state code to
''' judge.txt: -1 while Space is held, 1 when it is released, and -2 when Ctrl aborts. The second
''' button reads the result file named by the ID into the Hz and dB arrays and draws it on a
''' log-frequency grid. The third button draws a smoothed version of those arrays. It needs a
''' successful read by the second button first.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Set to 1 only after a complete read by Button2, and cleared by button1; Button3 refuses to
    ''' run unless it is 1.
    ''' </summary>
    Private read As Integer
    ''' <summary>
    ''' State code written to judge.txt: 0 after setup, -1 while Space is down, 1 on Space release,
    ''' -2 after a Ctrl abort, which blocks further Space handling until button1 resets it.
    ''' </summary>
    Private judge As Integer
    Private fName2 As String
    Private strTxt2 As String
    Private fName As String
    Private filename As String
    ''' <summary>
    ''' Number of data rows loaded into Hz and dB; the smoothing and drawing loops use only indices
    ''' below this.
    ''' </summary>
    Private count As Integer
    Private str() As String
    ''' <summary>
    ''' Busy flag around each judge.txt write; a write that throws exits with it still 1, so Space
    ''' writes stay blocked until button1 sets it back to 0.
    ''' </summary>
    Private ans As Integer
    ''' <summary>
    ''' Fixed 1001-slot buffers, so a result file with more data rows throws during the read and the
    ''' load is reported as failed.
    ''' </summary>
    Private Hz(1000) As Double
    Private dB(1000) As Double

    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles button1.Click
        Dim strTxt As String

        read = 0

        ' Lets the form's KeyDown and KeyUp handlers see Space and Ctrl even while a text box has
        ' focus.
        Me.KeyPreview = True

        '学籍番号の入力がされているか？
        If textBox1.Text = "" Then
            MessageBox.Show("学籍番号を入力してください。")
            Exit Sub
        End If

        'パラメータの値が正常に設定されているか？
        If Not IsNumeric(textBox8.Text) OrElse CDbl(textBox8.Text) < 220 Then
            ' IsNumeric is checked first so that CDbl is never reached with text it cannot
            ' convert.
            MessageBox.Show("間隔の長さの設定が不正です。" & vbCrLf & vbCrLf & "220より大きい値を設定してください。")
            Exit Sub
        End If
        ' Val reads the leading number and gives 0 for non-numeric text, so blank fields pass this
        ' check.
        If Val(textBox5.Text) > Val(textBox6.Text) Then
            MessageBox.Show("提示周波数範囲の設定が不正です。" & vbCrLf & vbCrLf & "最小値と最大値が逆転しています。")
            Exit Sub
        End If

        'Config.txtへの書き込み
        Try
            ' Kept for Button2, which builds the result file path from this ID; the ID is captured
            ' only when setup succeeds.
            filename = textBox1.Text '全ファイル名
            fName = "C:\CCStudio_v3.1\MyProjects\Bekesy\Debug\input\config.txt"
            ' One value per line in a fixed order; textBox2 is not written here and appears only
            ' in the graph caption.
            strTxt = _
                         textBox1.Text & vbCrLf & _
                         textBox3.Text & vbCrLf & _
                         textBox4.Text & vbCrLf & _
                         textBox5.Text & vbCrLf & _
                         textBox6.Text & vbCrLf & _
                         textBox7.Text & vbCrLf & _
                         textBox8.Text & vbCrLf & _
                         TextBox9.Text
            My.Computer.FileSystem.WriteAllText(fName, _
                                                strTxt, False)
            Label3.Text = "C:\CCStudio_v3.1\MyProjects\Bekesy\Debug\input\config.txtへ保存しました"
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        '中断フラグの初期化
        ans = 0
        ' Clearing judge lifts a previous Ctrl abort, so Space is handled again.
        judge = 0
        '実験中の表示を初期化
        Label15.Text = "" '実験中
        Label27.Text = "　　　　　　　　　スペースキーを押してください" '操作方法

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '//////////////////////////////////////////////
        '実験データの読み込み
        '//////////////////////////////////////////////
        Dim graph As Graphics = PictureBox1.CreateGraphics()
        Dim matrix As New System.Drawing.Drawing2D.Matrix()
        Dim pen As New Pen(Color.Black, 1)
        Dim font1 As New Font("Arial", 12)

        Dim x_scale As Integer
        Dim y_scale As Integer

        Dim i As Integer '汎用

        Label3.Text = ""

        graph.Clear(Color.White)

        '//////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
        '以下ファイルからの読み込み
        '//////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
        Try
            ' The result file path is built from the ID saved by the last successful button1
            ' click, not from the current text box.
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("C:\CCStudio_v3.1\MyProjects\Bekesy\Debug\result1_1\" & filename & ".txt")
                MyReader.TextFieldType = FileIO.FieldType.Delimited
                MyReader.SetDelimiters(vbTab)
                '//////////////////////
                '行数取得
                '//////////////////////
                count = 0 'ここでカウントしとかないと後続の関数も影響を受ける
                ' Skips the header line before any data row is counted.
                MyReader.ReadLine() '１行空読みcount=0なのでOK
                While Not MyReader.EndOfData
                    str = MyReader.ReadFields
                    ' CInt rounds each field to the nearest integer, so fractional frequencies or
                    ' levels lose their fraction.
                    Hz(count) = CInt(str(0))
                    dB(count) = CInt(str(1))
                    count = count + 1
                End While
            End Using
        Catch ex As Exception
            ' Any missing file, bad field or overflow of the 1001-slot arrays lands here and
            ' leaves read unchanged.
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        '正常に読み込まれた
        read = 1

        '//////////////////////
        'グラフ描画(軸)
        '//////////////////////
        'グラフ変数(軸)
        Dim x_width As Long = 702
        Dim y_width As Long = 400
        x_scale = 78 '描きたい幅を78pixelに設定
        y_scale = 100
        '軸描画
        graph.DrawString(textBox1.Text & "　" & textBox2.Text, font1, Brushes.Black, 10, 520)
        ' Moves the origin to the plot's lower-left corner; y values are negated below because
        ' screen y grows downward.
        matrix.Translate(100, 430)
        graph.Transform = matrix
        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot 'y軸用
        For i = 0 To 9
            graph.DrawLine(pen, i * x_scale, 0, i * x_scale, -y_width) 'y軸用
            ' Gridline i is labelled 1000*2^(i-4) Hz: i=0 gives 62.5, i=4 gives 1000 and i=9 gives
            ' 32000, with 78 pixels per octave.
            graph.DrawString(CStr(1000 * (2 ^ (i - 4))), font1, Brushes.Black, i * x_scale - 22, 15)
            If i = 4 Then
                graph.DrawString("Frequency [Hz]", font1, Brushes.Black, i * x_scale - 35, 50)
            End If
        Next
        graph.DrawLine(pen, 0, 0, x_width, 0) 'x軸軸
        For i = 0 To 4
            graph.DrawLine(pen, 0, -i * y_scale, x_width, -i * y_scale) 'x軸用
        Next
        graph.DrawString("-20.0", font1, Brushes.Black, -50, -10)
        graph.DrawString("  0.0", font1, Brushes.Black, -50, -110)
        graph.DrawString(" 20.0", font1, Brushes.Black, -50, -210)
        graph.DrawString(" 40.0", font1, Brushes.Black, -50, -310)
        graph.DrawString(" 60.0", font1, Brushes.Black, -50, -410)

        '///////////////////////
        'データ描画
        '///////////////////////
        Dim i_x_1st As Integer
        Dim i_y_1st As Integer
        Dim i_x_2nd As Integer
        Dim i_y_2nd As Integer
        For i = 0 To count - 2
            ' X is the octave distance from 62.5 Hz times 78 pixels; for example 2000 Hz gives
            ' log2(2)+4 = 5 octaves, which is 390 pixels.
            i_x_1st = CInt((Math.Log(Hz(i) / 1000) / Math.Log(2) + 4) * x_scale)
            ' 100 pixels per 20 dB, offset so that -20 dB sits on the x axis; 0 dB maps to 100
            ' pixels up and 60 dB to 400.
            i_y_1st = CInt(dB(i) * y_scale / 20 + y_scale)
            i_x_2nd = CInt((Math.Log(Hz(i + 1) / 1000) / Math.Log(2) + 4) * x_scale)
            i_y_2nd = CInt(dB(i + 1) * y_scale / 20 + y_scale)
            graph.DrawLine(Pens.Black, i_x_1st, -i_y_1st, i_x_2nd, -i_y_2nd)
        Next

        'y軸線
        matrix.Translate(-80, -100)
        ' The translation is applied in the already-shifted coordinates, so the label origin ends
        ' up left of the axis near the top grid line, and the -90 rotation makes the text run
        ' upward.
        matrix.Rotate(-90)
        graph.Transform = matrix
        graph.DrawString("Sound pressure level [dB]", font1, Brushes.Black, 0, 0)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        '///////////////////////////////////////////////////////////////////////////////////////////////
        '読み込んだデータを平滑化する
        '///////////////////////////////////////////////////////////////////////////////////////////////
        Dim graph As Graphics = PictureBox1.CreateGraphics()
        Dim matrix As New System.Drawing.Drawing2D.Matrix()
        Dim pen As New Pen(Color.Black, 1)
        Dim font1 As New Font("Arial", 12)

        Dim x_scale As Integer
        Dim y_scale As Integer

        Dim i As Integer '汎用

        'グラフ変数(軸)
        Dim x_width As Long = 702
        Dim y_width As Long = 400

        'グラフ変数(データ)
        Dim i_x_1st As Integer
        Dim i_y_1st As Integer
        Dim i_x_2nd As Integer
        Dim i_y_2nd As Integer
        Dim Y_Avg(1000) As Double

        '本処理開始
        If read <> 1 Then
            MessageBox.Show("実験結果が読み込まれていません。")
            Exit Sub
        End If
        ' With fewer than 7 points the averaging loop would compute nothing, and the edge fill
        ' would read Y_Avg before any value was set.
        If count < 7 Then
            MessageBox.Show("平滑化には7点以上のデータが必要です。")
            Exit Sub
        End If

        graph.Clear(Color.White) '読み込みで実行している場合、配列dBの内容が変わっているので消す
        Label3.Text = ""
        x_scale = 78 '描きたい幅を78pixelに設定
        y_scale = 100
        '軸描画
        graph.DrawString(textBox1.Text & "　" & textBox2.Text, font1, Brushes.Black, 10, 520)
        matrix.Translate(100, 430)
        graph.Transform = matrix
        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot 'y軸用
        For i = 0 To 9
            graph.DrawLine(pen, i * x_scale, 0, i * x_scale, -y_width) 'y軸用
            graph.DrawString(CStr(1000 * (2 ^ (i - 4))), font1, Brushes.Black, i * x_scale - 22, 15)
            If i = 4 Then
                graph.DrawString("Frequency [Hz]", font1, Brushes.Black, i * x_scale - 35, 50)
            End If
        Next
        graph.DrawLine(pen, 0, 0, x_width, 0) 'x軸軸
        For i = 0 To 4
            graph.DrawLine(pen, 0, -i * y_scale, x_width, -i * y_scale) 'x軸用
        Next
        graph.DrawString("-20.0", font1, Brushes.Black, -50, -10)
        graph.DrawString("  0.0", font1, Brushes.Black, -50, -110)
        graph.DrawString(" 20.0", font1, Brushes.Black, -50, -210)
        graph.DrawString(" 40.0", font1, Brushes.Black, -50, -310)
        graph.DrawString(" 60.0", font1, Brushes.Black, -50, -410)

        '平滑化
        For i = 3 To count - 4
            ' Centered 7-point moving average of the loaded dB values; dB itself is never changed,
            ' so repeated clicks give the same curve.
            Y_Avg(i) = (dB(i - 3) + dB(i - 2) + dB(i - 1) + dB(i) + dB(i + 1) + dB(i + 2) + dB(i + 3)) / 7
        Next
        ' The first three points have no full window, so they copy the first computed average.
        Y_Avg(0) = Y_Avg(3)
        Y_Avg(1) = Y_Avg(3)
        Y_Avg(2) = Y_Avg(3)
        ' The same fill for the last three points. With count = 7, only index 3 is computed and
        ' every point takes its value.
        Y_Avg(count - 1) = Y_Avg(count - 4)
        Y_Avg(count - 2) = Y_Avg(count - 4)
        Y_Avg(count - 3) = Y_Avg(count - 4)

        '//////////////////////
        'データ描画
        '//////////////////////
        For i = 0 To count - 2
            i_x_1st = CInt((Math.Log(Hz(i) / 1000) / Math.Log(2) + 4) * x_scale)
            i_y_1st = CInt(Y_Avg(i) * y_scale / 20 + y_scale)
            i_x_2nd = CInt((Math.Log(Hz(i + 1) / 1000) / Math.Log(2) + 4) * x_scale)
            i_y_2nd = CInt(Y_Avg(i + 1) * y_scale / 20 + y_scale)
            graph.DrawLine(Pens.Black, i_x_1st, -i_y_1st, i_x_2nd, -i_y_2nd)
        Next

        'y軸線
        matrix.Translate(-80, -100)
        matrix.Rotate(-90)
        graph.Transform = matrix
        graph.DrawString("Sound pressure level [dB]", font1, Brushes.Black, 0, 0)
    End Sub

    '測定中と操作方法の変更
    '中断処理
    Private Sub Form1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' Only Space release is handled; Ctrl release does nothing.
        If e.KeyCode = Keys.Space Then
            ' After an abort, releasing Space only shows the restart message and writes nothing.
            If judge = -2 Then
                Label15.Text = "測定中止"
                Label27.Text = "測定を再開するには，「2.3.3 測定の手順」の１からやり直してください"
            Else
                ' Set even when a write is in progress, so the next successful write reports the
                ' latest state.
                judge = 1
                If ans = 0 Then
                    ans = 1
                    'judge.txtへの書き込み
                    Try
                        fName2 = "C:\CCStudio_v3.1\MyProjects\Bekesy\Debug\input\judge.txt"
                        ' The file holds just the code and a trailing space, for example "1 ", and
                        ' is overwritten on each write.
                        strTxt2 = judge & " "
                        My.Computer.FileSystem.WriteAllText(fName2, strTxt2, False)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        Exit Sub
                    End Try
                    Label15.Text = "測定中…"
                    Label27.Text = ""
                    ans = 0
                End If
            End If
        End If
    End Sub
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.ControlKey Then
            ' Raised before the write so a Space event cannot write while the abort is being
            ' recorded.
            ans = 1
            judge = -2
            Label15.Text = "測定中止"
            Label27.Text = "測定を再開するには，「2.3.3 測定の手順」の１からやり直してください"
            Try
                fName2 = "C:\CCStudio_v3.1\MyProjects\Bekesy\Debug\input\judge.txt"
                strTxt2 = judge & " "
                My.Computer.FileSystem.WriteAllText(fName2, strTxt2, False)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
            ans = 0
        ElseIf e.KeyCode = Keys.Space AndAlso judge <> -2 Then
            ' Auto-repeat while Space is held raises KeyDown again, so -1 is rewritten until the
            ' key is released.
            judge = -1
            If ans = 0 Then
                ans = 1
                '実験中の表示
                Label15.Text = "測定中…"
                Label27.Text = ""
                Try
                    fName2 = "C:\CCStudio_v3.1\MyProjects\Bekesy\Debug\input\judge.txt"
                    strTxt2 = judge & " "
                    My.Computer.FileSystem.WriteAllText(fName2, strTxt2, False)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
                ' Reached only when the write succeeded; on failure ans stays 1 and later Space
                ' presses write nothing.
                ans = 0
            End If
        End If
    End Sub

End Class
