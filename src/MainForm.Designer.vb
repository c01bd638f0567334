<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.AppointmentExampleDataSet = New CustomAppointment.AppointmentExampleDataSet
        Me.ApptBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ApptDataGridView = New System.Windows.Forms.DataGridView
        Me.ApptTableAdapter = New CustomAppointment.AppointmentExampleDataSetTableAdapters.apptTableAdapter
        Me.EmployeeTableAdapter = New CustomAppointment.AppointmentExampleDataSetTableAdapters.employeeTableAdapter
        Me.ApptTypeTableAdapter = New CustomAppointment.AppointmentExampleDataSetTableAdapters.ApptTypeTableAdapter
        Me.TableAdapterManager = New CustomAppointment.AppointmentExampleDataSetTableAdapters.TableAdapterManager
        CType(Me.AppointmentExampleDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApptBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApptDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AppointmentExampleDataSet
        '
        Me.AppointmentExampleDataSet.DataSetName = "AppointmentExampleDataSet"
        Me.AppointmentExampleDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ApptBindingSource
        '
        Me.ApptBindingSource.DataMember = "appt"
        Me.ApptBindingSource.DataSource = Me.AppointmentExampleDataSet
        '
        'ApptDataGridView
        '
        Me.ApptDataGridView.AllowUserToAddRows = False
        Me.ApptDataGridView.AllowUserToDeleteRows = False
        Me.ApptDataGridView.DataSource = Me.ApptBindingSource
        Me.ApptDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ApptDataGridView.Name = "ApptDataGridView"
        Me.ApptDataGridView.ReadOnly = True
        Me.ApptDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ApptDataGridView.TabIndex = 0
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.apptTableAdapter = Me.ApptTableAdapter
        Me.TableAdapterManager.ApptTypeTableAdapter = Me.ApptTypeTableAdapter
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.employeeTableAdapter = Me.EmployeeTableAdapter
        Me.TableAdapterManager.UpdateOrder = CustomAppointment.AppointmentExampleDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 300)
        Me.Controls.Add(Me.ApptDataGridView)
        Me.Name = "MainForm"
        Me.Text = "Appointments"
        CType(Me.AppointmentExampleDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApptBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApptDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AppointmentExampleDataSet As CustomAppointment.AppointmentExampleDataSet
    Friend WithEvents ApptBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ApptDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ApptTableAdapter As CustomAppointment.AppointmentExampleDataSetTableAdapters.apptTableAdapter
    Friend WithEvents EmployeeTableAdapter As CustomAppointment.AppointmentExampleDataSetTableAdapters.employeeTableAdapter
    Friend WithEvents ApptTypeTableAdapter As CustomAppointment.AppointmentExampleDataSetTableAdapters.ApptTypeTableAdapter
    Friend WithEvents TableAdapterManager As CustomAppointment.AppointmentExampleDataSetTableAdapters.TableAdapterManager
End Class
