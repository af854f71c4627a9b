' Keeps a list of up to 99 garden plots in parallel arrays, and computes a flowering and fruiting
' schedule for the selected seed. The arrays are indexed by fa_ima_po, with f_in_max as the count
' and m_in_max as the last index. Delete, add and select shift or pick entries in those arrays,
' then pass the new fa_ima_po to sub_ima_point. keisan reads the seed's day counts and times of
' day from the lookup tables Tane, Hi1-Hi4 and Ji1-Ji4, and chains dates from the sowing time.
' Button10 runs that chain backwards from the closing time, then calls keisan again.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes the current plot by moving every later plot down one slot. It keeps at least one
    ''' plot by blanking it instead of removing it, and clamps the selection.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button17.Click
        '*********************************************************************************
        'ボタン１７、畑の消去
        Dim in_max, hata_po As Byte
        Dim kakunin As Boolean = False

        f_henko = True
        Msg = "この畑を消します。"
        ' Cancel leaves every plot untouched.
        If MsgBox(Msg, MsgBoxStyle.OkCancel, "畑消去。") = MsgBoxResult.Cancel Then Exit Sub 'no

        ' Runs before fa_ima_po and f_in_max are read below, so the indices used are the ones
        ' current after that call.
        Call sub_chk_henko()

        ' kakunin is True only when there is exactly one plot and it is selected. In that case
        ' in_max is 0, the shift block is skipped, and the count stays at 1.
        If f_in_max - 1 = 0 And fa_ima_po = 0 Then kakunin = True
        in_max = f_in_max - 1       '畑数－１
        If in_max <> 0 Then
            hata_po = fa_ima_po

            f_henko = True
            ' Copies slot hata_po+1 into hata_po up to the old last index. Example: with 4 plots
            ' and plot 1 current, slots 2 and 3 move to 1 and 2. The old slot 3 keeps its data but
            ' lies past the new count of 3.
            Do While hata_po <> in_max
                f_tane_name(hata_po) = f_tane_name(hata_po + 1)  '名前
                fa_da_in1(hata_po) = fa_da_in1(hata_po + 1)   '他
                fa_da_in2(hata_po) = fa_da_in2(hata_po + 1)   '他
                fa_da_in3(hata_po) = fa_da_in3(hata_po + 1)   '他
                fa_da_memo1(hata_po) = fa_da_memo1(hata_po + 1)   '他
                fa_da_memo2(hata_po) = fa_da_memo2(hata_po + 1)   '他
                fa_da_memo3(hata_po) = fa_da_memo3(hata_po + 1)   '他
                fa_da_memo4(hata_po) = fa_da_memo4(hata_po + 1)   '他
                fa_da_chk1(hata_po) = fa_da_chk1(hata_po + 1)   'CheckBox1の値
                fa_da_chk2(hata_po) = fa_da_chk2(hata_po + 1)   '他
                fa_da_chk3(hata_po) = fa_da_chk3(hata_po + 1)   '他
                fa_da_chk4(hata_po) = fa_da_chk4(hata_po + 1)   '他
                fa_da_chk5(hata_po) = fa_da_chk5(hata_po + 1)   '他
                fa_da_chk6(hata_po) = fa_da_chk6(hata_po + 1)   '他
                fa_da_chk7(hata_po) = fa_da_chk7(hata_po + 1)   '他
                fa_da_chk8(hata_po) = fa_da_chk8(hata_po + 1)   '他
                hata_po = hata_po + 1
            Loop
            ' If the deleted plot was the last one, the selection moves back so it still points at
            ' a valid plot. Example: 4 plots with index 3 selected gives 3 plots with index 2
            ' selected. Otherwise the index stays and now shows the plot that followed.
            If f_in_max - 1 = fa_ima_po Then    '畑数－１＝現在選択の畑のとき
                f_in_max = f_in_max - 1   '畑数を１つ減らす
                fa_ima_po = fa_ima_po - 1   '現在選択の畑を１つ減らす。
            Else                            'それ以外
                f_in_max = f_in_max - 1   '畑数を１つ減らす
            End If
            ' m_in_max is kept one less than the count, as the highest valid index.
            m_in_max = f_in_max - 1       '畑数－１
        End If
        ' Blanks the single remaining plot in every array, which stands in for deleting it.
        If kakunin = True Then
            hata_po = fa_ima_po
            f_tane_name(hata_po) = ""  '名前
            fa_da_in1(hata_po) = ""   '他
            fa_da_in2(hata_po) = ""   '他
            fa_da_in3(hata_po) = ""   '他
            fa_da_memo1(hata_po) = ""   '他
            fa_da_memo2(hata_po) = ""   '他
            fa_da_memo3(hata_po) = ""   '他
            fa_da_memo4(hata_po) = ""   '他
            fa_da_chk1(hata_po) = False   'CheckBox1の値
            fa_da_chk2(hata_po) = False   '他
            fa_da_chk3(hata_po) = False   '他
            fa_da_chk4(hata_po) = False   '他
            fa_da_chk5(hata_po) = False   '他
            fa_da_chk6(hata_po) = False   '他
            fa_da_chk7(hata_po) = False   '他
            fa_da_chk8(hata_po) = False   '他
        End If
        ' Runs on every path past the confirmation, so the display follows the updated fa_ima_po.
        Call sub_ima_point(fa_ima_po)
        '*********************************************************************************
    End Sub

    ''' <summary>
    ''' Inserts a blank plot directly after the current one by moving later slots up one, from the
    ''' top down, then selects the new plot.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button18.Click
        '*********************************************************************************
        'ボタン１８、畑の追加
        Dim in_max, hata_po, kazu As Byte
        Call sub_chk_henko()
        ' These limits keep the highest slot written, f_in_max + 1, at no more than 99.
        If fa_ima_po < 98 And f_in_max < 99 Then
            in_max = f_in_max
            f_henko = True
            ' The loop runs f_in_max - fa_ima_po + 1 times, copying downwards from slot f_in_max.
            ' Example: 3 plots with index 1 selected copies 3 to 4, 2 to 3 and 1 to 2. Index 2
            ' then becomes the new blank plot and the count becomes 4.
            For kazu = 0 To f_in_max - fa_ima_po
                f_tane_name(in_max + 1) = f_tane_name(in_max)  '名前
                fa_da_in1(in_max + 1) = fa_da_in1(in_max)   '他
                fa_da_in2(in_max + 1) = fa_da_in2(in_max)   '他
                fa_da_in3(in_max + 1) = fa_da_in3(in_max)   '他
                fa_da_memo1(in_max + 1) = fa_da_memo1(in_max)   '他
                fa_da_memo2(in_max + 1) = fa_da_memo2(in_max)   '他
                fa_da_memo3(in_max + 1) = fa_da_memo3(in_max)   '他
                fa_da_memo4(in_max + 1) = fa_da_memo4(in_max)   '他
                fa_da_chk1(in_max + 1) = fa_da_chk1(in_max)   'CheckBox1の値
                fa_da_chk2(in_max + 1) = fa_da_chk2(in_max)   '他
                fa_da_chk3(in_max + 1) = fa_da_chk3(in_max)   '他
                fa_da_chk4(in_max + 1) = fa_da_chk4(in_max)   '他
                fa_da_chk5(in_max + 1) = fa_da_chk5(in_max)   '他
                fa_da_chk6(in_max + 1) = fa_da_chk6(in_max)   '他
                fa_da_chk7(in_max + 1) = fa_da_chk7(in_max)   '他
                fa_da_chk8(in_max + 1) = fa_da_chk8(in_max)   '他
                ' When plot 0 is selected, the last pass works on slot 0. Without this guard, the
                ' Byte in_max would be decremented below zero and overflow.
                If in_max <> 0 Then
                    in_max = in_max - 1
                End If
            Next kazu
            ' The old current plot keeps its slot, and the slot just after it, already copied up,
            ' is reused for the blank entry.
            fa_ima_po = fa_ima_po + 1
            hata_po = fa_ima_po
            f_tane_name(hata_po) = ""  '名前
            fa_da_in1(hata_po) = ""   '他
            fa_da_in2(hata_po) = ""   '他
            fa_da_in3(hata_po) = ""   '他
            fa_da_memo1(hata_po) = ""   '他
            fa_da_memo2(hata_po) = ""   '他
            fa_da_memo3(hata_po) = ""   '他
            fa_da_memo4(hata_po) = ""   '他
            fa_da_chk1(hata_po) = False   'CheckBox1の値
            fa_da_chk2(hata_po) = False   '他
            fa_da_chk3(hata_po) = False   '他
            fa_da_chk4(hata_po) = False   '他
            fa_da_chk5(hata_po) = False   '他
            fa_da_chk6(hata_po) = False   '他
            fa_da_chk7(hata_po) = False   '他
            fa_da_chk8(hata_po) = False   '他
            f_in_max = f_in_max + 1
            m_in_max = f_in_max - 1
        Else
            Msg = "畑の数が９９以上になり追加出来ません。"
            MsgBox(Msg, MsgBoxStyle.OkOnly, "確認")
        End If
        ' Runs after both the success and the refusal branches.
        Call sub_ima_point(fa_ima_po)
        '*********************************************************************************
    End Sub

    ''' <summary>
    ''' Selects a plot by the 1-based number in TextBox27. Choosing the first or the last plot
    ''' rewrites the box with the opposite end, so pressing again jumps from first to last and back.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button21.Click
        '*********************************************************************************
        'ボタン２１、畑選択ボタン

        Call sub_chk_henko()
        ' Any text that is not one or two digits becomes 1. Example: "abc" or "123" selects the
        ' first plot. The comparisons below rely on implicit conversion between the text and
        ' numbers.
        If Not (TextBox27.Text Like "#" Or TextBox27.Text Like "##") Or TextBox27.Text = "" Then TextBox27.Text = 1
        If TextBox27.Text <= f_in_max And TextBox27.Text >= 1 Then
            ' With a single plot, the number 1 is both first and last, and this branch wins: index
            ' 0 is selected and the box shows 1.
            If TextBox27.Text = 1 Then
                fa_ima_po = 0
                TextBox27.Text = f_in_max
                Button21.Text = "最後の畑"
            ElseIf TextBox27.Text = f_in_max Then
                fa_ima_po = f_in_max - 1
                TextBox27.Text = 1
                Button21.Text = "最初の畑"
            Else
                ' Converts the 1-based number to the 0-based index. Example: "3" gives fa_ima_po =
                ' 2.
                fa_ima_po = TextBox27.Text
                fa_ima_po = fa_ima_po - 1
                Button21.Text = "指定の畑"
            End If
        Else
            ' "0" or "00" passes the digit pattern but lands here and selects the first plot. A
            ' number above the count selects the last plot.
            If TextBox27.Text < 1 Then
                TextBox27.Text = f_in_max
                fa_ima_po = 0
                Button21.Text = "最後の畑"
            ElseIf TextBox27.Text > f_in_max Then
                TextBox27.Text = 1
                fa_ima_po = f_in_max - 1
                Button21.Text = "最初の畑"
            End If
        End If
        Call sub_ima_point(fa_ima_po)        '畑更新
        '*********************************************************************************
    End Sub

    ''' <summary>
    ''' Fills the schedule boxes for the seed named in TextBox1. The sowing time comes from TextBox2
    ''' or TextBox3, or is the current time. Flowering and fruiting are offsets from sowing; closing
    ''' is an offset from flowering, and fall is an offset from fruiting. Each result gets its
    ''' weekday.
    ''' </summary>
    Sub keisan()
        Dim datetansyu As Date
        Dim Lstrtansyu As String
        Dim tane_no As Byte
        Dim Itvl As DateInterval = DateInterval.Second
        Dim datekaika As Date
        Dim Lstrday1 As String
        Dim datehaika As Date
        Dim Lstrday2 As String
        Dim Hi As Double
        Dim intHour, intMinute As Integer
        Dim dblByou As Double
        Dim intSecond As Integer
        Dim datekeituu As Date
        Dim Lstrrakujitu As String
        Dim datehati As Date
        Dim Lstrketujitu As String
        Dim datehie As Date
        Dim SiWeek As Byte
        ' Indexes 1 to 7 match Weekday's result with its default Sunday = 1, so index 0 is never
        ' read.
        Dim yobi(7) As String

        yobi(1) = "日"
        yobi(2) = "月"
        yobi(3) = "火"
        yobi(4) = "水"
        yobi(5) = "木"
        yobi(6) = "金"
        yobi(7) = "土"

        Tanename = TextBox1.Text    '種の名前をテキストボックス１から取り込む
        ' With no seed chosen, every schedule field, check box and style is reset, and nothing is
        ' computed.
        If Tanename = "" Or TextBox1.Text = "上で種を選択" Then
            If TextBox1.Text = "" Then
                TextBox1.Text = "上で種を選択"
            End If
            '表示空白
            TextBox10.Text = 0
            TextBox12.Text = 0
            TextBox14.Text = 0
            TextBox16.Text = 0
            TextBox11.Text = #12:00:00 AM#
            TextBox13.Text = #12:00:00 AM#
            TextBox15.Text = #12:00:00 AM#
            TextBox17.Text = #12:00:00 AM#
            TextBox2.Text = "確定、種蒔き時間"
            TextBox3.Text = "種蒔き時間"
            TextBox4.Text = "開花"
            TextBox5.Text = "開花作業"
            TextBox6.Text = "閉花"
            TextBox7.Text = "結実"
            TextBox8.Text = "結実作業"
            TextBox9.Text = "落実"
            TextBox18.Text = ""
            TextBox19.Text = ""
            TextBox20.Text = ""
            TextBox21.Text = ""
            TextBox22.Text = ""
            TextBox28.Text = ""
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            CheckBox7.Checked = False
            CheckBox8.Checked = False
            TextBox3.ForeColor = Color.Black
            TextBox3.Font = New Font(TextBox3.Font.FontFamily, 10.0F, FontStyle.Regular)
            TextBox4.ForeColor = Color.Black
            TextBox4.Font = New Font(TextBox4.Font.FontFamily, 10.0F, FontStyle.Regular)
            TextBox5.BackColor = Color.FromArgb(&HFFFFC0FF)
            TextBox6.ForeColor = Color.Black
            TextBox6.Font = New Font(TextBox6.Font.FontFamily, 10.0F, FontStyle.Regular)
            TextBox7.ForeColor = Color.Black
            TextBox7.Font = New Font(TextBox7.Font.FontFamily, 10.0F, FontStyle.Regular)
            TextBox8.BackColor = Color.FromArgb(&HFFFFC080)
            TextBox9.ForeColor = Color.Black
            TextBox9.Font = New Font(TextBox9.Font.FontFamily, 10.0F, FontStyle.Regular)
            Exit Sub
        Else
            ' Linear search over Tane(0) to Tane(50). If no name matches, the eight day and time
            ' boxes keep whatever they already held.
            tane_no = 0
            Do
                If Tanename = Tane(tane_no) Then
                    TextBox10.Text = Hi1(tane_no)
                    TextBox12.Text = Hi2(tane_no)
                    TextBox14.Text = Hi3(tane_no)
                    TextBox16.Text = Hi4(tane_no)
                    TextBox11.Text = Ji1(tane_no)
                    TextBox13.Text = Ji2(tane_no)
                    TextBox15.Text = Ji3(tane_no)
                    TextBox17.Text = Ji4(tane_no)
                    TextBox28.Text = mizu(tane_no)
                    Exit Do
                End If
                tane_no = tane_no + 1
            Loop Until tane_no > 50
        End If
        Dim d_tmp As String = TextBox2.Text             '変換の前作
        ' TextBox2 replaces TextBox3 only when it looks like year/month/day plus h:mm:ss, with a
        ' two-digit month starting with 0 or 1 and a two-digit day starting with 0 to 3. Text that
        ' does not match is ignored, and TextBox3 is used as it stands.
        If d_tmp Like "#*/[0-1]#/[0-3]# *:[0-5]#:[0-5]#" Then
            Try
                If d_tmp <> "" Then
                    datetansyu = CDate(d_tmp)
                End If
                If TextBox2.Text <> "" Then
                    Lstrtansyu = CStr(datetansyu)       'トリム
                    Lstrtansyu = fucTime00(Lstrtansyu)
                    TextBox3.Text = Lstrtansyu          '種蒔き時刻になんでも表示
                End If
            Catch
                MsgBox("日付と時刻を入れてください。(1)")
                TextBox2.Text = ""
                Exit Sub
            End Try
        End If
        ' The IsDate guard keeps CDate from normally throwing here. Text that is not a date falls
        ' through to the checks below.
        Try
            If IsDate(TextBox3.Text) Then
                datetansyu = CDate(TextBox3.Text)
            End If
        Catch
            MsgBox("日付と時刻を入れてください。(2)")
            TextBox3.Text = ""
            Exit Sub
        End Try

        ' An empty or unparseable TextBox3 is replaced with the current time, so the CDate below
        ' always receives a date.
        If TextBox3.Text = "" Then
            Lstrtansyu = CStr(Now)
            Lstrtansyu = fucTime00(Lstrtansyu)
            TextBox3.Text = Lstrtansyu          '種蒔き時刻になんでも表示
        End If
        If Not IsDate(TextBox3.Text) Then
            TextBox3.Text = fucTime00(CStr(Now))       '現在の時刻が選択なら

        End If

        datetansyu = CDate(TextBox3.Text)
        SiWeek = Weekday(datetansyu)
        TextBox18.Text = yobi(SiWeek)

        ' strTane, strKaika, strHeika, strKetujitu and strRakujitu hold the computed dates as
        ' text, and are set before subHantei is called at the end.
        strTane = CStr(datetansyu)
        '****************************************************************************
        '開花***********************************************************************
        Hi = Val(TextBox10.Text)           '平均日数のテキストボックス１０から取り込む
        ' Only the hour, minute and second of this value are used; its date part is ignored.
        datekaika = CDate(TextBox11.Text)           '見えないテキストボックス１１から取り込む
        intHour = Hour(datekaika)
        intMinute = Minute(datekaika)
        intSecond = Second(datekaika)
        ' Days plus a time of day, turned into seconds. Example: 3 days and 6:30:00 gives 259200 +
        ' 21600 + 1800 = 282600 seconds after sowing.
        dblByou = (Hi * 24 * 60 * 60) + (intHour * 60 * 60) + (intMinute * 60) + intSecond
        datekaika = DateAdd(Itvl, dblByou, datetansyu)
        strKaika = CStr(datekaika)
        Lstrday1 = fucTime00(CStr(datekaika))
        TextBox4.Text = Lstrday1
        SiWeek = Weekday(datekaika)
        TextBox19.Text = yobi(SiWeek)


        '****************************************************************************
        '閉花***********************************************************************
        Hi = Val(TextBox12.Text)    '平均日数０のテキストボックス１２から取り込む
        datehaika = CDate(TextBox13.Text)     '見えないテキストボックス１３から取り込む
        intHour = Hour(datehaika)
        intMinute = Minute(datehaika)
        intSecond = Second(datehaika)
        ' A day count of "0" with a time of "0:00:00" marks a seed with no closing step. The
        ' offset is then forced to 12 hours so strHeika still holds a date, but the closing and
        ' weekday boxes are blanked below.
        If TextBox12.Text = "0" And TextBox13.Text = "0:00:00" Then
            intHour = 12
        End If
        dblByou = (Hi * 24 * 60 * 60) + (intHour * 60 * 60) + (intMinute * 60) + intSecond
        ' Closing is counted from the flowering date, not from sowing.
        datehaika = DateAdd(Itvl, dblByou, datekaika)
        strHeika = CStr(datehaika)
        Lstrday2 = fucTime00(CStr(datehaika))
        '11は０のときなくなる
        If TextBox12.Text = "0" And TextBox13.Text = "0:00:00" Then '閉花が１１なら
            TextBox6.Text = ""
            TextBox20.Text = ""
        Else
            TextBox6.Text = Lstrday2
            SiWeek = Weekday(datehaika)
            TextBox20.Text = yobi(SiWeek)
        End If

        '****************************************************************************
        '結実(０～5)*****************************************************************
        Hi = Val(TextBox14.Text)      '結実数のテキストボックス１４から取り込む
        datekeituu = CDate(TextBox15.Text)     '見えないテキストボックス１５から取り込む
        intHour = Hour(datekeituu)
        intMinute = Minute(datekeituu)
        intSecond = Second(datekeituu)
        dblByou = (Hi * 24 * 60 * 60) + (intHour * 60 * 60) + (intMinute * 60) + intSecond
        ' Fruiting is counted from sowing, like flowering. datehati holds the fruiting date.
        datehati = DateAdd(Itvl, dblByou, datetansyu)
        strKetujitu = CStr(datehati)
        Lstrketujitu = fucTime00(CStr(datehati))
        TextBox7.Text = Lstrketujitu
        SiWeek = Weekday(datehati)
        TextBox21.Text = yobi(SiWeek)
        '****************************************************************************
        '落実(1～6)*****************************************************************
        Hi = Val(TextBox16.Text)  '１～６
        ' datekeituu held the fruiting time of day above, and is reused below for the fall date.
        datehie = CDate(TextBox17.Text)
        intHour = Hour(datehie)
        intMinute = Minute(datehie)
        intSecond = Second(datehie)
        ' The same zero marker as for closing. Fall is then forced to one day after fruiting plus
        ' the time of day read above, while its display is blanked.
        If TextBox16.Text = "0" And TextBox17.Text = "0:00:00" Then
            Hi = 1
        End If
        dblByou = (Hi * 24 * 60 * 60) + (intHour * 60 * 60) + (intMinute * 60) + intSecond
        ' Fall is counted from the fruiting date.
        datekeituu = DateAdd(Itvl, dblByou, datehati)
        strRakujitu = CStr(datekeituu)
        Lstrrakujitu = fucTime00(CStr(datekeituu))
        '１～６は０のときなくなる
        If TextBox16.Text = "0" And TextBox17.Text = "0:00:00" Then
            TextBox9.Text = ""
            TextBox22.Text = ""
        Else
            TextBox9.Text = Lstrrakujitu
            SiWeek = Weekday(datekeituu)
            TextBox22.Text = yobi(SiWeek)
        End If

        ' Called only after every box and stored date string has been set.
        Call subHantei()
        '***********************************************************************************
    End Sub
    ''' <summary>
    ''' CStr of a Date at midnight leaves out the time part. This function appends " 0:00:00" in
    ''' that case, so every shown date carries a time and matches the pattern checked on TextBox2.
    ''' Any other time is returned unchanged.
    ''' </summary>
    Private Function fucTime00(ByVal strSyoriTime As String) As String
        '**************************************************************************
        '時間が00なら00を追加する
        '**************************************************************************
        Dim dateTmp As Date
        Dim intHour As Integer
        Dim intMinute As Integer
        Dim intSecond As Integer
        dateTmp = CDate(strSyoriTime)
        intHour = Hour(dateTmp)
        intMinute = Minute(dateTmp)
        intSecond = Second(dateTmp)
        If intHour = 0 And intMinute = 0 And intSecond = 0 Then
            fucTime00 = strSyoriTime & " 0:00:00"
        Else
            fucTime00 = strSyoriTime
        End If
        '**************************************************************************
    End Function
    ''' <summary>
    ''' Checks that the four time-of-day boxes parse. Val never throws, so only a CDate failure can
    ''' reach the Catch.
    ''' </summary>
    Private Sub hiji_check()
        Dim tmp As Double
        Dim tmpD As Date             '使い捨て日付
        Dim tane_no As Byte
        Try         '読み込んだときの日付数値チェック
            tmp = Val(TextBox10.Text)
            tmpD = CDate(TextBox11.Text)
            tmp = Val(TextBox12.Text)
            tmpD = CDate(TextBox13.Text)
            tmp = Val(TextBox14.Text)
            tmpD = CDate(TextBox15.Text)
            tmp = Val(TextBox16.Text)
            tmpD = CDate(TextBox17.Text)
        Catch
            MsgBox("読み取り、日、時間が不適当です(01)")
            ' On failure, the boxes are reloaded from the table for the named seed, or zeroed when
            ' no seed is named. If the name is not in the table, the boxes keep their bad values.
            Tanename = TextBox1.Text
            If Tanename = "" Then
                TextBox10.Text = 0
                TextBox12.Text = 0
                TextBox14.Text = 0
                TextBox16.Text = 0        '１～６までの日数
                TextBox11.Text = #12:00:00 AM#
                TextBox13.Text = #12:00:00 AM#
                TextBox15.Text = #12:00:00 AM#
                TextBox17.Text = #12:00:00 AM#        '１～６までの時分秒
                TextBox28.Text = ""
                Exit Sub
            Else
                tane_no = 0
                Do
                    If Tanename = Tane(tane_no) Then
                        TextBox10.Text = Hi1(tane_no)
                        TextBox12.Text = Hi2(tane_no)
                        TextBox14.Text = Hi3(tane_no)
                        TextBox16.Text = Hi4(tane_no)
                        TextBox11.Text = Ji1(tane_no)
                        TextBox13.Text = Ji2(tane_no)
                        TextBox15.Text = Ji3(tane_no)
                        TextBox17.Text = Ji4(tane_no)
                        TextBox28.Text = mizu(tane_no)
                        Exit Do
                    End If
                    tane_no = tane_no + 1
                Loop Until tane_no > 50        'あり得ない
            End If
        End Try                   'チェック終わり
    End Sub
    ''' <summary>
    ''' The colour of Label5 follows CheckBox8 on every change.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then
            Label5.BackColor = Color.Red
        Else
            Label5.BackColor = Color.White

        End If
    End Sub

    ''' <summary>
    ''' Works back from the closing time in TextBox6 to a sowing time, by subtracting the flowering
    ''' and closing offsets that keisan adds. keisan then redraws the whole schedule from that
    ''' sowing time.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button10.Click
        '**************************************************************************
        '今日から何日か前を計算する
        Dim datekeisan As Date
        Dim dblByou As Double
        Dim Itvl As DateInterval = DateInterval.Second
        Dim strKeisan2 As String
        ' Runs first, so that unparseable time boxes are replaced from the table before the CDate
        ' calls below read them.
        Call hiji_check()
        strKeisan2 = TextBox6.Text
        Try
            ' If TextBox6 holds no date, the current time is used and written back, so the
            ' following steps have a base to count from.
            If IsDate(strKeisan2) Then
                datekeisan = CDate(strKeisan2)
            Else    '初期ごから表示できる
                datekeisan = Now
                TextBox6.Text = Now     '基にならないと意味ないから付け足し
            End If
        Catch
            MsgBox("日付と時刻を入れてください。(4)")
            datekeisan = Now
            TextBox6.Text = Now     '基にならないと意味ないから付け足し
            Exit Sub
        End Try
        Dim intHour, intMinute As Integer
        Dim tmp As Double
        Dim tmpD, datetansyu As Date
        Dim intSecond As Integer
        tmp = Val(TextBox10.Text)           '平均日数のテキストボックス１０から取り込む
        tmpD = CDate(TextBox11.Text)           '見えないテキストボックス１１から取り込む
        intHour = Hour(tmpD)
        intMinute = Minute(tmpD)
        intSecond = Second(tmpD)
        dblByou = (tmp * 24 * 60 * 60) + (intHour * 60 * 60) + (intMinute * 60) + intSecond
        tmp = Val(TextBox12.Text)    '平均日数０のテキストボックス１２から取り込む
        tmpD = CDate(TextBox13.Text)     '見えないテキストボックス１３から取り込む
        intHour = Hour(tmpD)
        intMinute = Minute(tmpD)
        intSecond = Second(tmpD)
        ' The two offsets are summed and negated. Example: flowering 3 days 6:00:00 and closing 1
        ' day 2:00:00 give 280800 + 93600 = 374400, so the sowing time is 374400 seconds, or 4
        ' days 8 hours, earlier.
        dblByou = (dblByou + (tmp * 24 * 60 * 60) + (intHour * 60 * 60) + (intMinute * 60) + intSecond) * -1
        datetansyu = DateAdd(Itvl, dblByou, datekeisan)
        TextBox3.Text = datetansyu
        TextBox2.Text = ""          '前の確定が逆算の種蒔きを上書きしないように
        ' keisan reads the new TextBox3 value, because TextBox2 was just emptied.
        Call keisan()   '計算する
        '**************************************************************************
    End Sub
End Class
