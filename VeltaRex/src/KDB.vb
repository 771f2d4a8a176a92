Imports System.Data
Imports OleDbStandIn

Namespace Global.TalsavexDBDll

    ''' <summary>
    ''' Writes units, test definitions, runs and results into the TBLVoltech tables. All writes go
    ''' through the connection the caller passes, which must be open.
    ''' </summary>
    Public Class KDB
        ' DatenBank.DBauf fills these.
        Public DS As DataSet
        Public DAtest, DAUnit As OleDbDataAdapter
        Public CBTest, CBUnit As OleDbCommandBuilder
        Public DTTest, DTUnit As DataTable

        ''' <summary>
        ''' Counts up with every new ID. The random start keeps two stations that write in the same
        ''' millisecond apart.
        ''' </summary>
        Private Zähler As Integer = New Random().Next(10000)

        ''' <summary>
        ''' Writes the unit into TBLVoltechATUnitID when it is missing and returns its ATUnitID,
        ''' at most 25 characters (UnitID at most the column's 10). Without g.AtUnitID the ID is UnitTyp
        ''' followed by UnitID.
        ''' </summary>
        Public Function UnitSchreiben(con As OleDbConnection, g As MTrafodll.MTrafo.grunddaten) As String
            Dim id As String = g.AtUnitID
            If id = "" Then id = g.UnitTyp & g.UnitID
            id = Left(id, 25)
            If Not Vorhanden(con, "SELECT COUNT(*) FROM TBLVoltechATUnitID WHERE ATUnitID = ?", id) Then
                Ausführen(con, "INSERT INTO TBLVoltechATUnitID (ATUnitID, UnitType, UnitID, FirmwareID) VALUES (?, ?, ?, ?)",
                          id, g.UnitTyp, Left(g.UnitID, 10), g.FirmwareID)
            End If
            Return id
        End Function

        ''' <summary>
        ''' Returns the testID of step nr, g.AtUnitID plus "-" and the step number (e.g.
        ''' "CT301012345-3"), and writes the step's definition first when it is missing.
        ''' </summary>
        Public Function TestSchreiben(con As OleDbConnection, Test As MTrafodll.MTrafo.Test, nr As Integer, g As MTrafodll.MTrafo.grunddaten) As String
            Dim anhang As String = "-" & nr
            Dim id As String = Left(g.AtUnitID, 25 - anhang.Length) & anhang
            If Not Vorhanden(con, "SELECT COUNT(*) FROM TBLVoltechTestID WHERE testID = ?", id) Then
                Ausführen(con, "INSERT INTO TBLVoltechTestID (testID, testMnemonic, TestUnits, CheckType, MinLimit, MaxLimit) VALUES (?, ?, ?, ?, ?, ?)",
                          id, Test.Mnemonic, Test.Eh, Test.Checktyp, Test.MinLimit, Test.MaxLimit)
            End If
            Return id
        End Function

        ''' <summary>
        ''' Writes one run into TBLVoltechRunID and returns its new RunID. The time is R.Time, or
        ''' now when R.Time is unset; Date holds its day and Time the full time stamp. Part, fixture
        ''' and batch are g.PartID, g.FixtureID and g.BatchID where the window set them (CT, MM, LM),
        ''' else R.Part, R.Fixtur and g.Batch (FrZweiInEins).
        ''' </summary>
        Public Function RunSchreiben(con As OleDbConnection, g As MTrafodll.MTrafo.grunddaten, R As MTrafodll.MTrafo.run) As String
            Dim id As String = NeueID("R")
            Dim zeit As Date = If(R.Time = Date.MinValue, Date.Now, R.Time)
            ' Whole seconds only: Access rejects time stamp parameters that carry milliseconds.
            zeit = zeit.AddTicks(-(zeit.Ticks Mod TimeSpan.TicksPerSecond))
            Ausführen(con, "INSERT INTO TBLVoltechRunID (RunID, " & Spalte(con, "Date") & ", " & Spalte(con, "Time") &
                      ", ATUnitID, PartID, FixtureID, OperatorID, TransformerSerialNo, BatchID, OverallResult) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
                      id, zeit.Date, zeit, g.AtUnitID, If(g.PartID, R.Part), If(g.FixtureID, R.Fixtur), g.Benutzer, R.SerialNr, If(g.BatchID, g.Batch), R.Pass)
            Return id
        End Function

        ''' <summary>
        ''' Writes the result of step nr into TBLVoltechResults under R.RunID and Test.TestID.
        ''' PassFail takes Test.SPass. neu has no effect; every caller passes False.
        ''' </summary>
        Public Sub ResultSchreiben(con As OleDbConnection, Test As MTrafodll.MTrafo.Test, nr As Integer, g As MTrafodll.MTrafo.grunddaten, R As MTrafodll.MTrafo.run, neu As Boolean)
            Ausführen(con, "INSERT INTO TBLVoltechResults (ResultID, RunID, TestID, TestNo, OC_Comp, SC_Comp, Load_Comp, Result, TestStatus, PassFail) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
                      NeueID("E"), R.RunID, Test.TestID, nr, Test.OC_Comp, Test.SC_Comp, Test.Load_Comp, Test.Result, Test.TestStatus, Test.SPass)
        End Sub

        ''' <summary>
        ''' Kind letter, time stamp to the millisecond and a four-digit counter, e.g.
        ''' "R202405171432059870042" (22 characters).
        ''' </summary>
        Private Function NeueID(art As String) As String
            Zähler = (Zähler + 1) Mod 10000
            Return art & Date.Now.ToString("yyyyMMddHHmmssfff", Globalization.CultureInfo.InvariantCulture) & Zähler.ToString("0000")
        End Function

        ''' <summary>
        ''' Access reserves Date and Time, so they are bracketed there. SQL Server and MySQL take
        ''' them bare.
        ''' </summary>
        Private Function Spalte(con As OleDbConnection, name As String) As String
            Dim p As String = LCase(con.Provider)
            If p.StartsWith("microsoft.jet") OrElse p.StartsWith("microsoft.ace") Then Return "[" & name & "]"
            Return name
        End Function

        ''' <summary>
        ''' Runs the command with the values as "?" parameters, in order; an unset value is NULL.
        ''' </summary>
        Private Sub Ausführen(con As OleDbConnection, sql As String, ParamArray werte() As Object)
            Using befehl As New OleDbCommand(sql, con)
                For Each w In werte
                    befehl.Parameters.AddWithValue("?", If(w, DBNull.Value))
                Next
                befehl.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>
        ''' True when the count query with the one parameter finds at least one row.
        ''' </summary>
        Private Function Vorhanden(con As OleDbConnection, sql As String, wert As String) As Boolean
            Using befehl As New OleDbCommand(sql, con)
                befehl.Parameters.AddWithValue("?", wert)
                Return CInt(befehl.ExecuteScalar()) > 0
            End Using
        End Function

    End Class

End Namespace
