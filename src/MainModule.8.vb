Imports System.Windows.Forms
Imports System.Management
Imports System.Data.SQLite
Imports System.Net.Mail

''' <summary>
''' Converts the licence expiry string from getExpirationDate(0) for display. A blank or whitespace
''' string returns "Expired". Otherwise the string is parsed with the invariant culture, stored in
''' pubExpireDate, and returned as day-month abbreviation-year joined by hyphens.
''' </summary>
Module MainModule
    Public pubExpireDate As Date
    Public Function GetExpireDateString() As String
        Dim cultureInfo As System.Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture
        Dim theDate As String = getExpirationDate(0)
        If Trim(theDate) = "" Then
            Return "Expired"
        Else
            pubExpireDate = Date.Parse(theDate, cultureInfo, Globalization.DateTimeStyles.RoundtripKind)
            Return pubExpireDate.ToString("dd\-MMM\-yyyy")
        End If
    End Function
End Module
