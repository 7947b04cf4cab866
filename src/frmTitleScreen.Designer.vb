<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTitleScreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTitleScreen))
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.btnCredits = New System.Windows.Forms.Button()
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.picTrollFace2 = New System.Windows.Forms.PictureBox()
        Me.picTrollFace1 = New System.Windows.Forms.PictureBox()
        Me.lblInvis = New System.Windows.Forms.Label()
        CType(Me.picTrollFace2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTrollFace1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Comic Sans MS", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(797, 70)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "IQ INTEGRATED"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPlay
        '
        Me.btnPlay.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnPlay.BackgroundImage = My.Resources.Resources.Button_bg
        Me.btnPlay.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPlay.Font = New System.Drawing.Font("Goudy Stout", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlay.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.btnPlay.Location = New System.Drawing.Point(197, 113)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(400, 100)
        Me.btnPlay.TabIndex = 2
        Me.btnPlay.Text = "PLAY"
        Me.btnPlay.UseVisualStyleBackColor = False
        '
        'btnCredits
        '
        Me.btnCredits.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnCredits.BackgroundImage = My.Resources.Resources.Button_bg
        Me.btnCredits.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCredits.Font = New System.Drawing.Font("Comic Sans MS", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCredits.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.btnCredits.Location = New System.Drawing.Point(13, 360)
        Me.btnCredits.Name = "btnCredits"
        Me.btnCredits.Size = New System.Drawing.Size(200, 50)
        Me.btnCredits.TabIndex = 3
        Me.btnCredits.Text = "CREDITS"
        Me.btnCredits.UseVisualStyleBackColor = False
        '
        'btnQuit
        '
        Me.btnQuit.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnQuit.BackgroundImage = My.Resources.Resources.Button_bg
        Me.btnQuit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnQuit.Font = New System.Drawing.Font("Comic Sans MS", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuit.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.btnQuit.Location = New System.Drawing.Point(582, 360)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(200, 50)
        Me.btnQuit.TabIndex = 4
        Me.btnQuit.Text = "QUIT"
        Me.btnQuit.UseVisualStyleBackColor = False
        '
        'picTrollFace2
        '
        Me.picTrollFace2.BackColor = System.Drawing.Color.Transparent
        Me.picTrollFace2.BackgroundImage = My.Resources.Resources.Troll_Face_Transparent
        Me.picTrollFace2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picTrollFace2.Location = New System.Drawing.Point(606, 113)
        Me.picTrollFace2.Name = "picTrollFace2"
        Me.picTrollFace2.Size = New System.Drawing.Size(108, 100)
        Me.picTrollFace2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTrollFace2.TabIndex = 6
        Me.picTrollFace2.TabStop = False
        '
        'picTrollFace1
        '
        Me.picTrollFace1.BackColor = System.Drawing.Color.Transparent
        Me.picTrollFace1.BackgroundImage = My.Resources.Resources.Troll_Face_Transparent
        Me.picTrollFace1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picTrollFace1.Location = New System.Drawing.Point(78, 113)
        Me.picTrollFace1.Name = "picTrollFace1"
        Me.picTrollFace1.Size = New System.Drawing.Size(116, 100)
        Me.picTrollFace1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTrollFace1.TabIndex = 5
        Me.picTrollFace1.TabStop = False
        '
        'lblInvis
        '
        Me.lblInvis.BackColor = System.Drawing.Color.Transparent
        Me.lblInvis.Font = New System.Drawing.Font("Comic Sans MS", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvis.Location = New System.Drawing.Point(200, 216)
        Me.lblInvis.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblInvis.Name = "lblInvis"
        Me.lblInvis.Size = New System.Drawing.Size(400, 42)
        Me.lblInvis.TabIndex = 7
        Me.lblInvis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmTitleScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Title_Screen_bg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(794, 422)
        Me.Controls.Add(Me.lblInvis)
        Me.Controls.Add(Me.picTrollFace2)
        Me.Controls.Add(Me.picTrollFace1)
        Me.Controls.Add(Me.btnQuit)
        Me.Controls.Add(Me.btnCredits)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.lblTitle)
        Me.Cursor = System.Windows.Forms.Cursors.Cross
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmTitleScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IQ Integrated | Menu"
        Me.TransparencyKey = System.Drawing.Color.Transparent
        CType(Me.picTrollFace2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTrollFace1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents btnCredits As System.Windows.Forms.Button
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents picTrollFace1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTrollFace2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblInvis As System.Windows.Forms.Label
End Class
