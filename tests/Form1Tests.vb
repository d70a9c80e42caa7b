' Drives Form1 through its own buttons, as a user does. Each box or save dialog that opens on
' the way is noted and answered with its default button.
Public Class Form1Tests
    Implements IDisposable

    Private Const Bundle As String = "    invoke-super {p0, p1}, Landroid/app/Activity;->onCreate(Landroid/os/Bundle;)V"
    Private Const NoArgs As String = "    invoke-super {p0}, Landroid/app/Activity;->onCreate()V"
    Private Const DialogCall As String = "    invoke-direct {p0}, Lcom/a/Main;->dialog()V"
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly main As String = Path.Combine(dir, "MainActivity.smali")
    Private ReadOnly boxes As New List(Of String)

    Public Sub New()
        Directory.CreateDirectory(dir)
        Write(Bundle)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        Directory.Delete(dir, True)
    End Sub

    ' Writes the main file with the given onCreate calls; the first stands on line 6.
    Private Sub Write(ParamArray calls As String())
        File.WriteAllLines(main, {".class public Lcom/a/Main;", ".super Landroid/app/Activity;", "",
            ".method protected onCreate(Landroid/os/Bundle;)V", "    .locals 0"}.Concat(calls).Concat(
            {"    return-void", ".end method"}))
    End Sub

    ' A template beside the program, its class swapped for Lcom/a/Main, as the program appends it.
    Private Shared Function Template(name As String) As String
        Dim lines = File.ReadAllLines(Path.Combine(Application.StartupPath, name))
        Return String.Join(vbNewLine, lines).Replace("Lcom/example/dialog/MainActivity", "Lcom/a/Main") & vbNewLine
    End Function

    ' Clicks b; every modal box or dialog that opens meanwhile is noted as "caption|message" and
    ' accepted, or cancelled when cancel is set. A save dialog shown again is the same form, so a
    ' form counts as new once it was answered.
    Private Sub Click(b As Button, Optional cancel As Boolean = False)
        Dim seen As New List(Of Form)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms
                        If f.Modal AndAlso Not seen.Contains(f) Then
                            seen.Add(f)
                            Dim message = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                            boxes.Add(f.Text & "|" & If(message Is Nothing, "", message.GetValue(f)))
                            f.BeginInvoke(New Action(Sub()
                                                         Call If(cancel, f.CancelButton, f.AcceptButton).PerformClick()
                                                         seen.Remove(f)
                                                     End Sub))
                        End If
                    Next
                End Sub
            t.Start()
            b.PerformClick()
        End Using
    End Sub

    Private Function Opened(Optional path As String = Nothing) As Form1
        Dim f As New Form1
        f.Show()
        f.TextBox1.Text = If(path, main)
        Click(f.Button1)
        Return f
    End Function

    ' Form1 after 打开, 定位oncreat()位置 and 插入启动方法 on the main file.
    Private Function Inserted() As Form1
        Dim f = Opened()
        Click(f.定位)
        Click(f.Button3)
        Return f
    End Function

    <Fact>
    Public Sub StartShowsForm1WithItsHint()
        Dim seen As String = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick,
            Sub()
                For Each f In Application.OpenForms.OfType(Of Form1)().ToList()
                    t.Stop()
                    seen = String.Join(",", f.Text, f.TextBox2.Text, f.Button1.Enabled, f.定位.Enabled, f.Button3.Enabled,
                        f.Button2.Enabled, f.Button4.Enabled, f.Button5.Enabled, f.Button8.Enabled, f.Button9.Enabled, f.Button10.Enabled)
                    f.Close()
                Next
            End Sub
        t.Start()
        Call New WindowsApplication4.My.MyApplication().Run(New String() {})
        Assert.Equal("Dialog添加工具,首先输入正确的主类文件路径,路径成功后" & vbNewLine &
            "按照，按钮是否可用以此向下输入,True,False,False,False,False,False,True,True,True", seen)
    End Sub

    <Fact>
    Public Sub OpenShowsTheLinesAndTheirCount()
        Dim f = Opened()
        Assert.Equal(File.ReadAllText(main).Replace(vbLf, vbNewLine), f.TextBox2.Text)
        Assert.Equal("8", f.Label2.Text)
        Assert.False(f.Button1.Enabled)
        Assert.True(f.定位.Enabled)
    End Sub

    <Fact>
    Public Sub OpenRefusesAnEmptyAndAWrongPath()
        Dim f = Opened("")
        Assert.Equal("请输入正确的文件路径", f.TextBox2.Text)
        f.TextBox1.Text = Path.Combine(dir, "missing.smali")
        Click(f.Button1)
        Assert.Equal({"错误|文件路径不能为空", "错误|路径错误，请重新尝试"}, boxes)
        Assert.True(f.Button1.Enabled)
        Assert.False(f.定位.Enabled)
    End Sub

    <Theory>
    <InlineData(Bundle)>
    <InlineData(NoArgs)>
    Public Sub LocateFindsEitherOnCreateCall(onCreate As String)
        Write("", onCreate)
        Dim f = Opened()
        Click(f.定位)
        Assert.Equal({"查找|找到了"}, boxes)
        Assert.Equal("定位成功" & onCreate, f.RichTextBox1.Text)
        Assert.Equal("oncreat()所在行数：7", f.Label2.Text)
        Assert.True(f.Button3.Enabled)
    End Sub

    <Fact>
    Public Sub LocateReportsAFileWithoutOnCreate()
        Write("")
        Dim f = Opened()
        Click(f.定位)
        Assert.Equal({"未找到|未找到oncreat（）,可能不支持"}, boxes)
        Assert.Equal("8", f.Label2.Text)
        Assert.False(f.Button3.Enabled)
    End Sub

    <Fact>
    Public Sub InsertPutsTheCallAfterEveryOnCreateCall()
        Write(Bundle, NoArgs)
        File.WriteAllText(main, File.ReadAllText(main).Replace(".class public ", ".class public final "))
        Dim f = Inserted()
        Assert.Equal(File.ReadAllText(main).Replace(vbLf, vbNewLine).Replace(Bundle, Bundle & vbNewLine & vbNewLine & DialogCall).
            Replace(NoArgs, NoArgs & vbNewLine & vbNewLine & DialogCall), f.TextBox2.Text)
        Assert.Equal({NoArgs, "替换后", DialogCall}, f.RichTextBox1.Lines)
        Assert.True(f.Button2.Enabled)
    End Sub

    <Fact>
    Public Sub MethodCodeAppendsTheTemplateR()
        Dim f = Inserted()
        Dim before = f.TextBox2.Text
        Click(f.Button2)
        Assert.Equal(before & Template("R"), f.TextBox2.Text)
        Assert.Contains("Lcom/a/Main$7;-><init>(Lcom/a/Main;)V", f.TextBox2.Text)
        Assert.True(f.Button4.Enabled)
    End Sub

    <Fact>
    Public Sub SaveWritesTheEditedText()
        Dim f = Inserted()
        Click(f.Button2)
        Dim before = File.ReadAllText(main)
        Click(f.Button4, cancel:=True)
        Assert.Equal(before, File.ReadAllText(main))
        Assert.False(f.Button5.Enabled)
        Click(f.Button4)
        Assert.Equal(f.TextBox2.Text, File.ReadAllText(main))
        Assert.True(f.Button5.Enabled)
    End Sub

    <Fact>
    Public Sub CopySavesTheThreeListenersBesideTheMainFile()
        Dim f = Inserted()
        Click(f.Button2)
        Click(f.Button4)
        Click(f.Button5)
        Click(f.Button5)
        For i = 1 To 3
            Assert.Equal(Template("MainActivity$" & i), File.ReadAllText(Path.Combine(dir, "MainActivity$" & (i + 6) & ".smali")))
        Next
    End Sub

    <Fact>
    Public Sub InternalUseOpensForm2()
        Dim f = Opened()
        Click(f.Button8)
        Assert.Single(Application.OpenForms.OfType(Of Form2)())
    End Sub

    <Fact>
    Public Sub AboutShowsTheCredits()
        Dim f = Opened()
        Click(f.Button9)
        Assert.Equal({"关于本软件|示例小组" & vbNewLine & "某工作室制作" & vbNewLine & "forum.example"}, boxes)
    End Sub

    <Fact>
    Public Sub InstructionsOpenForm3()
        Dim f = Opened()
        Click(f.Button10)
        Dim help = Application.OpenForms.OfType(Of Form3)().Single()
        Assert.Contains("复制文件", help.TextBox1.Text)
    End Sub
End Class
