Imports CustomAppointment.AppointmentExampleDataSetTableAdapters

' The appointment dialog, shown for real in the test's display, with the stand-in combo controls and
' the SQL Server stand-in behind its lists.
Public Class DialogTests

    ''' <summary>
    ''' Appointment 2 is read from the database and shown; the checks run once the dialog is on
    ''' screen, and Cancel makes ShowDialog return Cancel.
    ''' </summary>
    <Fact>
    Public Sub Open_ShowsTheAppointmentWithBothListsFilledAndItsEmployeeAndTypeSelected()
        Dim appt = New apptTableAdapter().GetData().FindByapptID(2)
        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so Using disposes
        ' it.
        Using dialog As New AppointmentEditForm(appt)
            Dim result As DialogResult
            ' The result is set inside open, which ActOnDialog runs, and is read only after
            ' ActOnDialog returns.
            ActOnDialog(Of AppointmentEditForm)(Sub() result = dialog.ShowDialog(),
                Sub(shown)
                    Dim id = Find(Of TextBox)(dialog, "ApptIDTextBox")
                    Assert.Equal("2", id.Text)
                    Assert.False(id.Enabled)
                    Assert.Equal(#12/15/2026 10:00:00 AM#, Find(Of DateTimePicker)(dialog, "StartTimeDateTimePicker").Value)
                    Assert.Equal(#12/15/2026 10:45:00 AM#, Find(Of DateTimePicker)(dialog, "EndTimeDateTimePicker").Value)
                    Assert.Equal("Review results", Find(Of TextBox)(dialog, "DescriptionTextBox").Text)

                    Dim employees = Find(Of Infragistics.Win.UltraWinGrid.UltraCombo)(dialog, "EmployeeUltraCombo")
                    Assert.Equal(New employeeTableAdapter().GetData().Count, employees.Items.Count)
                    ' The employee list's Value is the employee ID, while its Text shows the last
                    ' name; the full name is in the selected row's FullName cell.
                    Assert.Equal(2, employees.Value)
                    Assert.Equal("Jones", employees.Text)
                    Assert.Equal("Robert Jones", employees.SelectedRow.Cells("FullName").Value)
                    Dim types = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(dialog, "ApptTypeUltraComboBox")
                    Assert.True(types.Items.Count >= 3)
                    Assert.Equal(2, types.Value)
                    Assert.Equal("Follow-up", types.Text)
                    ' The act closes the dialog itself; otherwise ActOnDialog would close it with
                    ' Abort after ten seconds.
                    Find(Of Button)(dialog, "btnCancel").PerformClick()
                End Sub)
            Assert.Equal(DialogResult.Cancel, result)
        End Using
    End Sub

    ''' <summary>
    ''' The dialog writes the picked employee and type, the times and the description into the row,
    ''' and rebuilds the subject as the type description, " with ", then the employee's full name;
    ''' the stored row keeps its old description, so the dialog itself saves nothing.
    ''' </summary>
    <Fact>
    Public Sub Save_WritesTheEditsAndTheSubjectIntoTheRowOnlyAndClosesWithOK()
        Dim appt = OwnAppointment("saved in the dialog")
        Using dialog As New AppointmentEditForm(appt)
            Dim result As DialogResult
            ActOnDialog(Of AppointmentEditForm)(Sub() result = dialog.ShowDialog(),
                Sub(shown)
                    Pick(Find(Of ComboBox)(dialog, "EmployeeUltraCombo"), "FirstName", "Alice")
                    Pick(Find(Of ComboBox)(dialog, "ApptTypeUltraComboBox"), "ApptTypeDescription", "Check-up")
                    Find(Of DateTimePicker)(dialog, "StartTimeDateTimePicker").Value = #12/23/2026 11:00:00 AM#
                    Find(Of DateTimePicker)(dialog, "EndTimeDateTimePicker").Value = #12/23/2026 11:40:00 AM#
                    Dim description = Find(Of TextBox)(dialog, "DescriptionTextBox")
                    description.Text = "moved to eleven"
                    ' Enter in the description box, passed through PreProcessMessage as the
                    ' message loop does, is what closes the dialog with OK here; no button is
                    ' clicked.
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

    ''' <summary>
    ''' Escape closes with Cancel; the row stays Unchanged, with the description and employee 2 it
    ''' was inserted with, so neither the picked employee nor the typed text reaches it.
    ''' </summary>
    <Fact>
    Public Sub Cancel_ClosesWithCancelAndLeavesTheRowAsItWas()
        Dim appt = OwnAppointment("cancelled in the dialog")
        Using dialog As New AppointmentEditForm(appt)
            Dim result As DialogResult
            ActOnDialog(Of AppointmentEditForm)(Sub() result = dialog.ShowDialog(),
                Sub(shown)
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
