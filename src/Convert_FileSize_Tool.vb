''' <summary>
''' Turns a byte count into the given unit, e.g. ConvertBytes(1572864, convTo.MB) gives "1.5 MB".
''' </summary>
Public Class Convert_FileSize_Tool

    Public Enum convTo
        KB = 1
        MB = 2
        GB = 3
        TB = 4
        PB = 5
    End Enum

    Public Shared Function ConvertBytes(ByVal bytes As Long, ByVal convertTo As convTo) As String
        Return (bytes / Math.Pow(1024, convertTo)).ToString("0.##") & " " & convertTo.ToString
    End Function

End Class
