<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UPDATA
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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UPDATA))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button_DownNew = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button_UpNewFile = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(15, 14)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(726, 534)
        Me.TextBox1.TabIndex = 0
        '
        'Button_DownNew
        '
        Me.Button_DownNew.BackColor = System.Drawing.Color.LightGray
        Me.Button_DownNew.Location = New System.Drawing.Point(753, 56)
        Me.Button_DownNew.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.Button_DownNew.Name = "Button_DownNew"
        Me.Button_DownNew.Size = New System.Drawing.Size(240, 60)
        Me.Button_DownNew.TabIndex = 1
        Me.Button_DownNew.Text = "下载最新版本"
        Me.Button_DownNew.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(950, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 19)
        Me.Label1.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Lime
        Me.Button1.Location = New System.Drawing.Point(753, 126)
        Me.Button1.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(240, 60)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "（备用）下载旧版本" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "君控串口助手20190429"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'Button_UpNewFile
        '
        Me.Button_UpNewFile.BackColor = System.Drawing.Color.Yellow
        Me.Button_UpNewFile.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_UpNewFile.ForeColor = System.Drawing.Color.Red
        Me.Button_UpNewFile.Location = New System.Drawing.Point(753, 14)
        Me.Button_UpNewFile.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button_UpNewFile.Name = "Button_UpNewFile"
        Me.Button_UpNewFile.Size = New System.Drawing.Size(240, 35)
        Me.Button_UpNewFile.TabIndex = 403
        Me.Button_UpNewFile.Text = "上传最新版本文件"
        Me.Button_UpNewFile.UseVisualStyleBackColor = False
        Me.Button_UpNewFile.Visible = False
        '
        'UPDATA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 562)
        Me.Controls.Add(Me.Button_UpNewFile)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_DownNew)
        Me.Controls.Add(Me.TextBox1)
        Me.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.Name = "UPDATA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "正在连接君控服务器……"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button_DownNew As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button_UpNewFile As System.Windows.Forms.Button
End Class
