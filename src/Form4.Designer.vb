<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.lblRemainingMoreTime = New System.Windows.Forms.Label()
        Me.lblRemainingSkips = New System.Windows.Forms.Label()
        Me.lblTimeHeading = New System.Windows.Forms.Label()
        Me.lblLiveCount = New System.Windows.Forms.Label()
        Me.lblLives = New System.Windows.Forms.Label()
        Me.picSkip = New System.Windows.Forms.PictureBox()
        Me.picMoreTime = New System.Windows.Forms.PictureBox()
        Me.btnAnswer3 = New System.Windows.Forms.Button()
        Me.btnAnswer2 = New System.Windows.Forms.Button()
        Me.btnAnswer1 = New System.Windows.Forms.Button()
        Me.tmrTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblTime = New System.Windows.Forms.Label()
        Me.pbTimer = New System.Windows.Forms.ProgressBar()
        Me.lblQuestionTxt = New System.Windows.Forms.Label()
        Me.lblQuestionNo = New System.Windows.Forms.Label()
        CType(Me.picSkip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMoreTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblRemainingMoreTime
        '
        Me.lblRemainingMoreTime.BackColor = System.Drawing.Color.Transparent
        Me.lblRemainingMoreTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRemainingMoreTime.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemainingMoreTime.Location = New System.Drawing.Point(1498, 438)
        Me.lblRemainingMoreTime.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblRemainingMoreTime.Name = "lblRemainingMoreTime"
        Me.lblRemainingMoreTime.Size = New System.Drawing.Size(62, 50)
        Me.lblRemainingMoreTime.TabIndex = 82
        Me.lblRemainingMoreTime.Text = "0"
        Me.lblRemainingMoreTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemainingSkips
        '
        Me.lblRemainingSkips.BackColor = System.Drawing.Color.Transparent
        Me.lblRemainingSkips.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRemainingSkips.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemainingSkips.Location = New System.Drawing.Point(1498, 180)
        Me.lblRemainingSkips.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblRemainingSkips.Name = "lblRemainingSkips"
        Me.lblRemainingSkips.Size = New System.Drawing.Size(62, 50)
        Me.lblRemainingSkips.TabIndex = 81
        Me.lblRemainingSkips.Text = "0"
        Me.lblRemainingSkips.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTimeHeading
        '
        Me.lblTimeHeading.AutoSize = True
        Me.lblTimeHeading.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeHeading.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeHeading.Location = New System.Drawing.Point(1232, 22)
        Me.lblTimeHeading.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblTimeHeading.Name = "lblTimeHeading"
        Me.lblTimeHeading.Size = New System.Drawing.Size(262, 45)
        Me.lblTimeHeading.TabIndex = 80
        Me.lblTimeHeading.Text = "Remaining Time:"
        '
        'lblLiveCount
        '
        Me.lblLiveCount.BackColor = System.Drawing.Color.Transparent
        Me.lblLiveCount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLiveCount.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiveCount.Location = New System.Drawing.Point(1502, 69)
        Me.lblLiveCount.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblLiveCount.Name = "lblLiveCount"
        Me.lblLiveCount.Size = New System.Drawing.Size(58, 44)
        Me.lblLiveCount.TabIndex = 79
        Me.lblLiveCount.Text = " 1"
        '
        'lblLives
        '
        Me.lblLives.AutoSize = True
        Me.lblLives.BackColor = System.Drawing.Color.Transparent
        Me.lblLives.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLives.Location = New System.Drawing.Point(1386, 71)
        Me.lblLives.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblLives.Name = "lblLives"
        Me.lblLives.Size = New System.Drawing.Size(107, 45)
        Me.lblLives.TabIndex = 78
        Me.lblLives.Text = "Lives:"
        '
        'picSkip
        '
        Me.picSkip.BackColor = System.Drawing.Color.Transparent
        Me.picSkip.BackgroundImage = My.Resources.Resources.Skip_Question
        Me.picSkip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picSkip.Enabled = False
        Me.picSkip.Location = New System.Drawing.Point(1218, 180)
        Me.picSkip.Margin = New System.Windows.Forms.Padding(6)
        Me.picSkip.Name = "picSkip"
        Me.picSkip.Size = New System.Drawing.Size(268, 181)
        Me.picSkip.TabIndex = 77
        Me.picSkip.TabStop = False
        '
        'picMoreTime
        '
        Me.picMoreTime.BackColor = System.Drawing.Color.Transparent
        Me.picMoreTime.BackgroundImage = My.Resources.Resources.Add_More_Time_transparent
        Me.picMoreTime.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picMoreTime.Enabled = False
        Me.picMoreTime.Location = New System.Drawing.Point(1218, 438)
        Me.picMoreTime.Margin = New System.Windows.Forms.Padding(6)
        Me.picMoreTime.Name = "picMoreTime"
        Me.picMoreTime.Size = New System.Drawing.Size(268, 181)
        Me.picMoreTime.TabIndex = 76
        Me.picMoreTime.TabStop = False
        '
        'btnAnswer3
        '
        Me.btnAnswer3.BackColor = System.Drawing.Color.Transparent
        Me.btnAnswer3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAnswer3.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnswer3.Location = New System.Drawing.Point(28, 517)
        Me.btnAnswer3.Margin = New System.Windows.Forms.Padding(10)
        Me.btnAnswer3.Name = "btnAnswer3"
        Me.btnAnswer3.Size = New System.Drawing.Size(1096, 181)
        Me.btnAnswer3.TabIndex = 73
        Me.btnAnswer3.Text = "B"
        Me.btnAnswer3.UseVisualStyleBackColor = False
        '
        'btnAnswer2
        '
        Me.btnAnswer2.BackColor = System.Drawing.Color.Transparent
        Me.btnAnswer2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAnswer2.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnswer2.Location = New System.Drawing.Point(28, 317)
        Me.btnAnswer2.Margin = New System.Windows.Forms.Padding(10)
        Me.btnAnswer2.Name = "btnAnswer2"
        Me.btnAnswer2.Size = New System.Drawing.Size(1096, 181)
        Me.btnAnswer2.TabIndex = 72
        Me.btnAnswer2.Text = "P"
        Me.btnAnswer2.UseVisualStyleBackColor = False
        '
        'btnAnswer1
        '
        Me.btnAnswer1.BackColor = System.Drawing.Color.Transparent
        Me.btnAnswer1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAnswer1.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnswer1.Location = New System.Drawing.Point(28, 117)
        Me.btnAnswer1.Margin = New System.Windows.Forms.Padding(10)
        Me.btnAnswer1.Name = "btnAnswer1"
        Me.btnAnswer1.Size = New System.Drawing.Size(1096, 181)
        Me.btnAnswer1.TabIndex = 71
        Me.btnAnswer1.Text = "F"
        Me.btnAnswer1.UseVisualStyleBackColor = False
        '
        'tmrTimer
        '
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTime.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.Location = New System.Drawing.Point(1502, 22)
        Me.lblTime.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(58, 48)
        Me.lblTime.TabIndex = 75
        Me.lblTime.Text = "15"
        '
        'pbTimer
        '
        Me.pbTimer.Location = New System.Drawing.Point(28, 717)
        Me.pbTimer.Margin = New System.Windows.Forms.Padding(10)
        Me.pbTimer.Maximum = 150
        Me.pbTimer.Name = "pbTimer"
        Me.pbTimer.Size = New System.Drawing.Size(1532, 73)
        Me.pbTimer.TabIndex = 74
        Me.pbTimer.Value = 150
        '
        'lblQuestionTxt
        '
        Me.lblQuestionTxt.BackColor = System.Drawing.Color.Transparent
        Me.lblQuestionTxt.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuestionTxt.Location = New System.Drawing.Point(118, 22)
        Me.lblQuestionTxt.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lblQuestionTxt.Name = "lblQuestionTxt"
        Me.lblQuestionTxt.Size = New System.Drawing.Size(1060, 96)
        Me.lblQuestionTxt.TabIndex = 70
        Me.lblQuestionTxt.Text = "What is the 6th letter of the alphabet?"
        '
        'lblQuestionNo
        '
        Me.lblQuestionNo.AutoSize = True
        Me.lblQuestionNo.BackColor = System.Drawing.Color.Transparent
        Me.lblQuestionNo.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuestionNo.Location = New System.Drawing.Point(28, 22)
        Me.lblQuestionNo.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lblQuestionNo.Name = "lblQuestionNo"
        Me.lblQuestionNo.Size = New System.Drawing.Size(82, 45)
        Me.lblQuestionNo.TabIndex = 69
        Me.lblQuestionNo.Text = "Q.4"
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Title_Screen_bg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1588, 812)
        Me.Controls.Add(Me.lblRemainingMoreTime)
        Me.Controls.Add(Me.lblRemainingSkips)
        Me.Controls.Add(Me.lblTimeHeading)
        Me.Controls.Add(Me.lblLiveCount)
        Me.Controls.Add(Me.lblLives)
        Me.Controls.Add(Me.picSkip)
        Me.Controls.Add(Me.picMoreTime)
        Me.Controls.Add(Me.btnAnswer3)
        Me.Controls.Add(Me.btnAnswer2)
        Me.Controls.Add(Me.btnAnswer1)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.pbTimer)
        Me.Controls.Add(Me.lblQuestionTxt)
        Me.Controls.Add(Me.lblQuestionNo)
        Me.Cursor = System.Windows.Forms.Cursors.Cross
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IQ Integrated | Question 4"
        Me.TransparencyKey = System.Drawing.Color.Transparent
        CType(Me.picSkip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMoreTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblRemainingMoreTime As System.Windows.Forms.Label
    Friend WithEvents lblRemainingSkips As System.Windows.Forms.Label
    Friend WithEvents lblTimeHeading As System.Windows.Forms.Label
    Friend WithEvents lblLiveCount As System.Windows.Forms.Label
    Friend WithEvents lblLives As System.Windows.Forms.Label
    Friend WithEvents picSkip As System.Windows.Forms.PictureBox
    Friend WithEvents picMoreTime As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnswer3 As System.Windows.Forms.Button
    Friend WithEvents btnAnswer2 As System.Windows.Forms.Button
    Friend WithEvents btnAnswer1 As System.Windows.Forms.Button
    Friend WithEvents tmrTimer As System.Windows.Forms.Timer
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents pbTimer As System.Windows.Forms.ProgressBar
    Friend WithEvents lblQuestionTxt As System.Windows.Forms.Label
    Friend WithEvents lblQuestionNo As System.Windows.Forms.Label
End Class
