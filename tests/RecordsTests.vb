''' <summary>Drawers, period clearing, look-ups and transaction records in the data folder's databases.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class RecordsTests

    ''' <summary>
    ''' This is the data folder of the current test, used by the direct queries that check what the
    ''' register wrote.
    ''' </summary>
    Private root As String

    <SetUp>
    Public Sub StartOnANewDataFolder()
        root = DataFolder.Start()
        ' wptend and these flags are module-wide and keep what earlier tests left in them, so they
        ' are reset before each test.
        Array.Clear(wptend, 0, wptend.Length)
        pubChange = 0 : pubReturnFlag = 0 : pubVoidFlag = 0
    End Sub

    <TearDown>
    Public Sub CloseForms()
        DataFolder.Stop()
    End Sub

    <Test>
    Public Sub ASaleThenAReturnMoveTheDrawerBalances()
        ' A sale of 50 cash with 8.5 change and 20 in tender 3 is followed by a refund of 10 with
        ' pubReturnFlag = 1, so cash reads back as 50 - 8.5 - 10 = 31.5 and tender 3 as 20.
        wptend(0) = 50 : wptend(3) = 20 : pubChange = 8.5D
        PutDrawers(0)
        ' PutDrawers takes the change off the stored cash but leaves wptend(0) at the tendered 50.
        Assert.AreEqual(50D, wptend(0))
        pubReturnFlag = 1 : pubChange = 0
        wptend(0) = 10 : wptend(3) = 0
        PutDrawers(0)
        Array.Clear(wptend, 0, wptend.Length)
        GetDrawers()
        Assert.AreEqual({31.5D, 0D, 0D, 20D}, wptend.Take(4).ToArray())
        ' After PutDrawers(1), tender 3 reads 0 where it held 20 and tender 12 reads 4, while cash
        ' stays at 31.5.
        wptend(3) = 0 : wptend(12) = 4
        PutDrawers(1)
        GetDrawers()
        Assert.AreEqual({31.5D, 0D, 0D, 0D, 4D}, {wptend(0), wptend(1), wptend(2), wptend(3), wptend(12)})
    End Sub

    <Test>
    Public Sub EachComputerKeepsItsOwnDrawer()
        ' The second call must add no second row: the query lists this computer once, ahead of the
        ' two rows inserted by hand.
        CheckifDrawerExists()
        CheckifDrawerExists()
        DataFolder.Execute(root, "Inventory.db3", "INSERT INTO DrawersNet(ComputerName) VALUES ('TILL2'); INSERT INTO DrawersNet(ComputerName, Line5) VALUES ('TILL3', 1)")
        Assert.AreEqual({My.Computer.Name, "TILL2", "TILL3"}, DataFolder.Query(root, "Inventory.db3", "SELECT ComputerName FROM DrawersNet ORDER BY rowid"))
        wptend(0) = 20 : wptend(2) = 7 : pubChange = 5
        ' PutDrawersNet(0) is called twice, so cash reads 2 × (20 - 5) = 30 and tender 2 reads 2 ×
        ' 7 = 14.
        PutDrawersNet(0)
        PutDrawersNet(0)
        Array.Clear(wptend, 0, wptend.Length)
        GetDrawersNet(My.Computer.Name)
        Assert.AreEqual({30D, 0D, 14D}, wptend.Take(3).ToArray())
        ' TILL2, inserted without Line5, is expected to be missing from the active drawers, and
        ' TILL3, inserted with Line5 = 1, is expected to follow this computer.
        GetActiveDrawers()
        Assert.AreEqual({My.Computer.Name, "TILL3"}, {pubActiveDrawers(0), pubActiveDrawers(1)})
        wptend(0) = 3
        ' PutDrawersNet(4) with cash 3 is expected to show as 3 through the DrawerCheck look-up.
        PutDrawersNet(4)
        CheckifExistsProduct("DrawerCheck", 0)
        Assert.AreEqual(3D, PassBackFromFormDecimal)
        PutDrawersNet(3)
        ' The query adds Line0, Line2 and Line5 for each row, so 0 in each of the three rows means
        ' PutDrawersNet(3) zeroed those columns for every computer, not only this one.
        Assert.AreEqual({0D, 0D, 0D}, DataFolder.Query(root, "Inventory.db3", "SELECT Line0 + Line2 + Line5 FROM DrawersNet").Select(Function(v) CDec(v)).ToArray())
    End Sub

    <Test>
    Public Sub EachPeriodClearZerosItsColumnsAndLeavesTheRest()
        ' Every SalesTotals record starts one above its record number, so a cleared record reads 0
        ' and a kept one reads its number plus one; each other table gets one row with distinct
        ' values per column.
        DataFolder.Execute(root, "Inventory.db3",
            "UPDATE SalesTotals SET CurrentTotals = Record + 1;" &
            "INSERT INTO Employee(CashierID, DaySales, MonthSales, YearSales, LifeSales) VALUES ('7', 1, 2, 3, 4);" &
            "INSERT INTO Products(ProductCode, DayQty, DaySales, MonthQty, MonthSales, YearQty, YearSales, LifeQty, LifeSales) VALUES ('A', 1, 1, 2, 2, 3, 3, 4, 4);" &
            "INSERT INTO Customers(CustomerCode, MonthToDateSales, YearToDateSales, YearReturns, LifeSales, AppreciationVisits) VALUES ('C', 1, 2, 2, 4, 5)")
        PutClearSales(3, "March")
        PutClearSales(0, "")
        ' After both calls, records 5 and 310 are cleared while 150 and 329 keep 151 and 330, and
        ' the March column of record 150 holds the 151 it had.
        Assert.AreEqual({0D, 151D, 0D, 330D}, DataFolder.Query(root, "Inventory.db3", "SELECT CurrentTotals FROM SalesTotals WHERE Record IN (5, 150, 310, 329) ORDER BY Record").Select(Function(v) CDec(v)).ToArray())
        Assert.AreEqual(151L, DataFolder.Query(root, "Inventory.db3", "SELECT March FROM SalesTotals WHERE Record = 150")(0))
        ' GetIfCleared(1) reads 330 before PutClearSales(1) and 0 after it, while record 250 keeps
        ' 251; PutClearSales(2) then leaves the whole table at 0.
        Assert.AreEqual(330D, GetIfCleared(1))
        Assert.AreEqual(0D, GetIfCleared(0))
        PutClearSales(1, "")
        Assert.AreEqual(0D, GetIfCleared(1))
        Assert.AreEqual(251L, DataFolder.Query(root, "Inventory.db3", "SELECT CurrentTotals FROM SalesTotals WHERE Record = 250")(0))
        PutClearSales(2, "")
        Assert.AreEqual(0L, DataFolder.Query(root, "Inventory.db3", "SELECT SUM(CurrentTotals) FROM SalesTotals")(0))
        ' The columns are joined with spaces so one string shows which were zeroed: employee mode
        ' 1 clears day and month, and mode 3 clears lifetime, with the year's 3 kept through both.
        PutClearEmployee(1)
        Assert.AreEqual("0 0 3 4", DataFolder.Query(root, "Inventory.db3", "SELECT DaySales || ' ' || MonthSales || ' ' || YearSales || ' ' || LifeSales FROM Employee")(0))
        PutClearEmployee(3)
        Assert.AreEqual("0 0 3 0", DataFolder.Query(root, "Inventory.db3", "SELECT DaySales || ' ' || MonthSales || ' ' || YearSales || ' ' || LifeSales FROM Employee")(0))
        ' Product mode 2 clears day, month and year but keeps lifetime. Customer mode 1 clears
        ' month, year and year returns, mode 3 clears the visits, and lifetime 4 stays through
        ' both.
        PutClearProducts(2)
        Assert.AreEqual("0 0 0 4", DataFolder.Query(root, "Inventory.db3", "SELECT DayQty || ' ' || MonthQty || ' ' || YearSales || ' ' || LifeSales FROM Products")(0))
        PutClearCustomers(1)
        Assert.AreEqual("0 0 0 4 5", DataFolder.Query(root, "Inventory.db3", "SELECT MonthToDateSales || ' ' || YearToDateSales || ' ' || YearReturns || ' ' || LifeSales || ' ' || AppreciationVisits FROM Customers")(0))
        PutClearCustomers(3)
        Assert.AreEqual("4 0", DataFolder.Query(root, "Inventory.db3", "SELECT LifeSales || ' ' || AppreciationVisits FROM Customers")(0))
    End Sub

    <Test>
    Public Sub PastRecordsAreClearedUpToTheDateFromEachTable()
        ' Each tuple gives a database, a table, its date column and the key columns the insert
        ' must fill; the loop's index is the PutClearPastQuery number, from 0 for ReceiptCopys up
        ' to 6 for International.
        Dim tables = {("Receipts.db3", "ReceiptCopys", "TransDate", "TransNumber, Sequence, "), ("History.db3", "ProductHistory", "TransactionDate", ""),
                      ("History.db3", "TransactionLog", "TransactionDate", ""), ("Inventory.db3", "TaxExempt", "TransactionDate", ""),
                      ("History.db3", "CardInfo", "TransactionDate", ""), ("Receipts.db3", "SavedTransInfo", "TransDate", "TransNumber, "),
                      ("Receipts.db3", "International", "TDate", "")}
        For clearWhat As Byte = 0 To 6
            Dim t = tables(clearWhat)
            ' ReceiptCopys gets its two numeric keys as 1, 1 and SavedTransInfo gets its one key
            ' as '1'; the other tables need none.
            Dim keys As String = If(t.Item4 = "", "", If(t.Item4.Contains("Sequence"), "1, 1, ", "'1', "))
            DataFolder.Execute(root, t.Item1, $"INSERT INTO {t.Item2}({t.Item4}{t.Item3}) VALUES ({keys}'2026-01-01'), ({keys}'2026-03-01'), ({keys}'2026-06-01')")
            ' Of the three rows, the earliest one and the one on the cut-off date are expected to
            ' go, leaving only the latest.
            PutClearPastQuery(clearWhat, "2026-03-01")
            ' The table name is the assertion's message, so a failure names the table.
            Assert.AreEqual({"2026-06-01"}, DataFolder.Query(root, t.Item1, $"SELECT {t.Item3} FROM {t.Item2}"), t.Item2)
        Next
    End Sub

    <Test>
    Public Sub ProductsEmployeesAndAuthorityAreLookedUp()
        DataFolder.Execute(root, "Inventory.db3",
            "INSERT INTO Products(ProductCode, DescriptionOne, StandardPrice, CurrentCost, InventoryQuantity, Location) VALUES ('A12', 'Widget', 4.5, 2.25, 7, ' Shelf 4 ');" &
            "INSERT INTO Employee(CashierID, ReceiptName, PassWord, PasswordLevel) VALUES ('7', 'Ann', 'pw', 2);" &
            "UPDATE SalesTotals SET CurrentTotals = Record WHERE Record IN (320, 340, 360)")
        ' The location is stored with spaces round it and is read back trimmed.
        Assert.AreEqual("Shelf 4", GetLocation("A12"))
        ' PassBackFromFormByte is preset to 0 so that the 1 after B1 can only come from the failed
        ' look-up; mode 0 passes back the description and quantity, and mode 2 passes back the
        ' price and cost.
        PassBackFromFormByte = 0
        CheckifExistsProduct("A12", 0)
        Assert.AreEqual({"Widget", "7"}, {PassBackFromFormString, PassBackFromFormDecimal.ToString()})
        CheckifExistsProduct("A12", 2)
        Assert.AreEqual({4.5D, 2.25D}, {PassBackFromFormDecimal, PassBackFromFormDecimal2})
        Assert.AreEqual(0, PassBackFromFormByte)
        CheckifExistsProduct("B1", 0)
        Assert.AreEqual(1, PassBackFromFormByte)
        EmployID = "7"
        ' GetEmployeeID answers 0 and fills the name, password and level for a known ID, and
        ' answers 1 for an unknown one.
        Assert.AreEqual(0, GetEmployeeID())
        Assert.AreEqual({"Ann", "pw", "2"}, {EmployeeName, EmployeePassWord, EmployeeLevel.ToString()})
        EmployID = "8"
        Assert.AreEqual(1, GetEmployeeID())
        ' With sys(12) = 1 and pass(5) = 4, mode 1 answers 1 silently and mode 0 shows Access
        ' Denied; a pubManagerOverRide of 5 gives 0, and so does sys(12) = 0.
        sys(12) = 1 : pass(5) = 4 : pubManagerOverRide = 0
        Assert.AreEqual(1, pwtest(5, 1))
        Dim result As Integer
        Assert.AreEqual({"Access Denied"}, Captions(Sub() result = pwtest(5, 0)))
        Assert.AreEqual(1, result)
        pubManagerOverRide = 5
        Assert.AreEqual(0, pwtest(5, 0))
        sys(12) = 0 : pubManagerOverRide = 0
        Assert.AreEqual(0, pwtest(5, 0))
        ' Records 320, 340 and 360 hold their own numbers, and GetPaidOutTotal is expected to load
        ' them in that order.
        GetPaidOutTotal()
        Assert.AreEqual({320D, 340D, 360D}, pubDayMonthYearPOut)
        Assert.AreEqual(0, TestDB())
        ' A folder that does not exist makes TestDB show one box and answer 1; MainCR's Load sets
        ' the connection again when the next test starts the form.
        pubConnectionWithFolder = "Data Source=" & root & "/missing/"
        Assert.AreEqual(1, Captions(Sub() result = TestDB()).Count)
        Assert.AreEqual(1, result)
    End Sub

    <Test>
    Public Sub ATransactionRecordIsWrittenAndReadBackThroughItsSavedLocation()
        ' The record goes through TfileBinary(1), and its saved location is put into
        ' SavedTransInfo by hand so that GetReceiptFromDB(1001, 1) can find it again.
        pubBinaryFileExtension = 0
        LinesInTrans = 2 : pubVoidFlag = 0 : pubReturnFlag = 0 : pubNoTaxFlag = 1 : CustCode = "C1" : EmployID = "E7" : pubTransDiscount = 0
        ' Tendered cash of 20 with 2.5 change is expected back as 17.5, and tender 4's 5 is
        ' expected back as it was.
        wptend(0) = 20 : pubChange = 2.5D : wptend(4) = 5
        For Each line In {(1, "A12", "Widget", "Blue", 1, 3.5D, 2D, 5, 1, "SN1"), (2, "B7", "Gadget", "", 0, 1.25D, 1D, 30, 2, "")}
            wpProductNum(line.Item1) = line.Item2 : wpDes(line.Item1) = line.Item3 : wpDes2(line.Item1) = line.Item4
            wpSTax(line.Item1) = line.Item5 : wpPrice(line.Item1) = line.Item6 : wpQuantity(line.Item1) = line.Item7
            wpType(line.Item1) = line.Item8 : wpCommissionCode(line.Item1) = line.Item9 : wpSerialNum(line.Item1) = line.Item10
            WPunit(line.Item1) = "ea"
        Next
        TfileBinary(1)
        DataFolder.Execute(root, "Receipts.db3", $"INSERT INTO SavedTransInfo VALUES ('1001', 0, {PubBinaryLocation}, '{My.Computer.Name}', '2026-12-25')")
        LinesInTrans = 0 : CustCode = "" : pubNoTaxFlag = 0
        Array.Clear(wptend, 0, wptend.Length)
        Array.Clear(wpDes, 0, 3) : Array.Clear(wpType, 0, 3) : Array.Clear(wpCommissionCode, 0, 3) : Array.Clear(wpSerialNum, 0, 3) : Array.Clear(wpSTax, 0, 3)
        ' The location and computer name are cleared, so the read works only if GetReceiptFromDB
        ' restores them from the row.
        pubBinaryPCName = "" : PubBinaryLocation = 0
        GetReceiptFromDB(1001, 1)
        TfileBinary(0)
        Assert.AreEqual({2, 1}, {LinesInTrans, pubNoTaxFlag})
        ' The employee comes back in PubEmployIDReturning rather than in EmployID.
        Assert.AreEqual({"C1", "E7"}, {CustCode, PubEmployIDReturning})
        Assert.AreEqual({17.5D, 5D}, {wptend(0), wptend(4)})
        Assert.AreEqual({"Widget", "Gadget"}, {wpDes(1), wpDes(2)})
        Assert.AreEqual({5, 30, 1, 2, 1, 0}, {wpType(1), wpType(2), wpCommissionCode(1), wpCommissionCode(2), wpSTax(1), wpSTax(2)})
        Assert.AreEqual({"SN1", "", "ea"}, {wpSerialNum(1), wpSerialNum(2), WPunit(2)})
        Assert.AreEqual(3.5D, wpPrice(1))
    End Sub

    <Test>
    Public Sub InternationalLinesAreStoredAndReadBackForOneTransaction()
        ' Transaction 1001 gets two lines and 1002 gets one, giving three rows, each dated from
        ' pubHoldDate.
        LinesInTrans = 2 : CustCode = "C1" : EmployID = "E7" : pubHoldDate = New DateTime(2026, 12, 25)
        wpProductNum(1) = "A12" : wpDes(1) = "Widget" : wpDes2(1) = "Grün" : WPunit(1) = "kg"
        wpProductNum(2) = "B7" : wpDes(2) = "Gadget" : wpDes2(2) = "" : WPunit(2) = "ea"
        pubInternationalTnum = 1001
        PutInternational()
        pubInternationalTnum = 1002
        LinesInTrans = 1 : wpDes(1) = "Other"
        PutInternational()
        Assert.AreEqual({"2026-12-25", "2026-12-25", "2026-12-25"}, DataFolder.Query(root, "Receipts.db3", "SELECT TDate FROM International"))
        LinesInTrans = 2 : CustCode = "" : PubEmployIDReturning = ""
        Array.Clear(wpDes, 0, 3) : Array.Clear(wpDes2, 0, 3) : Array.Clear(WPunit, 0, 3)
        pubInternationalTnum = 1001
        GetInternational()
        Assert.AreEqual({"Widget", "Grün", "kg", "Gadget", "ea"}, {wpDes(1), wpDes2(1), WPunit(1), wpDes(2), WPunit(2)})
        Assert.AreEqual({"C1", "E7"}, {CustCode, PubEmployIDReturning})
        Assert.AreEqual(0, pubInternationalTnum)
    End Sub

    <Test>
    Public Sub SchemaUpgradeRunsTwiceWithoutHarm()
        ' With International dropped and a customer row present, the upgrade runs twice: the
        ' second run must not fail on what the first added, and the customer keeps LifeSales 4 and
        ' gains EmailCode 0.
        DataFolder.Execute(root, "Receipts.db3", "DROP TABLE International")
        DataFolder.Execute(root, "Inventory.db3", "INSERT INTO Customers(CustomerCode, LifeSales) VALUES ('C', 4)")
        CreateARTable("\POSData\", 2)
        CreateARTable("\POSData\", 2)
        Assert.AreEqual({"C 4 0"}, DataFolder.Query(root, "Inventory.db3", "SELECT CustomerCode || ' ' || LifeSales || ' ' || EmailCode FROM Customers"))
        Assert.AreEqual({0L}, DataFolder.Query(root, "Receipts.db3", "SELECT COUNT(*) FROM International"))
        Assert.AreEqual({"PaidToAccount"}, DataFolder.Query(root, "History.db3", "SELECT name FROM pragma_table_info('TransactionLog') WHERE name = 'PaidToAccount'"))
        Assert.AreEqual({"SerialNumber"}, DataFolder.Query(root, "History.db3", "SELECT name FROM pragma_table_info('ProductHistory') WHERE name = 'SerialNumber'"))
        ' Mode 3 is expected to make TempData and TrnsFiles again after TempData is deleted.
        Directory.Delete(LocalPath & "/TempData", True)
        CreateARTable("\POSData\", 3)
        Assert.IsTrue(Directory.Exists(LocalPath & "/TempData") And Directory.Exists(LocalPath & "/TrnsFiles"))
    End Sub

    <Test>
    Public Sub TheModulesHelpersWorkAsTheirCommentsSay()
        Dim folder As String = Path.Combine(root, "old")
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "a.txt"), "a")
        File.WriteAllText(Path.Combine(folder, "b.txt"), "b")
        ' DeleteDirectory is expected to empty the folder but keep it, as GetFiles afterwards
        ' shows, and to pass over a folder that does not exist.
        DeleteDirectory(folder)
        DeleteDirectory(Path.Combine(root, "none"))
        Assert.AreEqual(0, Directory.GetFiles(folder).Length)
        Dim clock = Diagnostics.Stopwatch.StartNew()
        ' Delay(0.3) must take at least 300 ms; 2000 ms is the most the check allows.
        Delay(0.3)
        Assert.That(clock.ElapsedMilliseconds, Iz.InRange(300, 2000))
        Dim form As MainCR = RegitExpress1.My.MyProject.Forms.MainCR
        ' GetControlByName finds Panel4 on the running form and gives Nothing for Label10.
        Assert.AreSame(form.Panel4, GetControlByName(form, "Panel4"))
        Assert.IsNull(GetControlByName(form, "Label10"))
        Assert.AreEqual({"Regit Express Plus", "Renew at www.renewals.example", "Regit Express Plus Expiration Date"},
                        Captions(Sub()
                                     MsgCommon(2)
                                     MsgCommon(6)
                                     MsgCommon(7)
                                 End Sub))
        Assert.AreEqual({"PDF Association Error"}, Captions(Sub() HelpMe(0)))
    End Sub

    <Test>
    Public Sub APaymentRequestAndItsResponseKeepTheirValuesThroughSerialisation()
        ' The unset OrderNumber is expected to stay Nothing after the round trip.
        Dim request As New MW.ApplyTipRequestBody("Store", "Site1", "Key1", "REF42", "2.00")
        Dim response As New MW.ApplyTipResponseBody(New MW.RetailTransactionStatusInfo2 With {.ReferenceID = "REF43", .TXDate = "12/25/2026"})
        Dim sentRequest As MW.ApplyTipRequestBody = RoundTrip(request)
        Dim sentResponse As MW.ApplyTipResponseBody = RoundTrip(response)
        Assert.AreEqual({"Store", "Site1", "Key1", "REF42", "2.00"}, {sentRequest.strName, sentRequest.strSiteId, sentRequest.strKey, sentRequest.strOriginalReferenceID, sentRequest.strTipAmount})
        Assert.AreEqual({"REF43", "12/25/2026", Nothing}, {sentResponse.ApplyTipResult.ReferenceID, sentResponse.ApplyTipResult.TXDate, sentResponse.ApplyTipResult.OrderNumber})
    End Sub

    Private Shared Function RoundTrip(Of T)(value As T) As T
        ' The stream is rewound to 0 after writing so ReadObject reads from the start, giving a
        ' new object built only from the serialised data.
        Dim serializer As New Runtime.Serialization.DataContractSerializer(GetType(T))
        Using stream As New MemoryStream()
            serializer.WriteObject(stream, value)
            stream.Position = 0
            Return CType(serializer.ReadObject(stream), T)
        End Using
    End Function

End Class
