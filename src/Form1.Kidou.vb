Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 起動設定v2.dat（無い時は初期値で作成）と種v2.dat を読み、畑ファイルの一覧から最初のファイルを開く。
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The defaults written here are eight names 畑1.dat to 畑8.dat, eight background colours,
        ' eight title colours and an autosave flag of False, in the same order as the Input calls
        ' below; 畑1.dat becomes the first field file offered.
        Dim i As Integer

        '起動設定 畑ファイル名８つ、画面の色８つ、タイトルの色８つ、自動保存（Form3 と同じ並び）
        If Dir("起動設定v2.dat") = "" Then
            FileOpen(3, "起動設定v2.dat", OpenMode.Output)
            For i = 1 To 8
                Write(3, "畑" & i & ".dat")
            Next
            ' FromArgb(0) は透明で、フォームの背景色にできないので不透明な色にする
            For i = 1 To 8
                Write(3, SystemColors.Control.ToArgb)
            Next
            For i = 1 To 8
                Write(3, Color.White.ToArgb)
            Next
            Write(3, False)
            FileClose(3)
        End If
        ' Runs whether the file was just created or written by Form3; the 25 Input calls must
        ' match the written order exactly, or names, colours and the flag shift into the wrong
        ' variables.
        FileOpen(3, "起動設定v2.dat", OpenMode.Input)
        Input(3, Dat1)
        Input(3, Dat2)
        Input(3, Dat3)
        Input(3, Dat4)
        Input(3, Dat5)
        Input(3, Dat6)
        Input(3, Dat7)
        Input(3, Dat8)
        Input(3, Bac1)
        Input(3, Bac2)
        Input(3, Bac3)
        Input(3, Bac4)
        Input(3, Bac5)
        Input(3, Bac6)
        Input(3, Bac7)
        Input(3, Bac8)
        Input(3, Baca1)
        Input(3, Baca2)
        Input(3, Baca3)
        Input(3, Baca4)
        Input(3, Baca5)
        Input(3, Baca6)
        Input(3, Baca7)
        Input(3, Baca8)
        Input(3, jidou)
        FileClose(3)

        '種v2.dat（Form2 が書く１１項目の並び）。無い時は種編集で作成する
        If Dir("種v2.dat") <> "" Then
            ' i is the record index: each pass reads one 11-field record into the temporaries and
            ' then copies it into slot i of each array, so record n lands in slot n-1.
            i = 0
            FileOpen(2, "種v2.dat", OpenMode.Input)
            Do While Not EOF(2)
                Input(2, Tane0)
                Input(2, Hi01)
                Input(2, Ji01)
                Input(2, Hi02)
                Input(2, Ji02)
                Input(2, Hi03)
                Input(2, Ji03)
                Input(2, Hi04)
                Input(2, Ji04)
                Input(2, mizu1)
                Input(2, memo1)
                Tane(i) = Tane0
                Hi1(i) = Hi01
                Ji1(i) = Ji01
                Hi2(i) = Hi02
                Ji2(i) = Ji02
                Hi3(i) = Hi03
                Ji3(i) = Ji03
                Hi4(i) = Hi04
                Ji4(i) = Ji04
                mizu(i) = mizu1
                strMemo(i) = memo1
                ' A record with an empty name still takes its array slot but is not listed, so a
                ' ComboBox1 index can differ from the array index.
                If Tane(i) <> "" Then ComboBox1.Items.Add(Tane(i))
                i = i + 1
            Loop
            FileClose(2)
        End If

        '畑ファイルの一覧。最初を選ぶと ComboBox2_SelectedIndexChanged がそのファイルを開く
        ComboBox2.Items.Add(Dat1)
        ComboBox2.Items.Add(Dat2)
        ComboBox2.Items.Add(Dat3)
        ComboBox2.Items.Add(Dat4)
        ComboBox2.Items.Add(Dat5)
        ComboBox2.Items.Add(Dat6)
        ComboBox2.Items.Add(Dat7)
        ComboBox2.Items.Add(Dat8)
        ComboBox2.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' keisan が求めた時刻が来た段階を赤の太字にする。開花（結実）が来たのに作業が空なら色で知らせる。
    ''' </summary>
    Private Sub subHantei()
        ' All five stage boxes are judged, but only the 開花 and 結実 results are kept, because they
        ' decide whether the work boxes TextBox5 and TextBox8 need attention.
        Dim blnKaika, blnKetujitu As Boolean
        fucHantei(TextBox3, strTane)
        blnKaika = fucHantei(TextBox4, strKaika)
        fucHantei(TextBox6, strHeika)
        blnKetujitu = fucHantei(TextBox7, strKetujitu)
        fucHantei(TextBox9, strRakujitu)
        If blnKaika And TextBox5.Text = "" Then
            TextBox5.BackColor = Color.Yellow
        Else
            ' The else branch puts back the normal colour, so typing any work text, or a stage not
            ' yet due, clears the yellow on the next judgement.
            TextBox5.BackColor = Color.FromArgb(&HFFFFC0FF)
        End If
        If blnKetujitu And TextBox8.Text = "" Then
            TextBox8.BackColor = Color.Yellow
        Else
            TextBox8.BackColor = Color.FromArgb(&HFFFFC080)
        End If
    End Sub

    ''' <summary>
    ''' 時刻を表示している箱で、その時刻が来ていれば赤の太字、まだなら黒の標準（１０ポイント）にする。
    ''' </summary>
    Private Function fucHantei(ByVal box As TextBox, ByVal strJikoku As String) As Boolean
        ' The box must already hold a date, so a blank or placeholder box is never marked; AndAlso
        ' stops CDate from being reached with a non-date strJikoku; comparing with Now means the
        ' result changes as time passes.
        Dim blnKita As Boolean = IsDate(box.Text) AndAlso IsDate(strJikoku) AndAlso CDate(strJikoku) <= Now
        Dim style As FontStyle = If(blnKita, FontStyle.Bold, FontStyle.Regular)
        box.ForeColor = If(blnKita, Color.Red, Color.Black)
        ' A new Font is made only when the style changes, not on every tick; it is always 10
        ' points, whatever size the box had before.
        If box.Font.Style <> style Then box.Font = New Font(box.Font.FontFamily, 10.0F, style)
        Return blnKita
    End Function

    ''' <summary>
    ''' Each tick judges again against Now, so a stage turns red shortly after its time without any
    ''' button press.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '時刻が来た段階の表示を更新する
        subHantei()
    End Sub

End Class
