' Lets the user view, choose and create the database connection for up to three setups, each on
' its own tab with parsed fields and the raw string. VerbZeiKetAnzeigen fills all three tabs from
' ConStr. Tabelleanzeigen then opens the active setup over OLE DB, marks in DG1 which of five
' expected tables exist, and passes the strings and source flags to WriteStringIni. On success,
' the file dialog, the data link dialog and both create commands replace ConStr(g.AktKonf) and
' then redraw through VerbZeiKetAnzeigen. All of them therefore need g.AktKonf to hold the active
' setup's number first, and switching tabs sets it and rechecks the tables.
Imports OleDbStandIn
Imports ADODB
Imports MSDASC

Imports VeltaRex.MCTLMMM
Imports MTrafodll

Public Class FRVerbindung

    ''' <summary>
    ''' Bit sum of the tables found by Tabelleanzeigen: results 1, atunitid 2, runid 4, testid 8,
    ''' progid 16, so all five give 31. Each check counts afresh.
    ''' </summary>
    Dim gefunden As Integer
    ''' <summary>
    ''' Both ErstelleMysqlDB and ErstelleSQLDB use this connection. Each points it at
    ''' ConStr(g.AktKonf) before opening it, and both leave it open when they succeed.
    ''' </summary>
    Public ADOcon As New ADODB.Connection


    ''' <summary>
    ''' Filling the tabs also runs the table check, so gefunden is current when the test below reads
    ''' it. If the connection fails it keeps its earlier value, which is 0 on the first load.
    ''' </summary>
    Private Sub FRVerbindung_Load(sender As Object, e As EventArgs) Handles Me.Load
        VerbZeiKetAnzeigen()
        ' The window hides itself only when vbzkauto is set and the first four tables (15) are
        ' found. For example, results, runid and testid give 1+4+8 = 13, so the window stays open.
        If vbzkauto Then
            If (gefunden And 15) < 15 Then
            Else
                Timer1.Enabled = True

            End If
        End If
    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The designer sets a 1000 ms interval, so the window closes about one second after
        ' loading. Disabling the timer first makes it fire once.
        Timer1.Enabled = False
        Me.Close()

    End Sub
    ''' <summary>
    ''' Shows all three setups. For each n from 1 to 3 it splits ConStr(n) into key=value pairs,
    ''' copies the known keys into that tab's boxes and shows the whole string in TBConstrn. It then
    ''' runs the table check for the active setup only.
    ''' </summary>
    Public Sub VerbZeiKetAnzeigen()
        Dim konstr(), eintrag() As String
        Dim breite As Integer
        'Tabellen auslesen

        If g.AktKonf = 0 Then g.AktKonf = 1
        ' A zero setup number becomes 1 first, because tab n sits at index n-1. If this selects a
        ' different tab, TabControl1_SelectedIndexChanged fires and runs the table check as well,
        ' so the check can run twice during one redraw.
        Me.TabControl1.SelectedTab = Me.TabControl1.TabPages(g.AktKonf - 1)
        ' The g.SQL(n) flag doubles as the combo index: 0 for a file setup (set by SuchDbFile) and
        ' 1 for a data-link setup (set by the server dialog).
        Me.CBQuelle1.SelectedIndex = g.SQL(1)
        CBQuelle2.SelectedIndex = g.SQL(2)
        CBQuelle3.SelectedIndex = g.SQL(3)

        '1.erzeuge strings
        If ConStr(1) > "" Then
            ' Pairs are split on ';' and then on '=', with the key lowercased so that 'DATA
            ' SOURCE' matches as well. For example, 'PROVIDER=Microsoft.jet.oledb.4.0;Data
            ' Source=C:\x.mdb' puts the provider in TBProvider1 and the file path in TBServer1.
            konstr = ConStr(1).Split(";")
            breite = konstr.Length - 1
            For k = 0 To breite
                eintrag = konstr(k).Split("=")
                ' The key is the text before the first '=', and the text shown is eintrag(1),
                ' which runs from the first '=' up to any second one.
                Dim bezstr As String = eintrag(0).ToLower

                Select Case bezstr
                    Case "provider"
                        TBProvider1.Text = eintrag(1)
                    Case "integrated security"
                        TBIntegrated1.Text = eintrag(1)
                    Case "pwd"
                        TBPassword1.Text = eintrag(1)
                    Case "persist security info"
                        TBSecurity1.Text = eintrag(1)
                    Case "user id"
                        TBLogin1.Text = eintrag(1)
                    Case "initial catalog"
                        TBDatabase1.Text = eintrag(1)
                    Case "data source"
                        TBServer1.Text = eintrag(1)
                    ' These two keys are recognised but not shown, and any other key is skipped.
                    Case "initial file name"
                    Case "server spn"
                End Select

            Next
        Else
            ' With no string, the five main boxes are emptied, while the Integrated and Security
            ' boxes keep what they had.
            TBProvider1.Text = ""
            TBServer1.Text = ""
            TBDatabase1.Text = ""
            TBLogin1.Text = ""
            TBPassword1.Text = ""

        End If
        ' The raw string is shown even when it is empty, so this box always mirrors ConStr(1).
        TBConstr1.Text = ConStr(1)

        'Bezugsgröße

        If ConStr(2) > "" Then
            ' Setup 2 is parsed the same way, into the boxes ending in 2.
            konstr = ConStr(2).Split(";")
            breite = konstr.Length - 1
            For k = 0 To breite
                eintrag = konstr(k).Split("=")
                Dim bezstr As String = eintrag(0).ToLower

                Select Case bezstr
                    Case "provider"
                        TBProvider2.Text = eintrag(1)
                    Case "integrated security"
                        TBIntegrated2.Text = eintrag(1)
                    Case "pwd"
                        TBPassword2.Text = eintrag(1)
                    Case "persist security info"
                        TBSecurity2.Text = eintrag(1)
                    Case "user id"
                        TBLogin2.Text = eintrag(1)
                    Case "initial catalog"
                        TBDatabase2.Text = eintrag(1)
                    Case "data source"
                        TBServer2.Text = eintrag(1)
                    Case "initial file name"
                    Case "server spn"
                End Select

            Next
        Else
            TBProvider2.Text = ""
            TBServer2.Text = ""
            TBDatabase2.Text = ""
            TBLogin2.Text = ""
            TBPassword2.Text = ""

        End If
        TBConstr2.Text = ConStr(2)
        'Anlage
        If ConStr(3) > "" Then
            ' Setup 3 is parsed the same way, into the boxes ending in 3.
            konstr = ConStr(3).Split(";")
            breite = konstr.Length - 1
            For k = 0 To breite
                eintrag = konstr(k).Split("=")
                Dim bezstr As String = eintrag(0).ToLower

                Select Case bezstr
                    Case "provider"
                        TBProvider3.Text = eintrag(1)
                    Case "integrated security"
                        TBIntegrated3.Text = eintrag(1)
                    Case "pwd"
                        TBPassword3.Text = eintrag(1)
                    Case "persist security info"
                        TBSecurity3.Text = eintrag(1)
                    Case "user id"
                        TBLogin3.Text = eintrag(1)
                    Case "initial catalog"
                        TBDatabase3.Text = eintrag(1)
                    Case "data source"
                        TBServer3.Text = eintrag(1)
                    Case "initial file name"
                    Case "server spn"
                End Select

            Next
        Else
            TBProvider3.Text = ""
            TBServer3.Text = ""
            TBDatabase3.Text = ""
            TBLogin3.Text = ""
            TBPassword3.Text = ""

        End If
        TBConstr3.Text = ConStr(3)
        ' Only the active setup g.AktKonf is opened and checked; the other two tabs show parsed
        ' text only.
        Tabelleanzeigen()

    End Sub

    ''' <summary>
    ''' Opens ConStr(g.AktKonf) over OLE DB, reads the schema's table list, marks each expected
    ''' table in DG1 column 1 and rebuilds gefunden. It then stores all three strings and flags. If
    ''' the open fails, it shows the message and returns before touching the grid, gefunden or the
    ''' ini entries.
    ''' </summary>
    Private Sub Tabelleanzeigen()

        Dim mycon As OleDbConnection = New OleDbConnection
        Dim odt As DataTable
        Dim tabelle As String


        Try
            ' Server setups (g.SQL not 0) get a 30 second connect timeout appended, while file
            ' setups use the string as stored.
            If g.SQL(g.AktKonf) = 0 Then
                mycon.ConnectionString = ConStr(g.AktKonf)
            Else
                mycon.ConnectionString = ConStr(g.AktKonf) & ";Connect Timeout =30"
            End If

            mycon.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' Six rows are made but only rows 0 to 4 are labelled. Every status starts as '--', so a
        ' table that is not found keeps that mark.
        DG1.RowCount = 6
        DG1.Item(0, 0).Value = "TBLVoltechUnitID"
        DG1.Item(0, 1).Value = "TBLVoltechRunID"
        DG1.Item(0, 2).Value = "TBLVoltechTestID"
        DG1.Item(0, 3).Value = "TBLVoltechresults"
        DG1.Item(0, 4).Value = "TBLProgID"
        odt = mycon.GetSchema("Tables")
        For i = 0 To 4
            DG1.Item(1, i).Value = "--"
        Next
        tabelle = ""
        gefunden = 0
        ' Names are compared in lower case, and each match adds its bit. A table listed twice, for
        ' example results in two schemas, adds 1+1 = 2 and so reads as the unit table's bit.
        For k = 0 To odt.Rows.Count - 1
            tabelle = odt.Rows(k).Item("Table_Name")
            ' Grid rows follow the labels above (unit 0, run 1, test 2, results 3, program 4), not
            ' the bit order.
            Select Case tabelle.ToLower
                Case "tblvoltechresults"
                    DG1.Item(1, 3).Value = "gefunden"
                    gefunden += 1
                Case "tblvoltechatunitid"
                    DG1.Item(1, 0).Value = "gefunden"
                    gefunden += 2
                Case "tblvoltechrunid"
                    DG1.Item(1, 1).Value = "gefunden"
                    gefunden += 4
                Case "tblvoltechtestid"
                    DG1.Item(1, 2).Value = "gefunden"
                    gefunden += 8
                Case "tblprogid"
                    DG1.Item(1, 4).Value = "gefunden"
                    gefunden += 16

            End Select
        Next
        mycon.Close()
        ' These writes happen only after a successful open, so a string that cannot connect is not
        ' saved from here. All three setups are stored each time, not only the active one.
        WriteStringIni("allg", "constr1", ConStr(1), A.IniDatei)
        WriteStringIni("allg", "constr2", ConStr(2), A.IniDatei)
        WriteStringIni("allg", "constr3", ConStr(3), A.IniDatei)
        WriteStringIni("allg", "sql1", g.SQL(1), A.IniDatei)
        WriteStringIni("allg", "sql2", g.SQL(2), A.IniDatei)
        WriteStringIni("allg", "sql3", g.SQL(3), A.IniDatei)

    End Sub

    ''' <summary>
    ''' g.dbname takes DBDatei whether or not the dialog was confirmed, so a cancel leaves it at the
    ''' previous file.
    ''' </summary>
    Private Sub TSDB_Click(sender As Object, e As EventArgs) Handles TSDB.Click
        SuchDbFile()
        g.dbname = DBDatei
    End Sub

    ''' <summary>
    ''' Lets the user pick or name an .mdb or .accdb file and makes it the active setup as a file
    ''' source, with a provider chosen by extension. It calls DatenBank.DateiAnlegen when the file
    ''' is missing, then redraws.
    ''' </summary>
    Private Sub SuchDbFile()
        OpenFileDialog1.Filter = "ACESS <=2003 (*.mdb)|*.mdb|ACCESS >=2007 (*.ACCdB)|*.accdb"

        If DBDatei = "" Then
            ' With no earlier file, the dialog starts at the common application data folder.
            DBDatei = Application.CommonAppDataPath
        End If
        OpenFileDialog1.FileName = DBDatei
        ' A name that does not exist yet makes a new database file.
        OpenFileDialog1.CheckFileExists = False
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If


        ' An OK with an empty name leaves everything unchanged.
        If OpenFileDialog1.FileName = "" Then
            Exit Sub
        End If
        DBDatei = OpenFileDialog1.FileName
        WriteStringIni("allg", "dbpfad", DBDatei, A.IniDatei)
        WriteStringIni("allg", "sql", g.AktKonf, A.IniDatei)

        ' Flagging the setup as a file source means Tabelleanzeigen adds no timeout and
        ' ErstelleSQL writes a Data Source.
        g.SQL(g.AktKonf) = 0

        ' InStr gives the match position, and any nonzero position counts as True. A path
        ' containing '.mdb' gets the Jet 4.0 provider; anything else, such as
        ' 'C:\data\plant.accdb', gets ACE 12.0.
        If InStr(DBDatei, ".mdb") Then
            ConStr(g.AktKonf) = "PROVIDER=Microsoft.jet.oledb.4.0;Data Source=" & DBDatei

        Else
            ConStr(g.AktKonf) = "PROVIDER=Microsoft.ace.oledb.12.0;Data Source=" & DBDatei


        End If
        WriteStringIni("allg", "constr" & g.AktKonf, ConStr(g.AktKonf), A.IniDatei)
        ' Errors from creating the file are ignored here, and the redraw below still runs.
        On Error Resume Next
        If Not IO.File.Exists(DBDatei) Then DatenBank.DateiAnlegen(ConStr(g.AktKonf))
        On Error GoTo 0
        On Error GoTo err_
        VerbZeiKetAnzeigen()
        Exit Sub
err_:
        End

    End Sub

    Private Sub ServerAuswählenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ServerAuswählenToolStripMenuItem.Click
        Dim odl As New DataLinks
        Dim rs As New ADODB.Connection
        ' The data link dialog edits rs. On OK its connection string becomes the active setup;
        ' cancelling changes nothing.
        If Not odl.PromptEdit(rs) Then Exit Sub
        ConStr(g.AktKonf) = rs.ConnectionString
        ' Data-link setups are flagged 1, so the table check adds the connect timeout.
        g.SQL(g.AktKonf) = 1
        VerbZeiKetAnzeigen()
        ' The redraw saves only if the connection opens, so these writes store the new string and
        ' flag regardless.
        WriteStringIni("allg", "constr" & g.AktKonf, ConStr(g.AktKonf), A.IniDatei)
        WriteStringIni("allg", "sql" & g.AktKonf, g.SQL(g.AktKonf), A.IniDatei)
    End Sub

    Private Sub NeueMysqlDatenbankToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NeueMysqlDatenbankToolStripMenuItem.Click
        Dim neuDatenbankname As String
        ' Cancelling the input box gives an empty name, which is passed on unchanged.
        neuDatenbankname = InputBox("Name der Datenbank")
        ' The success message shows only when ErstelleMysqlDB got through and set g.dbname; it
        ' shows any error itself.
        ErstelleMysqlDB(neuDatenbankname)
        If g.dbname = neuDatenbankname Then MsgBox("Datenbank " & neuDatenbankname & " erzeugt")
        VerbZeiKetAnzeigen()
    End Sub

    ''' <summary>
    ''' Connects ADOcon to the active setup's server. Close and Open reconnect with the same
    ''' connection string.
    ''' </summary>
    Private Sub ErstelleMysqlDB(dbname As String)
        Try
            ADOcon.ConnectionString = ConStr(g.AktKonf)
            ADOcon.Open()
            ' Backticks inside the name are doubled before quoting, so a`b becomes `a``b`.
            Dim dbnameSql As String = "`" & Replace(dbname, "`", "``") & "`"
            ADOcon.Execute("CREATE DATABASE " & dbnameSql & " ;")
            ADOcon.Close()
            ADOcon.Open()
            ADOcon.Execute("USE " & dbnameSql & " ; ")

            ' These five tables are the ones Tabelleanzeigen looks for. ErstelleSQLDB builds the
            ' same column names in the same order, so a column change here belongs there too.
            ADOcon.Execute("CREATE TABLE TBLVoltechTestID(testID nvarChar(25), testMnemonic nvarchar(10), TestUnits nvarchar(10), CheckType nvarchar(5), MinLimit float, MaxLimit float) ;")
            ADOcon.Execute("CREATE TABLE TBLVoltechRunID(RunID nvarChar(25), Date datetime, Time datetime, ATUnitID nvarchar(25), PartID nvarchar(25), FixtureID varchar(25), OperatorID varchar(25), TransformerSerialNo nvarchar(25), BatchID nvarchar(25), OverallResult nvarchar(10), ProgID int);")
            ADOcon.Execute("CREATE TABLE TBLVoltechResults(ResultID nvarChar(25),  RunID nvarchar(25), TestID nvarchar(25), TestNo int, OC_Comp nvarchar(5), SC_Comp nvarchar(5), Load_Comp nvarchar(5), Result float, TestStatus nvarchar(5), PassFail nvarchar(5));")
            ADOcon.Execute("CREATE TABLE TBLVoltechATUnitID(ATUnitID nvarChar(25), UnitType nvarchar(10), UnitID nvarchar(10), FirmwareID nvarchar(10));")
            ' An error at any step ends the method with its message. Later tables are then
            ' missing, and ConStr and g.dbname stay unchanged.
            ADOcon.Execute("CREATE TABLE TblProgID(ID INT NOT NULL AUTO_INCREMENT , ProgName nvarchar(50), Datum datetime, PBin text, ProgPfad nvarchar(255), PRIMARY KEY (ID));")
            ADOcon.Execute("USE " & dbnameSql & "; ")
            ' The builder reads back ADOcon's string and sets Initial Catalog to the new name, so
            ' the setup connects straight to the new database from now on.
            Dim Verbindung As New System.Data.Common.DbConnectionStringBuilder With {.ConnectionString = ADOcon.ConnectionString}
            Verbindung("Initial Catalog") = dbname
            ConStr(g.AktKonf) = Verbindung.ConnectionString
            g.dbname = dbname

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub NeueMSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NeueMSToolStripMenuItem.Click
        Dim neuDatenbankname As String
        neuDatenbankname = InputBox("Name der Datenbank")
        ErstelleSQLDB(neuDatenbankname)
        ' This message and the redraw run only when ErstelleSQLDB returned without an exception.
        MsgBox("Datenbank " & neuDatenbankname & " erzeugt")
        VerbZeiKetAnzeigen()
    End Sub

    ''' <summary>
    ''' Unlike the MySQL version, there is no Try here, so errors reach the click handler. ADOcon
    ''' connects to the active setup's server.
    ''' </summary>
    Private Sub ErstelleSQLDB(dbname As String)
        ADOcon.ConnectionString = ConStr(g.AktKonf)
        ADOcon.Open()
        ' Closing brackets are doubled inside [ ], so a]b becomes [a]]b].
        Dim dbnameSql As String = "[" & Replace(dbname, "]", "]]") & "]"
        ADOcon.Execute("CREATE DATABASE " & dbnameSql & ";")
        ADOcon.Close()
        ADOcon.Open()
        ADOcon.Execute("USE " & dbnameSql & " ; ")
        ' Each table is created with its first column and then widened by ALTER TABLE.
        ADOcon.Execute("CREATE TABLE TBLVoltechTestID(testID nvarChar(25));")
        ADOcon.Execute("ALTER Table TBLVOLTECHTESTID add testMnemonic nvarchar(10), TestUnits nvarchar(10), CheckType nvarchar(5), MinLimit float, MaxLimit float ;")
        ADOcon.Execute("CREATE TABLE TBLVoltechRunID(RunID nvarChar(25));")
        ADOcon.Execute("ALTER Table TBLVoltechRunID add Date datetime, Time datetime, ATUnitID nvarchar(25), PartID nvarchar(25), FixtureID nvarchar(25), OperatorID nvarchar(25), TransformerSerialNo nvarchar(25), BatchID nvarchar(25), OverallResult nvarchar(10), ProgID int;")
        ADOcon.Execute("CREATE TABLE TBLVoltechResults(ResultID nvarChar(25));")
        ADOcon.Execute("ALTER Table TBLVoltechResults add RunID nvarchar(25), TestID nvarchar(25), TestNo int, OC_Comp nvarchar(5), SC_Comp nvarchar(5), Load_Comp nvarchar(5), Result float, TestStatus nvarchar(5), PassFail nvarchar(5);")
        ADOcon.Execute("CREATE TABLE TBLVoltechATUnitID(ATUnitID nvarChar(25));")
        ADOcon.Execute("ALTER Table TBLVoltechATUnitID add UnitType nvarchar(10), UnitID nvarchar(10), FirmwareID nvarchar(10);")
        ' The ID column becomes an identity primary key, the counterpart of AUTO_INCREMENT in
        ' ErstelleMysqlDB.
        ADOcon.Execute("CREATE TABLE TblProgID(ID INT PRIMARY KEY IDENTITY);")
        ADOcon.Execute("ALTER Table TblProgID add ProgName nvarchar(50), Datum datetime, PBin ntext, ProgPfad nvarchar(255);")
        ADOcon.Execute("USE " & dbnameSql & "; ")
        Dim Verbindung As New System.Data.Common.DbConnectionStringBuilder With {.ConnectionString = ADOcon.ConnectionString}
        Verbindung("Initial Catalog") = dbname
        ConStr(g.AktKonf) = Verbindung.ConnectionString
        g.dbname = dbname

    End Sub

    ''' <summary>
    ''' The setup number is written under 'AktuellAtr' when the running assembly is named
    ''' 'ATr-Lesen' and under 'Aktuell' otherwise, so that assembly keeps its own key.
    ''' </summary>
    Private Sub TSende_Click(sender As Object, e As EventArgs) Handles TSende.Click
        If My.Application.Info.AssemblyName = "ATr-Lesen" Then
            WriteStringIni("allg", "AktuellAtr", g.AktKonf, A.IniDatei)
        Else
            WriteStringIni("allg", "Aktuell", g.AktKonf, A.IniDatei)
        End If

        Me.Close()
    End Sub

    Private Sub TSBSQLErzeugen_Click(sender As Object, e As EventArgs) Handles TSBSQLErzeugen.Click
        ErstelleSQL()
    End Sub

    ''' <summary>
    ''' Builds a connection string for the active setup from its boxes and stores it in ConStr. It
    ''' neither redraws nor saves, so TBConstr changes only at the next VerbZeiKetAnzeigen. A
    ''' g.AktKonf other than 1, 2 or 3 stores an empty string.
    ''' </summary>
    Private Sub ErstelleSQL()
        Dim strcon As String = ""
        Select Case g.AktKonf
            Case 1
                strcon = "Provider = " & TBProvider1.Text & ";"
                If TBIntegrated1.Text > "" Then
                    strcon = strcon & "Integrated Security =" & TBIntegrated1.Text & ";"

                End If
                If TBSecurity1.Text > "" Then
                    strcon = strcon & "Persist Security Info =" & TBSecurity1.Text & ";"
                End If

                ' Setup 1 always adds UID and Pwd, even when they are empty, while setups 2 and 3
                ' add them only when they are filled.
                strcon = strcon & "Server=" & TBServer1.Text & ";"
                strcon = strcon & "UID=" & TBLogin1.Text & ";"
                strcon = strcon & "Pwd=" & TBPassword1.Text & ";"

                ' Access setups (g.SQL = 0) get the file as "Data Source", and server setups get
                ' "Initial Catalog".
                If g.SQL(g.AktKonf) = 0 Then
                    strcon = strcon & "Data Source=" & TBServer1.Text
                Else
                    strcon = strcon & "Initial Catalog =" & TBDatabase1.Text

                End If

            ' For setup 2 with provider P, server S, database D, no login and g.SQL = 1, the
            ' result is 'Provider = P;Server=S;Initial Catalog =D'.
            Case 2
                strcon = "Provider = " & TBProvider2.Text & ";"
                If TBIntegrated2.Text > "" Then
                    strcon = strcon & "Integrated Security =" & TBIntegrated2.Text & ";"

                End If
                If TBSecurity2.Text > "" Then
                    strcon = strcon & "Persist Security Info =" & TBSecurity2.Text & ";"
                End If

                strcon = strcon & "Server=" & TBServer2.Text & ";"
                If TBLogin2.Text > "" Then
                    strcon = strcon & "UID=" & TBLogin2.Text & ";"
                End If

                If TBPassword2.Text > "" Then
                    strcon = strcon & "Pwd=" & TBPassword2.Text & ";"
                End If

                If g.SQL(g.AktKonf) = 0 Then
                    strcon = strcon & "Data Source=" & TBServer2.Text
                Else
                    strcon = strcon & "Initial Catalog =" & TBDatabase2.Text

                End If

            Case 3
                strcon = "Provider = " & TBProvider3.Text & ";"
                If TBIntegrated3.Text > "" Then
                    strcon = strcon & "Integrated Security =" & TBIntegrated3.Text & ";"

                End If
                If TBSecurity3.Text > "" Then
                    strcon = strcon & "Persist Security Info =" & TBSecurity3.Text & ";"
                End If

                strcon = strcon & "Server=" & TBServer3.Text & ";"
                If TBLogin3.Text > "" Then
                    strcon = strcon & "UID=" & TBLogin3.Text & ";"
                End If

                If TBPassword3.Text > "" Then
                    strcon = strcon & "Pwd=" & TBPassword3.Text & ";"
                End If

                If g.SQL(g.AktKonf) = 0 Then
                    strcon = strcon & "Data Source=" & TBServer3.Text
                Else
                    strcon = strcon & "Initial Catalog =" & TBDatabase3.Text

                End If

        End Select
        ConStr(g.AktKonf) = strcon
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The selected tab becomes the active setup (index 0 is setup 1). Checking its tables also
        ' saves all strings when the connection opens.
        g.AktKonf = TabControl1.SelectedIndex + 1
        Tabelleanzeigen()
    End Sub

    Private Sub TSSQL_Click(sender As Object, e As EventArgs) Handles TSSQL.Click

    End Sub

End Class
