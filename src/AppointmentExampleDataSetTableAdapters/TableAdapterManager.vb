Namespace AppointmentExampleDataSetTableAdapters

    '''<summary>
    '''Saves the pending changes of all the tables of an AppointmentExampleDataSet through their
    '''table adapters, on one connection and in one transaction.
    '''</summary>
    Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        '''<summary>
        '''The order in which UpdateAll sends the changes.
        '''</summary>
        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
        End Enum

        Public Property UpdateOrder() As UpdateOrderOption

        Public Property apptTableAdapter() As apptTableAdapter

        Public Property employeeTableAdapter() As employeeTableAdapter

        Public Property ApptTypeTableAdapter() As ApptTypeTableAdapter

        Public Property BackupDataSetBeforeUpdate() As Boolean

        '''<summary>
        '''Inserts, then updates, then deletes the changed rows of every table whose adapter is set,
        '''parents before children (children first for deletes), and returns the number of rows
        '''saved. When a row fails nothing is written and the DataSet keeps its pending changes.
        '''</summary>
        Public Overridable Function UpdateAll(ByVal dataSet As AppointmentExampleDataSet) As Integer
            If Not dataSet.HasChanges Then
                Return 0
            End If
            Dim adapters As New List(Of SqlClient.SqlDataAdapter)
            Dim tables As New List(Of DataTable)
            If Me.employeeTableAdapter IsNot Nothing Then
                adapters.Add(Me.employeeTableAdapter.Adapter)
                tables.Add(dataSet.employee)
            End If
            If Me.ApptTypeTableAdapter IsNot Nothing Then
                adapters.Add(Me.ApptTypeTableAdapter.Adapter)
                tables.Add(dataSet.ApptType)
            End If
            If Me.apptTableAdapter IsNot Nothing Then
                adapters.Add(Me.apptTableAdapter.Adapter)
                tables.Add(dataSet.appt)
            End If
            ' The rows of each step are taken before anything is sent: an inserted row that the
            ' database's answer refreshes must not come again among the updated ones.
            Dim steps As New List(Of KeyValuePair(Of SqlClient.SqlDataAdapter, DataRow()))
            For Each state In {DataViewRowState.Added, DataViewRowState.ModifiedCurrent, DataViewRowState.Deleted}
                For n As Integer = 0 To adapters.Count - 1
                    Dim i As Integer = If(state = DataViewRowState.Deleted, adapters.Count - 1 - n, n)
                    Dim rows As DataRow() = tables(i).Select(Nothing, Nothing, state)
                    If rows.Length > 0 Then
                        steps.Add(New KeyValuePair(Of SqlClient.SqlDataAdapter, DataRow())(adapters(i), rows))
                    End If
                Next
            Next
            Dim addedRows As DataRow() = steps.Where(Function(s) s.Value(0).RowState = DataRowState.Added).SelectMany(Function(s) s.Value).ToArray()
            Dim backup As DataSet = Nothing
            If Me.BackupDataSetBeforeUpdate Then
                backup = dataSet.Copy
            End If
            Dim ownConnections As List(Of SqlClient.SqlConnection) = adapters.ConvertAll(Function(a) a.InsertCommand.Connection)
            Dim connection As SqlClient.SqlConnection = ownConnections(0)
            Dim wasClosed As Boolean = (connection.State = ConnectionState.Closed)
            If wasClosed Then
                connection.Open()
            End If
            Dim transaction As SqlClient.SqlTransaction = connection.BeginTransaction
            Dim count As Integer = 0
            Try
                For i As Integer = 0 To adapters.Count - 1
                    Enlist(adapters(i), connection, transaction)
                    adapters(i).AcceptChangesDuringUpdate = False
                Next
                For Each [step] In steps
                    count += [step].Key.Update([step].Value)
                Next
                transaction.Commit()
                For Each row As DataRow In steps.SelectMany(Function(s) s.Value)
                    row.AcceptChanges()
                Next
            Catch
                transaction.Rollback()
                If backup IsNot Nothing Then
                    dataSet.Clear()
                    dataSet.Merge(backup)
                Else
                    ' Inserted rows that the database's answer refreshed are new again.
                    For Each row As DataRow In addedRows
                        If row.RowState <> DataRowState.Added Then
                            row.AcceptChanges()
                            row.SetAdded()
                        End If
                    Next
                End If
                Throw
            Finally
                For i As Integer = 0 To adapters.Count - 1
                    Enlist(adapters(i), ownConnections(i), Nothing)
                    adapters(i).AcceptChangesDuringUpdate = True
                Next
                If wasClosed Then
                    connection.Close()
                End If
            End Try
            Return count
        End Function

        Private Shared Sub Enlist(ByVal adapter As SqlClient.SqlDataAdapter, ByVal connection As SqlClient.SqlConnection, ByVal transaction As SqlClient.SqlTransaction)
            For Each command As SqlClient.SqlCommand In {adapter.InsertCommand, adapter.UpdateCommand, adapter.DeleteCommand}
                command.Connection = connection
                command.Transaction = transaction
            Next
        End Sub
    End Class

End Namespace
