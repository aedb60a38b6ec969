Namespace Tracker
Public Class DateParser

    Public Function ParseDate(ByVal inDate As String) As String

        ' Parse string to DateTime object
        Dim d As DateTime = DateTime.Parse(inDate)

        ' Return culture specific string representation of date
        Return d.ToShortDateString()

    End Function
End Class
End Namespace
