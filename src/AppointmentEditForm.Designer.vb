<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppointmentEditForm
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ApptIDLabel As System.Windows.Forms.Label
        Dim StartTimeLabel As System.Windows.Forms.Label
        Dim EndTimeLabel As System.Windows.Forms.Label
        Dim DescriptionLabel As System.Windows.Forms.Label
        Dim EmployeeIDLabel As System.Windows.Forms.Label
        Dim ApptTypeIDLabel As System.Windows.Forms.Label
        Dim employeeGridBand As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("employee", -1)
        Dim employeeIDColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("employeeID")
        Dim LastNameColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LastName")
        Dim FirstNameColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FirstName")
        Dim FullNameColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FullName")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ApptIDTextBox = New System.Windows.Forms.TextBox
        Me.ApptBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AppointmentExampleDataSet = New CustomAppointment.AppointmentExampleDataSet
        Me.StartTimeDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.EndTimeDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ApptTypeUltraComboBox = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ApptTypeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EmployeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ApptTableAdapter = New CustomAppointment.AppointmentExampleDataSetTableAdapters.apptTableAdapter
        Me.TableAdapterManager = New CustomAppointment.AppointmentExampleDataSetTableAdapters.TableAdapterManager
        Me.ApptTypeTableAdapter = New CustomAppointment.AppointmentExampleDataSetTableAdapters.ApptTypeTableAdapter
        Me.EmployeeTableAdapter = New CustomAppointment.AppointmentExampleDataSetTableAdapters.employeeTableAdapter
        Me.EmployeeUltraCombo = New Infragistics.Win.UltraWinGrid.UltraCombo
        ApptIDLabel = New System.Windows.Forms.Label
        StartTimeLabel = New System.Windows.Forms.Label
        EndTimeLabel = New System.Windows.Forms.Label
        DescriptionLabel = New System.Windows.Forms.Label
        EmployeeIDLabel = New System.Windows.Forms.Label
        ApptTypeIDLabel = New System.Windows.Forms.Label
        CType(Me.ApptBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentExampleDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApptTypeUltraComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApptTypeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeUltraCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ApptIDLabel
        '
        ApptIDLabel.AutoSize = True
        ApptIDLabel.Location = New System.Drawing.Point(31, 36)
        ApptIDLabel.Name = "ApptIDLabel"
        ApptIDLabel.Size = New System.Drawing.Size(45, 13)
        ApptIDLabel.TabIndex = 1
        ApptIDLabel.Text = "appt ID:"
        '
        'StartTimeLabel
        '
        StartTimeLabel.AutoSize = True
        StartTimeLabel.Location = New System.Drawing.Point(31, 63)
        StartTimeLabel.Name = "StartTimeLabel"
        StartTimeLabel.Size = New System.Drawing.Size(56, 13)
        StartTimeLabel.TabIndex = 3
        StartTimeLabel.Text = "start Time:"
        '
        'EndTimeLabel
        '
        EndTimeLabel.AutoSize = True
        EndTimeLabel.Location = New System.Drawing.Point(31, 89)
        EndTimeLabel.Name = "EndTimeLabel"
        EndTimeLabel.Size = New System.Drawing.Size(54, 13)
        EndTimeLabel.TabIndex = 5
        EndTimeLabel.Text = "end Time:"
        '
        'DescriptionLabel
        '
        DescriptionLabel.AutoSize = True
        DescriptionLabel.Location = New System.Drawing.Point(31, 114)
        DescriptionLabel.Name = "DescriptionLabel"
        DescriptionLabel.Size = New System.Drawing.Size(61, 13)
        DescriptionLabel.TabIndex = 9
        DescriptionLabel.Text = "description:"
        '
        'EmployeeIDLabel
        '
        EmployeeIDLabel.AutoSize = True
        EmployeeIDLabel.Location = New System.Drawing.Point(31, 140)
        EmployeeIDLabel.Name = "EmployeeIDLabel"
        EmployeeIDLabel.Size = New System.Drawing.Size(55, 13)
        EmployeeIDLabel.TabIndex = 11
        EmployeeIDLabel.Text = "employee:"
        '
        'ApptTypeIDLabel
        '
        ApptTypeIDLabel.AutoSize = True
        ApptTypeIDLabel.Location = New System.Drawing.Point(31, 166)
        ApptTypeIDLabel.Name = "ApptTypeIDLabel"
        ApptTypeIDLabel.Size = New System.Drawing.Size(59, 13)
        ApptTypeIDLabel.TabIndex = 13
        ApptTypeIDLabel.Text = "Appt Type:"
        '
        'ApptIDTextBox
        '
        Me.ApptIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ApptBindingSource, "apptID", True))
        Me.ApptIDTextBox.Enabled = False
        Me.ApptIDTextBox.Location = New System.Drawing.Point(152, 33)
        Me.ApptIDTextBox.Name = "ApptIDTextBox"
        Me.ApptIDTextBox.Size = New System.Drawing.Size(67, 20)
        Me.ApptIDTextBox.TabIndex = 2
        '
        'ApptBindingSource
        '
        Me.ApptBindingSource.DataMember = "appt"
        Me.ApptBindingSource.DataSource = Me.AppointmentExampleDataSet
        '
        'AppointmentExampleDataSet
        '
        Me.AppointmentExampleDataSet.DataSetName = "AppointmentExampleDataSet"
        Me.AppointmentExampleDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'StartTimeDateTimePicker
        '
        Me.StartTimeDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.ApptBindingSource, "startTime", True))
        Me.StartTimeDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.StartTimeDateTimePicker.Location = New System.Drawing.Point(152, 59)
        Me.StartTimeDateTimePicker.Name = "StartTimeDateTimePicker"
        Me.StartTimeDateTimePicker.Size = New System.Drawing.Size(104, 20)
        Me.StartTimeDateTimePicker.TabIndex = 4
        '
        'EndTimeDateTimePicker
        '
        Me.EndTimeDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.ApptBindingSource, "endTime", True))
        Me.EndTimeDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.EndTimeDateTimePicker.Location = New System.Drawing.Point(152, 85)
        Me.EndTimeDateTimePicker.Name = "EndTimeDateTimePicker"
        Me.EndTimeDateTimePicker.Size = New System.Drawing.Size(104, 20)
        Me.EndTimeDateTimePicker.TabIndex = 6
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ApptBindingSource, "description", True))
        Me.DescriptionTextBox.Location = New System.Drawing.Point(152, 111)
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Size = New System.Drawing.Size(200, 20)
        Me.DescriptionTextBox.TabIndex = 10
        '
        'btnSave
        '
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSave.Location = New System.Drawing.Point(268, 215)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 17
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(172, 215)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ApptTypeUltraComboBox
        '
        Me.ApptTypeUltraComboBox.DataSource = Me.ApptTypeBindingSource
        Me.ApptTypeUltraComboBox.DisplayMember = "ApptTypeDescription"
        Me.ApptTypeUltraComboBox.Location = New System.Drawing.Point(152, 167)
        Me.ApptTypeUltraComboBox.Name = "ApptTypeUltraComboBox"
        Me.ApptTypeUltraComboBox.Size = New System.Drawing.Size(144, 21)
        Me.ApptTypeUltraComboBox.TabIndex = 20
        Me.ApptTypeUltraComboBox.ValueMember = "ApptTypeID"
        '
        'ApptTypeBindingSource
        '
        Me.ApptTypeBindingSource.DataMember = "ApptType"
        Me.ApptTypeBindingSource.DataSource = Me.AppointmentExampleDataSet
        '
        'EmployeeBindingSource
        '
        Me.EmployeeBindingSource.DataMember = "employee"
        Me.EmployeeBindingSource.DataSource = Me.AppointmentExampleDataSet
        '
        'ApptTableAdapter
        '
        Me.ApptTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.apptTableAdapter = Me.ApptTableAdapter
        Me.TableAdapterManager.ApptTypeTableAdapter = Me.ApptTypeTableAdapter
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.employeeTableAdapter = Me.EmployeeTableAdapter
        Me.TableAdapterManager.UpdateOrder = CustomAppointment.AppointmentExampleDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'ApptTypeTableAdapter
        '
        Me.ApptTypeTableAdapter.ClearBeforeFill = True
        '
        'EmployeeTableAdapter
        '
        Me.EmployeeTableAdapter.ClearBeforeFill = True
        '
        'EmployeeUltraCombo
        '
        Me.EmployeeUltraCombo.CheckedListSettings.CheckStateMember = ""
        Me.EmployeeUltraCombo.DataSource = Me.EmployeeBindingSource
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.EmployeeUltraCombo.DisplayLayout.Appearance = Appearance9
        employeeIDColumn.Header.VisiblePosition = 0
        LastNameColumn.Header.VisiblePosition = 1
        FirstNameColumn.Header.VisiblePosition = 2
        FullNameColumn.Header.VisiblePosition = 3
        employeeGridBand.Columns.AddRange(New Object() {employeeIDColumn, LastNameColumn, FirstNameColumn, FullNameColumn})
        Me.EmployeeUltraCombo.DisplayLayout.BandsSerializer.Add(employeeGridBand)
        Me.EmployeeUltraCombo.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.EmployeeUltraCombo.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.EmployeeUltraCombo.DisplayLayout.GroupByBox.Appearance = Appearance10
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.EmployeeUltraCombo.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance11
        Me.EmployeeUltraCombo.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance12.BackColor2 = System.Drawing.SystemColors.Control
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.EmployeeUltraCombo.DisplayLayout.GroupByBox.PromptAppearance = Appearance12
        Me.EmployeeUltraCombo.DisplayLayout.MaxColScrollRegions = 1
        Me.EmployeeUltraCombo.DisplayLayout.MaxRowScrollRegions = 1
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EmployeeUltraCombo.DisplayLayout.Override.ActiveCellAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.SystemColors.Highlight
        Appearance14.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.EmployeeUltraCombo.DisplayLayout.Override.ActiveRowAppearance = Appearance14
        Me.EmployeeUltraCombo.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.EmployeeUltraCombo.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Me.EmployeeUltraCombo.DisplayLayout.Override.CardAreaAppearance = Appearance15
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.EmployeeUltraCombo.DisplayLayout.Override.CellAppearance = Appearance16
        Me.EmployeeUltraCombo.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.EmployeeUltraCombo.DisplayLayout.Override.CellPadding = 0
        Appearance1.BackColor = System.Drawing.SystemColors.Control
        Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance1.BorderColor = System.Drawing.SystemColors.Window
        Me.EmployeeUltraCombo.DisplayLayout.Override.GroupByRowAppearance = Appearance1
        Appearance2.TextHAlignAsString = "Left"
        Me.EmployeeUltraCombo.DisplayLayout.Override.HeaderAppearance = Appearance2
        Me.EmployeeUltraCombo.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.EmployeeUltraCombo.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.EmployeeUltraCombo.DisplayLayout.Override.RowAppearance = Appearance3
        Me.EmployeeUltraCombo.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.EmployeeUltraCombo.DisplayLayout.Override.TemplateAddRowAppearance = Appearance4
        Me.EmployeeUltraCombo.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.EmployeeUltraCombo.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.EmployeeUltraCombo.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.EmployeeUltraCombo.DisplayMember = "LastName"
        Me.EmployeeUltraCombo.LimitToList = True
        Me.EmployeeUltraCombo.Location = New System.Drawing.Point(152, 139)
        Me.EmployeeUltraCombo.Name = "EmployeeUltraCombo"
        Me.EmployeeUltraCombo.Size = New System.Drawing.Size(100, 22)
        Me.EmployeeUltraCombo.TabIndex = 21
        Me.EmployeeUltraCombo.Text = "UltraCombo1"
        Me.EmployeeUltraCombo.ValueMember = "employeeID"
        '
        'AppointmentEditForm
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(354, 251)
        Me.ControlBox = False
        Me.Controls.Add(Me.EmployeeUltraCombo)
        Me.Controls.Add(Me.ApptTypeUltraComboBox)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(ApptIDLabel)
        Me.Controls.Add(Me.ApptIDTextBox)
        Me.Controls.Add(StartTimeLabel)
        Me.Controls.Add(Me.StartTimeDateTimePicker)
        Me.Controls.Add(EndTimeLabel)
        Me.Controls.Add(Me.EndTimeDateTimePicker)
        Me.Controls.Add(DescriptionLabel)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Controls.Add(EmployeeIDLabel)
        Me.Controls.Add(ApptTypeIDLabel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AppointmentEditForm"
        Me.ShowInTaskbar = False
        Me.Text = "AppointmentEditForm"
        CType(Me.ApptBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentExampleDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApptTypeUltraComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApptTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeUltraCombo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AppointmentExampleDataSet As CustomAppointment.AppointmentExampleDataSet
    Friend WithEvents ApptBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ApptTableAdapter As CustomAppointment.AppointmentExampleDataSetTableAdapters.apptTableAdapter
    Friend WithEvents TableAdapterManager As CustomAppointment.AppointmentExampleDataSetTableAdapters.TableAdapterManager
    Friend WithEvents ApptIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StartTimeDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents EndTimeDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents EmployeeTableAdapter As CustomAppointment.AppointmentExampleDataSetTableAdapters.employeeTableAdapter
    Friend WithEvents EmployeeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ApptTypeTableAdapter As CustomAppointment.AppointmentExampleDataSetTableAdapters.ApptTypeTableAdapter
    Friend WithEvents ApptTypeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ApptTypeUltraComboBox As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents EmployeeUltraCombo As Infragistics.Win.UltraWinGrid.UltraCombo
End Class
