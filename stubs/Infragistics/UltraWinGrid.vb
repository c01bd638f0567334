' Stand-in for the third-party Infragistics.Win.UltraWinGrid drop-down grid combo (see Win.vb).
Namespace Infragistics.Win.UltraWinGrid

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

    Public Class UltraCombo
        Inherits Infragistics.Win.ListComboBase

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
        Public Property CheckStateMember As String
    End Class

    Public Class UltraGridBand
        Public ReadOnly Property Key As String
        Public ReadOnly Property Columns As New System.Collections.ArrayList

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
