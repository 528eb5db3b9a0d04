' Stand-in for the VB6 Printer object of Visual Basic Power Packs, which is not to be had on Mono.
' It prints to the default printer that SelectPrinter chose when the Printer was created: each
' Print call is one line, after a line naming the font where the font differs from the last line's,
' and EndDoc appends the document's lines, in order, to that printer's
' file in the PrintSpooler folder.
Imports System.IO
Imports System.Drawing

Namespace Global.Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

    Public Class Printer

        Public Property FontName As String = "Arial"
        Public Property FontSize As Single = 10
        Public Property FontBold As Boolean
        Public Property ScaleMode As Short = 1

        Private ReadOnly printerName As String = Global.RegitExpress1.PrintSpooler.DefaultPrinter
        Private ReadOnly lines As New List(Of String)
        Private lastFont As String = ""

        ''' <summary>Prints one line of the arguments; a TAB(n) argument moves on to column n.</summary>
        Public Sub Print(ByVal ParamArray args As Object())
            Dim line As String = ""
            For Each arg As Object In args
                If TypeOf arg Is TabInfo Then
                    line = line.PadRight(CType(arg, TabInfo).Column - 1)
                Else
                    line &= CStr(arg)
                End If
            Next
            Dim font As String = "[font " & FontName & " " & FontSize & If(FontBold, " bold", "") & "]"
            If font <> lastFont Then lines.Add(font)
            lastFont = font
            lines.Add(line)
        End Sub

        ''' <summary>A picture is printed as a line that names its size and place.</summary>
        Public Sub PaintPicture(ByVal picture As Image, ByVal x1 As Single, ByVal y1 As Single,
                                Optional ByVal width1 As Object = Nothing, Optional ByVal height1 As Object = Nothing,
                                Optional ByVal x2 As Object = Nothing, Optional ByVal y2 As Object = Nothing,
                                Optional ByVal width2 As Object = Nothing, Optional ByVal height2 As Object = Nothing)
            lines.Add(String.Format("[picture {0}x{1} at {2},{3}]", picture.Width, picture.Height, x1, y1))
        End Sub

        ''' <summary>Sends the document to the printer; a second EndDoc with nothing printed sends nothing.</summary>
        Public Sub EndDoc()
            If lines.Count = 0 Then Return
            File.AppendAllLines(Global.RegitExpress1.PrintSpooler.OutputFile(printerName), lines)
            lines.Clear()
        End Sub

    End Class

End Namespace
