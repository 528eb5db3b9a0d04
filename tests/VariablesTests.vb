''' <summary>
''' Checks how the program saves and loads its settings rows and its licence and code helpers. Each
''' test starts the program on a new data folder from the schema and stops it afterwards. Most tests
''' set shared values, save them with a Put call, clear the values in memory and reload them, so a
''' value can only come back from the database. Other tests query the stored rows directly through
''' the kept root.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class VariablesTests

    Private root As String

    ''' <summary>The program started on a data folder from the schema.</summary>
    <SetUp>
    Public Sub StartOnANewDataFolder()
        ' The root is kept so tests can query RPOS.db3 and System.db3 directly.
        root = DataFolder.Start()
    End Sub

    <TearDown>
    Public Sub CloseForms()
        DataFolder.Stop()
    End Sub

    <Test>
    Public Sub ReceiptWordsAreSavedAndLoadedOnlyInCustomMode()
        ' When sys(111) is 1, receipt words are saved by PutCRVariables(10) and loaded again by
        ' GetAllAlphaVariables(1). When it is 0, the load leaves them blank.
        sys(111) = 1
        pubRcptWords(3) = "GRAND TOTAL"
        PutCRVariables(10)
        pubRcptWords(3) = ""
        GetAllAlphaVariables(1)
        Assert.AreEqual("GRAND TOTAL", pubRcptWords(3))
        sys(111) = 0
        pubRcptWords(3) = ""
        GetAllAlphaVariables(1)
        Assert.AreEqual("", pubRcptWords(3))
    End Sub

    <Test>
    Public Sub ColoursAreSavedLoadedAndAppliedToTheMainForm()
        ' ConvertToRGBString turns a named colour into the full ARGB text that the assertion below
        ' reads back.
        RegitColors(1) = ConvertToRGBString("Color [Red]")
        PutCRVariables(0)
        RegitColors(1) = ""
        GetAllAlphaVariables(0)
        Assert.AreEqual("Color [A=255, R=255, G=0, B=0]", RegitColors(1))
        ' Applies the loaded colour strings to the forms, so red is expected on Panel3.
        SetAllColors()
        Assert.AreEqual(Drawing.Color.FromArgb(255, 255, 0, 0), RegitExpress1.My.MyProject.Forms.MainCR.Panel3.BackColor)
    End Sub

    <Test>
    Public Sub AMissingBackgroundColourBringsBackAndSavesTheDefaults()
        ' Blanks all six colour rows, 10253 to 10258, so the load finds no background colour.
        DataFolder.Execute(root, "RPOS.db3", "UPDATE Variables SET StringVar = '' WHERE Vsys BETWEEN 10253 AND 10258")
        RegitColors(0) = ""
        GetAllAlphaVariables(0)
        ' The restored default is written as exactly this text, with no space after "Color" and a
        ' trailing space.
        Assert.AreEqual("Color[A=255, R=77, G=148, B=219] ", DataFolder.Query(root, "RPOS.db3", "SELECT StringVar FROM Variables WHERE Vsys = 10254")(0))
        Assert.AreEqual(Drawing.Color.FromArgb(255, 77, 148, 219), RegitExpress1.My.MyProject.Forms.MainCR.Panel3.BackColor)
    End Sub

    <Test>
    Public Sub ThePrinterGroupThatReceiptSetupSavesIsReadBack()
        sys(121) = 27 : sys(130) = 9 : sys(116) = 3 : sys(60) = 4
        wpinvoice(1) = "12 High Street"
        ' Groups 2 and 5 are the two saves the receipt setup uses. Together they cover the four
        ' settings and the address line.
        PutCRVariables(2)
        PutCRVariables(5)
        sys(121) = 0 : sys(130) = 0 : sys(116) = 0 : sys(60) = 0
        wpinvoice(1) = ""
        GetAllSYSVariables(0)
        GetAllAlphaVariables(0)
        Assert.AreEqual({27, 9, 3, 4}, {sys(121), sys(130), sys(116), sys(60)})
        Assert.AreEqual("12 High Street", wpinvoice(1))
    End Sub

    <Test>
    Public Sub TransactionAndReportCountersStepAndAreStored()
        pubTNumInteger = 41
        ' Stepping from 41 returns 42 and stores it in row 10007. Mode 1 is then expected to
        ' return 41.
        Assert.AreEqual(42, GetNextTransNumber(0))
        Assert.AreEqual(42L, DataFolder.Query(root, "RPOS.db3", "SELECT IntegerVar FROM Variables WHERE Vsys = 10007")(0))
        Assert.AreEqual(41, GetNextTransNumber(1))
        pubTNumInteger = 0
        GetAllAlphaVariables(0)
        Assert.AreEqual("41", TNumString)
        pubDMSRsequence = 6
        putDMSRSequence()
        pubDMSRsequence = 0
        ' The value read back is one higher than the one stored, so 6 becomes 7.
        GetAllAlphaVariables(3)
        Assert.AreEqual(7, pubDMSRsequence)
    End Sub

    <Test>
    Public Sub StandbySetsOneFlagInMemoryAndInItsRow()
        ' PutStandby(5) is expected to set sys(96) in memory and in row 96. PutStandby(4) is
        ' expected to clear both.
        PutStandby(5)
        sys(96) = 0
        GetAllSYSVariables(2)
        Assert.AreEqual(1, sys(96))
        PutStandby(4)
        Assert.AreEqual(0, sys(96))
        Assert.AreEqual(0L, DataFolder.Query(root, "RPOS.db3", "SELECT ByteVar FROM Variables WHERE Vsys = 96")(0))
    End Sub

    <Test>
    Public Sub LicenceValuesAreRecordedAndReadAsTheirModesSay()
        PutExpirationDate("2027-03-01", "2026-12-25", 3, "code1")
        Assert.AreEqual({"2027-03-01", "2026-12-25", "code1", "3", "0"},
                        {getExpirationDate(0), getExpirationDate(1), getExpirationDate(2), getExpirationDate(3), getExpirationDate(21)})
        ' The stored date is formatted as day, short month name and year.
        Assert.AreEqual("01-Mar-2027", GetExpireDateString())
        ' 21 writes the date, the flag in Vsys 10 and the code, and leaves the rest.
        PutExpirationDate("2027-06-01", "2000-01-01", 21, "code2")
        Assert.AreEqual({"2027-06-01", "2026-12-25", "code2", "3", "1"},
                        {getExpirationDate(0), getExpirationDate(1), getExpirationDate(2), getExpirationDate(3), getExpirationDate(21)})
        ' 99 writes only Vsys 7; 12 only Vsys 9 from pubExpired; 30 the date and the code.
        PutExpirationDate("", "", 99, "")
        Assert.AreEqual({"2027-06-01", "1"}, {getExpirationDate(0), getExpirationDate(3)})
        pubExpired = 1
        PutExpirationDate("", "", 12, "")
        ' This flag is stored in System.db3, not in RPOS.db3.
        Assert.AreEqual(1L, DataFolder.Query(root, "System.db3", "SELECT ByteVar FROM Variables WHERE Vsys = 9")(0))
        PutExpirationDate("", "x", 30, "code3")
        ' Mode 30 with an empty date wipes the date, which is why the date then reads as
        ' "Expired".
        Assert.AreEqual({"", "2026-12-25", "code3", "1"}, {getExpirationDate(0), getExpirationDate(1), getExpirationDate(2), getExpirationDate(3)})
        Assert.AreEqual("Expired", GetExpireDateString())
    End Sub

    <Test>
    Public Sub CodesMatchOnlyTheDateTheyWereMadeFrom()
        Dim code As String = MakeCode("2027-03-01")
        Assert.AreEqual(14, code.Length)
        ' BreakCode returns 0 when the code was made from this date and 1 when it was not, even
        ' when the dates differ by a single digit.
        Assert.AreEqual(0, BreakCode(code, "2027-03-01"))
        Assert.AreEqual(1, BreakCode(code, "2027-03-11"))
    End Sub

    <Test>
    Public Sub RegistrationNumbersNeedREAndFourDigits()
        ' The "re" prefix is accepted in lower case. Seven characters, a prefix other than RE, or
        ' letters where the four digits belong all give 0.
        Assert.AreEqual(1, CheckRegNumber("re1234xy"))
        Assert.AreEqual(0, CheckRegNumber("RE1234X"))
        Assert.AreEqual(0, CheckRegNumber("XE1234XY"))
        Assert.AreEqual(0, CheckRegNumber("REabcdXY"))
    End Sub

End Class
