<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class StartTests

    <Test>
    Public Sub SettingsLoadFromSQLite()
        Dim root As String = DataFolder.Make()
        DataFolder.Execute(root, "RPOS.db3", "UPDATE Variables SET ByteVar = 7 WHERE Vsys = 33; UPDATE Variables SET ByteVar = 9 WHERE Vsys = 11005")
        pubConnectionWithFolder = "Data Source=" & root & "/POSData/"
        GetAllSYSVariables(0)
        GetAllSYSVariables(1)
        Assert.AreEqual(7, sys(33))
        Assert.AreEqual(9, pass(5))
    End Sub

End Class
