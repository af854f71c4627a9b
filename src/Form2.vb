''' <summary>
''' Edits and stores a fixed table of 51 records held in eleven parallel arrays, indexed 0 to 50,
''' where one index across all arrays is one record: a name, four numbers each paired with a time, a
''' short text and a multi-line memo. On load the table is read from a sequential file. If that file
''' is missing and the prompt is confirmed, the table is filled with built-in values and written out
''' first. Posi is the record shown in the boxes; the previous and next buttons copy the boxes back
''' into the arrays at Posi before moving it, and they keep it between 1 and 50, so record 0 is
''' stored and saved but never shown. The save button writes all 51 records in the field order the
''' loaders read them, the reload button reads them back while dropping box edits, and closing the
''' form or the exit button ends the whole program.
''' </summary>
Public Class Form2

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加します

    End Sub

    ''' <summary>
    ''' Tane0 to memo1 hold one record at a time while it moves between the arrays and the file.
    ''' Form2_Load, Button3_Click and Button4_Click all reuse them, and each call overwrites them,
    ''' so they carry nothing from one call to the next.
    ''' </summary>
    Dim Tane0 As Object

    ''' <summary>
    ''' The four numeric scratch fields are Double and the four time fields are Date, so Input
    ''' converts each field's text to these types as it reads.
    ''' </summary>
    Dim Hi01 As Double
    Dim Hi02 As Double
    Dim Hi03 As Double
    Dim Hi04 As Double
    Dim Ji01 As Date
    Dim Ji02 As Date
    Dim Ji03 As Date
    Dim Ji04 As Date
    Dim mizu1 As String
    Dim memo1 As String

    ''' <summary>
    ''' Each array is declared with upper bound 50, giving 51 elements, and the same index across
    ''' all eleven arrays is one record. Every write loop counts 51 records and Button2_Click stops
    ''' at index 50, so changing this bound means changing each Waku = 51 as well.
    ''' </summary>
    Dim Tane(50) As Object
    Dim Hi1(50) As Double
    Dim Hi2(50) As Double
    Dim Hi3(50) As Double
    Dim Hi4(50) As Double
    Dim Ji1(50) As Date
    Dim Ji2(50) As Date
    Dim Ji3(50) As Date
    Dim Ji4(50) As Date
    Dim mizu(50) As String
    Dim memo(50) As String
    ''' <summary>
    ''' A bare file name, so Dir and FileOpen resolve it against the process's current directory at
    ''' the moment of each call.
    ''' </summary>
    Dim TaneFileName As Object

    ''' <summary>
    ''' Index of the record shown in the boxes and in Label1. Form2_Load always leaves it at 1,
    ''' Button3_Click and Button4_Click reset it to 1, and the previous and next handlers keep it
    ''' within 1 to 50.
    ''' </summary>
    Dim Posi As Integer

    ''' <summary>
    ''' Chooses between creating the file from built-in values and reading the existing file, then
    ''' shows record 1 in the boxes. Every path ends with Posi at 1, including the path where the
    ''' prompt does not return OK and the arrays keep their defaults.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Syuset As Byte
        ' Waku counts down the records to write. Syuset is the array index, and while reading it
        ' also counts the records read. Both are Byte.
        Dim Waku As Byte
        '変数の初期化
        Waku = 51
        Posi = 1
        TaneFileName = "種v2.dat" 'ファイル名の設定

        ' Dir returns an empty string when no file matches, and that is the only existence test
        ' here. A file that exists but is empty takes the read branch, the loop reads no records,
        ' and the arrays keep their defaults.
        If Dir(CStr(TaneFileName)) = "" Then 'ファイルが無かった場合
            Dim YeMsg As String
            YeMsg = "種v2.dat というﾌｧｲﾙは存在しません。"
            YeMsg = YeMsg & "新たに作成します。"
            ' With no buttons argument MsgBox shows only OK. If the test fails, no file is written
            ' and the arrays keep their type defaults: no name, 0 days, midnight.
            If MsgBox(YeMsg, , "ﾌｧｲﾙの作成 ?") = MsgBoxResult.Ok Then 'ﾌｧｲﾙの作成が確認された

                '***ここからは初期値をいれるｿﾌﾄ***
                Posi = 0

                ' Record 0 and records 36 to 50 are seeded as blanks: empty name, short text and
                ' memo, with Nothing giving 0 for the Doubles and the Date type's minimum value,
                ' midnight, for the times.
                Tane(0) = ""
                Hi1(0) = Nothing
                Ji1(0) = Nothing
                Hi2(0) = Nothing
                Ji2(0) = Nothing
                Hi3(0) = Nothing
                Ji3(0) = Nothing
                Hi4(0) = Nothing
                Ji4(0) = Nothing
                mizu(0) = ""
                memo(0) = ""

                ' Records 1 to 35 hold the built-in values. Each time literal gives only a time of
                ' day, so its date part is the Date type's first day, the same as the blank
                ' records.
                Tane(1) = "やさがお"
                Hi1(1) = 1
                Ji1(1) = #11:14:00 PM#
                Hi2(1) = 0
                Ji2(1) = #6:02:00 PM#
                Hi3(1) = 2
                Ji3(1) = #8:03:00 PM#
                Hi4(1) = 2
                Ji4(1) = #10:50:00 PM#
                mizu(1) = "10%～100% 85可　実１種４個"
                ' The memo is one string of lines joined with vbCr, with an empty line (two vbCr
                ' in a row) before each of the second and third headed sections.
                memo(1) = "交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "逆交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "作成" & vbCr & "ショップ購入，抽選花×サボッテン花"

                Tane(2) = "めだ豆"
                Hi1(2) = 4
                Ji1(2) = #9:34:00 AM#
                Hi2(2) = 1
                Ji2(2) = #7:32:00 AM#
                Hi3(2) = 6
                Ji3(2) = #10:40:00 PM#
                Hi4(2) = 3
                Ji4(2) = #12:13:00 AM#
                mizu(2) = "10%～90% 85可　実１種50個"
                memo(2) = "交配" & vbCr & "めだ豆×サボッテン花＝ジャック豆" & vbCr & vbCr & "逆交配" & vbCr & "サボッテン×めだ豆花＝ジャック豆" & vbCr & vbCr & "作成" & vbCr & "ショップ購入"

                Tane(3) = "サボッテン"
                Hi1(3) = 5
                Ji1(3) = #6:53:00 PM#
                Hi2(3) = 0
                Ji2(3) = #3:00:00 AM#
                Hi3(3) = 7
                Ji3(3) = #12:33:00 PM#
                Hi4(3) = 6
                Ji4(3) = #3:13:00 AM#
                mizu(3) = "0%～30% 不要 実１種なし"
                memo(3) = "交配" & vbCr & "サボッテン×めだ豆花＝ジャック豆，サボッテン×傘ブランカ花＝りまわり，サボッテン×珍パンジー花＝モスモス，サボッテン×りまわり花＝こうりまわり" & vbCr & vbCr & "逆交配" & vbCr & "めだ豆×サボッテン花＝ジャック豆，珍パンジー×サボッテン花＝りまわり，りまわり×サボッテン花＝こうりまわり，真黒茄子×サボッテン花＝棒茄子，忙茄子×サボッテン花＝暴茄子，抽選花×サボッテン花＝やさがお" & vbCr & vbCr & "作成" & vbCr & "ショップ購入"

                Tane(4) = "ジャック豆"
                Hi1(4) = 4
                Ji1(4) = #9:53:00 AM#
                Hi2(4) = 1
                Ji2(4) = #9:00:00 AM#
                Hi3(4) = 6
                Ji3(4) = #10:40:00 PM#
                Hi4(4) = 2
                Ji4(4) = #7:33:00 AM#
                mizu(4) = "10%～90% 85可　実１種１個"
                memo(4) = "交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "逆交配" & vbCr & "星草×ジャック豆花＝調整人参" & vbCr & vbCr & "作成" & vbCr & "めだ豆×サボッテン花，サボッテン×めだ豆花"

                Tane(5) = "キューリップ赤"
                Hi1(5) = 2
                Ji1(5) = #4:47:00 AM#
                Hi2(5) = 0
                Ji2(5) = #11:36:00 PM#
                Hi3(5) = 3
                Ji3(5) = #11:20:00 AM#
                Hi4(5) = 1
                Ji4(5) = #5:40:00 PM#
                mizu(5) = "10%～90% 85可　実１種３個"
                memo(5) = "交配" & vbCr & "キューリップ赤×キューリップ白花＝キューリップ赤白，キューリップ赤×キューリップ赤花＝キューリップ赤黄" & vbCr & vbCr & "逆交配" & vbCr & "キューリップ白×キューリップ赤花＝キューリップ白赤，キューリップ赤×キューリップ赤花＝キューリップ赤黄" & vbCr & vbCr & "作成" & vbCr & "ショップ購入"

                Tane(6) = "キューリップ白"
                Hi1(6) = 2
                Ji1(6) = #4:47:00 AM#
                Hi2(6) = 0
                Ji2(6) = #11:36:00 PM#
                Hi3(6) = 3
                Ji3(6) = #11:20:00 AM#
                Hi4(6) = 1
                Ji4(6) = #5:40:00 PM#
                mizu(6) = "10%～90% 85可　実１種３個"
                memo(6) = "交配" & vbCr & "キューリップ白×キューリップ赤花＝キューリップ白赤" & vbCr & vbCr & "逆交配" & vbCr & "キューリップ赤×キューリップ白＝キューリップ赤白" & vbCr & vbCr & "作成" & vbCr & "ショップ購入，降格交配"

                Tane(7) = "キューリップ赤白"
                Hi1(7) = 2
                Ji1(7) = #6:40:00 PM#
                Hi2(7) = 0
                Ji2(7) = #11:07:00 AM#
                Hi3(7) = 3
                Ji3(7) = #5:47:00 AM#
                Hi4(7) = 2
                Ji4(7) = #1:07:00 PM#
                mizu(7) = "20%～90% 85可　実１種２個"
                memo(7) = "交配" & vbCr & "キューリップ赤白×キューリップ白赤花＝キューリップピンク" & vbCr & vbCr & "逆交配" & vbCr & "キューリップ白赤×キューリップ赤白花＝キューリップピンク" & vbCr & vbCr & "作成" & vbCr & "キューリップ赤×キューリップ白花"

                Tane(8) = "キューリップ白赤"
                Hi1(8) = 2
                Ji1(8) = #6:40:00 PM#
                Hi2(8) = 0
                Ji2(8) = #11:07:00 AM#
                Hi3(8) = 3
                Ji3(8) = #5:47:00 AM#
                Hi4(8) = 2
                Ji4(8) = #2:00:00 AM#
                mizu(8) = "20%～90% 85可　実１種２個"
                memo(8) = "交配" & vbCr & "キューリップ白赤×キューリップ赤白花＝キューリップピンク" & vbCr & vbCr & "逆交配" & vbCr & "キューリップ赤白×キューリップ白赤花＝キューリップピンク" & vbCr & vbCr & "作成" & vbCr & "キューリップ白×キューリップ赤花"

                Tane(9) = "キューリップピンク"
                Hi1(9) = 3
                Ji1(9) = #11:20:00 AM#
                Hi2(9) = 0
                Ji2(9) = #5:34:00 AM#
                Hi3(9) = 3
                Ji3(9) = #4:54:00 PM#
                Hi4(9) = 2
                Ji4(9) = #1:07:00 PM#
                mizu(9) = "30%～90% 85可　実１種１個"
                memo(9) = "交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "逆交配" & vbCr & "義理チョコ綿草×キューリップピンク花＝チョコ綿草" & vbCr & vbCr & "作成" & vbCr & "キューリップ赤白×キューリップ白赤花，キューリップ白赤×キューリップ赤白花"

                Tane(10) = "キューリップ赤黄"
                Hi1(10) = 2
                Ji1(10) = #6:40:00 PM#
                Hi2(10) = 0
                Ji2(10) = #11:07:00 AM#
                Hi3(10) = 3
                Ji3(10) = #5:47:00 AM#
                Hi4(10) = 2
                Ji4(10) = #1:07:00 PM#
                mizu(10) = "30%～90% 85可　実１種２個"
                memo(10) = "交配" & vbCr & "キューリップ赤黄×キューリップ赤黄花＝キューリップ黄" & vbCr & vbCr & "逆交配" & vbCr & "キューリップ赤黄×キューリップ赤黄花＝キューリップ黄" & vbCr & vbCr & "作成" & vbCr & "キューリップ赤×キューリップ赤花"

                Tane(11) = "キューリップ黄"
                Hi1(11) = 3
                Ji1(11) = #11:20:00 AM#
                Hi2(11) = 0
                Ji2(11) = #5:34:00 AM#
                Hi3(11) = 3
                Ji3(11) = #4:54:00 PM#
                Hi4(11) = 2
                Ji4(11) = #1:07:00 PM#
                mizu(11) = "30%～90% 85可　実１種１個"
                memo(11) = "交配" & vbCr & "キューリップ黄×キューリップ黄花＝キューリップ金" & vbCr & vbCr & "逆交配" & vbCr & "キューリップ黄×キューリップ黄花＝キューリップ金" & vbCr & vbCr & "作成" & vbCr & "キューリップ赤黄×キューリップ赤黄花"

                Tane(12) = "キューリップ金"
                Hi1(12) = 4
                Ji1(12) = #1:13:00 AM#
                Hi2(12) = 0
                Ji2(12) = #10:13:00 PM#
                Hi3(12) = 5
                Ji3(12) = #5:00:00 AM#
                Hi4(12) = 1
                Ji4(12) = #5:40:00 PM#
                mizu(12) = "40%～90% 85可　実１種１個"
                memo(12) = "交配" & vbCr & "キューリップ金×降格交配＝沢山あり" & vbCr & vbCr & "逆交配" & vbCr & "真黒茄子×キューリップ金花＝暴茄子，棒茄子×キューリップ金花＝暴茄子，忙茄子×キューリップ金花＝暴茄子，調整人参×キューリップ金花＝挑戦人参，降格交配×キューリップ金花＝沢山あり" & vbCr & vbCr & "作成" & vbCr & "キューリップ黄×キューリップ黄花"

                Tane(13) = "モスモス"
                Hi1(13) = 5
                Ji1(13) = #9:41:00 PM#
                Hi2(13) = 2
                Ji2(13) = #4:46:00 AM#
                Hi3(13) = 9
                Ji3(13) = #11:00:00 PM#
                Hi4(13) = 0
                Ji4(13) = #11:37:00 PM#
                mizu(13) = "30%～100% 85可　実１種１個"
                memo(13) = "交配" & vbCr & "モスモス×傘ブランカ花＝りまわり" & vbCr & vbCr & "逆交配" & vbCr & "傘ブランカ×モスモス花＝りまわり" & vbCr & vbCr & "作成" & vbCr & "ショップ購入，サボッテン×珍パンジー"

                Tane(14) = "傘ブランカ"
                Hi1(14) = 5
                Ji1(14) = #2:13:00 AM#
                Hi2(14) = 0
                Ji2(14) = #10:13:00 PM#
                Hi3(14) = 7
                Ji3(14) = #4:13:00 AM#
                Hi4(14) = 1
                Ji4(14) = #11:13:00 PM#
                mizu(14) = "40%～90% 85可　実１種２個"
                memo(14) = "交配" & vbCr & "傘ブランカ×モスモス花＝りまわり，傘ブランカ×抽選花花＝りまわり，傘ブランカ×りまわり花＝こうりまわり" & vbCr & vbCr & "逆交配" & vbCr & "サボッテン×傘ブランカ花＝りまわり，モスモス×傘ブランカ花＝りまわり，りまわり×傘ブランカ花＝こうりまわり，真黒茄子×傘ブランカ花＝忙茄子" & vbCr & vbCr & "作成" & vbCr & "ショップ購入"

                Tane(15) = "りまわり"
                Hi1(15) = 9
                Ji1(15) = #10:53:00 PM#
                Hi2(15) = 1
                Ji2(15) = #3:46:00 AM#
                Hi3(15) = 13
                Ji3(15) = #9:20:00 PM#
                Hi4(15) = 0
                Ji4(15) = #10:13:00 PM#
                mizu(15) = "50%～100% 85可　実１種５個"
                memo(15) = "交配" & vbCr & "りまわり×サボッテン花＝こうりまわり，りまわり×傘ブランカ花＝こうりまわり" & vbCr & vbCr & "逆交配" & vbCr & "サボッテン×りまわり花＝こうりまわり，傘ブランカ×りまわり花＝こうりまわり" & vbCr & vbCr & "作成" & vbCr & "サボッテン×傘ブランカ花，珍パンジー×サボッテン花，傘ブランカ×モスモス花，傘ブランカ×抽選花花"

                Tane(16) = "こうりまわり"
                Hi1(16) = 9
                Ji1(16) = #10:53:00 PM#
                Hi2(16) = 1
                Ji2(16) = #3:46:00 AM#
                Hi3(16) = 13
                Ji3(16) = #9:20:00 PM#
                Hi4(16) = 0
                Ji4(16) = #10:13:00 PM#
                mizu(16) = "55%～90% 85可　実１種２個"
                memo(16) = "交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "逆交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "作成" & vbCr & "りまわり×サボッテン花，サボッテン×りまわり花，りまわり×傘ブランカ花，傘ブランカ×りまわり花，各種×キューリップ金(種なし有利)"

                Tane(17) = "真黒茄子"
                Hi1(17) = 5
                Ji1(17) = #2:13:00 AM#
                Hi2(17) = 0
                Ji2(17) = #11:07:00 AM#
                Hi3(17) = 10
                Ji3(17) = #6:20:00 PM#
                Hi4(17) = 0
                Ji4(17) = #4:43:00 AM#
                mizu(17) = "35%～90% 85可　実∞種１個"
                memo(17) = "交配" & vbCr & "真黒茄子×サボッテン花＝棒茄子，真黒茄子×エイプリルフールーツ鼻＝忙茄子，真黒茄子×傘ブランカ花＝忙茄子，真黒茄子×キューリップ金花＝暴茄子" & vbCr & vbCr & "逆交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "作成" & vbCr & "ショップ購入"

                Tane(18) = "棒茄子"
                Hi1(18) = 4
                Ji1(18) = #10:48:00 AM#
                Hi2(18) = 0
                Ji2(18) = #12:01:00 AM#
                Hi3(18) = 5
                Ji3(18) = #2:13:00 AM#
                Hi4(18) = 1
                Ji4(18) = #8:27:00 PM#
                mizu(18) = "35%～90% 85可　実１種１個"
                memo(18) = "交配" & vbCr & "棒茄子×キューリップ金花＝暴茄子" & vbCr & vbCr & "逆交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "作成" & vbCr & "真黒茄子×サボッテン花"

                Tane(19) = "忙茄子"
                Hi1(19) = 0
                Ji1(19) = #12:30:00 AM#
                Hi2(19) = 0
                Ji2(19) = #12:00:30 AM#
                Hi3(19) = 0
                Ji3(19) = #12:40:00 AM#
                Hi4(19) = 0
                Ji4(19) = #12:43:20 AM#
                mizu(19) = "35%～90% 85可　実１種１個"
                memo(19) = "交配" & vbCr & "忙茄子×サボッテン花＝暴茄子，忙茄子×キューリップ金花＝暴茄子" & vbCr & vbCr & "逆交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "作成" & vbCr & "真黒茄子×エイプリルフルーツ花，真黒茄子×傘ブランカ花"

                Tane(20) = "暴茄子"
                Hi1(20) = 4
                Ji1(20) = #3:07:00 PM#
                Hi2(20) = 0
                Ji2(20) = #12:59:00 AM#
                Hi3(20) = 10
                Ji3(20) = #10:01:00 AM#
                Hi4(20) = 0
                Ji4(20) = #12:05:00 AM#
                mizu(20) = "35%～90% 85可　実１種１個"
                memo(20) = "交配" & vbCr & "暴茄子×暴茄子花＝望茄子" & vbCr & vbCr & "逆交配" & vbCr & "暴茄子×暴茄子花＝望茄子" & vbCr & vbCr & "作成" & vbCr & "真黒茄子×キューリップ金花，棒茄子×キューリップ金花，忙茄子×サボッテン花，忙茄子×キューリップ金花"

                Tane(21) = "望茄子"
                Hi1(21) = 6
                Ji1(21) = #12:26:00 AM#
                Hi2(21) = 0
                Ji2(21) = #1:00:00 AM#
                Hi3(21) = 11
                Ji3(21) = #8:13:00 AM#
                Hi4(21) = 2
                Ji4(21) = #1:07:00 PM#
                mizu(21) = "35%～90% 85可　実１種１個"
                memo(21) = "交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "逆交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "作成" & vbCr & "暴茄子×暴茄子花"

                Tane(22) = "義理チョコ綿草"
                Hi1(22) = 0
                Ji1(22) = #11:56:00 PM#
                Hi2(22) = 0
                Ji2(22) = #10:44:00 AM#
                Hi3(22) = 2
                Ji3(22) = #9:28:00 PM#
                Hi4(22) = 2
                Ji4(22) = #9:27:00 PM#
                mizu(22) = "50%～95% 85可　実１種２個"
                memo(22) = "交配" & vbCr & "義理チョコ綿草×キューリップピンク花＝チョコ綿草" & vbCr & vbCr & "逆交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "作成" & vbCr & "ショップ購入"


                Tane(23) = "チョコ綿草"
                Hi1(23) = 31
                Ji1(23) = #11:35:00 AM#
                Hi2(23) = 0
                Ji2(23) = #12:27:00 PM#
                Hi3(23) = 61
                Ji3(23) = #12:00:00 AM#
                Hi4(23) = 1
                Ji4(23) = #12:00:00 AM#
                mizu(23) = "60%～95% 85可　実１種１個"
                memo(23) = "交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "逆交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "作成" & vbCr & "義理チョコ綿草×キューリップピンク花"

                Tane(24) = "珍パンジー"
                Hi1(24) = 1
                Ji1(24) = #11:13:00 PM#
                Hi2(24) = 1
                Ji2(24) = #1:39:00 PM#
                Hi3(24) = 5
                Ji3(24) = #1:30:00 PM#
                Hi4(24) = 1
                Ji4(24) = #3:46:00 AM#
                mizu(24) = "10%～70%　 実１種１個"
                memo(24) = "交配" & vbCr & "珍パンジー×サボッテン花＝りまわり" & vbCr & vbCr & "逆交配" & vbCr & "サボッテン×珍パンジー花＝モスモス" & vbCr & vbCr & "作成" & vbCr & "ショップ購入"


                Tane(25) = "広島もみじの木"
                Hi1(25) = 0
                Ji1(25) = #3:33:00 PM#
                Hi2(25) = 0
                Ji2(25) = #8:00:00 PM#
                Hi3(25) = 2
                Ji3(25) = #11:06:00 PM#
                Hi4(25) = 0
                Ji4(25) = #10:14:00 PM#
                mizu(25) = "10%～90% 85可　実１種５個"
                memo(25) = "交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "逆交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "作成" & vbCr & "ショップ購入"


                Tane(26) = "お花見の木"
                Hi1(26) = 0
                Ji1(26) = #5:30:00 AM#
                Hi2(26) = 10
                Ji2(26) = #4:30:00 AM#
                Hi3(26) = 10
                Ji3(26) = #3:33:00 PM#
                Hi4(26) = 0
                Ji4(26) = #2:47:00 AM#
                mizu(26) = "30%～80% 実１種１個"
                memo(26) = "交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "逆交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "作成" & vbCr & "ショップ購入"

                Tane(27) = "エイプリルフールーツ"
                Hi1(27) = 2
                Ji1(27) = #12:00:00 PM#
                Hi2(27) = 0
                Ji2(27) = #6:00:00 PM#
                Hi3(27) = 4
                Ji3(27) = #12:00:01 AM#
                Hi4(27) = 4
                Ji4(27) = #2:26:00 AM#
                mizu(27) = "30%～80% 　実１種なし"
                memo(27) = "交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "逆交配" & vbCr & "真黒茄子×エイプリルフールーツ鼻＝忙茄子，キキョウ草×エイプリルフールーツ鼻＝エイプリルフールーツ" & vbCr & vbCr & "作成" & vbCr & "ショップ購入"

                Tane(28) = "星草"
                Hi1(28) = 3
                Ji1(28) = #3:51:00 AM#
                Hi2(28) = 0
                Ji2(28) = #2:25:00 PM#
                Hi3(28) = 4
                Ji3(28) = #12:20:00 PM#
                Hi4(28) = 1
                Ji4(28) = #6:33:00 AM#
                mizu(28) = "20%～90% 85可　実１種５個"
                memo(28) = "交配" & vbCr & "星草×七夕笹花＝挑戦人参" & vbCr & vbCr & "逆交配" & vbCr & "七夕笹×星草花＝調整人参" & vbCr & vbCr & "作成" & vbCr & "ショップ購入"

                Tane(29) = "調整人参"
                Hi1(29) = 4
                Ji1(29) = #8:39:00 PM#
                Hi2(29) = 0
                Ji2(29) = #10:14:00 PM#
                Hi3(29) = 6
                Ji3(29) = #11:05:00 PM#
                Hi4(29) = 1
                Ji4(29) = #1:00:00 AM#
                mizu(29) = "30%～80%　 実１種１個"
                memo(29) = "交配" & vbCr & "調整人参×キューリップ金花＝挑戦人参" & vbCr & vbCr & "逆交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "作成" & vbCr & "星草×ジャック豆花，七夕笹×星草花，挑戦人参×キキョウ草花"

                Tane(30) = "挑戦人参"
                Hi1(30) = 2
                Ji1(30) = #10:00:00 PM#
                Hi2(30) = 0
                Ji2(30) = #1:20:00 PM#
                Hi3(30) = 4
                Ji3(30) = #4:00:00 AM#
                Hi4(30) = 0
                Ji4(30) = #1:23:00 AM#
                mizu(30) = "25%～40%　 実１種１個"
                memo(30) = "交配" & vbCr & "挑戦人参×キキョウ草花＝調整人参" & vbCr & vbCr & "逆交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "作成" & vbCr & "調整人参×キューリップ金花，星草×七夕笹花"

                Tane(31) = "抽選花"
                Hi1(31) = 3
                Ji1(31) = #12:13:00 AM#
                Hi2(31) = 0
                Ji2(31) = #7:13:00 AM#
                Hi3(31) = 3
                Ji3(31) = #4:53:00 PM#
                Hi4(31) = 3
                Ji4(31) = #4:53:00 PM#
                mizu(31) = "10%～90% 85可　実１種１個"
                memo(31) = "交配" & vbCr & "抽選花×サボッテン花＝やさがお" & vbCr & vbCr & "逆交配" & vbCr & "傘ブランカ×抽選花花＝りまわり" & vbCr & vbCr & "作成" & vbCr & "ショップ購入"

                Tane(32) = "七夕笹"
                Hi1(32) = 0
                Ji1(32) = #3:00:00 AM#
                Hi2(32) = 0
                Ji2(32) = #9:00:00 AM#
                Hi3(32) = 0
                Ji3(32) = #6:00:00 PM#
                Hi4(32) = 0
                Ji4(32) = #6:00:00 AM#
                mizu(32) = "10%～85% 85可　実１種なし"
                memo(32) = "交配" & vbCr & "七夕笹×星草花＝調整人参" & vbCr & vbCr & "逆交配" & vbCr & "星草×七夕笹短冊＝挑戦人参" & vbCr & vbCr & "作成" & vbCr & "ショップ購入"

                Tane(33) = "クリスマスツリー"
                Hi1(33) = 0
                Ji1(33) = #5:00:00 AM#
                Hi2(33) = 0
                Ji2(33) = #5:00:00 AM#
                Hi3(33) = 0
                Ji3(33) = #10:00:00 AM#
                Hi4(33) = 0
                Ji4(33) = #12:00:01 AM#
                mizu(33) = "0%～100% 不要　実１種なし"
                memo(33) = "交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "逆交配" & vbCr & "有効な交配無し" & vbCr & vbCr & "作成" & vbCr & "ショップ購入"


                Tane(34) = "キキョウ草"
                Hi1(34) = 4
                Ji1(34) = #4:00:00 AM#
                Hi2(34) = 1
                Ji2(34) = #8:26:00 PM#
                Hi3(34) = 7
                Ji3(34) = #8:53:00 PM#
                Hi4(34) = 0
                Ji4(34) = #2:47:00 AM#
                mizu(34) = "0%～100% 不要　実１種３個"
                memo(34) = "交配" & vbCr & "キキョウ草×エイプリルフールーツ鼻＝エイプリルフールーツ実(種無し)" & vbCr & vbCr & "逆交配" & vbCr & "挑戦人参×キキョウ草花＝調整人参" & vbCr & vbCr & "作成" & vbCr & "ショップ購入"


                Tane(35) = "キューリップ金種なし"
                Hi1(35) = 4
                Ji1(35) = #1:13:00 AM#
                Hi2(35) = 0
                Ji2(35) = #10:13:00 PM#
                Hi3(35) = 5
                Ji3(35) = #5:00:00 AM#
                Hi4(35) = 1
                Ji4(35) = #5:40:00 PM#
                mizu(35) = "40%～90% 85可　実１種なし"
                memo(35) = "交配" & vbCr & "キューリップ金種なし×キュー赤、白、赤白、白赤、赤黄、黄、ピンク＝キュリップ黄，キューリップ金種なし×サボッテン＝キュリップ白，キューリップ金種なし×広島もみじの木＝モスモス" & vbCr & vbCr & "逆交配" & vbCr & "真黒茄子、棒茄子、忙茄子×キューリップ金種なし花＝暴茄子，調整人参×キューリップ金種なし花＝挑戦人参，めだ豆、傘ブランカ、珍パンジー、モスモス、サボッテン×キューリップ金種なし花＝こうりまわり，キュー赤、白、赤白、白赤、赤黄、黄、ピンク×キューリップ金種なし花＝キュリップ黄，広島もみじの木×キューリップ金種なし花＝モスモス" & vbCr & vbCr & "作成" & vbCr & "ショップ購入，実はキューリップ黄×キーリップピンク，キーリップピンク×キューリップ黄"

                Tane(36) = ""
                Hi1(36) = Nothing
                Ji1(36) = Nothing
                Hi2(36) = Nothing
                Ji2(36) = Nothing
                Hi3(36) = Nothing
                Ji3(36) = Nothing
                Hi4(36) = Nothing
                Ji4(36) = Nothing
                mizu(36) = ""
                memo(36) = ""

                Tane(37) = ""
                Hi1(37) = Nothing
                Ji1(37) = Nothing
                Hi2(37) = Nothing
                Ji2(37) = Nothing
                Hi3(37) = Nothing
                Ji3(37) = Nothing
                Hi4(37) = Nothing
                Ji4(37) = Nothing
                mizu(37) = ""
                memo(37) = ""

                Tane(38) = ""
                Hi1(38) = Nothing
                Ji1(38) = Nothing
                Hi2(38) = Nothing
                Ji2(38) = Nothing
                Hi3(38) = Nothing
                Ji3(38) = Nothing
                Hi4(38) = Nothing
                Ji4(38) = Nothing
                mizu(38) = ""
                memo(38) = ""

                Tane(39) = ""
                Hi1(39) = Nothing
                Ji1(39) = Nothing
                Hi2(39) = Nothing
                Ji2(39) = Nothing
                Hi3(39) = Nothing
                Ji3(39) = Nothing
                Hi4(39) = Nothing
                Ji4(39) = Nothing
                mizu(39) = ""
                memo(39) = ""

                Tane(40) = ""
                Hi1(40) = Nothing
                Ji1(40) = Nothing
                Hi2(40) = Nothing
                Ji2(40) = Nothing
                Hi3(40) = Nothing
                Ji3(40) = Nothing
                Hi4(40) = Nothing
                Ji4(40) = Nothing
                mizu(40) = ""
                memo(40) = ""

                Tane(41) = ""
                Hi1(41) = Nothing
                Ji1(41) = Nothing
                Hi2(41) = Nothing
                Ji2(41) = Nothing
                Hi3(41) = Nothing
                Ji3(41) = Nothing
                Hi4(41) = Nothing
                Ji4(41) = Nothing
                mizu(41) = ""
                memo(41) = ""

                Tane(42) = ""
                Hi1(42) = Nothing
                Ji1(42) = Nothing
                Hi2(42) = Nothing
                Ji2(42) = Nothing
                Hi3(42) = Nothing
                Ji3(42) = Nothing
                Hi4(42) = Nothing
                Ji4(42) = Nothing
                mizu(42) = ""
                memo(42) = ""

                Tane(43) = ""
                Hi1(43) = Nothing
                Ji1(43) = Nothing
                Hi2(43) = Nothing
                Ji2(43) = Nothing
                Hi3(43) = Nothing
                Ji3(43) = Nothing
                Hi4(43) = Nothing
                Ji4(43) = Nothing
                mizu(43) = ""
                memo(43) = ""

                Tane(44) = ""
                Hi1(44) = Nothing
                Ji1(44) = Nothing
                Hi2(44) = Nothing
                Ji2(44) = Nothing
                Hi3(44) = Nothing
                Ji3(44) = Nothing
                Hi4(44) = Nothing
                Ji4(44) = Nothing
                mizu(44) = ""
                memo(44) = ""

                Tane(45) = ""
                Hi1(45) = Nothing
                Ji1(45) = Nothing
                Hi2(45) = Nothing
                Ji2(45) = Nothing
                Hi3(45) = Nothing
                Ji3(45) = Nothing
                Hi4(45) = Nothing
                Ji4(45) = Nothing
                mizu(45) = ""
                memo(45) = ""

                Tane(46) = ""
                Hi1(46) = Nothing
                Ji1(46) = Nothing
                Hi2(46) = Nothing
                Ji2(46) = Nothing
                Hi3(46) = Nothing
                Ji3(46) = Nothing
                Hi4(46) = Nothing
                Ji4(46) = Nothing
                mizu(46) = ""
                memo(46) = ""

                Tane(47) = ""
                Hi1(47) = Nothing
                Ji1(47) = Nothing
                Hi2(47) = Nothing
                Ji2(47) = Nothing
                Hi3(47) = Nothing
                Ji3(47) = Nothing
                Hi4(47) = Nothing
                Ji4(47) = Nothing
                mizu(47) = ""
                memo(47) = ""

                Tane(48) = ""
                Hi1(48) = Nothing
                Ji1(48) = Nothing
                Hi2(48) = Nothing
                Ji2(48) = Nothing
                Hi3(48) = Nothing
                Ji3(48) = Nothing
                Hi4(48) = Nothing
                Ji4(48) = Nothing
                mizu(48) = ""
                memo(48) = ""

                Tane(49) = ""
                Hi1(49) = Nothing
                Ji1(49) = Nothing
                Hi2(49) = Nothing
                Ji2(49) = Nothing
                Hi3(49) = Nothing
                Ji3(49) = Nothing
                Hi4(49) = Nothing
                Ji4(49) = Nothing
                mizu(49) = ""
                memo(49) = ""

                Tane(50) = ""
                Hi1(50) = Nothing
                Ji1(50) = Nothing
                Hi2(50) = Nothing
                Ji2(50) = Nothing
                Hi3(50) = Nothing
                Ji3(50) = Nothing
                Hi4(50) = Nothing
                Ji4(50) = Nothing
                mizu(50) = ""
                memo(50) = ""


                ' Syuset starts at 0, so record 0 is written first. The loop runs while Waku
                ' counts down from 51 to 0, which is exactly 51 passes writing indices 0 through
                ' 50 in order.
                Syuset = 0
                ' File number 2 is used by every handler in the form. Each handler opens and
                ' closes it within the same call, so it is never left open between events.
                FileOpen(2, TaneFileName, OpenMode.Output)
                Do While Waku <> 0

                    Tane0 = Tane(Syuset)
                    Hi01 = Hi1(Syuset)
                    Ji01 = Ji1(Syuset)
                    Hi02 = Hi2(Syuset)
                    Ji02 = Ji2(Syuset)
                    Hi03 = Hi3(Syuset)
                    Ji03 = Ji3(Syuset)
                    Hi04 = Hi4(Syuset)
                    Ji04 = Ji4(Syuset)
                    mizu1 = mizu(Syuset)
                    memo1 = memo(Syuset)
                    ' These eleven Write calls fix a record's field order: name, then each number
                    ' followed by its time, then the short text and the memo. Write delimits each
                    ' value so that Input reads it back as one field. The read loops here and in
                    ' Button4_Click call Input in the same order, so adding or moving a field
                    ' means changing every writer and reader together.
                    Write(2, Tane0)
                    Write(2, Hi01)
                    Write(2, Ji01)
                    Write(2, Hi02)
                    Write(2, Ji02)
                    Write(2, Hi03)
                    Write(2, Ji03)
                    Write(2, Hi04)
                    Write(2, Ji04)
                    Write(2, mizu1)
                    Write(2, memo1)
                    Waku = Waku - 1
                    Syuset = Syuset + 1
                Loop
                ' The arrays already hold what was just written, so this path does not read the
                ' file back.
                FileClose(2)
                '***ここまでは初期値をいれるｿﾌﾄ部分***
            End If
            ' Reached whether or not the prompt returned OK, so record 1 is selected even when
            ' nothing was seeded.
            Posi = 1
        Else

            '***初期値のファイルがある場合

            Syuset = 0
            ' Records are read in file order into indices counted from 0 by Syuset, so the file's
            ' first record lands at index 0, the record the boxes never show.
            FileOpen(2, TaneFileName, OpenMode.Input)
            ' EOF is tested only before each record, not between its fields, so the loop expects
            ' every record in the file to have all eleven fields.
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
                ' Only the indices the file reaches are filled; a file with fewer than 51 records
                ' leaves the later indices at their defaults.
                Tane(Syuset) = Tane0
                Hi1(Syuset) = Hi01
                Ji1(Syuset) = Ji01
                Hi2(Syuset) = Hi02
                Ji2(Syuset) = Ji02
                Hi3(Syuset) = Hi03
                Ji3(Syuset) = Ji03
                Hi4(Syuset) = Hi04
                Ji4(Syuset) = Ji04
                mizu(Syuset) = mizu1
                memo(Syuset) = memo1
                Syuset = Syuset + 1
            Loop
            FileClose(2)
            '***初期値のファイルがある場合終わり

            Posi = 1
        End If

        ' The boxes receive the record through implicit conversion to text. The commit code in the
        ' button handlers parses that same text back, so the shown format of numbers and times is
        ' what the number check and the time pattern must accept.
        Label1.Text = Posi
        TextBox1.Text = Tane(Posi)
        TextBox2.Text = Hi1(Posi)
        TextBox3.Text = Ji1(Posi)
        TextBox4.Text = Hi2(Posi)
        TextBox5.Text = Ji2(Posi)
        TextBox6.Text = Hi3(Posi)
        TextBox7.Text = Ji3(Posi)
        TextBox8.Text = Hi4(Posi)
        TextBox9.Text = Ji4(Posi)
        TextBox10.Text = mizu(Posi)
        RichTextBox1.Text = memo(Posi)

    End Sub

    ''' <summary>
    ''' Commits the boxes to record Posi, then steps back one record. From Posi 1 the step gives 0,
    ''' which fails the Posi &gt; 0 test, so Posi returns to 1 and the boxes keep showing record 1
    ''' as just committed. The same commit steps are repeated in Button2_Click and Button3_Click, so
    ''' a change to how fields are stored must be made in all three.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The trimmed name is written back to the box so that the stored and shown names match,
        ' and a name of only spaces counts as empty in the clearing test below.
        TextBox1.Text = Trim(TextBox1.Text)
        Tane(Posi) = TextBox1.Text
        ' A box that is empty or not a number keeps the stored days. CInt rounds half to even
        ' before the value goes into the Double: "2.5" gives 2 and "3.5" gives 4.
        If IsNumeric(TextBox2.Text) Then
            Hi1(Posi) = CInt(TextBox2.Text)
        End If
        ' The pattern requires the text to end in a colon, a digit 0 to 5, any digit, a colon, a
        ' digit 0 to 5 and any digit, with anything before that. "22:53:00" matches, but "22:53"
        ' does not, and neither does text with a trailing space or anything else after the
        ' seconds. Text that fails keeps the stored time; text that matches is trimmed and
        ' converted by CDate.
        If TextBox3.Text Like "*:[0-5]#:[0-5]#" Then
            Ji1(Posi) = CDate(Trim(TextBox3.Text))
        End If
        If IsNumeric(TextBox4.Text) Then
            Hi2(Posi) = CInt(TextBox4.Text)
        End If
        If TextBox5.Text Like "*:[0-5]#:[0-5]#" Then
            Ji2(Posi) = CDate(Trim(TextBox5.Text))
        End If
        If IsNumeric(TextBox6.Text) Then
            Hi3(Posi) = CInt(TextBox6.Text)
        End If
        If TextBox7.Text Like "*:[0-5]#:[0-5]#" Then
            Ji3(Posi) = CDate(Trim(TextBox7.Text))
        End If
        If IsNumeric(TextBox8.Text) Then
            Hi4(Posi) = CInt(TextBox8.Text)
        End If
        If TextBox9.Text Like "*:[0-5]#:[0-5]#" Then
            Ji4(Posi) = CDate(Trim(TextBox9.Text))
        End If
        ' The short text and the memo are stored exactly as typed, with no trimming or checks.
        mizu(Posi) = TextBox10.Text
        memo(Posi) = RichTextBox1.Text

        ' An empty name clears the whole record. The strings "0" and "0:00:00" convert implicitly
        ' to 0 and midnight, so a cleared record matches the seeded blanks and any numbers or
        ' times just committed above are discarded.
        If Tane(Posi) = "" Then
            Hi1(Posi) = "0"
            Ji1(Posi) = "0:00:00"
            Hi2(Posi) = "0"
            Ji2(Posi) = "0:00:00"
            Hi3(Posi) = "0"
            Ji3(Posi) = "0:00:00"
            Hi4(Posi) = "0"
            Ji4(Posi) = "0:00:00"
            mizu(Posi) = ""
            memo(Posi) = ""
        End If

        ' Steps back only after the current record has been committed, so the edits are kept
        ' before the boxes are refilled from the new Posi.
        Posi = Posi - 1

        If Posi > 0 Then
            TextBox1.Text = Tane(Posi)
            TextBox2.Text = Hi1(Posi)
            TextBox3.Text = Ji1(Posi)
            TextBox4.Text = Hi2(Posi)
            TextBox5.Text = Ji2(Posi)
            TextBox6.Text = Hi3(Posi)
            TextBox7.Text = Ji3(Posi)
            TextBox8.Text = Hi4(Posi)
            TextBox9.Text = Ji4(Posi)
            TextBox10.Text = mizu(Posi)
            RichTextBox1.Text = memo(Posi)
        Else
            ' The boxes are not refilled on this path, so they still show record 1's committed
            ' text.
            Posi = 1
        End If
        ' Label1 is updated on both paths, so it always shows the final Posi.
        Label1.Text = Posi
    End Sub

    ''' <summary>
    ''' Commits the boxes to record Posi and steps forward one record. Waku - 1 is 50, the last
    ''' index. For example, from Posi 50 the step gives 51, which fails the Posi &lt;= 50 test, so
    ''' Posi returns to 50 and the boxes keep showing record 50 as just committed.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Waku As Byte
        Waku = 51

        TextBox1.Text = Trim(TextBox1.Text)
        ' Keeps the commit from ever targeting record 0, the one record no handler shows.
        If Posi <= 0 Then Posi = 1
        Tane(Posi) = TextBox1.Text
        If IsNumeric(TextBox2.Text) Then
            Hi1(Posi) = CInt(TextBox2.Text)
        End If
        If TextBox3.Text Like "*:[0-5]#:[0-5]#" Then
            Ji1(Posi) = CDate(Trim(TextBox3.Text))
        End If
        If IsNumeric(TextBox4.Text) Then
            Hi2(Posi) = CInt(TextBox4.Text)
        End If
        If TextBox5.Text Like "*:[0-5]#:[0-5]#" Then
            Ji2(Posi) = CDate(Trim(TextBox5.Text))
        End If
        If IsNumeric(TextBox6.Text) Then
            Hi3(Posi) = CInt(TextBox6.Text)
        End If
        If TextBox7.Text Like "*:[0-5]#:[0-5]#" Then
            Ji3(Posi) = CDate(Trim(TextBox7.Text))
        End If
        If IsNumeric(TextBox8.Text) Then
            Hi4(Posi) = CInt(TextBox8.Text)
        End If
        If TextBox9.Text Like "*:[0-5]#:[0-5]#" Then
            Ji4(Posi) = CDate(Trim(TextBox9.Text))
        End If

        mizu(Posi) = TextBox10.Text
        memo(Posi) = RichTextBox1.Text

        ' The same clearing rule as in Button1_Click: an empty name resets every field of the
        ' record to 0, midnight or empty text.
        If Tane(Posi) = "" Then
            Hi1(Posi) = "0"
            Ji1(Posi) = "0:00:00"
            Hi2(Posi) = "0"
            Ji2(Posi) = "0:00:00"
            Hi3(Posi) = "0"
            Ji3(Posi) = "0:00:00"
            Hi4(Posi) = "0"
            Ji4(Posi) = "0:00:00"
            mizu(Posi) = ""
            memo(Posi) = ""
        End If

        ' Steps forward only after the commit, so the record being left is saved to the arrays
        ' before the boxes change.
        Posi = Posi + 1

        If Posi <= Waku - 1 Then
            TextBox1.Text = Tane(Posi)
            TextBox2.Text = Hi1(Posi)
            TextBox3.Text = Ji1(Posi)
            TextBox4.Text = Hi2(Posi)
            TextBox5.Text = Ji2(Posi)
            TextBox6.Text = Hi3(Posi)
            TextBox7.Text = Ji3(Posi)
            TextBox8.Text = Hi4(Posi)
            TextBox9.Text = Ji4(Posi)
            TextBox10.Text = mizu(Posi)
            RichTextBox1.Text = memo(Posi)
        Else
            ' Clamps Posi to the last index without refilling the boxes.
            Posi = Waku - 1
        End If
        Label1.Text = Posi
    End Sub

    ''' <summary>
    ''' Commits the boxes to record Posi when Posi is above 0, writes every record from 0 to 50 to
    ''' the file, and then shows record 1 again.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Syuset As Byte
        Dim Waku As Byte
        Waku = 51

        TextBox1.Text = Trim(TextBox1.Text)
        ' Unlike Button2_Click, this handler skips the commit instead of moving Posi to 1, so a
        ' nonpositive Posi never writes box text into any record.
        If Posi > 0 Then
            Tane(Posi) = TextBox1.Text
            If IsNumeric(TextBox2.Text) Then
                Hi1(Posi) = CInt(TextBox2.Text)
            End If
            If TextBox3.Text Like "*:[0-5]#:[0-5]#" Then
                Ji1(Posi) = CDate(Trim(TextBox3.Text))
            End If
            If IsNumeric(TextBox4.Text) Then
                Hi2(Posi) = CInt(TextBox4.Text)
            End If
            If TextBox5.Text Like "*:[0-5]#:[0-5]#" Then
                Ji2(Posi) = CDate(Trim(TextBox5.Text))
            End If
            If IsNumeric(TextBox6.Text) Then
                Hi3(Posi) = CInt(TextBox6.Text)
            End If
            If TextBox7.Text Like "*:[0-5]#:[0-5]#" Then
                Ji3(Posi) = CDate(Trim(TextBox7.Text))
            End If
            If IsNumeric(TextBox8.Text) Then
                Hi4(Posi) = CInt(TextBox8.Text)
            End If
            If TextBox9.Text Like "*:[0-5]#:[0-5]#" Then
                Ji4(Posi) = CDate(Trim(TextBox9.Text))
            End If
            mizu(Posi) = TextBox10.Text
            memo(Posi) = RichTextBox1.Text
            If Tane(Posi) = "" Then
                Hi1(Posi) = "0"
                Ji1(Posi) = "0:00:00"
                Hi2(Posi) = "0"
                Ji2(Posi) = "0:00:00"
                Hi3(Posi) = "0"
                Ji3(Posi) = "0:00:00"
                Hi4(Posi) = "0"
                Ji4(Posi) = "0:00:00"
                mizu(Posi) = ""
                memo(Posi) = ""
            End If
        End If

        ' Syuset and Waku step together as in the seeding loop in Form2_Load: 51 passes over
        ' indices 0 to 50.
        Syuset = 0
        ' OpenMode.Output empties the file first; the whole table is then rewritten from the
        ' arrays, so the file holds exactly what the arrays hold.
        FileOpen(2, TaneFileName, OpenMode.Output)

        Do While Waku <> 0
            Tane0 = Tane(Syuset)
            Hi01 = Hi1(Syuset)
            Ji01 = Ji1(Syuset)
            Hi02 = Hi2(Syuset)
            Ji02 = Ji2(Syuset)
            Hi03 = Hi3(Syuset)
            Ji03 = Ji3(Syuset)
            Hi04 = Hi4(Syuset)
            Ji04 = Ji4(Syuset)
            mizu1 = mizu(Syuset)
            memo1 = memo(Syuset)

            ' The name, the short text and the memo pass through fucZenkakuQuote before Write,
            ' while the numbers and times are written as stored. The seeding write in Form2_Load
            ' passes the strings to Write unchanged.
            Write(2, fucZenkakuQuote(Tane0))
            Write(2, Hi01)
            Write(2, Ji01)
            Write(2, Hi02)
            Write(2, Ji02)
            Write(2, Hi03)
            Write(2, Ji03)
            Write(2, Hi04)
            Write(2, Ji04)
            Write(2, fucZenkakuQuote(mizu1))
            Write(2, fucZenkakuQuote(memo1))

            Waku = Waku - 1
            Syuset = Syuset + 1
        Loop
        FileClose(2)

        ' Resets the view to record 1 whatever record was shown before the save, refilling the
        ' boxes from the arrays just written.
        Posi = 1
        Label1.Text = Posi
        TextBox1.Text = Tane(Posi)
        TextBox2.Text = Hi1(Posi)
        TextBox3.Text = Ji1(Posi)
        TextBox4.Text = Hi2(Posi)
        TextBox5.Text = Ji2(Posi)
        TextBox6.Text = Hi3(Posi)
        TextBox7.Text = Ji3(Posi)
        TextBox8.Text = Hi4(Posi)
        TextBox9.Text = Ji4(Posi)
        TextBox10.Text = mizu(Posi)
        RichTextBox1.Text = memo(Posi)
    End Sub


    ''' <summary>
    ''' End stops the whole program at once, so closing this form exits the application without
    ''' running the save. Any changes since the last Button3_Click are not written.
    ''' </summary>
    Private Sub Form2_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        End
    End Sub

    ''' <summary>
    ''' Reloads the table from the file without committing the boxes first, so text typed since the
    ''' last move or save is dropped. Records in the file overwrite the arrays from index 0 upward,
    ''' and any index past the file's last record keeps its current value. Record 1 is shown
    ''' afterwards.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Syuset As Byte
        Syuset = 0

        ' The file must exist. FileOpen in Input mode raises an error when it does not, which is
        ' the case if no file was created at load and Button3_Click has not run since.
        FileOpen(2, TaneFileName, OpenMode.Input)
        Do While Not EOF(2)

            ' Fields are read in the same eleven-field order that Form2_Load and Button3_Click
            ' write them.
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

            Tane(Syuset) = Tane0
            Hi1(Syuset) = Hi01
            Ji1(Syuset) = Ji01
            Hi2(Syuset) = Hi02
            Ji2(Syuset) = Ji02
            Hi3(Syuset) = Hi03
            Ji3(Syuset) = Ji03
            Hi4(Syuset) = Hi04
            Ji4(Syuset) = Ji04
            mizu(Syuset) = mizu1
            memo(Syuset) = memo1

            Syuset = Syuset + 1
        Loop
        FileClose(2)

        ' Posi goes back to 1 so that the boxes show a record just read, never record 0.
        Posi = 1
        Label1.Text = Posi
        TextBox1.Text = Tane(Posi)
        TextBox2.Text = Hi1(Posi)
        TextBox3.Text = Ji1(Posi)
        TextBox4.Text = Hi2(Posi)
        TextBox5.Text = Ji2(Posi)
        TextBox6.Text = Hi3(Posi)
        TextBox7.Text = Ji3(Posi)
        TextBox8.Text = Hi4(Posi)
        TextBox9.Text = Ji4(Posi)
        TextBox10.Text = mizu(Posi)
        RichTextBox1.Text = memo(Posi)
    End Sub

    ''' <summary>
    ''' Ends the program immediately, the same as closing the form, without writing the file.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        End
    End Sub

    ''' <summary>
    ''' Copies the current selection in RichTextBox1 to the clipboard.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        RichTextBox1.Copy()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Pastes the clipboard at the caret of RichTextBox1, replacing any selection. The pasted
        ' text reaches memo only when the next commit reads RichTextBox1.
        RichTextBox1.Paste()
    End Sub


End Class
