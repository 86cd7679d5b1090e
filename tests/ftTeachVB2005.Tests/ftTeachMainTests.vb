''' <summary>
''' Ein Test je Aufgabe des Hauptfensters, bedient wie vom Benutzer.
''' </summary>
Public Class ftTeachMainTests
    ''' <summary>
    ''' A fresh ftTeachDaten holds the defaults the window must show when the working directory has
    ''' no ftTeachDaten.XML.
    ''' </summary>
    Private ReadOnly Vorgabe As New ftTeachDaten

    <Fact>
    Public Sub Start_zeigtVorgabenOderDatei()
        Dim f As ftTeachMain = Starten()
        Assert.Equal(Vorgabe.RobModelle(0).Text, f.lblTitel.Text)
        Assert.Contains("Modell : " & Vorgabe.RobModelle(0).Name, Daten(f))
        Assert.Contains("USB", Daten(f))
        Assert.Equal({"EINschalten", "EIN"}, {f.lblStatus.Text, f.cmdAction.Text})
        Schliessen(f)

        ' Once written to ftTeachDaten.XML, these values must come back as the window's title,
        ' interface and position.
        Dim pd As ftTeachDaten = MagnetCom()
        pd.FormLeft = 40
        pd.FormTop = 30
        f = Starten(pd)
        Assert.Equal(pd.RobModelle(2).Text, f.lblTitel.Text)
        Assert.Contains("COM1", Daten(f))
        Assert.Equal({40, 30}, {f.Left, f.Top})
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub Ein_oeffnetDasInterface()
        Dim f As ftTeachMain = Starten()
        ' EIN opens the interface; the data list then shows the device firmware and the serial
        ' number of the default USB entry.
        f.cmdAction.PerformClick()
        Assert.Contains(Ft(f).ActDevice.Firmware, Daten(f))
        Assert.Contains("SerialNr : " & Vorgabe.IntModelle(0).SerialNr, Daten(f))
        Assert.Equal({"Home anfahren", "HOME"}, {f.lblStatus.Text, f.cmdAction.Text})
        Assert.False(f.cmdEnde.Enabled)
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub Home_faehrtAlleAchsenAufNull()
        Dim f As ftTeachMain = Bereit()
        ' The arrows first move two axes away from 0, so the home run has something to do.
        Halten(f.lblSauleRechts, 100)
        Halten(f.lblArmVAb, 100)
        Assert.NotEqual({"0", "0", "0"}, Pos(f))
        f.cmdAction.PerformClick()
        Assert.Equal({"0", "0", "0"}, Pos(f))
        Assert.Equal({0, 0, 0}, {Ft(f).MotCntl(0).actPos, Ft(f).MotCntl(1).actPos, Ft(f).MotCntl(2).actPos})
        Assert.Equal("TeachIn", f.lblStatus.Text)
        Assert.True(f.pnlScript.Enabled And f.pnlRun.Enabled)
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub Pfeile_fahrenSolangeDieMausGedruecktIst()
        Dim f As ftTeachMain = Starten()
        ' Before EIN and HOME, an arrow must not move the axis.
        Halten(f.lblSauleRechts)
        Assert.Equal("0", f.lblSaulePos.Text)
        f.cmdAction.PerformClick()
        f.cmdAction.PerformClick()
        ' Released after 150 ms, ArmV stops between 1 and 79: at 5 ms per impulse, reaching 80
        ' takes at least 400 ms.
        Halten(f.lblArmVAb, 150)
        Assert.InRange(CInt(f.lblArmVPos.Text), 1, Vorgabe.RobModelle(0).ArmVMax - 1)
        Assert.Equal(CInt(f.lblArmVPos.Text), Ft(f).MotCntl(2).actPos)
        Assert.Equal({"0", "0"}, {f.lblSaulePos.Text, f.lblArmHPos.Text})
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub GreiferUndMagnet_schliessenUndOeffnen()
        Dim f As ftTeachMain = Bereit()
        ' On the gripper model Zu drives motor 4 to GreiferMax, which is 20, and Auf drives it
        ' back to 0.
        Klick(f.lblGreiferZu)
        Assert.Equal(Vorgabe.RobModelle(0).GreiferMax, Ft(f).MotCntl(3).actPos)
        Klick(f.lblGreiferAuf)
        Assert.Equal(0, Ft(f).MotCntl(3).actPos)
        Assert.Equal("TeachIn", f.lblStatus.Text)
        Schliessen(f)

        f = Bereit(MagnetCom())
        ' On the magnet model Zu and Auf switch motor 4 instead; 64 is its forward bit in Outputs.
        Klick(f.lblGreiferZu)
        Assert.Equal(64, Ft(f).Outputs And &HC0)
        Klick(f.lblGreiferAuf)
        Assert.Equal(0, Ft(f).Outputs And &HC0)
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub Positionen_speichernEinfuegenAnfuegenLoeschen()
        Dim f As ftTeachMain = Bereit()
        ' Before Neu the script is empty, and the three buttons leave it empty.
        f.cmdPosSpeichern.PerformClick()
        f.cmdPosEinfugen.PerformClick()
        f.cmdPosLoschen.PerformClick()
        Assert.Empty(Zeilen(f))

        f.mnuNeu.PerformClick()
        Halten(f.lblSauleRechts, 100)
        ' Each position line holds four fields of three spaces and three digits, e.g. Säule 21
        ' gives "   021   000   000   000".
        Dim z As String = "   " & CInt(f.lblSaulePos.Text).ToString("000") & "   000   000   000"
        Dim z0 As String = "   000   000   000   000"
        ' Speichern overwrites the selected line, which is Neu's single zero line, and keeps it
        ' selected.
        f.cmdPosSpeichern.PerformClick()
        Assert.Equal({z}, Zeilen(f))
        Assert.Equal(0, f.lstScript.SelectedIndex)
        f.cmdPosAnfugen.PerformClick()
        Assert.Equal({z, z}, Zeilen(f))
        Assert.Equal(1, f.lstScript.SelectedIndex)
        Halten(f.lblSauleLinks)
        ' Säule is back at 0, so Einfugen puts z0 in front of the selected line and selects the
        ' new line.
        f.cmdPosEinfugen.PerformClick()
        Assert.Equal({z, z0, z}, Zeilen(f))
        Assert.Equal(1, f.lstScript.SelectedIndex)
        ' Löschen removes the selected line and selects the one above it.
        f.cmdPosLoschen.PerformClick()
        Assert.Equal({z, z}, Zeilen(f))
        Assert.Equal(0, f.lstScript.SelectedIndex)
        f.cmdPosAnfugen.PerformClick()
        f.lstScript.SelectedIndex = 0
        f.cmdPosLoschen.PerformClick()
        Assert.Equal(0, f.lstScript.SelectedIndex)
        f.cmdPosSpeichern.PerformClick()
        Assert.Equal({z0, z0}, Zeilen(f))
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub ScriptStarten_faehrtAlleZeilenAb()
        Dim f As ftTeachMain = Bereit()
        ' The fields are Säule, ArmH, ArmV and gripper; the run ends at the last line's position
        ' with that line selected.
        Skript(f, "    10    20    30     1", "     8     5     3     0")
        f.cmdRunStart.PerformClick()
        Assert.Equal({"8", "5", "3"}, Pos(f))
        Assert.Equal(1, f.lstScript.SelectedIndex)
        Assert.Equal("TeachIn", f.lblStatus.Text)

        Skript(f, "     5     0     0     0", "     0     0     0     0")
        f.chkRunRepeat.Checked = True
        Dim uhr As Stopwatch = Stopwatch.StartNew
        ' With repeat on, the lines alternate until Nach presses HALT after 1 s; the lower bound
        ' shows that the run did not stop by itself.
        Using Nach(1000, Sub() f.cmdAction.PerformClick())
            f.cmdRunStart.PerformClick()
        End Using
        Assert.InRange(uhr.ElapsedMilliseconds, 1000, 5000)
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub Halt_beendetDenLauf()
        Dim f As ftTeachMain = Bereit()
        Skript(f, "     0     0     0     0", "   150   100    80     0")
        f.chkRunRepeat.Checked = True
        Dim offen As Boolean
        ' Closing during a run is expected to be refused: the form stays visible, and the HALT
        ' that follows stops Säule short of 150 and clears the repeat box.
        Using Nach(200, Sub()
                            f.Close()
                            offen = f.Visible
                            f.cmdAction.PerformClick()
                        End Sub)
            f.cmdRunStart.PerformClick()
        End Using
        Assert.True(offen)
        Assert.InRange(CInt(f.lblSaulePos.Text), 1, 149)
        Assert.False(f.chkRunRepeat.Checked)
        Assert.Equal("TeachIn", f.lblStatus.Text)
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub VorZurueckAnfahren_fahrenZurZeile()
        Dim f As ftTeachMain = Bereit()
        Skript(f, "     5     0     0     0", "    10     0     0     0", "    15     0     0     0")
        f.lstScript.SelectedIndex = 1
        ' Forward and Back select the neighbouring line and drive there, staying put at either
        ' end; RunTo drives to the selected line.
        f.cmdRunForward.PerformClick()
        Assert.Equal({2, 15}, {f.lstScript.SelectedIndex, CInt(f.lblSaulePos.Text)})
        f.cmdRunForward.PerformClick()
        Assert.Equal(2, f.lstScript.SelectedIndex)
        f.cmdRunBack.PerformClick()
        Assert.Equal({1, 10}, {f.lstScript.SelectedIndex, CInt(f.lblSaulePos.Text)})
        f.lstScript.SelectedIndex = 0
        f.cmdRunBack.PerformClick()
        Assert.Equal({0, 5}, {f.lstScript.SelectedIndex, CInt(f.lblSaulePos.Text)})
        f.lstScript.SelectedIndex = 2
        f.cmdRunTo.PerformClick()
        Assert.Equal({2, 15}, {f.lstScript.SelectedIndex, CInt(f.lblSaulePos.Text)})
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub Neu_gibtEinLeeresScript()
        Dim f As ftTeachMain = Starten()
        Skript(f, "     1     2     3     0")
        ' Neu replaces any script with one zero line, selects it and marks the title.
        f.mnuNeu.PerformClick()
        Assert.Equal({"     0     0     0     0"}, Zeilen(f))
        Assert.Equal(0, f.lstScript.SelectedIndex)
        Assert.EndsWith(" [Neu]", f.Text)
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub Oeffnen_liestDieScriptdatei()
        Dim f As ftTeachMain = Starten()
        Dim inhalt As String() = {"     1     2     3     0", "     4     5     6     1"}
        IO.File.WriteAllLines(Datei("b.RB5"), inhalt)
        ' Lines are read as they stand, an empty file gives an empty script, and the title ends
        ' with the file name.
        Oeffnen(f, "b.RB5")
        Assert.Equal(inhalt, Zeilen(f))
        Assert.EndsWith("b.RB5", f.Text)
        IO.File.WriteAllLines(Datei("leer.RB5"), {})
        Oeffnen(f, "leer.RB5")
        Assert.Empty(Zeilen(f))
        Assert.EndsWith("leer.RB5", f.Text)
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub Speichern_schreibtDieScriptdatei()
        Dim f As ftTeachMain = Starten()
        f.mnuNeu.PerformClick()
        Speichern(f, f.mnuSpeichern, "c.RB5")
        Assert.Equal(Zeilen(f), IO.File.ReadAllLines(Datei("c.RB5")))

        f.lstScript.Items.Add("     7     0     0     0")
        ' Once the script has a file name, Speichern writes to it: the file then matches the list
        ' including the added line, although a Cancel answer stands ready.
        Mit(AddressOf f.mnuSpeichern.PerformClick, Sub(d) d.DialogResult = DialogResult.Cancel)
        Assert.Equal(Zeilen(f), IO.File.ReadAllLines(Datei("c.RB5")))

        ' Speichern unter writes to the new name and puts that name into the title.
        Speichern(f, f.mnuSpeichernU, "d.RB5")
        Assert.Equal(Zeilen(f), IO.File.ReadAllLines(Datei("d.RB5")))
        Assert.EndsWith("d.RB5", f.Text)
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub Aenderungen_werdenVorDemWechselGespeichert()
        Dim f As ftTeachMain = Bereit()
        IO.File.WriteAllLines(Datei("e.RB5"), {"     1     0     0     0"})
        IO.File.WriteAllLines(Datei("f.RB5"), {"     2     0     0     0"})
        Oeffnen(f, "e.RB5")
        f.cmdPosAnfugen.PerformClick()
        ' Ja first answers the question about the changed e.RB5, which then holds its appended
        ' second line.
        Oeffnen(f, "f.RB5", Ja)
        Assert.Equal(2, IO.File.ReadAllLines(Datei("e.RB5")).Length)
        Assert.EndsWith("f.RB5", f.Text)

        f.cmdPosAnfugen.PerformClick()
        ' Neu asks the same question; Ja saves f.RB5 with two lines.
        Mit(AddressOf f.mnuNeu.PerformClick, Ja)
        Assert.Equal(2, IO.File.ReadAllLines(Datei("f.RB5")).Length)
        Assert.EndsWith(" [Neu]", f.Text)

        Oeffnen(f, "f.RB5")
        f.cmdPosAnfugen.PerformClick()
        ' Closing after another append and answering Ja leaves f.RB5 with three lines.
        Mit(AddressOf f.Close, Ja)
        Assert.Equal(3, IO.File.ReadAllLines(Datei("f.RB5")).Length)
    End Sub

    <Fact>
    Public Sub Schliessen_speichertDieDatenFuerDenNaechstenStart()
        Dim f As ftTeachMain = Starten(MagnetCom())
        f.Left = 70
        f.Top = 50
        ' Ende and Beenden both close the window and write ftTeachDaten.XML, so Zeigen in the same
        ' directory restores position, model and interface.
        f.cmdEnde.PerformClick()
        Assert.True(f.IsDisposed)
        f = Zeigen()
        Assert.Equal({70, 50}, {f.Left, f.Top})
        Assert.Equal(MagnetCom.RobModelle(0).Text, f.lblTitel.Text)
        Assert.Contains("COM1", Daten(f))
        f.Left = 90
        f.mnuBeenden.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Equal(90, Zeigen().Left)
    End Sub

    <Fact>
    Public Sub InterfaceStatus_zeigtAntwortOderFehler()
        Dim f As ftTeachMain = Starten()
        f.cmdAction.PerformClick()
        ' After 300 ms of message handling lblBetrieb is green while the interface answers; once
        ' it is closed, calls throw FishFaceException, and its message shows in the status.
        Warten(300)
        Assert.Equal(Color.Green, f.lblBetrieb.BackColor)
        Ft(f).CloseInterface()
        Warten(300)
        Assert.Equal(Color.Red, f.lblBetrieb.BackColor)
        Assert.Equal("Interface ist nicht geöffnet", f.lblStatus.Text)
        Schliessen(f)
    End Sub
End Class
