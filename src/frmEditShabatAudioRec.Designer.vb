<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditShabatAudioRec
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditShabatAudioRec))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.pnlAll = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblDuration2 = New System.Windows.Forms.Label()
        Me.txtFileName2 = New System.Windows.Forms.TextBox()
        Me.btnSetAudio2 = New System.Windows.Forms.Button()
        Me.btnPlay2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAlarmAllFileNames = New System.Windows.Forms.TextBox()
        Me.pnlAudio = New System.Windows.Forms.Panel()
        Me.lblDuration1 = New System.Windows.Forms.Label()
        Me.txtFileName1 = New System.Windows.Forms.TextBox()
        Me.btnSetAudio1 = New System.Windows.Forms.Button()
        Me.btnPlay1 = New System.Windows.Forms.Button()
        Me.lblMusic1 = New System.Windows.Forms.Label()
        Me.pnlName = New System.Windows.Forms.Panel()
        Me.txtShabatName = New System.Windows.Forms.TextBox()
        Me.lblShabatName = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.pnlAll.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlAudio.SuspendLayout()
        Me.pnlName.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(115, 343)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(74, 38)
        Me.btnOK.TabIndex = 210
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'pnlAll
        '
        Me.pnlAll.AutoSize = True
        Me.pnlAll.BackColor = System.Drawing.Color.White
        Me.pnlAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlAll.Controls.Add(Me.Panel1)
        Me.pnlAll.Controls.Add(Me.btnOK)
        Me.pnlAll.Controls.Add(Me.txtAlarmAllFileNames)
        Me.pnlAll.Controls.Add(Me.pnlAudio)
        Me.pnlAll.Controls.Add(Me.pnlName)
        Me.pnlAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAll.Location = New System.Drawing.Point(0, 0)
        Me.pnlAll.Name = "pnlAll"
        Me.pnlAll.Size = New System.Drawing.Size(324, 399)
        Me.pnlAll.TabIndex = 211
        '
        'Panel1
        '
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.lblDuration2)
        Me.Panel1.Controls.Add(Me.txtFileName2)
        Me.Panel1.Controls.Add(Me.btnSetAudio2)
        Me.Panel1.Controls.Add(Me.btnPlay2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 199)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(324, 120)
        Me.Panel1.TabIndex = 211
        '
        'lblDuration2
        '
        Me.lblDuration2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDuration2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblDuration2.Location = New System.Drawing.Point(13, 53)
        Me.lblDuration2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDuration2.Name = "lblDuration2"
        Me.lblDuration2.Size = New System.Drawing.Size(87, 24)
        Me.lblDuration2.TabIndex = 193
        Me.lblDuration2.Text = "222"
        Me.lblDuration2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFileName2
        '
        Me.txtFileName2.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txtFileName2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.txtFileName2.Location = New System.Drawing.Point(16, 93)
        Me.txtFileName2.MaxLength = 16
        Me.txtFileName2.Multiline = True
        Me.txtFileName2.Name = "txtFileName2"
        Me.txtFileName2.ReadOnly = True
        Me.txtFileName2.Size = New System.Drawing.Size(79, 1)
        Me.txtFileName2.TabIndex = 192
        '
        'btnSetAudio2
        '
        Me.btnSetAudio2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnSetAudio2.BackgroundImage = CType(resources.GetObject("btnSetAudio2.BackgroundImage"), System.Drawing.Image)
        Me.btnSetAudio2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSetAudio2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnSetAudio2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnSetAudio2.Location = New System.Drawing.Point(16, 27)
        Me.btnSetAudio2.Name = "btnSetAudio2"
        Me.btnSetAudio2.Size = New System.Drawing.Size(52, 23)
        Me.btnSetAudio2.TabIndex = 178
        Me.btnSetAudio2.Text = "בחר"
        Me.btnSetAudio2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnSetAudio2.UseVisualStyleBackColor = False
        '
        'btnPlay2
        '
        Me.btnPlay2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnPlay2.BackgroundImage = CType(resources.GetObject("btnPlay2.BackgroundImage"), System.Drawing.Image)
        Me.btnPlay2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPlay2.FlatAppearance.BorderSize = 0
        Me.btnPlay2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnPlay2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnPlay2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnPlay2.Location = New System.Drawing.Point(71, 27)
        Me.btnPlay2.Name = "btnPlay2"
        Me.btnPlay2.Size = New System.Drawing.Size(29, 23)
        Me.btnPlay2.TabIndex = 175
        Me.btnPlay2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnPlay2.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(10, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(301, 24)
        Me.Label1.TabIndex = 185
        Me.Label1.Text = "קובץ ב"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAlarmAllFileNames
        '
        Me.txtAlarmAllFileNames.BackColor = System.Drawing.Color.White
        Me.txtAlarmAllFileNames.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtAlarmAllFileNames.Enabled = False
        Me.txtAlarmAllFileNames.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.txtAlarmAllFileNames.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAlarmAllFileNames.Location = New System.Drawing.Point(0, 197)
        Me.txtAlarmAllFileNames.Multiline = True
        Me.txtAlarmAllFileNames.Name = "txtAlarmAllFileNames"
        Me.txtAlarmAllFileNames.ReadOnly = True
        Me.txtAlarmAllFileNames.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlarmAllFileNames.Size = New System.Drawing.Size(324, 2)
        Me.txtAlarmAllFileNames.TabIndex = 168
        Me.txtAlarmAllFileNames.Text = "Shir.mp3"
        '
        'pnlAudio
        '
        Me.pnlAudio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlAudio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlAudio.Controls.Add(Me.TextBox1)
        Me.pnlAudio.Controls.Add(Me.lblDuration1)
        Me.pnlAudio.Controls.Add(Me.txtFileName1)
        Me.pnlAudio.Controls.Add(Me.btnSetAudio1)
        Me.pnlAudio.Controls.Add(Me.btnPlay1)
        Me.pnlAudio.Controls.Add(Me.lblMusic1)
        Me.pnlAudio.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAudio.Location = New System.Drawing.Point(0, 67)
        Me.pnlAudio.Name = "pnlAudio"
        Me.pnlAudio.Size = New System.Drawing.Size(324, 130)
        Me.pnlAudio.TabIndex = 188
        '
        'lblDuration1
        '
        Me.lblDuration1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDuration1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblDuration1.Location = New System.Drawing.Point(13, 63)
        Me.lblDuration1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDuration1.Name = "lblDuration1"
        Me.lblDuration1.Size = New System.Drawing.Size(87, 24)
        Me.lblDuration1.TabIndex = 194
        Me.lblDuration1.Text = "222"
        Me.lblDuration1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFileName1
        '
        Me.txtFileName1.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txtFileName1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.txtFileName1.Location = New System.Drawing.Point(16, 99)
        Me.txtFileName1.MaxLength = 16
        Me.txtFileName1.Multiline = True
        Me.txtFileName1.Name = "txtFileName1"
        Me.txtFileName1.ReadOnly = True
        Me.txtFileName1.Size = New System.Drawing.Size(84, 1)
        Me.txtFileName1.TabIndex = 192
        '
        'btnSetAudio1
        '
        Me.btnSetAudio1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnSetAudio1.BackgroundImage = CType(resources.GetObject("btnSetAudio1.BackgroundImage"), System.Drawing.Image)
        Me.btnSetAudio1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSetAudio1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnSetAudio1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnSetAudio1.Location = New System.Drawing.Point(16, 27)
        Me.btnSetAudio1.Name = "btnSetAudio1"
        Me.btnSetAudio1.Size = New System.Drawing.Size(52, 23)
        Me.btnSetAudio1.TabIndex = 178
        Me.btnSetAudio1.Text = "בחר"
        Me.btnSetAudio1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnSetAudio1.UseVisualStyleBackColor = False
        '
        'btnPlay1
        '
        Me.btnPlay1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnPlay1.BackgroundImage = CType(resources.GetObject("btnPlay1.BackgroundImage"), System.Drawing.Image)
        Me.btnPlay1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPlay1.FlatAppearance.BorderSize = 0
        Me.btnPlay1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnPlay1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnPlay1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnPlay1.Location = New System.Drawing.Point(71, 27)
        Me.btnPlay1.Name = "btnPlay1"
        Me.btnPlay1.Size = New System.Drawing.Size(29, 23)
        Me.btnPlay1.TabIndex = 175
        Me.btnPlay1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnPlay1.UseVisualStyleBackColor = False
        '
        'lblMusic1
        '
        Me.lblMusic1.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblMusic1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblMusic1.Location = New System.Drawing.Point(10, 0)
        Me.lblMusic1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMusic1.Name = "lblMusic1"
        Me.lblMusic1.Size = New System.Drawing.Size(301, 24)
        Me.lblMusic1.TabIndex = 185
        Me.lblMusic1.Text = "קובץ א"
        Me.lblMusic1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlName
        '
        Me.pnlName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlName.Controls.Add(Me.txtShabatName)
        Me.pnlName.Controls.Add(Me.lblShabatName)
        Me.pnlName.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlName.Location = New System.Drawing.Point(0, 0)
        Me.pnlName.Name = "pnlName"
        Me.pnlName.Size = New System.Drawing.Size(324, 67)
        Me.pnlName.TabIndex = 183
        '
        'txtShabatName
        '
        Me.txtShabatName.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txtShabatName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.txtShabatName.Location = New System.Drawing.Point(71, 25)
        Me.txtShabatName.MaxLength = 16
        Me.txtShabatName.Name = "txtShabatName"
        Me.txtShabatName.Size = New System.Drawing.Size(240, 24)
        Me.txtShabatName.TabIndex = 183
        '
        'lblShabatName
        '
        Me.lblShabatName.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblShabatName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblShabatName.Location = New System.Drawing.Point(10, 0)
        Me.lblShabatName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblShabatName.Name = "lblShabatName"
        Me.lblShabatName.Size = New System.Drawing.Size(301, 24)
        Me.lblShabatName.TabIndex = 182
        Me.lblShabatName.Text = "שם השבת\חג"
        Me.lblShabatName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(124, 26)
        Me.TextBox1.MaxLength = 16
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(193, 77)
        Me.TextBox1.TabIndex = 195
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(119, 27)
        Me.TextBox2.MaxLength = 16
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(198, 77)
        Me.TextBox2.TabIndex = 196
        '
        'frmEditShabatAudioRec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(324, 399)
        Me.Controls.Add(Me.pnlAll)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEditShabatAudioRec"
        Me.Text = "  ערוך רשומה "
        Me.pnlAll.ResumeLayout(False)
        Me.pnlAll.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlAudio.ResumeLayout(False)
        Me.pnlAudio.PerformLayout()
        Me.pnlName.ResumeLayout(False)
        Me.pnlName.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents pnlAll As System.Windows.Forms.Panel
    Friend WithEvents txtAlarmAllFileNames As System.Windows.Forms.TextBox
    Friend WithEvents pnlAudio As System.Windows.Forms.Panel
    Friend WithEvents btnPlay1 As System.Windows.Forms.Button
    Friend WithEvents lblMusic1 As System.Windows.Forms.Label
    Friend WithEvents btnSetAudio1 As System.Windows.Forms.Button
    Friend WithEvents pnlName As System.Windows.Forms.Panel
    Friend WithEvents txtShabatName As System.Windows.Forms.TextBox
    Friend WithEvents lblShabatName As System.Windows.Forms.Label
    Friend WithEvents txtFileName1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtFileName2 As System.Windows.Forms.TextBox
    Friend WithEvents btnSetAudio2 As System.Windows.Forms.Button
    Friend WithEvents btnPlay2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDuration2 As System.Windows.Forms.Label
    Friend WithEvents lblDuration1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
End Class
