<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLocationsList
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
        Me.lstPlaces = New System.Windows.Forms.ListBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lstPlaces
        '
        Me.lstPlaces.Dock = System.Windows.Forms.DockStyle.Top
        Me.lstPlaces.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.lstPlaces.Location = New System.Drawing.Point(0, 0)
        Me.lstPlaces.Name = "lstPlaces"
        Me.lstPlaces.Size = New System.Drawing.Size(240, 260)
        Me.lstPlaces.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(80, 268)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 28)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "אשר"
        '
        'FrmLocationsList
        '
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(240, 304)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lstPlaces)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmLocationsList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "בחירת מקום"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstPlaces As System.Windows.Forms.ListBox
    Friend WithEvents btnOK As System.Windows.Forms.Button

End Class
