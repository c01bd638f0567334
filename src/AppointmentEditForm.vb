''' <summary>
''' Edits one appointment row passed in by the caller. On load it fills the appointment-type and
''' employee tables, then copies the row's fields into the controls. The save button copies the
''' control values back into that same row object and builds the subject from the type text and the
''' employee's FullName cell. Only the navigator save handler sends the dataset to the database,
''' through UpdateAll.
''' </summary>
Public Class AppointmentEditForm

    ''' <summary>
    ''' A DataRow is a reference type, so edits made here change the caller's table directly.
    ''' </summary>
    Private _appt As AppointmentExampleDataSet.apptRow

    Public Sub New(ByVal appt As AppointmentExampleDataSet.apptRow)
        InitializeComponent()
        _appt = appt
    End Sub

    Private Sub ApptBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        ' Pending control edits are committed to the binding source first, so UpdateAll sees them.
        Me.ApptBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.AppointmentExampleDataSet)

    End Sub

    Private Sub AppointmentEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ApptTypeTableAdapter.Fill(Me.AppointmentExampleDataSet.ApptType)
        Me.EmployeeTableAdapter.Fill(Me.AppointmentExampleDataSet.employee)

        Me.ApptIDTextBox.Text = _appt.apptID
        Me.StartTimeDateTimePicker.Value = _appt.startTime
        Me.EndTimeDateTimePicker.Value = _appt.endTime
        Me.DescriptionTextBox.Text = _appt.description
        Me.EmployeeUltraCombo.Value = _appt.employeeID
        Me.ApptTypeUltraComboBox.Value = _appt.ApptTypeID


    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        _appt.startTime = Me.StartTimeDateTimePicker.Value
        _appt.endTime = Me.EndTimeDateTimePicker.Value
        ' If no employee row is selected, SelectedRow is Nothing and reading its cell throws.
        _appt.subject = Me.ApptTypeUltraComboBox.Text & " with " & Me.EmployeeUltraCombo.SelectedRow.Cells("FullName").Value
        _appt.description = Me.DescriptionTextBox.Text
        _appt.employeeID = Me.EmployeeUltraCombo.Value
        _appt.ApptTypeID = Me.ApptTypeUltraComboBox.Value
    End Sub
End Class
