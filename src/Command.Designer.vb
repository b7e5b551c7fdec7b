<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Command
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Command))
        Me.Warning_Label = New System.Windows.Forms.Label()
        Me.ComboBox_State = New System.Windows.Forms.ComboBox()
        Me.State_Command_Label = New System.Windows.Forms.Label()
        Me.Param1_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Param1_Label = New System.Windows.Forms.Label()
        Me.Param2_Label = New System.Windows.Forms.Label()
        Me.Param2_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Param1S_Label = New System.Windows.Forms.Label()
        Me.Param2S_Label = New System.Windows.Forms.Label()
        Me.PMNV_Label = New System.Windows.Forms.Label()
        Me.PMN_Label = New System.Windows.Forms.Label()
        Me.PMN_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.PMXV_Label = New System.Windows.Forms.Label()
        Me.PMX_Label = New System.Windows.Forms.Label()
        Me.PMX_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.SMNV_Label = New System.Windows.Forms.Label()
        Me.SMN_Label = New System.Windows.Forms.Label()
        Me.SMN_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.SMXV_Label = New System.Windows.Forms.Label()
        Me.SMX_Label = New System.Windows.Forms.Label()
        Me.SMX_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.PGain_Label = New System.Windows.Forms.Label()
        Me.PG_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.IGain_Label = New System.Windows.Forms.Label()
        Me.IG_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.DGain_Label = New System.Windows.Forms.Label()
        Me.DG_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Parameters_Effect_Label = New System.Windows.Forms.Label()
        Me.Param1_Diag_Label = New System.Windows.Forms.Label()
        Me.TextBox_Param1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Param2 = New System.Windows.Forms.TextBox()
        Me.Param2_Diag_Label = New System.Windows.Forms.Label()
        Me.TextBox_Param3 = New System.Windows.Forms.TextBox()
        Me.Param3_Diag_Label = New System.Windows.Forms.Label()
        Me.TextBox_Command = New System.Windows.Forms.TextBox()
        Me.Command_Label = New System.Windows.Forms.Label()
        Me.Message_Label1 = New System.Windows.Forms.Label()
        Me.Message_Textbox1 = New System.Windows.Forms.TextBox()
        Me.Diagnostic_Readouts_Label = New System.Windows.Forms.Label()
        Me.Lock_Side_Label = New System.Windows.Forms.Label()
        Me.ComboBox_Lock_Side = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Lock_Type = New System.Windows.Forms.ComboBox()
        Me.Lock_Type_Label = New System.Windows.Forms.Label()
        Me.Offset_Label = New System.Windows.Forms.Label()
        Me.Offset_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Offset_Units_Label = New System.Windows.Forms.Label()
        Me.Intensity_Units_Label = New System.Windows.Forms.Label()
        Me.Intensity_Label = New System.Windows.Forms.Label()
        Me.Intensity_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Load_User_Parameters_Button = New System.Windows.Forms.Button()
        Me.Save_User_Parameters_Button = New System.Windows.Forms.Button()
        Me.Send_State_Parameters_Button = New System.Windows.Forms.Button()
        Me.Load_Default_Parameters_Button = New System.Windows.Forms.Button()
        Me.Send_State_Change_Button = New System.Windows.Forms.Button()
        Me.Command_Close_Button = New System.Windows.Forms.Button()
        Me.TextBox_Value0 = New System.Windows.Forms.TextBox()
        Me.Value0_Label = New System.Windows.Forms.Label()
        Me.TextBox_Value3 = New System.Windows.Forms.TextBox()
        Me.Value3_Label = New System.Windows.Forms.Label()
        Me.TextBox_Value2 = New System.Windows.Forms.TextBox()
        Me.Value2_Label = New System.Windows.Forms.Label()
        Me.TextBox_Value1 = New System.Windows.Forms.TextBox()
        Me.Value1_Label = New System.Windows.Forms.Label()
        CType(Me.Param1_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Param2_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PMN_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PMX_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SMN_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SMX_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PG_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IG_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Offset_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Intensity_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Warning_Label
        '
        Me.Warning_Label.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.Warning_Label.ForeColor = System.Drawing.Color.Red
        Me.Warning_Label.Location = New System.Drawing.Point(12, 21)
        Me.Warning_Label.Name = "Warning_Label"
        Me.Warning_Label.Size = New System.Drawing.Size(545, 33)
        Me.Warning_Label.TabIndex = 82
        Me.Warning_Label.Text = "Warning: Changing Parameters May Make Your Laser Unhappy!"
        Me.Warning_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_State
        '
        Me.ComboBox_State.FormattingEnabled = True
        Me.ComboBox_State.Items.AddRange(New Object() {"Startup", "Warmup", "Heating", "Locking", "Cooling", "Locked", "Hangout", "Error"})
        Me.ComboBox_State.Location = New System.Drawing.Point(69, 71)
        Me.ComboBox_State.MaximumSize = New System.Drawing.Size(100, 0)
        Me.ComboBox_State.Name = "ComboBox_State"
        Me.ComboBox_State.Size = New System.Drawing.Size(63, 21)
        Me.ComboBox_State.TabIndex = 102
        Me.ComboBox_State.Text = "Startup"
        '
        'State_Command_Label
        '
        Me.State_Command_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.State_Command_Label.Location = New System.Drawing.Point(13, 65)
        Me.State_Command_Label.Name = "State_Command_Label"
        Me.State_Command_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.State_Command_Label.Size = New System.Drawing.Size(53, 31)
        Me.State_Command_Label.TabIndex = 100
        Me.State_Command_Label.Text = "State"
        Me.State_Command_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Param1_NumericUpDown
        '
        Me.Param1_NumericUpDown.Location = New System.Drawing.Point(279, 72)
        Me.Param1_NumericUpDown.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Param1_NumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Param1_NumericUpDown.Name = "Param1_NumericUpDown"
        Me.Param1_NumericUpDown.Size = New System.Drawing.Size(49, 20)
        Me.Param1_NumericUpDown.TabIndex = 103
        Me.Param1_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Param1_NumericUpDown.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Param1_Label
        '
        Me.Param1_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Param1_Label.Location = New System.Drawing.Point(145, 65)
        Me.Param1_Label.Name = "Param1_Label"
        Me.Param1_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Param1_Label.Size = New System.Drawing.Size(133, 31)
        Me.Param1_Label.TabIndex = 104
        Me.Param1_Label.Text = "Lock Valid Duration"
        Me.Param1_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Param2_Label
        '
        Me.Param2_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Param2_Label.Location = New System.Drawing.Point(343, 65)
        Me.Param2_Label.Name = "Param2_Label"
        Me.Param2_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Param2_Label.Size = New System.Drawing.Size(129, 31)
        Me.Param2_Label.TabIndex = 106
        Me.Param2_Label.Text = "Locking Tolerance"
        Me.Param2_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Param2_NumericUpDown
        '
        Me.Param2_NumericUpDown.Location = New System.Drawing.Point(473, 72)
        Me.Param2_NumericUpDown.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Param2_NumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Param2_NumericUpDown.Name = "Param2_NumericUpDown"
        Me.Param2_NumericUpDown.Size = New System.Drawing.Size(49, 20)
        Me.Param2_NumericUpDown.TabIndex = 105
        Me.Param2_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Param2_NumericUpDown.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'Param1S_Label
        '
        Me.Param1S_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Param1S_Label.Location = New System.Drawing.Point(330, 65)
        Me.Param1S_Label.Name = "Param1S_Label"
        Me.Param1S_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Param1S_Label.Size = New System.Drawing.Size(12, 31)
        Me.Param1S_Label.TabIndex = 109
        Me.Param1S_Label.Text = "s"
        Me.Param1S_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Param2S_Label
        '
        Me.Param2S_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Param2S_Label.Location = New System.Drawing.Point(524, 75)
        Me.Param2S_Label.Name = "Param2S_Label"
        Me.Param2S_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Param2S_Label.Size = New System.Drawing.Size(12, 31)
        Me.Param2S_Label.TabIndex = 110
        Me.Param2S_Label.Text = "s"
        Me.Param2S_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PMNV_Label
        '
        Me.PMNV_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.PMNV_Label.Location = New System.Drawing.Point(244, 256)
        Me.PMNV_Label.Name = "PMNV_Label"
        Me.PMNV_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PMNV_Label.Size = New System.Drawing.Size(17, 31)
        Me.PMNV_Label.TabIndex = 113
        Me.PMNV_Label.Text = "V"
        Me.PMNV_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PMN_Label
        '
        Me.PMN_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.PMN_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PMN_Label.Location = New System.Drawing.Point(71, 256)
        Me.PMN_Label.Name = "PMN_Label"
        Me.PMN_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PMN_Label.Size = New System.Drawing.Size(129, 31)
        Me.PMN_Label.TabIndex = 112
        Me.PMN_Label.Text = "P-Mode Minimum"
        Me.PMN_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PMN_NumericUpDown
        '
        Me.PMN_NumericUpDown.DecimalPlaces = 2
        Me.PMN_NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.PMN_NumericUpDown.Location = New System.Drawing.Point(201, 263)
        Me.PMN_NumericUpDown.Maximum = New Decimal(New Integer() {4000, 0, 0, 196608})
        Me.PMN_NumericUpDown.Name = "PMN_NumericUpDown"
        Me.PMN_NumericUpDown.Size = New System.Drawing.Size(44, 20)
        Me.PMN_NumericUpDown.TabIndex = 111
        Me.PMN_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PMXV_Label
        '
        Me.PMXV_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.PMXV_Label.Location = New System.Drawing.Point(244, 286)
        Me.PMXV_Label.Name = "PMXV_Label"
        Me.PMXV_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PMXV_Label.Size = New System.Drawing.Size(17, 31)
        Me.PMXV_Label.TabIndex = 116
        Me.PMXV_Label.Text = "V"
        Me.PMXV_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PMX_Label
        '
        Me.PMX_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.PMX_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PMX_Label.Location = New System.Drawing.Point(71, 286)
        Me.PMX_Label.Name = "PMX_Label"
        Me.PMX_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PMX_Label.Size = New System.Drawing.Size(129, 31)
        Me.PMX_Label.TabIndex = 115
        Me.PMX_Label.Text = "P-Mode Maximum"
        Me.PMX_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PMX_NumericUpDown
        '
        Me.PMX_NumericUpDown.DecimalPlaces = 2
        Me.PMX_NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.PMX_NumericUpDown.Location = New System.Drawing.Point(201, 293)
        Me.PMX_NumericUpDown.Maximum = New Decimal(New Integer() {5000, 0, 0, 196608})
        Me.PMX_NumericUpDown.Minimum = New Decimal(New Integer() {1000, 0, 0, 196608})
        Me.PMX_NumericUpDown.Name = "PMX_NumericUpDown"
        Me.PMX_NumericUpDown.Size = New System.Drawing.Size(44, 20)
        Me.PMX_NumericUpDown.TabIndex = 114
        Me.PMX_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PMX_NumericUpDown.Value = New Decimal(New Integer() {5000, 0, 0, 196608})
        '
        'SMNV_Label
        '
        Me.SMNV_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.SMNV_Label.Location = New System.Drawing.Point(470, 257)
        Me.SMNV_Label.Name = "SMNV_Label"
        Me.SMNV_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SMNV_Label.Size = New System.Drawing.Size(17, 31)
        Me.SMNV_Label.TabIndex = 119
        Me.SMNV_Label.Text = "V"
        Me.SMNV_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SMN_Label
        '
        Me.SMN_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.SMN_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SMN_Label.Location = New System.Drawing.Point(295, 256)
        Me.SMN_Label.Name = "SMN_Label"
        Me.SMN_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SMN_Label.Size = New System.Drawing.Size(129, 31)
        Me.SMN_Label.TabIndex = 118
        Me.SMN_Label.Text = "S-Mode Minimum"
        Me.SMN_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SMN_NumericUpDown
        '
        Me.SMN_NumericUpDown.DecimalPlaces = 2
        Me.SMN_NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.SMN_NumericUpDown.Location = New System.Drawing.Point(425, 264)
        Me.SMN_NumericUpDown.Maximum = New Decimal(New Integer() {4000, 0, 0, 196608})
        Me.SMN_NumericUpDown.Name = "SMN_NumericUpDown"
        Me.SMN_NumericUpDown.Size = New System.Drawing.Size(44, 20)
        Me.SMN_NumericUpDown.TabIndex = 117
        Me.SMN_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SMXV_Label
        '
        Me.SMXV_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.SMXV_Label.Location = New System.Drawing.Point(470, 286)
        Me.SMXV_Label.Name = "SMXV_Label"
        Me.SMXV_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SMXV_Label.Size = New System.Drawing.Size(17, 31)
        Me.SMXV_Label.TabIndex = 122
        Me.SMXV_Label.Text = "V"
        Me.SMXV_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SMX_Label
        '
        Me.SMX_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.SMX_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SMX_Label.Location = New System.Drawing.Point(295, 286)
        Me.SMX_Label.Name = "SMX_Label"
        Me.SMX_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SMX_Label.Size = New System.Drawing.Size(129, 31)
        Me.SMX_Label.TabIndex = 121
        Me.SMX_Label.Text = "S-Mode Maximum"
        Me.SMX_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SMX_NumericUpDown
        '
        Me.SMX_NumericUpDown.DecimalPlaces = 2
        Me.SMX_NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.SMX_NumericUpDown.Location = New System.Drawing.Point(425, 293)
        Me.SMX_NumericUpDown.Maximum = New Decimal(New Integer() {5000, 0, 0, 196608})
        Me.SMX_NumericUpDown.Minimum = New Decimal(New Integer() {1000, 0, 0, 196608})
        Me.SMX_NumericUpDown.Name = "SMX_NumericUpDown"
        Me.SMX_NumericUpDown.Size = New System.Drawing.Size(44, 20)
        Me.SMX_NumericUpDown.TabIndex = 120
        Me.SMX_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SMX_NumericUpDown.Value = New Decimal(New Integer() {5000, 0, 0, 196608})
        '
        'PGain_Label
        '
        Me.PGain_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.PGain_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.PGain_Label.Location = New System.Drawing.Point(37, 323)
        Me.PGain_Label.Name = "PGain_Label"
        Me.PGain_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PGain_Label.Size = New System.Drawing.Size(127, 31)
        Me.PGain_Label.TabIndex = 124
        Me.PGain_Label.Text = "Proportional Gain"
        Me.PGain_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PG_NumericUpDown
        '
        Me.PG_NumericUpDown.DecimalPlaces = 1
        Me.PG_NumericUpDown.Location = New System.Drawing.Point(165, 331)
        Me.PG_NumericUpDown.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.PG_NumericUpDown.Name = "PG_NumericUpDown"
        Me.PG_NumericUpDown.Size = New System.Drawing.Size(43, 20)
        Me.PG_NumericUpDown.TabIndex = 123
        Me.PG_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PG_NumericUpDown.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'IGain_Label
        '
        Me.IGain_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.IGain_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.IGain_Label.Location = New System.Drawing.Point(216, 323)
        Me.IGain_Label.Name = "IGain_Label"
        Me.IGain_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IGain_Label.Size = New System.Drawing.Size(96, 31)
        Me.IGain_Label.TabIndex = 127
        Me.IGain_Label.Text = "Integral Gain"
        Me.IGain_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IG_NumericUpDown
        '
        Me.IG_NumericUpDown.DecimalPlaces = 1
        Me.IG_NumericUpDown.Location = New System.Drawing.Point(313, 331)
        Me.IG_NumericUpDown.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.IG_NumericUpDown.Name = "IG_NumericUpDown"
        Me.IG_NumericUpDown.Size = New System.Drawing.Size(43, 20)
        Me.IG_NumericUpDown.TabIndex = 126
        Me.IG_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.IG_NumericUpDown.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'DGain_Label
        '
        Me.DGain_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.DGain_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.DGain_Label.Location = New System.Drawing.Point(370, 323)
        Me.DGain_Label.Name = "DGain_Label"
        Me.DGain_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DGain_Label.Size = New System.Drawing.Size(111, 31)
        Me.DGain_Label.TabIndex = 130
        Me.DGain_Label.Text = "Differential Gain"
        Me.DGain_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DG_NumericUpDown
        '
        Me.DG_NumericUpDown.DecimalPlaces = 1
        Me.DG_NumericUpDown.Location = New System.Drawing.Point(481, 330)
        Me.DG_NumericUpDown.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.DG_NumericUpDown.Name = "DG_NumericUpDown"
        Me.DG_NumericUpDown.Size = New System.Drawing.Size(43, 20)
        Me.DG_NumericUpDown.TabIndex = 129
        Me.DG_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Parameters_Effect_Label
        '
        Me.Parameters_Effect_Label.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Parameters_Effect_Label.Location = New System.Drawing.Point(40, 152)
        Me.Parameters_Effect_Label.Name = "Parameters_Effect_Label"
        Me.Parameters_Effect_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Parameters_Effect_Label.Size = New System.Drawing.Size(487, 31)
        Me.Parameters_Effect_Label.TabIndex = 132
        Me.Parameters_Effect_Label.Text = "(Changes to parameters below take effect immediately upon Click)"
        Me.Parameters_Effect_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Param1_Diag_Label
        '
        Me.Param1_Diag_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Param1_Diag_Label.ForeColor = System.Drawing.Color.Black
        Me.Param1_Diag_Label.Location = New System.Drawing.Point(162, 486)
        Me.Param1_Diag_Label.Name = "Param1_Diag_Label"
        Me.Param1_Diag_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Param1_Diag_Label.Size = New System.Drawing.Size(71, 31)
        Me.Param1_Diag_Label.TabIndex = 134
        Me.Param1_Diag_Label.Text = " Param 1"
        Me.Param1_Diag_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_Param1
        '
        Me.TextBox_Param1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox_Param1.Location = New System.Drawing.Point(234, 492)
        Me.TextBox_Param1.Name = "TextBox_Param1"
        Me.TextBox_Param1.ReadOnly = True
        Me.TextBox_Param1.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_Param1.TabIndex = 135
        Me.TextBox_Param1.Text = "0"
        Me.TextBox_Param1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_Param2
        '
        Me.TextBox_Param2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox_Param2.Location = New System.Drawing.Point(358, 492)
        Me.TextBox_Param2.Name = "TextBox_Param2"
        Me.TextBox_Param2.ReadOnly = True
        Me.TextBox_Param2.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_Param2.TabIndex = 137
        Me.TextBox_Param2.Text = "0"
        Me.TextBox_Param2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Param2_Diag_Label
        '
        Me.Param2_Diag_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Param2_Diag_Label.ForeColor = System.Drawing.Color.Black
        Me.Param2_Diag_Label.Location = New System.Drawing.Point(286, 486)
        Me.Param2_Diag_Label.Name = "Param2_Diag_Label"
        Me.Param2_Diag_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Param2_Diag_Label.Size = New System.Drawing.Size(71, 31)
        Me.Param2_Diag_Label.TabIndex = 136
        Me.Param2_Diag_Label.Text = " Param 2"
        Me.Param2_Diag_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_Param3
        '
        Me.TextBox_Param3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox_Param3.Location = New System.Drawing.Point(482, 492)
        Me.TextBox_Param3.Name = "TextBox_Param3"
        Me.TextBox_Param3.ReadOnly = True
        Me.TextBox_Param3.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_Param3.TabIndex = 139
        Me.TextBox_Param3.Text = "0"
        Me.TextBox_Param3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Param3_Diag_Label
        '
        Me.Param3_Diag_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Param3_Diag_Label.ForeColor = System.Drawing.Color.Black
        Me.Param3_Diag_Label.Location = New System.Drawing.Point(414, 486)
        Me.Param3_Diag_Label.Name = "Param3_Diag_Label"
        Me.Param3_Diag_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Param3_Diag_Label.Size = New System.Drawing.Size(67, 31)
        Me.Param3_Diag_Label.TabIndex = 138
        Me.Param3_Diag_Label.Text = " Param 3"
        Me.Param3_Diag_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_Command
        '
        Me.TextBox_Command.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox_Command.Location = New System.Drawing.Point(110, 492)
        Me.TextBox_Command.Name = "TextBox_Command"
        Me.TextBox_Command.ReadOnly = True
        Me.TextBox_Command.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_Command.TabIndex = 141
        Me.TextBox_Command.Text = "0"
        Me.TextBox_Command.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Command_Label
        '
        Me.Command_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Command_Label.ForeColor = System.Drawing.Color.Black
        Me.Command_Label.Location = New System.Drawing.Point(32, 486)
        Me.Command_Label.Name = "Command_Label"
        Me.Command_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command_Label.Size = New System.Drawing.Size(77, 31)
        Me.Command_Label.TabIndex = 140
        Me.Command_Label.Text = "Command"
        Me.Command_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Message_Label1
        '
        Me.Message_Label1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Message_Label1.ForeColor = System.Drawing.Color.Black
        Me.Message_Label1.Location = New System.Drawing.Point(102, 448)
        Me.Message_Label1.Name = "Message_Label1"
        Me.Message_Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Message_Label1.Size = New System.Drawing.Size(166, 31)
        Me.Message_Label1.TabIndex = 143
        Me.Message_Label1.Text = "Firmware Directive Sent:"
        Me.Message_Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Message_Textbox1
        '
        Me.Message_Textbox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Message_Textbox1.Location = New System.Drawing.Point(274, 454)
        Me.Message_Textbox1.Name = "Message_Textbox1"
        Me.Message_Textbox1.ReadOnly = True
        Me.Message_Textbox1.Size = New System.Drawing.Size(184, 20)
        Me.Message_Textbox1.TabIndex = 144
        Me.Message_Textbox1.Text = "None so far. ;-)"
        '
        'Diagnostic_Readouts_Label
        '
        Me.Diagnostic_Readouts_Label.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Diagnostic_Readouts_Label.Location = New System.Drawing.Point(159, 413)
        Me.Diagnostic_Readouts_Label.Name = "Diagnostic_Readouts_Label"
        Me.Diagnostic_Readouts_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Diagnostic_Readouts_Label.Size = New System.Drawing.Size(257, 31)
        Me.Diagnostic_Readouts_Label.TabIndex = 142
        Me.Diagnostic_Readouts_Label.Text = "Diagnostic Readouts"
        Me.Diagnostic_Readouts_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lock_Side_Label
        '
        Me.Lock_Side_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Lock_Side_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lock_Side_Label.Location = New System.Drawing.Point(77, 218)
        Me.Lock_Side_Label.Name = "Lock_Side_Label"
        Me.Lock_Side_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lock_Side_Label.Size = New System.Drawing.Size(80, 31)
        Me.Lock_Side_Label.TabIndex = 148
        Me.Lock_Side_Label.Text = "Lock Side"
        Me.Lock_Side_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Lock_Side
        '
        Me.ComboBox_Lock_Side.FormattingEnabled = True
        Me.ComboBox_Lock_Side.Items.AddRange(New Object() {"Red (Longer)", "Blue (Shorter)"})
        Me.ComboBox_Lock_Side.Location = New System.Drawing.Point(158, 224)
        Me.ComboBox_Lock_Side.MaximumSize = New System.Drawing.Size(100, 0)
        Me.ComboBox_Lock_Side.Name = "ComboBox_Lock_Side"
        Me.ComboBox_Lock_Side.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox_Lock_Side.TabIndex = 149
        Me.ComboBox_Lock_Side.Text = "Red (Longer)"
        '
        'ComboBox_Lock_Type
        '
        Me.ComboBox_Lock_Type.FormattingEnabled = True
        Me.ComboBox_Lock_Type.Items.AddRange(New Object() {"Frequency", "Intensity P-Mode", "Intensity S-Mode"})
        Me.ComboBox_Lock_Type.Location = New System.Drawing.Point(158, 194)
        Me.ComboBox_Lock_Type.MaximumSize = New System.Drawing.Size(102, 0)
        Me.ComboBox_Lock_Type.Name = "ComboBox_Lock_Type"
        Me.ComboBox_Lock_Type.Size = New System.Drawing.Size(102, 21)
        Me.ComboBox_Lock_Type.TabIndex = 151
        Me.ComboBox_Lock_Type.Text = "Frequency"
        '
        'Lock_Type_Label
        '
        Me.Lock_Type_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Lock_Type_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lock_Type_Label.Location = New System.Drawing.Point(78, 188)
        Me.Lock_Type_Label.Name = "Lock_Type_Label"
        Me.Lock_Type_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lock_Type_Label.Size = New System.Drawing.Size(80, 31)
        Me.Lock_Type_Label.TabIndex = 150
        Me.Lock_Type_Label.Text = "Lock Type"
        Me.Lock_Type_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Offset_Label
        '
        Me.Offset_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Offset_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Offset_Label.Location = New System.Drawing.Point(289, 188)
        Me.Offset_Label.Name = "Offset_Label"
        Me.Offset_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Offset_Label.Size = New System.Drawing.Size(118, 31)
        Me.Offset_Label.TabIndex = 153
        Me.Offset_Label.Text = "Mode Offset"
        Me.Offset_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Offset_NumericUpDown
        '
        Me.Offset_NumericUpDown.DecimalPlaces = 2
        Me.Offset_NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.Offset_NumericUpDown.Location = New System.Drawing.Point(409, 195)
        Me.Offset_NumericUpDown.Maximum = New Decimal(New Integer() {250, 0, 0, 131072})
        Me.Offset_NumericUpDown.Minimum = New Decimal(New Integer() {250, 0, 0, -2147352576})
        Me.Offset_NumericUpDown.Name = "Offset_NumericUpDown"
        Me.Offset_NumericUpDown.Size = New System.Drawing.Size(48, 20)
        Me.Offset_NumericUpDown.TabIndex = 152
        Me.Offset_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Offset_Units_Label
        '
        Me.Offset_Units_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Offset_Units_Label.Location = New System.Drawing.Point(460, 188)
        Me.Offset_Units_Label.Name = "Offset_Units_Label"
        Me.Offset_Units_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Offset_Units_Label.Size = New System.Drawing.Size(18, 31)
        Me.Offset_Units_Label.TabIndex = 154
        Me.Offset_Units_Label.Text = "V"
        Me.Offset_Units_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Intensity_Units_Label
        '
        Me.Intensity_Units_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Intensity_Units_Label.Location = New System.Drawing.Point(460, 218)
        Me.Intensity_Units_Label.Name = "Intensity_Units_Label"
        Me.Intensity_Units_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Intensity_Units_Label.Size = New System.Drawing.Size(20, 31)
        Me.Intensity_Units_Label.TabIndex = 157
        Me.Intensity_Units_Label.Text = "V"
        Me.Intensity_Units_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Intensity_Label
        '
        Me.Intensity_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Intensity_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Intensity_Label.Location = New System.Drawing.Point(292, 218)
        Me.Intensity_Label.Name = "Intensity_Label"
        Me.Intensity_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Intensity_Label.Size = New System.Drawing.Size(115, 31)
        Me.Intensity_Label.TabIndex = 156
        Me.Intensity_Label.Text = "Reference Level"
        Me.Intensity_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Intensity_NumericUpDown
        '
        Me.Intensity_NumericUpDown.DecimalPlaces = 2
        Me.Intensity_NumericUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.Intensity_NumericUpDown.Location = New System.Drawing.Point(409, 225)
        Me.Intensity_NumericUpDown.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Intensity_NumericUpDown.Name = "Intensity_NumericUpDown"
        Me.Intensity_NumericUpDown.Size = New System.Drawing.Size(48, 20)
        Me.Intensity_NumericUpDown.TabIndex = 155
        Me.Intensity_NumericUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Intensity_NumericUpDown.Value = New Decimal(New Integer() {25, 0, 0, 65536})
        '
        'Load_User_Parameters_Button
        '
        Me.Load_User_Parameters_Button.AccessibleDescription = ""
        Me.Load_User_Parameters_Button.AccessibleName = ""
        Me.Load_User_Parameters_Button.BackgroundImage = My.Resources.Resources.InActiveButton4
        Me.Load_User_Parameters_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Load_User_Parameters_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Load_User_Parameters_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Load_User_Parameters_Button.Location = New System.Drawing.Point(211, 373)
        Me.Load_User_Parameters_Button.Name = "Load_User_Parameters_Button"
        Me.Load_User_Parameters_Button.Size = New System.Drawing.Size(150, 23)
        Me.Load_User_Parameters_Button.TabIndex = 147
        Me.Load_User_Parameters_Button.Text = "Load User Paremeters"
        '
        'Save_User_Parameters_Button
        '
        Me.Save_User_Parameters_Button.AccessibleDescription = ""
        Me.Save_User_Parameters_Button.AccessibleName = ""
        Me.Save_User_Parameters_Button.BackgroundImage = My.Resources.Resources.InActiveButton4
        Me.Save_User_Parameters_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Save_User_Parameters_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Save_User_Parameters_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Save_User_Parameters_Button.Location = New System.Drawing.Point(376, 373)
        Me.Save_User_Parameters_Button.Name = "Save_User_Parameters_Button"
        Me.Save_User_Parameters_Button.Size = New System.Drawing.Size(150, 23)
        Me.Save_User_Parameters_Button.TabIndex = 146
        Me.Save_User_Parameters_Button.Text = "Save User Parameters"
        '
        'Send_State_Parameters_Button
        '
        Me.Send_State_Parameters_Button.AccessibleDescription = ""
        Me.Send_State_Parameters_Button.AccessibleName = ""
        Me.Send_State_Parameters_Button.BackColor = System.Drawing.SystemColors.Control
        Me.Send_State_Parameters_Button.BackgroundImage = My.Resources.Resources.InActiveButton4
        Me.Send_State_Parameters_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Send_State_Parameters_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Send_State_Parameters_Button.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Send_State_Parameters_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Send_State_Parameters_Button.Location = New System.Drawing.Point(128, 112)
        Me.Send_State_Parameters_Button.Name = "Send_State_Parameters_Button"
        Me.Send_State_Parameters_Button.Size = New System.Drawing.Size(143, 23)
        Me.Send_State_Parameters_Button.TabIndex = 145
        Me.Send_State_Parameters_Button.Text = "Send State Parameters"
        Me.Send_State_Parameters_Button.UseVisualStyleBackColor = False
        '
        'Load_Default_Parameters_Button
        '
        Me.Load_Default_Parameters_Button.AccessibleDescription = ""
        Me.Load_Default_Parameters_Button.AccessibleName = ""
        Me.Load_Default_Parameters_Button.BackgroundImage = My.Resources.Resources.InActiveButton4
        Me.Load_Default_Parameters_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Load_Default_Parameters_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Load_Default_Parameters_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Load_Default_Parameters_Button.Location = New System.Drawing.Point(45, 373)
        Me.Load_Default_Parameters_Button.Name = "Load_Default_Parameters_Button"
        Me.Load_Default_Parameters_Button.Size = New System.Drawing.Size(150, 23)
        Me.Load_Default_Parameters_Button.TabIndex = 131
        Me.Load_Default_Parameters_Button.Text = "Load Default Paremeters"
        '
        'Send_State_Change_Button
        '
        Me.Send_State_Change_Button.AccessibleDescription = ""
        Me.Send_State_Change_Button.AccessibleName = ""
        Me.Send_State_Change_Button.BackColor = System.Drawing.SystemColors.Control
        Me.Send_State_Change_Button.BackgroundImage = My.Resources.Resources.InActiveButton4
        Me.Send_State_Change_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Send_State_Change_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Send_State_Change_Button.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Send_State_Change_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Send_State_Change_Button.Location = New System.Drawing.Point(298, 112)
        Me.Send_State_Change_Button.Name = "Send_State_Change_Button"
        Me.Send_State_Change_Button.Size = New System.Drawing.Size(143, 23)
        Me.Send_State_Change_Button.TabIndex = 108
        Me.Send_State_Change_Button.Text = "Send State Change"
        Me.Send_State_Change_Button.UseVisualStyleBackColor = False
        '
        'Command_Close_Button
        '
        Me.Command_Close_Button.AccessibleDescription = ""
        Me.Command_Close_Button.AccessibleName = ""
        Me.Command_Close_Button.BackgroundImage = My.Resources.Resources.InActiveButton4
        Me.Command_Close_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Command_Close_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Command_Close_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Command_Close_Button.Location = New System.Drawing.Point(235, 582)
        Me.Command_Close_Button.Name = "Command_Close_Button"
        Me.Command_Close_Button.Size = New System.Drawing.Size(100, 23)
        Me.Command_Close_Button.TabIndex = 107
        Me.Command_Close_Button.Text = "Close"
        '
        'TextBox_Value0
        '
        Me.TextBox_Value0.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox_Value0.Location = New System.Drawing.Point(110, 532)
        Me.TextBox_Value0.Name = "TextBox_Value0"
        Me.TextBox_Value0.ReadOnly = True
        Me.TextBox_Value0.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_Value0.TabIndex = 165
        Me.TextBox_Value0.Text = "0"
        Me.TextBox_Value0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Value0_Label
        '
        Me.Value0_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Value0_Label.ForeColor = System.Drawing.Color.Black
        Me.Value0_Label.Location = New System.Drawing.Point(32, 526)
        Me.Value0_Label.Name = "Value0_Label"
        Me.Value0_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Value0_Label.Size = New System.Drawing.Size(77, 31)
        Me.Value0_Label.TabIndex = 164
        Me.Value0_Label.Text = "Value 0"
        Me.Value0_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_Value3
        '
        Me.TextBox_Value3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox_Value3.Location = New System.Drawing.Point(482, 532)
        Me.TextBox_Value3.Name = "TextBox_Value3"
        Me.TextBox_Value3.ReadOnly = True
        Me.TextBox_Value3.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_Value3.TabIndex = 163
        Me.TextBox_Value3.Text = "0"
        Me.TextBox_Value3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Value3_Label
        '
        Me.Value3_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Value3_Label.ForeColor = System.Drawing.Color.Black
        Me.Value3_Label.Location = New System.Drawing.Point(414, 526)
        Me.Value3_Label.Name = "Value3_Label"
        Me.Value3_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Value3_Label.Size = New System.Drawing.Size(67, 31)
        Me.Value3_Label.TabIndex = 162
        Me.Value3_Label.Text = "Value 3"
        Me.Value3_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_Value2
        '
        Me.TextBox_Value2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox_Value2.Location = New System.Drawing.Point(358, 532)
        Me.TextBox_Value2.Name = "TextBox_Value2"
        Me.TextBox_Value2.ReadOnly = True
        Me.TextBox_Value2.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_Value2.TabIndex = 161
        Me.TextBox_Value2.Text = "0"
        Me.TextBox_Value2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Value2_Label
        '
        Me.Value2_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Value2_Label.ForeColor = System.Drawing.Color.Black
        Me.Value2_Label.Location = New System.Drawing.Point(286, 526)
        Me.Value2_Label.Name = "Value2_Label"
        Me.Value2_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Value2_Label.Size = New System.Drawing.Size(71, 31)
        Me.Value2_Label.TabIndex = 160
        Me.Value2_Label.Text = "Value 2"
        Me.Value2_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_Value1
        '
        Me.TextBox_Value1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TextBox_Value1.Location = New System.Drawing.Point(234, 532)
        Me.TextBox_Value1.Name = "TextBox_Value1"
        Me.TextBox_Value1.ReadOnly = True
        Me.TextBox_Value1.Size = New System.Drawing.Size(49, 20)
        Me.TextBox_Value1.TabIndex = 159
        Me.TextBox_Value1.Text = "0"
        Me.TextBox_Value1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Value1_Label
        '
        Me.Value1_Label.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Value1_Label.ForeColor = System.Drawing.Color.Black
        Me.Value1_Label.Location = New System.Drawing.Point(162, 526)
        Me.Value1_Label.Name = "Value1_Label"
        Me.Value1_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Value1_Label.Size = New System.Drawing.Size(71, 31)
        Me.Value1_Label.TabIndex = 158
        Me.Value1_Label.Text = "Value 1"
        Me.Value1_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Command
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(569, 635)
        Me.Controls.Add(Me.TextBox_Value0)
        Me.Controls.Add(Me.Value0_Label)
        Me.Controls.Add(Me.TextBox_Value3)
        Me.Controls.Add(Me.Value3_Label)
        Me.Controls.Add(Me.TextBox_Value2)
        Me.Controls.Add(Me.Value2_Label)
        Me.Controls.Add(Me.TextBox_Value1)
        Me.Controls.Add(Me.Value1_Label)
        Me.Controls.Add(Me.Intensity_Units_Label)
        Me.Controls.Add(Me.Intensity_Label)
        Me.Controls.Add(Me.Intensity_NumericUpDown)
        Me.Controls.Add(Me.Offset_Units_Label)
        Me.Controls.Add(Me.Offset_Label)
        Me.Controls.Add(Me.Offset_NumericUpDown)
        Me.Controls.Add(Me.ComboBox_Lock_Type)
        Me.Controls.Add(Me.Lock_Type_Label)
        Me.Controls.Add(Me.ComboBox_Lock_Side)
        Me.Controls.Add(Me.Lock_Side_Label)
        Me.Controls.Add(Me.Load_User_Parameters_Button)
        Me.Controls.Add(Me.Save_User_Parameters_Button)
        Me.Controls.Add(Me.Send_State_Parameters_Button)
        Me.Controls.Add(Me.Message_Textbox1)
        Me.Controls.Add(Me.Message_Label1)
        Me.Controls.Add(Me.Diagnostic_Readouts_Label)
        Me.Controls.Add(Me.TextBox_Command)
        Me.Controls.Add(Me.Command_Label)
        Me.Controls.Add(Me.TextBox_Param3)
        Me.Controls.Add(Me.Param3_Diag_Label)
        Me.Controls.Add(Me.TextBox_Param2)
        Me.Controls.Add(Me.Param2_Diag_Label)
        Me.Controls.Add(Me.TextBox_Param1)
        Me.Controls.Add(Me.Param1_Diag_Label)
        Me.Controls.Add(Me.Parameters_Effect_Label)
        Me.Controls.Add(Me.Load_Default_Parameters_Button)
        Me.Controls.Add(Me.DGain_Label)
        Me.Controls.Add(Me.DG_NumericUpDown)
        Me.Controls.Add(Me.IGain_Label)
        Me.Controls.Add(Me.IG_NumericUpDown)
        Me.Controls.Add(Me.PGain_Label)
        Me.Controls.Add(Me.PG_NumericUpDown)
        Me.Controls.Add(Me.SMXV_Label)
        Me.Controls.Add(Me.SMX_Label)
        Me.Controls.Add(Me.SMX_NumericUpDown)
        Me.Controls.Add(Me.SMNV_Label)
        Me.Controls.Add(Me.SMN_Label)
        Me.Controls.Add(Me.SMN_NumericUpDown)
        Me.Controls.Add(Me.PMXV_Label)
        Me.Controls.Add(Me.PMX_Label)
        Me.Controls.Add(Me.PMX_NumericUpDown)
        Me.Controls.Add(Me.PMNV_Label)
        Me.Controls.Add(Me.PMN_Label)
        Me.Controls.Add(Me.PMN_NumericUpDown)
        Me.Controls.Add(Me.Param2S_Label)
        Me.Controls.Add(Me.Param1S_Label)
        Me.Controls.Add(Me.Send_State_Change_Button)
        Me.Controls.Add(Me.Command_Close_Button)
        Me.Controls.Add(Me.Param2_Label)
        Me.Controls.Add(Me.Param2_NumericUpDown)
        Me.Controls.Add(Me.Param1_Label)
        Me.Controls.Add(Me.Param1_NumericUpDown)
        Me.Controls.Add(Me.ComboBox_State)
        Me.Controls.Add(Me.State_Command_Label)
        Me.Controls.Add(Me.Warning_Label)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Command"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Laser Firmware Hacking"
        CType(Me.Param1_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Param2_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PMN_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PMX_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SMN_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SMX_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PG_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IG_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Offset_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Intensity_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Warning_Label As System.Windows.Forms.Label
    Friend WithEvents ComboBox_State As System.Windows.Forms.ComboBox
    Friend WithEvents State_Command_Label As System.Windows.Forms.Label
    Friend WithEvents Param1_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Param1_Label As System.Windows.Forms.Label
    Friend WithEvents Param2_Label As System.Windows.Forms.Label
    Friend WithEvents Param2_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Send_State_Change_Button As System.Windows.Forms.Button
    Friend WithEvents Command_Close_Button As System.Windows.Forms.Button
    Friend WithEvents Param1S_Label As System.Windows.Forms.Label
    Friend WithEvents Param2S_Label As System.Windows.Forms.Label
    Friend WithEvents PMNV_Label As System.Windows.Forms.Label
    Friend WithEvents PMN_Label As System.Windows.Forms.Label
    Friend WithEvents PMN_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents PMXV_Label As System.Windows.Forms.Label
    Friend WithEvents PMX_Label As System.Windows.Forms.Label
    Friend WithEvents PMX_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents SMNV_Label As System.Windows.Forms.Label
    Friend WithEvents SMN_Label As System.Windows.Forms.Label
    Friend WithEvents SMN_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents SMXV_Label As System.Windows.Forms.Label
    Friend WithEvents SMX_Label As System.Windows.Forms.Label
    Friend WithEvents SMX_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents PGain_Label As System.Windows.Forms.Label
    Friend WithEvents PG_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents IGain_Label As System.Windows.Forms.Label
    Friend WithEvents IG_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents DGain_Label As System.Windows.Forms.Label
    Friend WithEvents DG_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Load_Default_Parameters_Button As System.Windows.Forms.Button
    Friend WithEvents Parameters_Effect_Label As System.Windows.Forms.Label
    Friend WithEvents Param1_Diag_Label As System.Windows.Forms.Label
    Friend WithEvents TextBox_Param1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Param2 As System.Windows.Forms.TextBox
    Friend WithEvents Param2_Diag_Label As System.Windows.Forms.Label
    Friend WithEvents TextBox_Param3 As System.Windows.Forms.TextBox
    Friend WithEvents Param3_Diag_Label As System.Windows.Forms.Label
    Friend WithEvents TextBox_Command As System.Windows.Forms.TextBox
    Friend WithEvents Command_Label As System.Windows.Forms.Label
    Friend WithEvents Message_Label1 As System.Windows.Forms.Label
    Friend WithEvents Message_Textbox1 As System.Windows.Forms.TextBox
    Friend WithEvents Send_State_Parameters_Button As System.Windows.Forms.Button
    Friend WithEvents Save_User_Parameters_Button As System.Windows.Forms.Button
    Friend WithEvents Diagnostic_Readouts_Label As System.Windows.Forms.Label
    Friend WithEvents Load_User_Parameters_Button As System.Windows.Forms.Button
    Friend WithEvents Lock_Side_Label As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Lock_Side As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Lock_Type As System.Windows.Forms.ComboBox
    Friend WithEvents Lock_Type_Label As System.Windows.Forms.Label
    Friend WithEvents Offset_Label As System.Windows.Forms.Label
    Friend WithEvents Offset_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Offset_Units_Label As System.Windows.Forms.Label
    Friend WithEvents Intensity_Units_Label As System.Windows.Forms.Label
    Friend WithEvents Intensity_Label As System.Windows.Forms.Label
    Friend WithEvents Intensity_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox_Value0 As System.Windows.Forms.TextBox
    Friend WithEvents Value0_Label As System.Windows.Forms.Label
    Friend WithEvents TextBox_Value3 As System.Windows.Forms.TextBox
    Friend WithEvents Value3_Label As System.Windows.Forms.Label
    Friend WithEvents TextBox_Value2 As System.Windows.Forms.TextBox
    Friend WithEvents Value2_Label As System.Windows.Forms.Label
    Friend WithEvents TextBox_Value1 As System.Windows.Forms.TextBox
    Friend WithEvents Value1_Label As System.Windows.Forms.Label
End Class
