' Stand-in for the Windows print spooler, which Mono does not have. It keeps the name of the
' default printer and gives each printer a text file in one folder: the folder named by the
' environment variable REGIT_PRINT_DIR, or "RegitExpressPrinters" in the temporary folder. What a
' printer receives is appended to its file, so a run can read what was printed.
Imports System.IO

Friend Module PrintSpooler

    ''' <summary>The printer that the system treats as its default; blank until one is chosen.</summary>
    Public DefaultPrinter As String = ""

    ''' <summary>The file that holds what the named printer received; a blank name is the default printer.</summary>
    Public Function OutputFile(ByVal printerName As String) As String
        Dim folder As String = Environment.GetEnvironmentVariable("REGIT_PRINT_DIR")
        If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Path.GetTempPath(), "RegitExpressPrinters")
        Directory.CreateDirectory(folder)
        Dim name As String = If(String.IsNullOrEmpty(printerName), DefaultPrinter, printerName)
        If String.IsNullOrEmpty(name) Then name = "default"
        For Each bad As Char In Path.GetInvalidFileNameChars()
            name = name.Replace(bad, "_"c)
        Next
        Return Path.Combine(folder, name & ".txt")
    End Function

End Module
