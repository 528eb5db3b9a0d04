' Each test gets its own mail server process and its own register on a new data folder, and then
' reads back what arrived. The set-up waits for the server's port to accept a connection before it
' starts the register. The tear-down closes the register's forms before it kills the server.
' Arrived insists on exactly one message, and Attached pulls the attachment names out of that
' message's raw text.
Imports System.Net.Sockets

''' <summary>
''' Sends through Debian's aiosmtpd on 127.0.0.1:2525 (sys(39) = 3), which the set-up starts with
''' its Mailbox handler, so each message that arrives is a file in the mail folder's "new" folder.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class EmailTests

    Private root, mailDir As String
    Private server As Process

    <SetUp>
    Public Sub StartTheServerAndTheRegister()
        ' A new mail folder for each test keeps earlier messages out of the count that Arrived
        ' checks.
        mailDir = Path.Combine(Path.GetTempPath(), "regit-mail-" & Guid.NewGuid().ToString("N"))
        server = Process.Start(New ProcessStartInfo("/usr/bin/python3",
            "-m aiosmtpd -n -l 127.0.0.1:2525 -c aiosmtpd.handlers.Mailbox " & mailDir) With {.UseShellExecute = False})
        ' There are up to 50 tries, 100 ms apart: a refused connection throws SocketException and
        ' waits, and the first connection that opens ends the loop; if none opens, the register
        ' starts anyway.
        For tries As Integer = 1 To 50
            Try
                Using client As New TcpClient("127.0.0.1", 2525)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        ' The last two updates set sys(39) to 3 and sys(38) to 5; the string values set here are
        ' the ones the tests later find in the From, Subject and To headers.
        root = DataFolder.Start("UPDATE Variables SET StringVar = '127.0.0.1' WHERE Vsys = 10089; " &
            "UPDATE Variables SET StringVar = 'shop@example.com' WHERE Vsys = 10092; " &
            "UPDATE Variables SET StringVar = 'Your receipt' WHERE Vsys = 10093; " &
            "UPDATE Variables SET StringVar = 'owner@example.com' WHERE Vsys = 10095; " &
            "UPDATE Variables SET ByteVar = 3 WHERE Vsys = 39; UPDATE Variables SET ByteVar = 5 WHERE Vsys = 38")
    End Sub

    <TearDown>
    Public Sub StopBoth()
        DataFolder.Stop()
        ' WaitForExit makes sure the process has ended before the next set-up starts another
        ' server on the same port.
        server.Kill()
        server.WaitForExit()
    End Sub

    ''' <summary>The one message that arrived, as text.</summary>
    Private Function Arrived() As String
        Dim messages As String() = Directory.GetFiles(Path.Combine(mailDir, "new"))
        Assert.AreEqual(1, messages.Length)
        Return File.ReadAllText(messages(0))
    End Function

    Private Function Attached(message As String) As String()
        ' The group takes what follows filename=, past an optional quote, up to a quote, semicolon
        ' or line end, so filename="Receipt1001.jpg" gives Receipt1001.jpg.
        Return Text.RegularExpressions.Regex.Matches(message, "filename=""?([^"";\r\n]+)").
            Cast(Of Text.RegularExpressions.Match)().Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    <Test>
    Public Sub ReceiptArrivesAsAJpegNamedByTheTransaction()
        ' WriteAllLines does not create folders, so the folder for temprcpt.api is made first.
        Directory.CreateDirectory(GetLocalPlusFolderandSlash())
        File.WriteAllLines(GetLocalPlusFolderandSlash() & "temprcpt.api", {"Widget", "TOTAL"})
        pubEmailOutAddress = "customer@example.com"
        TNumString = "1001"
        PutImage(0)
        sendEmail(0)
        Dim message As String = Arrived()
        StringAssert.Contains("From: shop@example.com", message)
        StringAssert.Contains("To: customer@example.com", message)
        StringAssert.Contains("Subject: Your receipt", message)
        CollectionAssert.AreEqual({"Receipt1001.jpg"}, Attached(message))
    End Sub

    <Test>
    Public Sub ReportsArriveAsSys38Picks()
        ' Three report files are written, but with sys(38) = 5 only two are expected as
        ' attachments, in this order, and the profit report is left out.
        File.WriteAllText(POSPath & "EMdmsr.txt", "sales")
        File.WriteAllText(LocalPath & "/TempData/profitrpt.txt", "profit")
        File.WriteAllText(LocalPath & "/TempData/dayqty.csv", "1,2")
        sendEmail(1)
        Dim message As String = Arrived()
        StringAssert.Contains("To: owner@example.com", message)
        StringAssert.Contains("Subject: Regit Express Reports", message)
        CollectionAssert.AreEqual({"EMdmsr.txt", "dayqty.csv"}, Attached(message))
    End Sub

    <Test>
    Public Sub ReportsAreNotSentWhenAPickedReportIsMissing()
        File.WriteAllText(POSPath & "EMdmsr.txt", "sales")
        ' With one picked report missing, sendEmail(1) is expected to show a single box captioned
        ' Error and to send nothing.
        File.Delete(LocalPath & "/TempData/dayqty.csv")
        CollectionAssert.AreEqual({"Error"}, Dialogs.Captions(Sub() sendEmail(1)))
        Assert.IsEmpty(Directory.GetFiles(Path.Combine(mailDir, "new")))
    End Sub

End Class
