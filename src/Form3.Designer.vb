<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.lblInvis = New System.Windows.Forms.Label()
        Me.lblContinue2 = New System.Windows.Forms.Label()
        Me.lblTroll = New System.Windows.Forms.Label()
        Me.lblContinue1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.Title_Screen_bg
        Me.Panel1.Controls.Add(Me.lblInfo)
        Me.Panel1.Controls.Add(Me.lblInvis)
        Me.Panel1.Controls.Add(Me.lblContinue2)
        Me.Panel1.Controls.Add(Me.lblTroll)
        Me.Panel1.Location = New System.Drawing.Point(-3, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1594, 813)
        Me.Panel1.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Font = New System.Drawing.Font("Comic Sans MS", 13.875!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(244, 130)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(388, 51)
        Me.lblInfo.TabIndex = 25
        Me.lblInfo.Text = "You're trapped! KEK"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblInfo.Visible = False
        '
        'lblInvis
        '
        Me.lblInvis.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.lblInvis.Location = New System.Drawing.Point(874, 0)
        Me.lblInvis.Name = "lblInvis"
        Me.lblInvis.Size = New System.Drawing.Size(50, 317)
        Me.lblInvis.TabIndex = 24
        Me.lblInvis.Visible = False
        '
        'lblContinue2
        '
        Me.lblContinue2.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblContinue2.Enabled = False
        Me.lblContinue2.Font = New System.Drawing.Font("Comic Sans MS", 13.875!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContinue2.ForeColor = System.Drawing.SystemColors.Info
        Me.lblContinue2.Location = New System.Drawing.Point(1000, 267)
        Me.lblContinue2.Name = "lblContinue2"
        Me.lblContinue2.Size = New System.Drawing.Size(252, 50)
        Me.lblContinue2.TabIndex = 24
        Me.lblContinue2.Text = "FINISH"
        Me.lblContinue2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblContinue2.Visible = False
        '
        'lblTroll
        '
        Me.lblTroll.AutoSize = True
        Me.lblTroll.BackColor = System.Drawing.Color.Black
        Me.lblTroll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTroll.Font = New System.Drawing.Font("Comic Sans MS", 19.875!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTroll.ForeColor = System.Drawing.Color.Red
        Me.lblTroll.Location = New System.Drawing.Point(240, 614)
        Me.lblTroll.Name = "lblTroll"
        Me.lblTroll.Size = New System.Drawing.Size(226, 74)
        Me.lblTroll.TabIndex = 0
        Me.lblTroll.Text = "BONUS"
        Me.lblTroll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContinue1
        '
        Me.lblContinue1.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblContinue1.Font = New System.Drawing.Font("Comic Sans MS", 13.875!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContinue1.ForeColor = System.Drawing.SystemColors.Info
        Me.lblContinue1.Location = New System.Drawing.Point(1357, 317)
        Me.lblContinue1.Name = "lblContinue1"
        Me.lblContinue1.Size = New System.Drawing.Size(184, 55)
        Me.lblContinue1.TabIndex = 23
        Me.lblContinue1.Text = "FINISH"
        Me.lblContinue1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label10.Location = New System.Drawing.Point(1307, 267)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 284)
        Me.Label10.TabIndex = 22
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label9.Location = New System.Drawing.Point(491, 501)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 312)
        Me.Label9.TabIndex = 21
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label8.Location = New System.Drawing.Point(245, 501)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(350, 50)
        Me.Label8.TabIndex = 20
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label7.Location = New System.Drawing.Point(839, 501)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(518, 50)
        Me.Label7.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label6.Location = New System.Drawing.Point(1249, 267)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(342, 50)
        Me.Label6.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label5.Location = New System.Drawing.Point(-3, 267)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(1000, 50)
        Me.Label5.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label4.Location = New System.Drawing.Point(1541, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 813)
        Me.Label4.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label3.Location = New System.Drawing.Point(-3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 813)
        Me.Label3.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label2.Location = New System.Drawing.Point(-3, 763)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1594, 50)
        Me.Label2.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Label1.Location = New System.Drawing.Point(-3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1594, 50)
        Me.Label1.TabIndex = 13
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1588, 812)
        Me.Controls.Add(Me.lblContinue1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Cross
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IQ Integrated | Maze: Beginner"
        Me.TransparencyKey = System.Drawing.Color.Transparent
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblContinue1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTroll As System.Windows.Forms.Label
    Friend WithEvents lblContinue2 As System.Windows.Forms.Label
    Friend WithEvents lblInvis As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
End Class
