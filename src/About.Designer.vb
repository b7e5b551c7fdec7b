<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Me.Title_Label = New System.Windows.Forms.Label()
        Me.Version_Label = New System.Windows.Forms.Label()
        Me.uMD_Version = New System.Windows.Forms.Label()
        Me.Firmware_Label = New System.Windows.Forms.Label()
        Me.Firmware_Version = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Title_Label
        '
        Me.Title_Label.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Title_Label.Location = New System.Drawing.Point(12, 12)
        Me.Title_Label.Name = "Title_Label"
        Me.Title_Label.Size = New System.Drawing.Size(360, 30)
        Me.Title_Label.TabIndex = 0
        Me.Title_Label.Text = "Micro Stabilized Laser GUI"
        Me.Title_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Version_Label
        '
        Me.Version_Label.Location = New System.Drawing.Point(12, 55)
        Me.Version_Label.Name = "Version_Label"
        Me.Version_Label.Size = New System.Drawing.Size(110, 20)
        Me.Version_Label.TabIndex = 1
        Me.Version_Label.Text = "Program Version:"
        '
        'uMD_Version
        '
        Me.uMD_Version.Location = New System.Drawing.Point(125, 55)
        Me.uMD_Version.Name = "uMD_Version"
        Me.uMD_Version.Size = New System.Drawing.Size(247, 20)
        Me.uMD_Version.TabIndex = 2
        '
        'Firmware_Label
        '
        Me.Firmware_Label.Location = New System.Drawing.Point(12, 80)
        Me.Firmware_Label.Name = "Firmware_Label"
        Me.Firmware_Label.Size = New System.Drawing.Size(110, 20)
        Me.Firmware_Label.TabIndex = 3
        Me.Firmware_Label.Text = "Firmware Version:"
        '
        'Firmware_Version
        '
        Me.Firmware_Version.Location = New System.Drawing.Point(125, 80)
        Me.Firmware_Version.Name = "Firmware_Version"
        Me.Firmware_Version.Size = New System.Drawing.Size(247, 20)
        Me.Firmware_Version.TabIndex = 4
        Me.Firmware_Version.Text = "Not Connected"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(297, 112)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 5
        Me.OK_Button.Text = "OK"
        '
        'About
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(384, 147)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Firmware_Version)
        Me.Controls.Add(Me.Firmware_Label)
        Me.Controls.Add(Me.uMD_Version)
        Me.Controls.Add(Me.Version_Label)
        Me.Controls.Add(Me.Title_Label)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Title_Label As System.Windows.Forms.Label
    Friend WithEvents Version_Label As System.Windows.Forms.Label
    Friend WithEvents uMD_Version As System.Windows.Forms.Label
    Friend WithEvents Firmware_Label As System.Windows.Forms.Label
    Friend WithEvents Firmware_Version As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class
