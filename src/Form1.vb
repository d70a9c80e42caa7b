Public Class Form1
    Dim aa As Integer
    Dim lin As Integer
    Dim bb As String
    Dim yy As String
    Dim dialogMethod As String
    Dim className As String
    Dim listener1 As String
    Dim listener2 As String
    Dim listener3 As String


    Dim lujing As String
    Dim nname As String
    Dim hangshu As Integer = 1

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TextBox2.Text = ""
        If TextBox1.Text = "" Then
            MsgBox("文件路径不能为空", vbOKOnly, "错误")
            TextBox2.Text = "请输入正确的文件路径"
        Else


            Try
                Dim objStreamReader As New IO.StreamReader(TextBox1.Text)
                Dim strLine As String
                Do While objStreamReader.EndOfStream = False
                    strLine = objStreamReader.ReadLine()
                    TextBox2.Text = TextBox2.Text & strLine & vbNewLine
                    ' lin is never reset. Button1 disables itself on success, so the count covers
                    ' a single read.
                    lin = lin + 1
                Loop
                objStreamReader.Close()

                Label2.Text = lin

                Button1.Enabled = False
                定位.Enabled = True


            Catch ex As Exception
                MsgBox("路径错误，请重新尝试", vbOKOnly, "错误")
            End Try
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim rpath As String
        rpath = Application.StartupPath & "\R"
        ' The template file "R" is read from the program's own folder. There is no Try here, so a
        ' missing file raises out of the handler.
        Dim objStreamReaderT As New IO.StreamReader(rpath)

        Dim strLineT As String
        Do While objStreamReaderT.EndOfStream = False
            strLineT = objStreamReaderT.ReadLine()
            ' The template refers to its own class as "Lcom/example/dialog/MainActivity". It is
            ' swapped for className, so Button3 must run first, which the button enabling enforces.
            If InStr(1, strLineT, "Lcom/example/dialog/MainActivity") Then
                strLineT = strLineT.Replace("Lcom/example/dialog/MainActivity", className)
            End If
            dialogMethod = dialogMethod & strLineT & vbNewLine
        Loop

        objStreamReaderT.Close()
        TextBox2.Text = TextBox2.Text & dialogMethod

        Button2.Enabled = False
        Button4.Enabled = True

    End Sub

    Private Sub 定位_Click(sender As Object, e As EventArgs) Handles 定位.Click
        Try
            Dim objStreamReader1 As New IO.StreamReader(TextBox1.Text)
            Dim strLine1 As String
            Dim found As Boolean
            hangshu = 1
            Do While objStreamReader1.EndOfStream = False
                strLine1 = objStreamReader1.ReadLine()

                ' hangshu starts at 1 and grows only on lines that don't match, so after a match
                ' it holds that line's 1-based number.
                If InStr(1, strLine1, "->onCreate(Landroid/os/Bundle;)V") Then
                    found = True
                    MsgBox("找到了", vbOKOnly, "查找")
                    RichTextBox1.Text = "定位成功" & strLine1
                    Exit Do
                ElseIf InStr(1, strLine1, "->onCreate()V") Then
                    found = True
                    MsgBox("找到了", vbOKOnly, "查找")

                    RichTextBox1.Text = "定位成功" & strLine1

                    Exit Do
                Else
                    hangshu = hangshu + 1


                End If

            Loop

            objStreamReader1.Close()

            If found Then
                Label2.Text = "oncreat()所在行数：" & hangshu
                定位.Enabled = False
                Button3.Enabled = True
            Else
                MsgBox("未找到oncreat（）,可能不支持", vbOKOnly, "未找到")
            End If
        Catch ex As Exception
            MsgBox("未找到oncreat（）,可能不支持", vbOKOnly, "未找到")
        End Try

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim objStreamReader As New IO.StreamReader(TextBox1.Text)



        Dim zhuti As String
        zhuti = objStreamReader.ReadLine()

        ' Takes the class name after the last space of the first line and drops the trailing ";",
        ' so ".class public final Lcom/a/Main;" gives "Lcom/a/Main". An empty first line leaves
        ' className empty, and Remove(-1) then throws.
        className = Mid(zhuti, InStrRev(zhuti, " ") + 1)
        className = className.Remove(className.Length - 1)
        Label3.Text = className
        TextBox2.Text = ""
        TextBox2.Text = zhuti & vbNewLine


        Dim strLine As String


        Do While objStreamReader.EndOfStream = False

            strLine = objStreamReader.ReadLine()
            Dim strLinehou As String
            ' Both the Bundle and no-argument onCreate forms get the call inserted. No Exit Do
            ' here, so every matching line in the file is handled.
            If InStr(1, strLine, "->onCreate(Landroid/os/Bundle;)V") Then
                strLinehou = "    invoke-direct {p0}, " & className & ";->dialog()V"
                RichTextBox1.Text = strLine & vbNewLine & "替换后" & vbNewLine & strLinehou
                ' Keeps the onCreate line and places the call to dialog()V after it, with a blank
                ' line between. Button2 appends that dialog method from the R template.
                strLine = strLine & vbNewLine & vbNewLine & strLinehou
            End If

            If InStr(1, strLine, "->onCreate()V") Then
                strLinehou = "    invoke-direct {p0}, " & className & ";->dialog()V"
                RichTextBox1.Text = strLine & vbNewLine & "替换后" & vbNewLine & strLinehou
                strLine = strLine & vbNewLine & vbNewLine & strLinehou
            End If
            TextBox2.Text = TextBox2.Text & strLine & vbNewLine

            yy = TextBox2.Text & strLine & vbNewLine
            hangshu = hangshu + 1
        Loop


        objStreamReader.Close()

        Button3.Enabled = False
        Button2.Enabled = True

    End Sub

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged

    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim filePath As String
        filePath = TextBox1.Text
        Dim znum, path, name As String
        ' znum is the position just after the last "\". For "E:\a\MainActivity.smali", path is
        ' "E:\a\" and name is "MainActivity.smali". With no "\", path is "" and name is the whole
        ' text.
        znum = InStrRev(filePath, "\") + 1
        path = Mid(filePath, 1, filePath.Length - Mid(filePath, znum).Length)
        name = Mid(filePath, znum)

        lujing = path
        nname = name
        SaveFileDialog1.InitialDirectory = path
        Label3.Text = TextBox1.Text
        SaveFileDialog1.Filter = "Smali文件|*.smali"
        SaveFileDialog1.Title = "保存"
        SaveFileDialog1.FileName = Mid(filePath, znum)


        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The saved text is whatever TextBox2 holds now: the edited main file plus the
            ' appended template, including any manual edits.
            System.IO.File.WriteAllText(SaveFileDialog1.FileName, TextBox2.Text)
            Button4.Enabled = False
            Button5.Enabled = True
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        TextBox2.Text = "首先输入正确的主类文件路径,路径成功后" & vbNewLine & "按照，按钮是否可用以此向下输入"
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        Dim aname1 As String
        aname1 = Application.StartupPath & "\MainActivity$1"
        Dim objStreamReader1 As New IO.StreamReader(aname1)

        Dim strLine1 As String
        listener1 = ""
        Do While objStreamReader1.EndOfStream = False
            strLine1 = objStreamReader1.ReadLine()
            If InStr(1, strLine1, "Lcom/example/dialog/MainActivity") Then
                strLine1 = strLine1.Replace("Lcom/example/dialog/MainActivity", className)
            End If
            ' listener1, listener2 and listener3 are form-level and emptied before each read, so
            ' another click writes each template once again.
            listener1 = listener1 & strLine1 & vbNewLine
        Loop
        objStreamReader1.Close()

        Dim wei, name1 As String
        ' name1 is the file name without its extension, so "MainActivity.smali" gives
        ' "MainActivity". With no ".", wei is 0 and Mid throws.
        wei = InStrRev(nname, ".")
        name1 = Mid(nname, 1, nname.Length - Mid(nname, wei).Length)

        SaveFileDialog1.InitialDirectory = lujing
        Label3.Text = TextBox1.Text
        ' The three templates are saved next to the main file under the main class's base name
        ' with the suffixes $7, $8 and $9.
        SaveFileDialog1.FileName = name1 & "$7.smali"

        SaveFileDialog1.Filter = "Smali文件|*.smali"
        SaveFileDialog1.Title = "保存"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            System.IO.File.WriteAllText(SaveFileDialog1.FileName, listener1)

        End If


        Dim aname2 As String
        aname2 = Application.StartupPath & "\MainActivity$2"
        Dim objStreamReader2 As New IO.StreamReader(aname2)

        Dim strLine2 As String
        listener2 = ""
        Do While objStreamReader2.EndOfStream = False
            strLine2 = objStreamReader2.ReadLine()
            If InStr(1, strLine2, "Lcom/example/dialog/MainActivity") Then
                strLine2 = strLine2.Replace("Lcom/example/dialog/MainActivity", className)
            End If
            listener2 = listener2 & strLine2 & vbNewLine
        Loop
        objStreamReader2.Close()

        SaveFileDialog1.InitialDirectory = lujing
        SaveFileDialog1.FileName = name1 & "$8.smali"
        Label3.Text = TextBox1.Text
        SaveFileDialog1.Filter = "Smali文件|*.smali"
        SaveFileDialog1.Title = "保存"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            System.IO.File.WriteAllText(SaveFileDialog1.FileName, listener2)

        End If

        Dim aname3 As String
        aname3 = Application.StartupPath & "\MainActivity$3"
        Dim objStreamReader3 As New IO.StreamReader(aname3)

        Dim strLine3 As String
        listener3 = ""
        Do While objStreamReader3.EndOfStream = False
            strLine3 = objStreamReader3.ReadLine()
            If InStr(1, strLine3, "Lcom/example/dialog/MainActivity") Then
                strLine3 = strLine3.Replace("Lcom/example/dialog/MainActivity", className)
            End If
            listener3 = listener3 & strLine3 & vbNewLine
        Loop
        objStreamReader3.Close()

        SaveFileDialog1.InitialDirectory = lujing
        SaveFileDialog1.FileName = name1 & "$9.smali"
        Label3.Text = TextBox1.Text
        SaveFileDialog1.Filter = "Smali文件|*.smali"
        SaveFileDialog1.Title = "保存"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            System.IO.File.WriteAllText(SaveFileDialog1.FileName, listener3)
        End If

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

    End Sub


    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Form2.Show()

    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        MsgBox("示例小组" & vbNewLine & "某工作室制作" & vbNewLine & "forum.example", vbOKOnly, "关于本软件")
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Form3.Show()
    End Sub
End Class
