<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NotchSettings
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NotchSettings))
        Me.TrackBarHeight = New System.Windows.Forms.TrackBar()
        Me.TrackBarWidth = New System.Windows.Forms.TrackBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TrackBarMagnitude = New System.Windows.Forms.TrackBar()
        Me.TrackBarSpeed = New System.Windows.Forms.TrackBar()
        Me.TimerMag = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSpeed = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBack1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBack2 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.TrackBarHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarMagnitude, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TrackBarHeight
        '
        Me.TrackBarHeight.Location = New System.Drawing.Point(70, 24)
        Me.TrackBarHeight.Maximum = 80
        Me.TrackBarHeight.Minimum = 20
        Me.TrackBarHeight.Name = "TrackBarHeight"
        Me.TrackBarHeight.Size = New System.Drawing.Size(125, 45)
        Me.TrackBarHeight.TabIndex = 0
        Me.TrackBarHeight.TickFrequency = 2
        Me.TrackBarHeight.Value = 59
        '
        'TrackBarWidth
        '
        Me.TrackBarWidth.Location = New System.Drawing.Point(70, 84)
        Me.TrackBarWidth.Maximum = 320
        Me.TrackBarWidth.Minimum = 50
        Me.TrackBarWidth.Name = "TrackBarWidth"
        Me.TrackBarWidth.Size = New System.Drawing.Size(125, 45)
        Me.TrackBarWidth.TabIndex = 1
        Me.TrackBarWidth.TickFrequency = 10
        Me.TrackBarWidth.Value = 177
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 25)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "高度："
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 25)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "宽度："
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.Location = New System.Drawing.Point(160, 144)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(143, 49)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "关闭刘海"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 224)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 25)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "B站@晨钟酱Official  酷安@dallario   获取更多玩机工具：evmevio.com"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(240, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 25)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "运动幅度："
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(240, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 25)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "运动速度："
        '
        'TrackBarMagnitude
        '
        Me.TrackBarMagnitude.Location = New System.Drawing.Point(320, 88)
        Me.TrackBarMagnitude.Maximum = 50
        Me.TrackBarMagnitude.Name = "TrackBarMagnitude"
        Me.TrackBarMagnitude.Size = New System.Drawing.Size(125, 45)
        Me.TrackBarMagnitude.TabIndex = 9
        Me.TrackBarMagnitude.TickFrequency = 10
        '
        'TrackBarSpeed
        '
        Me.TrackBarSpeed.Location = New System.Drawing.Point(320, 24)
        Me.TrackBarSpeed.Minimum = 1
        Me.TrackBarSpeed.Name = "TrackBarSpeed"
        Me.TrackBarSpeed.Size = New System.Drawing.Size(125, 45)
        Me.TrackBarSpeed.TabIndex = 10
        Me.TrackBarSpeed.Value = 1
        '
        'TimerMag
        '
        Me.TimerMag.Interval = 10
        '
        'TimerSpeed
        '
        Me.TimerSpeed.Interval = 10
        '
        'TimerBack1
        '
        Me.TimerBack1.Interval = 10
        '
        'TimerBack2
        '
        Me.TimerBack2.Interval = 10
        '
        'NotchSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 256)
        Me.Controls.Add(Me.TrackBarSpeed)
        Me.Controls.Add(Me.TrackBarMagnitude)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TrackBarWidth)
        Me.Controls.Add(Me.TrackBarHeight)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "NotchSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NotchSettings"
        CType(Me.TrackBarHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarMagnitude, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TrackBarHeight As TrackBar
    Friend WithEvents TrackBarWidth As TrackBar
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents TrackBarMagnitude As TrackBar
    Friend WithEvents TrackBarSpeed As TrackBar
    Friend WithEvents TimerMag As Timer
    Friend WithEvents TimerSpeed As Timer
    Friend WithEvents TimerBack1 As Timer
    Friend WithEvents TimerBack2 As Timer
End Class
