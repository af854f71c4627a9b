''' <summary>
''' 起動設定。畑ファイル８つの名前、それぞれの画面の色（Bac）とタイトルの色（Baca）、自動保存（jidou）を
''' 起動設定v2.dat に書く。Form1_Load と同じ並びで、次の起動から Form1 が使う。
''' </summary>
Public Class Form3

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' 畑ファイル名の箱８つと、色の見本ボタン１６個（画面の色８つ、タイトルの色８つ）。
    ''' </summary>
    Dim txtName() As TextBox
    ''' <summary>
    ''' Indexes 0 to 7 hold the screen colours and 8 to 15 the title colours, matching the file
    ''' order, so Button9 is the title colour of the first field file.
    ''' </summary>
    Dim btnIro() As Button

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim iro As Integer
        ' The arrays are filled here in Load; Button17_Click uses them too, so writing depends on
        ' Load having run first.
        txtName = New TextBox() {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox6, TextBox7, TextBox8}
        btnIro = New Button() {Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, _
            Button9, Button10, Button11, Button12, Button13, Button14, Button15, Button16}

        '起動設定v2.dat は Form1 が起動時に作成している
        FileOpen(3, "起動設定v2.dat", OpenMode.Input)
        For i = 0 To 7
            ' Input can fill a control property directly because Visual Basic copies a property
            ' passed ByRef back after the call.
            Input(3, txtName(i).Text)
        Next
        For i = 0 To 15
            Input(3, iro)
            ' The stored values are ToArgb integers, so FromArgb restores the alpha as well,
            ' keeping the colours opaque.
            btnIro(i).BackColor = Color.FromArgb(iro)
        Next
        Input(3, CheckBox1.Checked)         '自動保存
        FileClose(3)
    End Sub

    ''' <summary>
    ''' 色の見本ボタン。色の設定画面で選んだ色をボタンの色にする。
    ''' </summary>
    Private Sub Iro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, _
        Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, _
        Button10.Click, Button11.Click, Button12.Click, Button13.Click, Button14.Click, Button15.Click, Button16.Click
        Dim btn As Button = CType(sender, Button)
        ' The dialog opens on the button's current colour; if it is cancelled, the button keeps
        ' its old colour.
        ColorDialog1.Color = btn.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            btn.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' 書き込み。Form1_Load が読む並び（名前８つ、画面の色８つ、タイトルの色８つ、自動保存）で書く。
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim i As Integer
        ' OpenMode.Output replaces the whole file, and the write order must stay the same as the
        ' Input order in Form1_Load and Form3_Load.
        FileOpen(3, "起動設定v2.dat", OpenMode.Output)
        For i = 0 To 7
            Write(3, txtName(i).Text)
        Next
        For i = 0 To 15
            Write(3, btnIro(i).BackColor.ToArgb)
        Next
        Write(3, CheckBox1.Checked)
        FileClose(3)
    End Sub

    ''' <summary>
    ''' 終了。Form2 と同じくプログラムを終わる。書き込んでいない変更は残らない。
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        End
    End Sub

    ''' <summary>
    ''' Closing the window ends the whole program, the same as Button18.
    ''' </summary>
    Private Sub Form3_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        End
    End Sub

End Class
