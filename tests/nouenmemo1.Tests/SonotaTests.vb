''' <summary>
''' 種編集 Form2、起動設定 Form3、種メモ Form4、アラーム Form5 の仕事（JOBS.md の 13～16）。
''' </summary>
Public Class SonotaTests
    Inherits GamenTest

    '15 種編集：初めてなら組み込みの種で 種v2.dat を作り、▲▼で直した所を書き込み、再読み出しで戻す
    <Fact>
    Public Sub TaneHenshuu()
        Kotaeru(DialogResult.OK)
        Dim f1 = Kidou()
        ' Three answers are queued for the MenuItem4 path; the last message recorded is the
        ' 種v2.dat create notice.
        Kotaeru(DialogResult.OK, DialogResult.No, DialogResult.OK)
        f1.MenuItem4.PerformClick()
        Assert.Equal("種v2.dat というﾌｧｲﾙは存在しません。新たに作成します。", Deta.Last())
        ' Form1 is hidden while Form2 is open.
        Assert.False(f1.Visible)
        Dim f = Hiraita(Of Form2)()
        Assert.Equal("やさがお", f.TextBox1.Text)
        Assert.Contains("""キューリップ金種なし""", File.ReadAllText("種v2.dat"))

        f.Button2.PerformClick()
        ' Button2 moves to the next seed, number 2, めだ豆.
        Assert.Equal("2めだ豆", f.Label1.Text & f.TextBox1.Text)
        f.TextBox10.Text = "毎日"
        '日数が空なら元のまま、メモの " は全角で書く
        Dim heika = f.TextBox4.Text
        f.TextBox4.Text = ""
        f.RichTextBox1.Text = "甘い""実"
        f.Button1.PerformClick()
        Assert.Equal("1", f.Label1.Text)
        ' Button3 writes the edited seed to 種v2.dat.
        f.Button3.PerformClick()
        Assert.Contains("""毎日""", File.ReadAllText("種v2.dat"))

        f.TextBox1.Text = "書かない種"
        ' Reloading drops the unsaved rename and shows the first seed again.
        f.Button4.PerformClick()
        Assert.Equal("やさがお", f.TextBox1.Text)
        f.Button2.PerformClick()
        ' The values written earlier come back, and the day box left empty kept its old value.
        Assert.Equal({"毎日", heika, "甘い" & ChrW(&HFF02) & "実"}, {f.TextBox10.Text, f.TextBox4.Text, f.RichTextBox1.Text})
    End Sub

    '16 起動設定：名前と色と自動保存を書き込むと、次の起動の Form1 がそれを使う
    <Fact>
    Public Sub KidouSettei()
        Kotaeru(DialogResult.OK)
        Dim f1 = Kidou()
        Kotaeru(DialogResult.OK, DialogResult.No)
        f1.MenuItem3.PerformClick()
        Dim f = Hiraita(Of Form3)()
        Assert.Equal("畑1.dat", f.TextBox1.Text)
        f.TextBox1.Text = "北の畑.dat"
        ' The colour dialog is modal, so the answer sets ColorDialog1's colour before OK, and
        ' Iro_Click then copies it to the button.
        Kotaeru(Sub(g)
                    f.ColorDialog1.Color = Color.Teal
                    g.DialogResult = DialogResult.OK
                End Sub)
        f.Button1.PerformClick()
        Kotaeru(Sub(g)
                    f.ColorDialog1.Color = Color.Gold
                    g.DialogResult = DialogResult.OK
                End Sub)
        ' Button9 is index 8, the title colour of the first field file.
        f.Button9.PerformClick()
        f.CheckBox1.Checked = True
        f.Button17.PerformClick()
        Assert.Equal(Color.Teal.ToArgb, f.Button1.BackColor.ToArgb)

        Deta.Clear()
        ' One OK creates 北の畑.dat at load time and the other creates 畑2.dat when switching.
        Kotaeru(DialogResult.OK, DialogResult.OK)
        Dim g1 = Kidou()
        Assert.Equal("北の畑.dat", g1.ComboBox2.Items(0))
        Assert.Equal(Color.Teal.ToArgb, g1.BackColor.ToArgb)
        Assert.Equal(Color.Gold.ToArgb, g1.Label2.BackColor.ToArgb)
        '自動保存：切り替えで保存は聞かない
        g1.TextBox23.Text = "赤"
        g1.ComboBox2.SelectedIndex = 1
        ' With autosave on, no save prompt is shown, so only the two create notices are recorded.
        Assert.Equal(2, Deta.Count)
        Assert.StartsWith("畑2.dat と言う名の", Deta(1))
        Assert.Contains("""赤""", File.ReadAllText("北の畑.dat"))
    End Sub
    '13 種メモ：選んだ種のメモを読むだけで出す。種を選んでいなければ開かない
    <Fact>
    Public Sub TaneMemo()
        TaneSakusei()
        HatakeSakusei("畑1.dat", "")
        Dim f = Kidou()
        f.Button15.PerformClick()
        Matsu(0.2)
        ' With no seed chosen, nothing modal opens.
        Assert.Empty(Deta)

        f.ComboBox1.SelectedItem = "めだ豆"
        Dim memo As String = Nothing, ichigyoume As String = Nothing, yomudake As Boolean
        ' The answer reads Form4 while it is still open and then closes it with its own button.
        Kotaeru(Sub(g)
                    Dim f4 = CType(g, Form4)
                    memo = f4.RichTextBox1.Text
                    ichigyoume = f4.RichTextBox1.Lines(0)
                    yomudake = f4.RichTextBox1.ReadOnly
                    f4.Button1.PerformClick()
                End Sub)
        f.Button15.PerformClick()
        Assert.Equal({"種メモ めだ豆"}, Deta)
        Assert.Contains("めだ豆×サボッテン花＝ジャック豆", memo)
        ' The first line is 交配 alone because the memo's CR line breaks were turned into CRLF.
        Assert.Equal("交配", ichigyoume)
        Assert.True(yomudake)
    End Sub

    '14 アラーム：カレンダーで開き、日付の箱をダブルクリックすると空いた最初の行にチェック付きで入り、保存・待機で書いて隠れる
    <Fact>
    Public Sub Alarm_DoubleClick()
        TaneSakusei()
        HatakeSakusei("畑1.dat", "やさがお")
        Dim f = Kidou()
        Dim hiduke = f.TextBox4.Text
        ' カレンダーで開く（初めてなので アラーム設定v2.dat を作る）
        Kotaeru(DialogResult.OK)
        ' This OK answers the creation of the alarm settings file, because Form5 opens for the
        ' first time.
        f.MenuItem7.PerformClick()
        Dim f5 = Hiraita(Of Form5)()
        ' OnDoubleClick is protected, so it is called through reflection to raise TextBox4's
        ' DoubleClick.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(f.TextBox4, {EventArgs.Empty})
        Matsu(1.5)
        Assert.Equal({hiduke, ""}, {f5.TextBox2.Text, f5.TextBox3.Text})
        Assert.True(f5.CheckBox2.Checked)
        ' Button1 writes the rows and hides Form5; a new Form5 then reads back the same date and
        ' check.
        f5.Button1.PerformClick()
        Assert.False(f5.Visible)
        Using g As New Form5
            g.Show()
            Assert.Equal(hiduke, g.TextBox2.Text)
            Assert.True(g.CheckBox2.Checked)
        End Using
    End Sub

    ' 行の時刻（前置き 0 分）の３秒前から鳴って青になり、時刻にもう一度鳴り、過ぎると赤
    <Fact>
    Public Sub Alarm_Naru()
        For Each w In {"wav01.wav", "wav02.wav", "wav03.wav"}
            ' The sound files are copied from the test output folder because the alarm plays them
            ' from the working folder.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, w), w)
        Next
        Kotaeru(DialogResult.OK)
        Using f As New Form5
            f.Show()
            ' The row's time is 4 seconds ahead with a lead of 0 minutes.
            f.TextBox2.Text = CStr(Now.AddSeconds(4))
            f.ComboBox2.Text = "0"
            f.CheckBox2.Checked = True
            Matsu(2.5)
            ' At 2.5 seconds, the time is less than 3 seconds away, so the row has turned blue.
            Assert.Equal(Color.Blue, f.TextBox2.ForeColor)
            ' The length of played.raw is measured so the test can check that a second play adds
            ' to it.
            Dim ookisa = New FileInfo("played.raw").Length
            Assert.True(ookisa > 0)
            Matsu(3)
            ' After 5.5 seconds in all, the row's time has passed, so it turns red.
            Assert.Equal(Color.Red, f.TextBox2.ForeColor)
            Assert.True(New FileInfo("played.raw").Length > ookisa)
            '他の行の色は、その行の時刻だけで決まる
            f.TextBox3.Text = CStr(Now.AddDays(1))
            f.CheckBox3.Checked = True
            Matsu(1.5)
            Assert.Equal(Color.Black, f.TextBox3.ForeColor)
        End Using
    End Sub

    ' 八行とも埋まっていれば知らせて日付を捨てる。消去ボタンで空いた行には入る
    <Fact>
    Public Sub Alarm_Ippai()
        Kotaeru(DialogResult.OK)
        Using f As New Form5
            f.Show()
            Dim gyou = {f.TextBox2, f.TextBox3, f.TextBox4, f.TextBox5, f.TextBox6, f.TextBox7, f.TextBox8, f.TextBox9}
            For Each b In gyou
                b.Text = "2030/01/01 0:00:00"
            Next
            Kotaeru(DialogResult.OK)
            ' strUke holds a waiting date, and after the wait it has been cleared without being
            ' written anywhere.
            strUke = "2031/01/01 0:00:00"
            Matsu(1.5)
            Assert.Equal("書き込める所が空いていません。", Deta.Last())
            Assert.Equal("", strUke)
            Assert.DoesNotContain(gyou, Function(b) b.Text = "2031/01/01 0:00:00")

            ' Button5 empties the fourth row, TextBox5, so the next waiting date goes there and
            ' its check box is set.
            f.Button5.PerformClick()
            Assert.Equal("", f.TextBox5.Text)
            strUke = "2031/01/01 0:00:00"
            Matsu(1.5)
            Assert.Equal("2031/01/01 0:00:00", f.TextBox5.Text)
            Assert.True(f.CheckBox5.Checked)
        End Using
    End Sub
End Class
