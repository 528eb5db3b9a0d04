Imports System
Imports System.Drawing
Imports System.Net
Imports System.Net.Mail

Module ModuleEmail
    ''' <summary>
    ''' An untyped field holding the random suffix that PutImage gives the receipt image file.
    ''' sendEmail reads it to find that file and then clears it, so PutImage must run before
    ''' sendEmail(0).
    ''' </summary>
    Public pubRandomstr

    ''' <summary>
    ''' Any TypeEm other than 0 or 1 leaves the subject, body, attachments and recipient unset.
    ''' </summary>
    Public Sub sendEmail(ByRef TypeEm As Byte) 'TypeEm meaning 0 = Receipt  1 = Reports
        Dim SmtpMail As New SmtpClient()
        Dim MyCredential As New System.Net.NetworkCredential(pubAuthenticationName, pubAuthenticationPassword)

        'declare the message
        Dim myMail As New MailMessage()

        Dim attachment As System.Net.Mail.Attachment

        Dim fromAddress As New MailAddress(pubFromEmailAddress)
        Dim built As Boolean = False
        Try
            SmtpMail.Host = pubSMTP
            SmtpMail.UseDefaultCredentials = False
            ' sys(39) sets both security and port. Values 0–3 send without SSL and 4 or higher use
            ' SSL. Within each group, 0/4 give port 25, 1/5 give 465, 2/6 give 587, and anything
            ' else gives 2525, so 6 means SSL on 587.
            If sys(39) < 4 Then
                SmtpMail.EnableSsl = False
            Else
                SmtpMail.EnableSsl = True
            End If
            If sys(39) = 0 Or sys(39) = 4 Then
                SmtpMail.Port = 25
            ElseIf sys(39) = 1 Or sys(39) = 5 Then
                SmtpMail.Port = 465
            ElseIf sys(39) = 2 Or sys(39) = 6 Then
                SmtpMail.Port = 587
            Else
                SmtpMail.Port = 2525
            End If
            ' Because UseDefaultCredentials is False, no credentials are sent at all unless
            ' sys(34) is 1.
            If sys(34) = 1 Then
                SmtpMail.Credentials = MyCredential

            End If
            myMail.From = fromAddress

            If TypeEm = 0 Then
                myMail.Subject = pubEmailSubject
            ElseIf TypeEm = 1 Then
                myMail.Subject = "Regit Express Reports"
            End If
            myMail.IsBodyHtml = False
            Dim body As String
            If TypeEm = 0 Then
                ' When sys(35) is 1, the custom pubMessageOut text is the receipt body. Otherwise
                ' a default sentence naming wpinvoice(0) is used.
                If sys(35) = 1 Then
                    body = pubMessageOut
                Else
                    body = "Attached is the Receipt from Your Purchase at " & wpinvoice(0) & "."
                End If

            ElseIf TypeEm = 1 Then
                body = "Attached are your Regit Express Reports.  The columns will line up if you change the fonts in Notepad (or whichever editor you are viewing with) to a fixed width font such as 'Courier New'."

            End If

            myMail.Body = body

            If TypeEm = 0 Then

                ' The path must match the one PutImage saved, built from the same pubRandomstr.
                ' The recipient sees the name built from TNumString instead.
                attachment = New System.Net.Mail.Attachment(LocalPath & "\TempData\rcpt" & pubRandomstr & ".jpg")

                attachment.Name = "Receipt" & TNumString & ".jpg"
                myMail.Attachments.Add(attachment)


            ElseIf TypeEm = 1 Then

                ' sys(38) picks which reports to attach. 1, 2 and 3 select EMdmsr, profitrpt and
                ' dayqty alone; 4 is 1+2, 5 is 1+3, 6 is 2+3, and 7 attaches all three.
                If sys(38) = 1 Or sys(38) = 4 Or sys(38) = 5 Or sys(38) = 7 Then
                    myMail.Attachments.Add(New System.Net.Mail.Attachment(POSPath & "EMdmsr.txt"))

                End If
                If sys(38) = 2 Or sys(38) = 4 Or sys(38) = 6 Or sys(38) = 7 Then

                    myMail.Attachments.Add(New System.Net.Mail.Attachment(LocalPath & "\TempData\profitrpt.txt"))

                End If
                If sys(38) = 3 Or sys(38) = 5 Or sys(38) = 6 Or sys(38) = 7 Then

                    myMail.Attachments.Add(New System.Net.Mail.Attachment(LocalPath & "\TempData\dayqty.csv"))
                End If

            End If
            If TypeEm = 0 Then
                myMail.To.Add(pubEmailOutAddress)
            ElseIf TypeEm = 1 Then
                myMail.To.Add(pubToEmailAddress)
            End If
            built = True

        Catch ex As Exception
            ' An error while building the message is shown, and the message is not sent.
            MessageBox.Show(ex.Message & " In Sub SendEmail", "Error", MessageBoxButtons.OK)
        End Try
        Try
            If built Then SmtpMail.Send(myMail)


        Catch ex As System.Net.Mail.SmtpException

            MessageBox.Show(ex.Message & " In Sub SendEmail.", "Error", MessageBoxButtons.OK)

        Finally
            ' The suffix is cleared whether or not the send succeeded, so the next receipt needs a
            ' new PutImage call. Disposing the message closes its attached files.
            pubRandomstr = ""
            myMail.Dispose()
            SmtpMail.Dispose()


        End Try

    End Sub

    Public Sub PutImage(ByVal whichtype As Byte)
        Dim randomLength As Integer = 5
        ' A fresh suffix per call gives each receipt image its own file in TempData.
        pubRandomstr = GenerateRandomString(randomLength)
        Dim rcpt As String
        If whichtype = 0 Then
            ' Type 0 builds the text with GetReceipt, while type 1 takes text already left in
            ' PassBackFromFormString.
            rcpt = GetReceipt()
        ElseIf whichtype = 1 Then
            rcpt = PassBackFromFormString
        End If
        ' PassBackFromFormInteger supplies the number of receipt lines. It is reset to 0 after
        ' reading so the same count is not reused.
        Dim rctlength = PassBackFromFormInteger
        PassBackFromFormInteger = 0
        Dim txtColor As Color = Color.Black
        Dim txtBackGroundColor As Color = Color.White
        Dim fontName As String = "Courier New"
        Dim fontSize As Integer = 10
        ' Each line gets 16 pixels of height, so a 40-line receipt makes an image 640 pixels tall.
        Dim bmpHeight As Integer = rctlength * 16
        Dim width As Integer = 350
        If sys(116) = 1 Then
            width = 359
        End If

        Dim bmp As New Bitmap(width, bmpHeight)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim font As New Font(fontName, fontSize)
        Dim point As New PointF(5, 5)
        Dim solidBrush As New SolidBrush(txtColor)
        Dim bgSolidBrush As New SolidBrush(txtBackGroundColor)
        Try
            ' A new bitmap starts transparent, so it is filled white first. The text is then drawn
            ' from (5,5) in 10-point Courier New.
            g.FillRectangle(bgSolidBrush, 0, 0, width, bmpHeight)
            g.DrawString(rcpt, font, solidBrush, point)
            bmp.Save(System.IO.Path.Combine(LocalPath, "TempData", "rcpt" & pubRandomstr & ".jpg"), Imaging.ImageFormat.Jpeg)
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            MessageBox.Show(ex.Message & "In Sub Put Image.", "Error", MessageBoxButtons.OK)

        Finally
            font.Dispose()
            solidBrush.Dispose()
            bgSolidBrush.Dispose()
            g.Dispose()
            bmp.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Each character is drawn from 35 symbols, the letters without O plus the digits. A new Random
    ''' is created on every call.
    ''' </summary>
    Function GenerateRandomString(ByRef iLength As Integer) As String
        Dim r As New Random
        Dim rReturn As String = ""
        Dim symbols() As Char = "ABCDEFGHIJKLMNPQRSTUVWXYZ0123456789".ToCharArray

        For i As Integer = 0 To iLength - 1
            ' Random.Next excludes its upper bound, so the index runs from 0 to 34.
            rReturn &= symbols(r.Next(0, symbols.Length))
        Next i
        Return rReturn
    End Function
End Module
