<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucLicenceData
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
        Me.lblComputerId = New System.Windows.Forms.Label()
        Me.txtComputerId = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblComputerId
        '
        Me.lblComputerId.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblComputerId.Location = New System.Drawing.Point(16, 56)
        Me.lblComputerId.Name = "lblComputerId"
        Me.lblComputerId.Size = New System.Drawing.Size(290, 20)
        Me.lblComputerId.TabIndex = 0
        Me.lblComputerId.Text = "Computer ID"
        '
        'txtComputerId
        '
        Me.txtComputerId.Font = New System.Drawing.Font("Courier New", 11.0!)
        Me.txtComputerId.Location = New System.Drawing.Point(16, 80)
        Me.txtComputerId.Name = "txtComputerId"
        Me.txtComputerId.ReadOnly = True
        Me.txtComputerId.Size = New System.Drawing.Size(290, 24)
        Me.txtComputerId.TabIndex = 1
        '
        'ucLicenceData
        '
        Me.Controls.Add(Me.txtComputerId)
        Me.Controls.Add(Me.lblComputerId)
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Name = "ucLicenceData"
        Me.Size = New System.Drawing.Size(320, 110)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblComputerId As System.Windows.Forms.Label
    Friend WithEvents txtComputerId As System.Windows.Forms.TextBox

End Class
