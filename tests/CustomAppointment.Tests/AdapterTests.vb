Imports CustomAppointment.AppointmentExampleDataSetTableAdapters

' Against the SQL Server stand-in loaded with src/AppointmentExample.sql. Rows that a test changes
' are rows it adds itself; the script's rows stay as they are.
Public Class AdapterTests

    ''' <summary>
    ''' Adds an appointment through the by-values Insert and returns its database ID by reloading
    ''' all rows and taking the one with this description, so the description must be unique among
    ''' stored rows or Single throws.
    ''' </summary>
    Private Shared Function NewAppointment(ByVal adapter As apptTableAdapter, ByVal description As String) As Integer
        ' Insert returns the number of rows affected; the subject goes in as Nothing, a NULL that
        ' the by-values test must later match as an original value.
        Assert.Equal(1, adapter.Insert(#12/20/2026 8:00:00 AM#, #12/20/2026 8:30:00 AM#, Nothing, description, 2, 1))
        Return adapter.GetData().Where(Function(r) r.description = description).Single().apptID
    End Function

    ''' <summary>
    ''' Each filled appointment carries its type's description, which must equal the ApptType
    ''' table's description for its ApptTypeID; the test asks for at least three rows, not exactly
    ''' three, because other tests leave their own rows behind.
    ''' </summary>
    <Fact>
    Public Sub Appointments_FillGivesTheRowsWithTheirTypeDescription()
        Dim ds As New AppointmentExampleDataSet
        Call New ApptTypeTableAdapter().Fill(ds.ApptType)
        Assert.True(New apptTableAdapter().Fill(ds.appt) >= 3)
        For Each appt As AppointmentExampleDataSet.apptRow In ds.appt
            Assert.Equal(ds.ApptType.FindByApptTypeID(appt.ApptTypeID).ApptTypeDescription, appt.ApptTypeDescription)
        Next
        Dim first = ds.appt.FindByapptID(1)
        Assert.Equal(#12/15/2026 9:00:00 AM#, first.startTime)
        Assert.Equal("Consultation with Anna Smith", first.subject)
        Assert.True(ds.appt.FindByapptID(3).IsdescriptionNull())
    End Sub

    <Fact>
    Public Sub Appointments_UpdateStoresAddedChangedAndDeletedRows()
        Dim adapter As New apptTableAdapter
        Dim table = adapter.GetData()
        ' A row added in memory gets a negative temporary ID.
        Dim row = table.AddapptRow(#12/21/2026 1:00:00 PM#, #12/21/2026 1:15:00 PM#, "Check-up with Anna Smith", "added by a test", 1, 3, "Check-up")
        Assert.True(row.apptID < 0)
        ' Update sends the INSERT and writes the database's ID into this same row object, so
        ' row.apptID is read only afterwards.
        Assert.Equal(1, adapter.Update(table))
        Dim id = row.apptID
        Assert.True(id > 3)
        Assert.Equal(#12/21/2026 1:15:00 PM#, adapter.GetData().FindByapptID(id).endTime)

        ' The first Update accepted the row, so these edits make it Modified with the saved values
        ' as its originals.
        row.description = "changed by a test"
        row.startTime = #12/21/2026 12:45:00 PM#
        Assert.Equal(1, adapter.Update(row))
        Dim stored = adapter.GetData().FindByapptID(id)
        Assert.Equal("changed by a test", stored.description)
        Assert.Equal(#12/21/2026 12:45:00 PM#, stored.startTime)

        row.Delete()
        Assert.Equal(1, adapter.Update(table))
        Assert.Null(adapter.GetData().FindByapptID(id))
    End Sub

    <Fact>
    Public Sub Appointments_InsertUpdateAndDeleteByValuesMatchTheOriginalValuesNullsIncluded()
        Dim adapter As New apptTableAdapter
        Dim id = NewAppointment(adapter, "by values")
        Dim start = #12/20/2026 8:00:00 AM#, finish = #12/20/2026 8:30:00 AM#
        ' The arguments are the six new values, then the ID and the six originals; the original
        ' subject Nothing still matches the stored NULL, and the new end time is fifteen minutes
        ' later.
        Assert.Equal(1, adapter.Update(start, finish.AddMinutes(15), "Consultation with Robert Jones", "by values, longer", 2, 1, id, start, finish, Nothing, "by values", 2, 1))
        ' The same originals again no longer match the stored row.
        Assert.Equal(0, adapter.Update(start, finish, Nothing, "by values", 2, 1, id, start, finish, Nothing, "by values", 2, 1))
        ' The outdated originals match no row, while the values now stored match exactly one.
        Assert.Equal(0, adapter.Delete(id, start, finish, Nothing, "by values", 2, 1))
        Assert.Equal(1, adapter.Delete(id, start, finish.AddMinutes(15), "Consultation with Robert Jones", "by values, longer", 2, 1))
        Assert.Null(adapter.GetData().FindByapptID(id))
    End Sub

    ''' <summary>
    ''' Saving the second copy first changes the stored description, so the first copy's original
    ''' value no longer matches; its UPDATE affects no row and the adapter throws
    ''' DBConcurrencyException rather than overwrite.
    ''' </summary>
    <Fact>
    Public Sub Appointments_UpdateRefusesARowChangedInTheDatabaseMeanwhile()
        Dim adapter As New apptTableAdapter
        Dim id = NewAppointment(adapter, "edited twice")
        Dim mine = adapter.GetData()
        Dim theirs = adapter.GetData()
        theirs.FindByapptID(id).description = "their edit"
        Assert.Equal(1, adapter.Update(theirs))

        mine.FindByapptID(id).description = "my edit"
        Assert.Throws(Of DBConcurrencyException)(Function() adapter.Update(mine))
        Assert.Equal("their edit", adapter.GetData().FindByapptID(id).description)
    End Sub

    <Fact>
    Public Sub Employees_FillGivesFullNamesOrderedByLastThenFirstName()
        Dim table = New employeeTableAdapter().GetData()
        Assert.True(table.Count >= 4)
        For Each employee As AppointmentExampleDataSet.employeeRow In table
            Assert.Equal(employee.FirstName & " " & employee.LastName, employee.FullName)
        Next
        ' Names become "Last,First" and must already be in ordinal order; the comma sorts below
        ' every letter, so "Ng,Zoe" comes before "Nga,Al", as ordering by last name first
        ' requires.
        Dim names = table.Select(Function(e) e.LastName & "," & e.FirstName).ToList()
        Assert.Equal(names.OrderBy(Function(n) n, StringComparer.Ordinal), names)
        Assert.Equal("Alice Jones", table.Single(Function(e) e.FirstName = "Alice").FullName)
    End Sub

    ''' <summary>
    ''' Insert takes the last name, then the first name; the by-values Update and Delete add the ID
    ''' and the original names, and a Delete that still carries the first name from before the
    ''' rename affects no row.
    ''' </summary>
    <Fact>
    Public Sub Employees_InsertUpdateAndDeleteByValuesAndUpdateOfATable()
        Dim adapter As New employeeTableAdapter
        Assert.Equal(1, adapter.Insert("Zeta", "Zoe"))
        Dim id = adapter.GetData().Single(Function(e) e.LastName = "Zeta").employeeID
        Assert.Equal(1, adapter.Update("Zeta", "Zoey", id, "Zeta", "Zoe"))
        Assert.Equal("Zoey Zeta", adapter.GetData().FindByemployeeID(id).FullName)
        Assert.Equal(0, adapter.Delete(id, "Zeta", "Zoe"))
        Assert.Equal(1, adapter.Delete(id, "Zeta", "Zoey"))
        Assert.Null(adapter.GetData().FindByemployeeID(id))

        Dim table = adapter.GetData()
        ' FullName is left as Nothing here; the save puts the database ID into the row, and the
        ' reloaded row has FullName built from both names.
        Dim added = table.AddemployeeRow("Young", "Yves", Nothing)
        Assert.Equal(1, adapter.Update(table))
        Assert.True(added.employeeID > 4)
        Assert.Equal("Yves Young", adapter.GetData().FindByemployeeID(added.employeeID).FullName)
    End Sub

    <Fact>
    Public Sub ApptTypes_FillAndUpdate()
        Dim adapter As New ApptTypeTableAdapter
        Dim table As New AppointmentExampleDataSet.ApptTypeDataTable
        Assert.True(adapter.Fill(table) >= 3)
        Assert.Equal(1, table.FindByApptTypeID(1).priority)
        Assert.True(table.FindByApptTypeID(3).IspriorityNull())

        Dim added = table.AddApptTypeRow("Phone call", 5)
        Assert.Equal(1, adapter.Update(table))
        ' After the first Update the row is Unchanged and holds its database ID, so clearing the
        ' priority makes it Modified and the second Update sends an UPDATE with 5 as the original
        ' priority.
        added.SetpriorityNull()
        Assert.Equal(1, adapter.Update(table))
        Dim stored As New AppointmentExampleDataSet.ApptTypeDataTable
        adapter.Fill(stored)
        Assert.Equal("Phone call", stored.FindByApptTypeID(added.ApptTypeID).ApptTypeDescription)
        Assert.True(stored.FindByApptTypeID(added.ApptTypeID).IspriorityNull())
    End Sub

    ''' <summary>
    ''' Fills the dataset, parent tables before appointments, and returns a manager with one adapter
    ''' per table that sends all inserts, then all updates, then all deletes.
    ''' </summary>
    Private Shared Function FilledManager(ByVal ds As AppointmentExampleDataSet) As TableAdapterManager
        Dim manager As New TableAdapterManager With {
            .apptTableAdapter = New apptTableAdapter, .employeeTableAdapter = New employeeTableAdapter,
            .ApptTypeTableAdapter = New ApptTypeTableAdapter,
            .UpdateOrder = TableAdapterManager.UpdateOrderOption.InsertUpdateDelete}
        manager.employeeTableAdapter.Fill(ds.employee)
        manager.ApptTypeTableAdapter.Fill(ds.ApptType)
        manager.apptTableAdapter.Fill(ds.appt)
        Return manager
    End Function

    ''' <summary>
    ''' One employee, one type and one appointment added, plus one appointment deleted, give 4 rows
    ''' affected; afterwards no changes remain, and each added row holds the database ID used to
    ''' find it in a fresh fill.
    ''' </summary>
    <Fact>
    Public Sub UpdateAll_SavesTheChangesOfAllTablesInOneCall()
        ' Saved by its own adapter before the fill, so the dataset loads it and can delete it.
        Dim doomedID = NewAppointment(New apptTableAdapter, "deleted together")
        Dim ds As New AppointmentExampleDataSet
        Dim manager = FilledManager(ds)
        Dim employee = ds.employee.AddemployeeRow("Xavier", "Xena", Nothing)
        Dim type = ds.ApptType.AddApptTypeRow("Home visit", 3)
        ' Points at the existing employee 2 and type 2, not at the rows added just above.
        Dim appt = ds.appt.AddapptRow(#12/22/2026 3:00:00 PM#, #12/22/2026 4:00:00 PM#, "Follow-up with Robert Jones", "saved together", 2, 2, "Follow-up")
        ds.appt.FindByapptID(doomedID).Delete()

        Assert.Equal(4, manager.UpdateAll(ds))
        Assert.False(ds.HasChanges())
        Dim stored As New AppointmentExampleDataSet
        FilledManager(stored)
        Assert.Equal("Xena Xavier", stored.employee.FindByemployeeID(employee.employeeID).FullName)
        Assert.Equal("Home visit", stored.ApptType.FindByApptTypeID(type.ApptTypeID).ApptTypeDescription)
        Assert.Equal("saved together", stored.appt.FindByapptID(appt.apptID).description)
        Assert.Null(stored.appt.FindByapptID(doomedID))
    End Sub

    ''' <summary>
    ''' The insert and the priority change go out before the refused delete, yet neither is stored
    ''' afterwards, so UpdateAll undoes the whole save; the rows keep their Added, Modified and
    ''' Deleted states.
    ''' </summary>
    <Fact>
    Public Sub UpdateAll_WhenOneRowFailsWritesNothingAndKeepsThePendingChanges()
        Dim ds As New AppointmentExampleDataSet
        Dim manager = FilledManager(ds)
        Dim employee = ds.employee.AddemployeeRow("Walker", "Wendy", Nothing)
        ds.ApptType.FindByApptTypeID(2).priority = 9
        ' Anna Smith has appointments: the database refuses to delete her, after the rest is sent.
        ds.employee.FindByemployeeID(1).Delete()

        Assert.Throws(Of SqlClient.SqlException)(Function() manager.UpdateAll(ds))
        Assert.Equal(DataRowState.Added, employee.RowState)
        Assert.Equal(DataRowState.Modified, ds.ApptType.FindByApptTypeID(2).RowState)
        ' Select leaves deleted rows out unless the Deleted state is asked for.
        Assert.Equal(1, ds.employee.Select(Nothing, Nothing, DataViewRowState.Deleted).Length)
        Dim stored As New AppointmentExampleDataSet
        FilledManager(stored)
        Assert.Empty(stored.employee.Where(Function(e) e.LastName = "Walker"))
        Assert.Equal(2, stored.ApptType.FindByApptTypeID(2).priority)
        Assert.NotNull(stored.employee.FindByemployeeID(1))
    End Sub
End Class
