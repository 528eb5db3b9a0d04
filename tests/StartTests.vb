''' <summary>
''' Drives the program from start-up through its real forms and checks what the user would see and
''' what gets saved. Each test builds a data folder from the schema with DataFolder, usually
''' applying one SQL update first, and DataFolder.Stop runs after every test. Results are read from
''' the program's shared arrays and from the default form instances. The fixture runs on an STA
''' thread because it creates and shows WinForms forms.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class StartTests

    Private root As String

    ''' <summary>The program's default form instances, as MainModule reaches them.</summary>
    Private ReadOnly Property Forms As RegitExpress1.My.MyProject.MyForms
        Get
            Return RegitExpress1.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Starts the program's main form on a new data folder made from the schema.</summary>
    Private Sub Start()
        ' The update stores an ARGB colour string in row 10254, which
        ' StartLoadsSettingsColoursAndExpiry expects to find on the main form's Panel3.
        root = DataFolder.Start("UPDATE Variables SET StringVar = 'Color [A=255, R=10, G=120, B=30]' WHERE Vsys = 10254")
    End Sub

    <TearDown>
    Public Sub CloseForms()
        DataFolder.Stop()
    End Sub

    <Test>
    Public Sub SettingsLoadFromSQLite()
        Dim root As String = DataFolder.Make()
        ' Only the data folder is built here and the program is not started, so the two loads
        ' below are the only code that reads these rows.
        DataFolder.Execute(root, "RPOS.db3", "UPDATE Variables SET ByteVar = 7 WHERE Vsys = 33; UPDATE Variables SET ByteVar = 9 WHERE Vsys = 11005")
        ' The loaders use this connection prefix, so it must point at the new folder's POSData
        ' subfolder before they run.
        pubConnectionWithFolder = "Data Source=" & root & "/POSData/"
        GetAllSYSVariables(0)
        GetAllSYSVariables(1)
        Assert.AreEqual(7, sys(33))
        ' The test expects row 11005 to be loaded into pass(5) by the group 1 load.
        Assert.AreEqual(9, pass(5))
    End Sub

    <Test>
    Public Sub StartLoadsSettingsColoursAndExpiry()
        ' Both dividers are cleared so the assertion only passes if start-up sets them again.
        pubDecimalDivider = Nothing : pubNonCurrencyDecimalDivider = Nothing
        Start()
        ' The text is built with the current culture's decimal separator, so "12.50" is expected
        ' to give 12.5 in any locale.
        Assert.AreEqual(12.5D, NumberCheck(0, "12" & Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator & "50"))
        Assert.AreEqual(Drawing.Color.FromArgb(255, 10, 120, 30), Forms.MainCR.Panel3.BackColor)
        Assert.AreEqual("DATE:", pubRcptWords(0))
        Assert.AreEqual("Expired", Forms.MainCR.Label8.Text)
    End Sub

    <Test>
    Public Sub CustomerDisplayOpensWithTheStartsValues()
        Start()
        Assert.IsTrue(Forms.MM.Visible)
        Assert.AreEqual("Description", Forms.MM.dgv1.Columns(0).HeaderText)
        Assert.AreEqual(16, Forms.MM.dgv1.Font.Size)
        Assert.AreEqual(30, Forms.MM.dgv1.RowTemplate.Height)
        ' Row 10262 is left blank here, so the customer display is expected to show no picture.
        Assert.IsFalse(Forms.MM.PictureBox1.Visible)
    End Sub

    <Test>
    Public Sub CustomerDisplayShowsThePictureThatRow10262Names()
        getLocalPath()
        Directory.CreateDirectory(Path.Combine(LocalPath, "Images"))
        Using picture As New Drawing.Bitmap(40, 30)
            ' The image has to exist under LocalPath\Images before start-up, since row 10262 only
            ' holds its file name.
            picture.Save(Path.Combine(LocalPath, "Images", "mm.png"), Drawing.Imaging.ImageFormat.Png)
        End Using
        DataFolder.Start("UPDATE Variables SET StringVar = 'mm.png' WHERE Vsys = 10262")
        Assert.IsTrue(Forms.MM.PictureBox1.Visible)
        Assert.AreEqual(New Drawing.Size(40, 30), Forms.MM.PictureBox1.Image.Size)
    End Sub

    <Test>
    Public Sub ReceiptSetupSaveIsReadBackAtTheNextStart()
        Start()
        Dim setup As zReceiptSetup = Forms.zReceiptSetup
        setup.Show()
        setup.TextBox1.Text = "Corner Shop"
        setup.Button1.PerformClick()
        ' Clearing the shared value means the assertion can only pass if the next start reads the
        ' saved name back.
        wpinvoice(0) = ""
        CloseForms()
        ' Showing the main form again is expected to reload the values that the setup form saved.
        Forms.MainCR.Show()
        Assert.AreEqual("Corner Shop", wpinvoice(0))
    End Sub

    <Test>
    Public Sub ReceiptSetupEnterSavesTheDrawerCodeTypedInTheFocusedBox()
        Start()
        Dim setup As zReceiptSetup = Forms.zReceiptSetup
        setup.Show()
        setup.TabControl1.SelectedTab = setup.TabPage4
        setup.TextBox8.Focus()
        setup.TextBox8.Text = "27"
        ' Enter as the focused box receives it (WM_CHAR); KeyPreview passes it to the form.
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(setup.TextBox8, {Message.Create(setup.TextBox8.Handle, &H102, New IntPtr(13), IntPtr.Zero)})
        ' Lets the queued key handling run before the form's state is checked.
        Application.DoEvents()
        Assert.IsFalse(setup.Visible)
        Assert.AreEqual(27, sys(121))
    End Sub

End Class
