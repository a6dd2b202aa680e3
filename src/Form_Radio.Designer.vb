<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Radio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Radio))
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.Button_ExitWithMusic = New System.Windows.Forms.Button
        Me.Button_ExitNoMusic = New System.Windows.Forms.Button
        Me.Button_MusicHomePage = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(15, 50)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(834, 479)
        Me.WebBrowser1.TabIndex = 0
        Me.WebBrowser1.Url = New System.Uri("http://www.music-portal.example/main/radio.html", System.UriKind.Absolute)
        '
        'Button_ExitWithMusic
        '
        Me.Button_ExitWithMusic.BackgroundImage = CType(resources.GetObject("Button_ExitWithMusic.BackgroundImage"), System.Drawing.Image)
        Me.Button_ExitWithMusic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button_ExitWithMusic.Location = New System.Drawing.Point(15, 4)
        Me.Button_ExitWithMusic.Name = "Button_ExitWithMusic"
        Me.Button_ExitWithMusic.Size = New System.Drawing.Size(61, 40)
        Me.Button_ExitWithMusic.TabIndex = 1
        Me.Button_ExitWithMusic.UseVisualStyleBackColor = True
        '
        'Button_ExitNoMusic
        '
        Me.Button_ExitNoMusic.BackgroundImage = CType(resources.GetObject("Button_ExitNoMusic.BackgroundImage"), System.Drawing.Image)
        Me.Button_ExitNoMusic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button_ExitNoMusic.Location = New System.Drawing.Point(82, 4)
        Me.Button_ExitNoMusic.Name = "Button_ExitNoMusic"
        Me.Button_ExitNoMusic.Size = New System.Drawing.Size(70, 40)
        Me.Button_ExitNoMusic.TabIndex = 2
        Me.Button_ExitNoMusic.UseVisualStyleBackColor = True
        '
        'Button_MusicHomePage
        '
        Me.Button_MusicHomePage.BackgroundImage = CType(resources.GetObject("Button_MusicHomePage.BackgroundImage"), System.Drawing.Image)
        Me.Button_MusicHomePage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button_MusicHomePage.Location = New System.Drawing.Point(158, 4)
        Me.Button_MusicHomePage.Name = "Button_MusicHomePage"
        Me.Button_MusicHomePage.Size = New System.Drawing.Size(70, 40)
        Me.Button_MusicHomePage.TabIndex = 3
        Me.Button_MusicHomePage.UseVisualStyleBackColor = True
        '
        'Form_Radio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(861, 533)
        Me.Controls.Add(Me.Button_MusicHomePage)
        Me.Controls.Add(Me.Button_ExitNoMusic)
        Me.Controls.Add(Me.Button_ExitWithMusic)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_Radio"
        Me.Text = "Radio"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Button_ExitWithMusic As System.Windows.Forms.Button
    Friend WithEvents Button_ExitNoMusic As System.Windows.Forms.Button
    Friend WithEvents Button_MusicHomePage As System.Windows.Forms.Button
End Class
