Partial Public Class FrLMSerie
    Inherits System.Windows.Forms.Form

    Private Sub TSBLdatei_Click(sender As Object, e As EventArgs) Handles TSBLdatei.Click
        Dim dlgOpen As New OpenFileDialog()
        Dim Datei_Name As String


        dlgOpen.Filter = "*.LMx|*.LMx|*.*|*.*"
        ' Cancelling the dialog leaves the form, the shared setup and the last-file setting
        ' untouched.
        If dlgOpen.ShowDialog() <> DialogResult.OK Then Exit Sub

        Datei_Name = dlgOpen.FileName
        ' This flag is set as soon as a file is chosen, before any key is read, so it stays True
        ' even if a later read fails.
        Gestartet = True

        ' Each read passes section, key, default text, 50 and the chosen path; a missing key in
        ' these general reads yields the empty default.
        TBPart.Text = inidatei.GetStringIni("allg", "Part", "", 50, Datei_Name)
        CBBatch.Text = inidatei.GetStringIni("allg", "Batch", "", 50, Datei_Name)
        CBFixture.Text = inidatei.GetStringIni("allg", "Fixture", "", 50, Datei_Name)
        ' Each setup value is stored in the shared LMT first and then copied to its control, so
        ' LMT keeps the text exactly as read from the file.
        LMT.CorrO = inidatei.GetStringIni("Corr", "Corro", "", 50, Datei_Name)
        CBCorrOpen.Text = LMT.CorrO
        LMT.CorrS = inidatei.GetStringIni("corr", "Corrs", "", 50, Datei_Name)
        CBCorrShort.Text = LMT.CorrS
        LMT.Speed = inidatei.GetStringIni("Speed", "Speed", "", 50, Datei_Name)
        CBSpeed.Text = LMT.Speed
        ' Val turns the text into a number; an absent or non-numeric Aver entry gives 0.
        LMT.Aver = CInt(Val(inidatei.GetStringIni("Speed", "Aver", "", 50, Datei_Name)))
        ' The box shows the converted integer, not the raw text, so an entry of "04" appears as
        ' "4".
        TB2AVG.Text = CStr(LMT.Aver)
        LMT.Funk = inidatei.GetStringIni("Funk", "F", "", 50, Datei_Name)
        CBFunk.Text = LMT.Funk
        ' F1 to F4 are kept only in LMT; no control on this form receives them in this method.
        LMT.Funk1 = inidatei.GetStringIni("Funk", "F1", "", 50, Datei_Name)
        LMT.Funk2 = inidatei.GetStringIni("Funk", "F2", "", 50, Datei_Name)
        LMT.Funk3 = inidatei.GetStringIni("Funk", "F3", "", 50, Datei_Name)
        LMT.Funk4 = inidatei.GetStringIni("Funk", "F4", "", 50, Datei_Name)

        LMT.Freq = inidatei.GetStringIni("Level", "Freq", "", 50, Datei_Name)
        CBfreq.Text = LMT.Freq
        LMT.Level = inidatei.GetStringIni("Level", "Volt", "", 50, Datei_Name)
        LMT.LevelVal = MT.StringToSingle(LMT.Level)
        CBLevel.Text = LMT.Level
        LMT.Range = inidatei.GetStringIni("MEAS", "Range", "", 50, Datei_Name)
        CBRange.Text = LMT.Range
        LMT.Bias = inidatei.GetStringIni("Meas", "Bias", "", 50, Datei_Name)
        CBBias.Text = LMT.Bias
        ' The same display value feeds both display combo boxes, CBDisp and CB2disp.
        LMT.DISP = inidatei.GetStringIni("Allg", "Disp", "", 50, Datei_Name)
        CBDisp.Text = LMT.DISP
        CB2disp.Text = LMT.DISP
        LMT.Nom = inidatei.GetStringIni("ComP", "Nom", "", 50, Datei_Name)
        TB2Nom.Text = LMT.Nom
        LMT.DevAMode = inidatei.GetStringIni("ComP", "Dev1mode", "", 50, Datei_Name)
        LMT.DevBMode = inidatei.GetStringIni("ComP", "Dev2mode", "", 50, Datei_Name)
        ' The reference keys are spelled "Def1Ref" and "Def2Ref", while the mode keys use "Dev",
        ' so a setup file must use exactly these names.
        LMT.DevARef = inidatei.GetStringIni("ComP", "Def1Ref", "", 50, Datei_Name)
        LMT.DevBRef = inidatei.GetStringIni("ComP", "Def2Ref", "", 50, Datei_Name)

        ' The trigger settings go only into LMT and are not mirrored to any control in this
        ' method.
        LMT.TrigSource = inidatei.GetStringIni("Trg", "Source", "", 50, Datei_Name)
        LMT.TrigDelay = inidatei.GetStringIni("TRG", "Delay", "", 50, Datei_Name)
        LMT.TrigEdge = inidatei.GetStringIni("TRG", "Edge", "", 50, Datei_Name)

        LMT.Comp = inidatei.GetStringIni("allg", "Comp", "", 50, Datei_Name)
        LMT.Mode = inidatei.GetStringIni("allg", "Mode", "", 50, Datei_Name)
        LMT.AUXBin = inidatei.GetStringIni("allg", "Auxbin", "", 50, Datei_Name)

        ' Bin limits default to "0" rather than empty and pass 30 instead of 50, so a missing bin
        ' still yields a numeric-looking limit.
        LMT.B1.Low = inidatei.GetStringIni("B1", "Low", "0", 30, Datei_Name)
        LMT.B1.High = inidatei.GetStringIni("B1", "High", "0", 30, Datei_Name)
        LMT.B2.Low = inidatei.GetStringIni("B2", "Low", "0", 30, Datei_Name)
        LMT.B2.High = inidatei.GetStringIni("B2", "High", "0", 30, Datei_Name)
        LMT.B3.Low = inidatei.GetStringIni("B3", "Low", "0", 30, Datei_Name)
        LMT.B3.High = inidatei.GetStringIni("B3", "High", "0", 30, Datei_Name)
        LMT.B4.Low = inidatei.GetStringIni("B4", "Low", "0", 30, Datei_Name)
        LMT.B4.High = inidatei.GetStringIni("B4", "High", "0", 30, Datei_Name)
        LMT.B5.Low = inidatei.GetStringIni("B5", "Low", "0", 30, Datei_Name)
        LMT.B5.High = inidatei.GetStringIni("B5", "High", "0", 30, Datei_Name)
        LMT.B6.Low = inidatei.GetStringIni("B6", "Low", "0", 30, Datei_Name)
        LMT.B6.High = inidatei.GetStringIni("B6", "High", "0", 30, Datei_Name)
        LMT.B7.Low = inidatei.GetStringIni("B7", "Low", "0", 30, Datei_Name)
        LMT.B7.High = inidatei.GetStringIni("B7", "High", "0", 30, Datei_Name)
        LMT.B8.Low = inidatei.GetStringIni("B8", "Low", "0", 30, Datei_Name)
        LMT.B8.High = inidatei.GetStringIni("B8", "High", "0", 30, Datei_Name)
        LMT.B9.Low = inidatei.GetStringIni("B9", "Low", "0", 30, Datei_Name)
        LMT.B9.High = inidatei.GetStringIni("B9", "High", "0", 30, Datei_Name)
        ' The secondary limits come from the "Bsec" section and land in LMT.Sec rather than in a
        ' numbered bin.
        LMT.Sec.Low = inidatei.GetStringIni("Bsec", "Low", "0", 30, Datei_Name)
        LMT.Sec.High = inidatei.GetStringIni("Bsec", "High", "0", 30, Datei_Name)
        LMT.B1 = BinWerte(LMT.B1) : LMT.B2 = BinWerte(LMT.B2) : LMT.B3 = BinWerte(LMT.B3) : LMT.B4 = BinWerte(LMT.B4)
        LMT.B5 = BinWerte(LMT.B5) : LMT.B6 = BinWerte(LMT.B6) : LMT.B7 = BinWerte(LMT.B7) : LMT.B8 = BinWerte(LMT.B8)
        LMT.B9 = BinWerte(LMT.B9) : LMT.Sec = BinWerte(LMT.Sec)

        TBFile.Text = Datei_Name
        ' Save writes Lastfile right away, so the chosen path is stored even if the application
        ' later ends without saving settings.
        My.Settings.Lastfile = Datei_Name
        My.Settings.Save()
        ' ToTB1 and ToTB2 run only after every LMT field and the last-file setting have been
        ' assigned, so they see the complete loaded setup.
        ToTB1()
        ToTB2()
        Gestartet = True
    End Sub

End Class
