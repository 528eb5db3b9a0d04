Imports System.Data.SQLite

Partial Module MainModule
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
        ConstStr = pubConnectionWithFolder & pubTrainMode & "RPOS.db3;busy_timeout=1000"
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

End Module
