Imports System.Data.SQLite
Imports System.IO
Imports System.Globalization
Imports System.Threading.Thread
Imports RegitExpress1.MainDB

Partial Module MainModule

    ''' <summary>
    ''' Restores the built-in scheme and applies it at once. Each string must keep the "R=", "G="
    ''' and "B=" markers with the value ended by a comma, or by "]" for blue, because RGBToColor
    ''' locates values by those markers and ignores the spacing around them.
    ''' </summary>
    Public Sub DefaultColors()
        RegitColors(0) = "Color [A=255, R=227, G=230, B=234]"    'Background Color
        RegitColors(1) = "Color[A=255, R=77, G=148, B=219] "     'SubBackground Color
        RegitColors(2) = "Color [A=255, R=30, G=53, B=149]"      'Heading Color
        RegitColors(3) = "Color [A=255, R=192, G=192, B=192]"    'Row 1 color
        RegitColors(4) = "Color [A=255, R=135, G=122, B=116]"    'Header Text Color
        RegitColors(5) = "Color [A=255,  R=225, G=225, B=225]"  'Header Back Color
        TouchColors(0) = "Color [A=255, R=0, G=0, B=0]"
        TouchColors(1) = "Color [A=255, R=255, G=255, B=255]"
        SetAllColors()
    End Sub
    ''' <summary>
    ''' Each RGBToColor call refills the shared RGBAnswer array (alpha, red, green, blue), and the
    ''' FromArgb lines after it read that array. Each group of assignments must therefore stay
    ''' directly after its own RGBToColor call, or it picks up the previous colour. The colour
    ''' travels through RGBAnswer, not the return value.
    ''' </summary>
    Public Sub SetAllColors()
        Dim something As Integer
        something = RGBToColor(RegitColors(0))
        MainCR.Label9.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.Label10.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.Label12.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        something = RGBToColor(RegitColors(1))
        MainCR.TextBox1.BackColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.Panel3.BackColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.DataGridView1.RowsDefaultCellStyle.SelectionBackColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        something = RGBToColor(RegitColors(2))
        MainCR.Label5.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.Label6.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.Label7.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.Label8.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.DataGridView1.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        something = RGBToColor(RegitColors(4))
        MainCR.DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        something = RGBToColor(RegitColors(5))
        MainCR.DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        If sys(40) = 2 Then MainCR.AddButtons()
    End Sub
    ''' <summary>
    ''' Parses a scheme string into RGBAnswer. Alpha is always set to 255 and never read from the
    ''' string. For each of R, G and B, the digit after the marker is taken, then up to two more
    ''' digits until the terminator appears. "R=77," gives 7, then 7 (not a comma), then the comma,
    ''' so the result is 77. "B=219]" takes three digits without checking the fourth character.
    ''' </summary>
    Public Function RGBToColor(ByVal InCome As String) As Integer
        Dim abc As String = ""
        Dim False2 As String = ""
        Dim ThisLoop As Integer
        Dim Letter1() As String = {"noA", "R=", "G=", "B="}
        Dim Letter2() As String = {"none", ",", ",", "]"}
        RGBAnswer(0) = 255
        RGBAnswer(1) = 0
        RGBAnswer(2) = 0
        RGBAnswer(3) = 0
        ' Any failure resets all three components to 0, so the caller gets opaque black. This
        ' includes an empty string, a missing marker (InStr gives 0 and the letter "o" of "Color"
        ' is read), or a non-digit. Components must end up 0 to 255, because Color.FromArgb
        ' rejects anything else.
        Try
            For AA As Byte = 1 To 3
                ThisLoop = InStr(InCome, Letter1(AA))
                abc = Mid(InCome, ThisLoop + 2, 1)
                False2 = Mid(InCome, ThisLoop + 3, 1)
                If False2 = Letter2(AA) Then
                    RGBAnswer(AA) = Convert.ToInt32(abc)
                Else
                    abc = abc & False2
                    False2 = Mid(InCome, ThisLoop + 4, 1)
                    If False2 = Letter2(AA) Then
                        RGBAnswer(AA) = Convert.ToInt32(abc)
                    Else
                        abc = abc & False2
                        RGBAnswer(AA) = Convert.ToInt32(abc)
                    End If
                End If
            Next
        Catch ex As Exception
            RGBAnswer(1) = 0
            RGBAnswer(2) = 0
            RGBAnswer(3) = 0
            Return 0
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Normalises a colour string into the "Color [A=255, R=.., G=.., B=..]" form that RGBToColor
    ''' reads. Strings already in that form are returned unchanged. Otherwise the input is treated
    ''' as a named colour such as the text Color.ToString gives.
    ''' </summary>
    Public Function ConvertToRGBString(ByVal Welcome As String) As String
        Dim position As Integer
        Dim Remark As String
        Dim bracket As String = "["
        Try
            ' The prefix test is exact, including the space before the bracket and the case of
            ' every letter.
            If Left(Welcome, 9) = "Color [A=" Then
                Return Welcome
            Else
                Welcome = Trim(Welcome)
                position = InStr(Welcome, "[")
                ' Takes the text between the first "[" and the last character. For "Color [Red]",
                ' the position is 7, Mid returns "Red]" and Left drops the bracket, leaving "Red".
                ' FromName then yields R=255, G=0, B=0. An unknown name makes FromName return zero
                ' components, giving R=0, G=0, B=0.
                Remark = Mid(Welcome, position + 1, Welcome.Length - position)
                Remark = Left(Remark, Remark.Length - 1)
                Dim myColor As System.Drawing.Color = Color.FromName(Remark)
                Dim r As Byte = myColor.R
                Dim g As Byte = myColor.G
                Dim B As Byte = myColor.B
                Dim A As Byte = myColor.A
                ' Alpha is written as 255 whatever the named colour's alpha is, which matches what
                ' RGBToColor assumes.
                Dim colours As String = "Color [A=255, R=" & r.ToString & ", G=" & g.ToString & ", B=" & B.ToString & "]"
                Return colours
            End If
        Catch ex As Exception
            ' An empty or too-short input makes Left get a negative length and throw, so callers
            ' must handle an empty result.
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Sets the money display format and the tax-code lookup table used for sale entry. setWPs runs
    ''' first, then the quantity format is set.
    ''' </summary>
    Public Sub GetSetDefaultEntryContants()
        Dim m1, m2, m3 As String
        setWPs()
        qFormat = QuantityFix()
        ' sys(5) = 0 puts pubCurrency in front of the number pattern. sys(140) = 3 selects three
        ' decimal places, and anything else selects two. pubdecimals always matches the number of
        ' zeros after the point in pubDollarSign.
        If sys(5) = 0 Then
            If sys(140) = 3 Then
                pubDollarSign = pubCurrency & "#######0.000"
                pubdecimals = 3
            Else
                pubDollarSign = pubCurrency & "########0.00"
                pubdecimals = 2
            End If
        Else
            If sys(140) = 3 Then
                pubDollarSign = "#######0.000"
                pubdecimals = 3
            Else
                pubDollarSign = "########0.00"
                pubdecimals = 2
            End If
        End If
        ' A tax that is switched off has its rate forced to zero. From here on a zero rate alone
        ' is enough to treat that tax as not applying.
        If pubTax1OnOff = 0 Then pubTax1Rate = 0
        If pubTax2OnOff = 0 Then pubTax2Rate = 0
        If pubTax3OnOff = 0 Then pubTax3Rate = 0
        If pubTax1OnOff = 0 Or pubTax1Rate = 0 Then m1 = "" Else m1 = "1"
        If pubTax2OnOff = 0 Or pubTax2Rate = 0 Then m2 = "" Else m2 = "2"
        If pubTax3OnOff = 0 Or pubTax3Rate = 0 Then m3 = "" Else m3 = "3"
        ' wptcode maps a tax-selection index to the active tax digits. Index 0 is none, 1 is all,
        ' 2 to 4 are single taxes, and 5 to 7 are pairs. Inactive taxes drop out. For example,
        ' with taxes 1 and 3 active and tax 2 at rate 0, index 1 is "13", index 5 is "1", index 7
        ' is "3" and index 3 is "".
        wptcode(0) = ""
        wptcode(1) = m1 & m2 & m3
        wptcode(2) = m1
        wptcode(3) = m2
        wptcode(4) = m3
        wptcode(5) = m1 & m2
        wptcode(6) = m1 & m3
        wptcode(7) = m2 & m3
    End Sub
    ''' <summary>
    ''' Reads or appends one transaction record in a shared TranFile. Each record is written as a
    ''' block of lines: header flags, customer code, employee, discount, 13 tenders, then 15 lines
    ''' per item. The read branch must consume the fields in exactly the order the write branch
    ''' prints them.
    ''' </summary>
    Public Sub TfileBinary(ByVal inorout As Byte)
        'inorout:  0=get file perm for editing
        '          1=get file perm, edit, & put back using same filehandle
        '          10=called at the end of the transaction to put file(inorout 1 was called before items were entered-now put those entries
        '          that were made while this thread had file permission)
        '          11= means the file was gotten before the sale but will be put after readandsetprices-only the sernums will be changed
        '          but without the entire file permission through inorout 1  over writing everyone elses entries
        '          12= this is only to be user at the end of the sale with credit card info returned from the process--the transaction has
        '               been returned to the initial print state and prices can not be changed  (used primarily in restaurant)
        Dim F, filenumberx As Integer
        Dim linelength As Int64
        Dim temppowerseconds As Integer
        Dim Hold98 As String = ""
        Dim NoGood6 As String = ""
        Dim ShiftKey50 As Byte = 0

        Dim SaveThreadStatus98 As Short
        Dim IsEnglish As Byte = 0
        Dim holder As Decimal
        Dim folder As String
        ' Training and second-store modes keep separate transaction folders under the network
        ' path, so their files never mix with live sales.
        If pubTrainMode = "T" Then
            folder = "\TrainMode\"
        ElseIf pubTrainMode = "B" Then
            folder = "\Store2\"
        Else
            folder = "\POSData\"
        End If
        folder = pubStandardNetPathLess2Slashes & folder
        Try
            SaveThreadStatus98 = pubVoidFlag
            ' When either decimal divider is not ".", the thread culture is switched to en-US for
            ' the file work. Numbers are then always written and read with ".". IsEnglish records
            ' the switch so that Finally restores pubCulturalInfo only when it was changed.
            If Not pubDecimalDivider = "." Or Not pubNonCurrencyDecimalDivider = "." Then
                CurrentThread.CurrentCulture = New CultureInfo("en-US", True)
                Application.DoEvents()
                IsEnglish = 1
            End If
            'get permission to look at  file    
            If inorout = 0 Or inorout = 12 Then
                ' Mode 12 reads from the start of the full path held in PassBackFromFormString,
                ' which is why folder is cleared. Mode 0 reads the record at PubBinaryLocation in
                ' the file named by pubBinaryPCName.
                If inorout = 12 Then
                    folder = ""
                    Hold98 = PassBackFromFormString
                    linelength = 1
                Else
                    linelength = PubBinaryLocation
                    Hold98 = "TranFile" & pubBinaryPCName & GetExtension(pubBinaryFileExtension)
                End If
                F = FreeFile()
                ' LockReadWrite keeps other tills out of the file while this record is read.
                FileOpen(F, folder & Hold98, OpenMode.Input, OpenAccess.Default, OpenShare.LockReadWrite)
                Seek(F, linelength)
                Input(F, LinesInTrans)
                Input(F, pubReturnFlag)
                Input(F, pubVoidFlag)
                Input(F, pubNoTaxFlag)
                Input(F, pubTaxExemptFlag)
                Input(F, pubManualTax1)
                Input(F, pubManualTax2)
                Input(F, pubManualTax3)
                Input(F, pubCustIDed)
                CustCode = LineInput(F)
                ' The employee line is read into PubEmployIDReturning even though the write branch
                ' prints EmployID, so the stored employee never overwrites EmployID.
                PubEmployIDReturning = LineInput(F)
                Input(F, pubTransDiscount)

                ' Tender 0 comes back already net of change, because the write branch stores
                ' wptend(0) minus pubChange.
                For filenumberx = 0 To 12
                    Input(F, wptend(filenumberx))
                Next

                For filenumberx = 1 To LinesInTrans
                    wpProductNum(filenumberx) = LineInput(F)
                    wpDes(filenumberx) = LineInput(F)
                    wpDes2(filenumberx) = LineInput(F)
                    Input(F, wpSTax(filenumberx))
                    WPunit(filenumberx) = LineInput(F)
                    Input(F, wpPrice(filenumberx))
                    Input(F, wpPriceCode(filenumberx))
                    Input(F, wpQuantity(filenumberx))
                    Input(F, wpType(filenumberx))
                    Input(F, wpDept(filenumberx))
                    Input(F, wpOriginalPrice(filenumberx))
                    Input(F, wpTransDiscount(filenumberx))
                    Input(F, wpQTYDiscount(filenumberx))
                    Input(F, wpPromoDiscount(filenumberx))
                    ' The type field carries the commission code in its hundreds. A stored 105
                    ' gives commission 1 and type 5, and 230 gives commission 2 and type 30. This
                    ' only decodes correctly while wpType stays below 100.
                    If wpType(filenumberx) >= 200 Then
                        wpCommissionCode(filenumberx) = 2
                        wpType(filenumberx) = wpType(filenumberx) - 200
                    ElseIf wpType(filenumberx) >= 100 Then
                        wpCommissionCode(filenumberx) = 1
                        wpType(filenumberx) = wpType(filenumberx) - 100
                    Else
                        wpCommissionCode(filenumberx) = 0
                    End If
                    ' The write branch always adds 25 to the tax field to signal that a
                    ' serial-number line follows. A stored 26 therefore means tax code 1, followed
                    ' by a serial line.
                    If wpSTax(filenumberx) > 24 Then
                        wpSTax(filenumberx) = wpSTax(filenumberx) - 25
                        wpSerialNum(filenumberx) = LineInput(F)
                    End If
                Next filenumberx
                FileClose(F)
                ' Exit Sub still runs the Finally block, but it skips the PutInternational call at
                ' the end, so reads only load the international data.
                If sys(137) = 1 And Not pubInternationalTnum = 0 Then GetInternational()
                Exit Sub
            ElseIf inorout = 11 Then
                folder = ""
                Hold98 = PassBackFromFormString
                For filenumberx = 1 To LinesInTrans
                    wpSerialNum(filenumberx) = ""
                Next
            Else
                ' Modes 1 and 10, and any other value, append to this PC's own file at the current
                ' extension number.
                Hold98 = "TranFile" & pubPCName & GetExtension(pubBinaryFileExtension)
            End If
            F = FreeFile()
            FileOpen(F, folder & Hold98, OpenMode.Append, OpenAccess.Default, OpenShare.LockReadWrite)
            ' Record positions are 1-based, so LOF + 1 is where this record starts. For a 500-byte
            ' file the record begins at 501, which is the value a later mode 0 Seek expects.
            linelength = LOF(F) + 1

            PrintLine(F, LinesInTrans)
            PrintLine(F, pubReturnFlag)
            PrintLine(F, pubVoidFlag)
            PrintLine(F, pubNoTaxFlag)
            PrintLine(F, pubTaxExemptFlag)
            PrintLine(F, pubManualTax1)
            PrintLine(F, pubManualTax2)
            PrintLine(F, pubManualTax3)
            PrintLine(F, pubCustIDed)
            PrintLine(F, CustCode)
            PrintLine(F, EmployID)
            PrintLine(F, pubTransDiscount)
            holder = wptend(0) - pubChange
            PrintLine(F, holder)
            For filenumberx = 1 To 12
                PrintLine(F, wptend(filenumberx))
            Next

            For filenumberx = 1 To LinesInTrans
                ' Commission codes above 2 are reset to 0 before packing, so the hundreds decode
                ' on reading gives back a valid code.
                If wpCommissionCode(filenumberx) > 2 Then wpCommissionCode(filenumberx) = 0
                temppowerseconds = wpCommissionCode(filenumberx) * 100 + wpType(filenumberx)
                PrintLine(F, wpProductNum(filenumberx))
                PrintLine(F, wpDes(filenumberx))
                PrintLine(F, wpDes2(filenumberx))
                PrintLine(F, wpSTax(filenumberx) + 25)
                PrintLine(F, WPunit(filenumberx))
                PrintLine(F, wpPrice(filenumberx))
                PrintLine(F, wpPriceCode(filenumberx))
                PrintLine(F, wpQuantity(filenumberx))
                PrintLine(F, temppowerseconds)
                PrintLine(F, wpDept(filenumberx))
                PrintLine(F, wpOriginalPrice(filenumberx))
                PrintLine(F, wpTransDiscount(filenumberx))
                PrintLine(F, wpQTYDiscount(filenumberx))
                PrintLine(F, wpPromoDiscount(filenumberx))
                PrintLine(F, wpSerialNum(filenumberx))
            Next filenumberx
            FileClose(F)

            ' Once a record starts beyond 2,000,000 bytes, later records go to the next extension.
            ' The extension wraps from 999 to 0, and GetExtension pads it, so 7 becomes ".007".
            ' The new number is then passed to PutCRVariables(0).
            If linelength > 2000000 Then
                pubBinaryFileExtension = pubBinaryFileExtension + 1
                If pubBinaryFileExtension > 998 Then pubBinaryFileExtension = 0
                pubTellItJustChanged = 1
                PutCRVariables(0)
            End If
            ' Only mode 1 remembers where its record starts, so that a later mode 0 call can read
            ' that exact record back.
            If inorout = 1 Then PubBinaryLocation = linelength

        Catch ex As Exception
            ' Callers detect failure through PassBackFromFormByte = 1 and PubBinaryLocation = -2.
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & "At:  RETwo-48 ", ErrTitle)
            PassBackFromFormByte = 1
            PubBinaryLocation = -2
        Finally
            FileClose(F)
            ' Every call resets the file owner to this PC, so a read from another PC's file needs
            ' pubBinaryPCName set again before each call.
            pubBinaryPCName = pubPCName
            If IsEnglish = 1 Then
                CurrentThread.CurrentCulture = New CultureInfo(pubCulturalInfo, True)
                Application.DoEvents()
            End If
        End Try
        ' Runs after the write paths, and also after a write error has been caught.
        If sys(137) = 1 And Not pubInternationalTnum = 0 Then PutInternational()
    End Sub
    ''' <summary>
    ''' Pads the file extension number to three digits after a dot. For example, 5 gives ".005", 42
    ''' gives ".042" and 998 gives ".998". Any value with four or more characters becomes ".999".
    ''' The argument is not changed, even though it is passed ByRef.
    ''' </summary>
    Public Function GetExtension(ByRef ExtNumber As Int32) As String
        'converts an decimal number to a string of the same number with leading zeroes
        Dim things As String

        things = Trim(ExtNumber.ToString)
        If Len(things) = 1 Then
            things = ".00" & things
        ElseIf Len(things) = 2 Then
            things = ".0" & things
        ElseIf Len(things) = 3 Then
            things = "." & things
        Else
            things = ".999"
        End If
        GetExtension = things
    End Function
    ''' <summary>
    ''' Updates the Drawers table, where rows are keyed by the tender index as text, "0" to "12".
    ''' Mode 0 adds the sale's tenders to the balances, or subtracts them for returns and voids. Any
    ''' other mode overwrites all 13 balances with wptend, zeros included.
    ''' </summary>
    Public Sub PutDrawers(ByVal ReplaceorAdd As Byte)
        Dim SQLString As String
        Dim dbCats As System.Data.SQLite.SQLiteCommand
        Dim dbCon As System.Data.SQLite.SQLiteConnection
        Dim Connection1 As String =
       pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"

        dbCon = New SQLiteConnection(Connection1)
        dbCon.Open()
        If ReplaceorAdd = 0 Then
            Dim HoldTend As Decimal
            ' Cash tender is reduced by the change given, so the drawer receives the net amount.
            ' For example, 50 tendered with 8.50 change adds 41.50. The original value is restored
            ' on both the normal path and the error path.
            HoldTend = wptend(0)
            wptend(0) = wptend(0) - pubChange
            For HistoryCounter As Integer = 0 To 12
                If pubReturnFlag = 0 And pubVoidFlag = 0 Then
                    SQLString = "UPDATE Drawers SET Balance = Balance + @Amount WHERE Reference = @Reference"
                Else
                    SQLString = "UPDATE Drawers SET Balance = Balance - @Amount WHERE Reference = @Reference"
                End If
                ' Zero tenders are skipped in add mode, because updating them would not change the
                ' balance.
                If Not wptend(HistoryCounter) = 0 Then
                    Try
                        dbCats = New SQLiteCommand(SQLString, dbCon)
                        dbCats.Parameters.AddWithValue("@Amount", wptend(HistoryCounter))
                        dbCats.Parameters.AddWithValue("@Reference", CStr(HistoryCounter))
                        dbCats.ExecuteNonQuery()
                        dbCats.Dispose()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message & vbCrLf & vbCrLf & "At:  RETwo-49 ", ErrTitle)
                        dbCon.Close()
                        wptend(0) = HoldTend
                        Exit Sub
                    Finally

                    End Try
                End If
            Next
            wptend(0) = HoldTend
        Else
            For HistoryCounter As Integer = 0 To 12
                SQLString = "UPDATE Drawers SET Balance = @Amount WHERE Reference = @Reference"
                Try
                    dbCats = New SQLiteCommand(SQLString, dbCon)
                    dbCats.Parameters.AddWithValue("@Amount", wptend(HistoryCounter))
                    dbCats.Parameters.AddWithValue("@Reference", CStr(HistoryCounter))
                    dbCats.ExecuteNonQuery()
                    dbCats.Dispose()
                Catch ex As Exception
                    MessageBox.Show(ex.Message & vbCrLf & vbCrLf & "At:  RETwo-50 ", ErrTitle)
                    dbCon.Close()
                    Exit Sub
                End Try
            Next
        End If
        dbCon.Close()
    End Sub
    ''' <summary>
    ''' Loads each drawer balance into wptend at the index given by its Reference. Entries with no
    ''' matching row keep their previous values. A Reference outside 0 to 12 raises an error, which
    ''' is reported, and rows already read are kept.
    ''' </summary>
    Public Sub GetDrawers()
        Dim SQLString As String
        Dim SQLreader As SQLiteDataReader
        Dim dbCats As System.Data.SQLite.SQLiteCommand
        Dim dbCon As System.Data.SQLite.SQLiteConnection
        Dim Connection1 As String =
       pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"
        Dim tempnum As Integer

        SQLString = "SELECT * FROM Drawers"
        dbCon = New SQLiteConnection(Connection1)
        dbCats = New SQLiteCommand(SQLString, dbCon)
        dbCon.Open()
        SQLreader = dbCats.ExecuteReader()
        Try
            While SQLreader.Read
                tempnum = NulltoInteger(SQLreader("Reference"))
                wptend(tempnum) = NullToDecimal(SQLreader("Balance"))
            End While
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & "At:  RETwo-51 ", ErrTitle)
        Finally
            dbCats.Dispose()
            SQLreader.Close()
            dbCon.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Returns 1 when the required level for the item is above the user's effective level. sys(12)
    ''' = 0 turns the check off.
    ''' </summary>
    Public Function pwtest(ByVal numinside As Integer, ByVal telldenied As Integer) As Integer
        'returns 1 if they can not pass the password authority test,  0 if they can
        'numinside is the listing in the array (PasswordArray & Passwords) that contains the number
        'telldenied when=0 means bring up the message that they are denied
        Dim TestNumber As Integer 'the larger of the normal password or a one time managerover ride
        If sys(12) = 0 Then Return 0
        ' The effective level is the higher of the employee level and any manager override. With
        ' level 2, an override of 5 and a requirement of 4, the test passes. Without the override,
        ' 2 is below 4, so the result is 1. Equal levels pass.
        If pubManagerOverRide > EmployeeLevel Then
            TestNumber = pubManagerOverRide
        Else
            TestNumber = EmployeeLevel
        End If
        If TestNumber < pass(numinside) Then
            If telldenied = 0 Then MessageBox.Show("Required Authorization Level =" & Str(pass(numinside)), "Access Denied", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 1
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Resets or archives the SalesTotals rows inside one transaction, so the single update either
    ''' applies fully or not at all.
    ''' </summary>
    Public Sub PutClearSales(ByVal ClearWhat As Byte, ByVal WhichMonth As String)
        'ClearWhat: 0=clear ALL SALES Totals that make sense to clear and are normally cleared (everything but salestax, Petty Cash, and customers paid)
        '           1=clear ALL TRANSACTION totals
        '           2=This Clears All the Totals
        '           3=This copies the Current Totals into the given Month
        Dim SQLString As String
        Dim dbCats As System.Data.SQLite.SQLiteCommand
        Dim dbCon As System.Data.SQLite.SQLiteConnection
        Dim Connection1 As String = pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"

        dbCon = New SQLiteConnection(Connection1)
        ' If ClearWhat is not 0 to 3, this statement runs with no WHERE clause and clears every
        ' row, just as case 2 does.
        SQLString = "UPDATE SalesTotals SET CurrentTotals=0 "
        dbCon.Open()
        Dim transaction As SQLiteTransaction = dbCon.BeginTransaction()
        Select Case ClearWhat
            Case 0
                SQLString = SQLString & "WHERE (Record >= 0 And Record <= 99) or (Record >= 300 and Record <= 320)"
            Case 1
                SQLString = SQLString & "WHERE (Record >= 100 And Record <= 199) or (Record >= 321 and Record <= 340)"
            Case 2
                SQLString = "UPDATE SalesTotals SET CurrentTotals=0"
            Case 3
                ' Copies CurrentTotals into the column named by WhichMonth. Doubling any "]" keeps
                ' the whole name inside one bracketed identifier.
                SQLString = "UPDATE SalesTotals SET [" & Replace(WhichMonth, "]", "]]") & "]= CurrentTotals"

        End Select
        Try
            dbCats = New SQLiteCommand(SQLString, dbCon)
            dbCats.ExecuteNonQuery()
            dbCats.Dispose()
            transaction.Commit()
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbLf & " (PutClearSales)", RegitTitle)
            ' After a rollback the connection is closed here. Finally and the line after the Try
            ' then close it again.
            transaction.Rollback()
            dbCon.Close()
            Exit Sub
        Finally
            dbCon.Close()
        End Try
        dbCon.Close()
    End Sub
    ''' <summary>
    ''' Zeroes sales totals on every Employee row inside one transaction. For example, mode 2 builds
    ''' "UPDATE Employee SET DaySales = 0, MonthSales = 0, YearSales = 0".
    ''' </summary>
    Public Sub PutClearEmployee(ByVal DayMonorYear As Byte)
        'DayMonorYear when 0 clear dailys, when 1 clear daily and monthly, when 2 clear daily, monthly and yearly, when 3 clear lifetime totals
        Dim SQLString As String
        Dim dbCats As System.Data.SQLite.SQLiteCommand
        Dim dbCon As System.Data.SQLite.SQLiteConnection
        Dim Connection1 As String =
       pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"

        dbCon = New SQLiteConnection(Connection1)
        SQLString = "UPDATE Employee SET DaySales = 0"
        dbCon.Open()
        Dim transaction As SQLiteTransaction = dbCon.BeginTransaction()
        Select Case DayMonorYear
            Case 0
            Case 1
                SQLString = SQLString & ", MonthSales = 0"
            Case 2
                SQLString = SQLString & ", MonthSales = 0, YearSales = 0"
            ' Mode 3 replaces the whole statement, so it clears only LifeSales and leaves the
            ' daily figures alone. Values above 3 fall through and clear only DaySales.
            Case 3
                SQLString = "UPDATE Employee SET LifeSales = 0"
        End Select
        Try
            dbCats = New SQLiteCommand(SQLString, dbCon)
            dbCats.ExecuteNonQuery()
            dbCats.Dispose()
            transaction.Commit()
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & "At:  RETwo-52 " & vbLf & " (PutClearEmployee)", RegitTitle)
            transaction.Rollback()
            Exit Sub
        Finally
            dbCon.Close()
        End Try
    End Sub


End Module
