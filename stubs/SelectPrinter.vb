' Stand-in for this program's SelectPrinter class, which sets the Windows default printer through
' the print spooler. Here it records the default in PrintSpooler, where the Printer stand-in and
' RawPrinterHelper look for it.
Public Class SelectPrinter

    Public Shared Sub SetDefaultSystemPrinter(ByVal printerName As String)
        PrintSpooler.DefaultPrinter = printerName
    End Sub

End Class
