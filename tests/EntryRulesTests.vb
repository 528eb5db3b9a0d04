''' <summary>The entry rules that the register's amounts, keys and codes rest on.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class EntryRulesTests

    <SetUp>
    Public Sub UseTwoSeparators()
        ' The currency and plain-number separators differ, so each check shows which of the two it
        ' accepts.
        pubDecimalDivider = "."
        pubNonCurrencyDecimalDivider = ","
    End Sub

    <Test>
    Public Sub NumberCheckKeepsDigitsOneSeparatorAndAnAllowedMinus()
        ' The expected results: the dollar sign is dropped, mode 0 turns -5 into 5 while mode 1
        ' keeps it, and a comma beside the point, a minus inside the digits or fifteen digits each
        ' give 0.
        Assert.AreEqual(12.5D, NumberCheck(0, "$12.50"))
        Assert.AreEqual(5D, NumberCheck(0, "-5"))
        Assert.AreEqual(-5D, NumberCheck(1, "-5"))
        Assert.AreEqual(0D, NumberCheck(1, "1,209.50"))
        Assert.AreEqual(0D, NumberCheck(1, "12-3"))
        Assert.AreEqual(0D, NumberCheck(0, "123456789012345"))
    End Sub

    <Test>
    Public Sub NumbercheckReturnNegGivesMinusOneForWhatItRejects()
        ' Rejected input gives -1 here rather than NumberCheck's 0, so a rejection differs from an
        ' entry of zero.
        Assert.AreEqual(12.5D, NumbercheckReturnNeg("12.5"))
        Assert.AreEqual(-1D, NumbercheckReturnNeg("1.2,3"))
        Assert.AreEqual(-1D, NumbercheckReturnNeg("abc"))
        Assert.AreEqual(-1D, NumbercheckReturnNeg("123456789012345"))
    End Sub

    <Test>
    Public Sub NumberCheckIntegerDropsCommasAndALeadingDollar()
        ' A leading dollar and commas are dropped, but a dollar after the digits makes the whole
        ' entry 0.
        Assert.AreEqual(1209, NumberCheckInteger("$1,209"))
        Assert.AreEqual(0, NumberCheckInteger("12$"))
        Assert.AreEqual(0, NumberCheckInteger("123456789012345"))
    End Sub

    <Test>
    Public Sub SizeCheckRejectsAmountsOutsideItsBoundsWithAMessage()
        Assert.AreEqual(9999999.99D, sizeCheck(9999999.99D))
        Assert.AreEqual(-999999D, sizeCheck(-999999D))
        ' result starts at 1 so that the 0 after each rejection is known to come from sizeCheck;
        ' one step past 9999999.99 or -999999 brings the box.
        Dim result As Decimal = 1
        Assert.AreEqual({"Illegal Numeric Expression"}, Captions(Sub() result = sizeCheck(10000000D)))
        Assert.AreEqual(0D, result)
        Assert.AreEqual({"Illegal Numeric Expression"}, Captions(Sub() result = sizeCheck(-1000000D)))
    End Sub

    <Test>
    Public Sub PricesQuantitiesAndTaxCodes()
        pubdecimals = 2
        Assert.AreEqual(9.3D, CalcInclusivePrice(10D, 7.5D))
        sys(11) = 2
        Assert.AreEqual("####0.00#", QuantityFix())
        sys(11) = 9
        Assert.AreEqual("", QuantityFix())
        wpSTax(4) = 9
        Assert.AreEqual({"TaxCode=9"}, Captions(Sub() TaxOutofRange(4)))
    End Sub

    <Test>
    Public Sub ReceiptLayoutHelpers()
        ' 16 is one past (40 - 10) / 2, the column that centres ten characters in 40; text wider
        ' than the field starts at column 1.
        Assert.AreEqual(16, Midway("0123456789", 40))
        Assert.AreEqual(1, Midway("a line wider than the field", 10))
        sys(116) = 0 : sys(127) = 0
        Assert.AreEqual(4, getBCSpace("12345678"))
        Assert.AreEqual(4, getBCSpace("1234567"))
        Assert.AreEqual(1, getBCSpace(New String("9"c, 20)))
        sys(116) = 3
        Assert.AreEqual(1, getBCSpace("12345678"))
        ' GetExtension pads to three digits after a point, and 1000 is expected to stay at .999.
        Assert.AreEqual({".005", ".042", ".998", ".999"}, {GetExtension(5), GetExtension(42), GetExtension(998), GetExtension(1000)})
        Assert.AreEqual("2026-12-25", getLongDateSQLFormat(New DateTime(2026, 12, 25, 13, 45, 0)))
    End Sub

    <Test>
    Public Sub ColourStringsGiveTheirComponentsOrBlack()
        RGBToColor("Color [A=255, R=7, G=148, B=19]")
        Assert.AreEqual({255, 7, 148, 19}, RGBAnswer)
        ' A component that is not a number leaves opaque black, 255, 0, 0, 0, in RGBAnswer, and a
        ' named colour such as Blue is rewritten in the A, R, G, B form.
        RGBToColor("Color [A=255, R=7, G=x, B=19]")
        Assert.AreEqual({255, 0, 0, 0}, RGBAnswer)
        Assert.AreEqual("Color [A=255, R=1, G=2, B=3]", ConvertToRGBString("Color [A=255, R=1, G=2, B=3]"))
        Assert.AreEqual("Color [A=255, R=0, G=0, B=255]", ConvertToRGBString(" Color [Blue] "))
        Assert.AreEqual("", ConvertToRGBString(""))
    End Sub

    <Test>
    Public Sub BitsAreCheckedTurnedOnAndOffWithoutStoring()
        ' 6 has bits 2 and 4 set; bitOff and bitOn return the changed value without storing it, so
        ' 6 with 2 off is 4, 6 with 1 on is 7, and sys(50) stays 6.
        sys(50) = 6
        Assert.IsTrue(bitCheck(50, 4))
        Assert.IsFalse(bitCheck(50, 1))
        Assert.AreEqual({4, 6, 7, 6}, {bitOff(50, 2), bitOff(50, 1), bitOn(50, 1), bitOn(50, 2)})
        Assert.AreEqual(6, sys(50))
    End Sub

    <Test>
    Public Sub LetterKeysBecomeFunctionKeys()
        ' getFunctionKey takes no argument and answers for the last key given to GetkeyCode, so
        ' the calls must alternate.
        GetkeyCode(New KeyEventArgs(Keys.J))
        Assert.AreEqual("{F10}", getFunctionKey())
        GetkeyCode(New KeyEventArgs(Keys.M))
        Assert.AreEqual("{Enter}", getFunctionKey())
        GetkeyCode(New KeyEventArgs(Keys.Z))
        Assert.AreEqual("{Enter}", getFunctionKey())
        GetkeyCode(New KeyEventArgs(Keys.N))
        Assert.AreEqual("{Esc}", getFunctionKey())
    End Sub

    <Test>
    Public Sub RandomStringsComeFromTheChosenList()
        Assert.That(MainModule.GenerateRandomString(40, 2), Does.Match("^[U-Z0-9]{40}$"))
        Assert.That(MainModule.GenerateRandomString(40, 0), Does.Match("^[A-NP-Z0-9]{40}$"))
        ' An unknown list number, 7 here, is expected to give only A.
        Assert.AreEqual("AAA", MainModule.GenerateRandomString(3, 7))
    End Sub

End Class
