Imports System.Data.SQLite
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System.Drawing.Printing

Module MainModule

    ''' <summary>
    ''' Entries 0 and 1 are placed before the date line and the time line of the pick list.
    ''' </summary>
    Public pubRcptWords() As String

    ''' <summary>
    ''' The arrays wpDes, wpProductNum and wpQuantity run in parallel and are read at indices 1
    ''' through LinesInTrans, so index 0 is never printed.
    ''' </summary>
    Public wpDes() As String
    Public wpProductNum() As String
    Public wpQuantity() As Decimal
    Public LinesInTrans As Integer

    ''' <summary>
    ''' Used as the font size only when sys(116) is 2 or 3.
    ''' </summary>
    Public pubAlternateFontSize As Decimal

    Public pubTrainMode As String
    ''' <summary>
    ''' GetLocation joins this value, pubTrainMode and "Inventory.db3" directly, with no separator
    ''' added between them.
    ''' </summary>
    Public pubConnectionWithFolder As String
    '***************************************************************************
    Public pubReceiptPrinter As String

    ''' <summary>
    ''' A table of byte settings read by position; this module reads 105, 116, 120, 121 to 125, and
    ''' 127.
    ''' </summary>
    Public sys() As Byte

    '*********************************************************************************

    Public Sub PrintPickList()
        ' The receipt printer becomes the system default before the Printer instance is created.
        SelectPrinter.SetDefaultSystemPrinter(pubReceiptPrinter)
        Application.DoEvents()

        Dim ls As Printer = New Printer 'Create new instance of the line printer 

        Dim PrintLen As Integer = 40
        Dim X As Integer
        Dim line, prodLocation As String
        line = " "
        prodLocation = ""

        ' Layout 1 allows 42 characters on a combined item line instead of 40.
        If sys(116) = 1 Then PrintLen = 42
        ' Any later error jumps to ErrorHandler, which resumes at Done and only restores the
        ' cursor, so EndDoc is not reached.
        On Error GoTo ErrorHandler
        ' When sys(127) is 0, nothing prints, and OpenDrawer also does nothing.
        If sys(127) = 0 Then Exit Sub

        ls.FontName = "Courier New"
        If sys(116) = 0 Then ls.FontSize = 7.4
        If sys(116) = 1 Then
            ls.FontBold = True
            ls.FontSize = 8.1
        End If
        If sys(116) = 2 Then
            ls.FontBold = True
            ls.FontSize = pubAlternateFontSize
        End If
        If sys(116) = 3 Then
            ls.FontBold = True
            ls.FontSize = pubAlternateFontSize
        End If
        Cursor.Current = Cursors.WaitCursor

        ' ************************************************************************
        '  NORMAL PAPER
        ' ************************************************************************
        Dim tDate As String
        tDate = "long date"
        ' Layout 3 uses the shorter date format.
        If sys(116) = 3 Then tDate = "medium date"

        ls.Print(line)
        ls.Print(pubRcptWords(0) & " " & VB6.Format(Now, tDate) & "")
        ls.Print(pubRcptWords(1) & " " & VB6.Format(Now, "medium time") & "")
        ls.Print(line)

        For X = 1 To LinesInTrans
            prodLocation = ""
            ' Each item opens its own database connection to look up its location.
            prodLocation = GetLocation(wpProductNum(X))

            ' Layout 3 prints the description and the code-quantity pair on separate lines.
            If sys(116) = 3 Then
                ls.Print(wpDes(X))
                ls.Print(wpProductNum(X) & "-" & wpQuantity(X))

                If Not prodLocation = "" Then
                    prodLocation = "Locate: " & prodLocation
                    ls.Print(prodLocation)
                End If
                ls.Print(line)
            Else
                ' Despite its name, this holds printed text: code "A12", description "Widget" and
                ' quantity 3 give "A12-Widget-3".
                Dim SQLStatement = wpProductNum(X) & "-" & wpDes(X) & "-" & wpQuantity(X)
                ' A line over the limit puts the code on its own line, and the remainder is not
                ' cut.
                If Len(SQLStatement) > PrintLen Then SQLStatement = wpProductNum(X) & vbCr & wpDes(X) & "-" & wpQuantity(X)
                ls.Print(SQLStatement)
                If Not prodLocation = "" Then
                    prodLocation = "Locate: " & prodLocation
                    ls.Print(prodLocation)
                End If
                ls.Print(line)
            End If
        Next X
        ls.Print(line)

        ' This prints sys(105)-1 blank lines and then "."; for example, 3 gives two blanks plus
        ' the dot, and 0 adds nothing.
        For X = 1 To sys(105) - 1
            ls.Print(line)
        Next X
        If sys(105) > 0 Then ls.Print(".")
        ls.EndDoc()  'Allow the printer to print the next document
        Cursor.Current = Cursors.Default
        Exit Sub
ErrorHandler:
        Resume Done
Done:
        Cursor.Current = Cursors.Default
    End Sub

    Public Function GetLocation(ByVal ProdCode As String) As String
        Dim r As SQLiteCommand, Conn As SQLiteConnection
        Dim connString As String
        Dim ProductCode As String = ""
        Dim DRead As SQLiteDataReader
        Dim SQLStatement As String

        connString = pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"
        SQLStatement = "SELECT * FROM Products WHERE ProductCode = @ProductCode"

        Conn = New SQLiteConnection(connString)
        r = New SQLiteCommand(SQLStatement, Conn)
        Conn.Open()
        'parametrised the sql
        r.Parameters.AddWithValue("@ProductCode", ProdCode)

        DRead = r.ExecuteReader

        Try
            ' Only the first matching row is read, and its Location is trimmed before it is
            ' returned.
            DRead.Read()


            ProductCode = NulltoEmpty(DRead("Location"))
            ProductCode = Trim(ProductCode)


            Return ProductCode


        Finally
            ' The reader and the connection close on return and also on an exception.
            DRead.Close()
            Conn.Close()

        End Try

    End Function


    Public Sub OpenDrawer()
        Dim PrintSetup As New PrintDialog
        Dim EscapeCodes As String = ""
        Dim Y As Integer
        Dim X As Integer

        ' Nothing is sent when sys(120) is 1 or when printing is turned off.
        If sys(120) = 1 Or sys(127) = 0 Then Exit Sub

        If sys(116) = 0 Then
            EscapeCodes = Chr(27) & Chr(7) & Chr(11) & "7" & Chr(7)
        ElseIf sys(116) = 1 Then
            EscapeCodes = Chr(7)
        ElseIf sys(116) = 2 Or sys(116) = 3 Then
            EscapeCodes = ""
            If sys(121) = 0 Then Exit Sub
            ' This finds the highest index from 125 down to 122 that holds a non-zero byte and
            ' sends sys(121) through that index; for example, a non-zero sys(123) sends 121, 122
            ' and 123.
            For Y = 125 To 122 Step -1
                If sys(Y) = 0 Then Continue For
                For X = 121 To Y
                    EscapeCodes = EscapeCodes & Chr(sys(X))
                Next
                Exit For
            Next
        Else
            Exit Sub
        End If
        ' A new PrintDialog names the current default printer, which is the receipt printer if
        ' PrintPickList ran before this.
        RawPrinterHelper.SendStringToPrinter(PrintSetup.PrinterSettings.PrinterName, EscapeCodes)

    End Sub

End Module
