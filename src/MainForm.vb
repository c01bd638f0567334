Public Class MainForm

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ApptTableAdapter.Fill(Me.AppointmentExampleDataSet.appt)
    End Sub

    ''' <summary>
    ''' Opens the appointment in the dialog; after Save the edit goes to the database and the list
    ''' is read again, so it shows what is stored; an edit that the database refuses is reported and
    ''' the list shows the stored row.
    ''' </summary>
    Private Sub ApptDataGridView_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ApptDataGridView.CellDoubleClick
        If e.RowIndex < 0 Then
            Return
        End If
        Dim appt As AppointmentExampleDataSet.apptRow = CType(CType(Me.ApptDataGridView.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, AppointmentExampleDataSet.apptRow)
        Using editForm As New AppointmentEditForm(appt)
            If editForm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Try
                    Me.TableAdapterManager.UpdateAll(Me.AppointmentExampleDataSet)
                Catch ex As Exception When TypeOf ex Is DBConcurrencyException OrElse TypeOf ex Is Common.DbException
                    MessageBox.Show(Me, ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                Me.ApptTableAdapter.Fill(Me.AppointmentExampleDataSet.appt)
            End If
        End Using
    End Sub
End Class
