' Handles the entry form's buttons: working a start date-time back from durations, cycling work
' labels, clearing fields, saving the entry arrays to a text data file, switching files and
' listing entries. Edits go from the text boxes into the per-entry arrays at index fa_ima_po
' (Button25), then to the file through subSaveDat, which afterwards copies that entry into the
' current da_* fields. Switching files through ComboBox2 settles any pending changes against the
' old faillname before replacing it and reloading. Both back-calculations write TextBox3, clear
' TextBox2 and then call keisan, and the date boxes pass their text to form5 through strUke on
' double-click.
Option Strict Off
Option Explicit On
Imports System
Imports System.Data.OleDb
Imports System.Runtime.InteropServices 'dllｲﾝﾎﾟｰﾄ用
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    'ユーザーデーター代入



    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        ' Counts back from the date-time in TextBox7 by a duration of whole days from TextBox14
        ' plus a time of day from TextBox15, and puts the result in TextBox3.
        Dim d_c As DateTime
        Dim ss As String
        Dim sabun_day As Double
        Dim diffs As Double
        Dim dd As DateTime '計算過程での、日付け比較結果獲得用
        Const Itvl As DateInterval = DateInterval.Second
        Dim v_hh As Integer '計算中の時ビット
        Dim v_mm As Integer '　　〃　　分　ビット
        Dim v_ss As Integer '　　〃　　秒　ビット
        hiji_check()
        ss = TextBox7.Text
        Try
            ' A non-date entry is not treated as an error here: the current time becomes the base
            ' and is written back, so the box shows the base that was used.
            If IsDate(ss) Then
                d_c = CDate(ss)
            Else
                d_c = Now()
                TextBox7.Text = Now()
            End If
        Catch
            MsgBox("日付と時刻を入れてください。(5)")
            TextBox7.Text = Now()
            Exit Sub
        End Try

        '====================================================
        '1　経過時間 - 日付 + 時刻
        '====================================================
        sabun_day = Val(TextBox14.Text)

        ' Val turns empty or non-numeric day text into 0, but TextBox15 must hold a parseable
        ' time, because its CDate runs outside the Try; only its hour, minute and second are used.
        dd = CDate(TextBox15.Text) 'ねんこしょほの事前格納ビット
        v_hh = Hour(dd) '時のビットを取る
        v_mm = Minute(dd) '分　〃
        v_ss = Second(dd) '秒　〃
        ' Everything is summed in seconds and negated so that DateAdd moves backwards. Example: 3
        ' days and 06:30:00 give -(259200 + 21600 + 1800) = -282600 s, so a base of 12:00 becomes
        ' 05:30 three days earlier.
        diffs = ((((sabun_day * 24 * 60 * 60) + (v_hh * 60 * 60) + (v_mm * 60)) + v_ss) * -1)

        d_c = DateAdd(Itvl, diffs, d_c) '引算　実際方向
        TextBox3.Text = d_c
        TextBox2.Text = ""          '前の確定が逆算の種蒔きを上書きしないように
        keisan()

    End Sub

    ''' <summary>
    ''' Works the same backward count as Button11, but from the base in TextBox9, and it subtracts
    ''' two durations: TextBox14/15 and then TextBox16/17.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim d_c As DateTime
        Dim ss As String
        Dim sabun_day As Double
        Dim diffs As Double
        Dim dd As DateTime '計算過程での、日付け比較結果獲得用
        Const Itvl As DateInterval = DateInterval.Second
        Dim d_h_cc As Integer '着時刻ビット時
        Dim d_m_cc As Integer ' ・分
        Dim d_s_cc As Integer ' ・秒
        Dim d_h_hh As Integer '発時刻ビット時
        Dim d_m_hh As Integer ' ・分
        Dim d_s_hh As Integer ' ・秒
        hiji_check()
        ss = TextBox9.Text
        Try
            If IsDate(ss) Then
                d_c = CDate(ss)
            Else
                d_c = Now()
                TextBox9.Text = Now()
            End If
        Catch
            MsgBox("日付と時刻を入れてください。(6)")
            d_c = Now()
            TextBox9.Text = Now()
            Exit Sub
        End Try

        '====================================================
        '2　経過時間 - 日付 + 時刻
        '====================================================
        sabun_day = Val(TextBox14.Text)
        dd = CDate(TextBox15.Text) 'ねんこしょほの事前格納ビット
        d_h_cc = Hour(dd) '時のビットを取る
        d_m_cc = Minute(dd) '分　〃
        d_s_cc = Second(dd) '秒　〃
        ' The first duration in seconds is still positive here; the second is added to it below
        ' and the sum is negated only once.
        diffs = ((sabun_day * 24 * 60 * 60) + (d_h_cc * 60 * 60) + (d_m_cc * 60)) + d_s_cc
        '====================================================
        '1　発芽時間 - 日付＋時刻
        '====================================================
        sabun_day = Val(TextBox16.Text)
        dd = CDate(TextBox17.Text) 'ねんこしょほの事前格納ビット
        d_h_hh = Hour(dd) '時のビットを取る
        d_m_hh = Minute(dd) '分　〃
        d_s_hh = Second(dd) '秒　〃
        diffs = ((((diffs + (sabun_day * 24 * 60 * 60)) + (d_h_hh * 60 * 60)) + (d_m_hh * 60)) + d_s_hh)

        ' Example: 2 days 00:00:00 plus 1 day 12:00:00 is 172800 + 129600 = 302400 s, so the
        ' result lies three and a half days before the base.
        diffs = diffs * -1
        d_c = DateAdd(Itvl, diffs, d_c)
        TextBox3.Text = d_c
        TextBox2.Text = ""          '前の確定が逆算の種蒔きを上書きしないように
        keisan()
    End Sub

    ''' <summary>
    ''' Cycles TextBox5 through empty, 花摘み, 交配, 作業無し and back to empty; any other text, such as a
    ''' date, is left unchanged. Moving to 交配 or 作業無し also sets TextBox8 to 収穫.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If TextBox5.Text = "" Then
            TextBox5.Text = "花摘み"
        Else
            If TextBox5.Text = "花摘み" Then
                TextBox5.Text = "交配"
                TextBox8.Text = "収穫"
            Else
                If TextBox5.Text = "交配" Then
                    TextBox5.Text = "作業無し"
                    TextBox8.Text = "収穫"
                Else
                    If TextBox5.Text = "作業無し" Then
                        TextBox5.Text = ""
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TextBox5.Text = ""
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' The stamp is a date, so a double-click on TextBox8 can then pass it to form5.
        TextBox8.Text = Now

    End Sub

    ''' <summary>
    ''' Toggles TextBox8 between empty and 収穫; other text, such as a time stamp from Button7, stays
    ''' as it is.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If TextBox8.Text = "" Then
            TextBox8.Text = "収穫"
        Else
            If TextBox8.Text = "収穫" Then
                TextBox8.Text = ""
            End If
        End If

    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        TextBox8.Text = ""

    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Msg = "このデーターを消します。"
        ' Cancel leaves every field as it is.
        If MsgBox(Msg, MsgBoxStyle.OkCancel, "表示データ消去。") = MsgBoxResult.Cancel Then Exit Sub

        ' Full clear: unlike Button24, this also resets the name, the four memo boxes, TextBox28
        ' and the day counts and times used by the back-calculations. The counts become 0 and the
        ' times become midnight, whose text form follows the current culture under Option Strict
        ' Off.
        TextBox1.Text = ""
        TextBox10.Text = 0
        TextBox12.Text = 0
        TextBox14.Text = 0
        TextBox16.Text = 0
        TextBox11.Text = #12:00:00 AM#
        TextBox13.Text = #12:00:00 AM#
        TextBox15.Text = #12:00:00 AM#
        TextBox17.Text = #12:00:00 AM#
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        TextBox9.Text = ""
        TextBox18.Text = ""
        TextBox19.Text = ""
        TextBox20.Text = ""
        TextBox21.Text = ""
        TextBox22.Text = ""
        TextBox28.Text = ""
        TextBox5.Text = ""
        TextBox8.Text = ""
        TextBox23.Text = ""
        TextBox24.Text = ""
        TextBox25.Text = ""
        TextBox26.Text = ""
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox8.Checked = False

    End Sub

    ''' <summary>
    ''' The change check runs before saving. A missing file is created by the save.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        sub_chk_henko()
        Call subSaveDat()
        f_henko = False

    End Sub


    Private Sub subSaveDat()
        ' The loop counter is a Byte, so m_in_max must stay at 254 or less; at 255 the step past
        ' the last entry overflows.
        Dim b As Byte

        ' When faillname does not exist yet, a message says so and the file is then written.
        If Dir(faillname) = "" Then
            Msg = faillname + " と言う名のファイルがありませんので" + vbCr
            Msg = Msg + "新たに作成します。"
            If MsgBox(Msg, MsgBoxStyle.OkOnly, "ﾌｧｲﾙの作成 ?") = MsgBoxResult.Cancel Then Exit Sub
        End If
            ' Output mode truncates an existing file, so the whole array set is rewritten on every
            ' save; file number 1 must not already be open at this point.
            FileOpen(1, faillname, OpenMode.Output)

            ' The file holds the entry count and then sixteen fields for each entry in this fixed
            ' order. The count is m_in_max + 1, the entries written below; it equals f_in_max except
            ' after a cancelled create, when f_in_max is still 0 and a count of 0 would fail to load.
            ' Write puts strings in quotes and Booleans as #TRUE# or #FALSE#. Changing the order
            ' or the count changes the file layout.
            Write(1, m_in_max + 1)
            For b = 0 To m_in_max
                Write(1, fucZenkakuQuote(f_tane_name(b)))
                Write(1, fucZenkakuQuote(fa_da_in1(b)))
                Write(1, fucZenkakuQuote(fa_da_in2(b)))
                Write(1, fucZenkakuQuote(fa_da_in3(b)))
                Write(1, fucZenkakuQuote(fa_da_memo1(b)))
                Write(1, fucZenkakuQuote(fa_da_memo2(b)))
                Write(1, fucZenkakuQuote(fa_da_memo3(b)))
                Write(1, fucZenkakuQuote(fa_da_memo4(b)))
                Write(1, fa_da_chk1(b))
                Write(1, fa_da_chk2(b))
                Write(1, fa_da_chk3(b))
                Write(1, fa_da_chk4(b))
                Write(1, fa_da_chk5(b))
                Write(1, fa_da_chk6(b))
                Write(1, fa_da_chk7(b))
                Write(1, fa_da_chk8(b))

            Next
            FileClose(1)

            '保存した内容を現在使用のビットに送る
            Tanename = f_tane_name(fa_ima_po)
            ' Copies the entry at fa_ima_po into the current-entry fields so that they match what
            ' was just written; f_henko is cleared last, which marks the file and the fields as in
            ' step.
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
            f_henko = False

    End Sub


    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

        ' Pending edits are saved or dropped before faillname changes, because subSaveDat writes
        ' to whatever faillname holds; saving after the assignment below would put the old data
        ' into the newly chosen file.
        Call sub_chk_henko() '内容が変更されたか
        If f_henko Then '　状態変更されている場合は
            If jidou Then '自動保存なのか
                Call subSaveDat()
                f_henko = False
            Else
                Msg = "データが、変更されています。保存しますか？"
                ' No drops the edits, because the new file is loaded next.
                If MsgBox(Msg, MsgBoxStyle.YesNo, "データ保存") = MsgBoxResult.Yes Then '　手動保存確認
                    Call subSaveDat()
                    f_henko = False
                End If
            End If
        End If

        Label2.Text = ComboBox2.Text
        faillname = ComboBox2.Text 'ファイル名の設定
        Call opunfaile()
        ' Lists entries 0 to m_in_max from the arrays as they stand after opunfaile.
        Call subRTBkaku()

    End Sub
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        Msg = "部分消去 このデーターを消します。"
        If MsgBox(Msg, MsgBoxStyle.OkCancel, "表示データ消去。") = MsgBoxResult.Cancel Then Exit Sub
        ' Partial clear: keeps the name, the memo boxes, TextBox28 and the day counts and times in
        ' TextBox10 to TextBox17, and empties the date boxes, work labels and check boxes.
        TextBox2.Text = ""
            TextBox3.Text = ""
            TextBox4.Text = ""
            TextBox6.Text = ""
            TextBox7.Text = ""
            TextBox9.Text = ""
            TextBox18.Text = ""
            TextBox19.Text = ""
            TextBox20.Text = ""
            TextBox21.Text = ""
            TextBox22.Text = ""
            TextBox5.Text = ""
            TextBox8.Text = ""
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            CheckBox7.Checked = False
        CheckBox8.Checked = False


    End Sub

    Private Sub subRTBkaku()
        Dim f As Integer
        Dim fv As String
        ' Rebuilds both listings from scratch with one line per entry, 0 to m_in_max, numbered
        ' from 1: number, name, memo1 and memo3.
        RichTextBox1.Text = ""
        RichTextBox2.Text = ""
        For f = 0 To m_in_max

            RichTextBox1.Text = RichTextBox1.Text + CStr(f + 1) + " "
            RichTextBox2.Text = RichTextBox2.Text + CStr(f + 1) + " "
            ' Numbers below 10 get an extra space so that their names line up with those of
            ' two-digit numbers, e.g. "9  " and "10 ".
            If (f + 1) < 10 Then '順番の体裁
                RichTextBox1.Text = RichTextBox1.Text + " "
                RichTextBox2.Text = RichTextBox2.Text + " "
            End If
            fv = f_tane_name(f)
            ' Names are padded with full-width spaces to 10 characters; longer names are neither
            ' padded nor cut, so their lines shift. Example: a 4-character name gets 6 full-width
            ' spaces and then one normal space.
            While Len(fv) < 10
                fv = fv + "　"
            End While
            fv = fv + " "
            RichTextBox1.Text = RichTextBox1.Text + fv  '名前です
            RichTextBox2.Text = RichTextBox2.Text + fv  '名前です
            RichTextBox1.Text = RichTextBox1.Text + fa_da_memo1(f) + " "  '色
            RichTextBox2.Text = RichTextBox2.Text + fa_da_memo1(f) + " "  '色
            RichTextBox1.Text = RichTextBox1.Text + fa_da_memo3(f)  'メモ
            RichTextBox2.Text = RichTextBox2.Text + fa_da_memo3(f)  'メモ
            RichTextBox1.Text = RichTextBox1.Text + vbCrLf
            RichTextBox2.Text = RichTextBox2.Text + vbCrLf
        Next


    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        ' 選んだ所の無い方を写すと（Mono では）クリップボードが空になるので、選んだ所のある方だけ写す
        If RichTextBox1.SelectionLength > 0 Then RichTextBox1.Copy() 'ｺﾋﾟー
        ' If both boxes have a selection, this second Copy replaces the first, so the clipboard
        ' ends up with RichTextBox2's text.
        If RichTextBox2.SelectionLength > 0 Then RichTextBox2.Copy()
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ' Stores the name and the four memos into entry fa_ima_po of the arrays only; nothing
        ' reaches the file until subSaveDat runs, and the in and check arrays are not touched
        ' here.
        f_tane_name(fa_ima_po) = TextBox1.Text  '名前
        fa_da_memo1(fa_ima_po) = TextBox23.Text 'メモ
        fa_da_memo2(fa_ima_po) = TextBox24.Text 'メモ
        fa_da_memo3(fa_ima_po) = TextBox25.Text 'メモ
        fa_da_memo4(fa_ima_po) = TextBox26.Text 'メモ
        Call subRTBkaku()
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        ' Appends a space, the last five characters of the picker's displayed text, another space
        ' and the two combo values joined by a colon, so the memo grows with each click.
        TextBox25.Text = TextBox25.Text + " " + Microsoft.VisualBasic.Right(DateTimePicker1.Text, 5) + " " + ComboBox3.Text + ":" + ComboBox4.Text
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        '===========================================
        '　メニューのカレンダー　
        '===========================================
        If blnFrag_f5 = False Then
            form5.Show()
        End If
    End Sub

    Private Sub TextBox2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.DoubleClick
        ' Hands a date from the box to form5 through strUke; strUke is set even when blnFrag_f5
        ' skips the Show. Text that is not a date, including an empty box, does nothing.
        If IsDate(TextBox2.Text) Then
            strUke = TextBox2.Text
            If blnFrag_f5 = False Then
                form5.Show()
            End If
        End If

    End Sub

    Private Sub TextBox3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.DoubleClick
        ' Works like TextBox2's double-click, here for the result written by the
        ' back-calculations.
        If IsDate(TextBox3.Text) Then
            strUke = TextBox3.Text
            If blnFrag_f5 = False Then
                form5.Show()
            End If
        End If

    End Sub

    Private Sub TextBox4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.DoubleClick
        If IsDate(TextBox4.Text) Then
            strUke = TextBox4.Text
            If blnFrag_f5 = False Then
                form5.Show()
            End If
        End If

    End Sub

    Private Sub TextBox5_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.DoubleClick
        ' TextBox5 normally holds a work label, which is not a date, so this acts only when a date
        ' has been typed there.
        If IsDate(TextBox5.Text) Then
            strUke = TextBox5.Text
            If blnFrag_f5 = False Then
                form5.Show()
            End If
        End If

    End Sub

    Private Sub TextBox6_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.DoubleClick
        If IsDate(TextBox6.Text) Then
            strUke = TextBox6.Text
            If blnFrag_f5 = False Then
                form5.Show()
            End If
        End If

    End Sub

    Private Sub TextBox7_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.DoubleClick
        If IsDate(TextBox7.Text) Then
            strUke = TextBox7.Text
            If blnFrag_f5 = False Then
                form5.Show()
            End If
        End If

    End Sub

    Private Sub TextBox8_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox8.DoubleClick
        ' Acts on a time stamp from Button7; 収穫 or empty text is not a date and is ignored.
        If IsDate(TextBox8.Text) Then
            strUke = TextBox8.Text
            If blnFrag_f5 = False Then
                form5.Show()
            End If
        End If

    End Sub

    Private Sub TextBox9_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.DoubleClick
        ' TextBox9 is the base of Button14's count, so the same base can be opened in form5.
        If IsDate(TextBox9.Text) Then
            strUke = TextBox9.Text
            If blnFrag_f5 = False Then
                form5.Show()
            End If
        End If
    End Sub


End Class
