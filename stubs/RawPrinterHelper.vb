' Stand-in for this program's RawPrinterHelper class, which sends raw bytes to a Windows printer
' through the print spooler. Here the bytes go unchanged to the end of the printer's file in the
' PrintSpooler folder; a blank printer name means the default printer.
Imports System.IO
Imports System.Text

Public Class RawPrinterHelper

    Public Shared Function SendStringToPrinter(ByVal szPrinterName As String, ByVal szString As String) As Boolean
        ' Each character stands for one byte, as the escape codes are built with Chr.
        Dim bytes As Byte() = Encoding.GetEncoding(28591).GetBytes(szString)
        Using output As New FileStream(PrintSpooler.OutputFile(szPrinterName), FileMode.Append)
            output.Write(bytes, 0, bytes.Length)
        End Using
        Return True
    End Function

End Class
