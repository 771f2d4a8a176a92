' Tests the connection window FRVerbindung and the result writer on Access files made in a
' per-instance folder and on a local MariaDB server. Database setups 1 to 3 live in shared globals
' (ConStr, g.SQL, g.AktKonf), so the constructor resets them before each test. Helpers create
' files, open the window through Beantworten, read its table check and create or drop server
' databases. Server databases get random names and are dropped again by Löschen.
Imports System.Data
Imports OleDbStandIn

''' <summary>
''' The database: the connection window FRVerbindung and the result writer, on Access files made
''' here (SQLite through the OleDb stand-in) and on the local MariaDB that .ci/run starts.
''' </summary>
Public Class DatenbankTests
    ''' <summary>
    ''' The server setup: the MariaDB user that .ci/run makes on this machine.
    ''' </summary>
    Const Server As String = "Provider=MSDASQL;Data Source=127.0.0.1;User ID=veltarex;Pwd=veltarex"
    ''' <summary>
    ''' Per-instance folder from NeueIni; every file in these tests is created in it.
    ''' </summary>
    Private ReadOnly Ordner As String = NeueIni()

    ''' <summary>
    ''' Globals outlive a test instance, so each test starts from empty setups with setup 1 active.
    ''' </summary>
    Sub New()
        ' Kept False so that the window does not close itself after the table check, except in the
        ' test that sets it.
        vbzkauto = False
        ' Four slots so that setups 1 to 3 can be indexed directly; slot 0 stays unused.
        g.SQL = New Integer(3) {}
        g.AktKonf = 1
        ConStr(1) = "" : ConStr(2) = "" : ConStr(3) = ""
        DBDatei = IO.Path.Combine(Ordner, "alt.mdb")
    End Sub

    ''' <summary>
    ''' Builds an ACE connection string for a file in Ordner and creates the file with its tables
    ''' unless Anlegen is False.
    ''' </summary>
    Private Function Access(Name As String, Optional Anlegen As Boolean = True) As String
        Dim Datei As String = IO.Path.Combine(Ordner, Name)
        Dim Verbindung As String = "PROVIDER=Microsoft.ace.oledb.12.0;Data Source=" & Datei
        If Anlegen Then DatenBank.DateiAnlegen(Verbindung)
        Return Verbindung
    End Function

    Private Function Fenster() As FRVerbindung
        Dim f As New FRVerbindung
        ' Beantworten runs the Show, and with it the window's Load.
        Beantworten(Sub() f.Show())
        Return f
    End Function

    Private Function Gefunden(f As FRVerbindung) As String()
        ' Column 1 of the first five rows of DG1 holds the window's verdict on each of the five
        ' tables.
        Return Enumerable.Range(0, 5).Select(Function(i) CStr(f.DG1.Item(1, i).Value)).ToArray()
    End Function

    ''' <summary>
    ''' A new database on the server through the window's menu (ErstelleMysqlDB) becomes setup 1.
    ''' </summary>
    Private Function MysqlDatenbank(f As FRVerbindung) As List(Of String)
        ConStr(1) = Server
        g.SQL(1) = 1
        ' The answer is the new database name: "vr" plus GetRandomFileName without its dot, such
        ' as "vrk2j4h5l1xq3", so repeated runs do not clash.
        Return Beantworten(Sub() f.NeueMysqlDatenbankToolStripMenuItem.PerformClick(), "vr" & IO.Path.GetRandomFileName().Replace(".", ""))
    End Function

    Private Sub Löschen(Name As String)
        Dim c As New ADODB.Connection With {.ConnectionString = Server}
        c.Open()
        ' IF EXISTS lets cleanup pass even when creating the database failed.
        c.Execute("DROP DATABASE IF EXISTS " & Name)
        c.Close()
    End Sub

    <Fact>
    Sub Fenster_zeigt_die_drei_Einstellungen_und_merkt_die_aktive()
        ConStr(1) = Access("eins.mdb")
        ConStr(2) = Server & ";Initial Catalog=werk"
        ConStr(3) = Access("drei.accdb")
        g.SQL(2) = 1
        Dim f = Fenster()
        ' For an Access setup the server field shows the file path.
        Assert.Equal(IO.Path.Combine(Ordner, "eins.mdb"), f.TBServer1.Text)
        Assert.Equal({"127.0.0.1", "veltarex", "werk", "Server"}, {f.TBServer2.Text, f.TBLogin2.Text, f.TBDatabase2.Text, f.CBQuelle2.Text})
        Assert.Equal("Access-Datei", f.CBQuelle3.Text)
        Assert.Equal(ConStr(3), f.TBConstr3.Text)

        ' Tab index 2 is setup 3, so tab and setup differ by one.
        f.TabControl1.SelectedIndex = 2
        Assert.Equal(3, g.AktKonf)
        ' Ende only hides the window and stores the active setup under allg/Aktuell.
        f.TSende.PerformClick()
        Assert.False(f.Visible)
        Assert.Equal("3", GetStringIni("allg", "Aktuell", "", 10, A.IniDatei))
    End Sub

    <Fact>
    Sub Neue_Access_Datei_bekommt_die_fuenf_Tabellen()
        g.AktKonf = 2
        Dim f = Fenster()
        Dim Datei As String = IO.Path.Combine(Ordner, "neu.mdb")
        Beantworten(Sub() f.TSDB.PerformClick(), Datei)
        ' The new file goes into the active setup 2 with the Jet 4.0 provider and is also stored
        ' as constr2.
        Assert.Equal("PROVIDER=Microsoft.jet.oledb.4.0;Data Source=" & Datei, ConStr(2))
        Assert.Equal(ConStr(2), GetStringIni("allg", "constr2", "", 255, A.IniDatei))
        Assert.Equal(Datei, g.dbname)
        ' A new file receives all five tables, so the check finds every one.
        Assert.Equal(Enumerable.Repeat("gefunden", 5), Gefunden(f))
        f.Close()
    End Sub

    <Fact>
    Sub Tabellenpruefung_schliesst_das_Fenster_bei_vbzkauto()
        ConStr(1) = Access("da.mdb")
        ' With vbzkauto the window hides itself once all five tables are found; the loop waits up
        ' to five seconds for that.
        vbzkauto = True
        Dim f = Fenster()
        Assert.Equal(Enumerable.Repeat("gefunden", 5), Gefunden(f))
        Dim Ende As Date = Date.Now.AddSeconds(5)
        While f.Visible AndAlso Date.Now < Ende
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.False(f.Visible)
        f.Close()

        ' With the four result tables missing the window stays open
        Dim Datei As String = IO.Path.Combine(Ordner, "nurprog.mdb")
        ' Only TblProgID is created in this file, so the four result tables are missing.
        Dim c As New OleDbConnection With {.ConnectionString = "PROVIDER=Microsoft.ace.oledb.12.0;Data Source=" & Datei}
        c.Open()
        Call New OleDbCommand("CREATE TABLE TblProgID(ID INT)", c).ExecuteNonQuery()
        c.Close()
        ConStr(1) = c.ConnectionString
        f = Fenster()
        ' The window must still be visible after 2.5 seconds, half the wait in which the complete
        ' file closed it.
        Ende = Date.Now.AddSeconds(2.5)
        While Date.Now < Ende
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Sub Server_waehlen_und_Verbindung_aus_den_Feldern_erzeugen()
        ConStr(1) = Access("eins.mdb")
        Dim f = Fenster()
        ' The file's connection rebuilt from the fields still opens it
        f.TSBSQLErzeugen.PerformClick()
        Assert.Contains("Data Source=" & IO.Path.Combine(Ordner, "eins.mdb"), ConStr(1))
        Dim Datei As New OleDbConnection With {.ConnectionString = ConStr(1)}
        Datei.Open()
        Datei.Close()
        ' Cancelling the data link dialog keeps the setup
        Dim Vorher As String = ConStr(1)
        Dim Uhr As New Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 ' The timer cancels the data link dialog by its title so that the
                                 ' modal call returns without a new string.
                                 For Each d In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Text = "Datenverknüpfung").ToList()
                                     CType(d.CancelButton, Button).PerformClick()
                                 Next
                             End Sub
        Uhr.Start()
        f.ServerAuswählenToolStripMenuItem.PerformClick()
        Uhr.Stop()
        Assert.Equal(Vorher, ConStr(1))

        ' Given the server string as the answer, setup 1 becomes that string, is flagged as a
        ' server setup (sql1 = 1) and its fields are filled from it.
        Beantworten(Sub() f.ServerAuswählenToolStripMenuItem.PerformClick(), Server)
        Assert.Equal(Server, ConStr(1))
        Assert.Equal("1", GetStringIni("allg", "sql1", "", 10, A.IniDatei))
        Assert.Equal("Server", f.CBQuelle1.Text)
        Assert.Equal("127.0.0.1", f.TBServer1.Text)

        f.TBDatabase1.Text = "mysql"
        f.TSBSQLErzeugen.PerformClick()
        ' The string is built from the fields in the window's own spelling, with its spaces and
        ' UID in place of User ID.
        Assert.Equal("Provider = MSDASQL;Server=127.0.0.1;UID=veltarex;Pwd=veltarex;Initial Catalog =mysql", ConStr(1))
        Dim c As New OleDbConnection With {.ConnectionString = ConStr(1)}
        c.Open()
        ' The mysql system database has a table named user, which proves the rebuilt string
        ' reaches the server.
        Assert.Contains("user", c.GetSchema("Tables").Rows.Cast(Of DataRow)().Select(Function(z) CStr(z("TABLE_NAME"))))
        c.Close()
        f.Close()
    End Sub

    <Fact>
    Sub Neue_MySQL_Datenbank_auf_dem_Server()
        Dim f = Fenster()
        Dim Meldungen = MysqlDatenbank(f)
        Assert.Equal({"Datenbank " & g.dbname & " erzeugt"}, Meldungen)
        Assert.Equal(Enumerable.Repeat("gefunden", 5), Gefunden(f))
        Dim c As New OleDbConnection With {.ConnectionString = ConStr(1)}
        c.Open()
        ' Names are lower-cased and sorted because the server may return them in a different case
        ' and order.
        Assert.Equal({"tblprogid", "tblvoltechatunitid", "tblvoltechresults", "tblvoltechrunid", "tblvoltechtestid"},
                     c.GetSchema("Tables").Rows.Cast(Of DataRow)().Select(Function(z) LCase(z("TABLE_NAME"))).OrderBy(Function(n) n))
        c.Close()
        Löschen(g.dbname)
        ' A server that refuses the login gives its error and no success
        ConStr(1) = Server.Replace("Pwd=veltarex", "Pwd=falsch")
        Meldungen = Beantworten(Sub() f.NeueMysqlDatenbankToolStripMenuItem.PerformClick(), "vrfalsch")
        ' The first message carries the server's refusal, and none reports a created database.
        Assert.Contains("denied", Meldungen.First())
        Assert.DoesNotContain(Meldungen, Function(m) m.EndsWith("erzeugt"))
        f.Close()
    End Sub

    ''' <summary>
    ''' No SQL Server here: its T-SQL reaches the MariaDB server through ADOcon, which refuses it.
    ''' </summary>
    <Fact>
    Sub Neue_MS_SQL_Datenbank_schickt_ihr_SQL_an_den_Server()
        ConStr(1) = Server
        g.SQL(1) = 1
        Dim f = Fenster()
        ' The bracketed T-SQL name [vrms] is rejected by MariaDB, and that error surfaces as an
        ' exception.
        Dim Fehler = Assert.ThrowsAny(Of Exception)(Sub() Beantworten(Sub() f.NeueMSToolStripMenuItem.PerformClick(), "vrms"))
        Assert.Contains("SQL syntax", Fehler.Message)
        Assert.Contains("near '[vrms]", Fehler.Message)
        f.Close()
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Sub Ergebnisse_landen_in_der_Datenbank(AufServer As Boolean)
        ' Runs once on an Access file and once on a new server database from MysqlDatenbank.
        If AufServer Then
            Dim f = Fenster()
            MysqlDatenbank(f)
            f.Close()
        Else
            ConStr(1) = Access("erg.mdb")
        End If
        ' UnitTyp plus UnitID make the unit ID "T100AB12345CDEFGH" that the run row expects.
        g.AtUnitID = "" : g.UnitTyp = "T100" : g.UnitID = "AB12345CDEFGH" : g.FirmwareID = "1.0" : g.Benutzer = "Max" : g.Batch = "B1"
        g.maxtest = 2
        R = New MTrafodll.MTrafo.run With {.Part = "P1", .Fixtur = "F1", .SerialNr = "S1", .Pass = "PASS"}
        Takt(1) = New MTrafodll.MTrafo.Test With {.Mnemonic = "RDC", .Eh = "Ohm", .MinLimit = 1, .MaxLimit = 2, .Result = 1.5, .SPass = "PASS"}
        Takt(2) = New MTrafodll.MTrafo.Test With {.Mnemonic = "TURN", .MinLimit = 9, .MaxLimit = 11, .Result = 12, .SPass = "FAIL"}

        DatenBank.DBauf()
        ' The unit is written first; each test ID is the unit ID plus "-" and the step number,
        ' e.g. "T100AB12345CDEFGH-2".
        g.AtUnitID = DB.UnitSchreiben(DatenBank.con, g)
        Takt(1).TestID = DB.TestSchreiben(DatenBank.con, Takt(1), 1, g)
        Takt(2).TestID = DB.TestSchreiben(DatenBank.con, Takt(2), 2, g)
        ' Writes the run and one result row per step, both carrying R.RunID.
        DatenBank.ErgebSchreiben(True)
        ' The shared connection is closed before the adapters open their own.
        DatenBank.con.Close()

        Dim ds As New DataSet
        Call New OleDbDataAdapter("SELECT RunID, ATUnitID, OverallResult FROM TBLVoltechRunID", ConStr(1)).Fill(ds, "Lauf")
        Call New OleDbDataAdapter("SELECT RunID, TestID, TestNo, Result, PassFail FROM TBLVoltechResults ORDER BY TestNo", ConStr(1)).Fill(ds, "Erg")
        ' A run whose step 2 is FAIL keeps R.Pass "PASS" as its overall result.
        Assert.Equal({R.RunID, "T100AB12345CDEFGH", "PASS"}, ds.Tables("Lauf").Rows.Cast(Of DataRow).Single().ItemArray)
        Assert.Equal({R.RunID, "T100AB12345CDEFGH-1", 1L, 1.5, "PASS"}, ds.Tables("Erg").Rows(0).ItemArray.Select(AddressOf Einheitlich))
        Assert.Equal({R.RunID, "T100AB12345CDEFGH-2", 2L, 12.0, "FAIL"}, ds.Tables("Erg").Rows(1).ItemArray.Select(AddressOf Einheitlich))
        If AufServer Then Löschen(g.dbname)
    End Sub

    ''' <summary>
    ''' SQLite and MariaDB give numbers in types of other widths.
    ''' </summary>
    Private Function Einheitlich(w As Object) As Object
        ' Integer TestNo 1 becomes 1L and Single 12 becomes 12.0 Double, so both back ends compare
        ' to the same expected values.
        If TypeOf w Is Integer Then Return CLng(w)
        Return If(TypeOf w Is Single, CDbl(w), w)
    End Function
End Class
