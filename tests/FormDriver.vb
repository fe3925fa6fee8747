''' <summary>
''' Drives Form1 as a user would: opens it, closes the message boxes that an action shows and moves
''' the focus out of a box.
''' </summary>
Module FormDriver
    Function OpenForm() As Form1
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Runs the action, closing each message box it shows, and returns how many it showed.
    ''' </summary>
    Function Messages(action As Action) As Integer
        Dim seen As New HashSet(Of Form)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f IsNot Form1).ToList()
                        seen.Add(box)
                        box.Close()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return seen.Count
    End Function

    ''' <summary>
    ''' Puts the focus in the box, then moves it on, and returns how many message boxes that showed.
    ''' </summary>
    Function LeaveBox(box As TextBox) As Integer
        Return Messages(
            Sub()
                box.Focus()
                box.Parent.SelectNextControl(box, True, True, True, True)
            End Sub)
    End Function
End Module
