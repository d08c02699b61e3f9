Imports System.ComponentModel

Namespace ComponentModel

    ''' <summary>
    ''' Paints its bound value (a percentage from 0 to 100) as a bar with the percentage beside it.
    ''' </summary>
    Public Class DataGridViewProgressBarCell
        Inherits DataGridViewImageCell

        Public Sub New()
            ValueType = GetType(Integer)
        End Sub

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, valueTypeConverter As TypeConverter, formattedValueTypeConverter As TypeConverter, context As DataGridViewDataErrorContexts) As Object
            ' Nothing is drawn as an image; Paint draws the bar.
            Return Nothing
        End Function

        Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer, cellState As DataGridViewElementStates, value As Object, formattedValue As Object, errorText As String, cellStyle As DataGridViewCellStyle, advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
            ' The base paints background, border and selection only (its image would be the error
            ' image); the bar is drawn over them.
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, Nothing, errorText, cellStyle, advancedBorderStyle, paintParts And Not DataGridViewPaintParts.ContentForeground)
            Dim progress As Integer = 0
            If value IsNot Nothing AndAlso Not IsDBNull(value) Then
                progress = Math.Max(0, Math.Min(100, CInt(value)))
            End If
            Dim bar As New Rectangle(cellBounds.X + 2, cellBounds.Y + 3, cellBounds.Width - 6, cellBounds.Height - 7)
            graphics.DrawRectangle(Pens.Silver, bar)
            graphics.FillRectangle(Brushes.YellowGreen, bar.X + 1, bar.Y + 1, CInt((bar.Width - 1) * progress / 100), bar.Height - 1)
            TextRenderer.DrawText(graphics, progress.ToString & "%", cellStyle.Font, bar, Color.DimGray, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

    End Class

End Namespace
