Imports CustomAppointment.AppointmentExampleDataSetTableAdapters

' The main window as the program starts it, with the dialog and the SQL Server stand-in behind it.
Public Class MainWindowTests

    ''' <summary>
    ''' Returns the grid row whose apptID cell holds the ID; exactly one row must match.
    ''' </summary>
    Private Shared Function RowOf(ByVal grid As DataGridView, ByVal apptID As Integer) As DataGridViewRow
        Return grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CInt(r.Cells("apptID").Value) = apptID)
    End Function

    ''' <summary>Double-clicks the appointment's row in the list and acts on the dialog it opens.</summary>
    Private Shared Sub OpenFromTheList(ByVal apptID As Integer, ByVal act As Action(Of AppointmentEditForm))
        Using main As New MainForm
            main.Show()
            Dim grid = Find(Of DataGridView)(main, "ApptDataGridView")
            ' OnCellDoubleClick is protected, so it is called through reflection to raise
            ' CellDoubleClick as a double-click on column 1 of the appointment's row would.
            Dim doubleClick = GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ActOnDialog(Of AppointmentEditForm)(Sub() doubleClick.Invoke(grid, {New DataGridViewCellEventArgs(1, RowOf(grid, apptID).Index)}), act)
            ' Whatever the dialog did, the list must end up showing the description that the
            ' database now holds.
            Assert.Equal(New apptTableAdapter().GetData().FindByapptID(apptID).description, RowOf(grid, apptID).Cells("description").Value)
        End Using
    End Sub

    ''' <summary>
    ''' Save in a dialog opened from the list reaches the database: picking another employee changes
    ''' the stored employee ID and the subject, which keeps the type the appointment was created
    ''' with.
    ''' </summary>
    <Fact>
    Public Sub SaveInTheDialogStoresTheEditAndTheListShowsIt()
        Dim id = OwnAppointment("opened from the list").apptID
        OpenFromTheList(id,
            Sub(dialog)
                Pick(Find(Of ComboBox)(dialog, "EmployeeUltraCombo"), "FirstName", "Maria")
                Find(Of TextBox)(dialog, "DescriptionTextBox").Text = "saved from the list"
                Find(Of Button)(dialog, "btnSave").PerformClick()
            End Sub)
        Dim stored = New apptTableAdapter().GetData().FindByapptID(id)
        Assert.Equal("saved from the list", stored.description)
        Assert.Equal(3, stored.employeeID)
        Assert.Equal("Consultation with Maria Brown", stored.subject)
    End Sub

    ''' <summary>
    ''' Another adapter saves a change to the same row while the dialog is open; Save then meets the
    ''' changed row, the main window reports it in a message box captioned "Appointments" that
    ''' AnswerMessageBox answers with OK, and the other edit stays stored.
    ''' </summary>
    <Fact>
    Public Sub SaveOfAnAppointmentChangedMeanwhileIsReportedAndTheListShowsTheStoredRow()
        Dim id = OwnAppointment("changed meanwhile").apptID
        Dim caption = AnswerMessageBox(
            Sub() OpenFromTheList(id,
                Sub(dialog)
                    Dim adapter As New apptTableAdapter
                    Dim theirs = adapter.GetData()
                    theirs.FindByapptID(id).description = "their edit"
                    adapter.Update(theirs)
                    Find(Of TextBox)(dialog, "DescriptionTextBox").Text = "my edit"
                    Find(Of Button)(dialog, "btnSave").PerformClick()
                End Sub))
        Assert.Equal("Appointments", caption)
        Assert.Equal("their edit", New apptTableAdapter().GetData().FindByapptID(id).description)
    End Sub

    <Fact>
    Public Sub CancelInTheDialogSavesNothing()
        Dim before = OwnAppointment("left alone in the list")
        OpenFromTheList(before.apptID,
            Sub(dialog)
                Find(Of TextBox)(dialog, "DescriptionTextBox").Text = "not saved"
                Find(Of Button)(dialog, "btnCancel").PerformClick()
            End Sub)
        Dim stored = New apptTableAdapter().GetData().FindByapptID(before.apptID)
        ' ItemArray holds every column's value, so the whole row must be unchanged.
        Assert.Equal(before.ItemArray, stored.ItemArray)
    End Sub
End Class
