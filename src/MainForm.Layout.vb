Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO.Ports
Imports System
Imports System.Threading
Imports System.Threading.Timer

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Windows Form Designer generated code
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        resources = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.Averaging_Label = New System.Windows.Forms.Label
        Me.AverageLabel = New System.Windows.Forms.Label
        Me.SimulationTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Graph_Label = New System.Windows.Forms.Label
        Me.Compression_Label = New System.Windows.Forms.Label
        Me.NumericUpDown_Scale = New System.Windows.Forms.NumericUpDown
        Me.ComboBox_Range = New System.Windows.Forms.ComboBox
        Me.Label_Range = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Logfile_Text = New System.Windows.Forms.Label
        Me.Logfile_Label = New System.Windows.Forms.Label
        Me.RangeUnits = New System.Windows.Forms.Label
        Me.Graph_Averaging_CheckBox = New System.Windows.Forms.CheckBox
        Me.Pmode_V_Label = New System.Windows.Forms.Label
        Me.Pmode_Label = New System.Windows.Forms.Label
        Me.Pmode_Value = New System.Windows.Forms.Label
        Me.Smode_V_Label = New System.Windows.Forms.Label
        Me.Smode_Label = New System.Windows.Forms.Label
        Me.Smode_Value = New System.Windows.Forms.Label
        Me.Loop_Difference_V_Label = New System.Windows.Forms.Label
        Me.Loop_Difference_Label = New System.Windows.Forms.Label
        Me.Loop_Difference_Value = New System.Windows.Forms.Label
        Me.Heater_Drive_Percent_Label = New System.Windows.Forms.Label
        Me.Heater_Drive_Label = New System.Windows.Forms.Label
        Me.Heater_Drive_Value = New System.Windows.Forms.Label
        Me.State_Label = New System.Windows.Forms.Label
        Me.State_Value = New System.Windows.Forms.Label
        Me.Total_Time_Label = New System.Windows.Forms.Label
        Me.Total_Time_Value = New System.Windows.Forms.Label
        Me.Time_Locked_Label = New System.Windows.Forms.Label
        Me.Time_Locked = New System.Windows.Forms.Label
        Me.ValueDisplay = New System.Windows.Forms.Label
        Me.UnitLabel = New System.Windows.Forms.Label
        Me.Error_LED = New System.Windows.Forms.TextBox
        Me.Locked_LED = New System.Windows.Forms.TextBox
        Me.Heater_LED = New System.Windows.Forms.TextBox
        Me.Loop_Difference_LED = New System.Windows.Forms.TextBox
        Me.Pmode_LED = New System.Windows.Forms.TextBox
        Me.Smode_LED = New System.Windows.Forms.TextBox
        Me.Pmode_LED_Label = New System.Windows.Forms.Label
        Me.Smode_LED_Label = New System.Windows.Forms.Label
        Me.Loop_Diff_Label = New System.Windows.Forms.Label
        Me.Htr_Drive_Label = New System.Windows.Forms.Label
        Me.Locked_Label = New System.Windows.Forms.Label
        Me.Error_Label = New System.Windows.Forms.Label
        Me.Laser_Name_Label = New System.Windows.Forms.Label
        Me.Lock_Type_Label = New System.Windows.Forms.Label
        Me.Lock_Type_Value = New System.Windows.Forms.Label
        Me.Lock_Side_Label = New System.Windows.Forms.Label
        Me.Lock_Side_Value = New System.Windows.Forms.Label
        Me.Offset_Intensity_Label = New System.Windows.Forms.Label
        Me.Offset_Intensity_Value = New System.Windows.Forms.Label
        Me.Offset_Intensity_V_Label = New System.Windows.Forms.Label
        Me.Grid_Seconds_Label = New System.Windows.Forms.Label
        Me.Axis_Label_Samples = New System.Windows.Forms.Label
        Me.YAxis_Label = New System.Windows.Forms.Button
        Me.Emoticon = New System.Windows.Forms.Button
        Me.Capture_Button = New System.Windows.Forms.Button
        Me.Heater_Button = New System.Windows.Forms.Button
        Me.GraphControl = New System.Windows.Forms.Button
        Me.Suspend = New System.Windows.Forms.Button
        Me.Loop_Difference_Button = New System.Windows.Forms.Button
        Me.Pmode_Button = New System.Windows.Forms.Button
        Me.ZeroButton = New System.Windows.Forms.Button
        Me.Smode_Button = New System.Windows.Forms.Button
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Scale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.Transparent
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Location = New System.Drawing.Point(8, 269)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
        Me.Chart1.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(150, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(0, Byte), Integer))}
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(850, 228)
        Me.Chart1.TabIndex = 36
        Me.Chart1.Text = " "
        '
        'Timer1
        '
        Me.Timer1.Interval = 16
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(360, 137)
        Me.TrackBar1.Maximum = 999
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(141, 45)
        Me.TrackBar1.TabIndex = 46
        Me.TrackBar1.TickFrequency = 10
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Averaging_Label
        '
        Me.Averaging_Label.AutoSize = True
        Me.Averaging_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Averaging_Label.Location = New System.Drawing.Point(283, 136)
        Me.Averaging_Label.Name = "Averaging_Label"
        Me.Averaging_Label.Size = New System.Drawing.Size(84, 20)
        Me.Averaging_Label.TabIndex = 47
        Me.Averaging_Label.Text = "Averaging:"
        '
        'AverageLabel
        '
        Me.AverageLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AverageLabel.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.AverageLabel.Location = New System.Drawing.Point(496, 137)
        Me.AverageLabel.Name = "AverageLabel"
        Me.AverageLabel.Size = New System.Drawing.Size(52, 20)
        Me.AverageLabel.TabIndex = 48
        Me.AverageLabel.Text = "0.000"
        '
        'SimulationTimer
        '
        Me.SimulationTimer.Interval = 25
        '
        'Graph_Label
        '
        Me.Graph_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Graph_Label.Font = New System.Drawing.Font("Arial", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph_Label.Location = New System.Drawing.Point(239, 528)
        Me.Graph_Label.Name = "Graph_Label"
        Me.Graph_Label.Size = New System.Drawing.Size(455, 33)
        Me.Graph_Label.TabIndex = 81
        Me.Graph_Label.Text = "P-Mode (Green) and S-Mode (Red)"
        Me.Graph_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Compression_Label
        '
        Me.Compression_Label.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Compression_Label.Location = New System.Drawing.Point(305, 236)
        Me.Compression_Label.Name = "Compression_Label"
        Me.Compression_Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Compression_Label.Size = New System.Drawing.Size(146, 31)
        Me.Compression_Label.TabIndex = 82
        Me.Compression_Label.Text = "Time Compression"
        Me.Compression_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NumericUpDown_Scale
        '
        Me.NumericUpDown_Scale.Location = New System.Drawing.Point(453, 244)
        Me.NumericUpDown_Scale.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown_Scale.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_Scale.Name = "NumericUpDown_Scale"
        Me.NumericUpDown_Scale.Size = New System.Drawing.Size(38, 20)
        Me.NumericUpDown_Scale.TabIndex = 84
        Me.NumericUpDown_Scale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDown_Scale.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown_Scale.Visible = False
        '
        'ComboBox_Range
        '
        Me.ComboBox_Range.FormattingEnabled = True
        Me.ComboBox_Range.Items.AddRange(New Object() {"Auto", "0.01", "0.02", "0.05", "0.1", "0.2", "0.5", "1", "2", "5", "10", "100"})
        Me.ComboBox_Range.Location = New System.Drawing.Point(740, 244)
        Me.ComboBox_Range.MaximumSize = New System.Drawing.Size(55, 0)
        Me.ComboBox_Range.Name = "ComboBox_Range"
        Me.ComboBox_Range.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ComboBox_Range.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox_Range.TabIndex = 86
        Me.ComboBox_Range.Text = "100"
        '
        'Label_Range
        '
        Me.Label_Range.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Range.Location = New System.Drawing.Point(503, 243)
        Me.Label_Range.MaximumSize = New System.Drawing.Size(300, 20)
        Me.Label_Range.MinimumSize = New System.Drawing.Size(200, 20)
        Me.Label_Range.Name = "Label_Range"
        Me.Label_Range.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label_Range.Size = New System.Drawing.Size(235, 20)
        Me.Label_Range.TabIndex = 88
        Me.Label_Range.Text = "P-Mode and S-Mode Range"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.CheckFileExists = False
        Me.OpenFileDialog1.DefaultExt = "txt"
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        Me.OpenFileDialog1.Title = "Please enter the name for the log file"
        '
        'Logfile_Text
        '
        Me.Logfile_Text.AutoSize = True
        Me.Logfile_Text.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Logfile_Text.ForeColor = System.Drawing.Color.Black
        Me.Logfile_Text.Location = New System.Drawing.Point(113, 102)
        Me.Logfile_Text.MaximumSize = New System.Drawing.Size(200, 0)
        Me.Logfile_Text.Name = "Logfile_Text"
        Me.Logfile_Text.Size = New System.Drawing.Size(79, 18)
        Me.Logfile_Text.TabIndex = 101
        Me.Logfile_Text.Text = "Logfile.txt"
        '
        'Logfile_Label
        '
        Me.Logfile_Label.AutoSize = True
        Me.Logfile_Label.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Logfile_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Logfile_Label.Location = New System.Drawing.Point(47, 102)
        Me.Logfile_Label.MaximumSize = New System.Drawing.Size(200, 0)
        Me.Logfile_Label.Name = "Logfile_Label"
        Me.Logfile_Label.Size = New System.Drawing.Size(69, 18)
        Me.Logfile_Label.TabIndex = 102
        Me.Logfile_Label.Text = "Log File:"
        '
        'RangeUnits
        '
        Me.RangeUnits.AutoSize = True
        Me.RangeUnits.BackColor = System.Drawing.SystemColors.Control
        Me.RangeUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RangeUnits.Location = New System.Drawing.Point(786, 244)
        Me.RangeUnits.MaximumSize = New System.Drawing.Size(160, 20)
        Me.RangeUnits.MinimumSize = New System.Drawing.Size(10, 20)
        Me.RangeUnits.Name = "RangeUnits"
        Me.RangeUnits.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RangeUnits.Size = New System.Drawing.Size(17, 20)
        Me.RangeUnits.TabIndex = 103
        Me.RangeUnits.Text = "V" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Graph_Averaging_CheckBox
        '
        Me.Graph_Averaging_CheckBox.AutoSize = True
        Me.Graph_Averaging_CheckBox.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Graph_Averaging_CheckBox.Checked = True
        Me.Graph_Averaging_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Graph_Averaging_CheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph_Averaging_CheckBox.Location = New System.Drawing.Point(95, 240)
        Me.Graph_Averaging_CheckBox.Name = "Graph_Averaging_CheckBox"
        Me.Graph_Averaging_CheckBox.Size = New System.Drawing.Size(177, 24)
        Me.Graph_Averaging_CheckBox.TabIndex = 107
        Me.Graph_Averaging_CheckBox.Text = " Graph Averaging On"
        Me.Graph_Averaging_CheckBox.UseVisualStyleBackColor = True
        '
        'Pmode_V_Label
        '
        Me.Pmode_V_Label.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pmode_V_Label.Location = New System.Drawing.Point(143, 27)
        Me.Pmode_V_Label.Name = "Pmode_V_Label"
        Me.Pmode_V_Label.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Pmode_V_Label.Size = New System.Drawing.Size(16, 22)
        Me.Pmode_V_Label.TabIndex = 138
        Me.Pmode_V_Label.Text = "V"
        Me.Pmode_V_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pmode_Label
        '
        Me.Pmode_Label.AutoSize = True
        Me.Pmode_Label.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pmode_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pmode_Label.Location = New System.Drawing.Point(40, 29)
        Me.Pmode_Label.Name = "Pmode_Label"
        Me.Pmode_Label.Size = New System.Drawing.Size(67, 18)
        Me.Pmode_Label.TabIndex = 132
        Me.Pmode_Label.Text = "P-Mode:"
        '
        'Pmode_Value
        '
        Me.Pmode_Value.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pmode_Value.Location = New System.Drawing.Point(104, 29)
        Me.Pmode_Value.Name = "Pmode_Value"
        Me.Pmode_Value.Size = New System.Drawing.Size(45, 22)
        Me.Pmode_Value.TabIndex = 131
        Me.Pmode_Value.Text = "0.000"
        Me.Pmode_Value.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Smode_V_Label
        '
        Me.Smode_V_Label.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Smode_V_Label.Location = New System.Drawing.Point(274, 27)
        Me.Smode_V_Label.Name = "Smode_V_Label"
        Me.Smode_V_Label.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Smode_V_Label.Size = New System.Drawing.Size(16, 22)
        Me.Smode_V_Label.TabIndex = 141
        Me.Smode_V_Label.Text = "V"
        Me.Smode_V_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Smode_Label
        '
        Me.Smode_Label.AutoSize = True
        Me.Smode_Label.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Smode_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Smode_Label.Location = New System.Drawing.Point(171, 29)
        Me.Smode_Label.Name = "Smode_Label"
        Me.Smode_Label.Size = New System.Drawing.Size(67, 18)
        Me.Smode_Label.TabIndex = 140
        Me.Smode_Label.Text = "S-Mode:"
        '
        'Smode_Value
        '
        Me.Smode_Value.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Smode_Value.Location = New System.Drawing.Point(235, 29)
        Me.Smode_Value.Name = "Smode_Value"
        Me.Smode_Value.Size = New System.Drawing.Size(45, 22)
        Me.Smode_Value.TabIndex = 139
        Me.Smode_Value.Text = "0.000"
        Me.Smode_Value.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Loop_Difference_V_Label
        '
        Me.Loop_Difference_V_Label.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Loop_Difference_V_Label.Location = New System.Drawing.Point(469, 27)
        Me.Loop_Difference_V_Label.Name = "Loop_Difference_V_Label"
        Me.Loop_Difference_V_Label.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Loop_Difference_V_Label.Size = New System.Drawing.Size(16, 22)
        Me.Loop_Difference_V_Label.TabIndex = 144
        Me.Loop_Difference_V_Label.Text = "V"
        Me.Loop_Difference_V_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Loop_Difference_Label
        '
        Me.Loop_Difference_Label.AutoSize = True
        Me.Loop_Difference_Label.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Loop_Difference_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Loop_Difference_Label.Location = New System.Drawing.Point(302, 29)
        Me.Loop_Difference_Label.Name = "Loop_Difference_Label"
        Me.Loop_Difference_Label.Size = New System.Drawing.Size(127, 18)
        Me.Loop_Difference_Label.TabIndex = 143
        Me.Loop_Difference_Label.Text = "Loop Difference:"
        '
        'Loop_Difference_Value
        '
        Me.Loop_Difference_Value.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Loop_Difference_Value.Location = New System.Drawing.Point(426, 29)
        Me.Loop_Difference_Value.Name = "Loop_Difference_Value"
        Me.Loop_Difference_Value.Size = New System.Drawing.Size(49, 22)
        Me.Loop_Difference_Value.TabIndex = 142
        Me.Loop_Difference_Value.Text = "0.000"
        Me.Loop_Difference_Value.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Heater_Drive_Percent_Label
        '
        Me.Heater_Drive_Percent_Label.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Heater_Drive_Percent_Label.Location = New System.Drawing.Point(636, 27)
        Me.Heater_Drive_Percent_Label.Name = "Heater_Drive_Percent_Label"
        Me.Heater_Drive_Percent_Label.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Heater_Drive_Percent_Label.Size = New System.Drawing.Size(16, 22)
        Me.Heater_Drive_Percent_Label.TabIndex = 147
        Me.Heater_Drive_Percent_Label.Text = "%"
        Me.Heater_Drive_Percent_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Heater_Drive_Label
        '
        Me.Heater_Drive_Label.AutoSize = True
        Me.Heater_Drive_Label.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Heater_Drive_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Heater_Drive_Label.Location = New System.Drawing.Point(498, 29)
        Me.Heater_Drive_Label.Name = "Heater_Drive_Label"
        Me.Heater_Drive_Label.Size = New System.Drawing.Size(103, 18)
        Me.Heater_Drive_Label.TabIndex = 146
        Me.Heater_Drive_Label.Text = "Heater Drive:"
        '
        'Heater_Drive_Value
        '
        Me.Heater_Drive_Value.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Heater_Drive_Value.Location = New System.Drawing.Point(593, 29)
        Me.Heater_Drive_Value.Name = "Heater_Drive_Value"
        Me.Heater_Drive_Value.Size = New System.Drawing.Size(47, 22)
        Me.Heater_Drive_Value.TabIndex = 145
        Me.Heater_Drive_Value.Text = "0.0"
        Me.Heater_Drive_Value.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'State_Label
        '
        Me.State_Label.AutoSize = True
        Me.State_Label.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.State_Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.State_Label.Location = New System.Drawing.Point(671, 29)
        Me.State_Label.Name = "State_Label"
        Me.State_Label.Size = New System.Drawing.Size(49, 18)
        Me.State_Label.TabIndex = 149
        Me.State_Label.Text = "State:"
        '
        'State_Value
        '
        Me.State_Value.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.State_Value.Location = New System.Drawing.Point(717, 29)
        Me.State_Value.Name = "State_Value"
        Me.State_Value.Size = New System.Drawing.Size(125, 22)
        Me.State_Value.TabIndex = 148
        Me.State_Value.Text = "Not Connected"
        '
        'Total_Time_Label
        '
        Me.Total_Time_Label.AutoSize = True
        Me.Total_Time_Label.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total_Time_Label.ForeColor = System.Drawing.Color.Chocolate
        Me.Total_Time_Label.Location = New System.Drawing.Point(30, 62)
        Me.Total_Time_Label.Name = "Total_Time_Label"
        Me.Total_Time_Label.Size = New System.Drawing.Size(86, 18)
        Me.Total_Time_Label.TabIndex = 153
        Me.Total_Time_Label.Text = "Total Time:"
        '
        'Total_Time_Value
        '
        Me.Total_Time_Value.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total_Time_Value.Location = New System.Drawing.Point(110, 62)
        Me.Total_Time_Value.Name = "Total_Time_Value"
        Me.Total_Time_Value.Size = New System.Drawing.Size(67, 22)
        Me.Total_Time_Value.TabIndex = 154
        Me.Total_Time_Value.Text = "00:00:00"
        Me.Total_Time_Value.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Time_Locked_Label
        '
        Me.Time_Locked_Label.AutoSize = True
        Me.Time_Locked_Label.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Time_Locked_Label.ForeColor = System.Drawing.Color.Coral
        Me.Time_Locked_Label.Location = New System.Drawing.Point(35, 80)
        Me.Time_Locked_Label.Name = "Time_Locked_Label"
        Me.Time_Locked_Label.Size = New System.Drawing.Size(81, 18)
        Me.Time_Locked_Label.TabIndex = 156
        Me.Time_Locked_Label.Text = "Locked at:"
        '
        'Time_Locked
        '
        Me.Time_Locked.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Time_Locked.Location = New System.Drawing.Point(112, 80)
        Me.Time_Locked.Name = "Time_Locked"
        Me.Time_Locked.Size = New System.Drawing.Size(65, 22)
        Me.Time_Locked.TabIndex = 155
        Me.Time_Locked.Text = "00:00:00"
        Me.Time_Locked.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ValueDisplay
        '
        Me.ValueDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueDisplay.Location = New System.Drawing.Point(210, 61)
        Me.ValueDisplay.Name = "ValueDisplay"
        Me.ValueDisplay.Size = New System.Drawing.Size(155, 61)
        Me.ValueDisplay.TabIndex = 34
        Me.ValueDisplay.Text = "0.000"
        Me.ValueDisplay.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UnitLabel
        '
        Me.UnitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLabel.Location = New System.Drawing.Point(354, 61)
        Me.UnitLabel.Name = "UnitLabel"
        Me.UnitLabel.Size = New System.Drawing.Size(41, 48)
        Me.UnitLabel.TabIndex = 35
        Me.UnitLabel.Text = "V"
        Me.UnitLabel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Error_LED
        '
        Me.Error_LED.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Error_LED.BackColor = System.Drawing.SystemColors.ControlText
        Me.Error_LED.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Error_LED.Font = New System.Drawing.Font("Stencil", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Error_LED.ForeColor = System.Drawing.Color.Red
        Me.Error_LED.Location = New System.Drawing.Point(727, 64)
        Me.Error_LED.MaximumSize = New System.Drawing.Size(100, 100)
        Me.Error_LED.Name = "Error_LED"
        Me.Error_LED.ReadOnly = True
        Me.Error_LED.Size = New System.Drawing.Size(62, 32)
        Me.Error_LED.TabIndex = 177
        Me.Error_LED.Text = "ER"
        Me.Error_LED.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Locked_LED
        '
        Me.Locked_LED.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Locked_LED.BackColor = System.Drawing.SystemColors.ControlText
        Me.Locked_LED.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Locked_LED.Font = New System.Drawing.Font("Stencil", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Locked_LED.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Locked_LED.Location = New System.Drawing.Point(660, 64)
        Me.Locked_LED.MaximumSize = New System.Drawing.Size(100, 100)
        Me.Locked_LED.Name = "Locked_LED"
        Me.Locked_LED.ReadOnly = True
        Me.Locked_LED.Size = New System.Drawing.Size(62, 32)
        Me.Locked_LED.TabIndex = 176
        Me.Locked_LED.Text = "LK"
        Me.Locked_LED.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Heater_LED
        '
        Me.Heater_LED.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Heater_LED.BackColor = System.Drawing.SystemColors.ControlText
        Me.Heater_LED.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Heater_LED.Font = New System.Drawing.Font("Stencil", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Heater_LED.ForeColor = System.Drawing.Color.Yellow
        Me.Heater_LED.Location = New System.Drawing.Point(593, 64)
        Me.Heater_LED.MaximumSize = New System.Drawing.Size(100, 100)
        Me.Heater_LED.Name = "Heater_LED"
        Me.Heater_LED.ReadOnly = True
        Me.Heater_LED.Size = New System.Drawing.Size(62, 32)
        Me.Heater_LED.TabIndex = 175
        Me.Heater_LED.Text = "HD"
        Me.Heater_LED.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Loop_Difference_LED
        '
        Me.Loop_Difference_LED.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Loop_Difference_LED.BackColor = System.Drawing.SystemColors.ControlText
        Me.Loop_Difference_LED.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Loop_Difference_LED.Font = New System.Drawing.Font("Stencil", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Loop_Difference_LED.ForeColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.Loop_Difference_LED.Location = New System.Drawing.Point(533, 64)
        Me.Loop_Difference_LED.MaximumSize = New System.Drawing.Size(100, 100)
        Me.Loop_Difference_LED.Name = "Loop_Difference_LED"
        Me.Loop_Difference_LED.ReadOnly = True
        Me.Loop_Difference_LED.Size = New System.Drawing.Size(62, 32)
        Me.Loop_Difference_LED.TabIndex = 174
        Me.Loop_Difference_LED.Text = "LD"
        Me.Loop_Difference_LED.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pmode_LED
        '
        Me.Pmode_LED.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Pmode_LED.BackColor = System.Drawing.SystemColors.ControlText
        Me.Pmode_LED.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Pmode_LED.Font = New System.Drawing.Font("Stencil", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pmode_LED.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pmode_LED.Location = New System.Drawing.Point(413, 64)
        Me.Pmode_LED.MaximumSize = New System.Drawing.Size(100, 100)
        Me.Pmode_LED.Name = "Pmode_LED"
        Me.Pmode_LED.ReadOnly = True
        Me.Pmode_LED.Size = New System.Drawing.Size(62, 32)
        Me.Pmode_LED.TabIndex = 173
        Me.Pmode_LED.Text = "PM"
        Me.Pmode_LED.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Smode_LED
        '
        Me.Smode_LED.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Smode_LED.BackColor = System.Drawing.SystemColors.ControlText
        Me.Smode_LED.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Smode_LED.Font = New System.Drawing.Font("Stencil", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Smode_LED.ForeColor = System.Drawing.Color.Red
        Me.Smode_LED.Location = New System.Drawing.Point(473, 64)
        Me.Smode_LED.MaximumSize = New System.Drawing.Size(100, 100)
        Me.Smode_LED.Name = "Smode_LED"
        Me.Smode_LED.ReadOnly = True
        Me.Smode_LED.Size = New System.Drawing.Size(62, 32)
        Me.Smode_LED.TabIndex = 172
        Me.Smode_LED.Text = "SM"
        Me.Smode_LED.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pmode_LED_Label
        '
        Me.Pmode_LED_Label.BackColor = System.Drawing.Color.Black
        Me.Pmode_LED_Label.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pmode_LED_Label.ForeColor = System.Drawing.Color.White
        Me.Pmode_LED_Label.Location = New System.Drawing.Point(413, 94)
        Me.Pmode_LED_Label.Name = "Pmode_LED_Label"
        Me.Pmode_LED_Label.Size = New System.Drawing.Size(62, 20)
        Me.Pmode_LED_Label.TabIndex = 180
        Me.Pmode_LED_Label.Text = "P-Mode"
        Me.Pmode_LED_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Smode_LED_Label
        '
        Me.Smode_LED_Label.BackColor = System.Drawing.Color.Black
        Me.Smode_LED_Label.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Smode_LED_Label.ForeColor = System.Drawing.Color.White
        Me.Smode_LED_Label.Location = New System.Drawing.Point(473, 94)
        Me.Smode_LED_Label.Name = "Smode_LED_Label"
        Me.Smode_LED_Label.Size = New System.Drawing.Size(62, 20)
        Me.Smode_LED_Label.TabIndex = 181
        Me.Smode_LED_Label.Text = "S-Mode"
        Me.Smode_LED_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Loop_Diff_Label
        '
        Me.Loop_Diff_Label.BackColor = System.Drawing.Color.Black
        Me.Loop_Diff_Label.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Loop_Diff_Label.ForeColor = System.Drawing.Color.White
        Me.Loop_Diff_Label.Location = New System.Drawing.Point(533, 94)
        Me.Loop_Diff_Label.Name = "Loop_Diff_Label"
        Me.Loop_Diff_Label.Size = New System.Drawing.Size(62, 20)
        Me.Loop_Diff_Label.TabIndex = 182
        Me.Loop_Diff_Label.Text = "Loop Diff"
        Me.Loop_Diff_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Htr_Drive_Label
        '
        Me.Htr_Drive_Label.BackColor = System.Drawing.Color.Black
        Me.Htr_Drive_Label.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Htr_Drive_Label.ForeColor = System.Drawing.Color.White
        Me.Htr_Drive_Label.Location = New System.Drawing.Point(593, 94)
        Me.Htr_Drive_Label.Name = "Htr_Drive_Label"
        Me.Htr_Drive_Label.Size = New System.Drawing.Size(62, 20)
        Me.Htr_Drive_Label.TabIndex = 183
        Me.Htr_Drive_Label.Text = "Heater Drive"
        Me.Htr_Drive_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Locked_Label
        '
        Me.Locked_Label.BackColor = System.Drawing.Color.Black
        Me.Locked_Label.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Locked_Label.ForeColor = System.Drawing.Color.White
        Me.Locked_Label.Location = New System.Drawing.Point(660, 94)
        Me.Locked_Label.Name = "Locked_Label"
        Me.Locked_Label.Size = New System.Drawing.Size(62, 20)
        Me.Locked_Label.TabIndex = 184
        Me.Locked_Label.Text = "Locked"
        Me.Locked_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Error_Label
        '
        Me.Error_Label.BackColor = System.Drawing.Color.Black
        Me.Error_Label.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Error_Label.ForeColor = System.Drawing.Color.White
        Me.Error_Label.Location = New System.Drawing.Point(727, 94)
        Me.Error_Label.Name = "Error_Label"
        Me.Error_Label.Size = New System.Drawing.Size(62, 20)
        Me.Error_Label.TabIndex = 185
        Me.Error_Label.Text = "Error"
        Me.Error_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Laser_Name_Label
        '
        Me.Laser_Name_Label.AutoSize = True
        Me.Laser_Name_Label.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Laser_Name_Label.ForeColor = System.Drawing.Color.Black
        Me.Laser_Name_Label.Location = New System.Drawing.Point(798, 102)
        Me.Laser_Name_Label.Name = "Laser_Name_Label"
        Me.Laser_Name_Label.Size = New System.Drawing.Size(49, 14)
        Me.Laser_Name_Label.TabIndex = 188
        Me.Laser_Name_Label.Text = "Sir HeNe"
        '
        'Lock_Type_Label
        '
        Me.Lock_Type_Label.AutoSize = True
        Me.Lock_Type_Label.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Lock_Type_Label.ForeColor = System.Drawing.Color.Maroon
        Me.Lock_Type_Label.Location = New System.Drawing.Point(591, 142)
        Me.Lock_Type_Label.Name = "Lock_Type_Label"
        Me.Lock_Type_Label.Size = New System.Drawing.Size(94, 19)
        Me.Lock_Type_Label.TabIndex = 190
        Me.Lock_Type_Label.Text = "Lock Type:"
        '
        'Lock_Type_Value
        '
        Me.Lock_Type_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Lock_Type_Value.Location = New System.Drawing.Point(681, 142)
        Me.Lock_Type_Value.Name = "Lock_Type_Value"
        Me.Lock_Type_Value.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lock_Type_Value.Size = New System.Drawing.Size(157, 22)
        Me.Lock_Type_Value.TabIndex = 189
        Me.Lock_Type_Value.Text = "Frequency"
        Me.Lock_Type_Value.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lock_Side_Label
        '
        Me.Lock_Side_Label.AutoSize = True
        Me.Lock_Side_Label.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Lock_Side_Label.ForeColor = System.Drawing.Color.Maroon
        Me.Lock_Side_Label.Location = New System.Drawing.Point(594, 166)
        Me.Lock_Side_Label.Name = "Lock_Side_Label"
        Me.Lock_Side_Label.Size = New System.Drawing.Size(91, 19)
        Me.Lock_Side_Label.TabIndex = 192
        Me.Lock_Side_Label.Text = "Lock Side:"
        '
        'Lock_Side_Value
        '
        Me.Lock_Side_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Lock_Side_Value.Location = New System.Drawing.Point(681, 166)
        Me.Lock_Side_Value.Name = "Lock_Side_Value"
        Me.Lock_Side_Value.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Lock_Side_Value.Size = New System.Drawing.Size(133, 30)
        Me.Lock_Side_Value.TabIndex = 191
        Me.Lock_Side_Value.Text = "Red (Longer)"
        Me.Lock_Side_Value.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Offset_Intensity_Label
        '
        Me.Offset_Intensity_Label.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Offset_Intensity_Label.ForeColor = System.Drawing.Color.Maroon
        Me.Offset_Intensity_Label.Location = New System.Drawing.Point(515, 185)
        Me.Offset_Intensity_Label.MaximumSize = New System.Drawing.Size(200, 28)
        Me.Offset_Intensity_Label.Name = "Offset_Intensity_Label"
        Me.Offset_Intensity_Label.Size = New System.Drawing.Size(170, 28)
        Me.Offset_Intensity_Label.TabIndex = 194
        Me.Offset_Intensity_Label.Text = "Mode Offset:"
        Me.Offset_Intensity_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Offset_Intensity_Value
        '
        Me.Offset_Intensity_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Offset_Intensity_Value.Location = New System.Drawing.Point(681, 188)
        Me.Offset_Intensity_Value.Name = "Offset_Intensity_Value"
        Me.Offset_Intensity_Value.Size = New System.Drawing.Size(46, 22)
        Me.Offset_Intensity_Value.TabIndex = 193
        Me.Offset_Intensity_Value.Text = "0.00"
        Me.Offset_Intensity_Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Offset_Intensity_V_Label
        '
        Me.Offset_Intensity_V_Label.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Offset_Intensity_V_Label.Location = New System.Drawing.Point(715, 188)
        Me.Offset_Intensity_V_Label.Name = "Offset_Intensity_V_Label"
        Me.Offset_Intensity_V_Label.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Offset_Intensity_V_Label.Size = New System.Drawing.Size(16, 22)
        Me.Offset_Intensity_V_Label.TabIndex = 195
        Me.Offset_Intensity_V_Label.Text = "V"
        Me.Offset_Intensity_V_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Grid_Seconds_Label
        '
        Me.Grid_Seconds_Label.BackColor = System.Drawing.SystemColors.Control
        Me.Grid_Seconds_Label.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Grid_Seconds_Label.Location = New System.Drawing.Point(316, 490)
        Me.Grid_Seconds_Label.MaximumSize = New System.Drawing.Size(500, 20)
        Me.Grid_Seconds_Label.MinimumSize = New System.Drawing.Size(10, 20)
        Me.Grid_Seconds_Label.Name = "Grid_Seconds_Label"
        Me.Grid_Seconds_Label.Size = New System.Drawing.Size(378, 20)
        Me.Grid_Seconds_Label.TabIndex = 196
        Me.Grid_Seconds_Label.Text = "Seconds Between Grid Lines for New Samples"
        '
        'Axis_Label_Samples
        '
        Me.Axis_Label_Samples.BackColor = System.Drawing.SystemColors.Control
        Me.Axis_Label_Samples.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Axis_Label_Samples.Location = New System.Drawing.Point(263, 490)
        Me.Axis_Label_Samples.MaximumSize = New System.Drawing.Size(500, 20)
        Me.Axis_Label_Samples.MinimumSize = New System.Drawing.Size(10, 20)
        Me.Axis_Label_Samples.Name = "Axis_Label_Samples"
        Me.Axis_Label_Samples.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Axis_Label_Samples.Size = New System.Drawing.Size(57, 20)
        Me.Axis_Label_Samples.TabIndex = 197
        Me.Axis_Label_Samples.Text = "10.0"
        '
        'YAxis_Label
        '
        Me.YAxis_Label.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.YAxis_Label.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.YAxis_Label.FlatAppearance.BorderSize = 0
        Me.YAxis_Label.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.YAxis_Label.Image = Global.uSLC1GUI.My.Resources.Resources.Volts1
        Me.YAxis_Label.Location = New System.Drawing.Point(31, 356)
        Me.YAxis_Label.Name = "YAxis_Label"
        Me.YAxis_Label.Size = New System.Drawing.Size(18, 54)
        Me.YAxis_Label.TabIndex = 199
        '
        'Emoticon
        '
        Me.Emoticon.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Emoticon.BackgroundImage = Global.uSLC1GUI.My.Resources.Resources.Smiley_Locked1s
        Me.Emoticon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Emoticon.FlatAppearance.BorderSize = 0
        Me.Emoticon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Emoticon.Location = New System.Drawing.Point(805, 67)
        Me.Emoticon.Name = "Emoticon"
        Me.Emoticon.Size = New System.Drawing.Size(33, 33)
        Me.Emoticon.TabIndex = 187
        '
        'Capture_Button
        '
        Me.Capture_Button.AccessibleDescription = ""
        Me.Capture_Button.AccessibleName = ""
        Me.Capture_Button.BackgroundImage = Global.uSLC1GUI.My.Resources.Resources.InActiveButton4
        Me.Capture_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Capture_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Capture_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Capture_Button.Location = New System.Drawing.Point(158, 135)
        Me.Capture_Button.Name = "Capture_Button"
        Me.Capture_Button.Size = New System.Drawing.Size(100, 23)
        Me.Capture_Button.TabIndex = 91
        Me.Capture_Button.Text = "Enable Capture"
        '
        'Heater_Button
        '
        Me.Heater_Button.AccessibleDescription = ""
        Me.Heater_Button.AccessibleName = ""
        Me.Heater_Button.BackgroundImage = Global.uSLC1GUI.My.Resources.Resources.InActiveButton4
        Me.Heater_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Heater_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Heater_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Heater_Button.Location = New System.Drawing.Point(404, 185)
        Me.Heater_Button.Name = "Heater_Button"
        Me.Heater_Button.Size = New System.Drawing.Size(100, 23)
        Me.Heater_Button.TabIndex = 42
        Me.Heater_Button.Text = "Heater Drive"
        '
        'GraphControl
        '
        Me.GraphControl.AccessibleDescription = ""
        Me.GraphControl.AccessibleName = ""
        Me.GraphControl.BackgroundImage = Global.uSLC1GUI.My.Resources.Resources.InActiveButton4
        Me.GraphControl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GraphControl.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GraphControl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GraphControl.Location = New System.Drawing.Point(35, 135)
        Me.GraphControl.Name = "GraphControl"
        Me.GraphControl.Size = New System.Drawing.Size(100, 23)
        Me.GraphControl.TabIndex = 1
        Me.GraphControl.Text = "Disable Graph"
        '
        'Suspend
        '
        Me.Suspend.AccessibleDescription = ""
        Me.Suspend.AccessibleName = ""
        Me.Suspend.BackgroundImage = Global.uSLC1GUI.My.Resources.Resources.InActiveButton4
        Me.Suspend.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Suspend.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Suspend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Suspend.Location = New System.Drawing.Point(729, 538)
        Me.Suspend.Name = "Suspend"
        Me.Suspend.Size = New System.Drawing.Size(100, 23)
        Me.Suspend.TabIndex = 51
        Me.Suspend.Text = "Suspend"
        Me.Suspend.Visible = False
        '
        'Loop_Difference_Button
        '
        Me.Loop_Difference_Button.AccessibleDescription = ""
        Me.Loop_Difference_Button.AccessibleName = ""
        Me.Loop_Difference_Button.BackgroundImage = Global.uSLC1GUI.My.Resources.Resources.InActiveButton4
        Me.Loop_Difference_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Loop_Difference_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Loop_Difference_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Loop_Difference_Button.Location = New System.Drawing.Point(282, 185)
        Me.Loop_Difference_Button.Name = "Loop_Difference_Button"
        Me.Loop_Difference_Button.Size = New System.Drawing.Size(100, 23)
        Me.Loop_Difference_Button.TabIndex = 41
        Me.Loop_Difference_Button.Text = "Loop Difference"
        '
        'Pmode_Button
        '
        Me.Pmode_Button.AccessibleDescription = ""
        Me.Pmode_Button.AccessibleName = ""
        Me.Pmode_Button.BackColor = System.Drawing.SystemColors.Control
        Me.Pmode_Button.BackgroundImage = Global.uSLC1GUI.My.Resources.Resources.ActiveButton6
        Me.Pmode_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pmode_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Pmode_Button.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Pmode_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pmode_Button.Location = New System.Drawing.Point(35, 185)
        Me.Pmode_Button.Name = "Pmode_Button"
        Me.Pmode_Button.Size = New System.Drawing.Size(100, 23)
        Me.Pmode_Button.TabIndex = 40
        Me.Pmode_Button.Text = "P-Mode"
        Me.Pmode_Button.UseVisualStyleBackColor = False
        '
        'ZeroButton
        '
        Me.ZeroButton.AccessibleDescription = ""
        Me.ZeroButton.AccessibleName = ""
        Me.ZeroButton.BackgroundImage = Global.uSLC1GUI.My.Resources.Resources.InActiveButton4
        Me.ZeroButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ZeroButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ZeroButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ZeroButton.Location = New System.Drawing.Point(74, 538)
        Me.ZeroButton.Name = "ZeroButton"
        Me.ZeroButton.Size = New System.Drawing.Size(145, 23)
        Me.ZeroButton.TabIndex = 33
        Me.ZeroButton.Text = "Reset Display"
        Me.ZeroButton.Visible = False
        '
        'Smode_Button
        '
        Me.Smode_Button.AccessibleDescription = ""
        Me.Smode_Button.AccessibleName = ""
        Me.Smode_Button.BackgroundImage = Global.uSLC1GUI.My.Resources.Resources.InActiveButton4
        Me.Smode_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Smode_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Smode_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Smode_Button.Location = New System.Drawing.Point(159, 185)
        Me.Smode_Button.Name = "Smode_Button"
        Me.Smode_Button.Size = New System.Drawing.Size(100, 23)
        Me.Smode_Button.TabIndex = 32
        Me.Smode_Button.Text = "S-Mode"
        '
        'MainForm
        '
        Me.ClientSize = New System.Drawing.Size(880, 597)
        Me.Controls.Add(Me.YAxis_Label)
        Me.Controls.Add(Me.Axis_Label_Samples)
        Me.Controls.Add(Me.Grid_Seconds_Label)
        Me.Controls.Add(Me.Offset_Intensity_V_Label)
        Me.Controls.Add(Me.Offset_Intensity_Label)
        Me.Controls.Add(Me.Offset_Intensity_Value)
        Me.Controls.Add(Me.Lock_Side_Label)
        Me.Controls.Add(Me.Lock_Side_Value)
        Me.Controls.Add(Me.Lock_Type_Label)
        Me.Controls.Add(Me.Lock_Type_Value)
        Me.Controls.Add(Me.Laser_Name_Label)
        Me.Controls.Add(Me.Emoticon)
        Me.Controls.Add(Me.Error_Label)
        Me.Controls.Add(Me.Locked_Label)
        Me.Controls.Add(Me.Htr_Drive_Label)
        Me.Controls.Add(Me.Loop_Diff_Label)
        Me.Controls.Add(Me.Smode_LED_Label)
        Me.Controls.Add(Me.Pmode_LED_Label)
        Me.Controls.Add(Me.Error_LED)
        Me.Controls.Add(Me.Locked_LED)
        Me.Controls.Add(Me.Heater_LED)
        Me.Controls.Add(Me.Loop_Difference_LED)
        Me.Controls.Add(Me.Pmode_LED)
        Me.Controls.Add(Me.Smode_LED)
        Me.Controls.Add(Me.Time_Locked_Label)
        Me.Controls.Add(Me.Time_Locked)
        Me.Controls.Add(Me.Total_Time_Value)
        Me.Controls.Add(Me.Total_Time_Label)
        Me.Controls.Add(Me.State_Label)
        Me.Controls.Add(Me.State_Value)
        Me.Controls.Add(Me.Heater_Drive_Percent_Label)
        Me.Controls.Add(Me.Heater_Drive_Label)
        Me.Controls.Add(Me.Heater_Drive_Value)
        Me.Controls.Add(Me.Loop_Difference_V_Label)
        Me.Controls.Add(Me.Loop_Difference_Label)
        Me.Controls.Add(Me.Loop_Difference_Value)
        Me.Controls.Add(Me.Smode_V_Label)
        Me.Controls.Add(Me.Smode_Label)
        Me.Controls.Add(Me.Smode_Value)
        Me.Controls.Add(Me.Pmode_V_Label)
        Me.Controls.Add(Me.Pmode_Label)
        Me.Controls.Add(Me.Pmode_Value)
        Me.Controls.Add(Me.Graph_Averaging_CheckBox)
        Me.Controls.Add(Me.RangeUnits)
        Me.Controls.Add(Me.Logfile_Label)
        Me.Controls.Add(Me.Logfile_Text)
        Me.Controls.Add(Me.Capture_Button)
        Me.Controls.Add(Me.Heater_Button)
        Me.Controls.Add(Me.Label_Range)
        Me.Controls.Add(Me.ComboBox_Range)
        Me.Controls.Add(Me.NumericUpDown_Scale)
        Me.Controls.Add(Me.Compression_Label)
        Me.Controls.Add(Me.Graph_Label)
        Me.Controls.Add(Me.GraphControl)
        Me.Controls.Add(Me.Suspend)
        Me.Controls.Add(Me.AverageLabel)
        Me.Controls.Add(Me.Averaging_Label)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.Loop_Difference_Button)
        Me.Controls.Add(Me.Pmode_Button)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.UnitLabel)
        Me.Controls.Add(Me.ValueDisplay)
        Me.Controls.Add(Me.ZeroButton)
        Me.Controls.Add(Me.Smode_Button)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Micro Stabilized Laser GUI"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Scale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region


End Class
