<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_LiveVid
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ComboBox_Cameras = New System.Windows.Forms.ComboBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'ComboBox_Cameras
        '
        Me.ComboBox_Cameras.FormattingEnabled = True
        Me.ComboBox_Cameras.Location = New System.Drawing.Point(0, 0)
        Me.ComboBox_Cameras.Name = "ComboBox_Cameras"
        Me.ComboBox_Cameras.Size = New System.Drawing.Size(281, 21)
        Me.ComboBox_Cameras.TabIndex = 0
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 27)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(281, 214)
        Me.WebBrowser1.TabIndex = 1
        '
        'Form_LiveVid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(281, 243)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.ComboBox_Cameras)
        Me.Name = "Form_LiveVid"
        Me.Text = "Live Video Feed"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ComboBox_Cameras As ComboBox
    Friend WithEvents WebBrowser1 As WebBrowser
End Class
