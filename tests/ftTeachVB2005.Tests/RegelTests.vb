''' <summary>
''' Regeln, auf denen die Aufgaben ruhen: Scriptzeilen, Fahrgrenzen, Moduswechsel.
''' </summary>
Public Class RegelTests
    <Fact>
    Public Sub Scriptzeile_ueberDateiZurueckZurPosition()
        ' With the magnet model current, closing the gripper switches motor 4's output instead of
        ' moving it, and that output must also come back after the file round trip.
        Dim f As ftTeachMain = Bereit(MagnetCom())
        Halten(f.lblSauleRechts, 100)
        Halten(f.lblArmHVor, 150)
        Dim soll As String() = Pos(f)
        f.mnuNeu.PerformClick()
        Klick(f.lblGreiferZu)
        f.cmdPosSpeichern.PerformClick()
        Speichern(f, f.mnuSpeichernU, "r.RB5")
        ' The home run and Neu move the axes away and clear the list, so RunTo on the reopened
        ' line must bring them back.
        f.cmdAction.PerformClick()
        f.mnuNeu.PerformClick()
        Oeffnen(f, "r.RB5")
        f.cmdRunTo.PerformClick()
        Assert.Equal(soll, Pos(f))
        ' &HC0 keeps motor 4's two output bits; 64 is 1 << 6, the bit that SetMotor(4, non-zero)
        ' sets.
        Assert.Equal(64, Ft(f).Outputs And &HC0)
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub Pfeile_haltenDieGrenzen()
        Dim pd As New ftTeachDaten
        pd.RobModelle(0).SauleMax = 12
        pd.RobModelle(0).ArmHMax = 8
        pd.RobModelle(0).ArmVMax = 6
        Dim f As ftTeachMain = Bereit(pd)
        Dim ziele As New List(Of String)
        ' Without a release time each arrow keeps driving until its axis stops at the limit: 12, 8
        ' and 6 going out, 0 coming back.
        For Each pfeil As Label In {f.lblSauleRechts, f.lblArmHVor, f.lblArmVAb, f.lblSauleLinks, f.lblArmHRuck, f.lblArmHoch}
            Halten(pfeil)
            ziele.Add(String.Join(",", Pos(f)))
        Next
        Assert.Equal({"12,0,0", "12,8,0", "12,8,6", "0,8,6", "0,0,6", "0,0,0"}, ziele)
        Schliessen(f)
    End Sub

    ''' <summary>Freigaben als Ziffern: Extras, Datei, Ende, Script, Run, Drive</summary>
    Private Function Modus(ByVal f As ftTeachMain) As String
        Return f.cmdAction.Text & " " & String.Concat(From c In New Object() {f.mnuExtras, f.mnuDatei, f.cmdEnde,
            f.pnlScript, f.pnlRun, f.picDrive} Select If(c.Enabled, 1, 0))
    End Function

    <Fact>
    Public Sub Moduswechsel_gibtDieBedienungFrei()
        Dim f As ftTeachMain = Starten()
        Dim modi As New List(Of String) From {Modus(f)}
        f.cmdAction.PerformClick()
        modi.Add(Modus(f))
        f.cmdAction.PerformClick()
        modi.Add(Modus(f))
        Skript(f, "    50     0     0     0")
        ' The mode is read 100 ms into the run: 50 impulses at 5 ms each last at least 250 ms, so
        ' the button still shows HALT.
        Using Nach(100, Sub() modi.Add(Modus(f)))
            f.cmdRunStart.PerformClick()
        End Using
        Assert.Equal({"EIN 111000", "HOME 010000", "HOME 011111", "HALT 000011"}, modi)
        Schliessen(f)
    End Sub
End Class
