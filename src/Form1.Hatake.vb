' Runs the main record screen: it loads a data file of records into parallel arrays, shows one
' record at a time in the form's text boxes and check boxes, and lets the user step through
' records, add them and back-calculate times. opunfaile reads or creates the file and sets a
' baseline copy (the da_* values and Tanename) of the shown record. sub_ima_point pushes an array
' slot into the controls, and sub_chk_henko pulls the controls back into that slot and raises
' f_henko when they differ from the baseline. Every navigation, menu exit, end button and window
' close calls sub_chk_henko before moving on, then saves automatically when jidou is set or asks
' the user. Times are recomputed through keisan after each date change.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub opunfaile()
        Dim i As Byte
        i = 0

        ''ファイルを開く(ファイルがない時の処理が必要)
        If Dir(faillname) = "" Then
            ' Dir returns an empty string when no file matches faillname, so this branch offers to
            ' create a file holding one blank record. On Cancel nothing is written and slot 0
            ' keeps whatever it already held.
            Msg = faillname & " と言う名のファイルがありませんので" & Chr(13)
            Msg = Msg & "新たに作成します。"
            If MsgBox(Msg, MsgBoxStyle.OKCancel, "ﾌｧｲﾙの作成 ?") = MsgBoxResult.OK Then

                ' The working copies and slot 0 are both blanked, so the new file and the baseline
                ' agree.
                f_in_max = 1
                Tanename = ""
                f_tane_name(0) = ""
                da_in1 = ""
                da_in2 = ""
                da_in3 = ""
                fa_da_in1(0) = ""
                fa_da_in2(0) = ""
                fa_da_in3(0) = ""
                da_memo1 = ""
                da_memo2 = ""
                da_memo3 = ""
                da_memo4 = ""
                fa_da_memo1(0) = ""
                fa_da_memo2(0) = ""
                fa_da_memo3(0) = ""
                fa_da_memo4(0) = ""
                da_chk1 = False
                da_chk2 = False
                da_chk3 = False
                da_chk4 = False
                da_chk5 = False
                da_chk6 = False
                da_chk7 = False
                da_chk8 = False
                fa_da_chk1(0) = False
                fa_da_chk2(0) = False
                fa_da_chk3(0) = False
                fa_da_chk4(0) = False
                fa_da_chk5(0) = False
                fa_da_chk6(0) = False
                fa_da_chk7(0) = False
                fa_da_chk8(0) = False
                ' File layout is the record count first, then 16 fields per record in this fixed
                ' order: name, three inputs, four memos, eight flags. The reader below must
                ' consume them in exactly this order.
                FileOpen(1, faillname, OpenMode.Output)
                Write(1, f_in_max)
                Write(1, f_tane_name(0))
                Write(1, fa_da_in1(0))
                Write(1, fa_da_in2(0))
                Write(1, fa_da_in3(0))
                Write(1, fa_da_memo1(0))
                Write(1, fa_da_memo2(0))
                Write(1, fa_da_memo3(0))
                Write(1, fa_da_memo4(0))
                Write(1, fa_da_chk1(0))
                Write(1, fa_da_chk2(0))
                Write(1, fa_da_chk3(0))
                Write(1, fa_da_chk4(0))
                Write(1, fa_da_chk5(0))
                Write(1, fa_da_chk6(0))
                Write(1, fa_da_chk7(0))
                Write(1, fa_da_chk8(0))

                FileClose(1)

                ' m_in_max is the last valid index, the count minus one, so a single record gives
                ' 0.
                m_in_max = f_in_max - 1
            End If
        Else
            'ファイルを開く()
            i = 0
            FileOpen(1, faillname, OpenMode.Input)
            ' The count is read on its own. The loop then reads records until end of file rather
            ' than trusting the count, so i ends as the number of records actually present.
            Input(1, f_in_max)
            m_in_max = f_in_max - 1
            Do Until EOF(1)
                Input(1, f_tane_name(i))
                Input(1, fa_da_in1(i))
                Input(1, fa_da_in2(i))
                Input(1, fa_da_in3(i))
                Input(1, fa_da_memo1(i))
                Input(1, fa_da_memo2(i))
                Input(1, fa_da_memo3(i))
                Input(1, fa_da_memo4(i))
                Input(1, fa_da_chk1(i))
                Input(1, fa_da_chk2(i))
                Input(1, fa_da_chk3(i))
                Input(1, fa_da_chk4(i))
                Input(1, fa_da_chk5(i))
                Input(1, fa_da_chk6(i))
                Input(1, fa_da_chk7(i))
                Input(1, fa_da_chk8(i))
                i = i + 1
            Loop

            FileClose(1)
        End If
        '一番最初に指定した種にする
        'f_tane_name(0)の内容を指定箇所に入れる
        Tanename = f_tane_name(0)
        da_in1 = fa_da_in1(0)
        da_in2 = fa_da_in2(0)
        da_in3 = fa_da_in3(0)
        da_memo1 = fa_da_memo1(0)
        da_memo2 = fa_da_memo2(0)
        da_memo3 = fa_da_memo3(0)
        da_memo4 = fa_da_memo4(0)
        da_chk1 = fa_da_chk1(0)
        da_chk2 = fa_da_chk2(0)
        da_chk3 = fa_da_chk3(0)
        da_chk4 = fa_da_chk4(0)
        da_chk5 = fa_da_chk5(0)
        da_chk6 = fa_da_chk6(0)
        da_chk7 = fa_da_chk7(0)
        da_chk8 = fa_da_chk8(0)

        '現在タイトルを色つけする
        If faillname = Dat1 Then
            ' The file name is matched against the eight configured names Dat1 to Dat8, and the
            ' matching pair of colours tints the form and the title label. A name matching none
            ' leaves the colours and label as they were.
            Me.BackColor = Color.FromArgb(Bac1)
            'BACKCOLOR
            Me.Label2.BackColor = Color.FromArgb(Baca1)
            Me.Label2.Text = Dat1
        ElseIf faillname = Dat2 Then
            'Fillの色を設定します。
            Me.BackColor = Color.FromArgb(Bac2)
            Me.Label2.BackColor = Color.FromArgb(Baca2)
            Me.Label2.Text = Dat2
        ElseIf faillname = Dat3 Then
            'Fillの色を設定します。
            Me.BackColor = Color.FromArgb(Bac3)
            Me.Label2.BackColor = Color.FromArgb(Baca3)
            Me.Label2.Text = Dat3
        ElseIf faillname = Dat4 Then
            'Fillの色を設定します。
            Me.BackColor = Color.FromArgb(Bac4)
            Me.Label2.BackColor = Color.FromArgb(Baca4)
            Me.Label2.Text = Dat4
        ElseIf faillname = Dat5 Then
            'Fillの色を設定します。
            Me.BackColor = Color.FromArgb(Bac5)
            Me.Label2.BackColor = Color.FromArgb(Baca5)
            Me.Label2.Text = Dat5
        ElseIf faillname = Dat6 Then
            'Fillの色を設定します。
            Me.BackColor = Color.FromArgb(Bac6)
            Me.Label2.BackColor = Color.FromArgb(Baca6)
            Me.Label2.Text = Dat6
        ElseIf faillname = Dat7 Then
            'Fillの色を設定します。
            Me.BackColor = Color.FromArgb(Bac7)
            Me.Label2.BackColor = Color.FromArgb(Baca7)
            Me.Label2.Text = Dat7
        ElseIf faillname = Dat8 Then
            'Fillの色を設定します。
            Me.BackColor = Color.FromArgb(Bac8)
            Me.Label2.BackColor = Color.FromArgb(Baca8)
            Me.Label2.Text = Dat8
        End If
        ' The eighth flag of the first record turns Label5 red or white, the same rule
        ' sub_ima_point applies to CheckBox8.
        If da_chk8 = True Then
            Me.Label5.BackColor = Color.Red
        Else
            Me.Label5.BackColor = Color.White
        End If
        ' After a load nothing counts as changed, the view starts at record 0, and TextBox27 shows
        ' the record count.
        f_henko = False
        fa_ima_po = 0
        sub_ima_point(fa_ima_po)
        Me.TextBox27.Text = f_in_max
        keisan()
        ' strTane_set is resynced from TextBox1 because Button15 uses it to decide whether a seed
        ' is selected.
        strTane_set = Me.TextBox1.Text
    End Sub


    ''' <summary>
    ''' After OK, the screen is folded into the arrays. If anything changed, it is saved
    ''' automatically when jidou is set, or after a Yes. Form2 is then shown and this form only
    ''' hidden, so Form1_Closing does not run on this path.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ''必要なメンバ変数が全て出来た時に実施
        Dim f As Form2
        f = New Form2
        Dim Rtn As Integer
        Dim Msg As String
        Msg = "畑の作業を終了して種編集に行きます。" & Chr(13)
        Msg = Msg & "[OK] ﾎﾞﾀﾝを選択すると畑作業を終了します。"
        Rtn = MsgBox(Msg, MsgBoxStyle.OKCancel, "種編集に行きます。")

        ' Cancel leaves everything as it was; the Form2 instance created above is never shown.
        If Rtn = MsgBoxResult.Cancel Then Exit Sub
        ''メニューではここでチェック
        sub_chk_henko()
        If f_henko = True Then
            If jidou = True Then
                '自動保存
                subSaveDat()
                f_henko = False
            Else
                Msg = "データが、変更されています。保存しますか？"
                If MsgBox(Msg, MsgBoxStyle.YesNo, "データ保存") = MsgBoxResult.Yes Then
                    '保存する
                    subSaveDat()
                    f_henko = False
                End If
            End If
        End If
        f.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Same confirmation and save-check sequence as MenuItem4_Click, but it leads to Form3.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        '起動設定に行き終了する
        Dim f As Form3
        f = New Form3
        Dim Rtn As Integer
        Dim Msg As String
        Msg = "畑の作業を終了して起動設定に行きます。" & Chr(13)
        Msg = Msg & "[OK] ﾎﾞﾀﾝを選択すると畑作業を終了します。"
        Rtn = MsgBox(Msg, MsgBoxStyle.OKCancel, "起動設定に行きます。")

        If Rtn = MsgBoxResult.Cancel Then Exit Sub
        ''メニューではここでチェック
        sub_chk_henko()
        If f_henko = True Then
            If jidou = True Then
                '自動保存
                subSaveDat()
                f_henko = False
            Else
                Msg = "データが、変更されています。保存しますか？"
                If MsgBox(Msg, MsgBoxStyle.YesNo, "データ保存") = MsgBoxResult.Yes Then
                    '保存する
                    subSaveDat()
                    f_henko = False
                End If
            End If
        End If
        f.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Stamps the current date and time into TextBox2 and recomputes through keisan.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '現在の時刻を出力する
        Me.TextBox2.Text = Now()
        '芽吹きまでの時間と収穫までの時間計算
        keisan()
    End Sub


    ''' <summary>
    ''' The save check runs before the quit question, so a save can happen even if the user then
    ''' chooses not to quit.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        sub_chk_henko()
        If f_henko = True Then
            If jidou = True Then
                '自動保存
                subSaveDat()
                f_henko = False
            Else
                Msg = "データが、変更されています。保存しますか？"
                If MsgBox(Msg, MsgBoxStyle.YesNo, "データ保存") = MsgBoxResult.Yes Then
                    '保存する
                    subSaveDat()
                    f_henko = False
                End If
            End If
        End If
        Msg = "終了しますか？"
        ' Only Yes reaches End, which stops the whole program at once.
        If MsgBox(Msg, MsgBoxStyle.YesNo, "終了") = MsgBoxResult.No Then
        Else
            End
        End If
    End Sub


    ''' <summary>
    ''' Copies TextBox3, which the combo box or the back-calculation fills, into TextBox2 and
    ''' recomputes.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.TextBox2.Text = Me.TextBox3.Text
        '芽吹きまでの時間と収穫までの時間計算
        keisan()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '芽吹きまでの時間と収穫までの時間計算
        keisan()
    End Sub

    ''' <summary>
    ''' Keeps strTane_set equal to TextBox1 on every edit, including edits made by code such as
    ''' sub_ima_point.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        strTane_set = Me.TextBox1.Text
    End Sub

    ''' <summary>
    ''' Choosing a seed writes its name to TextBox1, stamps TextBox3 with the current time, clears
    ''' TextBox5 and TextBox8, and marks the record changed before recalculating.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        Me.TextBox1.Text = Me.ComboBox1.Text
        '昨日など置いた時の事を考える
        Me.TextBox3.Text = Now()
        f_henko = True
        Me.TextBox5.Text = ""
        Me.TextBox8.Text = ""
        keisan()
    End Sub

    ''' <summary>
    ''' Back-calculates a start time. It takes the time in TextBox4 (or now), subtracts the day
    ''' count in TextBox10 plus the clock time in TextBox11, and puts the result in TextBox3.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim Itvl As Microsoft.VisualBasic.DateInterval = Microsoft.VisualBasic.DateInterval.Second
        Dim d1 As DateTime
        Dim S As String
        '1:59の入力があっても認識できない
        Dim sabun_day As Double
        Dim sabun_hour As Integer
        Dim sabun_minute As Integer
        Dim sabun_sec As Integer
        Dim sabun_date As Double
        Dim d2 As DateTime

        hiji_check()
        'エラー用
        S = TextBox4.Text
        ' Text that is not a date is replaced by the current time, both for the calculation and in
        ' TextBox4. The Catch path shows a message and returns without touching TextBox3.
        Try
            If IsDate(S) Then
                d1 = S
            Else
                d1 = Now()
                TextBox4.Text = Now()

            End If
        Catch
            MsgBox("日付と時刻を入れてください。(3)")
            d1 = Now()
            TextBox4.Text = Now()
            Return
        End Try


        ' Val reads the leading number of the text and gives 0 for non-numeric text, so an empty
        ' day count subtracts only the clock part.
        sabun_day = Val(TextBox10.Text)
        'IFに使い明礎にするか?
        d2 = CDate(TextBox11.Text)
        ' Only the time of day of TextBox11 is used; its date part is ignored.
        sabun_hour = Hour(d2)
        sabun_minute = Minute(d2)
        sabun_sec = Second(d2)
        ' Example: TextBox10 "2" and TextBox11 "3:30:15" give 2*86400 + 3*3600 + 30*60 = 185400.
        ' Adding 15 seconds gives 185415, negated to -185415, so DateAdd moves d1 back 2 days 3 h
        ' 30 min 15 s.
        sabun_date = sabun_day * 24 * 60 * 60 + sabun_hour * 60 * 60 + sabun_minute * 60
        sabun_date = (sabun_date + sabun_sec) * -1
        d1 = DateAdd(Itvl, sabun_date, d1)
        TextBox3.Text = d1
        TextBox2.Text = ""          '前の確定が逆算の種蒔きを上書きしないように

        keisan()
    End Sub

    ''' <summary>
    ''' Runs the same save check as the menu items, then End terminates the program, so closing this
    ''' form ends the application even when other forms are only hidden.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        'ALT+F4 or ×ボタンを押された時の動作
        sub_chk_henko()
        If f_henko = True Then
            If jidou = True Then
                '自動保存
                subSaveDat()
                f_henko = False
            Else
                Msg = "データが、変更されています。保存しますか？"
                If MsgBox(Msg, MsgBoxStyle.YesNo, "データ保存") = MsgBoxResult.Yes Then
                    '保存する
                    subSaveDat()
                    f_henko = False
                End If
            End If
        End If
        End
    End Sub

    ''' <summary>
    ''' Stamps TextBox5 with the current time. Unlike ComboBox1, this does not set f_henko; the
    ''' change is picked up later by sub_chk_henko's comparison.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.TextBox5.Text = Now()
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        Dim f As Form4
        f = New Form4
        ' Form4 opens modally only when a seed name is set and TextBox1 does not hold the
        ' placeholder prompt text.
        If strTane_set = "" Or Me.TextBox1.Text = "上で種を選択" Then
            Exit Sub
        Else
            f.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Pushes slot ima_poin of every array into the controls, recalculates, colours Label5 from the
    ''' eighth flag, and shows the 1-based position over the total, e.g. slot 0 of 3 records shows 1
    ''' and 3. It does not refresh the da_* baseline; callers do that before calling it.
    ''' </summary>
    Private Sub sub_ima_point(ByVal ima_poin As Byte)

        Me.TextBox1.Text = f_tane_name(ima_poin)
        Me.TextBox2.Text = fa_da_in1(ima_poin)
        Me.TextBox5.Text = fa_da_in2(ima_poin)
        Me.TextBox8.Text = fa_da_in3(ima_poin)
        Me.TextBox23.Text = fa_da_memo1(ima_poin)
        Me.TextBox24.Text = fa_da_memo2(ima_poin)
        Me.TextBox25.Text = fa_da_memo3(ima_poin)
        Me.TextBox26.Text = fa_da_memo4(ima_poin)
        Me.CheckBox1.Checked = fa_da_chk1(ima_poin)
        Me.CheckBox2.Checked = fa_da_chk2(ima_poin)
        Me.CheckBox3.Checked = fa_da_chk3(ima_poin)
        Me.CheckBox4.Checked = fa_da_chk4(ima_poin)
        Me.CheckBox5.Checked = fa_da_chk5(ima_poin)
        Me.CheckBox6.Checked = fa_da_chk6(ima_poin)
        Me.CheckBox7.Checked = fa_da_chk7(ima_poin)
        Me.CheckBox8.Checked = fa_da_chk8(ima_poin)
        '芽吹きまでの時間と収穫までの時間計算
        '種に色を変更する。
        keisan()
        If Me.CheckBox8.Checked = True Then
            Me.Label5.BackColor = Color.Red
        Else
            Me.Label5.BackColor = Color.White
        End If

        Me.Label3.Text = ima_poin + 1
        Me.Label4.Text = f_in_max

    End Sub

    ''' <summary>
    ''' Writes the controls into the current slot first, so the arrays hold what is on screen before
    ''' any save or move. Then, only while f_henko is False, each baseline value is compared with
    ''' the slot, and any difference sets it. Once True, it stays True until a load or save clears
    ''' it.
    ''' </summary>
    Private Sub sub_chk_henko()
        f_tane_name(fa_ima_po) = Me.TextBox1.Text
        fa_da_in1(fa_ima_po) = Me.TextBox2.Text
        fa_da_in2(fa_ima_po) = Me.TextBox5.Text
        fa_da_in3(fa_ima_po) = Me.TextBox8.Text
        fa_da_memo1(fa_ima_po) = Me.TextBox23.Text
        fa_da_memo2(fa_ima_po) = Me.TextBox24.Text
        fa_da_memo3(fa_ima_po) = Me.TextBox25.Text
        fa_da_memo4(fa_ima_po) = Me.TextBox26.Text
        fa_da_chk1(fa_ima_po) = Me.CheckBox1.Checked
        fa_da_chk2(fa_ima_po) = Me.CheckBox2.Checked
        fa_da_chk3(fa_ima_po) = Me.CheckBox3.Checked
        fa_da_chk4(fa_ima_po) = Me.CheckBox4.Checked
        fa_da_chk5(fa_ima_po) = Me.CheckBox5.Checked
        fa_da_chk6(fa_ima_po) = Me.CheckBox6.Checked
        fa_da_chk7(fa_ima_po) = Me.CheckBox7.Checked
        fa_da_chk8(fa_ima_po) = Me.CheckBox8.Checked
        If f_henko = False Then
            If Tanename <> f_tane_name(fa_ima_po) Then f_henko = True
            If da_in1 <> fa_da_in1(fa_ima_po) Then f_henko = True
            If da_in2 <> fa_da_in2(fa_ima_po) Then f_henko = True
            If da_in3 <> fa_da_in3(fa_ima_po) Then f_henko = True
            If da_memo1 <> fa_da_memo1(fa_ima_po) Then f_henko = True
            If da_memo2 <> fa_da_memo2(fa_ima_po) Then f_henko = True
            If da_memo3 <> fa_da_memo3(fa_ima_po) Then f_henko = True
            If da_memo4 <> fa_da_memo4(fa_ima_po) Then f_henko = True
            If da_chk1 <> fa_da_chk1(fa_ima_po) Then f_henko = True
            If da_chk2 <> fa_da_chk2(fa_ima_po) Then f_henko = True
            If da_chk3 <> fa_da_chk3(fa_ima_po) Then f_henko = True
            If da_chk4 <> fa_da_chk4(fa_ima_po) Then f_henko = True
            If da_chk5 <> fa_da_chk5(fa_ima_po) Then f_henko = True
            If da_chk6 <> fa_da_chk6(fa_ima_po) Then f_henko = True
            If da_chk7 <> fa_da_chk7(fa_ima_po) Then f_henko = True
            If da_chk8 <> fa_da_chk8(fa_ima_po) Then f_henko = True
        End If
    End Sub

    ''' <summary>
    ''' Setting f_henko before sub_chk_henko makes the addition itself count as a change and skips
    ''' the comparison; the current screen is still stored into its slot.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        'プラス
        f_henko = True
        '変更があれば記録
        sub_chk_henko()
        f_in_max = f_in_max + 1
        ' Going from 98 to 99 shows the warning but still adds the 99th record at index 98. Going
        ' past 99 shows the warning, sets the count back to 99 and returns without adding
        ' anything.
        If f_in_max >= 99 Then
            Msg = "追加が９９になっています。" & Chr(13)
            Msg = Msg & "これ以上増やせません。"
            MsgBox(Msg, MsgBoxStyle.OKOnly, "確認")
            If f_in_max > 99 Then
                f_in_max = 99
                Exit Sub
            End If
        End If
        ' The new last slot and the baseline are both blanked, so the new record starts out equal
        ' to its baseline, and the view jumps to it.
        m_in_max = f_in_max - 1
        Tanename = ""
        f_tane_name(m_in_max) = ""
        da_in1 = ""
        da_in2 = ""
        da_in3 = ""
        fa_da_in1(m_in_max) = ""
        fa_da_in2(m_in_max) = ""
        fa_da_in3(m_in_max) = ""
        da_memo1 = ""
        da_memo2 = ""
        da_memo3 = ""
        da_memo4 = ""
        fa_da_memo1(m_in_max) = ""
        fa_da_memo2(m_in_max) = ""
        fa_da_memo3(m_in_max) = ""
        fa_da_memo4(m_in_max) = ""
        da_chk1 = False
        da_chk2 = False
        da_chk3 = False
        da_chk4 = False
        da_chk5 = False
        da_chk6 = False
        da_chk7 = False
        da_chk8 = False
        fa_da_chk1(m_in_max) = False
        fa_da_chk2(m_in_max) = False
        fa_da_chk3(m_in_max) = False
        fa_da_chk4(m_in_max) = False
        fa_da_chk5(m_in_max) = False
        fa_da_chk6(m_in_max) = False
        fa_da_chk7(m_in_max) = False
        fa_da_chk8(m_in_max) = False
        fa_ima_po = m_in_max
        sub_ima_point(fa_ima_po)
    End Sub

    ''' <summary>
    ''' Moves to the next record. The screen is stored first, then the index is clamped to 99 and to
    ''' m_in_max, so at the last record it stays there and reloads that record.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        sub_chk_henko()
        fa_ima_po = fa_ima_po + 1
        If fa_ima_po > 99 Then
            fa_ima_po = 99
        Else

        End If
        If fa_ima_po > m_in_max Then
            fa_ima_po = m_in_max
        End If
        ' The baseline must be reloaded from the new slot; otherwise the next sub_chk_henko would
        ' compare this record with the previous record's values and flag a false change.
        Tanename = f_tane_name(fa_ima_po)
        da_in1 = fa_da_in1(fa_ima_po)
        da_in2 = fa_da_in2(fa_ima_po)
        da_in3 = fa_da_in3(fa_ima_po)
        da_memo1 = fa_da_memo1(fa_ima_po)
        da_memo2 = fa_da_memo2(fa_ima_po)
        da_memo3 = fa_da_memo3(fa_ima_po)
        da_memo4 = fa_da_memo4(fa_ima_po)
        da_chk1 = fa_da_chk1(fa_ima_po)
        da_chk2 = fa_da_chk2(fa_ima_po)
        da_chk3 = fa_da_chk3(fa_ima_po)
        da_chk4 = fa_da_chk4(fa_ima_po)
        da_chk5 = fa_da_chk5(fa_ima_po)
        da_chk6 = fa_da_chk6(fa_ima_po)
        da_chk7 = fa_da_chk7(fa_ima_po)
        da_chk8 = fa_da_chk8(fa_ima_po)
        ' TextBox3 is cleared so a provisional time from the previous record does not carry over.
        Me.TextBox3.Text = ""
        sub_ima_point(fa_ima_po)
    End Sub
    ''' <summary>
    ''' Moves back one record, stopping at index 0, with the same store, baseline reload and display
    ''' steps as Button19_Click.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        '前に進める設定
        sub_chk_henko()
        If fa_ima_po = 0 Then
        Else
            fa_ima_po = fa_ima_po - 1
        End If

        Tanename = f_tane_name(fa_ima_po)
        da_in1 = fa_da_in1(fa_ima_po)
        da_in2 = fa_da_in2(fa_ima_po)
        da_in3 = fa_da_in3(fa_ima_po)
        da_memo1 = fa_da_memo1(fa_ima_po)
        da_memo2 = fa_da_memo2(fa_ima_po)
        da_memo3 = fa_da_memo3(fa_ima_po)
        da_memo4 = fa_da_memo4(fa_ima_po)
        da_chk1 = fa_da_chk1(fa_ima_po)
        da_chk2 = fa_da_chk2(fa_ima_po)
        da_chk3 = fa_da_chk3(fa_ima_po)
        da_chk4 = fa_da_chk4(fa_ima_po)
        da_chk5 = fa_da_chk5(fa_ima_po)
        da_chk6 = fa_da_chk6(fa_ima_po)
        da_chk7 = fa_da_chk7(fa_ima_po)
        da_chk8 = fa_da_chk8(fa_ima_po)
        Me.TextBox3.Text = ""
        sub_ima_point(fa_ima_po)

    End Sub

End Class
