''' <summary>
''' The start: the INI file that the windows write is read back through the kernel32 stand-in, and
''' the licence stays locked.
''' </summary>
Public Class StartTests
    <Fact>
    Sub IniLesen_liest_was_die_Fenster_schreiben()
        ' NeueIni runs first, so every value that IniLesen reads below comes from the writes in
        ' this test.
        NeueIni()
        WriteStringIni("LM", "Anschluss", "LAN", A.IniDatei)
        ' The section is written as "lm", but CP(1).TCP is still expected from section LM, so
        ' section names must match without regard to case.
        WriteStringIni("lm", "TCP", "127.0.0.1", A.IniDatei)
        WriteStringIni("LM", "Port", "5025", A.IniDatei)
        WriteStringIni("MM", "COM", "COM7", A.IniDatei)
        WriteStringIni("MM", "Boud", "19200", A.IniDatei)
        ' Both the key and the value hold umlauts or ß, so this checks that non-ASCII text
        ' survives into LMT.Fuss.
        WriteStringIni("LM", "Fuß", "Größe", A.IniDatei)
        ' A Boolean is passed as the value, and it must come back as True in A.DBAktiv.
        WriteStringIni("Allgemein", "DBAktiv", True, A.IniDatei)
        WriteStringIni("Allgemein", "Auftrag", "B;C;A;", A.IniDatei)
        WriteStringIni("allg", "sql2", "1", A.IniDatei)
        WriteStringIni("allg", "Aktuell", "2", A.IniDatei)
        ' Boud is written a second time, and the later 38400 must replace 19200.
        WriteStringIni("MM", "Boud", "38400", A.IniDatei)

        MCTLMMM.IniLesen()

        Assert.True(MCTLMMM.CP(1).Lan)
        Assert.Equal("127.0.0.1", MCTLMMM.CP(1).TCP)
        Assert.Equal(5025, MCTLMMM.CP(1).Port)
        ' CP(2) is expected to be serial because no Anschluss key is written for section MM.
        Assert.False(MCTLMMM.CP(2).Lan)
        Assert.Equal("COM7", MCTLMMM.CP(2).Comport)
        Assert.Equal(38400, MCTLMMM.CP(2).Boud)
        Assert.Equal("Größe", MLMSerie.LMT.Fuss)
        Assert.True(A.DBAktiv)
        Assert.Equal("B;C;A;", MCTLMMM.Batch)
        ' Splitting "B;C;A;" on ';' gives B, C, A and a trailing empty part, and the fifth slot of
        ' BatchV is left unset, so it is Nothing.
        Assert.Equal({"B", "C", "A", "", Nothing}, MTrafo.BatchV.Take(5).ToArray())
        Assert.Equal(1, g.SQL(2))
        Assert.Equal(2, g.AktKonf)
        Assert.Equal("default", GetStringIni("LM", "fehlt", "default", 50, A.IniDatei))
    End Sub

    <Fact>
    Sub Ohne_Argument_oeffnet_das_2in1_Fenster()
        Dim Fenster As New List(Of String)
        ' Main does not return while its forms are open, so this timer closes every open form
        ' every 200 ms and records their names.
        Dim Uhr As New Timer With {.Interval = 200}
        AddHandler Uhr.Tick,
            Sub()
                ' The list is copied first, because closing a form changes OpenForms while it is
                ' being walked.
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    Fenster.Add(f.Name)
                    f.Close()
                Next
            End Sub
        Uhr.Start()
        MCTLMMM.Main({})
        Uhr.Stop()
        ' Only the last form is checked, so forms shown before the 2in1 window do not change the
        ' result.
        Assert.Equal("FrZweiInEins", Fenster.Last())
    End Sub

    <Fact>
    Sub Einzeltrafo_Fenster_ist_im_Build()
        Dim f As New FrSingleTrans
        f.Show()
        Assert.Equal({"Cancel", "accept"}, f.ToolStrip1.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray())
        f.Close()
    End Sub

    <Fact>
    Sub Lizenz_bleibt_gesperrt()
        ' Registriert is reset first, so the check cannot pass on a value left over from another
        ' test.
        g.Registriert = 0
        MCTLMMM.LizenzPrüfen()
        Assert.NotEqual(-1, g.Registriert)
    End Sub

    ''' <summary>MyRes answers in the language GetLingu answers in.</summary>
    <Fact>
    Sub Texte_in_der_gewaehlten_Sprache()
        ' The language texts are loaded first, so GetLingu has translations to answer from.
        MSprache.SprachTxt(Global.VeltaRex.My.Resources.Sprache)
        ' The setting is saved here and restored in Finally, so other tests keep the language they
        ' expect.
        Dim Alt As String = Global.VeltaRex.My.Settings.Sprache
        Try
            For Each Sprache In {"de-DE", "en-GB"}
                Global.VeltaRex.My.Settings.Sprache = Sprache
                Assert.Equal(GetLingu("sorry"), MyRes("sorry"))
            Next
        Finally
            Global.VeltaRex.My.Settings.Sprache = Alt
        End Try
    End Sub

    <Fact>
    Sub Registrierung_weist_einen_Schluessel_ab()
        MSprache.SprachTxt(Global.VeltaRex.My.Resources.Sprache)
        Dim f As New frmRegister
        f.Show()
        f.txtUserName.Text = "Prüfer"
        f.txtUserKey.Text = "1234-5678-9ABC"
        ' Beantworten clicks OK and returns the texts of the messages this raises.
        Dim Meldungen = Beantworten(Sub() f.cmdOK.PerformClick())
        Assert.Equal({GetLingu("sorry")}, Meldungen)
        Assert.NotEqual("sorry", GetLingu("sorry"))
        ' The rejected key must leave the serial-number user data empty.
        Assert.Equal("", f.oLock.UserData(sevSoft.sevLock.sevLockUserData.dbUserr_SN))
        f.Close()
    End Sub
End Class
