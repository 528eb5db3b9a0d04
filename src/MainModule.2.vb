Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.ServiceModel
Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports System.Management
Imports System.Data.SQLite

Partial Module MainModule


#Region "Publics"

    Public PassBackFromFormString2 As String


    Public TouchColors() As String


#End Region

#Region "CONSTANTS"

#End Region

    ''' <summary>
    ''' Reads rows of the Variables table and dispatches each by its Vsys number into the public
    ''' fields, taking the value from StringVar, IntegerVar, DecimalVar or ByteVar depending on the
    ''' setting. special selects a subset: 1 reads only the receipt words 10063 to 10078, 2 only the
    ''' monitor words 10080 to 10087, 3 only the 10043 row, and any other value everything from
    ''' 10001 to 10999.
    ''' </summary>
    Public Sub GetAllAlphaVariables(ByVal special As Byte)
        Dim dbcmd As SQLiteCommand
        Dim dbconx As SQLiteConnection
        Dim databasename As String = pubConnectionWithFolder & pubTrainMode & "RPOS.db3;busy_timeout=1000"
        Dim reader As SQLiteDataReader
        Dim SelectString As String = "SELECT * FROM Variables WHERE Vsys > 10000 and Vsys < 11000"
        If special = 1 Then
            SelectString = "SELECT * FROM Variables WHERE Vsys>=10063 and Vsys<=10078"
        ElseIf special = 2 Then
            SelectString = "SELECT * FROM Variables WHERE Vsys>=10080 and Vsys<=10087"
        ElseIf special = 3 Then
            SelectString = "SELECT * FROM Variables WHERE Vsys = 10043"
        End If

        dbconx = New SQLiteConnection(databasename)
        dbcmd = New SQLiteCommand(SelectString, dbconx)

        dbconx.Open()

        Dim ctr As Integer
' ctr counts failed attempts from zero, so the reader is tried up to 1000 times; on the thousandth
' failure the error and count are shown and the sub returns with nothing loaded.
RetryRead:
        Try
            reader = dbcmd.ExecuteReader()
        Catch ex22 As Exception
            ctr = ctr + 1
            If ctr < Retrys Then
                GoTo RetryRead
            Else
                MessageBox.Show(ex22.Message & "getalphas: " & ctr, ErrTitle)
                Exit Sub
            End If
        End Try


        Dim wrg As Integer = 0
        Try
            While reader.Read
                wrg = NulltoInteger(reader("Vsys"))

                If wrg >= 10001 And wrg <= 10006 Then
                    ' Vsys 10001 to 10006 map to indexes 7 to 12, e.g. 10003 lands in wpwptend(9),
                    ' so the array must reach index 12.
                    wpwptend(wrg - 9994) = NulltoEmpty(reader("StringVar"))

                ElseIf wrg = 10007 Then
                    pubTNumInteger = NulltoInteger(reader("IntegerVar"))
                    ' GetNextTransNumber later steps up or down from this loaded value.
                    TNumString = pubTNumInteger.ToString
                ElseIf wrg = 10250 Then
                    ' Leading and trailing spaces are kept, but text made only of whitespace is
                    ' collapsed to an empty string.
                    pubScrollingText = NulltoEmptyNoTrim(reader("StringVar"))
                    If Trim(pubScrollingText) = "" Then
                        pubScrollingText = ""
                    End If
                ElseIf wrg = 10251 Then
                    pubScrollSpeed = NulltoInteger(reader("IntegerVar"))

                ElseIf wrg >= 10010 And wrg <= 10015 Then
                    ' Vsys 10010 to 10015 fill wpinvoice(0) to (5); RePrint prints indexes 0 to 3
                    ' as header lines.
                    wpinvoice(wrg - 10010) = reader("StringVar")
                ElseIf wrg = 10252 Then
                    pubAlternateFontSize = NullToDecimal(reader("DecimalVar"))
                ElseIf wrg >= 10253 And wrg <= 10258 Then
                    ' 10253 to 10258 fill RegitColors(0) to (5); index 0 is tested after the loop
                    ' to decide whether defaults are needed.
                    RegitColors(wrg - 10253) = NulltoEmpty(reader("StringVar"))
                ElseIf wrg >= 10263 And wrg <= 10264 Then
                    ' 10263 and 10264 fill TouchColors(0) and (1).
                    TouchColors(wrg - 10263) = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10261 Then
                    pubBinaryFileExtension = NulltoInteger(reader("IntegerVar"))

                ElseIf wrg = 10259 Then
                    pubshow1 = NulltoEmptyNoTrim(reader("StringVar"))
                ElseIf wrg = 10260 Then
                    pubshow2 = NulltoEmptyNoTrim(reader("StringVar"))

                ElseIf wrg = 10026 Then
                    pubTax1Long = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10027 Then
                    pubTax2Long = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10028 Then
                    pubTax3Long = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10029 Then
                    pubTax1OnOff = NulltoInteger(reader("IntegerVar"))
                ElseIf wrg = 10030 Then
                    pubTax2OnOff = NulltoInteger(reader("IntegerVar"))
                ElseIf wrg = 10031 Then
                    pubTax3OnOff = NulltoInteger(reader("IntegerVar"))
                ElseIf wrg = 10032 Then
                    pubTax1Round = NulltoInteger(reader("IntegerVar"))
                ElseIf wrg = 10033 Then
                    pubTax2Round = NulltoInteger(reader("IntegerVar"))
                ElseIf wrg = 10034 Then
                    pubTax3Round = NulltoInteger(reader("IntegerVar"))
                ElseIf wrg = 10035 Then
                    pubMinimumTax1 = NullToDecimal(reader("DecimalVar"))
                ElseIf wrg = 10036 Then
                    pubMinimumTax2 = NullToDecimal(reader("DecimalVar"))
                ElseIf wrg = 10037 Then
                    pubMinimumTax3 = NullToDecimal(reader("DecimalVar"))
                ElseIf wrg = 10038 Then
                    pubTax1Rate = NullToDecimal(reader("DecimalVar"))
                ElseIf wrg = 10039 Then
                    pubTax2Rate = NullToDecimal(reader("DecimalVar"))
                ElseIf wrg = 10040 Then
                    pubTax3Rate = NullToDecimal(reader("DecimalVar"))
                ElseIf wrg = 10041 Then
                    pubTax2Apply = NulltoInteger(reader("IntegerVar"))
                ElseIf wrg = 10042 Then
                    pubTax3Apply = NulltoInteger(reader("IntegerVar"))


                ElseIf wrg = 10043 Then
                    pubDMSRsequence = NulltoInteger(reader("IntegerVar"))
                ElseIf wrg = 10044 Then
                    pubRegistrationNo = NulltoEmpty(reader("StringVar"))
                    ' Both fields come from the same row: the text from StringVar and the count
                    ' from ByteVar.
                    pubTimesAccessed = NullTobyte(reader("ByteVar"))


                ElseIf wrg = 10045 Then
                    pubMWSiteID = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10046 Then
                    pubMWCertName = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10047 Then
                    pubMWKey = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10048 Then
                    pubMWStoreName = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10049 Then
                    ' Stored with the prefix already attached, e.g. a StringVar of 50 yields "Max
                    ' Database Size=50".
                    pubMaxSizeProducts = "Max Database Size=" & NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10050 Then
                    pubMaxSizeHistory = "Max Database Size=" & NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10051 Then
                    pubMaxSizeReceipts = "Max Database Size=" & NulltoEmpty(reader("StringVar"))


                ElseIf wrg >= 10052 And wrg <= 10061 Then
                    ' 10052 to 10061 fill indexes 0 to 9, so ten elements are needed.
                    pubStatementDefaults(wrg - 10052) = NulltoEmpty(reader("StringVar"))

                ElseIf wrg = 10062 Then
                    pubBackup2 = NulltoEmpty(reader("StringVar"))

                ElseIf wrg >= 10063 And wrg <= 10078 And sys(111) = 1 Then

                    ' Taken only when sys(111) is 1; otherwise the row matches no branch and is
                    ' skipped. 10063 to 10078 fill indexes 0 to 15.
                    pubRcptWords(wrg - 10063) = NulltoEmpty(reader("StringVar"))

                ElseIf wrg = 10079 Then
                    pubSavedTransNum = NulltoInteger(reader("IntegerVar"))
                ElseIf wrg >= 10080 And wrg <= 10087 And sys(33) = 1 Then
                    ' Same rule with sys(33); 10080 to 10087 fill indexes 0 to 7.
                    pubMonitorWords(wrg - 10080) = NulltoEmpty(reader("StringVar"))

                ElseIf wrg = 10089 Then
                    pubSMTP = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10090 Then
                    pubAuthenticationName = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10091 Then
                    pubAuthenticationPassword = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10092 Then
                    pubFromEmailAddress = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10093 Then
                    pubEmailSubject = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10094 Then
                    pubMessageOut = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10095 Then
                    pubToEmailAddress = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10099 Then
                    ' Denominations come from two Vsys groups, 10099 to 10101 and 10500 to 10502,
                    ' into the same three slots; the query has no ORDER BY, so whichever row the
                    ' reader returns later decides the value.
                    pubDenominations(0) = NullToDecimal(reader("DecimalVar"))
                ElseIf wrg = 10100 Then
                    pubDenominations(1) = NullToDecimal(reader("DecimalVar"))
                ElseIf wrg = 10101 Then
                    pubDenominations(2) = NullToDecimal(reader("DecimalVar"))
                ElseIf wrg = 10262 Then
                    PubLocalMMImage = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10297 Then
                    pubReceiptPrinter = NulltoEmpty(reader("StringVar"))
                    ' The trimmed name is what RePrint passes to SetDefaultSystemPrinter.
                    pubReceiptPrinter = Trim(pubReceiptPrinter)
                ElseIf wrg = 10298 Then
                    pubReportPrinter = NulltoEmpty(reader("StringVar"))
                    pubReportPrinter = Trim(pubReportPrinter)

                ElseIf wrg = 10500 Then
                    pubDenominations(0) = NullToDecimal(reader("DecimalVar"))
                ElseIf wrg = 10501 Then
                    pubDenominations(1) = NullToDecimal(reader("DecimalVar"))
                ElseIf wrg = 10502 Then
                    pubDenominations(2) = NullToDecimal(reader("DecimalVar"))
                ElseIf wrg = 10503 Then
                    ' 10503 to 10506 fill pubOrderWords(0) to (3).
                    pubOrderWords(0) = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10504 Then
                    pubOrderWords(1) = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10505 Then
                    pubOrderWords(2) = NulltoEmpty(reader("StringVar"))
                ElseIf wrg = 10506 Then
                    pubOrderWords(3) = NulltoEmpty(reader("StringVar"))
                End If
            End While
            ' An empty first colour triggers DefaultColors and then a write back through
            ' PutCRVariables(0). Filtered calls (special 1 to 3) do not read the colour rows, so
            ' this test then sees whatever RegitColors(0) already held.
            If RegitColors(0) = "" Then
                DefaultColors()
                PutCRVariables(0)
            End If

        Catch ex As Exception
            ' An error while reading ends the loop early; fields already assigned keep their new
            ' values and the rest keep their old ones.
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & "At:  RETwo-43 ", ErrTitle)
        Finally
            dbcmd.Dispose()
            reader.Close()
            dbconx.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Moves the transaction counter one step and saves it to Vsys 10007, the row
    ''' GetAllAlphaVariables loads. AddorSubtract 0 adds one and any other value subtracts one, e.g.
    ''' from 41 a call with 0 stores and returns 42, a call with 1 returns 40.
    ''' </summary>
    Public Function GetNextTransNumber(ByVal AddorSubtract As Byte) As Integer
        Dim sqlString As String = "UPDATE Variables Set IntegerVar = @IntegerVar WHERE Vsys = @Vsys"
        Dim sqlVsys As Integer = 10007
        Dim databasename As String = pubConnectionWithFolder & pubTrainMode & "RPOS.db3;busy_timeout=1000"
        Dim connection As SQLiteConnection = New SQLiteConnection(databasename)


        ' The in-memory counter and TNumString change before the write, so if the UPDATE fails the
        ' new value is still kept and returned while the stored row holds the old one.
        If AddorSubtract = 0 Then
            pubTNumInteger = pubTNumInteger + 1
            TNumString = pubTNumInteger.ToString
        Else
            pubTNumInteger = pubTNumInteger - 1
            TNumString = pubTNumInteger.ToString
        End If


        connection.Open()

        Dim command As SQLiteCommand
        command = New SQLiteCommand(sqlString, connection)

        command.Parameters.AddWithValue("@Vsys", sqlVsys)
        command.Parameters.AddWithValue("@IntegerVar", pubTNumInteger)

        Try
            command.ExecuteNonQuery()
            command.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & "At:  RETwo-44 ", ErrTitle)
            Return pubTNumInteger
        Finally
            connection.Close()
        End Try
        Return pubTNumInteger
    End Function


    ''' <summary>
    ''' DBNull becomes 0; any other value goes through Visual Basic's implicit conversion to
    ''' Integer, which throws for values that cannot convert or fall outside Integer range.
    ''' </summary>
    Public Function NulltoInteger(ByVal anyValue As Object) As Integer
        If IsDBNull(anyValue) Then
            Return 0
        End If
        Return anyValue
    End Function

    ''' <summary>
    ''' Same DBNull rule as NulltoInteger, but converts with Convert.ToInt64; used for
    ''' PastTransLocation.
    ''' </summary>
    Public Function NulltoInt64(ByVal anyValue As Object) As Int64
        If IsDBNull(anyValue) Then
            Return 0
        End If
        Return Convert.ToInt64(anyValue)
    End Function

    ''' <summary>
    ''' Reads temprcpt.api from the local folder into one string, ending every line with vbCrLf, and
    ''' leaves the number of ReadLine calls in PassBackFromFormInteger. The loop stops only after
    ''' ReadLine returns Nothing, and that last read is also appended and counted, so a three-line
    ''' file gives a count of 4 and a string ending in an extra vbCrLf.
    ''' </summary>
    Public Function GetReceipt() As String
        Dim total As String = ""
        Dim eachline As String

        Dim retstring As String = ""
        eachline = ""
        Dim ctr As Integer = 0

        ' Opened before the Try, so a missing file throws to the caller instead of showing the
        ' message box.
        Dim sr As StreamReader = New StreamReader(GetLocalPlusFolderandSlash() & "temprcpt.api") 'Pass the file path and the file name to the StreamReader constructor
        Try
            retstring = ""
            Dim sc As String = vbCrLf

            While eachline IsNot Nothing
                eachline = sr.ReadLine()
                retstring = retstring & eachline & sc
                ctr = ctr + 1
            End While
        Catch e As Exception
            MessageBox.Show(e.Message, ErrTitle)
        Finally
            sr.Close()
        End Try
        PassBackFromFormInteger = ctr
        Return retstring

    End Function

    ''' <summary>
    ''' Looks up saved data for one transaction in the receipts database. What 1 loads the saved
    ''' file extension, location and PC name into the pubBinary fields and returns an empty string,
    ''' 0 returns the receipt text rebuilt from its stored pieces, 2 returns the transaction date,
    ''' any other value an empty string.
    ''' </summary>
    Public Function GetReceiptFromDB(ByVal ReceiptNumber As Integer, ByVal What As Byte) As String
        Dim dbcmd As SQLiteCommand
        Dim dbconx As SQLiteConnection
        Dim ReceiptString As String = ""
        Dim databasename As String
        Dim reader As SQLiteDataReader
        Dim i As Integer
        Dim z(9) As String
        Dim zz As Integer = 0


        ' Set on every call, whatever What is.
        pubInternationalTnum = ReceiptNumber

        '0=Receipt
        '1=Get Extension
        '2=TransDate
        If What = 1 Then
            ReceiptString = "SELECT PastTFileExtension, PastTransLocation,PastPCName FROM SavedTransInfo WHERE TransNumber = @TransNumber"
        Else
            ReceiptString = "SELECT * FROM ReceiptCopys WHERE TransNumber = @TransNumber"
        End If
        databasename = pubConnectionWithFolder & pubTrainMode & "Receipts.db3;busy_timeout=1000"

        dbconx = New SQLiteConnection(databasename)
        dbcmd = New SQLiteCommand(ReceiptString, dbconx)
        If What = 1 Then
            ' SavedTransInfo is matched with the number as text, ReceiptCopys with the integer
            ' itself.
            dbcmd.Parameters.AddWithValue("@TransNumber", ReceiptNumber.ToString)
        Else
            dbcmd.Parameters.AddWithValue("@TransNumber", ReceiptNumber)
        End If
        dbconx.Open()

        reader = dbcmd.ExecuteReader()
        Try
            If What = 1 Then
                ' Only the first matching row is used; when none matches, reading the columns
                ' throws, the message box appears and the function returns Nothing.
                reader.Read()
                pubBinaryFileExtension = NulltoInteger(reader("PastTFileExtension"))
                PubBinaryLocation = NulltoInt64(reader("PastTransLocation"))
                pubBinaryPCName = NulltoEmpty(reader("PastPCName"))
                Return ""
            ElseIf What = 0 Then
                ' Reset so that missing pieces contribute nothing to the join.
                For i = 0 To 9
                    z(i) = ""
                Next
                While reader.Read
                    ' Each row is one piece placed by its Sequence value; a Sequence above 9 is
                    ' outside z and ends in the Catch.
                    i = reader("Sequence")
                    z(i) = reader("ReceiptInfo")


                    If i > zz Then zz = i
                End While
                ' Pieces 1 up to the highest Sequence seen are appended to z(0) in order, e.g.
                ' rows with Sequence 2 "B" and 1 "A" give zz = 2 and "AB". With no rows zz stays 0
                ' and the result is empty.
                For i = 1 To zz
                    z(0) = z(0) & z(i)
                Next i
                Return z(0)
            ElseIf What = 2 Then
                reader.Read()
                ' Uses the first ReceiptCopys row for this number; no row leads to the Catch and a
                ' Nothing result.
                Return NulltoEmpty(reader("TransDate"))
            Else
                Return ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & "At:  RETwo-46 ", ErrTitle)
        Finally
            reader.Close()
            dbconx.Close()

        End Try
    End Function

    ''' <summary>
    ''' Prints a saved text file on the receipt printer: picks the file by rtype, optionally adds
    ''' the logo, header lines, gift text, barcode and a paper feed, then restores wpinvoice. rtype
    ''' is only read, never changed.
    ''' </summary>
    Public Sub RePrint(ByRef rtype As Integer)
        '0= Customer receipt
        '1= Gift receipt
        '2= bank tend report
        '3= CPO

        SelectPrinter.SetDefaultSystemPrinter(pubReceiptPrinter)

        ' The receipt printer has just been made the system default, and the Printer object is
        ' created after that switch.
        System.Windows.Forms.Application.DoEvents()
        Dim strline As String
        Dim savevarA(3) As String
        Dim FileReader As StreamReader
        Dim pr As Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer

        pr = New Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer()

        strline = ""

        Dim wrpwidth As Short
        Dim a As Short
        Dim filename As String = ""
        Dim BCSpace As String = " "


        ' When sys(127) is 0 nothing is printed, though the default printer has already been
        ' switched.
        If sys(127) = 0 Then
            Exit Sub
        End If

        pr.FontName = "Courier New"
        ' sys(116) picks the font: 0 is 7.4, 1 is bold 8.1, 2 and 3 are bold at
        ' pubAlternateFontSize; other values keep the Printer's size with the Courier New face.
        If sys(116) = 0 Then
            pr.FontSize = 7.4
        ElseIf sys(116) = 1 Then
            pr.FontBold = True
            pr.FontSize = 8.1
        ElseIf sys(116) = 2 Then
            pr.FontBold = True
            pr.FontSize = CSng(pubAlternateFontSize)
        ElseIf sys(116) = 3 Then
            pr.FontBold = True
            pr.FontSize = CSng(pubAlternateFontSize)
        End If

        ' The first four header lines are saved because a customer receipt overwrites them from
        ' the file; both the normal end and the error path put them back.
        For b = 0 To 3
            savevarA(b) = wpinvoice(b)
        Next b

        ' From here any runtime error jumps to Failed, which resumes at CleanUp to restore the
        ' header lines and close the file.
        On Error GoTo Failed

        Cursor.Current = Cursors.WaitCursor

        If rtype = 1 Then
            filename = POSPath & "gift.txt"
        ElseIf rtype = 0 Then
            filename = GetLocalPlusFolderandSlash() & "temprcpt.api"
        ElseIf rtype = 2 Then
            filename = GetLocalPlusFolderandSlash() & "tempslip.api"
        ElseIf rtype = 3 Then
            filename = POSPath & "cpo.api"
        End If

        ' A missing file ends the sub before wpinvoice is touched, so nothing needs restoring.
        If System.IO.File.Exists(filename) = True Then
        Else
            Exit Sub
        End If

        FileReader = New StreamReader(filename)
        strline = FileReader.ReadLine()


        ' For a customer receipt the file starts with header lines. A blank first line means the
        ' next four fill wpinvoice(0) to (3); otherwise the first line is wpinvoice(0) and the
        ' next three fill (1) to (3).
        If rtype = 0 Then
            strline = Trim(strline)
            If strline = "" Then
                a = 0
            Else
                wpinvoice(0) = strline
                a = 1
            End If

            For b = a To 3
                strline = FileReader.ReadLine()
                wpinvoice(b) = Trim(strline)
            Next b
        End If

        ' Skipped for slips (rtype 2) and printed only when bitCheck(128, 1) is True.
        If bitCheck(128, 1) = True And rtype <> 2 Then

            Dim preFILE1 As String = LocalPath & "\poslogo.bmp"
            Dim FILE1 As System.Drawing.Bitmap = New System.Drawing.Bitmap(preFILE1)
            ' With ScaleMode 3 the Printer measures in pixels, so the left offset is 4 pixels per
            ' unit of sys(130), e.g. 10 gives 40; sys(129) blank lines follow the image.
            Dim logowidth As Integer = 4 * sys(130)
            pr.ScaleMode = 3
            pr.PaintPicture(FILE1, logowidth, 0, , , , , , )
            For a = 1 To sys(129)
                pr.Print(" ")
            Next a
        End If


        ' Width passed to Midway for the header lines: 42 for font style 1, 30 for style 3, 40
        ' otherwise.
        If sys(116) = 1 Then
            wrpwidth = 42
        ElseIf sys(116) = 3 Then
            wrpwidth = 30
        Else
            wrpwidth = 40
        End If

        ' Slips print without header lines; gift and CPO files use the header lines already in
        ' wpinvoice.
        If rtype <> 2 Then
            For c = 0 To 3
                If wpinvoice(c) <> "" Then
                    pr.Print(TAB(Midway(wpinvoice(c), wrpwidth)), wpinvoice(c))
                End If
            Next
        End If


        ' Printing continues from the reader's current position, so lines consumed as header for a
        ' customer receipt are not printed again.
        Do While strline IsNot Nothing
            strline = FileReader.ReadLine()
            pr.Print(strline)
        Loop


        If rtype = 1 Then
            pr.Print(" ")
            pr.Print(PubGiftRcpt)
        End If

        ' When bitCheck(128, 2) is True, PassBackFromFormString2 is printed between asterisks in
        ' the api3of9 font at size 30 at the column from getBCSpace, then Courier New and the
        ' earlier size return; the size passes through CInt, so 7.4 comes back as 7.
        If bitCheck(128, 2) = True Then
            Dim sizetmp As Integer = CInt(pr.FontSize)
            pr.Print(" ")
            pr.FontName = "api3of9"
            pr.FontBold = False
            pr.FontSize = 30
            Dim ttBCSpace As Integer = getBCSpace(PassBackFromFormString2)
            pr.Print(TAB(ttBCSpace), "*" & PassBackFromFormString2 & "*")
            pr.FontName = "Courier New"
            pr.FontSize = sizetmp
        End If

        ' sys(105) sets the feed: sys(105) - 1 blank lines and a final dot, e.g. 4 gives three
        ' blanks and a dot; 0 gives nothing.
        For i = 1 To (CInt(sys(105)) - 1)
            pr.Print(" ")
        Next i

        If sys(105) > 0 Then
            pr.Print(".")
        End If

        pr.EndDoc()

        Application.DoEvents()
        ' Header lines return to their saved values, so a reprint leaves the in-memory header as
        ' it found it.
        For b = 0 To 3
            wpinvoice(b) = savevarA(b)
        Next b

        FileReader.Close()

        pr.EndDoc()
        Cursor.Current = Cursors.Default
        Exit Sub
' Resume clears the error state and continues at CleanUp.
Failed:
        Resume CleanUp
CleanUp:
        For b = 0 To 3
            wpinvoice(b) = savevarA(b)
        Next b


        Cursor.Current = Cursors.Default
        FileReader.Close()


    End Sub


End Module
