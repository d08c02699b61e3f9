Imports System.ComponentModel

Namespace ComponentModel

    ''' <summary>
    ''' Shows the download state bound to it (IsActive) as an icon: busy while active, done after.
    ''' </summary>
    Public Class DataGridViewStatusColumn
        Inherits DataGridViewImageColumn

        Public Sub New()
            ' Every cell the column adds is cloned from this template, so each shows an icon
            ' rather than the value.
            CellTemplate = New DataGridViewStatusCell
        End Sub

    End Class

    Public Class DataGridViewStatusCell
        Inherits DataGridViewImageCell

        ''' <summary>
        ''' Shared fields load each image once, and every status cell returns these same instances.
        ''' </summary>
        Private Shared ReadOnly Busy As Image = My.Resources.Download_Busy
        Private Shared ReadOnly Done As Image = My.Resources.Download_Done

        Public Sub New()
            ValueType = GetType(Boolean)
        End Sub

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, valueTypeConverter As TypeConverter, formattedValueTypeConverter As TypeConverter, context As DataGridViewDataErrorContexts) As Object
            ' Only a Boolean True gives Busy; False, Nothing, DBNull or any other type gives Done.
            If TypeOf value Is Boolean AndAlso CBool(value) Then
                Return Busy
            End If
            Return Done
        End Function

    End Class

End Namespace
