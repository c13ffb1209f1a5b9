<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucShabatAudio
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lblShabatAudio = New System.Windows.Forms.Label()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.lblManuelAlarmFile = New System.Windows.Forms.Label()
        Me.btnSelectManuelAlarmFile = New System.Windows.Forms.Button()
        Me.cmbSunsetOption = New System.Windows.Forms.ComboBox()
        Me.nud1 = New System.Windows.Forms.NumericUpDown()
        Me.nud2 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnLocation = New System.Windows.Forms.Button()
        Me.lblTime1 = New System.Windows.Forms.Label()
        Me.lblTime2 = New System.Windows.Forms.Label()
        Me.lblPlaceName = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblNextShabat = New System.Windows.Forms.Label()
        Me.lblDefaultDuration = New System.Windows.Forms.Label()
        Me.chkRT = New System.Windows.Forms.CheckBox()
        Me.lblRt = New System.Windows.Forms.Label()
        Me.chkPlayOnTime2 = New System.Windows.Forms.CheckBox()
        Me.cmbRT_Option = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nudRabenuTam = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.nud1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRabenuTam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblShabatAudio
        '
        Me.lblShabatAudio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblShabatAudio.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblShabatAudio.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblShabatAudio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblShabatAudio.Location = New System.Drawing.Point(0, 0)
        Me.lblShabatAudio.Name = "lblShabatAudio"
        Me.lblShabatAudio.Size = New System.Drawing.Size(280, 38)
        Me.lblShabatAudio.TabIndex = 76
        Me.lblShabatAudio.Text = "מנגינות לערב שבת או חג"
        Me.lblShabatAudio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPlay
        '
        Me.btnPlay.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnPlay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPlay.FlatAppearance.BorderSize = 0
        Me.btnPlay.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnPlay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnPlay.Image = My.Resources.Resources.Z_Play
        Me.btnPlay.Location = New System.Drawing.Point(212, 52)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(44, 29)
        Me.btnPlay.TabIndex = 199
        Me.btnPlay.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnPlay.UseVisualStyleBackColor = False
        '
        'lblManuelAlarmFile
        '
        Me.lblManuelAlarmFile.BackColor = System.Drawing.Color.Transparent
        Me.lblManuelAlarmFile.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblManuelAlarmFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblManuelAlarmFile.Location = New System.Drawing.Point(24, 81)
        Me.lblManuelAlarmFile.Name = "lblManuelAlarmFile"
        Me.lblManuelAlarmFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblManuelAlarmFile.Size = New System.Drawing.Size(183, 23)
        Me.lblManuelAlarmFile.TabIndex = 198
        Me.lblManuelAlarmFile.Text = "bell1.mp3"
        Me.lblManuelAlarmFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSelectManuelAlarmFile
        '
        Me.btnSelectManuelAlarmFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnSelectManuelAlarmFile.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnSelectManuelAlarmFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnSelectManuelAlarmFile.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelectManuelAlarmFile.Location = New System.Drawing.Point(23, 57)
        Me.btnSelectManuelAlarmFile.Name = "btnSelectManuelAlarmFile"
        Me.btnSelectManuelAlarmFile.Size = New System.Drawing.Size(91, 24)
        Me.btnSelectManuelAlarmFile.TabIndex = 197
        Me.btnSelectManuelAlarmFile.Text = "ברירת המחדל"
        Me.btnSelectManuelAlarmFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelectManuelAlarmFile.UseVisualStyleBackColor = False
        '
        'cmbSunsetOption
        '
        Me.cmbSunsetOption.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.cmbSunsetOption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.cmbSunsetOption.FormattingEnabled = True
        Me.cmbSunsetOption.Items.AddRange(New Object() {"עם שניות", "הדקה הקרובה", "הדקה המוקדמת", "הדקה הבאה"})
        Me.cmbSunsetOption.Location = New System.Drawing.Point(19, 239)
        Me.cmbSunsetOption.Name = "cmbSunsetOption"
        Me.cmbSunsetOption.Size = New System.Drawing.Size(131, 23)
        Me.cmbSunsetOption.TabIndex = 11
        Me.cmbSunsetOption.Text = "הדקה המוקדמת"
        '
        'nud1
        '
        Me.nud1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.nud1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.nud1.Location = New System.Drawing.Point(19, 112)
        Me.nud1.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.nud1.Name = "nud1"
        Me.nud1.Size = New System.Drawing.Size(69, 29)
        Me.nud1.TabIndex = 203
        Me.nud1.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'nud2
        '
        Me.nud2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.nud2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.nud2.Location = New System.Drawing.Point(19, 156)
        Me.nud2.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.nud2.Name = "nud2"
        Me.nud2.Size = New System.Drawing.Size(69, 29)
        Me.nud2.TabIndex = 204
        Me.nud2.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(191, 107)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(73, 40)
        Me.Label1.TabIndex = 205
        Me.Label1.Text = "זמן א' " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "לפני השקיעה"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(191, 154)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(73, 36)
        Me.Label2.TabIndex = 206
        Me.Label2.Text = "זמן ב' " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "לפני השקיעה"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnLocation
        '
        Me.btnLocation.BackColor = System.Drawing.Color.Transparent
        Me.btnLocation.BackgroundImage = My.Resources.Resources.Globe_Png1
        Me.btnLocation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnLocation.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnLocation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnLocation.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLocation.Location = New System.Drawing.Point(19, 292)
        Me.btnLocation.Name = "btnLocation"
        Me.btnLocation.Size = New System.Drawing.Size(36, 35)
        Me.btnLocation.TabIndex = 207
        Me.btnLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLocation.UseVisualStyleBackColor = False
        '
        'lblTime1
        '
        Me.lblTime1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTime1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblTime1.Location = New System.Drawing.Point(96, 105)
        Me.lblTime1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblTime1.Name = "lblTime1"
        Me.lblTime1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTime1.Size = New System.Drawing.Size(98, 40)
        Me.lblTime1.TabIndex = 208
        Me.lblTime1.Text = "19:00 התחלה" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "סיום 19:02"
        Me.lblTime1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTime2
        '
        Me.lblTime2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTime2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblTime2.Location = New System.Drawing.Point(96, 150)
        Me.lblTime2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblTime2.Name = "lblTime2"
        Me.lblTime2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTime2.Size = New System.Drawing.Size(98, 36)
        Me.lblTime2.TabIndex = 209
        Me.lblTime2.Text = "19:00 התחלה" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "סיום 19:02"
        Me.lblTime2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPlaceName
        '
        Me.lblPlaceName.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblPlaceName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblPlaceName.Location = New System.Drawing.Point(53, 297)
        Me.lblPlaceName.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblPlaceName.Name = "lblPlaceName"
        Me.lblPlaceName.Size = New System.Drawing.Size(91, 30)
        Me.lblPlaceName.TabIndex = 211
        Me.lblPlaceName.Text = "תל אביב"
        Me.lblPlaceName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(139, 241)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(125, 20)
        Me.Label4.TabIndex = 212
        Me.Label4.Text = "כללי העיגול בערב שבת"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(153, 301)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(111, 20)
        Me.Label5.TabIndex = 213
        Me.Label5.Text = "בחירת מקום"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(136, 213)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(128, 20)
        Me.Label3.TabIndex = 214
        Me.Label3.Text = "שם השבת"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNextShabat
        '
        Me.lblNextShabat.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblNextShabat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblNextShabat.Location = New System.Drawing.Point(16, 214)
        Me.lblNextShabat.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblNextShabat.Name = "lblNextShabat"
        Me.lblNextShabat.Size = New System.Drawing.Size(183, 21)
        Me.lblNextShabat.TabIndex = 215
        Me.lblNextShabat.Text = "בראשית"
        Me.lblNextShabat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDefaultDuration
        '
        Me.lblDefaultDuration.BackColor = System.Drawing.Color.Transparent
        Me.lblDefaultDuration.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDefaultDuration.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblDefaultDuration.Location = New System.Drawing.Point(209, 81)
        Me.lblDefaultDuration.Name = "lblDefaultDuration"
        Me.lblDefaultDuration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDefaultDuration.Size = New System.Drawing.Size(47, 18)
        Me.lblDefaultDuration.TabIndex = 216
        Me.lblDefaultDuration.Text = "222"
        Me.lblDefaultDuration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkRT
        '
        Me.chkRT.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.chkRT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.chkRT.Location = New System.Drawing.Point(19, 333)
        Me.chkRT.Name = "chkRT"
        Me.chkRT.Size = New System.Drawing.Size(141, 26)
        Me.chkRT.TabIndex = 217
        Me.chkRT.Text = "נגן גם במוצ""ש לפי ר""ת"
        Me.chkRT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRT.UseVisualStyleBackColor = True
        '
        'lblRt
        '
        Me.lblRt.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblRt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblRt.Location = New System.Drawing.Point(156, 333)
        Me.lblRt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRt.Name = "lblRt"
        Me.lblRt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRt.Size = New System.Drawing.Size(108, 21)
        Me.lblRt.TabIndex = 218
        Me.lblRt.Text = "רבינו תם 7:34"
        Me.lblRt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkPlayOnTime2
        '
        Me.chkPlayOnTime2.AutoSize = True
        Me.chkPlayOnTime2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.chkPlayOnTime2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.chkPlayOnTime2.Location = New System.Drawing.Point(19, 190)
        Me.chkPlayOnTime2.Name = "chkPlayOnTime2"
        Me.chkPlayOnTime2.Size = New System.Drawing.Size(106, 19)
        Me.chkPlayOnTime2.TabIndex = 219
        Me.chkPlayOnTime2.Text = "נגן  גם בזמן השני"
        Me.chkPlayOnTime2.UseVisualStyleBackColor = True
        '
        'cmbRT_Option
        '
        Me.cmbRT_Option.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.cmbRT_Option.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.cmbRT_Option.FormattingEnabled = True
        Me.cmbRT_Option.Items.AddRange(New Object() {"עם שניות", "הדקה הקרובה", "הדקה המוקדמת", "הדקה הבאה"})
        Me.cmbRT_Option.Location = New System.Drawing.Point(19, 263)
        Me.cmbRT_Option.Name = "cmbRT_Option"
        Me.cmbRT_Option.Size = New System.Drawing.Size(131, 23)
        Me.cmbRT_Option.TabIndex = 220
        Me.cmbRT_Option.Text = "הדקה המוקדמת"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(142, 263)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(122, 20)
        Me.Label6.TabIndex = 221
        Me.Label6.Text = "כללי העיגול רבינו תם"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRabenuTam
        '
        Me.nudRabenuTam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.nudRabenuTam.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.nudRabenuTam.Location = New System.Drawing.Point(187, 357)
        Me.nudRabenuTam.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.nudRabenuTam.Minimum = New Decimal(New Integer() {72, 0, 0, 0})
        Me.nudRabenuTam.Name = "nudRabenuTam"
        Me.nudRabenuTam.Size = New System.Drawing.Size(69, 21)
        Me.nudRabenuTam.TabIndex = 222
        Me.nudRabenuTam.Value = New Decimal(New Integer() {72, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(20, 357)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(160, 21)
        Me.Label7.TabIndex = 223
        Me.Label7.Text = "דקות אחרי השקיעה"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucShabatAudio
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.Controls.Add(Me.btnLocation)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.nudRabenuTam)
        Me.Controls.Add(Me.cmbSunsetOption)
        Me.Controls.Add(Me.cmbRT_Option)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.chkPlayOnTime2)
        Me.Controls.Add(Me.lblRt)
        Me.Controls.Add(Me.chkRT)
        Me.Controls.Add(Me.lblDefaultDuration)
        Me.Controls.Add(Me.lblNextShabat)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblPlaceName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblTime2)
        Me.Controls.Add(Me.lblTime1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nud2)
        Me.Controls.Add(Me.nud1)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.lblManuelAlarmFile)
        Me.Controls.Add(Me.btnSelectManuelAlarmFile)
        Me.Controls.Add(Me.lblShabatAudio)
        Me.Name = "ucShabatAudio"
        Me.Size = New System.Drawing.Size(280, 382)
        CType(Me.nud1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRabenuTam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblShabatAudio As System.Windows.Forms.Label
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents lblManuelAlarmFile As System.Windows.Forms.Label
    Friend WithEvents btnSelectManuelAlarmFile As System.Windows.Forms.Button
    Friend WithEvents cmbSunsetOption As System.Windows.Forms.ComboBox
    Friend WithEvents nud1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnLocation As System.Windows.Forms.Button
    Friend WithEvents lblTime1 As System.Windows.Forms.Label
    Friend WithEvents lblTime2 As System.Windows.Forms.Label
    Friend WithEvents lblPlaceName As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblNextShabat As System.Windows.Forms.Label
    Friend WithEvents lblDefaultDuration As System.Windows.Forms.Label
    Friend WithEvents chkRT As System.Windows.Forms.CheckBox
    Friend WithEvents lblRt As System.Windows.Forms.Label
    Friend WithEvents chkPlayOnTime2 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbRT_Option As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nudRabenuTam As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class
