<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form15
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form15))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblFinish = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblTime = New System.Windows.Forms.Label
        Me.pbTimer = New System.Windows.Forms.ProgressBar
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblContinue7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblContinue6 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblContinue5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblContinue4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblContinue3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblContinue2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblContinue = New System.Windows.Forms.Label
        Me.tmrTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblTROLLED = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label1.Location = New System.Drawing.Point(-3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1594, 50)
        Me.Label1.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label3.Location = New System.Drawing.Point(-3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 813)
        Me.Label3.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label2.Location = New System.Drawing.Point(-3, 763)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1594, 50)
        Me.Label2.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label4.Location = New System.Drawing.Point(1541, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 813)
        Me.Label4.TabIndex = 18
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.Title_Screen_bg
        Me.Panel1.Controls.Add(Me.lblTROLLED)
        Me.Panel1.Controls.Add(Me.lblFinish)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.lblTime)
        Me.Panel1.Controls.Add(Me.pbTimer)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.lblContinue7)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.lblContinue6)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.lblContinue5)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lblContinue4)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lblContinue3)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lblContinue2)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lblContinue)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1594, 813)
        Me.Panel1.TabIndex = 0
        '
        'lblFinish
        '
        Me.lblFinish.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblFinish.Font = New System.Drawing.Font("Comic Sans MS", 10.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinish.ForeColor = System.Drawing.SystemColors.Info
        Me.lblFinish.Location = New System.Drawing.Point(53, 50)
        Me.lblFinish.Name = "lblFinish"
        Me.lblFinish.Size = New System.Drawing.Size(141, 55)
        Me.lblFinish.TabIndex = 55
        Me.lblFinish.Text = "FINISH"
        Me.lblFinish.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFinish.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Comic Sans MS", 7.875!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(1468, 50)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 48)
        Me.Label12.TabIndex = 54
        Me.Label12.Text = "Time:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.Location = New System.Drawing.Point(1468, 98)
        Me.lblTime.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(75, 48)
        Me.lblTime.TabIndex = 53
        Me.lblTime.Text = "9"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbTimer
        '
        Me.pbTimer.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.pbTimer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.pbTimer.Location = New System.Drawing.Point(1467, 149)
        Me.pbTimer.Name = "pbTimer"
        Me.pbTimer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pbTimer.Size = New System.Drawing.Size(75, 617)
        Me.pbTimer.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbTimer.TabIndex = 52
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label11.Location = New System.Drawing.Point(1418, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 763)
        Me.Label11.TabIndex = 51
        '
        'lblContinue7
        '
        Me.lblContinue7.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblContinue7.Font = New System.Drawing.Font("Comic Sans MS", 10.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContinue7.ForeColor = System.Drawing.SystemColors.Info
        Me.lblContinue7.Location = New System.Drawing.Point(1271, 708)
        Me.lblContinue7.Name = "lblContinue7"
        Me.lblContinue7.Size = New System.Drawing.Size(141, 55)
        Me.lblContinue7.TabIndex = 50
        Me.lblContinue7.Text = "FINISH"
        Me.lblContinue7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblContinue7.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label10.Location = New System.Drawing.Point(1215, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 763)
        Me.Label10.TabIndex = 49
        Me.Label10.Visible = False
        '
        'lblContinue6
        '
        Me.lblContinue6.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblContinue6.Font = New System.Drawing.Font("Comic Sans MS", 10.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContinue6.ForeColor = System.Drawing.SystemColors.Info
        Me.lblContinue6.Location = New System.Drawing.Point(1068, 50)
        Me.lblContinue6.Name = "lblContinue6"
        Me.lblContinue6.Size = New System.Drawing.Size(141, 55)
        Me.lblContinue6.TabIndex = 48
        Me.lblContinue6.Text = "FINISH"
        Me.lblContinue6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblContinue6.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label9.Location = New System.Drawing.Point(1012, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 763)
        Me.Label9.TabIndex = 47
        Me.Label9.Visible = False
        '
        'lblContinue5
        '
        Me.lblContinue5.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblContinue5.Font = New System.Drawing.Font("Comic Sans MS", 10.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContinue5.ForeColor = System.Drawing.SystemColors.Info
        Me.lblContinue5.Location = New System.Drawing.Point(865, 708)
        Me.lblContinue5.Name = "lblContinue5"
        Me.lblContinue5.Size = New System.Drawing.Size(141, 55)
        Me.lblContinue5.TabIndex = 46
        Me.lblContinue5.Text = "FINISH"
        Me.lblContinue5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblContinue5.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label7.Location = New System.Drawing.Point(606, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 763)
        Me.Label7.TabIndex = 45
        Me.Label7.Visible = False
        '
        'lblContinue4
        '
        Me.lblContinue4.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblContinue4.Font = New System.Drawing.Font("Comic Sans MS", 10.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContinue4.ForeColor = System.Drawing.SystemColors.Info
        Me.lblContinue4.Location = New System.Drawing.Point(662, 50)
        Me.lblContinue4.Name = "lblContinue4"
        Me.lblContinue4.Size = New System.Drawing.Size(141, 55)
        Me.lblContinue4.TabIndex = 44
        Me.lblContinue4.Text = "FINISH"
        Me.lblContinue4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblContinue4.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label8.Location = New System.Drawing.Point(809, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 763)
        Me.Label8.TabIndex = 43
        Me.Label8.Visible = False
        '
        'lblContinue3
        '
        Me.lblContinue3.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblContinue3.Font = New System.Drawing.Font("Comic Sans MS", 10.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContinue3.ForeColor = System.Drawing.SystemColors.Info
        Me.lblContinue3.Location = New System.Drawing.Point(459, 708)
        Me.lblContinue3.Name = "lblContinue3"
        Me.lblContinue3.Size = New System.Drawing.Size(141, 55)
        Me.lblContinue3.TabIndex = 42
        Me.lblContinue3.Text = "FINISH"
        Me.lblContinue3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblContinue3.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label6.Location = New System.Drawing.Point(403, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 763)
        Me.Label6.TabIndex = 41
        Me.Label6.Visible = False
        '
        'lblContinue2
        '
        Me.lblContinue2.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblContinue2.Font = New System.Drawing.Font("Comic Sans MS", 10.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContinue2.ForeColor = System.Drawing.SystemColors.Info
        Me.lblContinue2.Location = New System.Drawing.Point(256, 50)
        Me.lblContinue2.Name = "lblContinue2"
        Me.lblContinue2.Size = New System.Drawing.Size(141, 55)
        Me.lblContinue2.TabIndex = 40
        Me.lblContinue2.Text = "FINISH"
        Me.lblContinue2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblContinue2.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label5.Location = New System.Drawing.Point(200, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 763)
        Me.Label5.TabIndex = 19
        Me.Label5.Visible = False
        '
        'lblContinue
        '
        Me.lblContinue.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblContinue.Font = New System.Drawing.Font("Comic Sans MS", 10.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContinue.ForeColor = System.Drawing.SystemColors.Info
        Me.lblContinue.Location = New System.Drawing.Point(53, 708)
        Me.lblContinue.Name = "lblContinue"
        Me.lblContinue.Size = New System.Drawing.Size(141, 55)
        Me.lblContinue.TabIndex = 39
        Me.lblContinue.Text = "FINISH"
        Me.lblContinue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrTimer
        '
        '
        'lblTROLLED
        '
        Me.lblTROLLED.AutoSize = True
        Me.lblTROLLED.BackColor = System.Drawing.Color.Transparent
        Me.lblTROLLED.Font = New System.Drawing.Font("Comic Sans MS", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTROLLED.Location = New System.Drawing.Point(301, 273)
        Me.lblTROLLED.Name = "lblTROLLED"
        Me.lblTROLLED.Size = New System.Drawing.Size(993, 267)
        Me.lblTROLLED.TabIndex = 56
        Me.lblTROLLED.Text = "TROLLED"
        Me.lblTROLLED.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTROLLED.Visible = False
        '
        'Form15
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1588, 812)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Cross
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form15"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IQ Integrated | Maze: Expert"
        Me.TransparencyKey = System.Drawing.Color.Transparent
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblContinue3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblContinue2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblContinue As System.Windows.Forms.Label
    Friend WithEvents lblContinue5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblContinue4 As System.Windows.Forms.Label
    Friend WithEvents pbTimer As System.Windows.Forms.ProgressBar
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblContinue7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblContinue6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tmrTimer As System.Windows.Forms.Timer
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblFinish As System.Windows.Forms.Label
    Friend WithEvents lblTROLLED As System.Windows.Forms.Label
End Class
