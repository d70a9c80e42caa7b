<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 12)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(460, 226)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "本工具在安卓应用启动类（主 Activity）的 smali 文件中加入一个启动时弹出的对话框。" & vbNewLine & vbNewLine & _
    "1. 在上方输入启动类所在 .smali 文件的完整路径，按""打开""。" & vbNewLine & _
    "2. 按""定位oncreat()位置""，找到 onCreate 的调用。" & vbNewLine & _
    "3. 按""插入启动方法""，在 onCreate 调用后加入 dialog() 的调用。" & vbNewLine & _
    "4. 按""插入方法代码""，把 dialog() 方法加到文件末尾。" & vbNewLine & _
    "5. 按""保存文件""，保存修改后的启动类文件。" & vbNewLine & _
    "6. 按""复制文件""，把三个按钮监听类保存为 类名$7、$8、$9.smali，放在启动类文件旁边。" & vbNewLine & vbNewLine & _
    "按钮依次可用，请按顺序操作。模板文件 R 和 MainActivity$1、$2、$3 放在本程序所在目录。"
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 250)
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "使用说明"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
