''' <summary>
''' 主画面 Form1 の仕事（JOBS.md の 1～12）と、それを支える分かれ道。
''' </summary>
Public Class Form1Tests
    Inherits GamenTest

    ''' <summary>
    ''' A fixed 種蒔き time, so that every expected stage time can be traced by hand from a known
    ''' start.
    ''' </summary>
    Private Const Hajime As String = "2026/12/15 9:05:00"

    ''' <summary>種v2.dat と畑ファイルを用意して起動する。</summary>
    Private Function TaneToKidou(ParamArray namae() As String) As Form1
        ' The seed file and the field file must exist before Kidou, because Form1_Load reads both
        ' while it loads.
        TaneSakusei()
        HatakeSakusei("畑1.dat", namae)
        Return Kidou()
    End Function

    '1 起動：新しいフォルダで 畑1.dat を作り、畑１を出す
    <Fact>
    Public Sub Kidou_AtarashiiFolder()
        TaneSakusei()
        ' No field file exists yet, so Form1 asks to create 畑1.dat; this queued OK answers that
        ' message.
        Kotaeru(DialogResult.OK)
        Dim f = Kidou()
        Assert.Equal({"畑1.dat と言う名のファイルがありませんので" & vbCr & "新たに作成します。"}, Deta)
        Assert.True(File.Exists("畑1.dat"))
        Assert.True(File.Exists("起動設定v2.dat"))
        ' The 35 entries come from the built-in seeds that Form2 writes; the 8 entries are the
        ' eight names in the startup settings.
        Assert.Equal(35, f.ComboBox1.Items.Count)
        Assert.Equal(8, f.ComboBox2.Items.Count)
        Assert.Equal("畑1.dat", f.Label2.Text)
        Assert.Equal("1", f.Label3.Text)
        Assert.Equal("1", f.Label4.Text)
        Assert.StartsWith("1 ", f.RichTextBox1.Text)
    End Sub

    '2 種を選ぶと種蒔きが今になり、各段階の時刻と曜日、水実が出る。計算・現在・確定
    <Fact>
    Public Sub TaneSentaku_YoteiKeisan()
        Dim f = TaneToKidou("")
        f.ComboBox1.SelectedItem = "やさがお"
        Assert.Equal("やさがお", f.TextBox1.Text)
        Dim maki = CDate(f.TextBox3.Text)
        ' Choosing a seed sets 種蒔き to the current time, so the test allows a five-second window.
        Assert.InRange(maki, Now.AddSeconds(-5), Now)
        ' For やさがお, 開花 comes 1 day 23:14 after 種蒔き.
        Assert.Equal(maki.AddDays(1).AddHours(23).AddMinutes(14), CDate(f.TextBox4.Text))
        Assert.Equal("10%～100% 85可　実１種４個", f.TextBox28.Text)

        f.TextBox3.Text = Hajime
        f.Button3.PerformClick()
        Assert.Equal({"火", "木", "金", "金", "月"}, {f.TextBox18.Text, f.TextBox19.Text, f.TextBox20.Text, f.TextBox21.Text, f.TextBox22.Text})
        ' 2026/12/15 9:05 plus 1 day 23:14 gives 2026/12/17 8:19 for 開花, and 落実 at 2026/12/21 3:58
        ' is 5 days 18:53 after 種蒔き.
        Assert.Equal({"2026/12/17 8:19:00", "2026/12/18 2:21:00", "2026/12/18 5:08:00", "2026/12/21 3:58:00"},
                     {f.TextBox4.Text, f.TextBox6.Text, f.TextBox7.Text, f.TextBox9.Text})

        '確定は種蒔きを写し、日付と時刻の揃った確定が種蒔きより優先する
        f.Button4.PerformClick()
        Assert.Equal(Hajime, f.TextBox2.Text)
        f.TextBox3.Text = "2026/12/01 0:00:00"
        f.Button3.PerformClick()
        ' Once TextBox2 holds a full date and time, calculating with a different 種蒔き puts
        ' TextBox2's time back into TextBox3.
        Assert.Equal(Hajime, f.TextBox3.Text)
        f.Button1.PerformClick()
        Assert.Equal(f.TextBox2.Text, f.TextBox3.Text)
        ' Button1 resets 確定 and 種蒔き to the same current time.
        Assert.InRange(CDate(f.TextBox3.Text), Now.AddSeconds(-5), Now)
    End Sub

    ' keisan：種が無ければ全部を初期表示に、確定が日時の形でなければ種蒔きを使う
    <Fact>
    Public Sub Keisan_TaneNashi_KakuteiNoKatachi()
        Dim f = TaneToKidou("やさがお")
        ' "12/1" is not a full date and time, so the calculation uses TextBox3, and 開花 matches the
        ' earlier 2026/12/17 8:19.
        f.TextBox2.Text = "12/1"
        f.TextBox3.Text = Hajime
        f.Button3.PerformClick()
        Assert.Equal("2026/12/17 8:19:00", f.TextBox4.Text)

        ' With no seed name, the calculation puts every box back to its placeholder text and
        ' empties the TextBox28 summary.
        f.TextBox1.Text = ""
        f.Button3.PerformClick()
        Assert.Equal({"上で種を選択", "確定、種蒔き時間", "種蒔き時間", "開花", "落実", ""},
                     {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text, f.TextBox4.Text, f.TextBox9.Text, f.TextBox28.Text})
    End Sub

    ' keisan：閉花（落実）が 0 日 0:00:00 の種はその段階が無く、箱は空
    <Fact>
    Public Sub Keisan_HeikaNashi()
        ' The day and time pairs are 開花 1 day, 閉花 0, 結実 2 days and 落実 0, entered by hand for this
        ' field.
        Dim f = TaneToKidou("自家種")
        f.TextBox10.Text = "1"
        f.TextBox11.Text = "0:00:00"
        f.TextBox12.Text = "0"
        f.TextBox13.Text = "0:00:00"
        f.TextBox14.Text = "2"
        f.TextBox15.Text = "0:00:00"
        f.TextBox16.Text = "0"
        f.TextBox17.Text = "0:00:00"
        f.TextBox3.Text = Hajime
        f.Button3.PerformClick()
        Assert.Equal("2026/12/16 9:05:00", f.TextBox4.Text)
        ' 結実 is expected at 2026/12/15 9:05 plus the 2 days in TextBox14, not 開花 plus 2 days.
        Assert.Equal("2026/12/17 9:05:00", f.TextBox7.Text)
        Assert.Equal({"", "", "", ""}, {f.TextBox6.Text, f.TextBox20.Text, f.TextBox9.Text, f.TextBox22.Text})
    End Sub

    '3 逆算：開花・閉花・結実・落実の時刻から種蒔きを戻すと、その時刻がそのまま出る
    <Fact>
    Public Sub Gyakusan()
        Dim f = TaneToKidou("やさがお")
        Const Jikoku As String = "2026/12/20 12:00:00"
        ' Each stage box is paired with its own back-calculation button, so every stage is checked
        ' in one loop.
        For Each kumi In {Tuple.Create(f.TextBox4, f.Button5), Tuple.Create(f.TextBox6, f.Button10),
                          Tuple.Create(f.TextBox7, f.Button11), Tuple.Create(f.TextBox9, f.Button14)}
            '前の確定があっても逆算の種蒔きを使う
            f.TextBox2.Text = Hajime
            kumi.Item1.Text = Jikoku
            kumi.Item2.PerformClick()
            Assert.Equal(Jikoku, kumi.Item1.Text)
        Next
        ' The last pair is 落実: 2026/12/20 12:00 minus the 5 days 18:53 traced above gives
        ' 2026/12/14 17:07.
        Assert.Equal("2026/12/14 17:07:00", f.TextBox3.Text)

        '日付でなければ今から戻す
        f.TextBox4.Text = "あした"
        f.Button5.PerformClick()
        ' A text that is not a date makes the back-calculation start from the current time.
        Assert.InRange(CDate(f.TextBox4.Text), Now.AddSeconds(-5), Now)
    End Sub

    '4 判定：時刻が来た段階は赤の太字、作業が空なら色で知らせ、Timer1 が追いかける
    <Fact>
    Public Sub Hantei()
        '種を選ぶ前に段階の箱へ日付を入れても、印は付かずタイマーも止まらない
        Dim f = TaneToKidou("")
        f.TextBox4.Text = "2026/12/16"
        Matsu(1.5)
        ' 1.5 seconds is long enough for Timer1 to tick, and the box must stay black because no
        ' seed has been chosen.
        Assert.Equal(Color.Black, f.TextBox4.ForeColor)
        f.ComboBox1.SelectedItem = "やさがお"
        ' A 種蒔き ten days back puts every stage in the past, so all five boxes should be marked.
        f.TextBox3.Text = CStr(Now.AddDays(-10))
        f.Button3.PerformClick()
        For Each b In {f.TextBox3, f.TextBox4, f.TextBox6, f.TextBox7, f.TextBox9}
            Assert.Equal(Color.Red, b.ForeColor)
            Assert.True(b.Font.Bold)
        Next
        ' 開花 has come and TextBox5 is empty, so the work box turns yellow; after 交配 is entered, it
        ' returns to its normal colour.
        Assert.Equal(Color.Yellow, f.TextBox5.BackColor)
        f.TextBox5.Text = "交配"
        f.Button3.PerformClick()
        Assert.Equal(Color.FromArgb(&HFFFFC0FF), f.TextBox5.BackColor)

        '開花が２秒後
        f.TextBox3.Text = CStr(Now.AddSeconds(2 - (86400 + 23 * 3600 + 14 * 60)))
        f.Button3.PerformClick()
        Assert.Equal(Color.Black, f.TextBox4.ForeColor)
        Assert.False(f.TextBox4.Font.Bold)
        Assert.Equal(10.0F, f.TextBox4.Font.Size)
        ' Waiting 3.5 seconds passes the 開花 time with no button press, so only Timer1 can turn it
        ' red; 閉花 is still ahead and stays black.
        Matsu(3.5)
        Assert.Equal(Color.Red, f.TextBox4.ForeColor)
        Assert.Equal(Color.Black, f.TextBox6.ForeColor)
    End Sub

    '5 作業記録：開花作業と結実作業のボタン、CheckBox8 と Label5
    <Fact>
    Public Sub SagyouKiroku()
        Dim f = TaneToKidou("やさがお")
        f.Button6.PerformClick()
        Assert.True(IsDate(f.TextBox5.Text))
        f.Button9.PerformClick()
        ' Each entry records TextBox5 and TextBox8 after one Button8 click; TextBox5 is expected
        ' to cycle 花摘み, 交配, 作業無し and then empty.
        Dim junban As New List(Of String)
        For i = 1 To 4
            f.Button8.PerformClick()
            junban.Add(f.TextBox5.Text & "/" & f.TextBox8.Text)
        Next
        Assert.Equal({"花摘み/", "交配/収穫", "作業無し/収穫", "/収穫"}, junban)

        ' Button12 switches TextBox8 between empty and 収穫, Button7 puts a date into it, and
        ' Button13 empties it.
        f.Button12.PerformClick()
        Assert.Equal("", f.TextBox8.Text)
        f.Button12.PerformClick()
        Assert.Equal("収穫", f.TextBox8.Text)
        f.Button7.PerformClick()
        Assert.True(IsDate(f.TextBox8.Text))
        f.Button13.PerformClick()
        Assert.Equal("", f.TextBox8.Text)

        f.CheckBox8.Checked = True
        Assert.Equal(Color.Red, f.Label5.BackColor)
        f.CheckBox8.Checked = False
        Assert.Equal(Color.White, f.Label5.BackColor)
    End Sub

    '6 畑の移動：次・前は端で止まり、畑選択は番号へ（数でなければ 1、数より大きければ最後）
    <Fact>
    Public Sub HatakeIdou()
        Dim f = TaneToKidou("イ", "ロ", "ハ")
        ' Label4 holds the number of fields and Label3 the current one; loading starts on the last
        ' field.
        Assert.Equal("3", f.Label4.Text)
        Dim basho = Function() f.Label3.Text & f.TextBox1.Text
        ' Clicking next from field 1 three times ends on 3, because the third click has nowhere to
        ' go.
        f.Button19.PerformClick()
        Assert.Equal("2ロ", basho())
        f.Button19.PerformClick()
        f.Button19.PerformClick()
        Assert.Equal("3ハ", basho())
        f.Button20.PerformClick()
        Assert.Equal("2ロ", basho())

        ' "x" is not a number, so it selects field 1; "50" is more than 3, so it selects the last
        ' field.
        For Each kumi In {Tuple.Create("1", "1イ"), Tuple.Create("x", "1イ"), Tuple.Create("50", "3ハ"), Tuple.Create("2", "2ロ")}
            f.TextBox27.Text = kumi.Item1
            f.Button21.PerformClick()
            Assert.Equal(kumi.Item2, basho())
        Next
    End Sub

    '7 畑の追加・挿入・削除（削除は OK の後、Cancel では消さない）
    <Fact>
    Public Sub HatakeTsuikaSakujo()
        Dim f = TaneToKidou("イ", "ロ")
        ' Adding appends an empty field at the end and shows it: field 3 of 3, with the
        ' placeholder name.
        f.Button16.PerformClick()
        Assert.Equal("33", f.Label3.Text & f.Label4.Text)
        Assert.Equal("上で種を選択", f.TextBox1.Text)

        f.TextBox27.Text = "1"
        f.Button21.PerformClick()
        ' Inserting from field 1 puts a new field at position 2, so the order becomes イ, new, ロ,
        ' empty, and next shows ロ.
        f.Button18.PerformClick()
        Assert.Equal("24", f.Label3.Text & f.Label4.Text)
        f.Button19.PerformClick()
        Assert.Equal("ロ", f.TextBox1.Text)

        ' Cancel keeps ロ; with OK, field 3 is deleted and the count drops from 4 to 3; both
        ' attempts showed the same confirmation.
        Kotaeru(DialogResult.Cancel)
        f.Button17.PerformClick()
        Assert.Equal("34ロ", f.Label3.Text & f.Label4.Text & f.TextBox1.Text)
        Kotaeru(DialogResult.OK)
        f.Button17.PerformClick()
        Assert.Equal("33", f.Label3.Text & f.Label4.Text)
        Assert.Equal({"この畑を消します。", "この畑を消します。"}, Deta)
        f.Button23.PerformClick()
        ' After saving, the file holds 3 fields, starting with イ and the inserted empty field.
        HatakeKakunin({"イ", "上で種を選択"}, 3)
    End Sub

    ''' <summary>畑ファイルの畑の数と最初の名前を確かめる。</summary>
    Private Sub HatakeKakunin(namae() As String, kazu As Integer)
        ' Each field is a name followed by 15 more values: 7 strings and 8 flags, as HatakeSakusei
        ' writes them.
        Dim n As Integer, s As String = ""
        FileOpen(1, "畑1.dat", OpenMode.Input)
        Input(1, n)
        Assert.Equal(kazu, n)
        For Each na In namae
            Input(1, s)
            Assert.Equal(na, s)
            For i = 1 To 15
                ' Reading into a new Object just skips a value whose content is not checked.
                Input(1, New Object)
            Next
        Next
        FileClose(1)
    End Sub

    ' 追加は 99 まで（99 で知らせて追加し、その次は断る）
    <Fact>
    Public Sub HatakeTsuika_99Made()
        ' With 98 fields, the first add reaches 99 and shows a notice; the second add is refused,
        ' so the count stays at 99 and there are two messages.
        Dim f = TaneToKidou(Enumerable.Repeat("イ", 98).ToArray())
        Kotaeru(DialogResult.OK, DialogResult.OK)
        f.Button16.PerformClick()
        Assert.Equal("99", f.Label4.Text)
        f.Button16.PerformClick()
        Assert.Equal("9999", f.Label3.Text & f.Label4.Text)
        Assert.Equal(2, Deta.Count)
        Assert.StartsWith("追加が９９になっています。", Deta(0))
    End Sub

    ' 畑が一つだけなら削除は消さずに空にする
    <Fact>
    Public Sub HatakeSakujo_Hitotsu()
        ' With only one field, deleting empties its name and memo but keeps the count at 1.
        Dim f = TaneToKidou("イ")
        f.TextBox23.Text = "赤"
        Kotaeru(DialogResult.OK)
        f.Button17.PerformClick()
        Assert.Equal("11", f.Label3.Text & f.Label4.Text)
        Assert.Equal("上で種を選択", f.TextBox1.Text)
        Assert.Equal("", f.TextBox23.Text)
    End Sub

    '8 保存：保存ボタンで畑ファイルに書き、終了ボタンは変更を聞いてから保存する
    <Fact>
    Public Sub Hozon()
        Dim f = TaneToKidou("イ")
        f.TextBox23.Text = "赤"
        f.Button23.PerformClick()
        f.TextBox24.Text = "青"
        ' Yes answers the changed-data prompt by saving; No answers the exit question, so the form
        ' stays open.
        Kotaeru(DialogResult.Yes, DialogResult.No)
        f.Button2.PerformClick()
        Assert.Equal({"データが、変更されています。保存しますか？", "終了しますか？"}, Deta)

        Dim g = Kidou()
        Assert.Equal({"イ", "赤", "青"}, {g.TextBox1.Text, g.TextBox23.Text, g.TextBox24.Text})

        '起動で作成を Cancel しても保存がファイルを作る。メモの " は全角で書いて後の項目をずらさない
        File.Delete("畑1.dat")
        Kotaeru(DialogResult.Cancel, DialogResult.OK)
        Dim h = Kidou()
        h.TextBox23.Text = "赤""い"
        h.TextBox24.Text = "青"
        h.Button23.PerformClick()
        Dim k = Kidou()
        ' The double quote is saved as the full-width character U+FF02, because Write puts quotes
        ' around strings and a plain one would shift the later fields.
        Assert.Equal({"1", "赤" & ChrW(&HFF02) & "い", "青"}, {k.Label4.Text, k.TextBox23.Text, k.TextBox24.Text})
    End Sub

    '9 畑ファイル切替：変更を聞いて保存し、無いファイルは聞いて作り、そのファイルの色になる
    <Fact>
    Public Sub HatakeFairuKirikae()
        TaneSakusei()
        HatakeSakusei("畑1.dat", "イ")
        ' Each slot gets its own colour: red 10*i for the screen and green 10*i for the title, so
        ' the slot in use can be told from the colour.
        FileOpen(3, "起動設定v2.dat", OpenMode.Output)
        Write(3, "畑1.dat", "畑2.dat", "c", "d", "e", "f", "g", "h")
        For i = 1 To 8
            Write(3, Color.FromArgb(255, 10 * i, 0, 0).ToArgb)
        Next
        For i = 1 To 8
            Write(3, Color.FromArgb(255, 0, 10 * i, 0).ToArgb)
        Next
        Write(3, False)
        FileClose(3)
        Dim f = Kidou()
        Assert.Equal(Color.FromArgb(255, 10, 0, 0).ToArgb, f.BackColor.ToArgb)
        Assert.Equal(Color.FromArgb(255, 0, 10, 0).ToArgb, f.Label2.BackColor.ToArgb)

        f.TextBox23.Text = "赤"
        ' Yes saves 畑1.dat before switching, and OK agrees to create the missing 畑2.dat.
        Kotaeru(DialogResult.Yes, DialogResult.OK)
        f.ComboBox2.SelectedIndex = 1
        Assert.Equal("データが、変更されています。保存しますか？", Deta(0))
        Assert.StartsWith("畑2.dat と言う名のファイルがありません", Deta(1))
        Assert.True(File.Exists("畑2.dat"))
        Assert.Equal("畑2.dat", f.Label2.Text)
        ' The second slot uses red 20 and green 20.
        Assert.Equal(Color.FromArgb(255, 20, 0, 0).ToArgb, f.BackColor.ToArgb)
        Assert.Equal(Color.FromArgb(255, 0, 20, 0).ToArgb, f.Label2.BackColor.ToArgb)

        f.ComboBox2.SelectedIndex = 0
        ' Switching back shows 赤, which proves the save before the switch wrote it.
        Assert.Equal({"イ", "赤"}, {f.TextBox1.Text, f.TextBox23.Text})
    End Sub

    '10 表示消去：全消去と部分消去は OK の後だけ消す
    <Fact>
    Public Sub HyoujiShoukyo()
        Dim f = TaneToKidou("やさがお")
        f.TextBox23.Text = "赤"
        f.CheckBox3.Checked = True
        Kotaeru(DialogResult.Cancel)
        ' Button22 clears everything, but Cancel leaves the name and memo in place.
        f.Button22.PerformClick()
        Assert.Equal("やさがお赤", f.TextBox1.Text & f.TextBox23.Text)

        Kotaeru(DialogResult.OK)
        f.Button24.PerformClick()
        ' The partial clear empties the stage and work boxes and CheckBox3, but keeps the seed
        ' name and the memo.
        Assert.Equal({"やさがお", "", "", "赤"}, {f.TextBox1.Text, f.TextBox4.Text, f.TextBox5.Text, f.TextBox23.Text})
        Assert.False(f.CheckBox3.Checked)

        Kotaeru(DialogResult.OK)
        f.Button22.PerformClick()
        Assert.Equal({"", "", ""}, {f.TextBox1.Text, f.TextBox23.Text, f.TextBox28.Text})
    End Sub

    '11 一覧：名前とメモを畑に入れて番号付きの一覧を作り、コピーで選んだ所を写す
    <Fact>
    Public Sub Ichiran()
        Dim f = TaneToKidou("イ", "ロ")
        f.TextBox1.Text = "めだ豆"
        f.TextBox23.Text = "赤"
        f.TextBox25.Text = "北側"
        f.Button25.PerformClick()
        Dim gyou = "1  めだ豆　　　　　　　 赤 北側"
        Assert.Equal(gyou, f.RichTextBox1.Lines(0))
        ' The name is padded with full-width spaces, and the empty memos leave spaces at the end
        ' of the line.
        Assert.Equal("2  ロ　　　　　　　　　  ", f.RichTextBox1.Lines(1))
        Assert.Equal(f.RichTextBox1.Text, f.RichTextBox2.Text)

        f.RichTextBox1.Select(0, gyou.Length)
        f.MenuItem5.PerformClick()
        ' MenuItem5 copies only the selected text, here the first line.
        Assert.Equal(gyou, Clipboard.GetText())
    End Sub

    '12 メモ日時：日付の MM/dd と 時:分 をメモに足す
    <Fact>
    Public Sub MemoNichiji()
        Dim f = TaneToKidou("イ")
        f.TextBox25.Text = "水"
        f.DateTimePicker1.Value = New Date(2026, 3, 9)
        f.ComboBox3.Text = "7"
        f.ComboBox4.Text = "05"
        f.Button26.PerformClick()
        ' The memo gets a space, the date as MM/dd, and the hour from ComboBox3 without padding,
        ' followed by the minutes.
        Assert.Equal("水 03/09 7:05", f.TextBox25.Text)
    End Sub
End Class
