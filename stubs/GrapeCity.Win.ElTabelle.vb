' Stand-in for the vendor grid control ElTabelle MultiRowSheet, on the WinForms DataGridView.
' Called members only; written from the callers in src.
Namespace GrapeCity.Win.ElTabelle

    Public Class MultiRowSheet
        Inherits DataGridView
    End Class

    Public Class TemplateData
    End Class

End Namespace
