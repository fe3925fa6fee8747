''' <summary>
''' Measures signal levels at up to ten user-chosen frequencies over a serial port, then plots them
''' on a chart and shows each one in its own text box. Frequencies and axis limits are edited in
''' text boxes, checked, and kept in fields in Hz (start_f, stop_f), while the chart and text boxes
''' show them divided by unit_f (1, 1000 or 1000000). A measurement run (Button6) follows a fixed
''' order: open the selected COM port, send the output level as a "Y" command, step a "G" frequency
''' command around each checked frequency, convert the highest reading to dBm, and finally close the
''' port through all_stop.
''' </summary>
Public Class Form1
    Dim disp_hi_level As Double = 0
    Dim disp_renji As Double = 60
    Dim start_f As Integer = 0
    Dim stop_f As Integer = 160000000
    Dim unit_f As Integer = 1000000
    Dim out_level As Integer = 16382
    Dim sweep_time As Integer = 8
    Dim sweep_step As Integer = 1
    Dim sweep_step_max As Integer = 10
    Dim sweep_step_f As Integer
    Dim sweep_step_cnt As Integer = 0
    Dim dds_out_f As Integer = 0
    Dim recv_cnt As Integer = 0
    Dim Rs As New System.Windows.Forms.DataVisualization.Charting.HitTestResult
    Dim Re As New System.Windows.Forms.DataVisualization.Charting.HitTestResult
    Dim Rs_save As New System.Windows.Forms.DataVisualization.Charting.HitTestResult
    Dim Re_save As New System.Windows.Forms.DataVisualization.Charting.HitTestResult
    Dim cal_on As Integer = 0
    Dim cal_dta() As Double
    Dim cal_dtb() As Double
    Dim cal_cnt As Integer = 0

    ''' <summary>
    ''' Converts the Hz fields into the current display unit: with the defaults 0 and 160000000 Hz
    ''' at unit_f 1000000, the boxes show 0 and 160.
    ''' </summary>
    Sub f_disp()
        TextBox12.Text = start_f / unit_f
        TextBox15.Text = stop_f / unit_f
    End Sub

    Private Sub AxisY_set_hi(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, TextBox25.Leave


        Try
            ' A non-numeric entry fails the implicit String-to-Double conversion, and the Catch
            ' puts the last good value back in the box.
            disp_hi_level = TextBox25.Text
        Catch ex As Exception
            MsgBox("数値を入れてください")
            TextBox25.Text = disp_hi_level
        End Try
        ' The Y axis spans from disp_renji below the top level up to the top level, so the
        ' defaults give -60 to 0.
        Chart1.ChartAreas(0).AxisY.Minimum = disp_hi_level - disp_renji   '表示スケール
        Chart1.ChartAreas(0).AxisY.Maximum = disp_hi_level
    End Sub

    Private Sub AxisY_set_renji(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click, TextBox24.Leave


        Try
            disp_renji = TextBox24.Text
            ' A negative span is taken as its size, so -50 becomes 50, and then 80 is the upper
            ' limit.
            disp_renji = Math.Abs(disp_renji)
            If disp_renji > 80 Then
                MsgBox("最大レンジは80dBmです。")
                disp_renji = 80
                TextBox24.Text = 80
            End If
        Catch ex As Exception
            MsgBox("数値を入れてください")
            TextBox24.Text = disp_renji
        End Try
        Chart1.ChartAreas(0).AxisY.Minimum = disp_hi_level - disp_renji   '表示スケール
        Chart1.ChartAreas(0).AxisY.Maximum = disp_hi_level
    End Sub

    Private Sub AxisX_start_f(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, TextBox12.Leave
        Dim temp As Integer
        Try
            ' Text times unit_f turns the entry into Hz. Text that is not numeric, or a result too
            ' large for Integer, fails the conversion and goes to the Catch, which keeps start_f
            ' unchanged.
            temp = TextBox12.Text * unit_f
        Catch ex As Exception
            MsgBox("数値を入れてください")
            TextBox12.Text = start_f / unit_f
            Exit Sub
        End Try
        ' start_f must stay strictly below stop_f, so that x_axi_set gets a positive interval.
        If temp >= stop_f Then
            MsgBox("ストップ周波数より小さくしてください")
            TextBox12.Text = start_f / unit_f
            Exit Sub
        End If
        start_f = temp
        Chart1.ChartAreas(0).AxisX.Minimum = start_f
        f_disp()
        ' x_axi_set sets the axis again in display units, so its values are the ones that stay.
        x_axi_set()
        cal_cnt = 0
    End Sub

    Private Sub AxisX_stop_f(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, TextBox15.Leave
        Dim temp As Integer
        Try
            temp = TextBox15.Text * unit_f
        Catch ex As Exception
            MsgBox("数値を入れてください")
            TextBox15.Text = stop_f / unit_f
            Exit Sub
        End Try
        ' stop_f must stay strictly above start_f, the same rule AxisX_start_f keeps from the
        ' other side.
        If temp <= start_f Then
            MsgBox("スタート周波数より大きくしてください")
            TextBox15.Text = stop_f / unit_f
            Exit Sub
        End If
        stop_f = temp
        Chart1.ChartAreas(0).AxisX.Maximum = stop_f
        f_disp()
        x_axi_set()
        cal_cnt = 0
    End Sub

    ''' <summary>
    ''' Sets the X axis in display units with 20 grid divisions: 0 to 160000000 Hz at MHz gives an
    ''' interval of 160 / 20 = 8.
    ''' </summary>
    Sub x_axi_set()
        Chart1.ChartAreas(0).AxisX.Minimum = start_f / unit_f
        Chart1.ChartAreas(0).AxisX.Maximum = stop_f / unit_f
        Chart1.ChartAreas(0).AxisX.Interval = (stop_f - start_f) / unit_f / 20
        ' Only the three unit_f values set by the radio buttons get a title, and any other value
        ' leaves the previous title in place.
        If unit_f = 1 Then
            Chart1.ChartAreas(0).AxisX.Title = "Hz"
        End If
        If unit_f = 1000 Then
            Chart1.ChartAreas(0).AxisX.Title = "KHz"
        End If
        If unit_f = 1000000 Then
            Chart1.ChartAreas(0).AxisX.Title = "MHz"
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' Only the divisor changes, while start_f and stop_f stay in Hz, so the same range is
        ' shown in the new unit.
        unit_f = 1
        f_disp()
        x_axi_set()
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        unit_f = 1000
        f_disp()
        x_axi_set()
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        unit_f = 1000000
        f_disp()
        x_axi_set()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim str As String
        Dim arr() As String

        TextBox16.Text = out_level
        TextBox25.Text = disp_hi_level
        TextBox24.Text = disp_renji
        f_disp()
        Chart1.ChartAreas(0).AxisY.Minimum = disp_hi_level - disp_renji   '表示スケール
        Chart1.ChartAreas(0).AxisY.Maximum = disp_hi_level
        x_axi_set()

        ' Fills the port list with the current system's COM port names and selects the first one
        ' if any exist. Button6 reads this selection.
        arr = IO.Ports.SerialPort.GetPortNames()
        ComboBox1.Items.Clear()
        For Each str In arr
            ComboBox1.Items.Add(str)
        Next
        If ComboBox1.Items.Count > 0 Then
            ComboBox1.SelectedIndex = 0
        End If

        Chart1.Series(0).Enabled = Me.Enabled
        Chart1.Series(0).Points.Clear()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim data_s1, data_s2, command As String
        Dim data_d, d, fn As Double
        Dim peak As Object
        Dim i As Integer
        Dim stp, edp As Integer
        Dim f() As Double
        Dim fchk() As Boolean
        Dim tmp As Double

        Try
            SerialPort1.PortName = ComboBox1.SelectedItem.ToString
            ' Closing first lets a port that is already open be opened again under the chosen
            ' name.
            If SerialPort1.IsOpen Then SerialPort1.Close()
            SerialPort1.PortName = ComboBox1.SelectedItem.ToString
            SerialPort1.Open()

        Catch ex As Exception
            MsgBox("COMポートがオープンできません。")
            Exit Sub
        End Try
        x_axi_set()
        Chart1.Series(0).Points.Clear()
        Button6.Enabled = False
        data_s1 = ""
        data_s2 = ""
        ' Index 0 is left unused, so index i matches TextBoxFi, CheckBoxi and TextBoxDi.
        ReDim f(10)
        ReDim fchk(10)
        If SerialPort1.IsOpen = False Then
            Button6.Enabled = True
            Exit Sub
        End If

        Try
            ' Each box's text is converted to Double here, and an empty or invalid entry ends the
            ' run before anything is sent.
            f(1) = TextBoxF1.Text
            f(2) = TextBoxF2.Text
            f(3) = TextBoxF3.Text
            f(4) = TextBoxF4.Text
            f(5) = TextBoxF5.Text
            f(6) = TextBoxF6.Text
            f(7) = TextBoxF7.Text
            f(8) = TextBoxF8.Text
            f(9) = TextBoxF9.Text
            f(10) = TextBoxF10.Text
            fchk(1) = CheckBox1.Checked
            fchk(2) = CheckBox2.Checked
            fchk(3) = CheckBox3.Checked
            fchk(4) = CheckBox4.Checked
            fchk(5) = CheckBox5.Checked
            fchk(6) = CheckBox6.Checked
            fchk(7) = CheckBox7.Checked
            fchk(8) = CheckBox8.Checked
            fchk(9) = CheckBox9.Checked
            fchk(10) = CheckBox10.Checked
        Catch ex As Exception
            all_stop()
            MsgBox("数値を入れてください")
            Exit Sub
        End Try

        ' The level goes out zero-padded to five digits, so 16382 becomes "Y16382". One reply line
        ' is read, and a read timeout ends the run.
        command = "Y" & out_level.ToString("00000")
        Try
            SerialPort1.Write(command)
            data_s1 = SerialPort1.ReadLine()
        Catch ex As Exception
            all_stop()
            MsgBox("受信タイムアウトです。")
            Exit Sub
        End Try

        For i = 1 To 10
            ' The entered frequencies are in display units, so they are scaled to Hz here: 10 at
            ' MHz becomes 10000000.
            f(i) = f(i) * unit_f
        Next

        ToolStripStatusLabel1.Text = "処理中"

        For i = 1 To 10
            If fchk(i) Then
                peak = 0
                ' Sweeps 21 steps, 50 Hz apart, from 3999500 to 4000500 Hz above the target. With
                ' a 10 MHz target the first command is "G013999500", the target plus the offset
                ' padded to nine digits.
                For stp = 3999500 To 4000500 Step 50
                    Try
                        dds_out_f = f(i) + stp
                        command = "G" + dds_out_f.ToString("000000000")
                        SerialPort1.Write(command)              '送信
                        ' Each step takes two reply lines, and only the first one is used as the
                        ' reading.
                        data_s1 = SerialPort1.ReadLine()    '受信
                        data_s2 = SerialPort1.ReadLine()    '受信
                    Catch ex As Exception
                        all_stop()
                        MsgBox("受信タイムアウトです。")
                        GoTo EXIT_CAL
                    End Try

                    ' Val reads the leading number of the reply and gives 0 if there is none, so a
                    ' step with no number cannot raise the peak above its starting value of 0.
                    tmp = Val(data_s1)
                    If (tmp > peak) Then
                        peak = tmp
                    End If
                Next

                ' Converts the highest raw reading to dBm: a peak of 500 gives 500 * 0.002437 =
                ' 1.2185, then (1.2185 - 0.25) / 0.025 - 77 = -38.26, and the +12 correction makes
                ' -26.26. After that, the NumericUpDown1 offset and an optional 20 are added.
                peak = peak * 0.002437          'キャリヤ電圧換算
                data_d = (peak - 0.25) / 0.025 - 77    'キャリヤ　dBm変換
                data_d += 12                                'アンテナコネクタ補正
                data_d += NumericUpDown1.Value
                If (CheckBox11.Checked) Then
                    data_d += 20
                End If

                ' Adds one point for each checked frequency, with X in display units so it matches
                ' the axis set by x_axi_set.
                Me.Chart1.Series(0).Points.AddXY(f(i) / unit_f, data_d)
                Select Case i
                    Case 1
                        Me.TextBoxD1.Text = data_d
                    Case 2
                        Me.TextBoxD2.Text = data_d
                    Case 3
                        Me.TextBoxD3.Text = data_d
                    Case 4
                        Me.TextBoxD4.Text = data_d
                    Case 5
                        Me.TextBoxD5.Text = data_d
                    Case 6
                        Me.TextBoxD6.Text = data_d
                    Case 7
                        Me.TextBoxD7.Text = data_d
                    Case 8
                        Me.TextBoxD8.Text = data_d
                    Case 9
                        Me.TextBoxD9.Text = data_d
                    Case 10
                        Me.TextBoxD10.Text = data_d
                    Case Else
                End Select
            End If
        Next
' A timeout during the sweep jumps here, so the points plotted so far stay on the chart.
EXIT_CAL:
        ToolStripStatusLabel1.Text = ""

        all_stop()
    End Sub

    ''' <summary>
    ''' Shared cleanup for normal ends, errors and Button7: it closes the port, ignoring any error
    ''' from Close, and enables Button6 again for the next run.
    ''' </summary>
    Sub all_stop()
        Try
            SerialPort1.Close()
        Catch ex As Exception

        End Try
        Button6.Enabled = True
        ToolStripStatusLabel1.Text = ""

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        all_stop()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim new_level As Integer

        Try
            ' Converting the text to Integer throws on invalid input, and the Catch puts the
            ' current level back in the box.
            new_level = TextBox16.Text
        Catch ex As Exception
            MsgBox("数値を入れてください")
            TextBox16.Text = out_level
            Exit Sub
        End Try
        ' A value outside 0 to 16382 is refused without resetting the box. The accepted value is
        ' sent as the "Y" command at the start of the next run.
        If new_level < 0 Or new_level > 16382 Then
            MsgBox("0～16382の範囲を入力してください")
            Exit Sub
        End If
        out_level = new_level
    End Sub


    Private Sub TextBoxF1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxF1.KeyPress, TextBoxF2.KeyPress, TextBoxF3.KeyPress, TextBoxF4.KeyPress, TextBoxF5.KeyPress, TextBoxF6.KeyPress, TextBoxF7.KeyPress, TextBoxF8.KeyPress, TextBoxF9.KeyPress, TextBoxF10.KeyPress
        '半角数字0～9と制御キー以外の場合は、イベントをキャンセルする
        If e.KeyChar < "0"c Or e.KeyChar > "9"c Then
            e.Handled = True
        End If

        ' Minus and control characters such as Backspace are let through again after the digit
        ' check. A decimal point is still blocked, so typed frequencies are whole numbers in the
        ' current unit.
        If e.KeyChar = "-"c Or e.KeyChar < " "c Then
            e.Handled = False
        End If
    End Sub


End Class
