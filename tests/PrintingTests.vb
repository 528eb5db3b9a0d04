<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class PrintingTests

    Private root, printDir As String

    <SetUp>
    Public Sub StartWithAReceiptPrinter()
        printDir = Path.Combine(Path.GetTempPath(), "regit-print-" & Guid.NewGuid().ToString("N"))
        ' OutputFile reads the variable on every call, so setting it before the start sends this
        ' test's output to its own folder.
        Environment.SetEnvironmentVariable("REGIT_PRINT_DIR", printDir)
        ' A receipt printer of layout 0 with a two-line feed.
        root = DataFolder.Start("UPDATE Variables SET ByteVar = 1 WHERE Vsys = 10221; UPDATE Variables SET ByteVar = 0 WHERE Vsys = 10213; UPDATE Variables SET ByteVar = 2 WHERE Vsys = 10211")
        pubReceiptPrinter = "Receipt"
        Directory.CreateDirectory(GetLocalPlusFolderandSlash())
    End Sub

    <TearDown>
    Public Sub CloseForms()
        DataFolder.Stop()
    End Sub

    Private Function Printed() As String()
        Return File.ReadAllLines(Path.Combine(printDir, "Receipt.txt"))
    End Function

    <Test>
    Public Sub PickListPrintsEachItemWithItsLocation()
        ' The spaces round Shelf 4 are expected to be trimmed on its Locate line, and B7's blank
        ' location is expected to give no Locate line.
        DataFolder.Execute(root, "Inventory.db3", "INSERT INTO Products(ProductCode, DescriptionOne, Location) VALUES ('A12', 'Widget', ' Shelf 4 '), ('B7', 'Gadget', '')")
        LinesInTrans = 2
        wpProductNum(1) = "A12" : wpDes(1) = "Widget" : wpQuantity(1) = 3
        wpProductNum(2) = "B7" : wpDes(2) = "Gadget" : wpQuantity(2) = 1
        PrintPickList()
        CollectionAssert.AreEqual({"[font Courier New 7.4]", " ",
            "DATE: " & Now.ToLongDateString(), MediumTime(), " ",
            "A12-Widget-3", "Locate: Shelf 4", " ", "B7-Gadget-1", " ", " ", " ", "."}, Printed())
    End Sub

    <Test>
    Public Sub NarrowPickListPrintsTheMediumDateAndEachItemOnTwoLines()
        DataFolder.Execute(root, "Inventory.db3", "INSERT INTO Products(ProductCode, DescriptionOne, Location) VALUES ('A12', 'Widget', 'Shelf 4')")
        ' sys(116) = 3 is expected to bring the alternate size in bold, the medium date, and each
        ' item's description on a line above its code and quantity.
        sys(116) = 3 : pubAlternateFontSize = 6.5D
        LinesInTrans = 1
        wpProductNum(1) = "A12" : wpDes(1) = "Widget" : wpQuantity(1) = 3
        PrintPickList()
        CollectionAssert.AreEqual({"[font Courier New 6.5 bold]", " ",
            "DATE: " & Now.Day.ToString("00") & "-" & MonthName(Now.Month, True) & "-" & (Now.Year Mod 100).ToString("00"),
            MediumTime(), " ", "Widget", "A12-3", "Locate: Shelf 4", " ", " ", " ", "."}, Printed())
    End Sub

    ''' <summary>The pick list's time line: 12-hour hours and minutes with AM/PM.</summary>
    Private Function MediumTime() As String
        ' (Hour + 11) Mod 12 + 1 maps hour 0 to 12, 12 to 12 and 13 to 1.
        Return "TIME: " & ((Now.Hour + 11) Mod 12 + 1).ToString("00") & ":" & Now.Minute.ToString("00") & If(Now.Hour < 12, " AM", " PM")
    End Function

    <Test>
    Public Sub CustomerReceiptReprintTakesItsHeaderFromTheFile()
        ' The file's first line is blank, and its next two are expected as the centred header in
        ' place of wpinvoice(0), with Main St trimmed; the two blank lines after them are dropped
        ' before the items, and wpinvoice(0) must still hold Our Shop afterwards.
        File.WriteAllLines(GetLocalPlusFolderandSlash() & "temprcpt.api", {"", "Corner Shop", " Main St ", "", "", "Widget   3.00", "TOTAL    3.00"})
        wpinvoice(0) = "Our Shop" : wpinvoice(1) = "" : wpinvoice(2) = "" : wpinvoice(3) = ""
        sys(116) = 1
        RePrint(0)
        CollectionAssert.AreEqual({"[font Courier New 8.1 bold]", Space(15) & "Corner Shop",
            Space(17) & "Main St", "Widget   3.00", "TOTAL    3.00", "", " ", "."}, Printed())
        Assert.AreEqual("Our Shop", wpinvoice(0))
    End Sub

    <Test>
    Public Sub GiftReceiptPrintsTheLogoHeaderAndGiftText()
        Using logo As New Drawing.Bitmap(20, 10)
            logo.Save(LocalPath & "/poslogo.bmp")
        End Using
        File.WriteAllLines(POSPath & "gift.txt", {"", "Widget"})
        sys(128) = 1 : sys(130) = 10 : sys(129) = 0 : sys(105) = 0
        wpinvoice(0) = "Our Shop" : wpinvoice(1) = "" : wpinvoice(2) = "" : wpinvoice(3) = ""
        PubGiftRcpt = "Thank you"
        RePrint(1)
        ' The logo is removed before the assertion, so a failed check does not leave it for later
        ' tests.
        File.Delete(LocalPath & "/poslogo.bmp")
        CollectionAssert.AreEqual({"[picture 20x10 at 40,0]", "[font Courier New 7.4]", Space(16) & "Our Shop",
            "Widget", "", " ", "Thank you"}, Printed())
    End Sub

    <Test>
    Public Sub NothingPrintsWithoutAPrinterOrAFile()
        ' None of these is expected to print: RePrint(3), RePrint(0) once sys(127) is 0, a pick
        ' list of no lines, and OpenDrawer with the set-up's settings.
        RePrint(3)
        sys(127) = 0
        File.WriteAllLines(GetLocalPlusFolderandSlash() & "temprcpt.api", {"Corner Shop", "", "", "", "Widget"})
        wpinvoice(0) = "Our Shop"
        RePrint(0)
        LinesInTrans = 0
        PrintPickList()
        OpenDrawer()
        Assert.IsFalse(Directory.Exists(printDir))
        Assert.AreEqual("Our Shop", wpinvoice(0))
    End Sub

    <Test>
    Public Sub DrawerCodesGoUnchangedToTheReceiptPrinter()
        SelectPrinter.SetDefaultSystemPrinter(pubReceiptPrinter)
        sys(116) = 2 : sys(121) = 27 : sys(122) = 112 : sys(123) = 200 : sys(124) = 0 : sys(125) = 0
        OpenDrawer()
        CollectionAssert.AreEqual(New Byte() {27, 112, 200}, File.ReadAllBytes(Path.Combine(printDir, "Receipt.txt")))
        sys(120) = 1
        OpenDrawer()
        Assert.AreEqual(3, File.ReadAllBytes(Path.Combine(printDir, "Receipt.txt")).Length)
    End Sub

    <Test>
    Public Sub ReceiptTextComesFromTheFileAndTheDatabase()
        File.WriteAllLines(GetLocalPlusFolderandSlash() & "temprcpt.api", {"Widget", "TOTAL"})
        Assert.AreEqual("Widget" & vbCrLf & "TOTAL" & vbCrLf & vbCrLf, GetReceipt())
        Assert.AreEqual(3, PassBackFromFormInteger)
        ' The rows go in out of Sequence order; mode 0 is expected to give transaction 42's lines
        ' in Sequence order without 43's, and mode 2 is expected to give 42's date.
        DataFolder.Execute(root, "Receipts.db3", "INSERT INTO ReceiptCopys VALUES (42, 2, 'TOTAL', '2026-12-24'), (42, 1, 'Widget ', '2026-12-24'), (43, 1, 'Other', '2026-12-25')")
        Assert.AreEqual("Widget TOTAL", GetReceiptFromDB(42, 0))
        Assert.AreEqual("2026-12-24", GetReceiptFromDB(42, 2))
    End Sub

    <Test>
    Public Sub ReceiptImageIsAJpegInTempData()
        File.WriteAllLines(GetLocalPlusFolderandSlash() & "temprcpt.api", {"Widget", "TOTAL"})
        PutImage(0)
        ' Image.FromFile holds the file open until the image is disposed, which the Using block
        ' does.
        Using image As Drawing.Image = Drawing.Image.FromFile(LocalPath & "/TempData/rcpt" & pubRandomstr & ".jpg")
            Assert.AreEqual(Drawing.Imaging.ImageFormat.Jpeg, image.RawFormat)
            Assert.AreEqual(New Drawing.Size(350, 48), image.Size)
        End Using
        Assert.AreEqual(0, PassBackFromFormInteger)
    End Sub

End Class
