' Stand-in for the third-party Infragistics.Win.UltraWinEditors combo editor (see Win.vb).
Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraComboEditor
        Inherits Infragistics.Win.ListComboBase
    End Class
End Namespace
