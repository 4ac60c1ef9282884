''' <summary>
''' Estimates by Monte Carlo simulation how many random draws are needed to collect all kinds of an
''' item, or to get one wanted kind, and shows the result as text, a cost and a graph. Button1_Click
''' fills a table of simulated trials one draw per round and counts, for each round, how many trials
''' have succeeded so far. Those per-round counts feed the percentage list in RichTextBox1, the
''' 99.7% draw count and cost, and the curve drawn into PictureBox1. Button5 saves the RichTextBox1
''' list as CSV, Button4 copies the graph, and CLS clears all outputs at load and on Button2.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CLS()
        RadioButton1.Checked = True
        RadioButton4.Checked = True


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        '計算実行
        Dim Size As Integer
        Dim Size_KouhoSU As Integer
        Dim COMPL_FG As Boolean = True
        Dim WORKCOUNT As Integer

        '100(%) * / 1(000) / 1(000)
        Dim NoCount As Integer = 100
        ' Row j is one simulated trial and column k records whether kind k has been drawn in it;
        ' rows are never reset, so the flags accumulate across rounds.
        Dim HTable(10000000, 50) As Boolean
        Dim HCount(1000) As Integer

        Dim COMPL_OK As Boolean
        Dim R As System.Random
        Dim j As Integer
        Dim WORK999 As Integer
        Dim WORKRND As Integer
        Dim bmp As Bitmap
        Dim g As Graphics

        'フォントオブジェクトを作成
        Dim f16 As Font
        Dim f12 As Font

        ' The seed comes from the current millisecond, so two runs started in different
        ' milliseconds give different results.
        R = New System.Random(Now.Millisecond)


        WORK999 = 0

        Size = Integer.Parse(CStr(NumericUpDown1.Value))
        ' One round per draw, ten draws per kind: 5 kinds gives 50 rounds.
        NoCount = Size * 10

        If RadioButton1.Checked Then
            COMPL_FG = True
        Else
            COMPL_FG = False
        End If
        If RadioButton3.Checked Then
            ' Number of simulated trials; more trials give smoother percentages but take longer.
            Size_KouhoSU = 10000000
        Else
            Size_KouhoSU = 10000
        End If



        '乱数を取り出す
        For i = 0 To NoCount - 1
            ' Progress shown before each round, e.g. i = 25 of 50 shows 50%.
            RichTextBox1.Text = "計算中（" + CInt(((i * 100) / NoCount)).ToString + "%）"
            RichTextBox1.Update()
            For j = 0 To Size_KouhoSU - 1
                ' Adds exactly one draw to every trial, so after round i each trial holds i + 1
                ' draws.
                WORKRND = R.Next(0, Size)
                HTable(j, WORKRND) = True
            Next
            For j = 0 To Size_KouhoSU - 1

                COMPL_OK = False
                WORKCOUNT = 0
                ' In complete mode a trial succeeds only when every one of the Size kinds has been
                ' seen; otherwise kind 0 stands for the wanted item and one hit is enough.
                If COMPL_FG = True Then

                    For a = 0 To Size - 1
                        If HTable(j, a) = True Then
                            WORKCOUNT += 1
                        End If
                    Next
                    If WORKCOUNT = Size Then COMPL_OK = True
                Else

                    '全部検索ではなくBit判定だけで計算
                    If HTable(j, 0) = True Then COMPL_OK = True

                End If
                ' HCount(i) is the number of trials that succeeded within i + 1 draws.
                If COMPL_OK = True Then HCount(i) += 1

            Next j
        Next i

        RichTextBox1.Text = ""
        For j = 1 To NoCount
            ' Each row reads "draws,percent", e.g. 9970 of 10000 trials gives 99.700.
            RichTextBox1.Text = RichTextBox1.Text + j.ToString() + "," + (HCount(j - 1) * 100.0 / Size_KouhoSU).ToString("F3") + vbCrLf
        Next
        For i = NoCount - 1 To 0 Step -1
            ' The scan runs downward, so every lower qualifying index overwrites the value and
            ' WORK999 ends as the smallest draw count reaching 99.7%.
            If HCount(i) * 100.0 / Size_KouhoSU >= 99.7 Then WORK999 = i + 1

        Next
        ' A 99.7% draw count is only reported when the last simulated round reaches it; otherwise
        ' the result is outside the simulated range.
        If (HCount(NoCount - 1) * 100.0 / Size_KouhoSU) >= 99.7 Then
            lblKekka.Text = "計算結果" + vbCrLf + "99.7％の確率で手に入れるには " + WORK999.ToString + " 回以上" + vbCrLf + vbCrLf + Size.ToString() + " 回での入手確率：" + (HCount(Size - 1) * 100.0 / Size_KouhoSU).ToString("F3") + " %" + vbCrLf + vbCrLf
            ' Size of 4 or more gives at least 40 rounds, so HCount(34) for 35 draws exists.
            If Size >= 4 Then
                lblKekka.Text += "映画の入場者特典の場合：" + vbCrLf + "(１日4回 x 7日)28 回での確率：" + (HCount(27) * 100.0 / Size_KouhoSU).ToString("F3") + " %" + vbCrLf + "(１日5回 x 7日)35 回での確率：" + (HCount(34) * 100.0 / Size_KouhoSU).ToString("F3") + " %"

            End If

            Label3.Text = "・選べる場合　　：" + vbCrLf + "・ランダムの場合："

            ' First line is the unit price, second is the price times the 99.7% draw count.
            TextBox1.Text = NumericUpDown2.Value.ToString("c") + vbCrLf + (Integer.Parse(CStr(NumericUpDown2.Value)) * WORK999).ToString("C")


        Else
            lblKekka.Text = "計算結果" + vbCrLf + "計算範囲外" + vbCrLf + vbCrLf
            Label3.Text = "・選べる場合　　：" + vbCrLf + "・ランダムの場合："


            ' Without a 99.7% result, the cost of NoCount + 1 draws is shown as a lower bound.
            TextBox1.Text = NumericUpDown2.Value.ToString("c") + "　　" + vbCrLf + (Integer.Parse(CStr(NumericUpDown2.Value)) * (NoCount + 1)).ToString("C") + "以上"
        End If


        'グラフ生成
        bmp = New Bitmap(PictureBox1.Width, PictureBox1.Height)


        g = Graphics.FromImage(bmp)

        'フォントオブジェクトを作成
        f16 = New Font("MS UI Gothic", 16)      'フォントファミリ名、サイズ
        f12 = New Font("MS UI Gothic", 12)      'フォントファミリ名、サイズ
        Dim KEIHOU As String
        If RadioButton1.Checked = True Then
            KEIHOU = Size.ToString() + "種類のランダムが自力コンプする確率"
        Else
            KEIHOU = Size.ToString() + "種類ランダムから欲しいの1種があたる確率"
        End If

        g.FillRectangle(Brushes.White, 0, 0, 400, 400)

        Dim I1 As Integer
        '周り
        For I1 = 50 To 350 Step 60
            g.DrawLine(Pens.Silver, I1, 50, I1, 350)
            g.DrawLine(Pens.Silver, 50, I1, 350, I1)
            g.DrawString((100 - (I1 - 50) / 3).ToString, f16, Brushes.Gray, 10, I1 - 6)
            g.DrawString(CInt((I1 - 50) * Size / 30).ToString, f16, Brushes.Gray, I1 - 12, 360)

        Next
        '枠組み
        g.DrawRectangle(Pens.DarkGray, 50, 50, 300, 300)
        g.DrawString("/%", f16, Brushes.DimGray, 10, 20)
        g.DrawString("/回", f16, Brushes.DimGray, 360, 340)
        g.DrawString(KEIHOU, f12, Brushes.Black, 60, 20)

        For I1 = 1 To NoCount - 1
            ' Each draw takes 30 / Size pixels, so NoCount draws fill the 300-pixel width, and
            ' each percent is 3 pixels up from the bottom edge at 350.
            g.DrawLine(Pens.Black, 50 + (CInt((I1 * 30) / Size)), 350 - CInt(HCount(I1 - 1) * 100.0 / Size_KouhoSU) * 3, 50 + (CInt(((I1 + 1) * 30) / Size)), 350 - CInt(HCount(I1) * 100.0 / Size_KouhoSU) * 3)

        Next

        'Graphicsオブジェクトを破棄する
        g.Dispose()

        f16.Dispose()
        f12.Dispose()
        PictureBox1.Image = bmp


    End Sub

    Private Sub CLS()
        PictureBox1.Image = Nothing
        RichTextBox1.Text = ""
        Label3.Text = ""
        lblKekka.Text = "計算結果"
        TextBox1.Text = ""

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        CLS()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        'クリップボードにコピー
        Try
            ' Any exception, for example when no graph has been drawn yet, is ignored.
            Clipboard.SetImage(Me.PictureBox1.Image)
        Catch
        End Try

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        Dim SF As New SaveFileDialog()

        SF.Filter = "csvFile(*.csv;*.CSV)|*.csv;*.CSV|すべてのファイル(*.*)|*.*"

        'Mydocumentsをデフォルトで表示するのをやめた
        '[ファイルの種類]に表示される選択肢を指定する
        '指定しないとすべてのファイルが表示される
        SF.FilterIndex = 1
        'タイトルを設定する
        SF.Title = "セーブするファイル名を入力してください"


        If SF.ShowDialog() = DialogResult.OK Then
            Console.WriteLine(SF.FileName)
            ' The True argument appends, so saving to an existing file adds the list after its
            ' current contents.
            Dim objWrite As New System.IO.StreamWriter(SF.FileName, True, System.Text.Encoding.GetEncoding("ASCII"))

            objWrite.Write(RichTextBox1.Text)

            objWrite.Close()
        End If

    End Sub

End Class
