Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' WithEvents handlers fire only after a control is assigned to its field, so
    ''' InitializeComponent must run before any event use.
    ''' </summary>
    Public Sub New()
        ' VB requires the base constructor call to be the first statement in New, so the Form is
        ' fully set up before InitializeComponent assigns any properties.
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When disposing is False the call comes from the finalizer, and managed objects must not be
    ''' touched.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no container-held component was created, so the check is
        ' needed.
        If disposing AndAlso Not (components Is Nothing) Then
            ' Timer1 was built with Me.components, so disposing the container also disposes the
            ' timer and stops its Tick events. Controls in the Controls collection are disposed by
            ' the base Form instead.
            components.Dispose()
        End If
        ' The base Dispose runs last, after this form's own resources are released.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Friend lets any code in the same assembly reach each control, and WithEvents lets a Handles
    ''' clause bind to it. Assigning a new object to one of these fields moves those handlers to the
    ''' new object.
    ''' </summary>
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ComboBox4 lists two-digit strings from 00 to 59 and starts at 00. It keeps the default
    ''' DropDown style, so the user can type text outside the list and its Text is not limited to
    ''' those items.
    ''' </summary>
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' ContextMenu1 is attached to both RichTextBox1 and RichTextBox2, so one menu serves two
    ''' boxes. Its SourceControl property tells which box opened it.
    ''' </summary>
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    ''' <summary>
    ''' ComboBox2 and ComboBox1 use DropDownList, so their Text can only be one of their items. The
    ''' designer adds no items, so both start empty until code fills them.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    ''' <summary>
    ''' TextBox27 has MaxLength 2, which limits only what the user types; text assigned from code is
    ''' not cut to that length.
    ''' </summary>
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents Button17 As System.Windows.Forms.Button
    ''' <summary>
    ''' ComboBox3 lists the unpadded strings "0" to "23", while ComboBox4 pads its values to two
    ''' digits. Like ComboBox4, it accepts typed text outside its list.
    ''' </summary>
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' GroupBox1 is at (8, 68) and is 424 by 300. The locations of its child controls are measured
    ''' from the box's corner, not the form's.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler may touch controls
    ''' without Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' MainMenu1 becomes the form's Menu. Its three top-level items have Index 0, 1 and 2, each
    ''' with a single child at Index 0, and Index sets each item's position among its siblings.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckBox1 to CheckBox5 sit in GroupBox1 at y 92, 118, 170, 196 and 248. Each is followed on
    ''' its row by a 150-wide text box in a 10-point font. CheckBox6 to CheckBox8 sit on the form
    ''' itself at y 200.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox10, 12, 14 and 16 start as right-aligned "0". TextBox11, 13, 15 and 17 start as
    ''' "0:00:00" with Visible False, so they keep their text but are not drawn until code shows
    ''' them.
    ''' </summary>
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' DateTimePicker1 uses the Short format, which shows only the date part of its value.
    ''' </summary>
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Dispose releases this container together with the components it holds.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    '       注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Button25 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button15 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Button10 = New System.Windows.Forms.Button
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Button14 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Button26 = New System.Windows.Forms.Button
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem6})
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3})
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "設定"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "起動設定"
        '
        'MenuItem2
        '
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4})
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "種"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "種編集"
        '
        'MenuItem6
        '
        Me.MenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem7})
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "アラーム"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 0
        Me.MenuItem7.Text = "カレンダー"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5})
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 0
        Me.MenuItem5.Text = "コピー"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Location = New System.Drawing.Point(8, 8)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox2.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(164, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(190, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = ""
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(360, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(392, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(12, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "/"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(404, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "1"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(444, 8)
        Me.TextBox27.MaxLength = 2
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(32, 19)
        Me.TextBox27.TabIndex = 5
        Me.TextBox27.Text = ""
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(480, 6)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(72, 24)
        Me.Button21.TabIndex = 6
        Me.Button21.Text = "畑選択"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(556, 6)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(56, 24)
        Me.Button20.TabIndex = 7
        Me.Button20.Text = "前の畑"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(616, 6)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(56, 24)
        Me.Button19.TabIndex = 8
        Me.Button19.Text = "次の畑"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(712, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 24)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "終了"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(8, 36)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(64, 24)
        Me.Button16.TabIndex = 10
        Me.Button16.Text = "追加"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(76, 36)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(64, 24)
        Me.Button18.TabIndex = 11
        Me.Button18.Text = "挿入"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(144, 36)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(64, 24)
        Me.Button17.TabIndex = 12
        Me.Button17.Text = "削除"
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button23.Location = New System.Drawing.Point(212, 36)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(64, 24)
        Me.Button23.TabIndex = 13
        Me.Button23.Text = "保存"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(300, 36)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(72, 24)
        Me.Button22.TabIndex = 14
        Me.Button22.Text = "全消去"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(376, 36)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(72, 24)
        Me.Button24.TabIndex = 15
        Me.Button24.Text = "部分消去"
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(452, 36)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(72, 24)
        Me.Button25.TabIndex = 16
        Me.Button25.Text = "一覧"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Button15)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.TextBox18)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.TextBox19)
        Me.GroupBox1.Controls.Add(Me.TextBox10)
        Me.GroupBox1.Controls.Add(Me.TextBox11)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.TextBox20)
        Me.GroupBox1.Controls.Add(Me.TextBox12)
        Me.GroupBox1.Controls.Add(Me.TextBox13)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.TextBox21)
        Me.GroupBox1.Controls.Add(Me.TextBox14)
        Me.GroupBox1.Controls.Add(Me.TextBox15)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.TextBox8)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.TextBox9)
        Me.GroupBox1.Controls.Add(Me.TextBox22)
        Me.GroupBox1.Controls.Add(Me.TextBox16)
        Me.GroupBox1.Controls.Add(Me.TextBox17)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TextBox28)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 68)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 300)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.Text = "種"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(8, 16)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(200, 20)
        Me.ComboBox1.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(8, 40)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(200, 19)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = ""
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(216, 38)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(64, 24)
        Me.Button15.TabIndex = 2
        Me.Button15.Text = "種メモ"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "確定"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(68, 64)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(150, 19)
        Me.TextBox2.TabIndex = 4
        Me.TextBox2.Text = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(224, 62)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(48, 24)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "現在"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(276, 62)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(48, 24)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "確定"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(8, 92)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox1.TabIndex = 7
        Me.CheckBox1.Text = "種蒔き"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(68, 92)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(150, 21)
        Me.TextBox3.TabIndex = 8
        Me.TextBox3.Text = ""
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(222, 92)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(24, 19)
        Me.TextBox18.TabIndex = 9
        Me.TextBox18.Text = ""
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(354, 90)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 24)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "計算"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(8, 118)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox2.TabIndex = 11
        Me.CheckBox2.Text = "開花"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(68, 118)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(150, 21)
        Me.TextBox4.TabIndex = 12
        Me.TextBox4.Text = ""
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(222, 118)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(24, 19)
        Me.TextBox19.TabIndex = 13
        Me.TextBox19.Text = ""
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(250, 118)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(32, 19)
        Me.TextBox10.TabIndex = 14
        Me.TextBox10.Text = "0"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(286, 118)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(64, 19)
        Me.TextBox11.TabIndex = 15
        Me.TextBox11.Text = "0:00:00"
        Me.TextBox11.Visible = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(354, 116)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(60, 24)
        Me.Button5.TabIndex = 16
        Me.Button5.Text = "逆算"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox5.Location = New System.Drawing.Point(68, 144)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(150, 19)
        Me.TextBox5.TabIndex = 17
        Me.TextBox5.Text = ""
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(222, 142)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(60, 24)
        Me.Button6.TabIndex = 18
        Me.Button6.Text = "時刻"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(286, 142)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(60, 24)
        Me.Button8.TabIndex = 19
        Me.Button8.Text = "作業"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(350, 142)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(60, 24)
        Me.Button9.TabIndex = 20
        Me.Button9.Text = "消去"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(8, 170)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox3.TabIndex = 21
        Me.CheckBox3.Text = "閉花"
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(68, 170)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(150, 21)
        Me.TextBox6.TabIndex = 22
        Me.TextBox6.Text = ""
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(222, 170)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(24, 19)
        Me.TextBox20.TabIndex = 23
        Me.TextBox20.Text = ""
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(250, 170)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(32, 19)
        Me.TextBox12.TabIndex = 24
        Me.TextBox12.Text = "0"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(286, 170)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(64, 19)
        Me.TextBox13.TabIndex = 25
        Me.TextBox13.Text = "0:00:00"
        Me.TextBox13.Visible = False
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(354, 168)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(60, 24)
        Me.Button10.TabIndex = 26
        Me.Button10.Text = "逆算"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(8, 196)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox4.TabIndex = 27
        Me.CheckBox4.Text = "結実"
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(68, 196)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(150, 21)
        Me.TextBox7.TabIndex = 28
        Me.TextBox7.Text = ""
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(222, 196)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(24, 19)
        Me.TextBox21.TabIndex = 29
        Me.TextBox21.Text = ""
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(250, 196)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(32, 19)
        Me.TextBox14.TabIndex = 30
        Me.TextBox14.Text = "0"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(286, 196)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(64, 19)
        Me.TextBox15.TabIndex = 31
        Me.TextBox15.Text = "0:00:00"
        Me.TextBox15.Visible = False
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(354, 194)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(60, 24)
        Me.Button11.TabIndex = 32
        Me.Button11.Text = "逆算"
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBox8.Location = New System.Drawing.Point(68, 222)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(150, 19)
        Me.TextBox8.TabIndex = 33
        Me.TextBox8.Text = ""
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(222, 220)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(60, 24)
        Me.Button7.TabIndex = 34
        Me.Button7.Text = "時刻"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(286, 220)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(60, 24)
        Me.Button12.TabIndex = 35
        Me.Button12.Text = "収穫"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(350, 220)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(60, 24)
        Me.Button13.TabIndex = 36
        Me.Button13.Text = "消去"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(8, 248)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox5.TabIndex = 37
        Me.CheckBox5.Text = "落実"
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(68, 248)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(150, 21)
        Me.TextBox9.TabIndex = 38
        Me.TextBox9.Text = ""
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(222, 248)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(24, 19)
        Me.TextBox22.TabIndex = 39
        Me.TextBox22.Text = ""
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(250, 248)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(32, 19)
        Me.TextBox16.TabIndex = 40
        Me.TextBox16.Text = "0"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(286, 248)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(64, 19)
        Me.TextBox17.TabIndex = 41
        Me.TextBox17.Text = "0:00:00"
        Me.TextBox17.Visible = False
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(354, 246)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(60, 24)
        Me.Button14.TabIndex = 42
        Me.Button14.Text = "逆算"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 276)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "水実"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(68, 274)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(346, 19)
        Me.TextBox28.TabIndex = 44
        Me.TextBox28.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(440, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "色"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(484, 70)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(300, 19)
        Me.TextBox23.TabIndex = 19
        Me.TextBox23.Text = ""
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(484, 94)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(300, 19)
        Me.TextBox24.TabIndex = 20
        Me.TextBox24.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(440, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "メモ"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(484, 118)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(300, 19)
        Me.TextBox25.TabIndex = 22
        Me.TextBox25.Text = ""
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(484, 142)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(300, 19)
        Me.TextBox26.TabIndex = 23
        Me.TextBox26.Text = ""
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(484, 168)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(110, 19)
        Me.DateTimePicker1.TabIndex = 24
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'ComboBox3
        '
        Me.ComboBox3.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.ComboBox3.Location = New System.Drawing.Point(600, 168)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox3.TabIndex = 25
        Me.ComboBox3.Text = "0"
        '
        'ComboBox4
        '
        Me.ComboBox4.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.ComboBox4.Location = New System.Drawing.Point(648, 168)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox4.TabIndex = 26
        Me.ComboBox4.Text = "00"
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(700, 166)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(84, 24)
        Me.Button26.TabIndex = 27
        Me.Button26.Text = "メモ日時"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(440, 200)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(80, 20)
        Me.CheckBox6.TabIndex = 28
        Me.CheckBox6.Text = "水やり"
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(524, 200)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(80, 20)
        Me.CheckBox7.TabIndex = 29
        Me.CheckBox7.Text = "肥料"
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(608, 200)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(80, 20)
        Me.CheckBox8.TabIndex = 30
        Me.CheckBox8.Text = "注意"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(692, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 20)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "注意"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox2
        '
        Me.RichTextBox2.ContextMenu = Me.ContextMenu1
        Me.RichTextBox2.Location = New System.Drawing.Point(440, 230)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(344, 138)
        Me.RichTextBox2.TabIndex = 32
        Me.RichTextBox2.Text = ""
        '
        'RichTextBox1
        '
        Me.RichTextBox1.ContextMenu = Me.ContextMenu1
        Me.RichTextBox1.Location = New System.Drawing.Point(8, 376)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(776, 216)
        Me.RichTextBox1.TabIndex = 33
        Me.RichTextBox1.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 12)
        Me.ClientSize = New System.Drawing.Size(792, 600)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.TextBox26)
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.TextBox27)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox2)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "農園メモ"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    ''' <summary>
    ''' A Byte field starts at 0.
    ''' </summary>
    Public bakc1 As Byte
    ''' <summary>
    ''' String fields start as Nothing rather than an empty string until first assigned.
    ''' </summary>
    Public Msg As String
    ''' <summary>
    ''' Integer fields start at 0 until assigned.
    ''' </summary>
    Public Sentaku As Integer
    Public Fsu As Integer
    Public Std As Integer
    Public Dat1 As String 'タネ打ち、開花、結実予想、結実実積、摘果実積
    Public Dat2 As String
    Public Dat3 As String
    Public Dat4 As String
    Public Dat5 As String
    Public Dat6 As String
    Public Dat7 As String
    Public Dat8 As String 'タネ打ち、開花、結実予想、結実実積、摘果実積

    ''' <summary>
    ''' Bac1 to Bac8 and Baca1 to Baca8 are sixteen Integer fields, all starting at 0.
    ''' </summary>
    Public Bac1 As Integer 'タネ打ちチェックボックス
    Public Bac2 As Integer 'タネ打ちチェックボックス
    Public Bac3 As Integer 'タネ打ちチェックボックス
    Public Bac4 As Integer 'タネ打ちチェックボックス
    Public Bac5 As Integer 'タネ打ちチェックボックス
    Public Bac6 As Integer 'タネ打ちチェックボックス
    Public Bac7 As Integer 'タネ打ちチェックボックス
    Public Bac8 As Integer 'タネ打ちチェックボックス

    Public Baca1 As Integer 'タネ打ちチェックボックス
    Public Baca2 As Integer 'タネ打ちチェックボックス
    Public Baca3 As Integer 'タネ打ちチェックボックス
    Public Baca4 As Integer 'タネ打ちチェックボックス
    Public Baca5 As Integer 'タネ打ちチェックボックス
    Public Baca6 As Integer 'タネ打ちチェックボックス
    Public Baca7 As Integer 'タネ打ちチェックボックス
    Public Baca8 As Integer 'タネ打ちチェックボックス
    ''' <summary>
    ''' jidou starts False.
    ''' </summary>
    Public jidou As Boolean
    Public Tanename As String
    ''' <summary>
    ''' Tane0 is typed Object, so it holds Nothing until set and can take a value of any type. A
    ''' value type stored in it is boxed.
    ''' </summary>
    Public Tane0 As Object
    ''' <summary>
    ''' Hi01 to Hi04 start at 0.0.
    ''' </summary>
    Public Hi01 As Double
    Public Hi02 As Double
    Public Hi03 As Double
    Public Hi04 As Double
    ''' <summary>
    ''' Unset Date fields and Date array slots hold 1/1/0001 00:00, not Nothing.
    ''' </summary>
    Public Ji01 As Date
    Public Ji02 As Date
    Public Ji03 As Date
    Public Ji04 As Date
    Public mizu1 As String
    Public memo1 As String 'タネ打ち、開花、結実予想、結実実積、摘果実積
    ''' <summary>
    ''' An array bound is the upper index, so each of these nine arrays has 51 slots, 0 to 50.
    ''' </summary>
    Public Hi1(50) As Double
    ''' <summary>
    ''' Reading or writing index 51 or higher in any of these arrays throws
    ''' IndexOutOfRangeException. They are Public, so any code that holds the form can also replace
    ''' a whole array.
    ''' </summary>
    Public Hi2(50) As Double
    Public Hi3(50) As Double
    Public Hi4(50) As Double
    Public Ji1(50) As Date
    Public Ji2(50) As Date
    Public Ji3(50) As Date
    Public Ji4(50) As Date
    ''' <summary>
    ''' Each element of mizu is Nothing until assigned.
    ''' </summary>
    Public mizu(50) As String
    Public faillname As String
    ''' <summary>
    ''' As a Byte this counter holds only 0 to 255 and cannot go negative.
    ''' </summary>
    Public f_in_max As Byte 'タネ種（ファイル数（基本の種で登録されている）最大、記録している） 基本！！
    ''' <summary>
    ''' VB checks integer overflow by default, so arithmetic that pushes a result above 255 and
    ''' assigns it to one of these Byte fields raises OverflowException.
    ''' </summary>
    Public m_in_max As Byte 'タネ種（基本の種で登録してある種の数）
    Public fa_ima_po As Byte 'タネ種（現在の種は何番目）
    ''' <summary>
    ''' f_henko starts False.
    ''' </summary>
    Public f_henko As Boolean ' タネ種（ファイルの内容に変化があるか）
    ''' <summary>
    ''' Each per-file array here and below has 101 slots, index 0 to 100.
    ''' </summary>
    Public f_tane_name(100) As String 'タネ種（各ファイルに保存されている種の名称）

    ''' <summary>
    ''' In VB.NET all three names take the trailing As String; none of them becomes Object.
    ''' </summary>
    Public da_in1, da_in2, da_in3 As String
    ''' <summary>
    ''' Every element of these string arrays is Nothing until assigned. An index above 100 throws,
    ''' and the Byte counters above can hold values up to 255.
    ''' </summary>
    Public fa_da_in1(100) As String
    Public fa_da_in2(100) As String
    Public fa_da_in3(100) As String
    Public da_memo1 As String
    Public da_memo2 As String
    Public da_memo3 As String
    Public da_memo4 As String
    Public fa_da_memo1(100) As String
    Public fa_da_memo2(100) As String
    Public fa_da_memo3(100) As String
    Public fa_da_memo4(100) As String
    ''' <summary>
    ''' Unset flags here and in the fa_da_chk arrays read as False.
    ''' </summary>
    Public da_chk1 As Boolean
    ''' <summary>
    ''' There are eight da_chk flags and eight matching fa_da_chk arrays, with 101 slots in each
    ''' array.
    ''' </summary>
    Public da_chk2 As Boolean
    Public da_chk3 As Boolean
    Public da_chk4 As Boolean
    Public da_chk5 As Boolean
    Public da_chk6 As Boolean
    Public da_chk7 As Boolean
    Public da_chk8 As Boolean
    Public fa_da_chk1(100) As Boolean
    Public fa_da_chk2(100) As Boolean
    Public fa_da_chk3(100) As Boolean
    Public fa_da_chk4(100) As Boolean
    Public fa_da_chk5(100) As Boolean
    Public fa_da_chk6(100) As Boolean
    Public fa_da_chk7(100) As Boolean
    Public fa_da_chk8(100) As Boolean

    ''' <summary>
    ''' All four names here are String too, because the final As applies to the whole list.
    ''' </summary>
    Private strTane, strKaika, strHeika, strKetujitu As String
    ''' <summary>
    ''' Unlike the Public fields above, these five string fields are Private, so only code inside
    ''' Form1 can read or set them.
    ''' </summary>
    Private strRakujitu As String
    ''' <summary>
    ''' This field initializer runs inside New, after MyBase.New and before InitializeComponent, so
    ''' Form5 is created before any control on this form.
    ''' </summary>
    Dim form5 As New Form5

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for the clipboard, drag and drop and common
    ''' dialogs.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Run blocks until this form closes; Main then returns and the process ends.
        Application.Run(New Form1())
    End Sub

End Class
