' Stand-in for the third-party Infragistics.Win library: a small working replacement with only the
' members that AppointmentEditForm uses. The combos are Windows Forms combo boxes bound to a data
' source; appearance and layout members are plain properties that change nothing on screen, but for
' the band's columns, which the UltraCombo's drop-down shows.
Namespace Infragistics.Win

    Public Enum UIElementBorderStyle
        Solid
        Dotted
    End Enum

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum GradientStyle
        Vertical
        ForwardDiagonal
    End Enum

    Public Enum GradientAlignment
        Element
    End Enum

    Public Enum TextTrimming
        EllipsisCharacter
    End Enum

    Public Enum HeaderStyle
        WindowsXPCommand
    End Enum

    Public Class Appearance
        Public Property BackColor As System.Drawing.Color
        Public Property BackColor2 As System.Drawing.Color
        Public Property BorderColor As System.Drawing.Color
        Public Property ForeColor As System.Drawing.Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property TextTrimming As TextTrimming
        Public Property TextHAlignAsString As String
    End Class

    ''' <summary>A combo box over DataSource whose Value is the selected row's ValueMember.</summary>
    Public MustInherit Class ListComboBase
        Inherits System.Windows.Forms.ComboBox
        Implements System.ComponentModel.ISupportInitialize

        Public Property Value As Object
            Get
                Return Me.SelectedValue
            End Get
            Set(ByVal value As Object)
                Me.SelectedValue = value
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
