' Stand-in for Format of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which
' is not to be had on Mono. It hands on to Microsoft.VisualBasic's Strings.Format.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        Public Function Format(ByVal expression As Object, Optional ByVal style As String = "") As String
            Return Strings.Format(expression, style)
        End Function

    End Module

End Namespace
