Imports System.Data.SQLite
Imports System.IO
Imports System.Management.ManagementObjectSearcher
Imports System.ServiceModel
Imports System.Data.OleDb


Partial Module MainModule

    Public XLink As Object

    '2.1.265 forms
    Public pubmyScreens As Screen() = Screen.AllScreens

    ''' <summary>
    ''' Every wp array from here through wpSerialNum has upper bound 302, so each has 303 slots (0
    ''' to 302) and an index that is valid in one is valid in all of them; changing one bound
    ''' without the others breaks that match.
    ''' </summary>
    Public wpPrice(302) As Decimal
    Public wpQuantity(302) As Decimal
    Public wpDes(302) As String
    Public wpDes2(302) As String
    Public wpProductNum(302) As String
    Public wpType(302) As Byte
    Public wpSTax(302) As Byte
    Public wpunit(302) As String
    Public wpDept(302) As Byte
    Public wpCommissionCode(302) As Byte
    Public wpOriginalPrice(302) As Decimal
    Public wpTransDiscount(302) As Decimal
    Public wpQTYDiscount(302) As Decimal
    Public wpPromoDiscount(302) As Decimal
    Public wpPriceCode(302) As Byte
    Public wpSerialNum(302) As String
    Public wpinvoice(5) As String
    ''' <summary>
    ''' wptend and wpwptend share the upper bound 12 (13 slots each), so a Decimal amount and its
    ''' String partner can sit at the same index.
    ''' </summary>
    Public wptend(12) As Decimal, wpwptend(12) As String
    Public wptcode(7) As String
    ''' <summary>
    ''' Upper bound 9 gives ten Integer slots, indices 0 to 9.
    ''' </summary>
    Public pubPassToFormInt(9) As Integer

    'January 17, 2008
    Public pubActiveDrawers(14)

    '2.2.278
    Public pubStatementDefaults(9) As String

    '2.1.387
    Public pubRcptWords(15) As String
    Public pubRcptLines(3) As String

    '2.1.281
    Public pubDenominations(2) As Decimal

    '2.1.322
    Public pubOrderWords(3) As String

    '2.6.575
    Public pubTellitIsAQuote As Byte
    'authorizations

    Public pubSubTotal As Decimal
    Public pubChange As Decimal

    '2.5.525
    Public pubReturnTotal As Decimal

    '2.5.563
    Public pubTransDiscount As Decimal

    '3.1.796
    Public pubServiceSales As Decimal

    Public pubTotalAllTax As Decimal

    ''' <summary>
    ''' Each numbered tax (1 to 3) keeps three running sums: tax charged, the taxable base and the
    ''' exempt base, one field per tax per role.
    ''' </summary>
    Public pubTotalTax1 As Decimal, pubTotalTax2 As Decimal, pubTotalTax3 As Decimal
    Public pubTotalTaxable1 As Decimal, pubTotalTaxable2 As Decimal, pubTotalTaxable3 As Decimal
    Public pubTotalTaxexempt1 As Decimal, pubTotalTaxexempt2 As Decimal, pubTotalTaxexempt3 As Decimal

    ''' <summary>
    ''' Tax 1 has no Apply field, unlike taxes 2 and 3; its settings are the long label, an on/off
    ''' integer, a rate and a rounding integer.
    ''' </summary>
    Public pubTax1Long As String
    Public pubTax1OnOff As Integer
    Public pubTax1Rate As Decimal

    Public pubTax1Round As Integer

    Public pubTax2Apply As Integer
    Public pubTax2Long As String
    Public pubTax2OnOff As Integer
    Public pubTax2Rate As Decimal
    Public pubTax2Round As Integer

    Public pubTax3Apply As Integer
    Public pubTax3Long As String
    Public pubTax3OnOff As Integer
    Public pubTax3Rate As Decimal
    Public pubTax3Round As Integer

    '2.5.673
    Public pubMinimumTax1 As Decimal
    ''' <summary>
    ''' Minimum and manual tax values follow the same 1-to-3 numbering as the rate and total fields
    ''' above.
    ''' </summary>
    Public pubMinimumTax2 As Decimal
    Public pubMinimumTax3 As Decimal
    Public pubTaxExemptFlag As Byte
    Public pubNoTaxFlag As Byte
    Public pubManualTax1 As Decimal
    Public pubManualTax2 As Decimal
    Public pubManualTax3 As Decimal

    '2.4.472
    Public EmployID As String = "", pubEmployIDSSE As String = ""
    Public EmployeeName As String = ""
    Public EmployeePassWord As String = "", pubEmployeePassWordSSE As String = ""
    ''' <summary>
    ''' EmployeeLevel and pubManagerOverRide are plain Integers with no range enforced here.
    ''' </summary>
    Public EmployeeLevel As Integer
    Public pubManagerOverRide As Integer

    Public PubEmployIDReturning As String = ""


    '2.5.817
    Public pubTellItJustChanged As Integer = 0
    Public pubPCName As String

    '2.5.534
    Public pubDollarSign As String

    Public OnLine As Integer

    ''' <summary>
    ''' These PassBack fields live in a Module, so they are process-wide: any form can overwrite
    ''' them, and a value must be read before another form sets it again.
    ''' </summary>
    Public PassBackFromFormByte As Byte, PassBackFromFormString As String, PassBackFromFormString2 As String,
        PassBackFromFormString3 As String
    Public PassBackFromFormDecimal As Decimal, PassBackFromFormDecimal2 As Decimal, PassBackFromFormInteger As Integer
    Public PassBackFromOffice As Byte, PassErrorIndicator As Byte

    Public qFormat As String
    Public pubTendered As Decimal
    ''' <summary>
    ''' TNumString starts as an empty string, while pubTNumInteger starts at zero; the two are
    ''' separate fields and nothing here keeps them in step.
    ''' </summary>
    Public TNumString As String = ""
    Public pubTNumInteger As Integer

    '2.1.417
    Public PubHoldLastTNumber As Integer

    Public POSPath As String

    Public LocalPath As String
    Public pubHoldTime As DateTime, pubHoldDate As DateTime
    Public PubGiftRcpt As String
    Public pubScrollingText As String = ""
    ''' <summary>
    ''' Scroll speed defaults to 6 and the scrolling text to empty until other code sets them.
    ''' </summary>
    Public pubScrollSpeed As Integer = 6

    '2.4.482
    Public pubReturnFlag As Byte

    '2.2.427
    Public pubVoidFlag As Byte

    '2.4.488

    '2.4.494
    Public pubBinaryFileExtension As Integer
    Public PubBinaryLocation As Long
    Public pubBinaryPCName As String

    '2.5.755
    Public pubItemCount As Decimal

    '2.5.684
    Public pubshow1 As String
    Public pubshow2 As String

    '2.5.710
    Public pubDMSRsequence As Integer

    '3.1.767
    Public pubSQLMade As String

    Public pubRegistrationNo As String

    '2.4.454
    Public pubPaymentInTrans As Integer = 0

    '2.4.454
    Public pubPaymentAtReg As Decimal = 0.0

    '2.5.462
    Public pubDayMonthYearPOut(2) As Decimal

    '2.5.842
    Public pubTimesAccessed As Byte = 0
    ''' <summary>
    ''' Declared with no As clause, so it is typed Object and can hold any value.
    ''' </summary>
    Public pubBackup2
    ''' <summary>
    ''' NumberCheck and NumbercheckReturnNeg accept either pubDecimalDivider or
    ''' pubNonCurrencyDecimalDivider as the decimal separator in typed input, so both must be set
    ''' before those checks run.
    ''' </summary>
    Public pubCurrency As String, pubDecimalDivider As String, pubNonCurrencyDecimalDivider As String

    Public pubSavedTransNum As Integer
    Public pubExpired As Byte = 0

    '2.5.670
    Public pubCulturalInfo As String

    '2.6.722
    Public pubMMFontSize As Integer
    Public pubMMAdjuster As Integer
    Public pubMMTempOff As Byte
    Public pubMonitorWords(7) As String

    Public PubLocalMMImage As String

    '2.6.829
    Public pubWhichChar As Integer
    Public pubFont As String

    '3.0.758
    Public pubInternationalTnum As Integer
    Public pubdecimals As Byte
    ''' <summary>
    ''' Grid font size defaults to 8.
    ''' </summary>
    Public pubGridFont As Integer = 8

    '3.1.800
    Public pubremoting As Byte = 0
    Public pubremoteSys147 As Byte
    Public pubholdCombineItems As Byte = 0

    Public pubReportPrinter As String

    Public pubSMTP As String
    Public pubAuthenticationName As String
    Public pubAuthenticationPassword As String
    Public pubFromEmailAddress As String
    Public pubEmailSubject As String, pubMessageOut As String
    Public pubEmailOutAddress As String, pubEmailInstead As Byte = 0
    Public pubToEmailAddress As String = ""
    ''' <summary>
    ''' Byte flag that starts at 0.
    ''' </summary>
    Public pubOKtoWritetoDB As Byte = 0
    ''' <summary>
    ''' Placed between the folder and "RPOS.db3" when the settings loaders build their connection
    ''' string, so an empty value opens the normal file and any other text opens a differently named
    ''' database file.
    ''' </summary>
    Public pubTrainMode As String = ""

    Public pubConnectionUpToRE As String
    Public pubStandardNetPath As String
    Public pubStandardNetPathLess2Slashes As String
    Public pubMaxSizeProducts As String = ""
    Public pubMaxSizeHistory As String = ""
    Public pubMaxSizeReceipts As String = ""
    Public pubInvoiceOrder As String = ""
    Public pubMoreTitle As String = ""
    ''' <summary>
    ''' Constant 3, fixed when the program is built, unlike the other fields here.
    ''' </summary>
    Public Const pubR2orR3 As Byte = 3

    '3.1.784 each of the MW variables in MW.vb now public.
    Public pubMWSiteID As String
    Public pubMWKey As String
    Public pubMWCertName As String
    Public pubMWStoreName As String

    '3.0.778
    Public pubStrRefID As String
    Public pubStrAuthCode As String
    Public pubStrCardType As String
    Public pubStrCardNumber As String
    Public pubPassAmounttoCC As String
    Public pubStrPassResult As String

    '3.1.793
    Public pubEntryMethod As String
    Public pubChipCardAID As String
    Public pubPinVerified As String

    '3.1.810
    Public pubholdLastRefNum As String
    ''' <summary>
    ''' pubHoldRefNums and pubHoldRefPosition share upper bound 13 (14 slots each), so a reference
    ''' number and its position can be stored at the same index.
    ''' </summary>
    Public pubHoldRefNums(13) As String
    Public pubHoldRefPosition(13) As Integer

    '3.2.828
    Public DebitTrans As Integer

    ''' <summary>
    ''' Caption for the error boxes shown by the two settings loaders below.
    ''' </summary>
    Public Const ErrTitle As String = "Regit Express Error Message"
    ''' <summary>
    ''' Default caption for MsgCommon; some message numbers replace it with their own title.
    ''' </summary>
    Public Const RegitTitle As String = "Regit Express Plus"
    Public Const RegitTitlePlus As String = "Regit Express Plus (Register 2)"
    Public Const RegitTitlePlus2 As String = "Regit Express Plus (Register 3)"
    Public Const pubVersion = "4.0.6.1"
    Public Const pubTM As String = "** Training Mode **"
    Public Const pubMaxSizeRPOS As String = ""

    '3.1.737 Broken out of StoredCardInfo table
    Public City As String = ""
    Public custState As String = ""
    Public ZIP As String = ""
    Public cFirstName As String = ""
    Public cLastName As String = ""
    Public Add1 As String = ""
    Public Add2 As String = ""
    Public Phone As String = ""
    Public CustCode As String = ""
    Public pubCustIDed As Byte
    Public pubTaxXNum As String = ""
    Public Email As String = ""


    'new database named pubRESPECS
    '2.4.454 COnst=no compile time expen.
    Public Const MinusTotal As String =
                     "A Negative account balance indicates that the customer has a credit balance."
    Public Const Retrys As Integer = 1000
    ''' <summary>
    ''' Added to the end of every connection string built by the loaders. Despite its name, it
    ''' carries only the SQLite busy_timeout setting, which makes a connection wait up to 1000 ms on
    ''' a locked database instead of failing at once. Changing Retrys does not change this literal.
    ''' </summary>
    Public Const pubConnectwithPassword As String = ";busy_timeout=1000" 'Retrys 

    '2.4.403 sys146
    Public Looking As Integer = 0
    Public LookupPass As String = ""
    Public pubPassLookups As String = ""

    '2.4.402
    Public pubCustPriceCode As String = ""

    '4.0.6.1 
    Public pubNewTitle As String = ""


    Public RGBAnswer(3) As Integer

    ''' <summary>
    ''' RegitColors starts with eight empty strings (indices 0 to 7) and TouchColors with two; all
    ''' stay empty until other code fills them.
    ''' </summary>
    Public RegitColors() As String = {"", "", "", "", "", "", "", ""}, TouchColors() As String = {"", ""}

    '4.0.5.5 DXpress
    Public sys(202) As Byte
    ''' <summary>
    ''' sys holds indices 0 to 202 and pass holds 0 to 152. GetAllSYSVariables fills sys from rows
    ''' with Vsys 1 to 200 and pass from rows with Vsys 11000 to 11149 (indices 0 to 149), so both
    ''' loads fit these bounds.
    ''' </summary>
    Public pass(152) As Byte

    '4.0.5.5 DXpress
    '3.7.058 cleaned up needless code on about 6 variables in system records in favor of "sys" array

#Region " v2.5"            '2.1.170 for file encryption (sort of) from plain text to binary

''' <summary>
''' Gives only the date part as four-digit year, two-digit month and two-digit day joined by
''' hyphens; the time of day is dropped.
''' </summary>
Public Function getLongDateSQLFormat(ByVal data As DateTime) As String
    Dim dateText As String = ""
    dateText = "" & Format(data, "yyyy-MM-dd")
    Return dateText
End Function

#End Region

#Region " functions"

    ''' <summary>
    ''' Keeps values from -999999 through 9999999.99 inclusive. Anything outside that range shows an
    ''' error box and returns 0, so a caller cannot tell a rejected entry from a typed zero. For
    ''' example, 10000000 is rejected and gives 0, while 9999999.99 passes unchanged.
    ''' </summary>
    Public Function sizeCheck(ByVal Size As Decimal) As Decimal

        Dim ErrorString As String
        If Size < -999999 Or Size > 9999999.99 Then
            ErrorString = Size.ToString & Chr(10) & "This number is too large or too small."
            ErrorString = ErrorString & Chr(10) & "Please check the number and enter again."
            MessageBox.Show(ErrorString, "Illegal Numeric Expression", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0.0
        End If

        Return Size
    End Function

    ''' <summary>
    ''' Maps only DBNull to an empty string; every other value is turned into text with its leading
    ''' and trailing spaces removed. A Nothing argument is not DBNull, so this check does not catch
    ''' it.
    ''' </summary>
    Public Function NulltoEmpty(ByVal anyString As Object) As String

        If IsDBNull(anyString) Then
            Dim returnVal As String = ""
            Return returnVal
        End If
        Return Trim(anyString.ToString)
    End Function

    ''' <summary>
    ''' Same DBNull handling as NulltoEmpty, but keeps surrounding spaces, for fields whose padding
    ''' matters.
    ''' </summary>
    Public Function NulltoEmptyNoTrim(ByVal anyString As Object) As String

        If IsDBNull(anyString) Then
            Dim returnVal As String = ""
            Return returnVal
        End If
        Return anyString.ToString
    End Function

    ''' <summary>
    ''' DBNull gives 0; other values go through Convert.ToDecimal, which throws for text that cannot
    ''' be parsed, so only database values or numbers should be passed in.
    ''' </summary>
    Public Function NullToDecimal(ByVal anyValue As Object) As Decimal

        If IsDBNull(anyValue) Then
            Dim returnDecimal As Decimal = 0.0D
            Return returnDecimal
        End If

        Dim value As Decimal = Convert.ToDecimal(anyValue)
        Return value

    End Function


    ''' <summary>
    ''' Shows one of nine fixed messages picked by number 0 to 8. Any other number matches no Case,
    ''' so the box shows empty text with the default title, the OK button (enum value 0) and no
    ''' icon.
    ''' </summary>
    Public Sub MsgCommon(ByVal MsgNum As Integer)

        Dim MessageString As String = ""
        Dim title As String = RegitTitle
        Dim buttons As MessageBoxButtons
        Dim icon As MessageBoxIcon

        Select Case MsgNum
            Case 0
                MessageString = "Regit user options are set to deny the attempted action."
                buttons = MessageBoxButtons.OK
                icon = MessageBoxIcon.Error
            Case 1
                MessageString = "Number is out of range."
                buttons = MessageBoxButtons.OK
                icon = MessageBoxIcon.Error
            Case 2
                MessageString = "Transaction is Empty."
                buttons = MessageBoxButtons.OK
                icon = MessageBoxIcon.Error
            Case 3
                MessageString = "Cannot Change Default Values While a Tranaction Is In Progress."
                buttons = MessageBoxButtons.OK
                icon = MessageBoxIcon.Error
            Case 4
                MessageString = "You must first close the Register before closing the Month." &
                                "  You must close the Register, then the Month, prior to closing the Year."
                buttons = MessageBoxButtons.OK
                icon = MessageBoxIcon.Error
            Case 5
                MessageString = "You must first select if you want sales tax included in " &
                                "the item prices or " &
                                "exclusive of the prices.  Go to SETUP, SYSTEM OPTIONS, then the TAX TYPE tab."
                buttons = MessageBoxButtons.OK
                icon = MessageBoxIcon.Error
            Case 6
                MessageString =
                    (
                        "Regit Express Plus has expired.  You can use the Free version at c:\RegitExpressV4\RegitExpress.exe to continue processing transactions.")
                title = "Renew at www.renewals.example"
                buttons = MessageBoxButtons.OK
                icon = MessageBoxIcon.Error
            Case 7
                ' The third expiration field picks the label: "1" gives the three-register text,
                ' "3" the single-register text, and any other value, including empty, falls
                ' through to the two-register text.
                Dim WhichSystem As String = getExpirationDate(3)
                If Trim(WhichSystem) = "1" Then
                    WhichSystem = "  (3-Register System)"

                ElseIf Trim(WhichSystem) = "3" Then
                    'Single register system

                    WhichSystem = "  (Single Register System)"
                Else
                    WhichSystem = "  (2-Register System)"
                End If

                MessageString = "Plus Version Good Until:  " & GetExpireDateString() & WhichSystem
                title = "Regit Express Plus Expiration Date"
                buttons = MessageBoxButtons.OK
                icon = MessageBoxIcon.Asterisk

            Case 8
                MessageString = "First, Please Place other running Register(s) into StandBy Mode (File, StandBy). "
                buttons = MessageBoxButtons.OK
                icon = MessageBoxIcon.Error
        End Select

        ' Every case ends up here, so each message is shown as a modal box and the method returns
        ' only after the user closes it.
        MessageBox.Show(MessageString, title, buttons, icon)

    End Sub

    ''' <summary>
    ''' DBNull gives 0; Convert.ToByte throws OverflowException for values outside 0 to 255, and the
    ''' settings loaders catch that in their Try blocks.
    ''' </summary>
    Public Function NullTobyte(ByVal anyValue As Object) As Byte
        If IsDBNull(anyValue) Then
            Dim returnByte As Byte = 0
            Return returnByte
        End If
        Dim value As Byte = Convert.ToByte(anyValue)
        Return value
    End Function

    ''' <summary>
    ''' Checks only the direct children of the parent, not controls nested inside panels or group
    ''' boxes, and returns the first name match or Nothing when none matches.
    ''' </summary>
    Public Function GetControlByName(ByVal pobjParent As Control, ByVal pstrCtlName As String) As Control
        Dim objControl As Control

        For Each objControl In pobjParent.Controls
            If objControl.Name = pstrCtlName Then
                Return (objControl)
            End If
        Next

        Return Nothing
    End Function

    '4.0.5.5 DXpress sys(83)
    Public Function NumberCheck(ByVal AllowNeg As Byte, ByVal s As String) As Decimal

        ',sys(83) = "Remove MWIL+LEPS S720 support/Take out MWIL Properties Tab in Setup" 'changed 088 to convert commas to currency 1st

        Dim c As Char, ndx As Integer, Loc As Integer
        Dim tmp As String
        Dim TotalLen As Integer = Len(s)
        If TotalLen > 14 Then s = "0" : Return Nothing
        'Some integrations send INT data like "$1,209"
        sys(83) = 1
        If sys(83) = 0 Then

            'first take out comas and dollar sign$
            For ndx = 1 To TotalLen
                Loc = InStr(ndx, s, ",")
                If Loc Then
                    s = Left(s, Loc - 1) + Right(s, TotalLen - Loc)
                    TotalLen -= 1
                End If
            Next
            For ndx = 1 To TotalLen
                Loc = InStr(ndx, s, "$")
                If Loc Then
                    s = Left(s, Loc - 1) + Right(s, TotalLen - Loc)
                    TotalLen -= 1
                End If
            Next

            If IsNumeric(s) = True Then
                Return CDec(s)
            Else
                Return 0.0
            End If

        Else

            Dim iDecimal As Integer = 0
            Dim CurrentLine As Integer = 0, DecimalPoint As String = ""

            ' Counts separator characters and records where the last one sits and which character
            ' it was; either divider setting counts.
            For Loc = 1 To TotalLen
                If Mid(s, Loc, 1) = pubDecimalDivider Or Mid(s, Loc, 1) = pubNonCurrencyDecimalDivider Then
                    iDecimal += 1
                    CurrentLine = Loc
                    DecimalPoint = Mid(s, Loc, 1)
                End If
            Next

            ' More than one separator makes the entry unusable. With "." and "," as the dividers,
            ' "1,209.50" has two and returns 0, while "12.50" has one and goes on.
            If iDecimal > 1 Then
                Return 0.0
            End If

            ' Rebuilds the text from digits only, copying the single separator back at its place
            ' and keeping "-" only when AllowNeg is 1. "$12.50" becomes "12.50", giving 12.5, and
            ' "-5" with AllowNeg 0 becomes 5.
            tmp = ""
            For ndx = 1 To TotalLen
                If ndx <> CurrentLine Then
                    c = Mid(s, ndx, 1)
                    If Char.IsDigit(c) Then tmp += c
                    If c = "-" And AllowNeg = 1 Then tmp += c
                Else
                    tmp += DecimalPoint
                End If
            Next

            ' A minus sign that is not in front fails here: "12-3" with AllowNeg 1 keeps "12-3",
            ' which is not numeric, so the result is 0. An empty input also gives 0.
            If IsNumeric(tmp) Then
                Return CDec(tmp)
            Else
                Return 0.0
            End If

        End If
    End Function

    ''' <summary>
    ''' Works like the separator branch of NumberCheck, but always keeps "-" and uses -1 to mean
    ''' rejected: too long, two separators or non-numeric text. A typed "-1" returns the same -1, so
    ''' callers cannot tell the two apart.
    ''' </summary>
    Public Function NumbercheckReturnNeg(ByVal s As String) As Decimal
        Dim c As Char
        Dim tmp As String
        Dim ndx As Integer
        Dim TotalLen As Integer = Len(s)
        If TotalLen > 14 Then Return -1

        Dim CurrentLine As Integer = 0
        Dim DecimalPoint As String = ""
        Dim iDecimal As Integer = 0
        For Loc = 1 To TotalLen
            If Mid(s, Loc, 1) = pubDecimalDivider Or Mid(s, Loc, 1) = pubNonCurrencyDecimalDivider Then
                iDecimal += 1
                CurrentLine = Loc
                DecimalPoint = Mid(s, Loc, 1)
            End If
        Next

        If iDecimal > 1 Then
            Return -1
        End If

        tmp = ""
        For ndx = 1 To TotalLen
            If ndx <> CurrentLine Then
                c = Mid(s, ndx, 1)
                If Char.IsDigit(c) Or c = "-" Then tmp += c
            Else
                tmp += DecimalPoint
            End If
        Next

        ' For "abc" the rebuilt text is empty, which is not numeric, so -1 is returned.
        If IsNumeric(tmp) Then
            Return CDec(tmp)
        Else
            Return -1
        End If

    End Function

    ''' <summary>
    ''' Strings longer than 14 characters give 0. Otherwise every comma is removed and a dollar sign
    ''' is removed only in the first position. For example, "$1,209" becomes "$1209" and then
    ''' "1209", giving 1209.
    ''' </summary>
    Public Function NumberCheckInteger(ByVal s As String) As Integer

        Dim Loc As Integer, ndx As Integer
        Dim TotalLen As Integer = Len(s)
        If TotalLen > 14 Then s = "0" : Return Nothing

        'first take out comas and dollar sign$
        For ndx = 1 To TotalLen
            Loc = InStr(ndx, s, ",")
            If Loc Then
                s = Left(s, Loc - 1) + Right(s, TotalLen - Loc)
                TotalLen -= 1
            End If
        Next

        ' A "$" anywhere other than the first character stays in, so "12$" is not numeric and
        ' gives 0.
        Loc = InStr(1, s, "$")
        If Loc = 1 Then
            s = Right(s, TotalLen - 1)
        End If

        ' CInt rounds half to even, so "2.5" gives 2 and "3.5" gives 4. Up to 14 digits can get
        ' through, and a value above the Integer range, such as "99999999999", makes CInt throw
        ' OverflowException.
        If IsNumeric(s) Then
            Dim Convint As Integer = CInt(s)
            Return Convint
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Returns the 1-based starting column that centres the text in a field y characters wide: y/2
    ''' minus half the text length, plus 1, rounded by Convert.ToInt32 (half to even). Text of
    ''' length 10 in width 40 starts at 16; length 5 gives 18.5, which rounds to 18. Results below 1
    ''' are raised to 1, so text wider than the field starts at the first column.
    ''' </summary>
    Public Function Midway(thestring As String, y As Decimal) As Integer
        Dim zstring As Decimal = Len(thestring) / 2
        If Convert.ToInt32(y / 2 - zstring + 1) < 1 Then
            Return 1
        Else
            Return Convert.ToInt32((y / 2 - zstring + 1))
        End If
    End Function

    '4.0.1.1
    '4.0.3.2
    Public Sub GetAllSYSVariables(whichVars As Byte)
        'whichVars=0                            'sys() variables
        'whichVars=1                            'pass() variables
        Dim ConnectionString As String
        Dim selectSQL As String
        ' The settings database path is the shared folder, then the training-mode prefix, then
        ' "RPOS.db3", then the busy-timeout suffix, so training mode reads and writes a different
        ' file.
        ConnectionString = pubConnectionWithFolder & pubTrainMode & "RPOS.db3" & pubConnectwithPassword

        'whichVars=2 this is for bytevars 94-99 only 
        If whichVars = 0 Then
            ' whichVars 0 loads the flag rows with Vsys 1 to 200 and 2 loads only rows 94 to 99.
            ' Any other value runs the 11000-range query, but only 1 has a branch that reads its
            ' rows.
            selectSQL = "SELECT * FROM Variables WHERE Vsys > 0 and Vsys <=200"
        ElseIf whichVars = 2 Then
            selectSQL = "SELECT * FROM Variables WHERE Vsys>=94 and Vsys<=99"
        Else
            selectSQL = "SELECT * FROM Variables WHERE Vsys >=11000 and Vsys < 11150"
        End If

        Dim SQLConnection As New SQLiteConnection(ConnectionString)
        Dim SelectCommand As New SQLiteCommand(selectSQL, SQLConnection)
        ' Open and ExecuteReader run before the Try, so a failure there goes straight to the
        ' caller with no message box, and OverWriteWithLocalVars is not called.
        SQLConnection.Open()

        Dim aReader As SQLiteDataReader = SelectCommand.ExecuteReader()
        Dim locVSys = 0
        Try
            'whichVars=0                            'sys() variables
            'whichVars=1                            'pass() variables
            'whichVars=2 this is for bytevars 94-99 only 
            If whichVars = 0 Then
                While aReader.Read()
                    locVSys = NulltoInteger(aReader.Item("Vsys"))
                    ' The Vsys number is used directly as the sys index, so row 94 goes into
                    ' sys(94).
                    sys(locVSys) = NullTobyte(aReader.Item("ByteVar"))
                End While
            ElseIf whichVars = 1 Then
                While aReader.Read()
                    locVSys = NulltoInteger(aReader.Item("Vsys"))
                    ' Subtracting 11000 makes rows 11000 to 11149 fill pass(0) to pass(149).
                    pass(locVSys - 11000) = NullTobyte(aReader.Item("ByteVar"))
                End While
            ElseIf whichVars = 2 Then
                While aReader.Read()
                    locVSys = NulltoInteger(aReader.Item("Vsys"))
                    sys(locVSys) = NullTobyte(aReader.Item("ByteVar"))
                End While
            End If
        Catch ex As Exception
            ' An exception in any row, such as a ByteVar above 255, stops reading the remaining
            ' rows; the message tag shows which loader failed.
            MessageBox.Show(ex.Message & vbNewLine & vbNewLine & "At:  RETwo-41 ", ErrTitle)
        Finally
            SelectCommand.Dispose()
            aReader.Close()
            SQLConnection.Close()
            ' Placed in Finally so the local overrides are always applied after the main load,
            ' even if reading failed, and even for whichVars 1, which touched only pass. Running
            ' them earlier would let the main load overwrite them.
            OverWriteWithLocalVars()
        End Try
    End Sub
    ''' <summary>
    ''' Reads rows 10201 to 10249 and copies each mapped one into a fixed sys slot, replacing
    ''' whatever GetAllSYSVariables put there. Rows 10228 and 10235 to 10249 match no branch and are
    ''' ignored.
    ''' </summary>
    Sub OverWriteWithLocalVars()
        Dim selectSQL As String = ""

        Dim ConnectionString As String = pubConnectionWithFolder & pubTrainMode & "RPOS.db3" & pubConnectwithPassword
        selectSQL = "SELECT * FROM Variables WHERE Vsys >=10201 and Vsys < 10250"

        Dim SQLConnection As New SQLiteConnection(ConnectionString)
        Dim SelectCommand As New SQLiteCommand(selectSQL, SQLConnection)
        SQLConnection.Open()

        Dim aReader As SQLiteDataReader = SelectCommand.ExecuteReader()
        Dim locVSys = 0
        Try
            While aReader.Read()
                locVSys = NulltoInteger(aReader.Item("Vsys"))

                If locVSys = 10201 Then
                    sys(9) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys >= 10202 And locVSys <= 10204 Then
                    ' Offset 10186 maps rows 10202 to 10204 onto sys(16) to sys(18).
                    sys(locVSys - 10186) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys = 10205 Then
                    sys(40) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys = 10206 Then
                    sys(41) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys = 10207 Then
                    sys(46) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys = 10208 Then
                    sys(47) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys = 10209 Then
                    sys(55) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys = 10210 Then
                    sys(56) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys = 10211 Then
                    sys(105) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys = 10212 Then
                    sys(107) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys = 10213 Then
                    sys(116) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys >= 10214 And locVSys <= 10227 Then
                    ' Offset 10094 maps rows 10214 to 10227 onto sys(120) to sys(133).
                    sys(locVSys - 10094) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys = 10229 Then
                    sys(57) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys = 10230 Then
                    sys(58) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys = 10231 Then
                    sys(59) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys = 10232 Then
                    sys(142) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys = 10233 Then
                    sys(143) = NullTobyte(aReader.Item("ByteVar"))
                ElseIf locVSys = 10234 Then
                    sys(144) = NullTobyte(aReader.Item("ByteVar"))
                End If
            End While

        Catch ex As Exception
            ' Reading stops at the first failing row, so overrides from rows after it are not
            ' applied; the tag separates this loader's errors from the main load's.
            MessageBox.Show(ex.Message & vbNewLine & vbNewLine & "At:  RETwo-42 ", ErrTitle)
        Finally
            SelectCommand.Dispose()
            aReader.Close()
            SQLConnection.Close()
        End Try
    End Sub

#End Region

End Module
