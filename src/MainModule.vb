Imports System.Data.SQLite
Imports System.IO
Imports System.Management.ManagementObjectSearcher
Imports System.ServiceModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports System.Management
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.Threading.Thread
Imports RegitExpress1.MainDB
Imports System.Net
Imports System.ComponentModel
Imports System.Runtime.Serialization.Formatters.Binary 'for serializing object
Imports System.Windows.Forms
Imports System.Net.Mail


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
    ''' <summary>
    ''' The arrays wpDes, wpProductNum and wpQuantity run in parallel and are read at indices 1
    ''' through LinesInTrans, so index 0 is never printed.
    ''' </summary>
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
    ''' <summary>
    ''' Entries 0 and 1 are placed before the date line and the time line of the pick list.
    ''' </summary>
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
    ''' Added to the end of every connection string to the shared databases. It carries the SQLite
    ''' busy_timeout setting, which makes a connection wait up to 1000 ms on a locked database
    ''' instead of failing at once. Changing Retrys does not change this literal.
    ''' </summary>
    Public Const pubConnectWithBusyTimeout As String = ";busy_timeout=1000" 'Retrys 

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
    ''' <summary>
    ''' A table of byte settings read by position; this module reads 105, 116, 120, 121 to 125, and
    ''' 127.
    ''' </summary>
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
    Return Format(data, "yyyy-MM-dd")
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
            Return ""
        End If
        Return Trim(anyString.ToString)
    End Function

    ''' <summary>
    ''' Same DBNull handling as NulltoEmpty, but keeps surrounding spaces, for fields whose padding
    ''' matters.
    ''' </summary>
    Public Function NulltoEmptyNoTrim(ByVal anyString As Object) As String

        If IsDBNull(anyString) Then
            Return ""
        End If
        Return anyString.ToString
    End Function

    ''' <summary>
    ''' DBNull gives 0; other values go through Convert.ToDecimal, which throws for text that cannot
    ''' be parsed, so only database values or numbers should be passed in.
    ''' </summary>
    Public Function NullToDecimal(ByVal anyValue As Object) As Decimal

        If IsDBNull(anyValue) Then
            Return 0.0D
        End If

        Return Convert.ToDecimal(anyValue)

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
            Return 0
        End If
        Return Convert.ToByte(anyValue)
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
        For Loc As Integer = 1 To TotalLen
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
            Return CInt(s)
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
        Dim halfLength As Decimal = Len(thestring) / 2
        If Convert.ToInt32(y / 2 - halfLength + 1) < 1 Then
            Return 1
        Else
            Return Convert.ToInt32((y / 2 - halfLength + 1))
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
        ConnectionString = pubConnectionWithFolder & pubTrainMode & "RPOS.db3" & pubConnectWithBusyTimeout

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
        Dim aReader As SQLiteDataReader = Nothing
        Dim locVSys = 0
        Try
            ' A failure to open or query is shown like a failing row, and Finally still closes.
            SQLConnection.Open()
            aReader = SelectCommand.ExecuteReader()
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
            If aReader IsNot Nothing Then aReader.Close()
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

        Dim ConnectionString As String = pubConnectionWithFolder & pubTrainMode & "RPOS.db3" & pubConnectWithBusyTimeout
        selectSQL = "SELECT * FROM Variables WHERE Vsys >=10201 and Vsys < 10250"

        Dim SQLConnection As New SQLiteConnection(ConnectionString)
        Dim SelectCommand As New SQLiteCommand(selectSQL, SQLConnection)
        Dim aReader As SQLiteDataReader = Nothing
        Dim locVSys = 0
        Try
            SQLConnection.Open()
            aReader = SelectCommand.ExecuteReader()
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
            If aReader IsNot Nothing Then aReader.Close()
            SQLConnection.Close()
        End Try
    End Sub

#End Region




#Region "Publics"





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
        Dim databasename As String = pubConnectionWithFolder & pubTrainMode & "RPOS.db3" & pubConnectWithBusyTimeout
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


        Dim locVSys As Integer = 0
        Try
            While reader.Read
                locVSys = NulltoInteger(reader("Vsys"))

                If locVSys >= 10001 And locVSys <= 10006 Then
                    ' Vsys 10001 to 10006 map to indexes 7 to 12, e.g. 10003 lands in wpwptend(9),
                    ' so the array must reach index 12.
                    wpwptend(locVSys - 9994) = NulltoEmpty(reader("StringVar"))

                ElseIf locVSys = 10007 Then
                    pubTNumInteger = NulltoInteger(reader("IntegerVar"))
                    ' GetNextTransNumber later steps up or down from this loaded value.
                    TNumString = pubTNumInteger.ToString
                ElseIf locVSys = 10250 Then
                    ' Leading and trailing spaces are kept, but text made only of whitespace is
                    ' collapsed to an empty string.
                    pubScrollingText = NulltoEmptyNoTrim(reader("StringVar"))
                    If Trim(pubScrollingText) = "" Then
                        pubScrollingText = ""
                    End If
                ElseIf locVSys = 10251 Then
                    pubScrollSpeed = NulltoInteger(reader("IntegerVar"))

                ElseIf locVSys >= 10010 And locVSys <= 10015 Then
                    ' Vsys 10010 to 10015 fill wpinvoice(0) to (5); RePrint prints indexes 0 to 3
                    ' as header lines.
                    wpinvoice(locVSys - 10010) = reader("StringVar")
                ElseIf locVSys = 10252 Then
                    pubAlternateFontSize = NullToDecimal(reader("DecimalVar"))
                ElseIf locVSys >= 10253 And locVSys <= 10258 Then
                    ' 10253 to 10258 fill RegitColors(0) to (5); index 0 is tested after the loop
                    ' to decide whether defaults are needed.
                    RegitColors(locVSys - 10253) = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys >= 10263 And locVSys <= 10264 Then
                    ' 10263 and 10264 fill TouchColors(0) and (1).
                    TouchColors(locVSys - 10263) = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10261 Then
                    pubBinaryFileExtension = NulltoInteger(reader("IntegerVar"))

                ElseIf locVSys = 10259 Then
                    pubshow1 = NulltoEmptyNoTrim(reader("StringVar"))
                ElseIf locVSys = 10260 Then
                    pubshow2 = NulltoEmptyNoTrim(reader("StringVar"))

                ElseIf locVSys = 10026 Then
                    pubTax1Long = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10027 Then
                    pubTax2Long = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10028 Then
                    pubTax3Long = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10029 Then
                    pubTax1OnOff = NulltoInteger(reader("IntegerVar"))
                ElseIf locVSys = 10030 Then
                    pubTax2OnOff = NulltoInteger(reader("IntegerVar"))
                ElseIf locVSys = 10031 Then
                    pubTax3OnOff = NulltoInteger(reader("IntegerVar"))
                ElseIf locVSys = 10032 Then
                    pubTax1Round = NulltoInteger(reader("IntegerVar"))
                ElseIf locVSys = 10033 Then
                    pubTax2Round = NulltoInteger(reader("IntegerVar"))
                ElseIf locVSys = 10034 Then
                    pubTax3Round = NulltoInteger(reader("IntegerVar"))
                ElseIf locVSys = 10035 Then
                    pubMinimumTax1 = NullToDecimal(reader("DecimalVar"))
                ElseIf locVSys = 10036 Then
                    pubMinimumTax2 = NullToDecimal(reader("DecimalVar"))
                ElseIf locVSys = 10037 Then
                    pubMinimumTax3 = NullToDecimal(reader("DecimalVar"))
                ElseIf locVSys = 10038 Then
                    pubTax1Rate = NullToDecimal(reader("DecimalVar"))
                ElseIf locVSys = 10039 Then
                    pubTax2Rate = NullToDecimal(reader("DecimalVar"))
                ElseIf locVSys = 10040 Then
                    pubTax3Rate = NullToDecimal(reader("DecimalVar"))
                ElseIf locVSys = 10041 Then
                    pubTax2Apply = NulltoInteger(reader("IntegerVar"))
                ElseIf locVSys = 10042 Then
                    pubTax3Apply = NulltoInteger(reader("IntegerVar"))


                ElseIf locVSys = 10043 Then
                    pubDMSRsequence = NulltoInteger(reader("IntegerVar"))
                ElseIf locVSys = 10044 Then
                    pubRegistrationNo = NulltoEmpty(reader("StringVar"))
                    ' Both fields come from the same row: the text from StringVar and the count
                    ' from ByteVar.
                    pubTimesAccessed = NullTobyte(reader("ByteVar"))


                ElseIf locVSys = 10045 Then
                    pubMWSiteID = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10046 Then
                    pubMWCertName = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10047 Then
                    pubMWKey = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10048 Then
                    pubMWStoreName = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10049 Then
                    ' Stored with the prefix already attached, e.g. a StringVar of 50 yields "Max
                    ' Database Size=50".
                    pubMaxSizeProducts = "Max Database Size=" & NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10050 Then
                    pubMaxSizeHistory = "Max Database Size=" & NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10051 Then
                    pubMaxSizeReceipts = "Max Database Size=" & NulltoEmpty(reader("StringVar"))


                ElseIf locVSys >= 10052 And locVSys <= 10061 Then
                    ' 10052 to 10061 fill indexes 0 to 9, so ten elements are needed.
                    pubStatementDefaults(locVSys - 10052) = NulltoEmpty(reader("StringVar"))

                ElseIf locVSys = 10062 Then
                    pubBackup2 = NulltoEmpty(reader("StringVar"))

                ElseIf locVSys >= 10063 And locVSys <= 10078 And sys(111) = 1 Then

                    ' Taken only when sys(111) is 1; otherwise the row matches no branch and is
                    ' skipped. 10063 to 10078 fill indexes 0 to 15.
                    pubRcptWords(locVSys - 10063) = NulltoEmpty(reader("StringVar"))

                ElseIf locVSys = 10079 Then
                    pubSavedTransNum = NulltoInteger(reader("IntegerVar"))
                ElseIf locVSys >= 10080 And locVSys <= 10087 And sys(33) = 1 Then
                    ' Same rule with sys(33); 10080 to 10087 fill indexes 0 to 7.
                    pubMonitorWords(locVSys - 10080) = NulltoEmpty(reader("StringVar"))

                ElseIf locVSys = 10089 Then
                    pubSMTP = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10090 Then
                    pubAuthenticationName = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10091 Then
                    pubAuthenticationPassword = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10092 Then
                    pubFromEmailAddress = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10093 Then
                    pubEmailSubject = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10094 Then
                    pubMessageOut = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10095 Then
                    pubToEmailAddress = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10099 Then
                    ' Denominations come from two Vsys groups, 10099 to 10101 and 10500 to 10502,
                    ' into the same three slots; the query has no ORDER BY, so whichever row the
                    ' reader returns later decides the value.
                    pubDenominations(0) = NullToDecimal(reader("DecimalVar"))
                ElseIf locVSys = 10100 Then
                    pubDenominations(1) = NullToDecimal(reader("DecimalVar"))
                ElseIf locVSys = 10101 Then
                    pubDenominations(2) = NullToDecimal(reader("DecimalVar"))
                ElseIf locVSys = 10262 Then
                    PubLocalMMImage = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10297 Then
                    pubReceiptPrinter = NulltoEmpty(reader("StringVar"))
                    ' The trimmed name is what RePrint passes to SetDefaultSystemPrinter.
                    pubReceiptPrinter = Trim(pubReceiptPrinter)
                ElseIf locVSys = 10298 Then
                    pubReportPrinter = NulltoEmpty(reader("StringVar"))
                    pubReportPrinter = Trim(pubReportPrinter)

                ElseIf locVSys = 10500 Then
                    pubDenominations(0) = NullToDecimal(reader("DecimalVar"))
                ElseIf locVSys = 10501 Then
                    pubDenominations(1) = NullToDecimal(reader("DecimalVar"))
                ElseIf locVSys = 10502 Then
                    pubDenominations(2) = NullToDecimal(reader("DecimalVar"))
                ElseIf locVSys = 10503 Then
                    ' 10503 to 10506 fill pubOrderWords(0) to (3).
                    pubOrderWords(0) = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10504 Then
                    pubOrderWords(1) = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10505 Then
                    pubOrderWords(2) = NulltoEmpty(reader("StringVar"))
                ElseIf locVSys = 10506 Then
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
        Dim databasename As String = pubConnectionWithFolder & pubTrainMode & "RPOS.db3" & pubConnectWithBusyTimeout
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
        Dim eachline As String

        Dim retstring As String = ""
        eachline = ""
        Dim ctr As Integer = 0

        ' Opened before the Try, so a missing file throws to the caller instead of showing the
        ' message box.
        Dim sr As StreamReader = New StreamReader(GetLocalPlusFolderandSlash() & "temprcpt.api") 'Pass the file path and the file name to the StreamReader constructor
        Try
            retstring = ""

            While eachline IsNot Nothing
                eachline = sr.ReadLine()
                retstring = retstring & eachline & vbCrLf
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
        Dim selectSQL As String = ""
        Dim databasename As String
        Dim reader As SQLiteDataReader
        Dim i As Integer
        Dim pieces(9) As String
        Dim lastPiece As Integer = 0


        ' Set on every call, whatever What is.
        pubInternationalTnum = ReceiptNumber

        '0=Receipt
        '1=Get Extension
        '2=TransDate
        If What = 1 Then
            selectSQL = "SELECT PastTFileExtension, PastTransLocation,PastPCName FROM SavedTransInfo WHERE TransNumber = @TransNumber"
        Else
            selectSQL = "SELECT * FROM ReceiptCopys WHERE TransNumber = @TransNumber"
        End If
        databasename = pubConnectionWithFolder & pubTrainMode & "Receipts.db3" & pubConnectWithBusyTimeout

        dbconx = New SQLiteConnection(databasename)
        dbcmd = New SQLiteCommand(selectSQL, dbconx)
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
                    pieces(i) = ""
                Next
                While reader.Read
                    ' Each row is one piece placed by its Sequence value; a Sequence above 9 is
                    ' outside pieces and ends in the Catch.
                    i = reader("Sequence")
                    pieces(i) = reader("ReceiptInfo")


                    If i > lastPiece Then lastPiece = i
                End While
                ' Pieces 1 up to the highest Sequence seen are appended to pieces(0) in order, e.g.
                ' rows with Sequence 2 "B" and 1 "A" give lastPiece = 2 and "AB". With no rows
                ' lastPiece stays 0 and the result is empty.
                For i = 1 To lastPiece
                    pieces(0) = pieces(0) & pieces(i)
                Next i
                Return pieces(0)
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
            pr.FontSize = pubAlternateFontSize
        ElseIf sys(116) = 3 Then
            pr.FontBold = True
            pr.FontSize = pubAlternateFontSize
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

            Dim logoPath As String = System.IO.Path.Combine(LocalPath, "poslogo.bmp")
            Dim logo As System.Drawing.Bitmap = New System.Drawing.Bitmap(logoPath)
            ' With ScaleMode 3 the Printer measures in pixels, so the left offset is 4 pixels per
            ' unit of sys(130), e.g. 10 gives 40; sys(129) blank lines follow the image.
            Dim logoLeft As Integer = 4 * sys(130)
            pr.ScaleMode = 3
            pr.PaintPicture(logo, logoLeft, 0, , , , , , )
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
            pr.Print(TAB(getBCSpace(PassBackFromFormString2)), "*" & PassBackFromFormString2 & "*")
            pr.FontName = "Courier New"
            pr.FontSize = sizetmp
        End If

        ' sys(105) sets the feed: sys(105) - 1 blank lines and a final dot, e.g. 4 gives three
        ' blanks and a dot; 0 gives nothing.
        For i = 1 To sys(105) - 1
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





    Public LinesInTrans As Integer

    ''' <summary>
    ''' Used as the font size only when sys(116) is 2 or 3.
    ''' </summary>
    Public pubAlternateFontSize As Decimal

    ''' <summary>
    ''' GetLocation joins this value, pubTrainMode and "Inventory.db3" directly, with no separator
    ''' added between them.
    ''' </summary>
    Public pubConnectionWithFolder As String
    '***************************************************************************
    Public pubReceiptPrinter As String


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
                ' Code "A12", description "Widget" and quantity 3 give "A12-Widget-3".
                Dim itemLine = wpProductNum(X) & "-" & wpDes(X) & "-" & wpQuantity(X)
                ' A line over the limit puts the code on its own line, and the remainder is not
                ' cut.
                If Len(itemLine) > PrintLen Then itemLine = wpProductNum(X) & vbCr & wpDes(X) & "-" & wpQuantity(X)
                ls.Print(itemLine)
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
        Dim location As String = ""
        Dim DRead As SQLiteDataReader
        Dim SQLStatement As String

        connString = pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout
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


            location = NulltoEmpty(DRead("Location"))
            location = Trim(location)


            Return location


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


    ''' <summary>
    ''' Copies one group of in-memory settings, chosen by WhichOnes (0 to 14), into rows of the
    ''' Variables table, each row keyed by its Vsys number. Every row is written with one UPDATE
    ''' that sets all four value columns: the setting goes into the column that suits its type, and
    ''' the other three are reset to 0 or an empty string. All commands of a call run in one
    ''' transaction on a connection opened here, so a group is saved whole or not at all. Callers
    ''' must fill the arrays and pub variables of the chosen group first.
    ''' </summary>
    Public Sub PutCRVariables(ByVal WhichOnes As Byte)
        Dim DBCmd As SQLiteCommand
        Dim CntConn As SQLiteConnection
        Dim ConstStr As String
        Dim SQLString As String
        ' Only group 8 also rewrites VName. All other groups leave the name column as stored and
        ' match rows by Vsys alone. Because the statement is an UPDATE, a Vsys with no existing
        ' row stays absent: the command affects zero rows and raises no error, so rows must
        ' already exist for this to store anything.
        If WhichOnes = 8 Then
            SQLString = "UPDATE Variables Set VName=@VName,ByteVar=@ByteVar,IntegerVar=@IntegerVar, DecimalVar=@DecimalVar, StringVar = @StringVar WHERE Vsys = @Vsys"
        Else
            SQLString = "UPDATE Variables Set ByteVar=@ByteVar,IntegerVar=@IntegerVar, DecimalVar=@DecimalVar, StringVar = @StringVar WHERE Vsys = @Vsys"
        End If
        ' The file name is pubTrainMode placed directly in front of "RPOS.db3", after
        ' pubConnectionWithFolder, so changing pubTrainMode before the call switches which
        ' database file these settings are written to.
        ConstStr = pubConnectionWithFolder & pubTrainMode & "RPOS.db3" & pubConnectWithBusyTimeout
        CntConn = New SQLiteConnection(ConstStr)
        ' Open and BeginTransaction sit outside the Try. A failure to open the file or start the
        ' transaction goes straight to the caller, without the message box and without the Finally
        ' below.
        CntConn.Open()
        Dim DBtrans As SQLiteTransaction
        ' Every UPDATE below runs in this transaction through the shared connection. The whole
        ' group is committed once at the end rather than each UPDATE committing on its own, which
        ' matters for group 2 with its 203 rows.
        DBtrans = CntConn.BeginTransaction
        Try
            ' i serves as the loop counter for most groups. In group 2 it also holds a Vsys number
            ' computed from j.
            Dim i As Integer
            'Cashier Variables
            If WhichOnes = 0 Then
                ' Vsys 10205 and 10206 take sys(40) and sys(41), since 10205 - 10165 = 40. Group 2
                ' writes the same two sys entries to the same two rows, so saving either group
                ' stores them.
                For i = 10205 To 10206
                    ' A new command is built for each row and disposed right after it runs. The
                    ' parameters are named, so the order of the AddWithValue calls has no effect,
                    ' and the groups below add them in differing orders.
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(i - 10165))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
                ' The scrolling text goes into StringVar of row 10250. The speed in 10251 needs
                ' its own command because it uses a different value column.
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10250)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", pubScrollingText)
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()

                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10251)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                ' The scroll speed is kept in IntegerVar of 10251, next to the text in 10250.
                ' ByteVar, DecimalVar and StringVar of this row become 0, 0 and "".
                DBCmd.Parameters.AddWithValue("@IntegerVar", pubScrollSpeed)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()

                ' RegitColors(0) to RegitColors(5) go as text to Vsys 10253 through 10258, so the
                ' array needs at least six entries. A shorter array throws here and rolls back the
                ' whole group, including rows already updated above.
                For i = 0 To 5
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 10253 + i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", RegitColors(i))
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
                ' TouchColors(0) and TouchColors(1) go to 10263 and 10264. Row 10262 between the
                ' two colour runs is written only by group 12, and 10259 to 10260 only by group 4.
                For i = 0 To 1
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 10263 + i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", TouchColors(i))
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
                ' Row 10261 sits inside the colour block, but pubBinaryFileExtension is stored in
                ' IntegerVar, not StringVar, so whatever reads this row must look in that column.
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10261)
                DBCmd.Parameters.AddWithValue("@IntegerVar", pubBinaryFileExtension)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                ' The receipt and report printer names go into StringVar of 10297 and 10298, the
                ' last two rows of group 0 and outside its 10250–10264 block.
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10297)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", pubReceiptPrinter)
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10298)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", pubReportPrinter)
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
            ElseIf WhichOnes = 1 Then
                ' Group 1 maps pass(0) through pass(150) onto Vsys 11000 through 11150, 151 rows
                ' in ByteVar. For example, Vsys 11042 gets pass(42). pass must hold at least 151
                ' entries or the group rolls back.
                For i = 11000 To 11150
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", pass(i - 11000))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
            ElseIf WhichOnes = 2 Then
                ' Group 2 first writes sys(i) to Vsys i for the runs 1–8, 10–15, 19–39, 42–45,
                ' 48–54, 57–104, 106, 117–119 and 134–200, which is 165 rows, so sys needs at
                ' least 201 entries. Most indices skipped by these runs are copied into the block
                ' starting at 10201 further down.
                For i = 1 To 8
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(i))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
                For i = 10 To 15
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(i))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
                ' This run includes sys(32), which is written again at the end of the group to row
                ' 10228.
                For i = 19 To 39
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(i))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
                For i = 42 To 45
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(i))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
                For i = 48 To 54
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(i))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
                ' This run includes sys(57) to sys(59). They are copied again to 10229 through
                ' 10231 below, so each of those three values ends up in two rows.
                For i = 57 To 104
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(i))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
                ' Index 106 is written on its own because its neighbours, 105 and 107, go to 10211
                ' and 10212 instead of their own Vsys rows.
                i = 106
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", i)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", sys(i))
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                For i = 117 To 119
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(i))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
                ' This run includes sys(142) to sys(144), which are also copied to 10232 through
                ' 10234 at the end of the group.
                For i = 134 To 200
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(i))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
                ' Row 10062 holds pubBackup2 as text. It lies just after the statement defaults of
                ' group 9 (10052–10061) but is saved with group 2.
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10062)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", pubBackup2)
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                ' pubDenominations(0) to pubDenominations(2) go into DecimalVar of 10500 through
                ' 10502. Group 14 writes from 10503 onward, so the two groups share one numbering
                ' run without overlapping.
                For i = 0 To 2
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 10500 + i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", pubDenominations(i))
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
                ' From here, sys entries left out of the direct runs are copied into a continuous
                ' block starting at 10201. j holds the sys index and i the Vsys number, and each
                ' run uses its own offset so that the block has no holes.
                Dim j As Integer
                ' sys(9) goes to 10201, the first row of the block.
                i = 10201
                j = 9
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                ' 16 + 10186 = 10202, so sys(16) to sys(18) fill 10202 through 10204.
                For j = 16 To 18
                    i = j + 10186
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next j
                ' 40 + 10165 = 10205, so sys(40) and sys(41) fill 10205 and 10206. These are the
                ' same rows, from the same entries, that group 0 writes.
                For j = 40 To 41
                    i = j + 10165
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next j
                ' 46 + 10161 = 10207, so sys(46) and sys(47) fill 10207 and 10208.
                For j = 46 To 47
                    i = j + 10161
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next j
                ' 55 + 10154 = 10209, so sys(55) and sys(56) fill 10209 and 10210.
                For j = 55 To 56
                    i = j + 10154
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next j
                ' sys(105) goes to 10211, sys(107) to 10212 and sys(116) to 10213. Each is a
                ' single row because its neighbours in sys are handled elsewhere. sys(108) to
                ' sys(115) and sys(0) are not written by any part of this group.
                i = 10211
                j = 105
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                i = 10212
                j = 107
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", i)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                i = 10213
                j = 116
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", i)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                ' 120 + 10094 = 10214 and 133 + 10094 = 10227, so sys(120) to sys(133) fill 10214
                ' through 10227. This leaves the block gapless from 10201.
                For j = 120 To 133
                    i = j + 10094
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next j

                ' Rows 10228 to 10234 take sys(32), sys(57), sys(58), sys(59), sys(142), sys(143)
                ' and sys(144) in that order. Unlike the block above, all seven entries were
                ' already written to their own Vsys rows by the direct runs, so each value is
                ' stored twice, and both copies change only when group 2 is saved.
                i = 10228
                j = 32
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", i)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                i = 10229
                j = 57
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", i)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                i = 10230
                j = 58
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", i)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                i = 10231
                j = 59
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", i)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                i = 10232
                j = 142
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", i)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                i = 10233
                j = 143
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", i)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                i = 10234
                j = 144
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", i)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", sys(j))
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
            ElseIf WhichOnes = 3 Then
                    ' Group 3 saves only sys(12) to Vsys 12, the same row group 2 writes. This
                    ' stores that one value without rewriting the other 202 rows of group 2.
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 12)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", sys(12))
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
            ElseIf WhichOnes = 4 Then
                ' Group 4 starts with pubshow1 and pubshow2 as text in rows 10259 and 10260, which
                ' lie between the colour rows of group 0.
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10259)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", pubshow1)
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10260)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", pubshow2)
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()

                ' The tax settings follow in sets of three rows, one per tax in the order 1, 2, 3.
                ' Long names go as text in 10026–10028, on/off in IntegerVar of 10029–10031,
                ' rounding in IntegerVar of 10032–10034, minimums in DecimalVar of 10035–10037,
                ' and rates in DecimalVar of 10038–10040.
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10026)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", pubTax1Long)
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10027)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", pubTax2Long)
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10028)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", pubTax3Long)
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10029)
                DBCmd.Parameters.AddWithValue("@IntegerVar", pubTax1OnOff)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10030)
                DBCmd.Parameters.AddWithValue("@IntegerVar", pubTax2OnOff)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10031)
                DBCmd.Parameters.AddWithValue("@IntegerVar", pubTax3OnOff)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10032)
                DBCmd.Parameters.AddWithValue("@IntegerVar", pubTax1Round)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10033)
                DBCmd.Parameters.AddWithValue("@IntegerVar", pubTax2Round)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10034)
                DBCmd.Parameters.AddWithValue("@IntegerVar", pubTax3Round)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10035)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", pubMinimumTax1)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10036)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", pubMinimumTax2)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10037)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", pubMinimumTax3)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10038)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", pubTax1Rate)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10039)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", pubTax2Rate)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10040)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", pubTax3Rate)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                ' Only taxes 2 and 3 have an apply value here, in IntegerVar of 10041 and 10042.
                ' Tax 1 has no such row in this group.
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10041)
                DBCmd.Parameters.AddWithValue("@IntegerVar", pubTax2Apply)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10042)
                DBCmd.Parameters.AddWithValue("@IntegerVar", pubTax3Apply)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
            ElseIf WhichOnes = 5 Then
                ' Group 5 writes wpinvoice(0) to wpinvoice(5) as text to 10010 through 10015, so
                ' the array needs at least six entries.
                For i = 0 To 5
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 10010 + i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", wpinvoice(i))
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
                ' pubAlternateFontSize is kept in DecimalVar of 10252. That row lies inside the
                ' 10250–10264 block otherwise filled by group 0, yet it is saved only with group
                ' 5.
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10252)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                DBCmd.Parameters.AddWithValue("@DecimalVar", pubAlternateFontSize)
                DBCmd.Parameters.AddWithValue("@StringVar", "")
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
            ElseIf WhichOnes = 6 Then
                ' The loop runs over array indices 8 to 12, not from zero. wpwptend(8) through
                ' wpwptend(12) go to 9994 + 8 = 10002 through 9994 + 12 = 10006, so entries below
                ' index 8 are not saved by this group.
                For i = 8 To 12
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 9994 + i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", wpwptend(i))
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
            ElseIf WhichOnes = 7 Then
                ' Group 7 stores two values in the one row 10044: pubTimesAccessed in ByteVar and
                ' pubRegistrationNo in StringVar. They are always written together, and IntegerVar
                ' and DecimalVar of the row are zeroed.
                DBCmd = New SQLiteCommand(SQLString, CntConn)
                DBCmd.Parameters.AddWithValue("@Vsys", 10044)
                DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                DBCmd.Parameters.AddWithValue("@ByteVar", pubTimesAccessed)
                DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                DBCmd.Parameters.AddWithValue("@StringVar", pubRegistrationNo)
                DBCmd.ExecuteNonQuery()
                DBCmd.Dispose()
            ElseIf WhichOnes = 8 Then
                    ' Group 8 is the only one whose SQL sets VName. Each of rows 10045 to 10048
                    ' gets its name column rewritten with the fixed text passed here, as well as
                    ' its value in StringVar. No other group binds @VName.
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@VName", "MWSiteID")
                    DBCmd.Parameters.AddWithValue("@Vsys", 10045)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", pubMWSiteID)
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@VName", "MWCertName")
                    DBCmd.Parameters.AddWithValue("@Vsys", 10046)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", pubMWCertName)
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@VName", "MWKey")
                    DBCmd.Parameters.AddWithValue("@Vsys", 10047)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", pubMWKey)
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@VName", "MWStoreName")
                    DBCmd.Parameters.AddWithValue("@Vsys", 10048)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", pubMWStoreName)
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
            ElseIf WhichOnes = 9 Then
                ' Group 9 writes pubStatementDefaults(0) to pubStatementDefaults(9) to 10052
                ' through 10061. Row 10062 right after them belongs to group 2.
                For i = 0 To 9
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 10052 + i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", pubStatementDefaults(i))
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                Next i
            ElseIf WhichOnes = 10 Then
                    ' Group 10 writes pubRcptWords(0) to pubRcptWords(15) to 10063 through 10078,
                    ' so the array needs at least 16 entries.
                    For i = 0 To 15
                        DBCmd = New SQLiteCommand(SQLString, CntConn)
                        DBCmd.Parameters.AddWithValue("@Vsys", 10063 + i)
                        DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                        DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                        DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                        DBCmd.Parameters.AddWithValue("@StringVar", pubRcptWords(i))
                        DBCmd.ExecuteNonQuery()
                        DBCmd.Dispose()
                    Next i
                ElseIf WhichOnes = 11 Then
                    ' Group 11 is a single row: pubSavedTransNum goes into IntegerVar of 10079,
                    ' between the receipt words ending at 10078 and the monitor words starting at
                    ' 10080.
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 10079)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", pubSavedTransNum)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", "")
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                ElseIf WhichOnes = 12 Then
                    ' pubMonitorWords(0) to pubMonitorWords(7) go to 10080 through 10087. Row
                    ' 10088 is not written by any group in this method.
                    For i = 0 To 7
                        DBCmd = New SQLiteCommand(SQLString, CntConn)
                        DBCmd.Parameters.AddWithValue("@Vsys", 10080 + i)
                        DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                        DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                        DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                        DBCmd.Parameters.AddWithValue("@StringVar", pubMonitorWords(i))
                        DBCmd.ExecuteNonQuery()
                        DBCmd.Dispose()
                    Next i
                    ' PubLocalMMImage goes into StringVar of 10262. That row sits between the two
                    ' colour runs of group 0 but is saved only with group 12.
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 10262)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", PubLocalMMImage)
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                ElseIf WhichOnes = 13 Then
                    ' Group 13 writes seven e-mail settings, each as text in its own row, from
                    ' 10089 (pubSMTP) through 10095 (pubToEmailAddress) in the order shown below.
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 10089)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", pubSMTP)
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 10090)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", pubAuthenticationName)
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 10091)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", pubAuthenticationPassword)
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 10092)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", pubFromEmailAddress)
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 10093)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", pubEmailSubject)
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 10094)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", pubMessageOut)
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 10095)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", pubToEmailAddress)
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                ElseIf WhichOnes = 14 Then
                    ' Group 14 writes pubOrderWords(0) to pubOrderWords(3) to 10503 through 10506,
                    ' directly after the denominations that group 2 keeps in 10500 to 10502.
                    For i = 0 To 3
                    DBCmd = New SQLiteCommand(SQLString, CntConn)
                    DBCmd.Parameters.AddWithValue("@Vsys", 10503 + i)
                    DBCmd.Parameters.AddWithValue("@IntegerVar", 0)
                    DBCmd.Parameters.AddWithValue("@ByteVar", 0)
                    DBCmd.Parameters.AddWithValue("@DecimalVar", 0)
                    DBCmd.Parameters.AddWithValue("@StringVar", pubOrderWords(i))
                    DBCmd.ExecuteNonQuery()
                    DBCmd.Dispose()
                    Next i
                End If
            ' Commit is reached only when every UPDATE of the chosen group succeeded. A WhichOnes
            ' outside 0 to 14 arrives here with no commands run and commits an empty transaction.
            DBtrans.Commit()
        Catch excep As Exception
            ' Any exception from binding or running a command, such as an index past the end of
            ' one of the arrays, lands here. The error text is shown with the fixed tag "RETwo-47"
            ' under ErrTitle and is not rethrown, so the caller gets no signal that the group was
            ' not saved. The box is modal, so the rollback below runs only after the user closes
            ' it.
            MessageBox.Show(excep.Message & vbCrLf & vbCrLf & "At:  RETwo-47 ", ErrTitle)
            ' Rollback undoes every row already updated in this call. A failure partway through
            ' group 2 therefore leaves all 203 of its rows as they were.
            DBtrans.Rollback()
        Finally
            ' Close runs whether the group was committed or rolled back, releasing the database
            ' file before the next call opens it again.
            CntConn.Close()
        End Try

    End Sub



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
        RGBToColor(RegitColors(0))
        MainCR.Label9.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.Label10.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.Label12.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        RGBToColor(RegitColors(1))
        MainCR.TextBox1.BackColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.Panel3.BackColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.DataGridView1.RowsDefaultCellStyle.SelectionBackColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        RGBToColor(RegitColors(2))
        MainCR.Label5.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.Label6.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.Label7.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.Label8.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        MainCR.DataGridView1.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        RGBToColor(RegitColors(4))
        MainCR.DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        RGBToColor(RegitColors(5))
        MainCR.DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        If sys(40) = 2 Then MainCR.AddButtons()
    End Sub
    ''' <summary>
    ''' Parses a scheme string into RGBAnswer. Alpha is always set to 255 and never read from the
    ''' string. For each of R, G and B, the digit after the marker is taken, then up to two more
    ''' digits until the terminator appears. "R=77," gives 7, then 7 (not a comma), then the comma,
    ''' so the result is 77. "B=219]" takes three digits without checking the fourth character.
    ''' </summary>
    Public Function RGBToColor(ByVal colorText As String) As Integer
        Dim digits As String = ""
        Dim nextChar As String = ""
        Dim markerAt As Integer
        Dim markers() As String = {"noA", "R=", "G=", "B="}
        Dim terminators() As String = {"none", ",", ",", "]"}
        RGBAnswer(0) = 255
        RGBAnswer(1) = 0
        RGBAnswer(2) = 0
        RGBAnswer(3) = 0
        ' Any failure resets all three components to 0, so the caller gets opaque black. This
        ' includes an empty string, a missing marker (InStr gives 0 and the letter "o" of "Color"
        ' is read), or a non-digit. Components must end up 0 to 255, because Color.FromArgb
        ' rejects anything else.
        Try
            For component As Byte = 1 To 3
                markerAt = InStr(colorText, markers(component))
                digits = Mid(colorText, markerAt + 2, 1)
                nextChar = Mid(colorText, markerAt + 3, 1)
                If nextChar = terminators(component) Then
                    RGBAnswer(component) = Convert.ToInt32(digits)
                Else
                    digits = digits & nextChar
                    nextChar = Mid(colorText, markerAt + 4, 1)
                    If nextChar = terminators(component) Then
                        RGBAnswer(component) = Convert.ToInt32(digits)
                    Else
                        digits = digits & nextChar
                        RGBAnswer(component) = Convert.ToInt32(digits)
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
    Public Function ConvertToRGBString(ByVal colorText As String) As String
        Dim position As Integer
        Dim colorName As String
        Try
            ' The prefix test is exact, including the space before the bracket and the case of
            ' every letter.
            If Left(colorText, 9) = "Color [A=" Then
                Return colorText
            Else
                colorText = Trim(colorText)
                position = InStr(colorText, "[")
                ' Takes the text between the first "[" and the last character. For "Color [Red]",
                ' the position is 7, Mid returns "Red]" and Left drops the bracket, leaving "Red".
                ' FromName then yields R=255, G=0, B=0. An unknown name makes FromName return zero
                ' components, giving R=0, G=0, B=0.
                colorName = Mid(colorText, position + 1, colorText.Length - position)
                colorName = Left(colorName, colorName.Length - 1)
                Dim myColor As System.Drawing.Color = Color.FromName(colorName)
                Dim r As Byte = myColor.R
                Dim g As Byte = myColor.G
                Dim B As Byte = myColor.B
                ' Alpha is written as 255 whatever the named colour's alpha is, which matches what
                ' RGBToColor assumes.
                Return "Color [A=255, R=" & r.ToString & ", G=" & g.ToString & ", B=" & B.ToString & "]"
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
        Dim F, i As Integer
        Dim recordStart As Int64
        Dim packedType As Integer
        Dim fileName As String = ""

        Dim IsEnglish As Byte = 0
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
                    fileName = PassBackFromFormString
                    recordStart = 1
                Else
                    recordStart = PubBinaryLocation
                    fileName = "TranFile" & pubBinaryPCName & GetExtension(pubBinaryFileExtension)
                End If
                F = FreeFile()
                ' LockReadWrite keeps other tills out of the file while this record is read.
                FileOpen(F, folder & fileName, OpenMode.Input, OpenAccess.Default, OpenShare.LockReadWrite)
                Seek(F, recordStart)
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
                For i = 0 To 12
                    Input(F, wptend(i))
                Next

                For i = 1 To LinesInTrans
                    wpProductNum(i) = LineInput(F)
                    wpDes(i) = LineInput(F)
                    wpDes2(i) = LineInput(F)
                    Input(F, wpSTax(i))
                    wpunit(i) = LineInput(F)
                    Input(F, wpPrice(i))
                    Input(F, wpPriceCode(i))
                    Input(F, wpQuantity(i))
                    Input(F, wpType(i))
                    Input(F, wpDept(i))
                    Input(F, wpOriginalPrice(i))
                    Input(F, wpTransDiscount(i))
                    Input(F, wpQTYDiscount(i))
                    Input(F, wpPromoDiscount(i))
                    ' The type field carries the commission code in its hundreds. A stored 105
                    ' gives commission 1 and type 5, and 230 gives commission 2 and type 30. This
                    ' only decodes correctly while wpType stays below 100.
                    If wpType(i) >= 200 Then
                        wpCommissionCode(i) = 2
                        wpType(i) = wpType(i) - 200
                    ElseIf wpType(i) >= 100 Then
                        wpCommissionCode(i) = 1
                        wpType(i) = wpType(i) - 100
                    Else
                        wpCommissionCode(i) = 0
                    End If
                    ' The write branch always adds 25 to the tax field to signal that a
                    ' serial-number line follows. A stored 26 therefore means tax code 1, followed
                    ' by a serial line.
                    If wpSTax(i) > 24 Then
                        wpSTax(i) = wpSTax(i) - 25
                        wpSerialNum(i) = LineInput(F)
                    End If
                Next i
                FileClose(F)
                ' Exit Sub still runs the Finally block, but it skips the PutInternational call at
                ' the end, so reads only load the international data.
                If sys(137) = 1 And Not pubInternationalTnum = 0 Then GetInternational()
                Exit Sub
            ElseIf inorout = 11 Then
                folder = ""
                fileName = PassBackFromFormString
                For i = 1 To LinesInTrans
                    wpSerialNum(i) = ""
                Next
            Else
                ' Modes 1 and 10, and any other value, append to this PC's own file at the current
                ' extension number.
                fileName = "TranFile" & pubPCName & GetExtension(pubBinaryFileExtension)
            End If
            F = FreeFile()
            FileOpen(F, folder & fileName, OpenMode.Append, OpenAccess.Default, OpenShare.LockReadWrite)
            ' Record positions are 1-based, so LOF + 1 is where this record starts. For a 500-byte
            ' file the record begins at 501, which is the value a later mode 0 Seek expects.
            recordStart = LOF(F) + 1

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
            PrintLine(F, wptend(0) - pubChange)
            For i = 1 To 12
                PrintLine(F, wptend(i))
            Next

            For i = 1 To LinesInTrans
                ' Commission codes above 2 are reset to 0 before packing, so the hundreds decode
                ' on reading gives back a valid code.
                If wpCommissionCode(i) > 2 Then wpCommissionCode(i) = 0
                packedType = wpCommissionCode(i) * 100 + wpType(i)
                PrintLine(F, wpProductNum(i))
                PrintLine(F, wpDes(i))
                PrintLine(F, wpDes2(i))
                PrintLine(F, wpSTax(i) + 25)
                PrintLine(F, wpunit(i))
                PrintLine(F, wpPrice(i))
                PrintLine(F, wpPriceCode(i))
                PrintLine(F, wpQuantity(i))
                PrintLine(F, packedType)
                PrintLine(F, wpDept(i))
                PrintLine(F, wpOriginalPrice(i))
                PrintLine(F, wpTransDiscount(i))
                PrintLine(F, wpQTYDiscount(i))
                PrintLine(F, wpPromoDiscount(i))
                PrintLine(F, wpSerialNum(i))
            Next i
            FileClose(F)

            ' Once a record starts beyond 2,000,000 bytes, later records go to the next extension.
            ' The extension wraps from 999 to 0, and GetExtension pads it, so 7 becomes ".007".
            ' The new number is then passed to PutCRVariables(0).
            If recordStart > 2000000 Then
                pubBinaryFileExtension = pubBinaryFileExtension + 1
                If pubBinaryFileExtension > 998 Then pubBinaryFileExtension = 0
                pubTellItJustChanged = 1
                PutCRVariables(0)
            End If
            ' Only mode 1 remembers where its record starts, so that a later mode 0 call can read
            ' that exact record back.
            If inorout = 1 Then PubBinaryLocation = recordStart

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
        Dim extension As String

        extension = Trim(ExtNumber.ToString)
        If Len(extension) = 1 Then
            extension = ".00" & extension
        ElseIf Len(extension) = 2 Then
            extension = ".0" & extension
        ElseIf Len(extension) = 3 Then
            extension = "." & extension
        Else
            extension = ".999"
        End If
        GetExtension = extension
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
       pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout

        dbCon = New SQLiteConnection(Connection1)
        dbCon.Open()
        If ReplaceorAdd = 0 Then
            Dim HoldTend As Decimal
            ' Cash tender is reduced by the change given, so the drawer receives the net amount.
            ' For example, 50 tendered with 8.50 change adds 41.50. The original value is restored
            ' on both the normal path and the error path.
            HoldTend = wptend(0)
            wptend(0) = wptend(0) - pubChange
            For tenderIndex As Integer = 0 To 12
                If pubReturnFlag = 0 And pubVoidFlag = 0 Then
                    SQLString = "UPDATE Drawers SET Balance = Balance + @Amount WHERE Reference = @Reference"
                Else
                    SQLString = "UPDATE Drawers SET Balance = Balance - @Amount WHERE Reference = @Reference"
                End If
                ' Zero tenders are skipped in add mode, because updating them would not change the
                ' balance.
                If Not wptend(tenderIndex) = 0 Then
                    Try
                        dbCats = New SQLiteCommand(SQLString, dbCon)
                        dbCats.Parameters.AddWithValue("@Amount", wptend(tenderIndex))
                        dbCats.Parameters.AddWithValue("@Reference", CStr(tenderIndex))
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
            For tenderIndex As Integer = 0 To 12
                SQLString = "UPDATE Drawers SET Balance = @Amount WHERE Reference = @Reference"
                Try
                    dbCats = New SQLiteCommand(SQLString, dbCon)
                    dbCats.Parameters.AddWithValue("@Amount", wptend(tenderIndex))
                    dbCats.Parameters.AddWithValue("@Reference", CStr(tenderIndex))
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
       pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout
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
        Dim Connection1 As String = pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout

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
       pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout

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



#Region "Declarations"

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
        Dim ex1 As Exception
        Dim sqlQuery As String

        'in the Pos path
        Dim ConnectionString As String = pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout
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

        Catch ex1
            MessageBox.Show(ex1.Message & vbLf & " (PutClearProducts)", RegitTitle)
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
        Dim ex1 As Exception
        Dim sqlQuery As String

        Dim ConnectionString As String = pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout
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
        Catch ex1
            MessageBox.Show(ex1.Message & vbLf & " (PutClearCustomers)", RegitTitle)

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
        Dim ex1 As Exception
        Dim sqlQuery As String
        Dim vS As Integer
        vS = 10043
        sqlQuery = "UPDATE Variables Set IntegerVar = @IntegerVar WHERE Vsys = @Vsys"


        Dim ConnectionString As String = pubConnectionWithFolder & pubTrainMode & "RPOS.db3" & pubConnectWithBusyTimeout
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
        Catch ex1
            MessageBox.Show(ex1.Message & vbCrLf & vbCrLf & "At:  RETwo-54 ", ErrTitle)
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

        Dim ex1 As Exception
        Dim sqlQuery As String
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

        Dim ConnectionString As String = pubConnectionWithFolder & pubTrainMode & "RPOS.db3" & pubConnectWithBusyTimeout
        DBConnection = New SQLiteConnection(ConnectionString)

        Try
            ' If RPOS.db3 cannot be opened, a message is shown and End stops the whole application
            ' at once, without returning to the caller.
            DBConnection.Open()
        Catch ex1
            MessageBox.Show(ex1.Message & "  Network Connection is not established -- see Appendix 2 of the Regit Express Plus Manual." & vbCrLf & vbCrLf & "At:  REThree-53 ", ErrTitle)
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
        Catch ex1
            MessageBox.Show(ex1.Message & vbCrLf & vbCrLf & "At:  RETwo-53 ", ErrTitle)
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
        Dim ex1 As Exception
        Dim DBConnectionString As String = ""

        ' Tables 0, 5 and 6 live in Receipts.db3, tables 1, 2 and 4 in History.db3, and table 3 in
        ' Inventory.db3. The database chosen here must match the table chosen below.
        Select Case ClearWhat
            Case 0, 5, 6 'receipts, saved sales, international
                DBConnectionString = pubConnectionWithFolder & pubTrainMode & "Receipts.db3" & pubConnectWithBusyTimeout
            Case 1, 2, 4 'productHistory, transactionLog, cardInfo and 
                DBConnectionString = pubConnectionWithFolder & pubTrainMode & "History.db3" & pubConnectWithBusyTimeout
            Case 3 'tax
                DBConnectionString = pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout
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
        Catch ex1
            MessageBox.Show(ex1.Message & vbLf & " (PutClearPastQuery)", RegitTitle)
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
        Dim ex1 As Exception
        Dim sqlQuery As String = ""

        ' The literal "DrawerCheck" is a marker that swaps in this computer's name and forces the
        ' DrawersNet lookup, whatever Alternate was passed.
        If findIt = "DrawerCheck" Then
            findIt = pubPCName
            Alternate = 1
        End If

        Dim DBConnectionString As String = pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout

        If Alternate = 1 Then
            sqlQuery = "SELECT * FROM DrawersNet WHERE ComputerName =  @findit"
        Else
            sqlQuery = "SELECT * FROM Products WHERE ProductCode =  @findit"
        End If

        DBConnection = New SQLiteConnection(DBConnectionString)

        DBCommand = New SQLiteCommand(sqlQuery, DBConnection)

        DBConnection.Open()
        DBCommand.Parameters.AddWithValue("@findit", findIt)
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
        Catch ex1
            ' A failure with Err 5 is reported to the caller as not found, the same as an empty
            ' result. Any other error shows a message and leaves the flag unchanged.
            If Err.Number = 5 Then
                PassBackFromFormByte = 1
            Else
                MessageBox.Show(ex1.Message & vbCrLf & vbCrLf & "At:   REOne-14 ", ErrTitle)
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


        Dim ConnectionString As String = pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout
        Dim DBConnection As SQLiteConnection
        Dim DBCommand As SQLiteCommand
        Dim DBreader As SQLiteDataReader
        Dim sqlQuery As String = "SELECT CurrentTotals FROM SalesTotals WHERE Record="
        Dim clearedFlag As Decimal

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
            clearedFlag = NullToDecimal(DBreader.Item("CurrentTotals"))
        Catch ex1 As Exception
            DBCommand.Dispose()
            DBreader.Close()
            DBConnection.Close()
            MessageBox.Show(ex1.Message & " (in sub GetIfCleared.)", ErrTitle)
            Return 1
        Finally
            ' modified 4.0.2 r2
            DBCommand.Dispose()
            DBreader.Close()
            DBConnection.Close()
        End Try
        Return clearedFlag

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
            MessageBox.Show("Use the c:\RegitExpressV4R" & pubR2orR3.ToString & "\NetSet.exe utility program to identify the network path.", "Network Path to Data Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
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
        DBConnectionString = pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout
        sqlQuery = "SELECT * FROM Products WHERE ProductCode = @ProductCode"
        Try
            ' The command and connection created at declaration are replaced here. The objects
            ' disposed in Finally are these new ones, or the originals if creation failed.
            DBConnection = New SQLiteConnection(DBConnectionString)
            DBCommand = New SQLiteCommand(sqlQuery, DBConnection)
            DBConnection.Open()
        Catch ex1 As Exception
            MessageBox.Show(ex1.Message & vbCrLf & vbCrLf & "At:  RETwo-56 ", ErrTitle)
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
        Dim ex1 As Exception
        Dim sqlQuery As String = ""

        Dim DBConnectionString As String = pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout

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
        Catch ex1
            ' The catch closes the objects itself before returning. Finally then runs again on the
            ' same objects, so these Close and Dispose calls must be safe to repeat.
            DBCommand.Dispose()
            DBreader.Close()
            DBConnection.Close()
            EmployID = ""
            If Err.Number <> 5 Then
                ' note Err.number can only be used once per message
                MessageBox.Show(ex1.Message & vbCrLf & vbCrLf & "At:  RETwo-57 ", ErrTitle)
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


        Dim column As String, HoldtotlString As String
        Dim DBCommand As SQLiteCommand
        Dim DBConnection As SQLiteConnection
        Dim i As Integer
        Dim ex1 As Exception
        Dim ex2 As Exception
        Dim ex3 As Exception
        Dim ex4 As Exception
        Dim ex5 As Exception
        Dim holdLine0 As Decimal

        Dim ConnectionString As String = pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout
        DBConnection = New SQLiteConnection(ConnectionString)
        DBConnection.Open()

        If ReplaceorAdd = 0 Then
            ' Mode 0 posts a sale as a change to the running totals. The cash line is lowered by
            ' the change given, posted, and then put back. For example, cash tendered 20.00 with
            ' change 5.00 adds 15.00 to Line0, and wptend(0) reads 20.00 again afterwards.
            holdLine0 = wptend(0)
            wptend(0) -= pubChange

            For i = 0 To 12
                column = i.ToString
                ' Column names come only from the loop index, Line0 to Line12, so joining them
                ' into the SQL is limited to those 13 names. The amounts and computer name are
                ' bound as parameters.
                column = "Line" & Trim(column)
                ' A return or a void reverses the sale, so each non-zero tender amount is
                ' subtracted from the drawer instead of added.
                If pubReturnFlag = 0 And pubVoidFlag = 0 Then
                    HoldtotlString = "UPDATE DrawersNet SET " & column & " = " & column & " + @HoldString" & " WHERE ComputerName = @ComputerName"
                Else
                    HoldtotlString = "UPDATE DrawersNet SET " & column & " = " & column & " - @HoldString" & " WHERE ComputerName = @ComputerName"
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
                    Catch ex1
                        MessageBox.Show(ex1.Message & vbCrLf & vbCrLf & "At:  RETwo-58 ", ErrTitle)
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
                column = i.ToString
                column = "Line" & Trim(column)
                HoldtotlString = "UPDATE DrawersNet SET " & column & " =  @HoldString" & " WHERE ComputerName = @ComputerName"
                Try
                    DBCommand = New SQLiteCommand(HoldtotlString, DBConnection)
                    DBCommand.Parameters.AddWithValue("@HoldString", wptend(i))
                    DBCommand.Parameters.AddWithValue("@ComputerName", pubPCName)
                    DBCommand.ExecuteNonQuery()
                    DBCommand.Dispose()
                    'no data reader to close here 
                Catch ex2
                    MessageBox.Show(ex2.Message & vbCrLf & vbCrLf & "At:  RETwo-59 ", ErrTitle)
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
            Catch ex3
                MessageBox.Show(ex3.Message & vbCrLf & vbCrLf & "At:  RETwo-60 ", ErrTitle)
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
            Catch ex4
                MessageBox.Show(ex4.Message & vbCrLf & vbCrLf & "At:  RETwo-61 ", ErrTitle)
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
            Catch ex5
                MessageBox.Show(ex5.Message & vbCrLf & vbCrLf & "At:  RETwo-62 ", ErrTitle)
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

        Dim column As String ' contains the line number in fieldname in table
        Dim SQLtotlString As String ' command to execute

        Dim ConnectionString As String
        ConnectionString = pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout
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
                column = i3.ToString
                column = "Line" & Trim(column)
                wptend(i3) = NullToDecimal(DBreader(column))
            Next
        Catch ex1 As Exception
            MessageBox.Show(ex1.Message & vbCrLf & vbCrLf & "At:  RETwo-63 ", ErrTitle)
            Exit Sub
        Finally
            ' DBCommand does not have to be closed as it never gets Input
            DBCommand.Dispose()
            DBreader.Close()
            DBConnection.Close()
        End Try

    End Sub

#End Region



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
        ConnStr = pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout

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
                ConnStr = pubConnectionWithFolder & pubTrainMode & "Receipts.db3" & pubConnectWithBusyTimeout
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
        Dim record As Integer

        ConnStr = pubConnectionWithFolder & pubTrainMode & "Inventory.db3" & pubConnectWithBusyTimeout
        sql = "SELECT * FROM SalesTotals WHERE Record = 320 OR Record = 340 OR Record = 360"

        connect1 = New SQLiteConnection(ConnStr)

        mcmd1 = New SQLiteCommand(sql, connect1)
        connect1.Open()
        mrd1 = mcmd1.ExecuteReader()

        Try
            Do While mrd1.Read() = True
                ' The record number, not row order, decides which slot is filled.
                record = NulltoInteger(mrd1("Record"))
                If record = 320 Then 'Day 
                    pubDayMonthYearPOut(0) = NullToDecimal(mrd1("CurrentTotals"))
                ElseIf record = 340 Then 'Month
                    pubDayMonthYearPOut(1) = NullToDecimal(mrd1("CurrentTotals"))
                ElseIf record = 360 Then 'Year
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
        ConnStr = pubConnectionWithFolder & pubTrainMode & "Receipts.db3" & pubConnectWithBusyTimeout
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

        ConnStr = pubConnectionWithFolder & pubTrainMode & "Receipts.db3" & pubConnectWithBusyTimeout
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


    Public pubExpireDate As Date
    ''' <summary>
    ''' Converts the licence expiry string from getExpirationDate(0) for display. A blank or whitespace
    ''' string returns "Expired". Otherwise the string is parsed with the invariant culture, stored in
    ''' pubExpireDate, and returned as day-month abbreviation-year joined by hyphens.
    ''' </summary>
    Public Function GetExpireDateString() As String
        Dim cultureInfo As System.Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture
        Dim theDate As String = getExpirationDate(0)
        If Trim(theDate) = "" Then
            Return "Expired"
        Else
            pubExpireDate = Date.Parse(theDate, cultureInfo, Globalization.DateTimeStyles.RoundtripKind)
            Return pubExpireDate.ToString("dd\-MMM\-yyyy")
        End If
    End Function

End Module
