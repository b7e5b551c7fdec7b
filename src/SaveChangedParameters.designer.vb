<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SaveChangedParameters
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SaveChangedParameters))
        Me.Exit_GUI_Button = New System.Windows.Forms.Button()
        Me.Compression_Label = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Save_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Exit_GUI_Button
        '
        Me.Exit_GUI_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Exit_GUI_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Exit_GUI_Button.Location = New System.Drawing.Point(276, 120)
        Me.Exit_GUI_Button.Name = "Exit_GUI_Button"
        Me.Exit_GUI_Button.Size = New System.Drawing.Size(129, 23)
        Me.Exit_GUI_Button.TabIndex = 1
        Me.Exit_GUI_Button.Text = "Exit GUI without Saving"
        '
        'Compression_Label
        '
        Me.Compression_Label.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Compression_Label.ForeColor = System.Drawing.Color.Black
        Me.Compression_Label.Location = New System.Drawing.Point(29, 48)
        Me.Compression_Label.Name = "Compression_Label"
        Me.Compression_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Compression_Label.Size = New System.Drawing.Size(376, 58)
        Me.Compression_Label.TabIndex = 83
        Me.Compression_Label.Text = "Without saving, any Changes  to Locking Parameters will be Lost!"
        Me.Compression_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(28, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(377, 25)
        Me.Label1.TabIndex = 85
        Me.Label1.Text = "Locking Parameters have Changed"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Save_Button
        '
        Me.Save_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Save_Button.Location = New System.Drawing.Point(152, 120)
        Me.Save_Button.Name = "Save_Button"
        Me.Save_Button.Size = New System.Drawing.Size(107, 23)
        Me.Save_Button.TabIndex = 0
        Me.Save_Button.Text = "Save and Exit"
        '
        'SaveChangedParameters
        '
        Me.AcceptButton = Me.Save_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Exit_GUI_Button
        Me.ClientSize = New System.Drawing.Size(435, 155)
        Me.Controls.Add(Me.Save_Button)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Exit_GUI_Button)
        Me.Controls.Add(Me.Compression_Label)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SaveChangedParameters"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Confirm Load Default Settings"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Exit_GUI_Button As System.Windows.Forms.Button
    Friend WithEvents Compression_Label As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Save_Button As System.Windows.Forms.Button
End Class
