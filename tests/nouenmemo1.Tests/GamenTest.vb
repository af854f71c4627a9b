Imports System.Reflection

' 作業フォルダ、MsgBox、End を共有するので一つずつ動かす
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' テストごとに新しい作業フォルダで画面を動かす。出てきたモーダル画面（MsgBox、Form4、色の設定）は
''' 同じスレッドの Windows Forms タイマーが文面を Deta に残し、Kotaeru で並べた答えで閉じる。
''' 画面は Close せず Dispose する（Form1_Closing などは End を呼ぶ）。
''' </summary>
Public MustInherit Class GamenTest
    Implements IDisposable

    ''' <summary>
    ''' The starting directory is saved so Dispose can restore it.
    ''' </summary>
    Private ReadOnly moto As String = Environment.CurrentDirectory
    ''' <summary>
    ''' Each test gets its own random temporary folder, so files never carry over from one test to
    ''' the next.
    ''' </summary>
    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>出たモーダル画面の文面（MsgBox は本文、ほかはタイトル）。</summary>
    Protected ReadOnly Deta As New List(Of String)
    ''' <summary>
    ''' Answers are used in the order they were queued, one for each modal window that appears.
    ''' </summary>
    Private ReadOnly kotae As New Queue(Of Action(Of Form))
    Private ReadOnly form1s As New List(Of Form1)
    ''' <summary>
    ''' This timer ticks on the UI thread, even inside a modal loop, every 50 milliseconds.
    ''' </summary>
    Private WithEvents Timer As New Timer With {.Interval = 50}

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        ' Shared module state is reset so that a hand-off left by an earlier test does nothing
        ' here.
        strUke = ""
        blnFrag_f5 = False
        Timer.Start()
    End Sub

    ''' <summary>次に出る MsgBox をこのボタンで閉じる。</summary>
    Protected Sub Kotaeru(ParamArray botan() As DialogResult)
        For Each b In botan
            kotae.Enqueue(Sub(f) f.DialogResult = b)
        Next
    End Sub

    ''' <summary>次に出るモーダル画面をこの操作で閉じる。</summary>
    Protected Sub Kotaeru(sousa As Action(Of Form))
        kotae.Enqueue(sousa)
    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible Then
                ' A window with a private msgbox_text field is a message box and its text is
                ' recorded; any other window records its title.
                Dim honbun = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Deta.Add(If(honbun Is Nothing, f.Text, honbun.GetValue(f)))
                ' 答えの無い画面は Cancel で閉じ、テストを止めない
                If kotae.Count > 0 Then kotae.Dequeue()(f) Else f.DialogResult = DialogResult.Cancel
                ' Only one modal window is handled per tick; a window opened by that answer is
                ' handled on a later tick.
                Exit For
            End If
        Next
    End Sub

    ''' <summary>プログラムと同じく Form1 を開く（Form1_Load が走る）。</summary>
    Protected Function Kidou() As Form1
        Dim f As New Form1
        form1s.Add(f)
        f.Show()
        ' Show runs Form1_Load; DoEvents then lets the selection and any messages it raised be
        ' processed.
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>種編集（Form2）を開いて 種v2.dat を組み込みの種で作る。</summary>
    Protected Sub TaneSakusei()
        ' This OK answers Form2's create notice; Using disposes the form instead of closing it,
        ' and clearing Deta leaves each test only its own messages.
        Kotaeru(DialogResult.OK)
        Using f As New Form2
            f.Show()
        End Using
        Deta.Clear()
    End Sub

    ''' <summary>畑ファイルを書く：畑の数、畑ごとに名前・時刻３つ・メモ４つ・チェック８つ。</summary>
    Protected Sub HatakeSakusei(fairu As String, ParamArray namae() As String)
        ' Each field is a count-led record of a name, 7 empty strings and 8 False flags, which is
        ' the layout HatakeKakunin reads back.
        FileOpen(1, fairu, OpenMode.Output)
        Write(1, namae.Length)
        For Each n In namae
            Write(1, n, "", "", "", "", "", "", "")
            For i = 1 To 8
                Write(1, False)
            Next
        Next
        FileClose(1)
    End Sub

    ''' <summary>タイマーが動くよう、秒数だけメッセージを回す。</summary>
    Protected Sub Matsu(byou As Double)
        Dim owari = Now.AddSeconds(byou)
        Do While Now < owari
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Protected Function Hiraita(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().First()
    End Function

    ''' <summary>
    ''' The timer is stopped first so no more answers are sent, and the windows are disposed rather
    ''' than closed so End never runs.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Dispose()
        ' Form1 が持つアラーム画面（Form5）のタイマーも止める
        Dim form5 = GetType(Form1).GetField("form5", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each f In form1s
            CType(form5.GetValue(f), Form).Dispose()
        Next
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        For Each f In form1s
            f.Dispose()
        Next
        ' The working directory is moved back before the folder is deleted, so the folder is not
        ' in use when it is removed.
        Environment.CurrentDirectory = moto
        Directory.Delete(Folder, True)
    End Sub

End Class
