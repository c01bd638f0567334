Imports CustomAppointment.AppointmentExampleDataSetTableAdapters

' The appointment dialog, shown for real in the test's display, with the stand-in combo controls and
' the SQL Server stand-in behind its lists.
Public Class DialogTests

    ''' <summary>
    ''' Shows the form modally and, once it is on screen, acts on it as a user would; the form is
    ''' closed with Abort if the user's acts leave it open for ten seconds.
    ''' </summary>
    Friend Shared Function ShowAndAct(ByVal form As Form, ByVal act As Action) As DialogResult
        Dim failure As Exception = Nothing
        Dim timeout As New Timer With {.Interval = 10000}
        AddHandler timeout.Tick, Sub() form.DialogResult = DialogResult.Abort
        AddHandler form.Shown,
            Sub()
                timeout.Start()
                Try
                    act()
                Catch ex As Exception
                    failure = ex
                    form.DialogResult = DialogResult.Abort
                End Try
            End Sub
        Dim result = form.ShowDialog()
        timeout.Dispose()
        If failure IsNot Nothing Then
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        End If
        Return result
    End Function

    Friend Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Picks the list's row whose column has the value, as a click in the list does.</summary>
    Friend Shared Sub Pick(ByVal combo As ComboBox, ByVal column As String, ByVal value As Object)
        combo.SelectedIndex = combo.Items.Cast(Of DataRowView)().ToList().FindIndex(Function(item) item(column).Equals(value))
    End Sub

    ''' <summary>A key pressed in the control, as the message loop hands it on.</summary>
    Friend Shared Sub PressKey(ByVal control As Control, ByVal key As Keys)
        Dim keyDown = Message.Create(control.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        control.PreProcessMessage(keyDown)
    End Sub

    Private Shared Function OwnAppointment(ByVal description As String) As AppointmentExampleDataSet.apptRow
        Dim adapter As New apptTableAdapter
        adapter.Insert(#12/23/2026 9:00:00 AM#, #12/23/2026 9:20:00 AM#, "Consultation with Robert Jones", description, 2, 1)
        Return adapter.GetData().Single(Function(r) r.description = description)
    End Function

    <Fact>
    Public Sub Open_ShowsTheAppointmentWithBothListsFilledAndItsEmployeeAndTypeSelected()
        Dim appt = New apptTableAdapter().GetData().FindByapptID(2)
        Using dialog As New AppointmentEditForm(appt)
            Dim result = ShowAndAct(dialog,
                Sub()
                    Dim id = Find(Of TextBox)(dialog, "ApptIDTextBox")
                    Assert.Equal("2", id.Text)
                    Assert.False(id.Enabled)
                    Assert.Equal(#12/15/2026 10:00:00 AM#, Find(Of DateTimePicker)(dialog, "StartTimeDateTimePicker").Value)
                    Assert.Equal(#12/15/2026 10:45:00 AM#, Find(Of DateTimePicker)(dialog, "EndTimeDateTimePicker").Value)
                    Assert.Equal("Review results", Find(Of TextBox)(dialog, "DescriptionTextBox").Text)

                    Dim employees = Find(Of Infragistics.Win.UltraWinGrid.UltraCombo)(dialog, "EmployeeUltraCombo")
                    Assert.Equal(New employeeTableAdapter().GetData().Count, employees.Items.Count)
                    Assert.Equal(2, employees.Value)
                    Assert.Equal("Jones", employees.Text)
                    Assert.Equal("Robert Jones", employees.SelectedRow.Cells("FullName").Value)
                    Dim types = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(dialog, "ApptTypeUltraComboBox")
                    Assert.True(types.Items.Count >= 3)
                    Assert.Equal(2, types.Value)
                    Assert.Equal("Follow-up", types.Text)
                    Find(Of Button)(dialog, "btnCancel").PerformClick()
                End Sub)
            Assert.Equal(DialogResult.Cancel, result)
        End Using
    End Sub

    <Fact>
    Public Sub Save_WritesTheEditsAndTheSubjectIntoTheRowOnlyAndClosesWithOK()
        Dim appt = OwnAppointment("saved in the dialog")
        Using dialog As New AppointmentEditForm(appt)
            Dim result = ShowAndAct(dialog,
                Sub()
                    Pick(Find(Of ComboBox)(dialog, "EmployeeUltraCombo"), "FirstName", "Alice")
                    Pick(Find(Of ComboBox)(dialog, "ApptTypeUltraComboBox"), "ApptTypeDescription", "Check-up")
                    Find(Of DateTimePicker)(dialog, "StartTimeDateTimePicker").Value = #12/23/2026 11:00:00 AM#
                    Find(Of DateTimePicker)(dialog, "EndTimeDateTimePicker").Value = #12/23/2026 11:40:00 AM#
                    Dim description = Find(Of TextBox)(dialog, "DescriptionTextBox")
                    description.Text = "moved to eleven"
                    PressKey(description, Keys.Enter)
                End Sub)
            Assert.Equal(DialogResult.OK, result)
        End Using
        Assert.Equal(4, appt.employeeID)
        Assert.Equal(3, appt.ApptTypeID)
        Assert.Equal("Check-up with Alice Jones", appt.subject)
        Assert.Equal("moved to eleven", appt.description)
        Assert.Equal(#12/23/2026 11:00:00 AM#, appt.startTime)
        Assert.Equal(#12/23/2026 11:40:00 AM#, appt.endTime)
        Assert.Equal("saved in the dialog", New apptTableAdapter().GetData().FindByapptID(appt.apptID).description)
    End Sub

    <Fact>
    Public Sub Cancel_ClosesWithCancelAndLeavesTheRowAsItWas()
        Dim appt = OwnAppointment("cancelled in the dialog")
        Using dialog As New AppointmentEditForm(appt)
            Dim result = ShowAndAct(dialog,
                Sub()
                    Pick(Find(Of ComboBox)(dialog, "EmployeeUltraCombo"), "FirstName", "Maria")
                    Dim description = Find(Of TextBox)(dialog, "DescriptionTextBox")
                    description.Text = "not kept"
                    PressKey(description, Keys.Escape)
                End Sub)
            Assert.Equal(DialogResult.Cancel, result)
        End Using
        Assert.Equal(DataRowState.Unchanged, appt.RowState)
        Assert.Equal("cancelled in the dialog", appt.description)
        Assert.Equal(2, appt.employeeID)
    End Sub
End Class
