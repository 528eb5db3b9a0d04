Imports System.Data.SQLite
Imports System.IO

Partial Module MainModule

    ''' <summary>
    ''' A computer counts as active when any of its columns Line0 through Line12 in DrawersNet is
    ''' nonzero. The inner loop exits at the first nonzero column, so each computer is added once.
    ''' Entries past the last one filled are not cleared.
    ''' </summary>
    Public Sub GetActiveDrawers()

        'Returns pubActiveDrawers() array

        Dim mycmd As SQLiteCommand
        Dim connection As SQLiteConnection
        Dim ConnStr As String
        Dim CompNum As String
        Dim WhichLine As String
        Dim MyReader As SQLiteDataReader
        Dim sql As String
        Dim LoopCnt As Integer
        Dim WhichDrawer As Integer
        WhichDrawer = 0

        ' The busy_timeout setting makes SQLite wait up to 1000 ms for a lock held by another
        ' register before failing.
        ConnStr = pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"

        sql = "SELECT * FROM DrawersNet"    'When used with Register Express this line added to get all drawers

        connection = New SQLiteConnection(ConnStr)
        mycmd = New SQLiteCommand(sql, connection)
        connection.Open()
        ' The connection and reader are opened before the Try, so a failure here reaches the
        ' caller instead of the message box below.
        MyReader = mycmd.ExecuteReader()

        Try
            Do While MyReader.Read()
                CompNum = NulltoEmpty(MyReader("ComputerName"))

                'Get number of drawer lines currently active
                For LoopCnt = 0 To 12 'MaxDrawerLnes
                    WhichLine = LoopCnt.ToString
                    WhichLine = "Line" & Trim(WhichLine)
                    ' A NULL column is read as 0 through NullToDecimal, so it does not mark the
                    ' drawer active.
                    wptend(LoopCnt) = NullToDecimal(MyReader(WhichLine))
                    If wptend(LoopCnt) <> 0 Then
                        pubActiveDrawers(WhichDrawer) = CompNum
                        WhichDrawer = WhichDrawer + 1
                        Exit For
                    End If
                Next

            Loop
        Catch myerror As Exception
            MessageBox.Show(myerror.Message & vbCrLf & vbCrLf & "At:  RETwo-64 ", ErrTitle)
        Finally
            mycmd.Dispose()
            MyReader.Close()
            connection.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Builds a display format for quantities from the decimal-places setting sys(11). With 2, 1.5
    ''' shows as "1.50" and 2.125 as "2.125". Any setting above 3 returns an empty string.
    ''' </summary>
    Public Function QuantityFix() As String
        Dim tempstr As String

        tempstr = ""
        If sys(11) = 0 Then             'pubdecimals
            tempstr = "########0.###"
        ElseIf sys(11) = 1 Then
            tempstr = "######0.0##"
        ElseIf sys(11) = 2 Then
            tempstr = "####0.00#"
        ElseIf sys(11) = 3 Then
            tempstr = "#####0.000"
        End If

        Return tempstr
    End Function

    ''' <summary>
    ''' Upgrades database schemas. whichone 2 adds columns and the International table, and 3
    ''' creates local folders. Each schema statement has its own Try with an empty or closing Catch,
    ''' so running again on a database that already has the column or table raises an error that is
    ''' ignored.
    ''' </summary>
    Public Sub CreateARTable(ByVal temppath As String, ByVal whichone As Byte)

        'Called from REMain and updateversion

        Dim ConnStr As String
        Dim mycmd As SQLiteCommand
        Dim sql As String
        Dim connection As SQLiteConnection

        ConnStr = ""

        ' Example: the default "Reduced From List Price of: " is 28 characters and becomes
        ' "Reduced From List Price " (24).
        If Len(pubRcptWords(10)) > 24 Then pubRcptWords(10) = Microsoft.VisualBasic.Left(pubRcptWords(10), 24)

        If Trim(pubFont) = "" Then pubFont = "Courier New, 9.75pt"

        ' temppath is relative to pubStandardNetPath and must end with a path separator, because
        ' file names are appended straight onto it.
        temppath = pubStandardNetPath & temppath

        Select Case whichone
            Case 2
                sql = "ALTER TABLE Customers ADD COLUMN EmailCode tinyint NOT NULL DEFAULT 0;"

                ' Customers lives in the shared Inventory.db3 under temppath, not the
                ' training-mode copy used elsewhere.
                ConnStr = "Data Source = " & temppath & "Inventory.db3"
                connection = New SQLiteConnection(ConnStr)
                connection.Open()

                mycmd = New SQLiteCommand(sql, connection)
                Try
                    mycmd.ExecuteNonQuery()
                    mycmd.Dispose()
                Catch ex As Exception
                    mycmd.Dispose()
                    connection.Close()
                Finally
                    connection.Close()
                End Try

                sql = "CREATE TABLE International(Tnum bigint Not Null Default 0, TDate varchar(10) Not Null Default '', Line integer Not Null Default 0," & _
                             "PNum varchar(18) Not Null Default '', Des1 varchar(25) Not Null Default '', Des2 varchar(25) Not Null Default '',"
                sql = sql & "CC varchar(30) Not Null Default '', Unit varchar(2) Not Null Default '', EmployID varchar(20) Not Null Default '')"

                ' International is created in the Receipts database picked by pubTrainMode, the
                ' same file GetInternational and PutInternational open.
                ConnStr = pubConnectionWithFolder & pubTrainMode & "Receipts.db3;busy_timeout=1000"
                connection = New SQLiteConnection(ConnStr)
                connection.Open()

                mycmd = New SQLiteCommand(sql, connection)
                Try
                    mycmd.ExecuteNonQuery()
                Catch ex As Exception

                Finally
                    mycmd.Dispose()
                    connection.Close()
                End Try

                'NOTE: This entry to add the paid out account had to be added to both winform directory and XP directory simultanously

                sql = "ALTER TABLE TransactionLog ADD COLUMN PaidToAccount Money NOT NULL DEFAULT 0;"

                ' PaidToAccount is added with a default of 0, so existing TransactionLog rows get
                ' a value.
                ConnStr = "Data Source = " & temppath & "History.db3"
                connection = New SQLiteConnection(ConnStr)
                connection.Open()

                mycmd = New SQLiteCommand(sql, connection)
                Try
                    mycmd.ExecuteNonQuery()
                Catch ex As Exception

                Finally
                    mycmd.Dispose()
                    connection.Close()
                End Try


                'Add serial number to ProductHistory for repair info added to receipt.
                sql = "ALTER TABLE ProductHistory ADD COLUMN SerialNumber VARCHAR(40);"

                ConnStr = "Data Source = " & temppath & "History.db3"
                connection = New SQLiteConnection(ConnStr)
                connection.Open()

                mycmd = New SQLiteCommand(sql, connection)
                Try
                    mycmd.ExecuteNonQuery()
                Catch ex As Exception

                Finally
                    mycmd.Dispose()
                    connection.Close()
                End Try
            Case 3
                ' CreateDirectory does nothing when the folder already exists, so this case can be
                ' repeated.
                Directory.CreateDirectory(LocalPath & "\TempData")
                Directory.CreateDirectory(LocalPath & "\TrnsFiles")
        End Select
    End Sub
    ''' <summary>
    ''' Reads the day, month and year paid-out totals into pubDayMonthYearPOut. If a record is
    ''' missing, its slot keeps the value it held before the call.
    ''' </summary>
    Public Sub GetPaidOutTotal()

        Dim mcmd1 As SQLiteCommand '--------------------------------------------for getting pay out categories
        Dim connect1 As SQLiteConnection
        Dim sql As String
        Dim mrd1 As SQLiteDataReader
        Dim ConnStr As String
        Dim WhichFunction As Integer

        ConnStr = pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"
        sql = "SELECT * FROM SalesTotals WHERE Record = 320 OR Record = 340 OR Record = 360"

        connect1 = New SQLiteConnection(ConnStr)

        mcmd1 = New SQLiteCommand(sql, connect1)
        connect1.Open()
        mrd1 = mcmd1.ExecuteReader()

        Try
            Do While mrd1.Read() = True
                ' The record number, not row order, decides which slot is filled.
                WhichFunction = NulltoInteger(mrd1("Record"))
                If WhichFunction = 320 Then 'Day 
                    pubDayMonthYearPOut(0) = NullToDecimal(mrd1("CurrentTotals"))
                ElseIf WhichFunction = 340 Then 'Month
                    pubDayMonthYearPOut(1) = NullToDecimal(mrd1("CurrentTotals"))
                ElseIf WhichFunction = 360 Then 'Year
                    pubDayMonthYearPOut(2) = NullToDecimal(mrd1("CurrentTotals"))
                End If
            Loop
        Catch myerror As Exception
            MessageBox.Show(myerror.Message & vbCrLf & vbCrLf & "At:  RETwo-65 ", ErrTitle)
        Finally
            mcmd1.Dispose()
            mrd1.Close()
            connect1.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Sets English customer-display captions only when sys(33) is 0. With any other value the
    ''' array is left unchanged.
    ''' </summary>
    Public Sub MultMonitorWords()
        If sys(33) = 0 Then
            pubMonitorWords(0) = "Description"
            pubMonitorWords(1) = "Qty"
            pubMonitorWords(2) = "Price"
            pubMonitorWords(3) = "SubTotal:"
            pubMonitorWords(4) = "Tax:"
            pubMonitorWords(5) = "Total:"
            pubMonitorWords(6) = "Tendered:"
            pubMonitorWords(7) = "Change:"
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as MultMonitorWords for receipt wording, controlled by sys(111).
    ''' </summary>
    Public Sub ReceiptWords()
        If sys(111) = 0 Then
            pubRcptWords(0) = "DATE:"
            pubRcptWords(1) = "TIME:"
            pubRcptWords(2) = "SUBTOTAL"
            pubRcptWords(3) = "TOTAL"
            pubRcptWords(4) = "TOTAL RETURNED"
            pubRcptWords(5) = "TOTAL TENDERED"
            pubRcptWords(6) = "CHANGE"

            pubRcptWords(7) = "Tax No. "
            pubRcptWords(8) = "******** SALES RETURN ********"
            pubRcptWords(9) = "Item Count:"
            pubRcptWords(10) = "Reduced From List Price of: "
            pubRcptWords(11) = "CASH"
            pubRcptWords(12) = "CHECK"
            pubRcptWords(13) = "CREDIT CARD"
            pubRcptWords(14) = "ON ACCOUNT"
            pubRcptWords(15) = "DEBIT"
        End If
    End Sub

    ''' <summary>
    ''' Whichline indexes wpSTax. The message only reports the code; it does not change the line's
    ''' tax.
    ''' </summary>
    Public Sub TaxOutofRange(ByVal Whichline As Integer)
        MessageBox.Show("Sales Tax Code for this item is out of range (TaxCode=" & wpSTax(Whichline) & ").  Allowable range for Inclusive tax is 0 through 3. No sales tax will be charged on this item.", "TaxCode=" & wpSTax(Whichline), MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
    ''' <summary>
    ''' Removes tax from a tax-inclusive price: Incoming - Incoming * rate / (100 + rate), which
    ''' equals Incoming * 100 / (100 + rate). Example: 108 at rate 8 gives 108 - 8 = 100. The result
    ''' is rounded to pubdecimals places, with halves rounded away from zero.
    ''' </summary>
    Public Function CalcInclusivePrice(ByVal Incoming As Decimal, ByVal funcTaxRate As Decimal)
        Incoming = Incoming - ((Incoming / (100 + funcTaxRate)) * funcTaxRate)
        Incoming = Math.Round(Incoming, pubdecimals, MidpointRounding.AwayFromZero)
        Return Incoming
    End Function
    ''' <summary>
    ''' Reads one licence value from System.db3: 0, 1 and 2 return the StringVar of Vsys 5, 6 and 8
    ''' (expiry date, recorded date and compare code as PutExpirationDate writes them), and 3 and 21
    ''' return the ByteVar of Vsys 7 and 10 as text.
    ''' </summary>
    Public Function getExpirationDate(ByVal WhichOne As Byte) As String
        Dim sql As String
        If WhichOne = 0 Then
            sql = "SELECT StringVar FROM Variables WHERE Vsys=5"
        ElseIf WhichOne = 1 Then
            sql = "SELECT StringVar FROM Variables WHERE Vsys=6"
        ElseIf WhichOne = 2 Then
            sql = "SELECT StringVar FROM Variables WHERE Vsys=8"
        ElseIf WhichOne = 3 Then
            sql = "SELECT ByteVar FROM Variables WHERE Vsys=7"
        ElseIf WhichOne = 21 Then
            sql = "SELECT ByteVar FROM Variables WHERE Vsys=10"
        End If

        Dim connectr As SQLiteConnection
        Dim mcommand As SQLiteCommand
        Dim myreader As SQLiteDataReader
        Dim tempExpirDate As String

        Dim connStr As String = pubConnectionWithFolder & "System.db3"
        connectr = New SQLiteConnection(connStr)

        Try
            connectr.Open()

            mcommand = New SQLiteCommand(sql, connectr)
            ' Convert.ToString turns a missing row (Nothing) into an empty string, so callers get
            ' "" rather than an error when the Vsys row does not exist.
            tempExpirDate = Convert.ToString(mcommand.ExecuteScalar())

            mcommand.Dispose()
            connectr.Close()

            Return tempExpirDate

        Catch ex As Exception

            MessageBox.Show(ex.Message & ", " & Err.Number & " in getExpirationDate.  System.db3 is missing or coorupt.", ErrTitle)
            connectr.Close()
            ' "Bad" is the value callers see when the database cannot be opened or read.
            Return "Bad"

        Finally
        End Try

    End Function
    ''' <summary>
    ''' Writes licence values into existing Variables rows (UPDATE only, so missing Vsys rows stay
    ''' missing). Allow3Reg picks what is written. 99 and 98 write only Vsys 7. 12 writes only Vsys
    ''' 9 from pubExpired. 21 writes Vsys 5, 10 (ByteVar 1) and 8. 30 writes Vsys 5 and 8. Any other
    ''' value writes Vsys 5, 6, 8 and 10, then Vsys 7.
    ''' </summary>
    Public Sub PutExpirationDate(ByVal ExpireDate As String, ByVal RecordedDate As String, ByVal Allow3Reg As Byte, ByVal CompareCode As String)
        Dim mycmd As SQLiteCommand
        Dim connection As SQLiteConnection
        Dim sqlq As String
        sqlq = "UPDATE Variables Set ByteVar=@ByteVar,IntegerVar=@IntegerVar, DecimalVar=@DecimalVar, StringVar = @StringVar WHERE Vsys = @Vsys"
        Dim ConnStr As String = pubConnectionWithFolder & "System.db3"
        connection = New SQLiteConnection(ConnStr)
        Dim RegCodeInUse As Byte
        ' RegCodeInUse, stored in Vsys 7 ByteVar, becomes 1 for Allow3Reg 1 or 99, 3 for 3 or 98,
        ' and 0 for anything else.
        If (Allow3Reg = 1) Or (Allow3Reg = 99) Then
            RegCodeInUse = 1
        ElseIf (Allow3Reg = 3) Or (Allow3Reg = 98) Then
            RegCodeInUse = 3
        Else
            RegCodeInUse = 0
        End If

        connection.Open()

        Try
            If Allow3Reg <> 99 AndAlso Allow3Reg <> 98 Then
                ' The GoTo jumps skip the general writes and the Vsys 7 write. Each label below
                ' rechecks Allow3Reg, so only the matching block runs.
                Select Case Allow3Reg
                    Case 12
                        GoTo JumpOverZero12
                    Case 21
                        GoTo JumpOverZero21
                    Case 30
                        GoTo JumpOverZero30
                End Select

                mycmd = New SQLiteCommand(sqlq, connection)
                mycmd.Parameters.AddWithValue("@Vsys", 5)
                mycmd.Parameters.AddWithValue("@IntegerVar", 0)
                mycmd.Parameters.AddWithValue("@ByteVar", 0)
                mycmd.Parameters.AddWithValue("@DecimalVar", 0)
                mycmd.Parameters.AddWithValue("@StringVar", ExpireDate)
                mycmd.ExecuteNonQuery()
                mycmd.Dispose()

                mycmd = New SQLiteCommand(sqlq, connection)
                mycmd.Parameters.AddWithValue("@Vsys", 6)
                mycmd.Parameters.AddWithValue("@IntegerVar", 0)
                mycmd.Parameters.AddWithValue("@ByteVar", 0)
                mycmd.Parameters.AddWithValue("@DecimalVar", 0)
                mycmd.Parameters.AddWithValue("@StringVar", RecordedDate)
                mycmd.ExecuteNonQuery()
                mycmd.Dispose()

                mycmd = New SQLiteCommand(sqlq, connection)
                mycmd.Parameters.AddWithValue("@Vsys", 8)
                mycmd.Parameters.AddWithValue("@IntegerVar", 0)
                mycmd.Parameters.AddWithValue("@ByteVar", 0)
                mycmd.Parameters.AddWithValue("@DecimalVar", 0)
                mycmd.Parameters.AddWithValue("@StringVar", CompareCode)
                mycmd.ExecuteNonQuery()
                mycmd.Dispose()

                mycmd = New SQLiteCommand(sqlq, connection)
                mycmd.Parameters.AddWithValue("@Vsys", 10)
                mycmd.Parameters.AddWithValue("@IntegerVar", 0)
                mycmd.Parameters.AddWithValue("@ByteVar", 0)
                mycmd.Parameters.AddWithValue("@DecimalVar", 0)
                ' The general path resets Vsys 10 ByteVar to 0; the 21 path below sets it to 1,
                ' and getExpirationDate(21) reads it back.
                mycmd.Parameters.AddWithValue("@StringVar", "")
                mycmd.ExecuteNonQuery()
                mycmd.Dispose()
            End If

            mycmd = New SQLiteCommand(sqlq, connection)
            mycmd.Parameters.AddWithValue("@Vsys", 7)
            mycmd.Parameters.AddWithValue("@IntegerVar", 0)
            mycmd.Parameters.AddWithValue("@ByteVar", RegCodeInUse)
            mycmd.Parameters.AddWithValue("@DecimalVar", 0)
            mycmd.Parameters.AddWithValue("@StringVar", "")
            mycmd.ExecuteNonQuery()
            mycmd.Dispose()
' Reached by falling through from the Vsys 7 write, or by the jump for 12.
JumpOverZero12:
            If Allow3Reg = 12 Then
                mycmd = New SQLiteCommand(sqlq, connection)
                mycmd.Parameters.AddWithValue("@Vsys", 9)
                mycmd.Parameters.AddWithValue("@IntegerVar", 0)
                mycmd.Parameters.AddWithValue("@ByteVar", pubExpired)
                mycmd.Parameters.AddWithValue("@DecimalVar", 0)
                mycmd.Parameters.AddWithValue("@StringVar", "")
                mycmd.ExecuteNonQuery()
                mycmd.Dispose()
            End If
JumpOverZero21:
            If Allow3Reg = 21 Then

                mycmd = New SQLiteCommand(sqlq, connection)
                mycmd.Parameters.AddWithValue("@Vsys", 5)
                mycmd.Parameters.AddWithValue("@IntegerVar", 0)
                mycmd.Parameters.AddWithValue("@ByteVar", 0)
                mycmd.Parameters.AddWithValue("@DecimalVar", 0)
                mycmd.Parameters.AddWithValue("@StringVar", ExpireDate)
                mycmd.ExecuteNonQuery()
                mycmd.Dispose()

                mycmd = New SQLiteCommand(sqlq, connection)
                mycmd.Parameters.AddWithValue("@Vsys", 10)
                mycmd.Parameters.AddWithValue("@IntegerVar", 0)
                mycmd.Parameters.AddWithValue("@ByteVar", 1)
                mycmd.Parameters.AddWithValue("@DecimalVar", 0)
                mycmd.Parameters.AddWithValue("@StringVar", "")
                mycmd.ExecuteNonQuery()
                mycmd.Dispose()

                mycmd = New SQLiteCommand(sqlq, connection)
                mycmd.Parameters.AddWithValue("@Vsys", 8)
                mycmd.Parameters.AddWithValue("@IntegerVar", 0)
                mycmd.Parameters.AddWithValue("@ByteVar", 0)
                mycmd.Parameters.AddWithValue("@DecimalVar", 0)
                mycmd.Parameters.AddWithValue("@StringVar", CompareCode)
                mycmd.ExecuteNonQuery()
                mycmd.Dispose()

            End If
JumpOverZero30:
            If Allow3Reg = 30 Then

                mycmd = New SQLiteCommand(sqlq, connection)
                mycmd.Parameters.AddWithValue("@Vsys", 5)
                mycmd.Parameters.AddWithValue("@IntegerVar", 0)
                mycmd.Parameters.AddWithValue("@ByteVar", 0)
                mycmd.Parameters.AddWithValue("@DecimalVar", 0)
                mycmd.Parameters.AddWithValue("@StringVar", ExpireDate)
                mycmd.ExecuteNonQuery()
                mycmd.Dispose()

                mycmd = New SQLiteCommand(sqlq, connection)
                mycmd.Parameters.AddWithValue("@Vsys", 8)
                mycmd.Parameters.AddWithValue("@IntegerVar", 0)
                mycmd.Parameters.AddWithValue("@ByteVar", 0)
                mycmd.Parameters.AddWithValue("@DecimalVar", 0)
                mycmd.Parameters.AddWithValue("@StringVar", CompareCode)
                mycmd.ExecuteNonQuery()
                mycmd.Dispose()

            End If
        Catch myerror As Exception
            MessageBox.Show(myerror.Message & vbCrLf & vbCrLf & "At:   REOne-1 ", ErrTitle)
        Finally
            connection.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Returns iLength characters drawn at random from the chosen list. Lists 0 and 1 hold the same
    ''' letters and digits (no letter O) in a different order, list 2 holds U to Z and digits, and
    ''' any other NewList value leaves only "A", giving a string of A's. iLength is not changed
    ''' despite ByRef.
    ''' </summary>
    Public Function GenerateRandomString(ByRef iLength As Integer, ByVal NewList As Byte) As String
        Dim MyRand As New System.Random
        Dim RString As String = ""
        Dim tempChar As Char()
        tempChar = "A"
        If NewList = 0 Then
            tempChar = "ABCDEFGHIJKLMNPQRSTUVWXYZ1234567890".ToCharArray()
        ElseIf NewList = 1 Then
            tempChar = "TUVWXYZ1234567890ABCDEFGHIJKLMNPQRS".ToCharArray()
        ElseIf NewList = 2 Then
            tempChar = "UVWXYZ1234567890".ToCharArray()
        End If
        For i As Integer = 0 To iLength - 1
            RString &= tempChar(MyRand.Next(0, tempChar.Length))
        Next
        Return RString
    End Function

    ''' <summary>
    ''' Builds a 14-character code: 3 random, character 1 of weekdayIn, 3 random, character 9 of
    ''' weekdayIn, 2 then 4 random. BreakCode depends on these positions. Example: weekdayIn
    ''' "ABCDEFGHIJ" puts "A" at position 4 and "I" at position 8.
    ''' </summary>
    Public Function MakeCode(ByVal weekdayIn As String) As String
        Dim tempOut As String = ""
        Dim FirstLetter As String = Mid(weekdayIn, 1, 1)
        ' Mid returns an empty string when weekdayIn is shorter than 9 characters, and the code is
        ' then one character shorter.
        Dim SecondLetter As String = Mid(weekdayIn, 9, 1)
        Dim NumCharacters As Integer
        NumCharacters = 3
        tempOut = GenerateRandomString(NumCharacters, 0)
        tempOut = tempOut & FirstLetter
        tempOut = tempOut & GenerateRandomString(NumCharacters, 1)
        tempOut = tempOut & SecondLetter
        tempOut = tempOut & GenerateRandomString(2, 2)
        tempOut = tempOut & GenerateRandomString(4, 1)
        Return tempOut
    End Function

    ''' <summary>
    ''' Returns 0 when characters 4 and 8 of codeIn equal characters 1 and 9 of CompareDate,
    ''' otherwise 1. Example: a MakeCode result built from "ABCDEFGHIJ", checked against the same
    ''' string, gives "AI" = "AI" and returns 0.
    ''' </summary>
    Public Function BreakCode(ByVal codeIn As String, ByVal CompareDate As String) As Integer

        Dim dateCode As String = Mid(CompareDate, 1, 1)
        dateCode = dateCode & Mid(CompareDate, 9, 1)

        Dim DisposeCode As String = Mid(codeIn, 4, 1)
        DisposeCode = DisposeCode + Mid(codeIn, 8, 1)

        If dateCode = DisposeCode Then
            Return (0)
        Else
            Return (1)
        End If

    End Function
    ''' <summary>
    ''' Returns the data folder for the current mode with a trailing backslash. LocalPath must not
    ''' end in a backslash. Example: LocalPath "C:\Reg" in normal mode gives "C:\Reg\POSData\".
    ''' </summary>
    Public Function GetLocalPlusFolderandSlash() As String
        Dim tempstr As String
        If pubTrainMode = "T" Then
            tempstr = "\TrainMode\"
        ElseIf pubTrainMode = "B" Then
            tempstr = "\Store2\"
        Else
            tempstr = "\POSData\"
        End If

        tempstr = LocalPath & tempstr

        Return tempstr

    End Function

    ''' <summary>
    ''' Deletes only the files directly inside path. Subfolders and the folder itself stay. A file
    ''' that cannot be deleted is skipped, and the loop goes on to the next one.
    ''' </summary>
    Public Sub DeleteDirectory(ByVal path As String)

        'DO EACHLine so when you implement a new version you delete all the one from the local directory

        Dim fileList() As String
        Dim testfile As String

        If Directory.Exists(path) = True Then
            fileList = Directory.GetFiles(path)

            For Each testfile In fileList
                Try
                    File.Delete(testfile)
                Catch
                End Try
            Next

        End If
    End Sub
    ''' <summary>
    ''' Maps letter keys A to N onto pubWhichChar values 1 to 12, 14 and 15. 13 is never produced,
    ''' and any other key leaves pubWhichChar unchanged.
    ''' </summary>
    Public Sub GetkeyCode(ByVal e As KeyEventArgs)

        'Enters with e which refers to which key was pressed.
        'Returns with pubWhichChar set to an integer which is the corresponding F key number.

        Select Case e.KeyCode
            Case Keys.A
                pubWhichChar = 1
            Case Keys.B
                pubWhichChar = 2
            Case Keys.C
                pubWhichChar = 3
            Case Keys.D
                pubWhichChar = 4
            Case Keys.E
                pubWhichChar = 5
            Case Keys.F
                pubWhichChar = 6
            Case Keys.G 'Push
                pubWhichChar = 7
            Case Keys.H
                pubWhichChar = 8
            Case Keys.I
                pubWhichChar = 9
            Case Keys.J
                pubWhichChar = 10 '10- grater than or equal
            Case Keys.K
                pubWhichChar = 11 '11- FX
            Case Keys.L
                pubWhichChar = 12 '12- ES
            Case Keys.M
                pubWhichChar = 14 '14- Enter
            Case Keys.N
                pubWhichChar = 15 '15- Escape
        End Select

    End Sub
    ''' <summary>
    ''' Returns SendKeys-style text for pubWhichChar. Example: key J sets 10, which gives "{F10}";
    ''' key M sets 14, which gives "{Enter}".
    ''' </summary>
    Public Function getFunctionKey() As String

        'Enters with pubWhichChar which contains variables setup to emulate key press.
        'Returns with a string used to emulate the key press.

        If pubWhichChar = 14 Then
            Return ("{Enter}")

        ElseIf pubWhichChar = 15 Then
            Return ("{Esc}")

        Else
            Return ("{F" & pubWhichChar.ToString & "}")

        End If

    End Function
    ''' <summary>
    ''' Switches the amount label between full width and half width on MainCR. sys(40) = 2 leaves
    ''' the layout alone. outorIn 0 hides Label12 and spans Panel4. Any other value shows Label12
    ''' and right-aligns Label10 in half the panel: with a 400-pixel panel, the width is 185 and
    ''' Left is the panel's Right minus 190.
    ''' </summary>
    Public Sub expandLabel10(ByRef outorIn As Byte)
        Dim tempAmountWidth As Double
        If sys(40) = 2 Then Exit Sub
        If outorIn = 0 Then
            MainCR.Label12.Visible = False
            MainCR.Label10.Width = MainCR.Panel4.Width - 15
            MainCR.Label10.Left = MainCR.Panel4.Left + 10
        Else
            tempAmountWidth = (((MainCR.Panel4.Width / 2) - 15))
            MainCR.Label10.Width = CInt(tempAmountWidth)
            MainCR.Label10.Left = MainCR.Panel4.Right - (MainCR.Label10.Width + 5)
            MainCR.Label12.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Reads back the lines PutInternational stored for pubInternationalTnum into the per-line
    ''' arrays, one row per line from 1 to LinesInTrans. CustCode and PubEmployIDReturning are
    ''' overwritten on each row, so they end with the last row's values.
    ''' </summary>
    Public Sub GetInternational()

        'called from TendWhichCode9999 sub

        Dim connection As SQLiteConnection
        Dim mycmd5 As SQLiteCommand
        Dim sql As String
        Dim ConnStr As String
        Dim MyRdR5 As SQLiteDataReader
        Dim LineCount As Integer

        sql = "SELECT * FROM International WHERE Tnum = @Tnum"
        ConnStr = pubConnectionWithFolder & pubTrainMode & "Receipts.db3;busy_timeout=1000"
        connection = New SQLiteConnection(ConnStr)
        mycmd5 = New SQLiteCommand(sql, connection)
        mycmd5.Parameters.AddWithValue("@Tnum", pubInternationalTnum)
        connection.Open()
        MyRdR5 = mycmd5.ExecuteReader()

        Try
            For LineCount = 1 To LinesInTrans
                ' When there are fewer rows than LinesInTrans, the column read after a failed Read
                ' throws. The empty Catch ends the loop, and later lines keep their earlier
                ' contents.
                MyRdR5.Read()
                wpProductNum(LineCount) = NulltoEmpty(MyRdR5("PNum"))
                wpDes(LineCount) = CStr(MyRdR5("Des1"))
                wpDes2(LineCount) = NulltoEmpty(MyRdR5("Des2"))
                wpunit(LineCount) = NulltoEmpty(MyRdR5("Unit"))
                CustCode = NulltoEmpty(MyRdR5("CC"))
                PubEmployIDReturning = NulltoEmpty(MyRdR5("EmployID"))
            Next LineCount


        Catch ex As Exception
        Finally
            MyRdR5.Close()
            mycmd5.Dispose()
            connection.Close()
            pubInternationalTnum = 0 'Clear after transfer over so a record will not be generated elsewhere mistakenly.
        End Try

    End Sub
    Public Sub PutInternational()

        'Called from TenderWhichCode9999 Sub

        Dim connection As SQLiteConnection
        Dim mycmd4 As SQLiteCommand
        Dim sql As String
        Dim ConnStr As String
        Dim LineCount As Integer
        Dim HoldDateDTable As String

        ''****************  DO NOT COMMENT OUT OR ADD CHARACTERS TO THE NEXT LINE OF CODE
        ''DO NOT ALTER THE FORMAT OF THE DATE OUTPUT BEING CALLED WITHOUT NOTING MODIFICATION OR ALTERATION** v3.8.2.418
        HoldDateDTable = getLongDateSQLFormat(pubHoldDate)
        '****************

        ConnStr = pubConnectionWithFolder & pubTrainMode & "Receipts.db3;busy_timeout=1000"
        connection = New SQLiteConnection(ConnStr)

        sql = "INSERT INTO International(TNum,TDate,Line,PNum,Des1,Des2,CC,Unit,EmployID) VALUES (@Tnum,@TDate,@Line,@PNum,@Des1,@Des2,@CC,@Unit,@EmployID)"

        mycmd4 = New SQLiteCommand(sql, connection)
        connection.Open()

        Try
            For LineCount = 1 To LinesInTrans
                mycmd4 = New SQLiteCommand(sql, connection)
                mycmd4.Parameters.AddWithValue("@Tnum", pubInternationalTnum)
                mycmd4.Parameters.AddWithValue("@TDate", HoldDateDTable)
                mycmd4.Parameters.AddWithValue("@Line", LineCount)
                mycmd4.Parameters.AddWithValue("@PNum", wpProductNum(LineCount))
                mycmd4.Parameters.AddWithValue("@Des1", wpDes(LineCount))
                mycmd4.Parameters.AddWithValue("@Des2", wpDes2(LineCount))
                mycmd4.Parameters.AddWithValue("@Unit", wpunit(LineCount))
                mycmd4.Parameters.AddWithValue("@CC", CustCode)
                mycmd4.Parameters.AddWithValue("@EmployID", EmployID)
                mycmd4.ExecuteNonQuery()
            Next LineCount


        Catch ex As Exception
        Finally
            mycmd4.Dispose()
            connection.Close()
            pubInternationalTnum = 0 'Must resetor the receipt printer will be looking for incoming receipts.
        End Try

    End Sub
    ''' <summary>
    ''' True only when every bit in bitPosition is set in sys(mysys). Example: sys value 6 with mask
    ''' 4 gives 6 And 4 = 4, so True; with mask 1, 0 is not 1, so False.
    ''' </summary>
    Public Function bitCheck(ByVal mysys As Integer, ByVal bitPosition As Byte) As Boolean
        Dim myAnd As Byte
        myAnd = sys(mysys) And bitPosition
        If myAnd = bitPosition Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns the new value without storing it into sys; the caller must assign it. Example: value
    ''' 6, mask 2 gives 4; value 4, mask 2 stays 4.
    ''' </summary>
    Public Function bitOff(ByVal mysys As Integer, ByVal bitPosition As Byte) As Byte
        'Turn off, if not on.
        If bitCheck(mysys, bitPosition) = True Then
            Return (sys(mysys) - bitPosition)
        Else
            Return sys(mysys)
        End If

    End Function
    ''' <summary>
    ''' Also returns without storing. Example: value 4, mask 2 gives 6; value 6, mask 2 stays 6.
    ''' </summary>
    Public Function bitOn(ByVal mysys As Integer, ByVal bitPosition As Byte) As Byte
        'Turn on, if not already on.
        If bitCheck(mysys, bitPosition) = True Then
            Return (sys(mysys))
        Else
            Return sys(mysys) + bitPosition
        End If
    End Function

    ''' <summary>
    ''' Padding count for a barcode: a base of 6 when sys(116) is 3, otherwise 9 for an even length
    ''' when sys(127) is not 3, else 8. Half of the length plus 2 is subtracted, and the result is
    ''' at least 1. Example: 8 characters with neither setting 3 gives 9 - 5 = 4; 7 characters gives
    ''' 8 - 4 = 4.
    ''' </summary>
    Public Function getBCSpace(ByVal bc As String) As Integer
        'Function to get correct number of spaces 
        Dim tempCount As Integer
        Dim tempspaces As Integer
        Dim tempEvenOdd As Integer = Len(bc) Mod 2
        If tempEvenOdd = 0 And sys(116) = 3 Then ' Set to 3 for char returned in numeric sequence
            tempspaces = 6
        ElseIf tempEvenOdd = 1 And sys(116) = 3 Then
            tempspaces = 6
        ElseIf tempEvenOdd = 0 And sys(127) <> 3 Then
            tempspaces = 9
        Else
            tempspaces = 8
        End If
        ' The \ operator is integer division, so (7 + 2) \ 2 is 4, not 4.5.
        tempCount = tempspaces - ((Len(bc) + 2) \ 2)
        If tempCount < 1 Then tempCount = 1 'This is to fix an anomily in 39 barcoding where len is acual one number higher than necessary.
        Return tempCount
    End Function
    ''' <summary>
    ''' Always returns "3", whatever the settings or database hold.
    ''' </summary>
    Public Function getRegString() As String

        Return "3"

    End Function

End Module
