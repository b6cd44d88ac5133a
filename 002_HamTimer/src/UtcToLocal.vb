''' <summary>
''' Turns a whole UTC hour into the local hour, using the offset frmMain parsed into
''' mgdblOffsetHours. frmConvert wraps and formats the result.
''' </summary>
Public Class UtcToLocal
    Public Function ConvertHourToDouble(ByVal hour As Integer) As Double
        Return hour + mgdblOffsetHours
    End Function
End Class
