Partial Class Form3
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    '       注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "畑ファイル名"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(176, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "画面"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(248, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "タイトル"
        '
        'TextBox1
        '
        Me.TextBox1.MaxLength = 30
        Me.TextBox1.Location = New System.Drawing.Point(8, 32)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(160, 19)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Text = ""
        '
        'TextBox2
        '
        Me.TextBox2.MaxLength = 30
        Me.TextBox2.Location = New System.Drawing.Point(8, 56)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(160, 19)
        Me.TextBox2.TabIndex = 4
        Me.TextBox2.Text = ""
        '
        'TextBox3
        '
        Me.TextBox3.MaxLength = 30
        Me.TextBox3.Location = New System.Drawing.Point(8, 80)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(160, 19)
        Me.TextBox3.TabIndex = 5
        Me.TextBox3.Text = ""
        '
        'TextBox4
        '
        Me.TextBox4.MaxLength = 30
        Me.TextBox4.Location = New System.Drawing.Point(8, 104)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(160, 19)
        Me.TextBox4.TabIndex = 6
        Me.TextBox4.Text = ""
        '
        'TextBox5
        '
        Me.TextBox5.MaxLength = 30
        Me.TextBox5.Location = New System.Drawing.Point(8, 128)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(160, 19)
        Me.TextBox5.TabIndex = 7
        Me.TextBox5.Text = ""
        '
        'TextBox6
        '
        Me.TextBox6.MaxLength = 30
        Me.TextBox6.Location = New System.Drawing.Point(8, 152)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(160, 19)
        Me.TextBox6.TabIndex = 8
        Me.TextBox6.Text = ""
        '
        'TextBox7
        '
        Me.TextBox7.MaxLength = 30
        Me.TextBox7.Location = New System.Drawing.Point(8, 176)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(160, 19)
        Me.TextBox7.TabIndex = 9
        Me.TextBox7.Text = ""
        '
        'TextBox8
        '
        Me.TextBox8.MaxLength = 30
        Me.TextBox8.Location = New System.Drawing.Point(8, 200)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(160, 19)
        Me.TextBox8.TabIndex = 10
        Me.TextBox8.Text = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(176, 30)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 22)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = ""
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(176, 54)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 22)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = ""
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(176, 78)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(64, 22)
        Me.Button3.TabIndex = 13
        Me.Button3.Text = ""
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(176, 102)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(64, 22)
        Me.Button4.TabIndex = 14
        Me.Button4.Text = ""
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(176, 126)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(64, 22)
        Me.Button5.TabIndex = 15
        Me.Button5.Text = ""
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(176, 150)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(64, 22)
        Me.Button6.TabIndex = 16
        Me.Button6.Text = ""
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(176, 174)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(64, 22)
        Me.Button7.TabIndex = 17
        Me.Button7.Text = ""
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(176, 198)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(64, 22)
        Me.Button8.TabIndex = 18
        Me.Button8.Text = ""
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(248, 30)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(64, 22)
        Me.Button9.TabIndex = 19
        Me.Button9.Text = ""
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(248, 54)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(64, 22)
        Me.Button10.TabIndex = 20
        Me.Button10.Text = ""
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(248, 78)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(64, 22)
        Me.Button11.TabIndex = 21
        Me.Button11.Text = ""
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(248, 102)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(64, 22)
        Me.Button12.TabIndex = 22
        Me.Button12.Text = ""
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(248, 126)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(64, 22)
        Me.Button13.TabIndex = 23
        Me.Button13.Text = ""
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(248, 150)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(64, 22)
        Me.Button14.TabIndex = 24
        Me.Button14.Text = ""
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(248, 174)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(64, 22)
        Me.Button15.TabIndex = 25
        Me.Button15.Text = ""
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(248, 198)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(64, 22)
        Me.Button16.TabIndex = 26
        Me.Button16.Text = ""
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(8, 228)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(100, 20)
        Me.CheckBox1.TabIndex = 27
        Me.CheckBox1.Text = "自動保存"
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button17.Location = New System.Drawing.Point(144, 228)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(80, 24)
        Me.Button17.TabIndex = 28
        Me.Button17.Text = "書き込み"
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button18.Location = New System.Drawing.Point(232, 228)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(80, 24)
        Me.Button18.TabIndex = 29
        Me.Button18.Text = "終了"
        '
        'ColorDialog1
        '
        Me.ColorDialog1.FullOpen = True
        '
        'Form3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 12)
        Me.ClientSize = New System.Drawing.Size(320, 260)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MaximizeBox = False
        Me.Name = "Form3"
        Me.Text = "起動設定"
        Me.ResumeLayout(False)

    End Sub

End Class
