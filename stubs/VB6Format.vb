' Stand-in for Format of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which
' is not to be had on Mono. The named styles "Medium Date" (day, abbreviated month, two-digit year)
' and "Medium Time" (12-hour hours and minutes with AM/PM) are given as that library gives them;
' every other style is handed on to Microsoft.VisualBasic's Strings.Format.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        Public Function Format(ByVal expression As Object, Optional ByVal style As String = "") As String
            Select Case LCase(style)
                Case "medium date" : style = "dd-MMM-yy"
                Case "medium time" : style = "hh:mm tt"
            End Select
            Return Strings.Format(expression, style)
        End Function

    End Module

End Namespace
