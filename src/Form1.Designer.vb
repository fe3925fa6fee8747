<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, "-100,0,0,0,0,0")
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, "-100,0,0,0,0,0")
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.TextBoxF1 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBoxD1 = New System.Windows.Forms.TextBox()
        Me.TextBoxD2 = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.TextBoxF2 = New System.Windows.Forms.TextBox()
        Me.TextBoxD3 = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.TextBoxF3 = New System.Windows.Forms.TextBox()
        Me.TextBoxD4 = New System.Windows.Forms.TextBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.TextBoxF4 = New System.Windows.Forms.TextBox()
        Me.TextBoxD5 = New System.Windows.Forms.TextBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.TextBoxF5 = New System.Windows.Forms.TextBox()
        Me.TextBoxD6 = New System.Windows.Forms.TextBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.TextBoxF6 = New System.Windows.Forms.TextBox()
        Me.TextBoxD7 = New System.Windows.Forms.TextBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.TextBoxF7 = New System.Windows.Forms.TextBox()
        Me.TextBoxD8 = New System.Windows.Forms.TextBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.TextBoxF8 = New System.Windows.Forms.TextBox()
        Me.TextBoxD10 = New System.Windows.Forms.TextBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.TextBoxF10 = New System.Windows.Forms.TextBox()
        Me.TextBoxD9 = New System.Windows.Forms.TextBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.TextBoxF9 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 617)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(933, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'SerialPort1
        '
        Me.SerialPort1.ReadTimeout = 5000
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(17, 581)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(66, 23)
        Me.Button6.TabIndex = 20
        Me.Button6.Text = "スタート"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(433, 588)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 12)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "COMポート"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(90, 581)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(66, 23)
        Me.Button7.TabIndex = 22
        Me.Button7.Text = "ストップ"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ChartArea1.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea1.AxisX.Interval = 10.0R
        ChartArea1.AxisX.Maximum = 160.0R
        ChartArea1.AxisX.Minimum = 0.0R
        ChartArea1.AxisX.Title = "MHz"
        ChartArea1.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea1.AxisY.Interval = 10.0R
        ChartArea1.AxisY.Maximum = 0.0R
        ChartArea1.AxisY.Minimum = -80.0R
        ChartArea1.AxisY.Title = "dBm"
        ChartArea1.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea1.AxisY2.Interval = 10.0R
        ChartArea1.AxisY2.Maximum = 0.0R
        ChartArea1.AxisY2.Minimum = -80.0R
        ChartArea1.AxisY2.Title = "Z"
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Location = New System.Drawing.Point(202, 33)
        Me.Chart1.Name = "Chart1"
        Series1.BorderWidth = 2
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.CustomProperties = "DrawingStyle=Emboss, MaxPixelPointWidth=10"
        Series1.MarkerColor = System.Drawing.Color.Red
        Series1.MarkerSize = 10
        Series1.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Square
        Series1.Name = "Series1"
        Series1.Points.Add(DataPoint1)
        Series1.Points.Add(DataPoint2)
        Series1.YValuesPerPoint = 6
        Series2.BorderWidth = 2
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.Salmon
        Series2.MarkerColor = System.Drawing.Color.Red
        Series2.MarkerSize = 10
        Series2.Name = "Series2"
        Series3.BorderWidth = 2
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Color = System.Drawing.Color.Blue
        Series3.MarkerColor = System.Drawing.Color.Red
        Series3.MarkerSize = 10
        Series3.Name = "Series3"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Size = New System.Drawing.Size(703, 534)
        Me.Chart1.TabIndex = 27
        Me.Chart1.Text = "Chart1"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(497, 584)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(65, 20)
        Me.ComboBox1.Sorted = True
        Me.ComboBox1.TabIndex = 30
        Me.ComboBox1.Text = "COM3"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 218)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(153, 41)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(100, 18)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(45, 16)
        Me.RadioButton3.TabIndex = 32
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "MHz"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(47, 18)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(43, 16)
        Me.RadioButton2.TabIndex = 31
        Me.RadioButton2.Text = "KHz"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(2, 18)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(36, 16)
        Me.RadioButton1.TabIndex = 30
        Me.RadioButton1.Text = "Hz"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(202, 581)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(66, 23)
        Me.Button9.TabIndex = 46
        Me.Button9.Text = "終了"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(116, 104)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(39, 19)
        Me.Button3.TabIndex = 52
        Me.Button3.Text = "OK"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "csv"
        Me.SaveFileDialog1.Filter = "CSVファイル|*.csv"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(116, 143)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(39, 19)
        Me.Button4.TabIndex = 61
        Me.Button4.Text = "OK"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(69, 191)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(57, 19)
        Me.TextBox16.TabIndex = 67
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 194)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 12)
        Me.Label13.TabIndex = 69
        Me.Label13.Text = "DDS出力"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(138, 192)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(39, 18)
        Me.Button12.TabIndex = 68
        Me.Button12.Text = "OK"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'TextBoxF1
        '
        Me.TextBoxF1.Location = New System.Drawing.Point(33, 288)
        Me.TextBoxF1.Name = "TextBoxF1"
        Me.TextBoxF1.Size = New System.Drawing.Size(79, 19)
        Me.TextBoxF1.TabIndex = 70
        Me.TextBoxF1.Text = "0"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(12, 291)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 72
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBoxD1
        '
        Me.TextBoxD1.Location = New System.Drawing.Point(118, 288)
        Me.TextBoxD1.Name = "TextBoxD1"
        Me.TextBoxD1.ReadOnly = True
        Me.TextBoxD1.Size = New System.Drawing.Size(59, 19)
        Me.TextBoxD1.TabIndex = 73
        '
        'TextBoxD2
        '
        Me.TextBoxD2.Location = New System.Drawing.Point(118, 313)
        Me.TextBoxD2.Name = "TextBoxD2"
        Me.TextBoxD2.ReadOnly = True
        Me.TextBoxD2.Size = New System.Drawing.Size(59, 19)
        Me.TextBoxD2.TabIndex = 76
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(12, 316)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 75
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'TextBoxF2
        '
        Me.TextBoxF2.Location = New System.Drawing.Point(33, 313)
        Me.TextBoxF2.Name = "TextBoxF2"
        Me.TextBoxF2.Size = New System.Drawing.Size(79, 19)
        Me.TextBoxF2.TabIndex = 74
        Me.TextBoxF2.Text = "0"
        '
        'TextBoxD3
        '
        Me.TextBoxD3.Location = New System.Drawing.Point(118, 338)
        Me.TextBoxD3.Name = "TextBoxD3"
        Me.TextBoxD3.ReadOnly = True
        Me.TextBoxD3.Size = New System.Drawing.Size(59, 19)
        Me.TextBoxD3.TabIndex = 79
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(12, 341)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 78
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'TextBoxF3
        '
        Me.TextBoxF3.Location = New System.Drawing.Point(33, 338)
        Me.TextBoxF3.Name = "TextBoxF3"
        Me.TextBoxF3.Size = New System.Drawing.Size(79, 19)
        Me.TextBoxF3.TabIndex = 77
        Me.TextBoxF3.Text = "0"
        '
        'TextBoxD4
        '
        Me.TextBoxD4.Location = New System.Drawing.Point(118, 363)
        Me.TextBoxD4.Name = "TextBoxD4"
        Me.TextBoxD4.ReadOnly = True
        Me.TextBoxD4.Size = New System.Drawing.Size(59, 19)
        Me.TextBoxD4.TabIndex = 82
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(12, 366)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 81
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'TextBoxF4
        '
        Me.TextBoxF4.Location = New System.Drawing.Point(33, 363)
        Me.TextBoxF4.Name = "TextBoxF4"
        Me.TextBoxF4.Size = New System.Drawing.Size(79, 19)
        Me.TextBoxF4.TabIndex = 80
        Me.TextBoxF4.Text = "0"
        '
        'TextBoxD5
        '
        Me.TextBoxD5.Location = New System.Drawing.Point(118, 388)
        Me.TextBoxD5.Name = "TextBoxD5"
        Me.TextBoxD5.ReadOnly = True
        Me.TextBoxD5.Size = New System.Drawing.Size(59, 19)
        Me.TextBoxD5.TabIndex = 85
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(12, 391)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 84
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'TextBoxF5
        '
        Me.TextBoxF5.Location = New System.Drawing.Point(33, 388)
        Me.TextBoxF5.Name = "TextBoxF5"
        Me.TextBoxF5.Size = New System.Drawing.Size(79, 19)
        Me.TextBoxF5.TabIndex = 83
        Me.TextBoxF5.Text = "0"
        '
        'TextBoxD6
        '
        Me.TextBoxD6.Location = New System.Drawing.Point(118, 413)
        Me.TextBoxD6.Name = "TextBoxD6"
        Me.TextBoxD6.ReadOnly = True
        Me.TextBoxD6.Size = New System.Drawing.Size(59, 19)
        Me.TextBoxD6.TabIndex = 88
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(12, 416)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox6.TabIndex = 87
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'TextBoxF6
        '
        Me.TextBoxF6.Location = New System.Drawing.Point(33, 413)
        Me.TextBoxF6.Name = "TextBoxF6"
        Me.TextBoxF6.Size = New System.Drawing.Size(79, 19)
        Me.TextBoxF6.TabIndex = 86
        Me.TextBoxF6.Text = "0"
        '
        'TextBoxD7
        '
        Me.TextBoxD7.Location = New System.Drawing.Point(118, 438)
        Me.TextBoxD7.Name = "TextBoxD7"
        Me.TextBoxD7.ReadOnly = True
        Me.TextBoxD7.Size = New System.Drawing.Size(59, 19)
        Me.TextBoxD7.TabIndex = 91
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(12, 441)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox7.TabIndex = 90
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'TextBoxF7
        '
        Me.TextBoxF7.Location = New System.Drawing.Point(33, 438)
        Me.TextBoxF7.Name = "TextBoxF7"
        Me.TextBoxF7.Size = New System.Drawing.Size(79, 19)
        Me.TextBoxF7.TabIndex = 89
        Me.TextBoxF7.Text = "0"
        '
        'TextBoxD8
        '
        Me.TextBoxD8.Location = New System.Drawing.Point(118, 463)
        Me.TextBoxD8.Name = "TextBoxD8"
        Me.TextBoxD8.ReadOnly = True
        Me.TextBoxD8.Size = New System.Drawing.Size(59, 19)
        Me.TextBoxD8.TabIndex = 94
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(12, 466)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8.TabIndex = 93
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'TextBoxF8
        '
        Me.TextBoxF8.Location = New System.Drawing.Point(33, 463)
        Me.TextBoxF8.Name = "TextBoxF8"
        Me.TextBoxF8.Size = New System.Drawing.Size(79, 19)
        Me.TextBoxF8.TabIndex = 92
        Me.TextBoxF8.Text = "0"
        '
        'TextBoxD10
        '
        Me.TextBoxD10.Location = New System.Drawing.Point(118, 513)
        Me.TextBoxD10.Name = "TextBoxD10"
        Me.TextBoxD10.ReadOnly = True
        Me.TextBoxD10.Size = New System.Drawing.Size(59, 19)
        Me.TextBoxD10.TabIndex = 100
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(12, 491)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox9.TabIndex = 99
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'TextBoxF10
        '
        Me.TextBoxF10.Location = New System.Drawing.Point(33, 513)
        Me.TextBoxF10.Name = "TextBoxF10"
        Me.TextBoxF10.Size = New System.Drawing.Size(79, 19)
        Me.TextBoxF10.TabIndex = 98
        Me.TextBoxF10.Text = "0"
        '
        'TextBoxD9
        '
        Me.TextBoxD9.Location = New System.Drawing.Point(118, 488)
        Me.TextBoxD9.Name = "TextBoxD9"
        Me.TextBoxD9.ReadOnly = True
        Me.TextBoxD9.Size = New System.Drawing.Size(59, 19)
        Me.TextBoxD9.TabIndex = 97
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(12, 518)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10.TabIndex = 96
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'TextBoxF9
        '
        Me.TextBoxF9.Location = New System.Drawing.Point(33, 488)
        Me.TextBoxF9.Name = "TextBoxF9"
        Me.TextBoxF9.Size = New System.Drawing.Size(79, 19)
        Me.TextBoxF9.TabIndex = 95
        Me.TextBoxF9.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(51, 273)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "周波数"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(131, 271)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 12)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "dBm"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(22, 143)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(88, 19)
        Me.TextBox24.TabIndex = 107
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 12)
        Me.Label3.TabIndex = 106
        Me.Label3.Text = "Y軸レンジ(dBm)"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(22, 104)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(88, 19)
        Me.TextBox25.TabIndex = 104
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 12)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "Y軸上限(dBm)"
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(313, 588)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(99, 16)
        Me.CheckBox11.TabIndex = 109
        Me.CheckBox11.Text = "ATT (-20dBm)"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(23, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 12)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "X軸下限(Hz)"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(22, 24)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(88, 19)
        Me.TextBox12.TabIndex = 51
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(23, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 12)
        Me.Label12.TabIndex = 59
        Me.Label12.Text = "X軸上限(Hz)"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(22, 63)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(88, 19)
        Me.TextBox15.TabIndex = 60
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(116, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(39, 19)
        Me.Button1.TabIndex = 111
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(116, 63)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(40, 19)
        Me.Button2.TabIndex = 112
        Me.Button2.Text = "OK"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(698, 584)
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(57, 19)
        Me.NumericUpDown1.TabIndex = 113
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(618, 588)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 12)
        Me.Label5.TabIndex = 114
        Me.Label5.Text = "オフセット(dBm)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 12)
        Me.Label7.TabIndex = 115
        Me.Label7.Text = "出力は最大値で使用すること"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(933, 639)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox11)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxD10)
        Me.Controls.Add(Me.CheckBox9)
        Me.Controls.Add(Me.TextBoxF10)
        Me.Controls.Add(Me.TextBoxD9)
        Me.Controls.Add(Me.CheckBox10)
        Me.Controls.Add(Me.TextBoxF9)
        Me.Controls.Add(Me.TextBoxD8)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.TextBoxF8)
        Me.Controls.Add(Me.TextBoxD7)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.TextBoxF7)
        Me.Controls.Add(Me.TextBoxD6)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.TextBoxF6)
        Me.Controls.Add(Me.TextBoxD5)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.TextBoxF5)
        Me.Controls.Add(Me.TextBoxD4)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.TextBoxF4)
        Me.Controls.Add(Me.TextBoxD3)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.TextBoxF3)
        Me.Controls.Add(Me.TextBoxD2)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.TextBoxF2)
        Me.Controls.Add(Me.TextBoxD1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.TextBoxF1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "Form1"
        Me.Text = "GARLENOR-TUNER Ver1.2"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents TextBoxF1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxD1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxF2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxF3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD4 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxF4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD5 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxF5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxF6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD7 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxF7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD8 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxF8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD10 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxF10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD9 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxF9 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class
