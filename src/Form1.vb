Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' WithEvents handlers fire only after a control is assigned to its field, so
    ''' InitializeComponent must run before any event use.
    ''' </summary>
    Public Sub New()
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
            components.Dispose()
        End If
        ' The base Dispose runs last, after this form's own resources are released.
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler may touch controls
    ''' without Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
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
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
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
#End Region

    Public bakc1 As Byte
    ''' <summary>
    ''' String fields start as Nothing rather than an empty string until first assigned.
    ''' </summary>
    Public Msg As String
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
    Public jidou As Boolean
    Public Tanename As String
    Public Tane0 As Object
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
    Public Hi2(50) As Double
    Public Hi3(50) As Double
    Public Hi4(50) As Double
    Public Ji1(50) As Date
    Public Ji2(50) As Date
    Public Ji3(50) As Date
    Public Ji4(50) As Date
    Public mizu(50) As String
    Public faillname As String
    ''' <summary>
    ''' As a Byte this counter holds only 0 to 255 and cannot go negative.
    ''' </summary>
    Public f_in_max As Byte 'タネ種（ファイル数（基本の種で登録されている）最大、記録している） 基本！！
    Public m_in_max As Byte 'タネ種（基本の種で登録してある種の数）
    Public fa_ima_po As Byte 'タネ種（現在の種は何番目）
    Public f_henko As Boolean ' タネ種（ファイルの内容に変化があるか）
    ''' <summary>
    ''' Each per-file array here and below has 101 slots, index 0 to 100.
    ''' </summary>
    Public f_tane_name(100) As String 'タネ種（各ファイルに保存されている種の名称）

    ''' <summary>
    ''' In VB.NET all three names take the trailing As String; none of them becomes Object.
    ''' </summary>
    Public da_in1, da_in2, da_in3 As String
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
