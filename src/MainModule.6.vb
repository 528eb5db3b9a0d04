#Region "Imports"

Imports System.IO
Imports System.Drawing.Printing
Imports System.Net
Imports System.Management
Imports System.Data.SQLite
Imports System.ComponentModel
Imports System.Runtime.Serialization.Formatters.Binary 'for serializing object

#End Region

Partial Module MainModule
#Region "Declarations"

    Public PassBackFromFormString As String
    'added 4.0.3 r1

#End Region

#Region "Routines and Functions in alphabetic order"

    ''' <summary>
    ''' Resets product sales counters in Inventory.db3 with one UPDATE that has no WHERE, so every
    ''' Products row changes. ClearWhat 0, or any value above 3, zeros only DayQty and DaySales. 1
    ''' also zeros month totals. 2 zeros day, month and year totals. 3 replaces the statement and
    ''' zeros only life totals, so day values are left as they are.
    ''' </summary>
    Sub PutClearProducts(ByVal ClearWhat As Byte)
        ' for monthly or annual routine
        'clears values in Products fields
        'with body copied from PutProduct
        Dim Trans As SQLiteTransaction
        Dim DBConnection As SQLiteConnection
        Dim DBCommand As SQLiteCommand
        Dim FaultInstance1 As Exception
        Dim sqlQuery As String

        'in the Pos path
        Dim ConnectionString As String = pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"
        DBConnection = New SQLiteConnection(ConnectionString)

        sqlQuery = "UPDATE Products SET DayQty=0,DaySales=0"

        ' Open is outside the Try, so a failure to open reaches the caller instead of the message
        ' box below.
        DBConnection.Open()
        Trans = DBConnection.BeginTransaction()
        If ClearWhat <> 0 Then ' do all
            If ClearWhat = 1 Then ' do Month
                sqlQuery = sqlQuery & ", MonthQty=0, MonthSales=0 "
            ElseIf ClearWhat = 2 Then 'do year
                sqlQuery = sqlQuery & ", MonthQty=0, MonthSales=0, YearQty=0,YearSales=0"
            ElseIf ClearWhat = 3 Then 'do life
                sqlQuery = "UPDATE Products SET LifeQty=0,LifeSales=0"
            End If
        End If

        Try
            DBCommand = New SQLiteCommand(sqlQuery, DBConnection)
            DBCommand.ExecuteNonQuery()
            DBCommand.Dispose()
            ' The commit happens only after ExecuteNonQuery succeeds. Any error shows a message
            ' and rolls back, and Finally closes the connection on both paths.
            Trans.Commit()

        Catch FaultInstance1
            MessageBox.Show(FaultInstance1.Message & vbLf & " (PutClearProducts)", RegitTitle)
            Trans.Rollback()
        Finally
            DBConnection.Close()
            'no datareader to close here
        End Try

    End Sub 'PutClearProducts

    ''' <summary>
    ''' Resets customer totals on every Customers row. 0, or any value above 3, zeros only
    ''' MonthToDateSales. 1 also zeros YearToDateSales and YearReturns. 2 replaces the statement and
    ''' zeros only LifeSales and LifeReturns. 3 zeros only the two Appreciation fields.
    ''' </summary>
    Sub PutClearCustomers(ByVal WhatPeriod As Byte)
        ' for monthly or annual routine from form Financial 
        ' clears values in Customers fields

        Dim Trans As SQLiteTransaction
        Dim DBConnection As SQLiteConnection
        Dim DBCommand As SQLiteCommand
        Dim FaultInstance1 As Exception
        Dim sqlQuery As String

        Dim ConnectionString As String = pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"
        DBConnection = New SQLiteConnection(ConnectionString)

        'clear from year
        sqlQuery = "UPDATE Customers SET MonthToDateSales=0"

        DBConnection.Open()

        Trans = DBConnection.BeginTransaction()
        If WhatPeriod <> 0 Then ' do all
            If WhatPeriod = 1 Then 'do year
                sqlQuery = sqlQuery & ", YearToDateSales=0, YearReturns=0"
            ElseIf WhatPeriod = 2 Then 'do life
                sqlQuery = "UPDATE Customers SET LifeSales=0, LifeReturns=0"
            ElseIf WhatPeriod = 3 Then
                sqlQuery = "UPDATE Customers SET AppreciationVisits=0, AppreciationSales=0"
            End If
        End If
        Try
            DBCommand = New SQLiteCommand(sqlQuery, DBConnection)
            DBCommand.ExecuteNonQuery()
            DBCommand.Dispose()
            Trans.Commit()
        Catch FaultInstance1
            MessageBox.Show(FaultInstance1.Message & vbLf & " (PutClearCustomers)", RegitTitle)

            Trans.Rollback()
        Finally
            DBConnection.Close()
            'no datareader to close here 
        End Try

    End Sub

    ''' <summary>
    ''' Adds one to pubDMSRsequence and writes the new value into IntegerVar of the Variables row
    ''' whose Vsys is 10043, in RPOS.db3. For example, 41 becomes 42 and 42 is stored.
    ''' </summary>
    Sub putDMSRSequence()
        'find from Variable table
        'update from Variable table
        Dim Trans As SQLiteTransaction
        Dim DBConnection As SQLiteConnection
        Dim DBCommand As SQLiteCommand
        Dim FaultInstance1 As Exception
        Dim sqlInsert As String, sqlQuery As String
        Dim vS As Integer
        vS = 10043
        sqlQuery = "UPDATE Variables Set IntegerVar = @IntegerVar WHERE Vsys = @Vsys"


        Dim ConnectionString As String = pubConnectionWithFolder & pubTrainMode & "RPOS.db3;busy_timeout=1000"
        DBConnection = New SQLiteConnection(ConnectionString)

        ' The counter goes up before the write is tried, so the in-memory value keeps the increase
        ' even if the UPDATE is rolled back.
        pubDMSRsequence = pubDMSRsequence + 1

        DBConnection.Open()
        Trans = DBConnection.BeginTransaction()

        DBCommand = New SQLiteCommand(sqlQuery, DBConnection)
        DBCommand.Parameters.AddWithValue("@Vsys", vS)
        DBCommand.Parameters.AddWithValue("@IntegerVar", pubDMSRsequence)

        Try
            DBCommand.ExecuteNonQuery()
            DBCommand.Dispose()
            Trans.Commit()
        Catch FaultInstance1
            MessageBox.Show(FaultInstance1.Message & vbCrLf & vbCrLf & "At:  RETwo-54 ", ErrTitle)
            Trans.Rollback()
        Finally
            DBConnection.Close()
        End Try
    End Sub 'putDMSRSequence

    ''' <summary>
    ''' Sets one standby flag both in sys and in the Variables row keyed by the same index. The
    ''' index is 94 plus dowhat divided by two, and the value is 0 for even dowhat and 1 for odd.
    ''' For example, dowhat 5 sets sys(96) to 1 and updates Vsys 96 to 1. Values outside 0 to 11
    ''' leave sys unchanged.
    ''' </summary>
    Sub PutStandby(ByVal dowhat As Integer)
        ' for standing off and on
        'find from Variable table
        'update Variable table

        Dim Trans As SQLiteTransaction
        Dim DBConnection As SQLiteConnection
        Dim DBCommand As SQLiteCommand

        Dim FaultInstance1 As Exception
        Dim sqlInsert As String, sqlQuery As String
        Dim vS As Integer
        Dim BytVar As Byte

        sqlQuery = "UPDATE Variables Set ByteVar = @ByteVar WHERE Vsys = @Vsys"

        ' sys is changed here, before the database write, so the in-memory flag holds the new
        ' value even if the later UPDATE fails.
        If dowhat = 0 Then
            sys(94) = 0
            vS = 94
            BytVar = 0
        ElseIf dowhat = 1 Then
            sys(94) = 1
            vS = 94
            BytVar = 1
        ElseIf dowhat = 2 Then
            sys(95) = 0
            vS = 95
            BytVar = 0
        ElseIf dowhat = 3 Then
            sys(95) = 1
            vS = 95
            BytVar = 1
        ElseIf dowhat = 4 Then
            sys(96) = 0
            vS = 96
            BytVar = 0
        ElseIf dowhat = 5 Then
            sys(96) = 1
            vS = 96
            BytVar = 1
        ElseIf dowhat = 6 Then
            sys(97) = 0
            vS = 97
            BytVar = 0
        ElseIf dowhat = 7 Then
            sys(97) = 1
            vS = 97
            BytVar = 1
        ElseIf dowhat = 8 Then
            sys(98) = 0
            vS = 98
            BytVar = 0
        ElseIf dowhat = 9 Then
            sys(98) = 1
            vS = 98
            BytVar = 1
        ElseIf dowhat = 10 Then
            sys(99) = 0
            vS = 99
            BytVar = 0
        ElseIf dowhat = 11 Then
            sys(99) = 1
            vS = 99
            BytVar = 1
        End If

        Dim ConnectionString As String = pubConnectionWithFolder & pubTrainMode & "RPOS.db3;busy_timeout=1000"
        DBConnection = New SQLiteConnection(ConnectionString)

        Try
            ' If RPOS.db3 cannot be opened, a message is shown and End stops the whole application
            ' at once, without returning to the caller.
            DBConnection.Open()
        Catch FaultInstance1
            MessageBox.Show(FaultInstance1.Message & "  Network Connection is not established -- see Appendix 2 of the Regit Express Plus Manual." & vbCrLf & vbCrLf & "At:  REThree-53 ", ErrTitle)
            End
        End Try

        Trans = DBConnection.BeginTransaction()

        DBCommand = New SQLiteCommand(sqlQuery, DBConnection)
        DBCommand.Parameters.AddWithValue("@Vsys", vS)
        DBCommand.Parameters.AddWithValue("@ByteVar", BytVar)

        Try
            DBCommand.ExecuteNonQuery()
            DBCommand.Dispose()
            ' The UPDATE commits on success and rolls back after the error message otherwise. The
            ' connection is closed in Finally on both paths.
            Trans.Commit()
        Catch FaultInstance1
            MessageBox.Show(FaultInstance1.Message & vbCrLf & vbCrLf & "At:  RETwo-53 ", ErrTitle)
            Trans.Rollback()
        Finally
            DBConnection.Close()
            'no datareader to close here 
        End Try


    End Sub 'PutStandby

    ''' <summary>
    ''' Deletes history rows dated on or before ClearDate. ClearWhat chooses both the database file
    ''' and the table: 0 ReceiptCopys, 1 ProductHistory, 2 TransactionLog, 3 TaxExempt, 4 CardInfo,
    ''' 5 SavedTransInfo, 6 International.
    ''' </summary>
    Sub PutClearPastQuery(ByVal ClearWhat As Byte, ByVal ClearDate As String)
        ' used with Financial maint with Past Out button
        Dim Trans As SQLiteTransaction
        Dim DBConnection As SQLiteConnection
        Dim DBCommand As SQLiteCommand
        Dim FaultInstance1 As Exception
        Dim DBConnectionString As String = ""

        ' Tables 0, 5 and 6 live in Receipts.db3, tables 1, 2 and 4 in History.db3, and table 3 in
        ' Inventory.db3. The database chosen here must match the table chosen below.
        Select Case ClearWhat
            Case 0, 5, 6 'receipts, saved sales, international
                DBConnectionString = pubConnectionWithFolder & pubTrainMode & "Receipts.db3;busy_timeout=1000"
            Case 1, 2, 4 'productHistory, transactionLog, cardInfo and 
                DBConnectionString = pubConnectionWithFolder & pubTrainMode & "History.db3;busy_timeout=1000"
            Case 3 'tax
                DBConnectionString = pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"
        End Select

        DBConnection = New SQLiteConnection(DBConnectionString)

        Dim sqlDelete As String = ""
        ' The date column name differs by table (TransDate, TransactionDate or TDate). Each branch
        ' pairs a table with its own column.
        If ClearWhat = 0 Then
            sqlDelete = "DELETE FROM ReceiptCopys WHERE TransDate <= @ClearDate"
        ElseIf ClearWhat = 1 Then
            sqlDelete = "DELETE FROM ProductHistory WHERE TransactionDate <= @ClearDate"
        ElseIf ClearWhat = 2 Then
            sqlDelete = "DELETE FROM TransactionLog WHERE TransactionDate <= @ClearDate"
        ElseIf ClearWhat = 3 Then
            sqlDelete = "DELETE FROM TaxExempt WHERE TransactionDate <= @ClearDate"
        ElseIf ClearWhat = 4 Then
            sqlDelete = "DELETE FROM CardInfo WHERE TransactionDate <= @ClearDate"
        ElseIf ClearWhat = 5 Then
            sqlDelete = "DELETE FROM SavedTransInfo WHERE TransDate <= @ClearDate"
        ElseIf ClearWhat = 6 Then
            sqlDelete = "DELETE FROM International WHERE TDate <= @ClearDate"
        End If

        DBConnection.Open()

        Trans = DBConnection.BeginTransaction()
        Try
            DBCommand = New SQLiteCommand(sqlDelete, DBConnection)
            ' ClearDate is bound as a string parameter and compared directly with the stored
            ' column value.
            DBCommand.Parameters.AddWithValue("@ClearDate", ClearDate)
            DBCommand.ExecuteNonQuery()
            DBCommand.Dispose()
            Trans.Commit()
        Catch FaultInstance1
            MessageBox.Show(FaultInstance1.Message & vbLf & " (PutClearPastQuery)", RegitTitle)
            Trans.Rollback()
        Finally
            DBConnection.Close()
            'there is no datareader in this procedure
        End Try

    End Sub 'PutClearPastQuery

    ''' <summary>
    ''' Reads one row and copies fields into the PassBackFromForm globals. Alternate 0 reads a
    ''' Products row and gives DescriptionOne and InventoryQuantity. Alternate 2 reads a Products
    ''' row and gives DescriptionOne, StandardPrice and CurrentCost. Alternate 1 reads the
    ''' DrawersNet row for a computer and gives Line0.
    ''' </summary>
    Sub CheckifExistsProduct(ByVal findIt As String, ByVal Alternate As Byte)
        'finds from Products table by productcode or
        'from DrawersNet table by PC Name
        'with alternate of 0 or 2, passes description to the PassBackFromFormString
        'ALSO for alternate of 2, passes current price to PassBackFromFormDecimal
        'and current cost to the PassBackFromFormDecimal2.  With alternate of 0,
        'passes inventory quantity, with alternate of 1, passes line 0 amount to PassBackFromFormDecimal


        Dim DBCommand As SQLiteCommand
        Dim DBConnection As SQLiteConnection
        Dim DBreader As SQLiteDataReader
        Dim FaultInstance1 As Exception
        Dim sqlQuery As String = ""

        ' The literal "DrawerCheck" is a marker that swaps in this computer's name and forces the
        ' DrawersNet lookup, whatever Alternate was passed.
        If findIt = "DrawerCheck" Then
            findIt = pubPCName
            Alternate = 1
        End If

        Dim DBConnectionString As String = pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"

        If Alternate = 1 Then
            sqlQuery = "SELECT * FROM DrawersNet WHERE ComputerName =  @findit"
        Else
            sqlQuery = "SELECT * FROM Products WHERE ProductCode =  @findit"
        End If

        DBConnection = New SQLiteConnection(DBConnectionString)

        DBCommand = New SQLiteCommand(sqlQuery, DBConnection)

        DBConnection.Open()
        DBCommand.Parameters.AddWithValue("@findIt", findIt)
        DBreader = DBCommand.ExecuteReader

        ' When nothing matches, only PassBackFromFormByte is set. The description and amount
        ' globals keep whatever values they held before.
        If Not DBreader.HasRows Then
            PassBackFromFormByte = 1
            DBreader.Close()
            DBConnection.Close()
            Exit Sub
        End If
        'cannot issue a messagebox until datareader is 
        'closed and dbconnection is closed
        Try
            ' Only the first matching row is read. NullToDecimal and NulltoEmpty turn NULL columns
            ' into plain values before they are stored.
            DBreader.Read()
            If Alternate = 1 Then
                PassBackFromFormDecimal = (NullToDecimal(DBreader("Line0")))
            ElseIf Alternate = 2 Then
                PassBackFromFormString = (NulltoEmpty(DBreader("DescriptionOne")))
                PassBackFromFormDecimal = (NullToDecimal(DBreader("StandardPrice")))
                PassBackFromFormDecimal2 = (NullToDecimal(DBreader("CurrentCost")))
            Else
                PassBackFromFormString = (NulltoEmpty(DBreader("DescriptionOne")))
                PassBackFromFormDecimal = (NullToDecimal(DBreader("InventoryQuantity")))
            End If
        Catch FaultInstance1
            ' A failure with Err 5 is reported to the caller as not found, the same as an empty
            ' result. Any other error shows a message and leaves the flag unchanged.
            If Err.Number = 5 Then
                PassBackFromFormByte = 1
            Else
                MessageBox.Show(FaultInstance1.Message & vbCrLf & vbCrLf & "At:   REOne-14 ", ErrTitle)
            End If
        Finally
            DBreader.Close()
            DBConnection.Close()
        End Try

    End Sub ' CheckifExistsProduct

    ''' <summary>
    ''' Returns CurrentTotals from SalesTotals Record 308 when DayOrMonth is 0, and from Record 329
    ''' for any other value. The record number is added to the SQL as a fixed literal, not taken
    ''' from input. On any read error it shows a message and returns 1.
    ''' </summary>
    Function GetIfCleared(ByVal DayOrMonth As Byte) As Decimal
        ' Main Program 
        ' If DayOrMonth byte = 0 then it looks for if daily totals cleared,
        ' else if byte = 1 then looks for if Monthly totals cleared
        'SalesTotals CurrentTotals values
        'Record 308 = daily cleared flag
        'Record 329 = monthly cleared flag


        Dim ConnectionString As String = pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"
        Dim DBConnection As SQLiteConnection
        Dim DBCommand As SQLiteCommand
        Dim DBreader As SQLiteDataReader
        Dim sqlQuery As String = "SELECT CurrentTotals FROM SalesTotals WHERE Record="
        Dim RecordNumber As Decimal

        If DayOrMonth = 0 Then
            sqlQuery = sqlQuery + "308"
        Else
            sqlQuery = sqlQuery + "329"
        End If

        DBConnection = New SQLiteConnection(ConnectionString)
        DBCommand = New SQLiteCommand(sqlQuery, DBConnection)
        DBConnection.Open()
        DBreader = DBCommand.ExecuteReader

        Try
            ' If the record is missing, Read returns False and the Item access below throws. The
            ' catch then returns 1.
            DBreader.Read()
            RecordNumber = NullToDecimal(DBreader.Item("CurrentTotals"))
        Catch FaultInstance1 As Exception
            DBCommand.Dispose()
            DBreader.Close()
            DBConnection.Close()
            MessageBox.Show(FaultInstance1.Message & " (in sub GetIfCleared.)", ErrTitle)
            Return 1
        Finally
            ' modified 4.0.2 r2
            DBCommand.Dispose()
            DBreader.Close()
            DBConnection.Close()
        End Try
        Return RecordNumber

    End Function 'GetIfCleared

    ''' <summary>
    ''' Only which = 0 does anything. It opens the manual PDF from LocalPath with the program
    ''' Windows has set for .pdf files. If no program is set or the file is missing, the full
    ''' exception text is shown.
    ''' </summary>
    Sub HelpMe(ByVal which As Byte)
        '0=manual
        'open PDF file in default viewer with process.start call.
        Try
            If which = 0 Then System.Diagnostics.Process.Start(LocalPath & "\regitXmanual+.pdf")
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.ToString(), "PDF Association Error", System.Windows.Forms.MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Sends one web request to a fixed address. It returns True when any response arrives. Any
    ''' exception, including an HTTP error status, a timeout or a DNS failure, returns False.
    ''' </summary>
    Function IsConnectionAvailable() As Boolean
        Dim Url As Uri
        Dim myWebRequest As WebRequest
        Dim myWebResponse As WebResponse
        Url = New Uri("http://www.pos-vendor.example/")
        myWebRequest = WebRequest.Create(Url)
        myWebResponse = Nothing
        Try
            myWebResponse = myWebRequest.GetResponse()
            myWebResponse.Close()
            myWebRequest = Nothing
            Return True
        Catch ex As Exception
            myWebRequest = Nothing
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns 1 only when the number is exactly 8 characters, starts with RE in any letter case,
    ''' and NumberCheck(0, ...) is non-zero for characters 3 to 6. Otherwise it returns 0. For
    ''' example, "re1234xy" becomes "RE1234XY" and "1234" goes to NumberCheck. Characters 7 and 8
    ''' are not examined.
    ''' </summary>
    Function CheckRegNumber(ByVal Rnumber As String) As Integer
        ' masterMaint
        Dim Rn As String
        Rn = Rnumber
        If Len(Rn) <> 8 Then
            Return 0
        End If
        Rn = UCase(Rnumber)
        If Left(Rn, 2) <> "RE" Then
            Return 0
        End If

        Rn = Mid(Rn, 3, 4)
        If NumberCheck(0, Rn) = 0 Then
            Return 0
        End If
        Return 1
    End Function

    ''' <summary>
    ''' Only the major part of the Windows version is returned; minor and build numbers are dropped.
    ''' </summary>
    Function GetVersion() As Integer
        'returns the major version number of the operating system
        Return (Environment.OSVersion.Version.Major)
    End Function

    ''' <summary>
    ''' Must run before anything uses LocalPath, POSPath or the network path globals. It reads the
    ''' first field of NetData.api as a network name and builds the paths from it. For example, a
    ''' field of HOST gives POSPath \\HOST\POSData\, pubStandardNetPath \\HOST and
    ''' pubStandardNetPathLess2Slashes HOST.
    ''' </summary>
    Sub getLocalPath()
        ' puts values in NetData.api file in Program Files /Regit Express Plus/six digit
        ' directory version of exe   --  into this variables at start of Main Module via call in there
        'LocalPath -- location of product image files for this register
        'POSPath = network path to Shared POS data files
        'pubStandardNetPath -- Network path before second /
        'pubStandardNetPathLess2Slashes - standard path without the leading slashes.

        Dim RegisterNumber As String = ""
        Dim FileNumber As Integer
        LocalPath = Application.ExecutablePath
        ' The last 20 characters of the executable's full path are dropped. What is left is the
        ' folder where NetData.api is looked for, and HelpMe looks for the manual there too.
        LocalPath = Left(LocalPath, Len(LocalPath) - 20)
        If File.Exists(LocalPath & "\NetData.api") Then
            FileNumber = FreeFile()
            FileOpen(FileNumber, LocalPath & "\NetData.api", OpenMode.Input)
            ' Input reads one comma- or line-delimited field, so only the first value in the file
            ' is used.
            Input(FileNumber, RegisterNumber)
            FileClose(FileNumber)
        Else
            ' Without NetData.api the program cannot find its data, so after the message End
            ' terminates the application.
            MessageBox.Show("Use the c:\RegitExpressV4R" & CByte(3).ToString & "\NetSet.exe utility program to identify the network path.", "Network Path to Data Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End If
        POSPath = "\\" & RegisterNumber & "\POSData\"
        pubStandardNetPath = "\\" & RegisterNumber
        pubStandardNetPathLess2Slashes = RegisterNumber
    End Sub

    ''' <summary>
    ''' Reads Input two hex digits at a time. Each pair becomes a number, which is XORed with the
    ''' character code of the current pass character to produce one output character. Index b steps
    ''' through pass and wraps to 0 after the last character, so a short key repeats over a long
    ''' input. Input must have an even length, or Substring fails on the last pair. The pass
    ''' parameter hides the module-level pass() array inside this function.
    ''' </summary>
    Public Function XOR_Decrypt(ByVal Input As String, ByVal pass As String) As String
        'decodes a hex string that was XOR'ed with the pass string
        Dim i As Integer
        Dim b As Integer
        Dim XOR_Result As String
        Dim strOutput As New System.Text.StringBuilder

        For i = 0 To Input.Length - 1 Step 2
            XOR_Result = Chr(CLng("&H" & Input.Substring(i, 2)) Xor Asc(pass.Chars(b)))
            strOutput.Append(XOR_Result)

            If b = pass.Length - 1 Then
                b = 0
            Else
                b = b + 1
            End If
        Next

        XOR_Decrypt = strOutput.ToString
    End Function

    ''' <summary>
    ''' Returns 0 if Inventory.db3 can be opened and 1 after a message if building or opening the
    ''' connection fails. The SELECT is prepared but never run, so only the open is tested.
    ''' </summary>
    Function TestDB() As Integer
        ' tests if there is an open connection with the Regit database
        ' called only with Establish function in repair 22
        Dim sqlQuery As String
        Dim DBConnectionString As String
        Dim DBCommand As New SQLiteCommand
        Dim DBConnection As New SQLiteConnection
        DBConnectionString = pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"
        sqlQuery = "SELECT * FROM Products WHERE ProductCode = @ProductCode"
        Try
            ' The command and connection created at declaration are replaced here. The objects
            ' disposed in Finally are these new ones, or the originals if creation failed.
            DBConnection = New SQLiteConnection(DBConnectionString)
            DBCommand = New SQLiteCommand(sqlQuery, DBConnection)
            DBConnection.Open()
        Catch FaultInstance1 As Exception
            MessageBox.Show(FaultInstance1.Message & vbCrLf & vbCrLf & "At:  RETwo-56 ", ErrTitle)
            Return 1
        Finally
            DBCommand.Dispose()
            DBConnection.Close()
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Looks up the cashier in the global EmployID and fills EmployeeName, EmployeePassWord and
    ''' EmployeeLevel. It returns 0 when found and 1 when there is no row or the read fails with Err
    ''' 5. It returns 2 after a message for any other read error. On any read error EmployID is set
    ''' to an empty string.
    ''' </summary>
    Function GetEmployeeID() As Integer
        'called from main program
        ' used only at start of program to populate the employee level and employee name
        'uses three global variables as temporary storage


        Dim DBCommand As SQLiteCommand
        Dim DBConnection As SQLiteConnection
        Dim DBreader As SQLiteDataReader
        Dim FaultInstance1 As Exception
        Dim sqlQuery As String = ""

        Dim DBConnectionString As String = pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"

        sqlQuery = "SELECT ReceiptName, PassWord, PasswordLevel FROM Employee WHERE CashierID = @CashierID"

        DBConnection = New SQLiteConnection(DBConnectionString)
        DBCommand = New SQLiteCommand(sqlQuery, DBConnection)
        DBConnection.Open()
        DBCommand.Parameters.AddWithValue("@CashierID", EmployID)
        DBreader = DBCommand.ExecuteReader

        ' Unknown ID: the reader and connection are closed and 1 is returned without changing the
        ' three employee globals.
        If Not DBreader.HasRows Then
            DBreader.Close()
            DBConnection.Close()
            Return 1
        End If

        Try
            DBreader.Read()
            EmployeeName = NulltoEmpty(DBreader("ReceiptName"))
            EmployeePassWord = (NulltoEmpty(DBreader("PassWord")))
            EmployeeLevel = (NulltoInteger(DBreader("PasswordLevel")))
        Catch FaultInstance1
            ' The catch closes the objects itself before returning. Finally then runs again on the
            ' same objects, so these Close and Dispose calls must be safe to repeat.
            DBCommand.Dispose()
            DBreader.Close()
            DBConnection.Close()
            EmployID = ""
            If Err.Number <> 5 Then
                ' note Err.number can only be used once per message
                MessageBox.Show(FaultInstance1.Message & vbCrLf & vbCrLf & "At:  RETwo-57 ", ErrTitle)
                Return 2
            End If
            Return 1
        Finally
            'DBCommand does not have to close 
            DBCommand.Dispose()

            DBreader.Close()
            DBConnection.Close()
        End Try


        Return 0
    End Function

    ''' <summary>
    ''' Waits about dblSecs seconds by looping until Now passes the end time. Application.DoEvents
    ''' runs on every pass, so the window keeps responding and other event handlers can run during
    ''' the wait. The loop keeps the CPU busy the whole time. A zero or negative value returns
    ''' almost at once.
    ''' </summary>
    Sub Delay(ByVal dblSecs As Double)
        'dimension carefully to avoid intermediate conversions
        Dim Tick0 As DateTime = DateAndTime.Now.AddSeconds(1.1574074074074073E-05)
        Dim TickEnd As DateTime = DateAndTime.Now.AddSeconds(1.1574074074074073E-05).AddSeconds(dblSecs)
        Do
            If Now > TickEnd Then Exit Do
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Gives names to tender slots 0 to 7 only. Slots 8 to 12 of wptend have no caption set here.
    ''' </summary>
    Sub setWPs()
        'global tender tallies
        wpwptend(0) = "CASH"
        wpwptend(1) = "CHECK"
        wpwptend(2) = "DEBIT"
        wpwptend(3) = "VISA"
        wpwptend(4) = "MASTERCARD"
        wpwptend(5) = "AMEX"
        wpwptend(6) = "DISCOVER"
        wpwptend(7) = "CREDIT CARD"
    End Sub

    ''' <summary>
    ''' Makes sure this computer has a DrawersNet row. The flag is cleared first because the lookup
    ''' only ever sets it to 1. The marker "DrawerCheck" makes the lookup search by pubPCName. When
    ''' no row is found, mode 2 inserts one.
    ''' </summary>
    Sub CheckifDrawerExists()
        ' checks if this computer drawer is in the database and if not
        ' puts this computer name in the DrawersNet Table
        ' necessary as this form is removed from the system.

        PassBackFromFormByte = 0
        CheckifExistsProduct("DrawerCheck", 0)
        If PassBackFromFormByte <> 0 Then
            PutDrawersNet(2)
        End If
    End Sub

    ''' <summary>
    ''' Opens one connection and runs statements without a transaction, so each UPDATE takes effect
    ''' on its own. If a statement fails, a message is shown and the routine returns. Lines already
    ''' written stay written. A ReplaceorAdd value above 4 only opens and closes the connection.
    ''' </summary>
    Sub PutDrawersNet(ByVal ReplaceorAdd As Byte)
        ' for setting up the DrawersNet table
        '=0 for replace a transaction change to the drawer,
        '=1 for replace with a value (normal adding numbers), 
        '=2 for adding in the computer name when a register is first set up,
        '=3 clears the values for a new day,
        '=4 Replaces Line0 only.  
        '   Replace0 puts numbers in this computer name field in the DrawersNet table
        'changed 1.2.9 from using array to just use variables 


        Dim SqlString As String, Holdchar As String, HoldtotlString As String
        Dim DBCommand As SQLiteCommand
        Dim DBConnection As SQLiteConnection
        Dim Trans As SQLiteTransaction
        Dim i As Integer
        Dim FaultInstance1 As Exception
        Dim FaultInstance2 As Exception
        Dim FaultInstance3 As Exception
        Dim FaultInstance4 As Exception
        Dim FaultInstance5 As Exception
        Dim holdLine0 As Decimal

        Dim ConnectionString As String = pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"
        DBConnection = New SQLiteConnection(ConnectionString)
        DBConnection.Open()

        If ReplaceorAdd = 0 Then
            ' Mode 0 posts a sale as a change to the running totals. The cash line is lowered by
            ' the change given, posted, and then put back. For example, cash tendered 20.00 with
            ' change 5.00 adds 15.00 to Line0, and wptend(0) reads 20.00 again afterwards.
            holdLine0 = wptend(0)
            wptend(0) -= pubChange

            For i = 0 To 12
                Holdchar = i.ToString
                ' Column names come only from the loop index, Line0 to Line12, so joining them
                ' into the SQL is limited to those 13 names. The amounts and computer name are
                ' bound as parameters.
                Holdchar = "Line" & Trim(Holdchar)
                ' A return or a void reverses the sale, so each non-zero tender amount is
                ' subtracted from the drawer instead of added.
                If pubReturnFlag = 0 And pubVoidFlag = 0 Then
                    HoldtotlString = "UPDATE DrawersNet SET " & Holdchar & " = " & Holdchar & " + @HoldString" & " WHERE ComputerName = @ComputerName"
                Else
                    HoldtotlString = "UPDATE DrawersNet SET " & Holdchar & " = " & Holdchar & " - @HoldString" & " WHERE ComputerName = @ComputerName"
                End If
                ' Zero amounts are skipped, so only tenders used in this sale cause a database
                ' write.
                If wptend(i) <> 0 Then
                    Try
                        DBCommand = New SQLiteCommand(HoldtotlString, DBConnection)
                        DBCommand.Parameters.AddWithValue("@HoldString", wptend(i))
                        DBCommand.Parameters.AddWithValue("@ComputerName", pubPCName)
                        DBCommand.ExecuteNonQuery()
                        DBCommand.Dispose()
                        'no datareader to close here 
                    Catch FaultInstance1
                        MessageBox.Show(FaultInstance1.Message & vbCrLf & vbCrLf & "At:  RETwo-58 ", ErrTitle)
                        DBConnection.Close()

                        ' The cash amount is put back before the early exit too, so the caller
                        ' never sees wptend(0) left net of change.
                        wptend(0) = holdLine0
                        Exit Sub
                    Finally

                    End Try
                End If
            Next
            wptend(0) = holdLine0

        ElseIf ReplaceorAdd = 1 Then
            ' Mode 1 overwrites all 13 lines with the array values, zeros included, rather than
            ' adding to them.
            For i = 0 To 12
                Holdchar = i.ToString
                Holdchar = "Line" & Trim(Holdchar)
                HoldtotlString = "UPDATE DrawersNet SET " & Holdchar & " =  @HoldString" & " WHERE ComputerName = @ComputerName"
                Try
                    DBCommand = New SQLiteCommand(HoldtotlString, DBConnection)
                    DBCommand.Parameters.AddWithValue("@HoldString", wptend(i))
                    DBCommand.Parameters.AddWithValue("@ComputerName", pubPCName)
                    DBCommand.ExecuteNonQuery()
                    DBCommand.Dispose()
                    'no data reader to close here 
                Catch FaultInstance2
                    MessageBox.Show(FaultInstance2.Message & vbCrLf & vbCrLf & "At:  RETwo-59 ", ErrTitle)
                    DBConnection.Close()
                    Exit Sub
                Finally

                End Try
            Next


        ElseIf ReplaceorAdd = 2 Then
            ' Mode 2 inserts a row holding only the computer name. The Line columns get the
            ' table's defaults. It is called from CheckifDrawerExists only after the lookup found
            ' no row.
            HoldtotlString = "INSERT INTO DrawersNet (ComputerName) VALUES (@ComputerName)"
            Try
                DBCommand = New SQLiteCommand(HoldtotlString, DBConnection)
                DBCommand.Parameters.AddWithValue("@ComputerName", pubPCName)
                DBCommand.ExecuteNonQuery()
                DBCommand.Dispose()
                'no data reader to close here!
            Catch FaultInstance3
                MessageBox.Show(FaultInstance3.Message & vbCrLf & vbCrLf & "At:  RETwo-60 ", ErrTitle)
                DBConnection.Close()
                Exit Sub
            Finally
            End Try


        ElseIf ReplaceorAdd = 3 Then
            ' Mode 3 has no WHERE, so it zeros the drawer lines of every computer in DrawersNet,
            ' not only this one.
            HoldtotlString = "UPDATE DrawersNet SET Line0=0, Line1=0, Line2=0, Line3=0, Line4=0, Line5=0, Line6=0, "
            HoldtotlString = HoldtotlString & "Line7=0, Line8=0, Line9=0, Line10=0, Line11=0, Line12=0"
            Try
                DBCommand = New SQLiteCommand(HoldtotlString, DBConnection)
                DBCommand.ExecuteNonQuery()
                DBCommand.Dispose()

                'no datareader to close here 
            Catch FaultInstance4
                MessageBox.Show(FaultInstance4.Message & vbCrLf & vbCrLf & "At:  RETwo-61 ", ErrTitle)
                DBConnection.Close()
                Exit Sub
            Finally

            End Try
        ElseIf ReplaceorAdd = 4 Then
            ' Mode 4 writes only the cash line, from wptend(0), and leaves the other twelve lines
            ' unchanged.
            HoldtotlString = "UPDATE DrawersNet SET Line0 = @Line0 WHERE ComputerName = @ComputerName"
            Try
                DBCommand = New SQLiteCommand(HoldtotlString, DBConnection)
                DBCommand.Parameters.AddWithValue("@Line0", wptend(0))
                DBCommand.Parameters.AddWithValue("@ComputerName", pubPCName)
                DBCommand.ExecuteNonQuery()
                DBCommand.Dispose()
                'no datareader to close here 
            Catch FaultInstance5
                MessageBox.Show(FaultInstance5.Message & vbCrLf & vbCrLf & "At:  RETwo-62 ", ErrTitle)
                DBConnection.Close()
                Exit Sub
            Finally

            End Try

        End If
        DBConnection.Close()
    End Sub

    ''' <summary>
    ''' Loads Line0 to Line12 of the named computer's DrawersNet row into wptend(0) to wptend(12).
    ''' NULL columns become zero through NullToDecimal. Any other computer's row can be read by
    ''' passing its name.
    ''' </summary>
    Sub GetDrawersNet(ByVal whichPC As String)
        'fills in the wptend array of global variables with the values in the drawer file
        'finds the row with ComputerName 'whichPC'

        Dim DBConnection As SQLiteConnection
        Dim DBCommand As SQLiteCommand
        Dim DBreader As SQLiteDataReader

        Dim SqlString As String ' contains the line number in fieldname in table
        Dim SQLtotlString As String ' command to execute

        Dim ConnectionString As String
        ConnectionString = pubConnectionWithFolder & pubTrainMode & "Inventory.db3;busy_timeout=1000"
        SQLtotlString = "SELECT * FROM DrawersNet WHERE ComputerName = @ComputerName"

        DBConnection = New SQLiteConnection(ConnectionString)
        DBCommand = New SQLiteCommand(SQLtotlString, DBConnection)
        DBConnection.Open()
        DBCommand.Parameters.AddWithValue("@ComputerName", whichPC)
        DBreader = DBCommand.ExecuteReader

        Try
            ' If no row matches, Read returns False and the first column access throws. A message
            ' is shown and wptend keeps its earlier values. Finally still closes everything even
            ' though the catch exits the sub.
            DBreader.Read() 'this tests for an empty table.
            For i3 As Integer = 0 To 12
                SqlString = i3.ToString
                SqlString = "Line" & Trim(SqlString)
                wptend(i3) = NullToDecimal(DBreader(SqlString))
            Next
        Catch FaultInstance1 As Exception
            MessageBox.Show(FaultInstance1.Message & vbCrLf & vbCrLf & "At:  RETwo-63 ", ErrTitle)
            Exit Sub
        Finally
            ' DBCommand does not have to be closed as it never gets Input
            DBCommand.Dispose()
            DBreader.Close()
            DBConnection.Close()
        End Try

    End Sub

#End Region

End Module
