<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.tsMain = New System.Windows.Forms.ToolStrip()
        Me.tsbOptions = New System.Windows.Forms.ToolStripButton()
        Me.tsbNewRow = New System.Windows.Forms.ToolStripButton()
        Me.tsbSimulation = New System.Windows.Forms.ToolStripButton()
        Me.ssMain = New System.Windows.Forms.StatusStrip()
        Me.tslMessage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ucAlarms1 = New Smart_Audio_Per_Shabat_2015.ucAlarms()
        Me.ucShabatAudio1 = New Smart_Audio_Per_Shabat_2015.ucShabatAudio()
        Me.dgvShabatot = New System.Windows.Forms.DataGridView()
        Me.NotifyIconNewVersion = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tsMain.SuspendLayout()
        Me.ssMain.SuspendLayout()
        CType(Me.dgvShabatot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsMain
        '
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbOptions, Me.tsbNewRow, Me.tsbSimulation})
        Me.tsMain.Location = New System.Drawing.Point(0, 0)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Size = New System.Drawing.Size(900, 25)
        Me.tsMain.TabIndex = 0
        '
        'tsbOptions
        '
        Me.tsbOptions.Name = "tsbOptions"
        Me.tsbOptions.Text = "אפשרויות"
        '
        'tsbNewRow
        '
        Me.tsbNewRow.Name = "tsbNewRow"
        Me.tsbNewRow.Text = "שבת חדשה"
        '
        'tsbSimulation
        '
        Me.tsbSimulation.CheckOnClick = True
        Me.tsbSimulation.Name = "tsbSimulation"
        Me.tsbSimulation.Text = "זמן מדומה"
        Me.tsbSimulation.Visible = False
        '
        'ssMain
        '
        Me.ssMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslMessage})
        Me.ssMain.Location = New System.Drawing.Point(0, 440)
        Me.ssMain.Name = "ssMain"
        Me.ssMain.Size = New System.Drawing.Size(900, 22)
        Me.ssMain.TabIndex = 1
        '
        'tslMessage
        '
        Me.tslMessage.Name = "tslMessage"
        Me.tslMessage.Spring = True
        Me.tslMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucAlarms1
        '
        Me.ucAlarms1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ucAlarms1.Location = New System.Drawing.Point(0, 25)
        Me.ucAlarms1.Name = "ucAlarms1"
        Me.ucAlarms1.Size = New System.Drawing.Size(250, 415)
        Me.ucAlarms1.TabIndex = 2
        '
        'ucShabatAudio1
        '
        Me.ucShabatAudio1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ucShabatAudio1.Location = New System.Drawing.Point(620, 25)
        Me.ucShabatAudio1.Name = "ucShabatAudio1"
        Me.ucShabatAudio1.Size = New System.Drawing.Size(280, 415)
        Me.ucShabatAudio1.TabIndex = 3
        '
        'dgvShabatot
        '
        Me.dgvShabatot.AllowUserToAddRows = False
        Me.dgvShabatot.AllowUserToDeleteRows = False
        Me.dgvShabatot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvShabatot.Location = New System.Drawing.Point(250, 25)
        Me.dgvShabatot.MultiSelect = False
        Me.dgvShabatot.Name = "dgvShabatot"
        Me.dgvShabatot.ReadOnly = True
        Me.dgvShabatot.RowHeadersVisible = False
        Me.dgvShabatot.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvShabatot.Size = New System.Drawing.Size(370, 415)
        Me.dgvShabatot.TabIndex = 4
        '
        'NotifyIconNewVersion
        '
        Me.NotifyIconNewVersion.Text = "New version"
        Me.NotifyIconNewVersion.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(900, 462)
        Me.Controls.Add(Me.dgvShabatot)
        Me.Controls.Add(Me.ucShabatAudio1)
        Me.Controls.Add(Me.ucAlarms1)
        Me.Controls.Add(Me.ssMain)
        Me.Controls.Add(Me.tsMain)
        Me.Name = "frmMain"
        Me.Text = "מנגינות לערב שבת"
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        Me.ssMain.ResumeLayout(False)
        Me.ssMain.PerformLayout()
        CType(Me.dgvShabatot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsMain As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbOptions As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbNewRow As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSimulation As System.Windows.Forms.ToolStripButton
    Friend WithEvents ssMain As System.Windows.Forms.StatusStrip
    Friend WithEvents tslMessage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ucAlarms1 As Smart_Audio_Per_Shabat_2015.ucAlarms
    Friend WithEvents ucShabatAudio1 As Smart_Audio_Per_Shabat_2015.ucShabatAudio
    Friend WithEvents dgvShabatot As System.Windows.Forms.DataGridView
    Friend WithEvents NotifyIconNewVersion As System.Windows.Forms.NotifyIcon

End Class
