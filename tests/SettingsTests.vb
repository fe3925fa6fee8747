''' <summary>
''' Checks how Form1's setting boxes drive the chart and the other controls, starting from the
''' default values shown when the form opens. Each test opens its own form with OpenForm. Changes
''' are applied through a button's PerformClick or by moving the focus out of the box with LeaveBox,
''' and each test counts the message boxes this shows. Valid input moves the Y or X axis, its
''' interval and its title. Invalid input shows one message box and puts back the last accepted
''' value. Further tests cover which keys the frequency boxes accept and that Button9 closes the
''' window.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub StartFillsTheBoxesAndTheAxes()
        Using form = OpenForm()
            Dim area = form.Chart1.ChartAreas(0)
            Assert.Equal({"16382", "0", "60", "0", "160"}, {form.TextBox16.Text, form.TextBox25.Text, form.TextBox24.Text, form.TextBox12.Text, form.TextBox15.Text})
            ' The Y axis runs from the upper limit minus the range (0 - 60 = -60) up to the upper
            ' limit. The X interval is one twentieth of the span: (160 - 0) / 20 = 8.
            Assert.Equal({-60.0, 0, 0, 160, 8}, {area.AxisY.Minimum, area.AxisY.Maximum, area.AxisX.Minimum, area.AxisX.Maximum, area.AxisX.Interval})
            Assert.Equal("MHz", area.AxisX.Title)
            Assert.Empty(form.Chart1.Series(0).Points)
            ' The combo box lists the system's serial port names in sorted order, with
            ' /dev/ttyACM0 selected.
            Assert.Equal(IO.Ports.SerialPort.GetPortNames().OrderBy(Function(p) p), form.ComboBox1.Items.Cast(Of String)())
            Assert.Equal("/dev/ttyACM0", form.ComboBox1.SelectedItem)
        End Using
    End Sub

    <Fact>
    Public Sub YUpperLimitMovesTheYAxis()
        Using form = OpenForm()
            Dim axis = form.Chart1.ChartAreas(0).AxisY
            form.TextBox25.Text = "-10"
            Assert.Equal(0, Messages(AddressOf form.Button3.PerformClick))
            ' Upper limit -10 with the default range of 60 gives -70 to -10. The next step shows
            ' that leaving the box applies a new value without any button click.
            Assert.Equal({-70.0, -10}, {axis.Minimum, axis.Maximum})
            form.TextBox25.Text = "5"
            Assert.Equal(0, LeaveBox(form.TextBox25))
            Assert.Equal({-55.0, 5}, {axis.Minimum, axis.Maximum})
            form.TextBox25.Text = "abc"
            Assert.Equal(1, Messages(AddressOf form.Button3.PerformClick))
            ' A value that is not a number gives one message box, and the box returns to the last
            ' accepted value, 5, which also stays on the axis.
            Assert.Equal("5", form.TextBox25.Text)
            Assert.Equal(5.0, axis.Maximum)
        End Using
    End Sub

    <Fact>
    Public Sub YRangeCountsAsPositiveAndStopsAt80()
        Using form = OpenForm()
            Dim axis = form.Chart1.ChartAreas(0).AxisY
            form.TextBox24.Text = "-40"
            ' A negative range is taken by its absolute value, so -40 gives an axis of -40 to 0. A
            ' range of 100 is over the cap, so it gives one message box and both the box and the
            ' axis are set to 80.
            Assert.Equal(0, Messages(AddressOf form.Button4.PerformClick))
            Assert.Equal({-40.0, 0}, {axis.Minimum, axis.Maximum})
            form.TextBox24.Text = "100"
            Assert.Equal(1, LeaveBox(form.TextBox24))
            Assert.Equal("80", form.TextBox24.Text)
            Assert.Equal(-80.0, axis.Minimum)
        End Using
    End Sub

    <Fact>
    Public Sub XStartAndStopMoveTheXAxis()
        Using form = OpenForm()
            Dim axis = form.Chart1.ChartAreas(0).AxisX
            form.TextBox12.Text = "10"
            Assert.Equal(0, Messages(AddressOf form.Button1.PerformClick))
            ' The interval follows the span: (160 - 10) / 20 = 7.5, and after the stop moves, (100
            ' - 10) / 20 = 4.5.
            Assert.Equal({10.0, 160, 7.5}, {axis.Minimum, axis.Maximum, axis.Interval})
            form.TextBox15.Text = "100"
            Assert.Equal(0, LeaveBox(form.TextBox15))
            Assert.Equal({10.0, 100, 4.5}, {axis.Minimum, axis.Maximum, axis.Interval})
            form.TextBox12.Text = "100"
            ' A start that is not below the stop, or a stop that is not above the start, is
            ' refused with one message box each time. Both boxes and the axis keep 10 and 100.
            Assert.Equal(1, Messages(AddressOf form.Button1.PerformClick))
            form.TextBox15.Text = "10"
            Assert.Equal(1, Messages(AddressOf form.Button2.PerformClick))
            Assert.Equal({"10", "100"}, {form.TextBox12.Text, form.TextBox15.Text})
            Assert.Equal({10.0, 100}, {axis.Minimum, axis.Maximum})
        End Using
    End Sub

    <Fact>
    Public Sub UnitChangesTheXBoxesAndAxis()
        Using form = OpenForm()
            Dim axis = form.Chart1.ChartAreas(0).AxisX
            form.RadioButton2.PerformClick()
            ' KHz multiplies the X stop by 1000, giving 160000 with an interval of 8000. Hz gives
            ' 160000000, and MHz brings back 160 and 8.
            Assert.Equal({"0", "160000"}, {form.TextBox12.Text, form.TextBox15.Text})
            Assert.Equal({160000.0, 8000}, {axis.Maximum, axis.Interval})
            Assert.Equal("KHz", axis.Title)
            form.RadioButton1.PerformClick()
            Assert.Equal("160000000", form.TextBox15.Text)
            Assert.Equal("Hz", axis.Title)
            form.RadioButton3.PerformClick()
            Assert.Equal("160", form.TextBox15.Text)
            Assert.Equal({160.0, 8}, {axis.Maximum, axis.Interval})
            Assert.Equal("MHz", axis.Title)
        End Using
    End Sub

    <Fact>
    Public Sub DdsOutputRefusesValuesOutOfRange()
        Using form = OpenForm()
            ' 16383 is one past the largest accepted level, 16382. Both it and a value that is not
            ' a number give one message box, and the box returns to 16382.
            form.TextBox16.Text = "16383"
            Assert.Equal(1, Messages(AddressOf form.Button12.PerformClick))
            form.TextBox16.Text = "abc"
            Assert.Equal(1, Messages(AddressOf form.Button12.PerformClick))
            Assert.Equal("16382", form.TextBox16.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FrequencyBoxesTakeOnlyDigitsMinusAndControlKeys()
        Using form = OpenForm()
            ' OnKeyPress is protected, so it is called by reflection to run the form's KeyPress
            ' handling without a real keystroke. A Handled value of True means the key was
            ' rejected.
            Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            Dim handled = Function(box As TextBox, key As Char)
                              Dim e As New KeyPressEventArgs(key)
                              onKeyPress.Invoke(box, {e})
                              Return e.Handled
                          End Function
            For Each box In {form.TextBoxF1, form.TextBoxF2, form.TextBoxF3, form.TextBoxF4, form.TextBoxF5, form.TextBoxF6, form.TextBoxF7, form.TextBoxF8, form.TextBoxF9, form.TextBoxF10}
                Assert.True(handled(box, "a"c))
                Assert.False(handled(box, "7"c))
            Next
            ' The minus key and Backspace are checked on TextBoxF1 only.
            Assert.False(handled(form.TextBoxF1, "-"c))
            Assert.False(handled(form.TextBoxF1, ControlChars.Back))
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        Dim form = OpenForm()
        form.Button9.PerformClick()
        ' Button9 is expected to close and dispose the form, which is why this test does not open
        ' it in a Using block.
        Assert.True(form.IsDisposed)
    End Sub
End Class
