Imports System.ComponentModel

Namespace ComponentModel

    ''' <summary>
    ''' Shows the download state bound to it (IsActive) as an icon: busy while active, done after.
    ''' </summary>
    Public Class DataGridViewStatusColumn
        Inherits DataGridViewImageColumn

        Public Sub New()
            CellTemplate = New DataGridViewStatusCell
        End Sub

    End Class

    Public Class DataGridViewStatusCell
        Inherits DataGridViewImageCell

        Public Sub New()
            ValueType = GetType(Boolean)
        End Sub

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, valueTypeConverter As TypeConverter, formattedValueTypeConverter As TypeConverter, context As DataGridViewDataErrorContexts) As Object
            If TypeOf value Is Boolean AndAlso CBool(value) Then
                Return My.Resources.Download_Busy
            End If
            Return My.Resources.Download_Done
        End Function

    End Class

End Namespace
