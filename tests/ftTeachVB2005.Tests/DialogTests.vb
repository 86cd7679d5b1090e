''' <summary>
''' Die Dialoge Modell, Interface und About, wie das Hauptfenster sie öffnet.
''' </summary>
Public Class DialogTests
    <Fact>
    Public Sub Modell_wirdDasAktuelleModell()
        Dim f As ftTeachMain = Starten()
        Dim felder As String = Nothing
        ' Antworten answers the modal dialog that the menu click opens, so this callback runs
        ' while the dialog is shown and can read its fields before OK closes it.
        Using Antworten(Sub(d)
                            Dim m As ftTeachModell = d
                            ' Index 2 is the magnet entry of the default RobModelle list, whose
                            ' type, text and ArmVMax of 80 the fields are expected to show.
                            m.cboName.SelectedIndex = 2
                            felder = m.cboTyp.Text & " " & m.txtText.Text & " " & m.mskArmV.Text
                            m.cmdOK.PerformClick()
                        End Sub)
            f.mnuModell.PerformClick()
        End Using
        Assert.Equal("Magnet Industry Robot mit Magnet 80", felder)
        ' OK makes the chosen entry the current model: the title takes its text and the data list
        ' names its type.
        Assert.Equal("Industry Robot mit Magnet", f.lblTitel.Text)
        Assert.Contains("mit : Magnet", Daten(f))

        Using Antworten(Sub(d)
                            Dim m As ftTeachModell = d
                            ' An emptied masked field must be stored as 0 rather than rejected.
                            m.mskSaule.Text = ""
                            m.cmdOK.PerformClick()
                        End Sub)
            f.mnuModell.PerformClick()
        End Using
        Assert.Contains("Säule : 0", Daten(f))
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub Interface_wirdDerAktuelleAnschluss()
        Dim f As ftTeachMain = Starten()
        Dim usb As String = Nothing
        Dim com As String = Nothing
        Using Antworten(Sub(d)
                            Dim s As ftTeachSchnitt = d
                            ' The indices follow IntModelle, entry 1 USB and entry 2 COM: USB
                            ' shows the serial number field and hides the port list, COM does the
                            ' reverse.
                            s.cboTyp.SelectedIndex = 1
                            usb = s.mskSerialNr.Visible & " " & s.cboPort.Visible & " " & s.mskSerialNr.Text
                            s.cboTyp.SelectedIndex = 2
                            com = s.mskSerialNr.Visible & " " & s.cboPort.Visible & " " & s.cboPort.Text
                            ' Port index 2 is expected in the data list as COM3, while the default
                            ' port 1 shows as COM1.
                            s.cboPort.SelectedIndex = 2
                            s.cmdOK.PerformClick()
                        End Sub)
            f.mnuInterface.PerformClick()
        End Using
        Assert.Equal("True False 1", usb)
        Assert.Equal("False True COM1", com)
        Assert.Contains("SeriellIF", Daten(f))
        Assert.Contains("COM3", Daten(f))

        Using Antworten(Sub(d)
                            Dim s As ftTeachSchnitt = d
                            s.cboTyp.SelectedIndex = 1
                            s.mskSerialNr.Text = ""
                            s.cmdOK.PerformClick()
                        End Sub)
            f.mnuInterface.PerformClick()
        End Using
        Assert.Contains("SerialNr : 0", Daten(f))
        Schliessen(f)
    End Sub

    <Fact>
    Public Sub About_oeffnetUndSchliesst()
        Dim f As ftTeachMain = Starten()
        Dim about As ftTeachAbout = Nothing
        Using Antworten(Sub(d)
                            ' Keeping the reference lets the test read the label and check, after
                            ' Ja pressed the AcceptButton, that the box is no longer visible.
                            about = d
                            Ja(d)
                        End Sub)
            f.mnuAbout.PerformClick()
        End Using
        Assert.Contains("ftTeachVB2005", about.lblName.Text)
        Assert.False(about.Visible)
        Schliessen(f)
    End Sub

    ''' <summary>
    ''' OK mit Update speichert auch den gewählten Eintrag, Abbrechen ändert nichts, in beiden Dialogen.
    ''' </summary>
    <Fact>
    Public Sub UpdateUndAbbrechen()
        Dim f As ftTeachMain = Starten()
        ' Antworten moves to the next callback only when a different modal form is open, so the
        ' first callback answers the model dialog and the second answers the interface dialog.
        Using Antworten(Sub(d)
                            Dim m As ftTeachModell = d
                            m.cboName.SelectedIndex = 2
                            ' Four digits with leading zeros are expected to be stored as 42.
                            m.mskSaule.Text = "0042"
                            m.chkUpdate.Checked = True
                            m.cmdOK.PerformClick()
                        End Sub,
                        Sub(d)
                            Dim s As ftTeachSchnitt = d
                            s.cboTyp.SelectedIndex = 1
                            s.mskSerialNr.Text = "7"
                            s.cmdOK.PerformClick()
                        End Sub)
            f.mnuModell.PerformClick()
            f.mnuInterface.PerformClick()
        End Using
        Assert.Contains("Säule : 42", Daten(f))
        Assert.Contains("SerialNr : 7", Daten(f))

        Dim saule As String = Nothing
        Dim serial As String = Nothing
        Using Antworten(Sub(d)
                            Dim m As ftTeachModell = d
                            m.cboName.SelectedIndex = 1
                            ' Leaving entry 2 and selecting it again reloads the stored entry, so
                            ' "42" shows that chkUpdate also wrote the edit into it.
                            m.cboName.SelectedIndex = 2
                            saule = m.mskSaule.Text
                            m.cboName.SelectedIndex = 1
                            m.cmdCancel.PerformClick()
                        End Sub,
                        Sub(d)
                            Dim s As ftTeachSchnitt = d
                            s.cboTyp.SelectedIndex = 1
                            ' The interface dialog was confirmed without an update option, so
                            ' stored USB entry 1 still holds serial number 1 while the current set
                            ' holds 7.
                            serial = s.mskSerialNr.Text
                            s.cboTyp.SelectedIndex = 2
                            ' Cancel after changing selections must leave the current model and
                            ' interface as they were.
                            s.cmdCancel.PerformClick()
                        End Sub)
            f.mnuModell.PerformClick()
            f.mnuInterface.PerformClick()
        End Using
        Assert.Equal({"42", "1"}, {saule, serial})
        Assert.Contains("Säule : 42", Daten(f))
        Assert.Contains("SerialNr : 7", Daten(f))
        Schliessen(f)
    End Sub
End Class
