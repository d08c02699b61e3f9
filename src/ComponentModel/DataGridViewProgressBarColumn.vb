' A DataGridView image column whose cells are DataGridViewProgressBarCell instances.
Namespace ComponentModel

Public Class DataGridViewProgressBarColumn
    Inherits DataGridViewImageColumn

    Public Sub New()
        CellTemplate = New DataGridViewProgressBarCell
    End Sub


End Class
End Namespace
