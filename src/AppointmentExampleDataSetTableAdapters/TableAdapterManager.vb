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
            Dim adapters As New Global.System.Collections.Generic.List(Of Global.System.Data.SqlClient.SqlDataAdapter)
            Dim tables As New Global.System.Collections.Generic.List(Of Global.System.Data.DataTable)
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
            Dim ownConnections = adapters.ConvertAll(Function(a) a.InsertCommand.Connection)
            Dim connection As Global.System.Data.SqlClient.SqlConnection = ownConnections(0)
            Dim backup As Global.System.Data.DataSet = Nothing
            If Me.BackupDataSetBeforeUpdate Then
                backup = dataSet.Copy
            End If
            Dim wasClosed As Boolean = (connection.State = Global.System.Data.ConnectionState.Closed)
            If wasClosed Then
                connection.Open()
            End If
            Dim transaction As Global.System.Data.SqlClient.SqlTransaction = connection.BeginTransaction
            Dim savedRows As New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)
            Dim count As Integer = 0
            Try
                For i As Integer = 0 To adapters.Count - 1
                    Enlist(adapters(i), connection, transaction)
                    adapters(i).AcceptChangesDuringUpdate = False
                Next
                For Each state As Global.System.Data.DataViewRowState In New Global.System.Data.DataViewRowState() {Global.System.Data.DataViewRowState.Added, Global.System.Data.DataViewRowState.ModifiedCurrent, Global.System.Data.DataViewRowState.Deleted}
                    For n As Integer = 0 To adapters.Count - 1
                        Dim i As Integer = If(state = Global.System.Data.DataViewRowState.Deleted, adapters.Count - 1 - n, n)
                        Dim rows As Global.System.Data.DataRow() = tables(i).Select(Nothing, Nothing, state)
                        If rows.Length > 0 Then
                            count += adapters(i).Update(rows)
                            savedRows.AddRange(rows)
                        End If
                    Next
                Next
                transaction.Commit()
                For Each row As Global.System.Data.DataRow In savedRows
                    row.AcceptChanges()
                Next
            Catch
                transaction.Rollback()
                If backup IsNot Nothing Then
                    dataSet.Clear()
                    dataSet.Merge(backup)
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

        Private Shared Sub Enlist(ByVal adapter As Global.System.Data.SqlClient.SqlDataAdapter, ByVal connection As Global.System.Data.SqlClient.SqlConnection, ByVal transaction As Global.System.Data.SqlClient.SqlTransaction)
            For Each command As Global.System.Data.SqlClient.SqlCommand In New Global.System.Data.SqlClient.SqlCommand() {adapter.InsertCommand, adapter.UpdateCommand, adapter.DeleteCommand}
                command.Connection = connection
                command.Transaction = transaction
            Next
        End Sub
    End Class

End Namespace
