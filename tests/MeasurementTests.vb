''' <summary>
''' Runs beside the tuner stand-in on /dev/ttyACM0, with its carrier at 7 MHz: a full-level reading
''' there is 1000 (22.48 dBm), at 7.5 MHz 500 (-26.26 dBm) and at 20 MHz nothing (-75 dBm).
''' </summary>
Public Class MeasurementTests
    ''' <summary>
    ''' Reads each box's text as a number and compares it with the expected dBm, with both rounded
    ''' to two decimals. Boxes past expected.Length are not checked.
    ''' </summary>
    Private Shared Sub AssertDbm(expected As Double(), boxes As TextBox())
        For i = 0 To expected.Length - 1
            Assert.Equal(expected(i), CDbl(boxes(i).Text), 2)
        Next
    End Sub

    <Fact>
    Public Sub StartMeasuresEachCheckedFrequency()
        Using form = OpenForm()
            form.TextBoxF1.Text = "7"
            form.TextBoxF2.Text = "7.5"
            form.TextBoxF3.Text = "20"
            form.TextBoxF4.Text = "7"
            form.CheckBox1.Checked = True
            form.CheckBox2.Checked = True
            form.CheckBox3.Checked = True
            ' Button6 must finish without any message box. TextBoxF4 holds 7, but no fourth check
            ' box is set, and TextBoxD4 is expected to stay empty.
            Assert.Equal(0, Messages(AddressOf form.Button6.PerformClick))
            AssertDbm({22.48, -26.26, -75}, {form.TextBoxD1, form.TextBoxD2, form.TextBoxD3})
            Assert.Equal("", form.TextBoxD4.Text)
            Assert.Equal({7.0, 7.5, 20}, form.Chart1.Series(0).Points.Select(Function(p) p.XValue))
            Assert.Equal({22.48, -26.26, -75}, form.Chart1.Series(0).Points.Select(Function(p) Math.Round(p.YValues(0), 2)))

            ' With NumericUpDown1 at -10 and CheckBox11 checked, each reading is expected 10 dB
            ' higher, so 22.48 becomes 32.48. The chart still holds three points after the second
            ' run, not six.
            form.NumericUpDown1.Value = -10
            form.CheckBox11.Checked = True
            Assert.Equal(0, Messages(AddressOf form.Button6.PerformClick))
            AssertDbm({32.48, -16.26, -65}, {form.TextBoxD1, form.TextBoxD2, form.TextBoxD3})
            Assert.Equal(3, form.Chart1.Series(0).Points.Count)
            Assert.True(form.Button6.Enabled)
            Assert.False(form.SerialPort1.IsOpen)
        End Using
    End Sub

    <Fact>
    Public Sub DdsOutputLevelReachesTheTuner()
        Using form = OpenForm()
            ' A level of 8191 is half of 16382, so the tuner's reading at 7 MHz falls from 1000 to
            ' 500. The form is expected to show this as -26.26 dBm, the same value as the
            ' half-width reading at 7.5 MHz.
            form.TextBox16.Text = "8191"
            Assert.Equal(0, Messages(AddressOf form.Button12.PerformClick))
            form.TextBoxF1.Text = "7"
            form.CheckBox1.Checked = True
            Assert.Equal(0, Messages(AddressOf form.Button6.PerformClick))
            AssertDbm({-26.26}, {form.TextBoxD1})
        End Using
    End Sub

    <Fact>
    Public Sub EmptyFrequencyBoxClosesThePort()
        Using form = OpenForm()
            form.TextBoxF1.Text = ""
            form.CheckBox1.Checked = True
            ' An empty frequency box is expected to show exactly one message box, leave the port
            ' closed and Button6 enabled, and write no result.
            Assert.Equal(1, Messages(AddressOf form.Button6.PerformClick))
            Assert.False(form.SerialPort1.IsOpen)
            Assert.True(form.Button6.Enabled)
            Assert.Equal("", form.TextBoxD1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PortThatCannotOpenMeasuresNothing()
        Using form = OpenForm()
            form.ComboBox1.Items.Add("/dev/ttyNONE")
            form.ComboBox1.SelectedItem = "/dev/ttyNONE"
            form.TextBoxF1.Text = "7"
            form.CheckBox1.Checked = True
            Assert.Equal(1, Messages(AddressOf form.Button6.PerformClick))
            Assert.Equal("", form.TextBoxD1.Text)
            Assert.Empty(form.Chart1.Series(0).Points)
            Assert.True(form.Button6.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StopClosesAnOpenPort()
        Using form = OpenForm()
            ' Opens the port and disables Button6, as a running measurement would leave them. This
            ' lets the test check that Button7 closes the port, re-enables Button6 and clears the
            ' status text.
            form.SerialPort1.PortName = "/dev/ttyACM0"
            form.SerialPort1.Open()
            form.Button6.Enabled = False
            form.ToolStripStatusLabel1.Text = "処理中"
            form.Button7.PerformClick()
            Assert.False(form.SerialPort1.IsOpen)
            Assert.True(form.Button6.Enabled)
            Assert.Equal("", form.ToolStripStatusLabel1.Text)
        End Using
    End Sub
End Class
