''' <summary>
''' Alarm window that beeps on a repeating seconds cycle and ahead of up to eight entered times,
''' keeping its settings in a text data file. Load fills the drop-down choices, writes a default
''' file when none exists, and reads back the cycle length, the cycle hold box and eight rows of
''' (time text, minutes ahead, check box); Button1 writes the same 26 values in the same order and
''' hides the form. Timer1_Tick works once per clock second: it advances the cycle counter, moves a
''' pending time from strUke into the first empty row, works out each checked row's warning seconds,
''' recolors the rows and finally plays the requested sounds. The blnTaiki fields keep a row's text
''' blue from its first warning until its time arrives or its clear button resets the flag.
''' </summary>
Public Class Form5

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Seconds counted in the current cycle; compared with intSets on every processed tick and
    ''' reset to 0 when it reaches it.
    ''' </summary>
    Dim intSec As Integer
    ''' <summary>
    ''' Length of the current cycle in seconds: the ComboBox1 value, or 60 when a count starts at or
    ''' past that value so the first cycle runs to the full minute.
    ''' </summary>
    Dim intSets As Integer
    ''' <summary>
    ''' Holds the full-rows message while that box is open; being non-empty keeps later ticks from
    ''' opening a second box.
    ''' </summary>
    Dim Msgd As String
    ''' <summary>
    ''' Set when row 1 reaches its first warning second and cleared only by Button2; while set, the
    ''' row's text stays blue instead of going back to black. blnTaiki2 to blnTaiki8 do the same for
    ''' rows 2 to 8 and Button3 to Button9.
    ''' </summary>
    Dim blnTaiki1 As Boolean
    Dim blnTaiki2 As Boolean
    Dim blnTaiki3 As Boolean
    Dim blnTaiki4 As Boolean
    Dim blnTaiki5 As Boolean
    Dim blnTaiki6 As Boolean
    Dim blnTaiki7 As Boolean
    Dim blnTaiki8 As Boolean

    ''' <summary>
    ''' The file must exist before the unconditional read further down, so the missing-file case is
    ''' handled first; blnFrag_f5 is set here and cleared in Button1_Click.
    ''' </summary>
    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnFrag_f5 = True
        ' Cycle lengths in seconds; ComboBox2 to ComboBox9 below list how many minutes ahead of
        ' each row's time the warnings come, 0 putting them just before the time itself.
        ComboBox1.Items.Add("15")
        ComboBox1.Items.Add("20")
        ComboBox1.Items.Add("30")
        ComboBox1.Items.Add("60")
        ComboBox2.Items.Add("0")
        ComboBox2.Items.Add("1")
        ComboBox2.Items.Add("2")
        ComboBox2.Items.Add("3")
        ComboBox2.Items.Add("5")
        ComboBox2.Items.Add("10")
        ComboBox3.Items.Add("0")
        ComboBox3.Items.Add("1")
        ComboBox3.Items.Add("2")
        ComboBox3.Items.Add("3")
        ComboBox3.Items.Add("5")
        ComboBox3.Items.Add("10")
        ComboBox4.Items.Add("0")
        ComboBox4.Items.Add("1")
        ComboBox4.Items.Add("2")
        ComboBox4.Items.Add("3")
        ComboBox4.Items.Add("5")
        ComboBox4.Items.Add("10")
        ComboBox5.Items.Add("0")
        ComboBox5.Items.Add("1")
        ComboBox5.Items.Add("2")
        ComboBox5.Items.Add("3")
        ComboBox5.Items.Add("5")
        ComboBox5.Items.Add("10")
        ComboBox6.Items.Add("0")
        ComboBox6.Items.Add("1")
        ComboBox6.Items.Add("2")
        ComboBox6.Items.Add("3")
        ComboBox6.Items.Add("5")
        ComboBox6.Items.Add("10")
        ComboBox7.Items.Add("0")
        ComboBox7.Items.Add("1")
        ComboBox7.Items.Add("2")
        ComboBox7.Items.Add("3")
        ComboBox7.Items.Add("5")
        ComboBox7.Items.Add("10")
        ComboBox8.Items.Add("0")
        ComboBox8.Items.Add("1")
        ComboBox8.Items.Add("2")
        ComboBox8.Items.Add("3")
        ComboBox8.Items.Add("5")
        ComboBox8.Items.Add("10")
        ComboBox9.Items.Add("0")
        ComboBox9.Items.Add("1")
        ComboBox9.Items.Add("2")
        ComboBox9.Items.Add("3")
        ComboBox9.Items.Add("5")
        ComboBox9.Items.Add("10")
        ' The name is relative, so Dir looks in the current working directory and finds no match
        ' when the file is absent there.
        If Dir("アラーム設定v2.dat") = "" Then
            Dim Msgs As String
            Msgs = "アラーム設定v2.dat というﾌｧｲﾙは存在しません。"
            Msgs = Msgs + "新たに作成します。"
            Dim retMsgs As MsgBoxResult
            ' The box offers only OK, so the default file is always written before the read below.
            retMsgs = MsgBox(Msgs, MsgBoxStyle.OkOnly, "ﾌｧｲﾙの作成 ?")
            If retMsgs = MsgBoxResult.Ok Then
                FileOpen(4, "アラーム設定v2.dat", OpenMode.Output)
                ' Defaults in the exact order Input reads them: 60 seconds, the hold box checked,
                ' then for each of the eight rows an empty time, 0 minutes and an unchecked box.
                Write(4, 60)
                Write(4, True)                      'タイマーチェック
                Write(4, "")
                Write(4, 0)
                Write(4, False)
                Write(4, "")
                Write(4, 0)
                Write(4, False)
                Write(4, "")
                Write(4, 0)
                Write(4, False)
                Write(4, "")
                Write(4, 0)
                Write(4, False)
                Write(4, "")
                Write(4, 0)
                Write(4, False)
                Write(4, "")
                Write(4, 0)
                Write(4, False)
                Write(4, "")
                Write(4, 0)
                Write(4, False)
                Write(4, "")
                Write(4, 0)
                Write(4, False)
                FileClose(4)
            End If
        End If
        ' Items are read by position, so this list, the defaults above and Button1_Click must keep
        ' the same 26 items in the same order; a shorter file makes Input fail at end of file.
        FileOpen(4, "アラーム設定v2.dat", OpenMode.Input)  '読み込み
        Input(4, ComboBox1.Text)            '設定秒数を読み込み
        Input(4, CheckBox1.Checked)        'タイマーチェック
        Input(4, TextBox2.Text)            '時間入力
        Input(4, ComboBox2.Text)           '設定秒数
        Input(4, CheckBox2.Checked)         'チェック
        Input(4, TextBox3.Text)            '時間入力
        Input(4, ComboBox3.Text)           '設定秒数
        Input(4, CheckBox3.Checked)         'チェック
        Input(4, TextBox4.Text)            '時間入力
        Input(4, ComboBox4.Text)           '設定秒数
        Input(4, CheckBox4.Checked)         'チェック
        Input(4, TextBox5.Text)            '時間入力
        Input(4, ComboBox5.Text)           '設定秒数
        Input(4, CheckBox5.Checked)         'チェック
        Input(4, TextBox6.Text)            '時間入力
        Input(4, ComboBox6.Text)           '設定秒数
        Input(4, CheckBox6.Checked)         'チェック
        Input(4, TextBox7.Text)            '時間入力
        Input(4, ComboBox7.Text)           '設定秒数
        Input(4, CheckBox7.Checked)         'チェック
        Input(4, TextBox8.Text)            '時間入力
        Input(4, ComboBox8.Text)           '設定秒数
        Input(4, CheckBox8.Checked)         'チェック
        Input(4, TextBox9.Text)            '時間入力
        Input(4, ComboBox9.Text)           '設定秒数
        Input(4, CheckBox9.Checked)         'チェック
        FileClose(4)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Replaces the whole file with the current control values, in the order Form5_Load reads
        ' them back.
        FileOpen(4, "アラーム設定v2.dat", OpenMode.Output) '保存
        Write(4, ComboBox1.Text)            '設定秒数を読み込み
        Write(4, CheckBox1.Checked)        'タイマーチェック
        Write(4, TextBox2.Text)            '時間入力
        Write(4, ComboBox2.Text)           '設定秒数
        Write(4, CheckBox2.Checked)         'チェック
        Write(4, TextBox3.Text)            '時間入力
        Write(4, ComboBox3.Text)           '設定秒数
        Write(4, CheckBox3.Checked)         'チェック
        Write(4, TextBox4.Text)            '時間入力
        Write(4, ComboBox4.Text)           '設定秒数
        Write(4, CheckBox4.Checked)         'チェック
        Write(4, TextBox5.Text)            '時間入力
        Write(4, ComboBox5.Text)           '設定秒数
        Write(4, CheckBox5.Checked)         'チェック
        Write(4, TextBox6.Text)            '時間入力
        Write(4, ComboBox6.Text)           '設定秒数
        Write(4, CheckBox6.Checked)         'チェック
        Write(4, TextBox7.Text)            '時間入力
        Write(4, ComboBox7.Text)           '設定秒数
        Write(4, CheckBox7.Checked)         'チェック
        Write(4, TextBox8.Text)            '時間入力
        Write(4, ComboBox8.Text)           '設定秒数
        Write(4, CheckBox8.Checked)         'チェック
        Write(4, TextBox9.Text)            '時間入力
        Write(4, ComboBox9.Text)           '設定秒数
        Write(4, CheckBox9.Checked)         'チェック
        FileClose(4)
        ' Hiding keeps the form instance, its fields and its timer alive, so the alarms keep
        ' running while the window is not shown.
        Me.Hide()
        blnFrag_f5 = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' CStr(Now) formats to whole seconds, so converting back drops the fraction; the tick
        ' leaves early when that second was already handled, so each clock second is processed
        ' once however often the timer fires.
        Module1.dat_Now = CDate(CStr(Now))
        If Module1.dat_Now = dat_Now2 Then
            Exit Sub
        End If
        ' Recorded before any work so that further ticks within the same second are skipped by the
        ' check above.
        dat_Now2 = CDate(CStr(Now))

        Dim SND As New SoundClass

        ' Sound requests gathered during the tick: 1 to 3 are the beeps before an event (all
        ' wav01), 4 is the cycle boundary (wav02) and 5 a row's minutes-ahead point (wav03);
        ' several rows hitting the same second merge into one request.
        Dim blnf_frag1 As Boolean
        Dim blnf_frag2 As Boolean
        Dim blnf_frag3 As Boolean
        Dim blnf_frag4 As Boolean
        Dim blnf_frag5 As Boolean
        Label1.Text = Now
        Dim dat_Now As Date
        Dim intNowSec As Integer
        Dim dat_UkeSec As Date
        Dim dat_UkeSec0 As Date
        Dim dat_UkeSec1 As Date
        Dim dat_UkeSec2 As Date
        Dim dat_UkeSec3 As Date
        Dim dat_UkeSec4 As Date

        ' All row checks below compare with this whole-second value by exact equality, so a
        ' warning fires only on the tick of that exact second.
        dat_Now = CDate(CStr(Now))
        intNowSec = Second(dat_Now)
        ' Starts the count from the clock's current second when no count is running or the count
        ' has passed intSets, unless the hold box is checked. Example: intSets 60, intSec 40, user
        ' picks 30; the next tick gives 41 > 30, so intSec takes the clock second, say 41, which
        ' is not below 30, so intSets becomes 60 and the count runs to the minute first.
        If (blnFrag_Tim = False Or intSec > intSets) And CheckBox1.Checked = False Then
            'タイマーが動作又は設定秒数を越えた場合カウントスタート
            intSec = intNowSec
            ' At startup intSets is still 0 unless ComboBox1's selection has changed, so the first
            ' count always takes the 60 branch.
            If intSec < intSets Then
                intSets = CInt(ComboBox1.Text)
            Else '現在秒数が設定秒数をこえている場合押
                ' Running the first count up to 60 lines the first boundary up with the full
                ' minute.
                intSets = 60
            End If
            blnFrag_Tim = True
        Else
            ' One step per processed tick; a clock second with no tick is not made up, so the
            ' count can fall behind the clock.
            intSec = intSec + 1
        End If
        ' While the hold box is checked the counter sits at 1, below the warning seconds of every
        ' listed length, and blnFrag_Tim is cleared so that unchecking starts a fresh count from
        ' the clock.
        If CheckBox1.Checked = True Then
            intSec = 1
            blnFrag_Tim = False
        End If
        ' With intSets 15, counts 12 and 13 both request the first beep, 14 requests the third,
        ' and 15 closes the cycle and requests wav02.
        If intSec = intSets - 3 Then
            blnf_frag1 = True
        ElseIf intSec = intSets - 2 Then
            blnf_frag1 = True
        ElseIf intSec = intSets - 1 Then
            blnf_frag3 = True
        ElseIf intSec = intSets Then
            ' Here a changed ComboBox1 value, or the 60 of a first full-minute count, gives way to
            ' the chosen length; CInt throws if the box does not hold a number.
            intSets = CInt(ComboBox1.Text)
            intSec = 0
            blnf_frag4 = True
        End If
        TextBox1.Text = intSec 'イレギュラー表示用



        'イレギュラー用Trunダメ
        If TextBox2.Text = "" And strUke <> "" Then
            ' A pending time in strUke goes into the first empty row in row order; clearing strUke
            ' keeps later rows from taking it as well, and if no row is empty it reaches the
            ' full-rows message below.
            TextBox2.Text = strUke
            CheckBox2.Checked = True
            strUke = ""
        End If

        ' Only a checked row whose text parses as a date gets warning seconds. The text must carry
        ' the date as well, since a time-only entry gets the default date part and so never equals
        ' dat_Now.
        If IsDate(TextBox2.Text) = True And CheckBox2.Checked = True Then
            dat_UkeSec = CDate(TextBox2.Text)
            ' The literal is 00:10 on the default date, so any entry carrying a real date passes,
            ' while a time-only entry passes only when it is later than 00:10.
            If dat_UkeSec > #12:10:00 AM# Then
                ' Example: time 10:30:00 with ComboBox2 at 2 gives 10:27:57, 10:27:58 and 10:27:59
                ' for the three beeps and 10:28:00 for wav03; with 0 they fall on 10:29:57 to
                ' 10:30:00.
                dat_UkeSec0 = DateAdd(DateInterval.Second, (-CInt(ComboBox2.Text) * 60 - 3), dat_UkeSec) '3秒前でﾀﾞﾒ
                dat_UkeSec2 = DateAdd(DateInterval.Second, (-CInt(ComboBox2.Text) * 60 - 2), dat_UkeSec) '2秒前
                dat_UkeSec3 = DateAdd(DateInterval.Second, (-CInt(ComboBox2.Text) * 60 - 1), dat_UkeSec) '1秒前
                dat_UkeSec4 = DateAdd(DateInterval.Minute, (-CInt(ComboBox2.Text) * 1), dat_UkeSec) '秒間隔（ジャストは一秒遅れる）
            End If
        End If
        ' The first warning also latches blnTaiki1 and turns the text blue; the latch is a field,
        ' so it outlasts this tick.
        If dat_UkeSec0 = dat_Now Then
            blnf_frag1 = True
            blnTaiki1 = True
            TextBox2.ForeColor = Color.Blue
        End If
        If dat_UkeSec2 = dat_Now Then
            blnf_frag2 = True
        End If
        If dat_UkeSec3 = dat_Now Then
            blnf_frag3 = True
        End If
        If dat_UkeSec4 = dat_Now Then
            blnf_frag5 = True
        End If
        If IsDate(TextBox2.Text) = True Then
            dat_UkeSec1 = CDate(TextBox2.Text)
        End If

        ' From the stated time onward the text is red whether the row is checked or not; before
        ' that it is blue once latched and black otherwise.
        If dat_UkeSec1 <= dat_Now Then
            TextBox2.ForeColor = Color.Red
        Else
            'ポイントに達していない
            If blnTaiki1 = False Then
                TextBox2.ForeColor = Color.Black
            End If
        End If


        '2

        'イレギュラー用Trunダメ
        If TextBox3.Text = "" And strUke <> "" Then
            ' Rows 2 to 8 repeat row 1's steps with their own text box, minutes box, check box and
            ' blnTaiki flag.
            TextBox3.Text = strUke
            CheckBox3.Checked = True
            strUke = ""
        End If

        '上の行の警告時刻を持ち越さない
        dat_UkeSec0 = Nothing
        ' dat_UkeSec2 to dat_UkeSec4 are not reset, so a row without warnings keeps the previous
        ' row's values; those can only set the same shared flags that the earlier row already set
        ' for this same second, so no extra sound results.
        If IsDate(TextBox3.Text) = True And CheckBox3.Checked = True Then
            dat_UkeSec = CDate(TextBox3.Text)
            dat_UkeSec1 = dat_UkeSec
            If dat_UkeSec > #12:10:00 AM# Then
                dat_UkeSec0 = DateAdd(DateInterval.Second, (-CInt(ComboBox3.Text) * 60 - 3), dat_UkeSec) '3秒前でﾀﾞﾒ
                dat_UkeSec2 = DateAdd(DateInterval.Second, (-CInt(ComboBox3.Text) * 60 - 2), dat_UkeSec) '2秒前
                dat_UkeSec3 = DateAdd(DateInterval.Second, (-CInt(ComboBox3.Text) * 60 - 1), dat_UkeSec) '1秒前
                dat_UkeSec4 = DateAdd(DateInterval.Minute, (-CInt(ComboBox3.Text) * 1), dat_UkeSec) '秒間隔（ジャストは一秒遅れる）
            End If
        End If
        If dat_UkeSec0 = dat_Now Then
            blnf_frag1 = True
            blnTaiki2 = True
            TextBox3.ForeColor = Color.Blue
        End If
        If dat_UkeSec2 = dat_Now Then
            blnf_frag2 = True
        End If
        If dat_UkeSec3 = dat_Now Then
            blnf_frag3 = True
        End If
        If dat_UkeSec4 = dat_Now Then
            blnf_frag5 = True
        End If
        If IsDate(TextBox3.Text) = True Then
            dat_UkeSec1 = CDate(TextBox3.Text)
        End If

        If dat_UkeSec1 <= dat_Now Then
            TextBox3.ForeColor = Color.Red
        Else
            'ポイントに達していない
            If blnTaiki2 = False Then
                TextBox3.ForeColor = Color.Black
            End If
        End If

        '3

        'イレギュラー用Trunダメ
        If TextBox4.Text = "" And strUke <> "" Then
            TextBox4.Text = strUke
            CheckBox4.Checked = True
            strUke = ""
        End If

        dat_UkeSec0 = Nothing
        If IsDate(TextBox4.Text) = True And CheckBox4.Checked = True Then
            dat_UkeSec = CDate(TextBox4.Text)
            dat_UkeSec1 = dat_UkeSec
            If dat_UkeSec > #12:10:00 AM# Then
                dat_UkeSec0 = DateAdd(DateInterval.Second, (-CInt(ComboBox4.Text) * 60 - 3), dat_UkeSec) '3秒前でﾀﾞﾒ
                dat_UkeSec2 = DateAdd(DateInterval.Second, (-CInt(ComboBox4.Text) * 60 - 2), dat_UkeSec) '2秒前
                dat_UkeSec3 = DateAdd(DateInterval.Second, (-CInt(ComboBox4.Text) * 60 - 1), dat_UkeSec) '1秒前
                dat_UkeSec4 = DateAdd(DateInterval.Minute, (-CInt(ComboBox4.Text) * 1), dat_UkeSec) '秒間隔（ジャストは一秒遅れる）
            End If
        End If
        If dat_UkeSec0 = dat_Now Then
            blnf_frag1 = True
            blnTaiki3 = True
            TextBox4.ForeColor = Color.Blue
        End If
        If dat_UkeSec2 = dat_Now Then
            blnf_frag2 = True
        End If
        If dat_UkeSec3 = dat_Now Then
            blnf_frag3 = True
        End If
        If dat_UkeSec4 = dat_Now Then
            blnf_frag5 = True
        End If
        If IsDate(TextBox4.Text) = True Then
            dat_UkeSec1 = CDate(TextBox4.Text)
        End If

        If dat_UkeSec1 <= dat_Now Then
            TextBox4.ForeColor = Color.Red
        Else
            'ポイントに達していない
            If blnTaiki3 = False Then
                TextBox4.ForeColor = Color.Black
            End If
        End If

        '4
        'イレギュラー用Trunダメ
        If TextBox5.Text = "" And strUke <> "" Then
            TextBox5.Text = strUke
            CheckBox5.Checked = True
            strUke = ""
        End If

        dat_UkeSec0 = Nothing
        If IsDate(TextBox5.Text) = True And CheckBox5.Checked = True Then
            dat_UkeSec = CDate(TextBox5.Text)
            dat_UkeSec1 = dat_UkeSec
            If dat_UkeSec > #12:10:00 AM# Then
                dat_UkeSec0 = DateAdd(DateInterval.Second, (-CInt(ComboBox5.Text) * 60 - 3), dat_UkeSec) '3秒前でﾀﾞﾒ
                dat_UkeSec2 = DateAdd(DateInterval.Second, (-CInt(ComboBox5.Text) * 60 - 2), dat_UkeSec) '2秒前
                dat_UkeSec3 = DateAdd(DateInterval.Second, (-CInt(ComboBox5.Text) * 60 - 1), dat_UkeSec) '1秒前
                dat_UkeSec4 = DateAdd(DateInterval.Minute, (-CInt(ComboBox5.Text) * 1), dat_UkeSec) '秒間隔（ジャストは一秒遅れる）
            End If
        End If
        If dat_UkeSec0 = dat_Now Then
            blnf_frag1 = True
            blnTaiki4 = True
            TextBox5.ForeColor = Color.Blue
        End If
        If dat_UkeSec2 = dat_Now Then
            blnf_frag2 = True
        End If
        If dat_UkeSec3 = dat_Now Then
            blnf_frag3 = True
        End If
        If dat_UkeSec4 = dat_Now Then
            blnf_frag5 = True
        End If
        If IsDate(TextBox5.Text) = True Then
            dat_UkeSec1 = CDate(TextBox5.Text)
        End If

        If dat_UkeSec1 <= dat_Now Then
            TextBox5.ForeColor = Color.Red
        Else
            'ポイントに達していない
            If blnTaiki4 = False Then
                TextBox5.ForeColor = Color.Black
            End If
        End If


        '5
        'イレギュラー用Trunダメ
        If TextBox6.Text = "" And strUke <> "" Then
            TextBox6.Text = strUke
            CheckBox6.Checked = True
            strUke = ""
        End If

        dat_UkeSec0 = Nothing
        If IsDate(TextBox6.Text) = True And CheckBox6.Checked = True Then
            dat_UkeSec = CDate(TextBox6.Text)
            dat_UkeSec1 = dat_UkeSec
            If dat_UkeSec > #12:10:00 AM# Then
                dat_UkeSec0 = DateAdd(DateInterval.Second, (-CInt(ComboBox6.Text) * 60 - 3), dat_UkeSec) '3秒前でﾀﾞﾒ
                dat_UkeSec2 = DateAdd(DateInterval.Second, (-CInt(ComboBox6.Text) * 60 - 2), dat_UkeSec) '2秒前
                dat_UkeSec3 = DateAdd(DateInterval.Second, (-CInt(ComboBox6.Text) * 60 - 1), dat_UkeSec) '1秒前
                dat_UkeSec4 = DateAdd(DateInterval.Minute, (-CInt(ComboBox6.Text) * 1), dat_UkeSec) '秒間隔（ジャストは一秒遅れる）
            End If
        End If
        If dat_UkeSec0 = dat_Now Then
            blnf_frag1 = True
            blnTaiki5 = True
            TextBox6.ForeColor = Color.Blue
        End If
        If dat_UkeSec2 = dat_Now Then
            blnf_frag2 = True
        End If
        If dat_UkeSec3 = dat_Now Then
            blnf_frag3 = True
        End If
        If dat_UkeSec4 = dat_Now Then
            blnf_frag5 = True
        End If
        If IsDate(TextBox6.Text) = True Then
            dat_UkeSec1 = CDate(TextBox6.Text)
        End If

        If dat_UkeSec1 <= dat_Now Then
            TextBox6.ForeColor = Color.Red
        Else
            'ポイントに達していない
            If blnTaiki5 = False Then
                TextBox6.ForeColor = Color.Black
            End If
        End If

        '6
        'イレギュラー用Trunダメ
        If TextBox7.Text = "" And strUke <> "" Then
            TextBox7.Text = strUke
            CheckBox7.Checked = True
            strUke = ""
        End If

        dat_UkeSec0 = Nothing
        If IsDate(TextBox7.Text) = True And CheckBox7.Checked = True Then
            dat_UkeSec = CDate(TextBox7.Text)
            dat_UkeSec1 = dat_UkeSec
            If dat_UkeSec > #12:10:00 AM# Then
                dat_UkeSec0 = DateAdd(DateInterval.Second, (-CInt(ComboBox7.Text) * 60 - 3), dat_UkeSec) '3秒前でﾀﾞﾒ
                dat_UkeSec2 = DateAdd(DateInterval.Second, (-CInt(ComboBox7.Text) * 60 - 2), dat_UkeSec) '2秒前
                dat_UkeSec3 = DateAdd(DateInterval.Second, (-CInt(ComboBox7.Text) * 60 - 1), dat_UkeSec) '1秒前
                dat_UkeSec4 = DateAdd(DateInterval.Minute, (-CInt(ComboBox7.Text) * 1), dat_UkeSec) '秒間隔（ジャストは一秒遅れる）
            End If
        End If
        If dat_UkeSec0 = dat_Now Then
            blnf_frag1 = True
            blnTaiki6 = True
            TextBox7.ForeColor = Color.Blue
        End If
        If dat_UkeSec2 = dat_Now Then
            blnf_frag2 = True
        End If
        If dat_UkeSec3 = dat_Now Then
            blnf_frag3 = True
        End If
        If dat_UkeSec4 = dat_Now Then
            blnf_frag5 = True
        End If
        If IsDate(TextBox7.Text) = True Then
            dat_UkeSec1 = CDate(TextBox7.Text)
        End If

        If dat_UkeSec1 <= dat_Now Then
            TextBox7.ForeColor = Color.Red
        Else
            'ポイントに達していない
            If blnTaiki6 = False Then
                TextBox7.ForeColor = Color.Black
            End If
        End If


        '7
        'イレギュラー用Trunダメ
        If TextBox8.Text = "" And strUke <> "" Then
            TextBox8.Text = strUke
            CheckBox8.Checked = True
            CheckBox8.Checked = True
            strUke = ""
        End If

        dat_UkeSec0 = Nothing
        If IsDate(TextBox8.Text) = True And CheckBox8.Checked = True Then
            dat_UkeSec = CDate(TextBox8.Text)
            dat_UkeSec1 = dat_UkeSec
            If dat_UkeSec > #12:10:00 AM# Then
                dat_UkeSec0 = DateAdd(DateInterval.Second, (-CInt(ComboBox8.Text) * 60 - 3), dat_UkeSec) '3秒前でﾀﾞﾒ
                dat_UkeSec2 = DateAdd(DateInterval.Second, (-CInt(ComboBox8.Text) * 60 - 2), dat_UkeSec) '2秒前
                dat_UkeSec3 = DateAdd(DateInterval.Second, (-CInt(ComboBox8.Text) * 60 - 1), dat_UkeSec) '1秒前
                dat_UkeSec4 = DateAdd(DateInterval.Minute, (-CInt(ComboBox8.Text) * 1), dat_UkeSec) '秒間隔（ジャストは一秒遅れる）
            End If
        End If
        If dat_UkeSec0 = dat_Now Then
            blnf_frag1 = True
            blnTaiki7 = True
            TextBox8.ForeColor = Color.Blue
        End If
        If dat_UkeSec2 = dat_Now Then
            blnf_frag2 = True
        End If
        If dat_UkeSec3 = dat_Now Then
            blnf_frag3 = True
        End If
        If dat_UkeSec4 = dat_Now Then
            blnf_frag5 = True
        End If
        If IsDate(TextBox8.Text) = True Then
            dat_UkeSec1 = CDate(TextBox8.Text)
        End If


        If dat_UkeSec1 <= dat_Now Then
            TextBox8.ForeColor = Color.Red
        Else
            'ポイントに達していない
            If blnTaiki7 = False Then
                TextBox8.ForeColor = Color.Black
            End If
        End If

        '8
        'イレギュラー用Trunダメ
        If TextBox9.Text = "" And strUke <> "" Then
            CheckBox9.Checked = True
            TextBox9.Text = strUke
            strUke = ""
        End If

        dat_UkeSec0 = Nothing
        If IsDate(TextBox9.Text) = True And CheckBox9.Checked = True Then
            dat_UkeSec = CDate(TextBox9.Text)
            dat_UkeSec1 = dat_UkeSec
            If dat_UkeSec > #12:10:00 AM# Then
                dat_UkeSec0 = DateAdd(DateInterval.Second, (-CInt(ComboBox9.Text) * 60 - 3), dat_UkeSec) '3秒前でﾀﾞﾒ
                dat_UkeSec2 = DateAdd(DateInterval.Second, (-CInt(ComboBox9.Text) * 60 - 2), dat_UkeSec) '2秒前
                dat_UkeSec3 = DateAdd(DateInterval.Second, (-CInt(ComboBox9.Text) * 60 - 1), dat_UkeSec) '1秒前
                dat_UkeSec4 = DateAdd(DateInterval.Minute, (-CInt(ComboBox9.Text) * 1), dat_UkeSec) '秒間隔（ジャストは一秒遅れる）
            End If
        End If
        If dat_UkeSec0 = dat_Now Then
            blnf_frag1 = True
            blnTaiki8 = True
            TextBox9.ForeColor = Color.Blue
        End If
        If dat_UkeSec2 = dat_Now Then
            blnf_frag2 = True
        End If
        If dat_UkeSec3 = dat_Now Then
            blnf_frag3 = True
        End If
        If dat_UkeSec4 = dat_Now Then
            blnf_frag5 = True
        End If
        If IsDate(TextBox9.Text) = True Then
            dat_UkeSec1 = CDate(TextBox9.Text)
        End If


        If dat_UkeSec1 <= dat_Now Then
            TextBox9.ForeColor = Color.Red
        Else
            'ポイントに達していない
            If blnTaiki8 = False Then
                TextBox9.ForeColor = Color.Black
            End If
        End If

        '埋まりきっていて書き込めない警告 str

        If strUke <> "" And Msgd = "" Then
            ' Msgd is set before MsgBox opens because timer ticks keep arriving while the modal
            ' box runs its message loop; those ticks skip this block but still reach the sound
            ' calls below.
            Msgd = "書き込める所が空いていません。"
            Dim retMsgd As MsgBoxResult
            retMsgd = MsgBox(Msgd, MsgBoxStyle.OkOnly, "書込数オーバー")
            If retMsgd = MsgBoxResult.Ok Then
                ' The pending time that found no free row is discarded.
                strUke = ""
                Msgd = ""
            End If
        End If
        '次のPLAYまで残り3秒
        If blnf_frag1 = True Then
            ' Sounds are played only after every row has been checked and in this fixed order, so
            ' one tick can request several files one after another.
            SND.PlaySoundFile("wav01.wav")
            blnf_frag1 = False
        End If

        '次のRECまで残り2秒
        If blnf_frag2 = True Then
            SND.PlaySoundFile("wav01.wav")
            blnf_frag2 = False
        End If

        '次の録音開始まで1秒
        If blnf_frag3 = True Then
            SND.PlaySoundFile("wav01.wav")
            blnf_frag3 = False
        End If
        '録音 REC
        If blnf_frag4 = True Then
            ' Only the seconds cycle raises this flag.
            SND.PlaySoundFile("wav02.wav")
            blnf_frag4 = False
        End If
        'PLAY
        If blnf_frag5 = True Then
            ' Only a row's minutes-ahead point raises this flag.
            SND.PlaySoundFile("wav03.wav")
            blnf_frag5 = False
        End If

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Takes effect at once: if the running count has already passed a shorter new value, the
        ' next tick restarts the count from the clock. CInt throws if the text is not a number.
        intSets = CInt(ComboBox1.Text)
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Empties row 1 so that it can take the next strUke entry, and drops its blue latch;
        ' Button3 to Button9 do the same for rows 2 to 8.
        TextBox2.Text = ""
        CheckBox2.Checked = False
        blnTaiki1 = False
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TextBox3.Text = ""
        CheckBox3.Checked = False
        blnTaiki2 = False
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        TextBox4.Text = ""
        CheckBox4.Checked = False
        blnTaiki3 = False
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        TextBox5.Text = ""
        CheckBox5.Checked = False
        blnTaiki4 = False
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        TextBox6.Text = ""
        CheckBox6.Checked = False
        blnTaiki5 = False
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        TextBox7.Text = ""
        CheckBox7.Checked = False
        blnTaiki6 = False
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TextBox8.Text = ""
        CheckBox8.Checked = False
        blnTaiki7 = False
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TextBox9.Text = ""
        CheckBox9.Checked = False
        blnTaiki8 = False
    End Sub
End Class
