''' <summary>
''' 種メモ。選んだ種（strTane_set）の交配・逆交配・作成のメモを、読むだけで表示する。
''' </summary>
Public Class Form4

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tane_no As Integer
        Me.Text = "種メモ " & strTane_set
        ' Tane と strMemo は Form1_Load が 種v2.dat から読んでいる
        For tane_no = 0 To 50
            If Tane(tane_no) = strTane_set Then
                RichTextBox1.Text = Replace(strMemo(tane_no), vbCr, vbCrLf) 'メモの改行は vbCr
                Exit For
            End If
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
