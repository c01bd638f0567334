' Stand-in for the third-party Infragistics.Win.UltraWinGrid drop-down grid combo (see Win.vb).
Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' Each enum here declares only the one member that the form sets, whereas the Infragistics
    ''' enums of the same names have more members.
    ''' </summary>
    Public Enum CellClickAction
        EditAndSelectText
    End Enum

    Public Enum HeaderClickAction
        SortSingle
    End Enum

    Public Enum ScrollBounds
        ScrollToFill
    End Enum

    Public Enum ScrollStyle
        Immediate
    End Enum

    Public Enum ViewStyleBand
        OutlookGroupBy
    End Enum

    ''' <summary>
    ''' A combo whose drop-down shows each row's cells in the columns of the first band, in
    ''' VisiblePosition order; the closed box shows the DisplayMember.
    ''' </summary>
    Public Class UltraCombo
        Inherits Infragistics.Win.ListComboBase

        Private _columns As UltraGridColumn()
        Private _columnWidths As Integer()

        Public Sub New()
            Me.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        End Sub

        Public ReadOnly Property CheckedListSettings As New CheckedListSettings
        Public ReadOnly Property DisplayLayout As New UltraGridLayout

        ''' <summary>True keeps the choice to the listed rows.</summary>
        Public Property LimitToList As Boolean
            Get
                Return Me.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            End Get
            Set(ByVal value As Boolean)
                Me.DropDownStyle = If(value, System.Windows.Forms.ComboBoxStyle.DropDownList, System.Windows.Forms.ComboBoxStyle.DropDown)
            End Set
        End Property

        Public ReadOnly Property SelectedRow As UltraGridRow
            Get
                If Me.SelectedItem Is Nothing Then
                    Return Nothing
                End If
                Return New UltraGridRow(Me, Me.SelectedItem)
            End Get
        End Property

        Friend Function CellValue(ByVal item As Object, ByVal key As String) As Object
            Return Me.FilterItemOnProperty(item, key)
        End Function

        ''' <summary>Sizes the band's columns to the rows just bound, and the drop-down to the columns.</summary>
        Protected Overrides Sub SetItemsCore(ByVal value As System.Collections.IList)
            MyBase.SetItemsCore(value)
            If Me.DisplayLayout.BandsSerializer.Count = 0 Then
                Return
            End If
            Dim columns As New System.Collections.Generic.List(Of UltraGridColumn)
            For Each column As UltraGridColumn In Me.DisplayLayout.BandsSerializer(0).Columns
                columns.Add(column)
            Next
            columns.Sort(Function(a, b) a.Header.VisiblePosition.CompareTo(b.Header.VisiblePosition))
            _columns = columns.ToArray()
            _columnWidths = New Integer(_columns.Length - 1) {}
            Dim total As Integer = System.Windows.Forms.SystemInformation.VerticalScrollBarWidth
            For i As Integer = 0 To _columns.Length - 1
                For Each item As Object In Me.Items
                    Dim text As String = System.Convert.ToString(Me.CellValue(item, _columns(i).Key))
                    _columnWidths(i) = System.Math.Max(_columnWidths(i), System.Windows.Forms.TextRenderer.MeasureText(text, Me.Font).Width + 6)
                Next
                total += _columnWidths(i)
            Next
            Me.DropDownWidth = System.Math.Max(Me.Width, total)
        End Sub

        ''' <summary>Draws a row's cells in the band's columns in the drop-down, its DisplayMember in the closed box.</summary>
        Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then
                Dim item As Object = Me.Items(e.Index)
                Dim flags As System.Windows.Forms.TextFormatFlags = System.Windows.Forms.TextFormatFlags.VerticalCenter Or System.Windows.Forms.TextFormatFlags.NoPrefix
                If _columns Is Nothing OrElse (e.State And System.Windows.Forms.DrawItemState.ComboBoxEdit) <> 0 Then
                    System.Windows.Forms.TextRenderer.DrawText(e.Graphics, Me.GetItemText(item), e.Font, e.Bounds, e.ForeColor, flags)
                Else
                    Dim x As Integer = e.Bounds.X
                    For i As Integer = 0 To _columns.Length - 1
                        Dim cell As New System.Drawing.Rectangle(x, e.Bounds.Y, _columnWidths(i), e.Bounds.Height)
                        System.Windows.Forms.TextRenderer.DrawText(e.Graphics, System.Convert.ToString(Me.CellValue(item, _columns(i).Key)), e.Font, cell, e.ForeColor, flags)
                        x += _columnWidths(i)
                    Next
                End If
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class UltraGridRow
        Private ReadOnly _combo As UltraCombo
        Private ReadOnly _item As Object

        Friend Sub New(ByVal combo As UltraCombo, ByVal item As Object)
            _combo = combo
            _item = item
        End Sub

        Public ReadOnly Property Cells(ByVal key As String) As UltraGridCell
            Get
                Return New UltraGridCell(_combo.CellValue(_item, key))
            End Get
        End Property
    End Class

    Public Class UltraGridCell
        Public ReadOnly Property Value As Object

        Friend Sub New(ByVal value As Object)
            Me.Value = value
        End Sub
    End Class

    Public Class CheckedListSettings
        ''' <summary>
        ''' CheckStateMember is only stored, and this stub shows no check boxes in the list. In
        ''' Infragistics, this setting binds each row's check state to that member.
        ''' </summary>
        Public Property CheckStateMember As String
    End Class

    Public Class UltraGridBand
        Public ReadOnly Property Key As String
        Public ReadOnly Property Columns As New System.Collections.ArrayList

        ''' <summary>
        ''' parentIndex is ignored here, so bands have no parent band. In Infragistics, this
        ''' argument places the new band under a parent band.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal parentIndex As Integer)
            Me.Key = key
        End Sub
    End Class

    Public Class UltraGridColumn
        Public ReadOnly Property Key As String
        Public ReadOnly Property Header As New ColumnHeader

        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub
    End Class

    Public Class ColumnHeader
        Public Property VisiblePosition As Integer
    End Class

    Public Class UltraGridLayout
        Public Property Appearance As Infragistics.Win.Appearance
        Public ReadOnly Property BandsSerializer As New System.Collections.Generic.List(Of UltraGridBand)
        Public Property BorderStyle As Infragistics.Win.UIElementBorderStyle
        Public Property CaptionVisible As Infragistics.Win.DefaultableBoolean
        Public ReadOnly Property GroupByBox As New GroupByBox
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public ReadOnly Property Override As New UltraGridOverride
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand
    End Class

    Public Class GroupByBox
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property BandLabelAppearance As Infragistics.Win.Appearance
        Public Property BorderStyle As Infragistics.Win.UIElementBorderStyle
        Public Property PromptAppearance As Infragistics.Win.Appearance
    End Class

    Public Class UltraGridOverride
        Public Property ActiveCellAppearance As Infragistics.Win.Appearance
        Public Property ActiveRowAppearance As Infragistics.Win.Appearance
        Public Property BorderStyleCell As Infragistics.Win.UIElementBorderStyle
        Public Property BorderStyleRow As Infragistics.Win.UIElementBorderStyle
        Public Property CardAreaAppearance As Infragistics.Win.Appearance
        Public Property CellAppearance As Infragistics.Win.Appearance
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property GroupByRowAppearance As Infragistics.Win.Appearance
        Public Property HeaderAppearance As Infragistics.Win.Appearance
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As Infragistics.Win.HeaderStyle
        Public Property RowAppearance As Infragistics.Win.Appearance
        Public Property RowSelectors As Infragistics.Win.DefaultableBoolean
        Public Property TemplateAddRowAppearance As Infragistics.Win.Appearance
    End Class
End Namespace
