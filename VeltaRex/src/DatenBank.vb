' Writes a test run and its results to the database and sets up shared database access in
' MCTLMMM.DB. DBauf fills one DataSet with two tables, builds a command builder for each adapter,
' and opens the shared connection con. ErgebSchreiben uses con, so DBauf must run first.
' DateiAnlegen runs Schema.sql on a new connection of its own.
Imports System.Data
Imports OleDbStandIn
Imports VeltaRex.MCTLMMM
Module DatenBank
    Public SPSTRING As String

    Public Sub ErgebSchreiben(auto As Boolean)

        ' The run is written first, and its returned ID is stored in R before the loop, so every
        ' ResultSchreiben call gets R with that ID.
        R.RunID = MCTLMMM.DB.RunSchreiben(con, g, R)
        ' Only entries 1 to g.maxtest are written, and entry 0 of Takt is never used here.
        For i = 1 To g.maxtest
            Takt(i).OC_Comp = ""
            Takt(i).SC_Comp = ""
            Takt(i).Load_Comp = ""
            MCTLMMM.DB.ResultSchreiben(con, Takt(i), i, g, R, False)
        Next
        ' Automatic runs skip the confirmation box.
        If auto = False Then
            MsgBox(GetLingu("diedaten"))
        End If

    End Sub
    Public Sub DBauf()
        MCTLMMM.DB.DS = New DataSet
        MCTLMMM.DB.DAtest = New OleDbDataAdapter("SELECT * FROM tblVoltechtestid", MTrafo.ConStr(g.AktKonf))
        MCTLMMM.DB.DAtest.Fill(MCTLMMM.DB.DS, "DT_tblVoltechtestid")
        MCTLMMM.DB.CBTest = New OleDbCommandBuilder(MCTLMMM.DB.DAtest)
        ' The name differs in case from the one used in Fill, and DataSet table lookup still finds
        ' it because the match ignores case when no other table differs only by case.
        MCTLMMM.DB.DTTest = MCTLMMM.DB.DS.Tables("DT_tblVoltechTestID")
        MCTLMMM.DB.DAUnit = New OleDbDataAdapter("SELECT * FROM tblVoltechATUnitID", MTrafo.ConStr(g.AktKonf))
        MCTLMMM.DB.DAUnit.Fill(MCTLMMM.DB.DS, "DT_tblVoltechATUnitID")
        MCTLMMM.DB.CBUnit = New OleDbCommandBuilder(MCTLMMM.DB.DAUnit)
        MCTLMMM.DB.DTUnit = MCTLMMM.DB.DS.Tables("DT_tblVoltechATUnitID")
        con = New OleDbConnection()
        con.ConnectionString = ConStr(g.AktKonf)
        con.Open()

    End Sub
    ''' <summary>
    ''' Makes the new database file of the connection string with the tables of Schema.sql, which
    ''' lies beside the program.
    ''' </summary>
    Public Sub DateiAnlegen(Verbindung As String)
        Dim neu As New OleDbConnection With {.ConnectionString = Verbindung}
        neu.Open()
        Using befehl As New OleDbCommand(IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), "Schema.sql")), neu)
            befehl.ExecuteNonQuery()
        End Using
        neu.Close()
    End Sub
    Public Sub DBZu()


    End Sub
    Public con As OleDbConnection

End Module
