''' <summary>
''' The settings dialog FREinstell: what it shows, writes and picks lands in the INI file that the
''' start reads.
''' </summary>
Public Class EinstellTests
    ''' <summary>
    ''' Each test instance gets its own temporary folder and empty INI from NeueIni, which also
    ''' points A.IniDatei at it, so values written by one test never reach another.
    ''' </summary>
    Private ReadOnly Ordner As String = NeueIni()

    ''' <summary>
    ''' IniLesen runs before the form is created so that its Load works from the INI as it is now;
    ''' Show returns at once, so the test can set controls and read them back.
    ''' </summary>
    Private Function Fenster() As FREinstell
        MCTLMMM.IniLesen()
        Dim f As New FREinstell
        f.Show()
        Return f
    End Function

    <Fact>
    Sub Oeffnen_zeigt_die_Einstellungen_der_INI()
        ' These values are written before Fenster, so only the form's Load can carry them into the
        ' controls; "Frei" as Fileart is expected to come back as the second file-type radio
        ' button.
        WriteStringIni("MM", "Anschluss", "LAN", A.IniDatei)
        WriteStringIni("MM", "TCP", "127.0.0.1", A.IniDatei)
        WriteStringIni("CT", "Boud", "38400", A.IniDatei)
        WriteStringIni("Allgemein", "Autodruck", "only fail", A.IniDatei)
        WriteStringIni("Allgemein", "Fileart", "Frei", A.IniDatei)
        Dim f = Fenster()
        Assert.Equal({"LAN", "127.0.0.1", "38400", "only fail"}, {f.CBMMAnschluss.Text, f.TBMMTCP.Text, f.CBCTBoud.Text, f.CBAutoPrint.Text})
        Assert.True(f.RBFileart2.Checked)
        ' The LM port list is expected to start with the "--" entry, ahead of any port found.
        Assert.Equal("--", f.CBLMCom.Items(0))
        f.Close()
    End Sub

    <Fact>
    Sub Uebernehmen_schreibt_alles_und_der_Neustart_zeigt_es()
        Dim f = Fenster()
        f.CBLMBoud.SelectedItem = "19200"
        f.CBLMParity.SelectedItem = "Even"
        f.CBAnschluss.SelectedItem = "LAN"
        f.TBLMTCP.Text = "127.0.0.1"
        f.TBLMPort.Text = "5025"
        f.TBFuss.Text = "Fuß 3"
        f.CBAutoPrint.SelectedItem = "pass and fail"
        f.CBDBOn.Checked = True
        f.CBFailBeep.Checked = True
        f.TSübernehmen.PerformClick()
        ' Beantworten returns the text of every message box; an empty list means closing after
        ' TSübernehmen asks nothing.
        Assert.Empty(Beantworten(Sub() f.Close()))

        ' The values kept in memory are cleared before reopening, so the next asserts can only
        ' pass if IniLesen in Fenster reads them back from the file.
        MCTLMMM.CP(1) = Nothing
        A.DBAktiv = False
        A.FailBeepOn = 0
        f = Fenster()
        Assert.Equal({"19200", "Even", "LAN", "127.0.0.1", "5025", "Fuß 3", "pass and fail"},
                     {f.CBLMBoud.Text, f.CBLMParity.Text, f.CBAnschluss.Text, f.TBLMTCP.Text, f.TBLMPort.Text, f.TBFuss.Text, f.CBAutoPrint.Text})
        Assert.True(MCTLMMM.CP(1).Lan)
        Assert.True(A.DBAktiv)
        ' -1 is the Visual Basic value of True, the form in which the checked fail-beep box comes
        ' back.
        Assert.Equal(-1, A.FailBeepOn)
        f.Close()
    End Sub

    <Fact>
    Sub Abbrechen_laesst_die_INI_und_fragt_bei_Aenderungen()
        Dim f = Fenster()
        f.CBCTAnschluss.SelectedItem = "LAN"
        ' Only a combo box was changed and nothing was saved; cancelling is expected to ask the
        ' speicherfrage question exactly once and, once Beantworten has closed that box, to leave
        ' the INI empty as NeueIni wrote it.
        Dim Meldungen = Beantworten(Sub() f.TSAbbruch.PerformClick())
        Assert.Equal({GetLingu("speicherfrage")}, Meldungen)
        Assert.Equal("", IO.File.ReadAllText(A.IniDatei))
    End Sub

    <Fact>
    Sub Pfade_werden_gewaehlt_und_Abbrechen_laesst_sie()
        Dim f = Fenster()
        A.ProgPfad = ""
        ' With Datei Nothing Beantworten cancels the folder dialog, so ProgPfad stays unwritten
        ' and the default "-" is returned; with "" the dialog's preset folder, Ordner from
        ' A.ProgPfad, is accepted and written.
        Beantworten(Sub() f.BTProgs.PerformClick(), Nothing)
        Assert.Equal("-", GetStringIni("allgemein", "ProgPfad", "-", 255, A.IniDatei))
        A.ProgPfad = Ordner
        Beantworten(Sub() f.BTProgs.PerformClick(), "")
        Assert.Equal(Ordner, GetStringIni("allgemein", "ProgPfad", "", 255, A.IniDatei))

        Dim Datei As String = IO.Path.Combine(Ordner, "Serie.ktr")
        f.RBFileart2.Checked = True
        Beantworten(Sub() f.BTDatafile.PerformClick(), Datei)
        ' The full path from the file dialog is stored as two keys: the folder as Datapath and the
        ' bare name as Filename.
        Assert.Equal({Ordner, "Serie.ktr"}, {GetStringIni("allgemein", "Datapath", "", 255, A.IniDatei), GetStringIni("allgemein", "Filename", "", 255, A.IniDatei)})

        Dim Ton As String = IO.Path.Combine(Ordner, "fail.wav")
        IO.File.WriteAllText(Ton, "")
        Beantworten(Sub() f.BTFailbeep.PerformClick(), Ton)
        Assert.Equal(Ton, f.TBFailBeep.Text)

        ' Every dialog is cancelled here, so the earlier choices must survive both in the INI and
        ' in the text boxes.
        Beantworten(Sub() f.BTDatapath.PerformClick(), Nothing)
        Beantworten(Sub() f.BTDatafile.PerformClick(), Nothing)
        Beantworten(Sub() f.BTFailbeep.PerformClick(), Nothing)
        Assert.Equal({Ordner, Ordner, "Serie.ktr", Ton}, {GetStringIni("allgemein", "Datapath", "", 255, A.IniDatei), f.TBDatapath.Text, f.TBDatafile.Text, f.TBFailBeep.Text})
        Beantworten(Sub() f.Close())
    End Sub

    <Fact>
    Sub Datenbankknopf_oeffnet_die_Verbindung()
        Dim f = Fenster()
        f.CBDBOn.Checked = True
        g.dbname = "messungen"
        ' A second timer presses TSende on the FRVerbindung default instance once it is visible,
        ' alongside the boxes Beantworten answers.
        Dim Uhr As New Timer With {.Interval = 200}
        Dim V = Global.VeltaRex.My.MyProject.Forms.FRVerbindung
        AddHandler Uhr.Tick, Sub() If V.Visible Then V.TSende.PerformClick()
        Uhr.Start()
        Beantworten(Sub() f.BTDatabase.PerformClick())
        Uhr.Stop()
        ' After the connection window closes, vbzkauto is expected to be False and TBDatabase to
        ' show the name set in g.dbname.
        Assert.False(MCTLMMM.vbzkauto)
        Assert.Equal("messungen", f.TBDatabase.Text)
        Beantworten(Sub() f.Close())
    End Sub
End Class
