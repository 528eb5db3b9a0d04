Imports System.Data.SQLite

''' <summary>
''' Makes a data folder from the shipped schema (Data\*.sql) and points the program at it the way
''' the start does: NetData.api where getLocalPath looks for it, naming a new folder whose POSData
''' holds the five databases.
''' </summary>
Module DataFolder

    Public Function Make() As String
        Dim root As String = Path.Combine(Path.GetTempPath(), "regit-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(root, "POSData"))
        Dim schema As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "Data")
        For Each name As String In {"RPOS", "Inventory", "Receipts", "History", "System"}
            Using conn As New SQLiteConnection("Data Source=" & Path.Combine(root, "POSData", name & ".db3"))
                conn.Open()
                Using cmd As New SQLiteCommand(File.ReadAllText(Path.Combine(schema, name & ".sql")), conn)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Next
        ' getLocalPath drops the last 20 characters of the running executable's path.
        Dim exe As String = Application.ExecutablePath
        Dim localPath As String = Left(exe, Len(exe) - 20)
        Directory.CreateDirectory(localPath)
        File.WriteAllText(localPath & "/NetData.api", root & vbCrLf)
        pubTrainMode = ""
        Return root
    End Function

    ''' <summary>Starts the program's main form on a new data folder, after the given SQL has run on RPOS.db3.</summary>
    Public Function Start(Optional rposSql As String = "") As String
        Dim root As String = Make()
        If rposSql <> "" Then Execute(root, "RPOS.db3", rposSql)
        RegitExpress1.My.MyProject.Forms.MainCR.Show()
        Application.DoEvents()
        Return root
    End Function

    ''' <summary>Closes the forms that the start opened.</summary>
    Public Sub [Stop]()
        RegitExpress1.My.MyProject.Forms.MM.Close()
        RegitExpress1.My.MyProject.Forms.MainCR.Close()
    End Sub

    ''' <summary>Runs SQL on one of the folder's databases.</summary>
    Public Sub Execute(root As String, database As String, sql As String)
        Using conn As New SQLiteConnection("Data Source=" & Path.Combine(root, "POSData", database))
            conn.Open()
            Using cmd As New SQLiteCommand(sql, conn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The first column of each row a query on one of the folder's databases gives.</summary>
    Public Function Query(root As String, database As String, sql As String) As Object()
        Dim values As New List(Of Object)
        Using conn As New SQLiteConnection("Data Source=" & Path.Combine(root, "POSData", database))
            conn.Open()
            Using reader As SQLiteDataReader = New SQLiteCommand(sql, conn).ExecuteReader()
                While reader.Read()
                    values.Add(reader(0))
                End While
            End Using
        End Using
        Return values.ToArray()
    End Function

End Module
