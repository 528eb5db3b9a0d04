''' <summary>
''' The register's main form and the program's startup form. Load runs the module's start sequence:
''' the paths first, then the settings from the Variables table, then the words and colours that
''' depend on them. It then shows the licence expiry and opens the customer display MM.
''' </summary>
Public Class MainCR

    Private Sub MainCR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' LocalPath and POSPath are used by everything below, so they are found first.
        getLocalPath()
        ' This computer's name, which keys its drawer row and its transaction file.
        pubPCName = My.Computer.Name
        ' The shared data folder; the loaders add pubTrainMode and the file name directly. The
        ' SQLite library opens the file itself, so the folder takes this system's separator.
        pubConnectionWithFolder = "Data Source=" & POSPath.Replace("\", IO.Path.DirectorySeparatorChar)
        ' The local folders (TempData, TrnsFiles) that the main form sets up.
        CreateARTable(POSPath, 3)
        GetAllSYSVariables(0)
        GetAllSYSVariables(1)
        GetAllAlphaVariables(0)
        OverWriteWithLocalVars()
        MultMonitorWords()
        ReceiptWords()
        SetAllColors()
        ' The system's money and number settings, read by the entry checks, the price format and
        ' the transaction file.
        With Globalization.CultureInfo.CurrentCulture
            pubCulturalInfo = .Name
            pubCurrency = .NumberFormat.CurrencySymbol
            pubDecimalDivider = .NumberFormat.CurrencyDecimalSeparator
            pubNonCurrencyDecimalDivider = .NumberFormat.NumberDecimalSeparator
        End With
        GetSetDefaultEntryContants()
        Label8.Text = GetExpireDateString()

        ' The customer display: on the second screen where there is one, otherwise beside this form.
        pubMMFontSize = My.Settings.MMFontSize
        pubMMAdjuster = My.Settings.MMAdjuster
        If pubmyScreens.Length > 1 Then
            MM.Bounds = pubmyScreens(1).Bounds
        Else
            MM.WindowState = FormWindowState.Normal
            MM.Bounds = New Rectangle(Me.Right, Me.Top, 978, 261)
        End If
        MM.Show()
    End Sub

    ''' <summary>
    ''' The touch-screen keys of layout sys(40) = 2, coloured with TouchColors: text in (0), keys in
    ''' (1). SetAllColors calls this each time the colours change, so the keys are made once and
    ''' recoloured after that. Each key types its function key into TextBox1.
    ''' </summary>
    Public Sub AddButtons()
        RGBToColor(TouchColors(0))
        Dim foreColour As Color = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        RGBToColor(TouchColors(1))
        Dim backColour As Color = Color.FromArgb(RGBAnswer(0), RGBAnswer(1), RGBAnswer(2), RGBAnswer(3))
        If touchKeys.Controls.Count = 0 Then
            touchKeys.Dock = DockStyle.Bottom
            touchKeys.AutoSize = True
            For Each which As Integer In New Integer() {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 14, 15}
                pubWhichChar = which
                Dim key As New Button With {.Text = getFunctionKey().Trim("{"c, "}"c), .Tag = getFunctionKey(), .Size = New Size(60, 40)}
                AddHandler key.Click, Sub(s, a)
                                          TextBox1.Focus()
                                          SendKeys.Send(CStr(CType(s, Button).Tag))
                                      End Sub
                touchKeys.Controls.Add(key)
            Next
            Controls.Add(touchKeys)
            Height += touchKeys.Height
        End If
        For Each key As Control In touchKeys.Controls
            key.ForeColor = foreColour
            key.BackColor = backColour
        Next
    End Sub

    Private ReadOnly touchKeys As New FlowLayoutPanel

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        zReceiptSetup.ShowDialog()
        TextBox1.Focus()
    End Sub

End Class
