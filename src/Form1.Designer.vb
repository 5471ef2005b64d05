<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.picSnake = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.picApple = New System.Windows.Forms.PictureBox()
        Me.picChicken = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblSeconds = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.lblScore = New System.Windows.Forms.Label()
        Me.pBarHealth = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.picBody1 = New System.Windows.Forms.PictureBox()
        Me.picBody2 = New System.Windows.Forms.PictureBox()
        Me.picBody3 = New System.Windows.Forms.PictureBox()
        Me.picBody4 = New System.Windows.Forms.PictureBox()
        Me.picBody5 = New System.Windows.Forms.PictureBox()
        Me.picBody6 = New System.Windows.Forms.PictureBox()
        Me.picBody7 = New System.Windows.Forms.PictureBox()
        Me.picBody8 = New System.Windows.Forms.PictureBox()
        Me.picBody9 = New System.Windows.Forms.PictureBox()
        Me.picBody10 = New System.Windows.Forms.PictureBox()
        Me.picBody11 = New System.Windows.Forms.PictureBox()
        Me.picBody12 = New System.Windows.Forms.PictureBox()
        Me.picBody13 = New System.Windows.Forms.PictureBox()
        Me.picBody14 = New System.Windows.Forms.PictureBox()
        Me.picBody15 = New System.Windows.Forms.PictureBox()
        Me.picBody16 = New System.Windows.Forms.PictureBox()
        Me.picBody17 = New System.Windows.Forms.PictureBox()
        Me.picBody18 = New System.Windows.Forms.PictureBox()
        Me.picBody19 = New System.Windows.Forms.PictureBox()
        Me.picBody20 = New System.Windows.Forms.PictureBox()
        CType(Me.picSnake, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picApple, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picChicken, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picBody1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBody20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picSnake
        '
        Me.picSnake.BackColor = System.Drawing.Color.Silver
        Me.picSnake.Location = New System.Drawing.Point(150, 150)
        Me.picSnake.Margin = New System.Windows.Forms.Padding(2)
        Me.picSnake.Name = "picSnake"
        Me.picSnake.Size = New System.Drawing.Size(50, 50)
        Me.picSnake.TabIndex = 0
        Me.picSnake.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'picApple
        '
        Me.picApple.BackColor = System.Drawing.Color.Silver
        Me.picApple.Location = New System.Drawing.Point(650, 250)
        Me.picApple.Margin = New System.Windows.Forms.Padding(2)
        Me.picApple.Name = "picApple"
        Me.picApple.Size = New System.Drawing.Size(50, 50)
        Me.picApple.TabIndex = 1
        Me.picApple.TabStop = False
        '
        'picChicken
        '
        Me.picChicken.BackColor = System.Drawing.Color.Silver
        Me.picChicken.Location = New System.Drawing.Point(50, 550)
        Me.picChicken.Margin = New System.Windows.Forms.Padding(2)
        Me.picChicken.Name = "picChicken"
        Me.picChicken.Size = New System.Drawing.Size(50, 50)
        Me.picChicken.TabIndex = 2
        Me.picChicken.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Silver
        Me.GroupBox1.Controls.Add(Me.picBody20)
        Me.GroupBox1.Controls.Add(Me.picBody19)
        Me.GroupBox1.Controls.Add(Me.picBody18)
        Me.GroupBox1.Controls.Add(Me.picBody17)
        Me.GroupBox1.Controls.Add(Me.picBody16)
        Me.GroupBox1.Controls.Add(Me.picBody15)
        Me.GroupBox1.Controls.Add(Me.picBody14)
        Me.GroupBox1.Controls.Add(Me.picBody13)
        Me.GroupBox1.Controls.Add(Me.picBody12)
        Me.GroupBox1.Controls.Add(Me.picBody11)
        Me.GroupBox1.Controls.Add(Me.picBody10)
        Me.GroupBox1.Controls.Add(Me.picBody9)
        Me.GroupBox1.Controls.Add(Me.picBody8)
        Me.GroupBox1.Controls.Add(Me.picBody7)
        Me.GroupBox1.Controls.Add(Me.picBody6)
        Me.GroupBox1.Controls.Add(Me.picBody5)
        Me.GroupBox1.Controls.Add(Me.picBody4)
        Me.GroupBox1.Controls.Add(Me.picBody3)
        Me.GroupBox1.Controls.Add(Me.picBody2)
        Me.GroupBox1.Controls.Add(Me.picBody1)
        Me.GroupBox1.Controls.Add(Me.lblSeconds)
        Me.GroupBox1.Controls.Add(Me.picApple)
        Me.GroupBox1.Controls.Add(Me.picChicken)
        Me.GroupBox1.Controls.Add(Me.picSnake)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 67)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(1250, 700)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'lblSeconds
        '
        Me.lblSeconds.AutoSize = True
        Me.lblSeconds.BackColor = System.Drawing.Color.Silver
        Me.lblSeconds.Font = New System.Drawing.Font("Microsoft Sans Serif", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeconds.Location = New System.Drawing.Point(580, 300)
        Me.lblSeconds.Name = "lblSeconds"
        Me.lblSeconds.Size = New System.Drawing.Size(99, 108)
        Me.lblSeconds.TabIndex = 3
        Me.lblSeconds.Text = "3"
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        '
        'lblScore
        '
        Me.lblScore.AutoSize = True
        Me.lblScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScore.ForeColor = System.Drawing.Color.White
        Me.lblScore.Location = New System.Drawing.Point(12, 17)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(136, 37)
        Me.lblScore.TabIndex = 4
        Me.lblScore.Text = "Score: 0"
        '
        'pBarHealth
        '
        Me.pBarHealth.Location = New System.Drawing.Point(659, 26)
        Me.pBarHealth.Maximum = 8
        Me.pBarHealth.Name = "pBarHealth"
        Me.pBarHealth.Size = New System.Drawing.Size(221, 23)
        Me.pBarHealth.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pBarHealth.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(511, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 37)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Too Thin"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(886, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 37)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Too Fat"
        '
        'picBody1
        '
        Me.picBody1.BackColor = System.Drawing.Color.Silver
        Me.picBody1.Location = New System.Drawing.Point(10, 17)
        Me.picBody1.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody1.Name = "picBody1"
        Me.picBody1.Size = New System.Drawing.Size(50, 50)
        Me.picBody1.TabIndex = 8
        Me.picBody1.TabStop = False
        '
        'picBody2
        '
        Me.picBody2.BackColor = System.Drawing.Color.Silver
        Me.picBody2.Location = New System.Drawing.Point(10, 17)
        Me.picBody2.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody2.Name = "picBody2"
        Me.picBody2.Size = New System.Drawing.Size(50, 50)
        Me.picBody2.TabIndex = 9
        Me.picBody2.TabStop = False
        '
        'picBody3
        '
        Me.picBody3.BackColor = System.Drawing.Color.Silver
        Me.picBody3.Location = New System.Drawing.Point(10, 17)
        Me.picBody3.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody3.Name = "picBody3"
        Me.picBody3.Size = New System.Drawing.Size(50, 50)
        Me.picBody3.TabIndex = 10
        Me.picBody3.TabStop = False
        '
        'picBody4
        '
        Me.picBody4.BackColor = System.Drawing.Color.Silver
        Me.picBody4.Location = New System.Drawing.Point(10, 17)
        Me.picBody4.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody4.Name = "picBody4"
        Me.picBody4.Size = New System.Drawing.Size(50, 50)
        Me.picBody4.TabIndex = 11
        Me.picBody4.TabStop = False
        '
        'picBody5
        '
        Me.picBody5.BackColor = System.Drawing.Color.Silver
        Me.picBody5.Location = New System.Drawing.Point(10, 17)
        Me.picBody5.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody5.Name = "picBody5"
        Me.picBody5.Size = New System.Drawing.Size(50, 50)
        Me.picBody5.TabIndex = 11
        Me.picBody5.TabStop = False
        '
        'picBody6
        '
        Me.picBody6.BackColor = System.Drawing.Color.Silver
        Me.picBody6.Location = New System.Drawing.Point(10, 17)
        Me.picBody6.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody6.Name = "picBody6"
        Me.picBody6.Size = New System.Drawing.Size(50, 50)
        Me.picBody6.TabIndex = 11
        Me.picBody6.TabStop = False
        '
        'picBody7
        '
        Me.picBody7.BackColor = System.Drawing.Color.Silver
        Me.picBody7.Location = New System.Drawing.Point(10, 17)
        Me.picBody7.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody7.Name = "picBody7"
        Me.picBody7.Size = New System.Drawing.Size(50, 50)
        Me.picBody7.TabIndex = 11
        Me.picBody7.TabStop = False
        '
        'picBody8
        '
        Me.picBody8.BackColor = System.Drawing.Color.Silver
        Me.picBody8.Location = New System.Drawing.Point(10, 17)
        Me.picBody8.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody8.Name = "picBody8"
        Me.picBody8.Size = New System.Drawing.Size(50, 50)
        Me.picBody8.TabIndex = 12
        Me.picBody8.TabStop = False
        '
        'picBody9
        '
        Me.picBody9.BackColor = System.Drawing.Color.Silver
        Me.picBody9.Location = New System.Drawing.Point(10, 17)
        Me.picBody9.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody9.Name = "picBody9"
        Me.picBody9.Size = New System.Drawing.Size(50, 50)
        Me.picBody9.TabIndex = 13
        Me.picBody9.TabStop = False
        '
        'picBody10
        '
        Me.picBody10.BackColor = System.Drawing.Color.Silver
        Me.picBody10.Location = New System.Drawing.Point(10, 17)
        Me.picBody10.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody10.Name = "picBody10"
        Me.picBody10.Size = New System.Drawing.Size(50, 50)
        Me.picBody10.TabIndex = 14
        Me.picBody10.TabStop = False
        '
        'picBody11
        '
        Me.picBody11.BackColor = System.Drawing.Color.Silver
        Me.picBody11.Location = New System.Drawing.Point(10, 17)
        Me.picBody11.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody11.Name = "picBody11"
        Me.picBody11.Size = New System.Drawing.Size(50, 50)
        Me.picBody11.TabIndex = 15
        Me.picBody11.TabStop = False
        '
        'picBody12
        '
        Me.picBody12.BackColor = System.Drawing.Color.Silver
        Me.picBody12.Location = New System.Drawing.Point(10, 17)
        Me.picBody12.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody12.Name = "picBody12"
        Me.picBody12.Size = New System.Drawing.Size(50, 50)
        Me.picBody12.TabIndex = 16
        Me.picBody12.TabStop = False
        '
        'picBody13
        '
        Me.picBody13.BackColor = System.Drawing.Color.Silver
        Me.picBody13.Location = New System.Drawing.Point(10, 17)
        Me.picBody13.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody13.Name = "picBody13"
        Me.picBody13.Size = New System.Drawing.Size(50, 50)
        Me.picBody13.TabIndex = 17
        Me.picBody13.TabStop = False
        '
        'picBody14
        '
        Me.picBody14.BackColor = System.Drawing.Color.Silver
        Me.picBody14.Location = New System.Drawing.Point(10, 17)
        Me.picBody14.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody14.Name = "picBody14"
        Me.picBody14.Size = New System.Drawing.Size(50, 50)
        Me.picBody14.TabIndex = 18
        Me.picBody14.TabStop = False
        '
        'picBody15
        '
        Me.picBody15.BackColor = System.Drawing.Color.Silver
        Me.picBody15.Location = New System.Drawing.Point(10, 17)
        Me.picBody15.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody15.Name = "picBody15"
        Me.picBody15.Size = New System.Drawing.Size(50, 50)
        Me.picBody15.TabIndex = 19
        Me.picBody15.TabStop = False
        '
        'picBody16
        '
        Me.picBody16.BackColor = System.Drawing.Color.Silver
        Me.picBody16.Location = New System.Drawing.Point(10, 17)
        Me.picBody16.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody16.Name = "picBody16"
        Me.picBody16.Size = New System.Drawing.Size(50, 50)
        Me.picBody16.TabIndex = 20
        Me.picBody16.TabStop = False
        '
        'picBody17
        '
        Me.picBody17.BackColor = System.Drawing.Color.Silver
        Me.picBody17.Location = New System.Drawing.Point(10, 17)
        Me.picBody17.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody17.Name = "picBody17"
        Me.picBody17.Size = New System.Drawing.Size(50, 50)
        Me.picBody17.TabIndex = 21
        Me.picBody17.TabStop = False
        '
        'picBody18
        '
        Me.picBody18.BackColor = System.Drawing.Color.Silver
        Me.picBody18.Location = New System.Drawing.Point(10, 17)
        Me.picBody18.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody18.Name = "picBody18"
        Me.picBody18.Size = New System.Drawing.Size(50, 50)
        Me.picBody18.TabIndex = 22
        Me.picBody18.TabStop = False
        '
        'picBody19
        '
        Me.picBody19.BackColor = System.Drawing.Color.Silver
        Me.picBody19.Location = New System.Drawing.Point(10, 17)
        Me.picBody19.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody19.Name = "picBody19"
        Me.picBody19.Size = New System.Drawing.Size(50, 50)
        Me.picBody19.TabIndex = 23
        Me.picBody19.TabStop = False
        '
        'picBody20
        '
        Me.picBody20.BackColor = System.Drawing.Color.Silver
        Me.picBody20.Location = New System.Drawing.Point(10, 17)
        Me.picBody20.Margin = New System.Windows.Forms.Padding(2)
        Me.picBody20.Name = "picBody20"
        Me.picBody20.Size = New System.Drawing.Size(50, 50)
        Me.picBody20.TabIndex = 24
        Me.picBody20.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1268, 776)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pBarHealth)
        Me.Controls.Add(Me.lblScore)
        Me.Controls.Add(Me.GroupBox1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Snake"
        CType(Me.picSnake, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picApple, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picChicken, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picBody1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBody20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picSnake As PictureBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents picApple As PictureBox
    Friend WithEvents picChicken As PictureBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lblSeconds As Label
    Friend WithEvents Timer2 As Timer
    Friend WithEvents lblScore As Label
    Friend WithEvents pBarHealth As ProgressBar
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents picBody1 As PictureBox
    Friend WithEvents picBody2 As PictureBox
    Friend WithEvents picBody7 As PictureBox
    Friend WithEvents picBody6 As PictureBox
    Friend WithEvents picBody5 As PictureBox
    Friend WithEvents picBody4 As PictureBox
    Friend WithEvents picBody3 As PictureBox
    Friend WithEvents picBody20 As PictureBox
    Friend WithEvents picBody19 As PictureBox
    Friend WithEvents picBody18 As PictureBox
    Friend WithEvents picBody17 As PictureBox
    Friend WithEvents picBody16 As PictureBox
    Friend WithEvents picBody15 As PictureBox
    Friend WithEvents picBody14 As PictureBox
    Friend WithEvents picBody13 As PictureBox
    Friend WithEvents picBody12 As PictureBox
    Friend WithEvents picBody11 As PictureBox
    Friend WithEvents picBody10 As PictureBox
    Friend WithEvents picBody9 As PictureBox
    Friend WithEvents picBody8 As PictureBox
End Class
