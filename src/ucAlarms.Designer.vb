<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucAlarms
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
        Me.ucMonthlyCal1 = New Smart_Audio_Per_Shabat_2015.ucMonthlyCal()
        Me.lblNow = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ucMonthlyCal1
        '
        Me.ucMonthlyCal1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ucMonthlyCal1.Location = New System.Drawing.Point(0, 0)
        Me.ucMonthlyCal1.Name = "ucMonthlyCal1"
        Me.ucMonthlyCal1.Size = New System.Drawing.Size(250, 64)
        Me.ucMonthlyCal1.TabIndex = 0
        '
        'lblNow
        '
        Me.lblNow.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNow.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblNow.Location = New System.Drawing.Point(0, 64)
        Me.lblNow.Name = "lblNow"
        Me.lblNow.Size = New System.Drawing.Size(250, 48)
        Me.lblNow.TabIndex = 1
        Me.lblNow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus
        '
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblStatus.ForeColor = System.Drawing.Color.Firebrick
        Me.lblStatus.Location = New System.Drawing.Point(0, 112)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(250, 40)
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucAlarms
        '
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblNow)
        Me.Controls.Add(Me.ucMonthlyCal1)
        Me.Name = "ucAlarms"
        Me.Size = New System.Drawing.Size(250, 382)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ucMonthlyCal1 As Smart_Audio_Per_Shabat_2015.ucMonthlyCal
    Friend WithEvents lblNow As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label

End Class
