' What a user does with the program's windows, for the tests that drive them.
Friend Module UserActions

    ''' <summary>
    ''' Runs open, which shows a modal dialog of type T (that isDialog, when given, accepts), and acts
    ''' on the dialog once it is on screen; the dialog is closed with Abort if the acts leave it open
    ''' for ten seconds.
    ''' </summary>
    Public Sub ActOnDialog(Of T As Form)(ByVal open As Action, ByVal act As Action(Of T), Optional ByVal isDialog As Func(Of T, Boolean) = Nothing)
        Dim failure As Exception = Nothing
        Dim dialog As T = Nothing
        Dim waited = 0
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                If dialog IsNot Nothing Then
                    waited += timer.Interval
                    If waited > 10000 Then dialog.DialogResult = DialogResult.Abort
                    Return
                End If
                dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso (isDialog Is Nothing OrElse isDialog(f)))
                If dialog Is Nothing Then Return
                Try
                    act(dialog)
                Catch ex As Exception
                    failure = ex
                    dialog.DialogResult = DialogResult.Abort
                End Try
            End Sub
        timer.Start()
        Try
            open()
        Finally
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        End If
    End Sub

    ''' <summary>Runs open and answers OK to the message box that it shows; returns the box's caption.</summary>
    Public Function AnswerMessageBox(ByVal open As Action) As String
        Dim caption As String = Nothing
        ActOnDialog(Of Form)(open,
            Sub(box)
                caption = box.Text
                box.DialogResult = DialogResult.OK
            End Sub,
            Function(f) f.GetType().DeclaringType Is GetType(MessageBox))
        Return caption
    End Function

    Public Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Picks the list's row whose column has the value, as a click in the list does.</summary>
    Public Sub Pick(ByVal combo As ComboBox, ByVal column As String, ByVal value As Object)
        combo.SelectedIndex = combo.Items.Cast(Of DataRowView)().ToList().FindIndex(Function(item) item(column).Equals(value))
    End Sub

    ''' <summary>A key pressed in the control, as the message loop hands it on.</summary>
    Public Sub PressKey(ByVal control As Control, ByVal key As Keys)
        Dim keyDown = Message.Create(control.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        control.PreProcessMessage(keyDown)
    End Sub

    ''' <summary>A new appointment of the test's own, as the database gives it back.</summary>
    Public Function OwnAppointment(ByVal description As String) As AppointmentExampleDataSet.apptRow
        Dim adapter As New AppointmentExampleDataSetTableAdapters.apptTableAdapter
        adapter.Insert(#12/23/2026 9:00:00 AM#, #12/23/2026 9:20:00 AM#, "Consultation with Robert Jones", description, 2, 1)
        Return adapter.GetData().Single(Function(r) r.description = description)
    End Function
End Module
