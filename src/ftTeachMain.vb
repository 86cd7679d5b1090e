' A teach-in window for a three-axis robot arm with a gripper or a switched extra output, driven
' through the FishFace40 FishRobot class. Settings are read from an XML file at load, and the
' first model and interface entries describe the robot. The caption of cmdAction moves the program
' through its modes: EIN builds the robot and opens the interface, HOME drives to the home
' position, and TeachIn then lets the user jog the axes and record positions as fixed-width text
' lines in lstScript. Those lines are saved or loaded as text files and replayed line by line. The
' ft.NotHalt flag is shared by jogging, HALT and the replay loops.
Imports System.IO
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports FishFace40

Public Class ftTeachMain
    'Grundgerüst
    'Menü
    '  Datei - Neu, Öffnen, Speichern...
    '  Extras - Schnittstelle, Modell...
    '  About - Version, Copright....
    'Main (Start)
    'Daten-Liste
    'Script-Liste (Position als kompletter String )
    'Steuersegment
    '  Position speichern, einfügen, anfügen
    '  ScriptSpeichern, run starten, bis zur markierten laufen
    '  pos holen, drei buttons vor / zurück / bis
    'Antriebssegment
    '  3 Motoren plus Grundkreisen plus Magnet/Greifer

#Region "Form"
    ''' <summary>
    ''' Settings object deserialized at load and serialized again on close. The Extras dialogs
    ''' receive it and edit it, and afterwards Modell and Anschluss are re-read from its first
    ''' entries.
    ''' </summary>
    Dim pd As ftTeachDaten
#End Region

#Region "Daten"
    ''' <summary>
    ''' Stays Nothing until EIN succeeds, so the jog and gripper handlers check IsNothing first, and
    ''' tmrI is only enabled after creation. WithEvents lets ft_PositionChange receive position
    ''' updates.
    ''' </summary>
    Private WithEvents ft As FishRobot

    Dim Modell As RobSatz = Nothing
    Dim Anschluss As IntSatz = Nothing

    ''' <summary>
    ''' Built from the current working directory, which can differ from Application.StartupPath,
    ''' where the script dialogs open.
    ''' </summary>
    Dim IniName As String = (New DirectoryInfo(".\")).FullName & "ftTeachDaten" & ".XML"
    ''' <summary>
    ''' Set through ModusWechsel. None is the value before the form has finished loading.
    ''' </summary>
    Private Enum PrgModus
        None
        Ein
        Home
        TeachIn
        Run
    End Enum
    Dim ProgStatus As PrgModus = PrgModus.None

    ''' <summary>
    ''' Five slots (0 to 4). Slots 0 to 2 hold the three axis targets parsed from a script line, and
    ''' slot 3 holds the extra-output state (0 or 1) that Zusatz sets and MoveToScript records. Slot
    ''' 4 is only ever cleared.
    ''' </summary>
    Dim MoveWerte(4) As Integer

    ''' <summary>
    ''' " [Neu]" marks a script that has no file yet. DirtySpeichern and mnuSpeichern_Click compare
    ''' against this exact string to decide whether a save dialog is needed.
    ''' </summary>
    Dim ScriptName As String
    Dim IsDirty As Boolean = False

#End Region

#Region "Methoden"
    ''' <summary>
    ''' Rebuilds the info list from Modell and Anschluss. It runs at load, after EIN, and after each
    ''' Extras dialog. Serial number and firmware are filled in by EIN, so before that they show
    ''' whatever the settings file held.
    ''' </summary>
    Private Sub ModellDaten()
        lblTitel.Text = Modell.Text
        lstDaten.Items.Clear()
        lstDaten.Items.Add("Modell : " + Modell.Name)
        lstDaten.Items.Add("mit : " & IIf(Modell.Typ = RobType.Greifer, "Greifer", "Magnet"))
        lstDaten.Items.Add("")
        lstDaten.Items.Add("Arbeitsraum")
        lstDaten.Items.Add("Säule : " + CStr(Modell.SauleMax))
        lstDaten.Items.Add("ArmH  : " + CStr(Modell.ArmHMax))
        lstDaten.Items.Add("ArmV  : " + CStr(Modell.ArmVMax))
        If Modell.Typ = RobType.Greifer Then
            lstDaten.Items.Add("Greifer : " + CStr(Modell.GreiferMax))
        End If
        lstDaten.Items.Add(" ")
        lstDaten.Items.Add("Interface")
        lstDaten.Items.Add(Anschluss.Typ.ToString)
        ' PortNr 0 means USB. Any other value is shown as a COM port, e.g. PortNr 2 gives "COM2".
        lstDaten.Items.Add(IIf(Anschluss.PortNr = 0, "USB", "COM" + CStr(Anschluss.PortNr)))
        If Anschluss.PortNr = 0 Then
            lstDaten.Items.Add("SerialNr : " + CStr(Anschluss.SerialNr))
            lstDaten.Items.Add("Firmware Version")
            lstDaten.Items.Add(Anschluss.FirmwareVersion)
        End If
    End Sub
    ''' <summary>
    ''' Central enable table for each mode. cmdAction_Click dispatches on the caption set here, and
    ''' FormClosing tests for "HALT", so changing a caption here changes behavior. Run mode locks
    ''' the file menu and ENDE but keeps pnlRun and picDrive enabled.
    ''' </summary>
    Private Sub ModusWechsel(ByVal newModus As PrgModus)
        Select Case newModus
            Case PrgModus.Ein
                'Anzeige
                lblStatus.Text = "EINschalten"
                lblStatus.BackColor = Color.Gainsboro
                cmdAction.Text = "EIN"
                cmdAction.Enabled = True
                cmdEnde.Text = "Abbrechen"
                cmdEnde.Enabled = True
                mnuDatei.Enabled = True
                mnuExtras.Enabled = True
                'Gruppen
                pnlScript.Enabled = False
                pnlScript.BackColor = Color.Gray
                pnlRun.Enabled = False
                pnlRun.BackColor = Color.Gray
                picDrive.Enabled = False
                picDrive.BackColor = Color.Gray
            Case PrgModus.Home
                'Anzeige
                lblStatus.Text = "Home anfahren"
                lblStatus.BackColor = Color.Green
                cmdAction.Text = "HOME"
                cmdAction.Enabled = True
                cmdEnde.Text = "ENDE"
                cmdEnde.Enabled = False
                mnuDatei.Enabled = True
                mnuExtras.Enabled = False
                'Gruppen
                pnlScript.Enabled = False
                pnlScript.BackColor = Color.Gray
                pnlRun.Enabled = False
                pnlRun.BackColor = Color.Gray
                picDrive.Enabled = False
                picDrive.BackColor = Color.Gray
            Case PrgModus.TeachIn
                'Anzeige
                lblStatus.Text = "TeachIn"
                lblStatus.BackColor = Color.Green
                cmdAction.Text = "HOME"
                cmdAction.Enabled = True
                cmdEnde.Text = "ENDE"
                cmdEnde.Enabled = True
                mnuDatei.Enabled = True
                mnuExtras.Enabled = False
                'Gruppen
                pnlScript.Enabled = True
                pnlScript.BackColor = Color.Gainsboro
                pnlRun.Enabled = True
                pnlRun.BackColor = Color.Gainsboro
                picDrive.Enabled = True
                picDrive.BackColor = Color.Gainsboro
            Case PrgModus.Run
                'Anzeige
                lblStatus.Text = "RUN"
                lblStatus.BackColor = Color.GreenYellow
                cmdAction.Text = "HALT"
                cmdAction.Enabled = True
                cmdEnde.Text = "ENDE"
                cmdEnde.Enabled = False
                mnuDatei.Enabled = False
                mnuExtras.Enabled = False
                'Gruppen
                pnlScript.Enabled = False
                pnlScript.BackColor = Color.Gray
                pnlRun.Enabled = True
                pnlRun.BackColor = Color.Gainsboro
                picDrive.Enabled = True
                picDrive.BackColor = Color.Gainsboro
        End Select
        ProgStatus = newModus
    End Sub
    ''' <summary>
    ''' Clears any stop request left by HALT or a jog release before homing. It then resets the
    ''' position labels and MoveWerte to zero to match the home position.
    ''' </summary>
    Private Sub HomeRun()
        ft.NotHalt = False
        ft.MoveHome()
        ft.ClearMotors()
        'Anzeige-Labels zurücksetzen
        lblSaulePos.Text = "0"
        lblArmHPos.Text = "0"
        lblArmVPos.Text = "0"
        'Speicher Löschen
        For i As Integer = 0 To MoveWerte.Length - 1
            MoveWerte(i) = 0
        Next i

    End Sub
    ''' <summary>
    ''' The custom format "   000" gives three literal spaces and three zero-padded digits, i.e. six
    ''' characters per field. For example, positions 42, 7 and 130 with extra state 1 give "   042
    ''' 007   130   001" (24 characters). Slot 3 records the output state, not the position of motor
    ''' 3. The fixed width only holds for values 0 to 999.
    ''' </summary>
    Private Function MoveToScript() As String
        Return ft.MotCntl(0).actPos.ToString("   000") + _
            ft.MotCntl(1).actPos.ToString("   000") + _
            ft.MotCntl(2).actPos.ToString("   000") + _
            MoveWerte(3).ToString("   000")
    End Function

    ''' <summary>
    ''' Parses the selected line back into four 6-character fields. Convert.ToInt32 accepts the
    ''' leading blanks, so "   042" becomes 42 and "     0" becomes 0. Every line must therefore be
    ''' at least 24 characters long.
    ''' </summary>
    Private Sub ScriptToMove()
        Dim zeile As String = lstScript.Text
        MoveWerte(0) = Convert.ToInt32(zeile.Substring(0, 6))
        MoveWerte(1) = Convert.ToInt32(zeile.Substring(6, 6))
        MoveWerte(2) = Convert.ToInt32(zeile.Substring(12, 6))
        MoveWerte(3) = Convert.ToInt32(zeile.Substring(18, 6))
    End Sub

    ''' <summary>
    ''' Asks only when IsDirty is set, with No as the default button. A script that has never been
    ''' saved gets a save dialog, and cancelling that dialog discards the changes. Called before a
    ''' new or opened script replaces the list, and when the form closes.
    ''' </summary>
    Private Sub DirtySpeichern()
        If IsDirty Then
            ' Wenn ungespeicherte Änderungen vorhanden sind
            If MessageBox.Show("Soll das Script gespeichert werden ?", _
                            Application.ProductName, _
                            MessageBoxButtons.YesNo, _
                            MessageBoxIcon.Question, _
                            MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                ' Wurde neuer Datensatz nich explizit gespeichert ? Dialog öffnen ..
                If ScriptName = " [Neu]" Then
                    saveScript.InitialDirectory = Application.StartupPath
                    If saveScript.ShowDialog = DialogResult.OK Then
                        Speichern(saveScript.FileName)
                    End If
                    ' nein, also nur neu speichern 
                Else
                    Speichern(ScriptName)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes each entry by selecting it in turn, so the selection ends on the last line. The
    ''' window title then shows only the part of the path after the last backslash.
    ''' </summary>
    Private Sub Speichern(ByVal FileName As String)
        Dim i As Integer
        Dim writer As New StreamWriter(FileName)
        For i = 0 To lstScript.Items.Count - 1
            lstScript.SelectedIndex = i
            writer.WriteLine(lstScript.SelectedItem)
        Next
        writer.Close()
        ScriptName = FileName
        'Aktualisieren Form und schalten SpeicherNot aus
        Me.Text = Application.ProductName + " - " + FileName.Substring(FileName.LastIndexOf("\") + 1)
        IsDirty = False
    End Sub
    ''' <summary>
    ''' Records OnOff in MoveWerte(3) first, so the next captured position includes it. With a
    ''' gripper, motor 3 moves to 0 or to its maxPos while the other axes keep their current
    ''' positions. Otherwise output 4 is switched and ft.Pause(500) runs before returning. FishFace
    ''' errors are shown in the status label instead of being raised, so a replay loop calling this
    ''' keeps going.
    ''' </summary>
    Private Sub Zusatz(ByVal OnOff As Integer)
        ' für Arbeitsschritte mit dem Greifer oder einen Sonderausgang
        MoveWerte(3) = OnOff
        Try
            If Modell.Typ = RobType.Greifer Then
                ' Seonderfall Greifer
                If OnOff = 0 Then
                    ft.MoveTo(ft.MotCntl(0).actPos, ft.MotCntl(1).actPos, ft.MotCntl(2).actPos, 0)
                Else
                    ft.MoveTo(ft.MotCntl(0).actPos, ft.MotCntl(1).actPos, ft.MotCntl(2).actPos, _
                        ft.MotCntl(3).maxPos)
                End If
            Else
                ' Normalfall, Magnet, Neigestation, Fräskopf ...
                ft.SetMotor(4, OnOff)
                ft.Pause(500)
            End If
        Catch ex As FishFaceException
            lblBetrieb.BackColor = Color.Red
            lblStatus.Text = ex.Message
        End Try
    End Sub
#End Region

#Region "Button Inits"
    ''' <summary>
    ''' Behaves according to the current caption rather than the button itself.
    ''' </summary>
    Private Sub cmdAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAction.Click
        Select Case cmdAction.Text
            Case "EIN"
                Try
                    ' Each row pairs a motor number (1 to 4) with that axis limit from the model.
                    Dim ftParams(3, 1) As Integer
                    ftParams(0, 0) = 1
                    ftParams(0, 1) = Modell.SauleMax
                    ftParams(1, 0) = 2
                    ftParams(1, 1) = Modell.ArmHMax
                    ftParams(2, 0) = 3
                    ftParams(2, 1) = Modell.ArmVMax
                    ftParams(3, 0) = 4
                    ftParams(3, 1) = Modell.GreiferMax
                    ft = New FishRobot(ftParams)
                    ' A positive PortNr selects the serial overload. PortNr 0 opens USB by serial
                    ' number.
                    If Anschluss.PortNr > 0 Then
                        ft.OpenInterface(Anschluss.Typ, Anschluss.PortNr, 999, True)
                    Else
                        ft.OpenInterface(Anschluss.Typ, Anschluss.SerialNr, True)
                    End If
                    ' Reads the connected device's firmware and serial number back into Anschluss
                    ' so ModellDaten can show them.
                    Anschluss.FirmwareVersion = ft.ActDevice.Firmware
                    Anschluss.SerialNr = ft.ActDevice.SerialNr
                    tmrI.Enabled = True
                    ModellDaten()
                    ModusWechsel(PrgModus.Home)
                Catch ex As FishFaceException
                    lblStatus.Text = ex.Message
                    lblStatus.BackColor = Color.Red
                    ' The interface is closed on failure, so pressing EIN again starts over with a
                    ' new FishRobot.
                    ft.CloseInterface()
                End Try
            Case "HOME"
                Try
                    ' Run mode during homing locks script editing and the file menu, and stops the
                    ' window from closing.
                    ModusWechsel(PrgModus.Run)
                    HomeRun()
                    ModusWechsel(PrgModus.TeachIn)
                Catch ex As FishFaceException
                    lblStatus.Text = ex.Message
                    lblStatus.BackColor = Color.Red
                End Try
            Case "HALT"
                ' The replay loops test NotHalt after each line. Unchecking repeat also ends the
                ' outer loop of cmdRunStart_Click.
                ft.NotHalt = True
                chkRunRepeat.Checked = False
        End Select
    End Sub

    Private Sub cmdEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnde.Click
        Me.Close()
    End Sub
#End Region

#Region "Form Load / Close"
    Private Sub ftTeachMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Locks initialisieren
        ProgStatus = PrgModus.None
        'Initialdatei testen, lesen
        If File.Exists(IniName) Then
            Dim IniSerializer As New XmlSerializer(GetType(ftTeachDaten))
            ' The True argument lets the reader detect the encoding from a byte order mark.
            Using reader As New StreamReader(IniName, True)
                pd = DirectCast(IniSerializer.Deserialize(reader), ftTeachDaten)
            End Using
        Else
            pd = New ftTeachDaten
        End If
        'Form zuweisen
        Me.Left = pd.FormLeft
        Me.Top = pd.FormTop
        Me.Text = Application.ProductName
        ScriptName = " [Neu]"
        'Modell-Daten aus den Initialdaten in Labels übertragen
        Modell = pd.RobModelle(0)
        Anschluss = pd.IntModelle(0)
        ModellDaten()
        'Initialisierung abgeschlossen
        ModusWechsel(PrgModus.Ein)
    End Sub

    Private Sub ftTeachMain_FormClosing(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing is refused while the caption reads HALT, i.e. in Run mode.
        If cmdAction.Text = "HALT" Then e.Cancel = True
    End Sub
    Private Sub ftTeachMain_FormClosed(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The timer is stopped first so tmrI_Tick does not query ft while the interface is being
        ' closed.
        tmrI.Enabled = False
        'Speichern der Daten
        Dim IniSerializer As New XmlSerializer(GetType(ftTeachDaten))
        ' Settings, including the window position, are written before the user is asked about the
        ' script.
        Dim writer As New StreamWriter(IniName)
        pd.FormLeft = Me.Left
        pd.FormTop = Me.Top
        IniSerializer.Serialize(writer, pd)
        writer.Close()
        'Falls Script verändert aber nicht gespeichert?
        DirtySpeichern()
        'Interface schließen
        If Not IsNothing(ft) Then
            ft.CloseInterface()
        End If
    End Sub
#End Region

#Region "Menü Extras"
    Private Sub mnuModell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuModell.Click
        Dim settings As New ftTeachModell(pd)
        ' Places the dialog inside the lower-right corner of the main form with a 20-pixel inset.
        ' For example, Left 100, Width 800 and dialog Width 300 give 100 + 800 - 300 - 20 = 580.
        settings.Left = Me.Left + Me.Width - settings.Width - 20
        settings.Top = Me.Top + Me.Height - settings.Height - 20
        settings.ShowDialog()
        ' ft is not rebuilt here. New axis limits reach the robot only through the next EIN, and
        ' the Extras menu is only enabled in Ein mode.
        Modell = pd.RobModelle(0)
        ModellDaten()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim settings As New ftTeachAbout
        settings.Left = Me.Left + Me.Width - settings.Width - 20
        settings.Top = Me.Top + Me.Height - settings.Height - 20
        settings.ShowDialog()
    End Sub

    Private Sub mnuInterface_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInterface.Click
        Dim settings As New ftTeachSchnitt(pd)
        settings.Left = Me.Left + Me.Width - settings.Width - 20
        settings.Top = Me.Top + Me.Height - settings.Height - 20
        settings.ShowDialog()
        ' Interface changes likewise take effect at the next EIN.
        Anschluss = pd.IntModelle(0)
        ModellDaten()
    End Sub


#End Region

#Region "Menü Datei"
    Private Sub mnuNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNeu.Click
        'Falls OLD-Daten geändert und auch nicht gespeichert worden sind
        DirtySpeichern()
        'Vorhanden Listen-Inhalt löschen
        lstScript.Items.Clear()
        ScriptName = " [Neu]"
        Me.Text = Application.ProductName + ScriptName
        'Speicher vorbereiten
        For i As Integer = 0 To MoveWerte.Length - 1
            MoveWerte(i) = 0
        Next i
        'Liste initialisieren
        lstScript.Items.Add("     0     0     0     0")
        lstScript.SelectedIndex = 0
        IsDirty = False

    End Sub

    Private Sub mnuOffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOffnen.Click
        'Falls OLD-Daten geändert und auch nicht gespeichert worden sind
        DirtySpeichern()
        'falls kein Abbruch, neuen Daten aus Datei holen
        openScript.InitialDirectory = Application.StartupPath
        If openScript.ShowDialog = DialogResult.OK Then
            ScriptName = openScript.FileName
            ' Lines are added exactly as read, without checking them. They are only parsed later
            ' by ScriptToMove during replay.
            Dim reader As New StreamReader(ScriptName)
            Dim zeile As String = reader.ReadLine
            lstScript.Items.Clear()
            ' ReadLine returns Nothing at end of file, which ends the loop. An empty file leaves
            ' an empty list with nothing selected.
            While Not IsNothing(zeile)
                lstScript.Items.Add(zeile)
                zeile = reader.ReadLine
            End While
            reader.Close()
            If lstScript.Items.Count > 0 Then lstScript.SelectedIndex = 0
            'Aktualisieren Form und schalten SpeicherNot aus
            Me.Text = Application.ProductName + " - " + ScriptName.Substring(ScriptName.LastIndexOf("\") + 1)
            IsDirty = False
        End If
    End Sub

    Private Sub mnuSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpeichern.Click
        ' Save reuses the current file name unless the script still carries the " [Neu]" marker.
        If ScriptName = " [Neu]" Then
            saveScript.InitialDirectory = Application.StartupPath
            If saveScript.ShowDialog = DialogResult.OK Then
                Speichern(saveScript.FileName)
            End If
        Else
            Speichern(ScriptName)
        End If
    End Sub

    Private Sub mnuSpeichernU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpeichernU.Click
        ' Save As always shows the dialog and then makes the chosen file the current script.
        saveScript.InitialDirectory = Application.StartupPath
        If saveScript.ShowDialog = DialogResult.OK Then
            Speichern(saveScript.FileName)
        End If
    End Sub


    Private Sub mnuBeenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeenden.Click
        Me.Close()
    End Sub
#End Region

#Region "Button Anlegen: Drive-Blöcke"
    ''' <summary>
    ''' Press-and-hold jogging. The label's Tag picks an axis and a direction, and the move targets
    ''' 0 or that axis's maxPos while the other two axes keep their current positions. Releasing the
    ''' mouse sets NotHalt, the same flag HALT uses.
    ''' </summary>
    Private Sub lblRobMouseDown(ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblSauleLinks.MouseDown, _
                                lblSauleRechts.MouseDown, _
                                lblArmHVor.MouseDown, _
                                lblArmHRuck.MouseDown, _
                                lblArmVAb.MouseDown, _
                                lblArmHoch.MouseDown
        If IsNothing(ft) Then
            Exit Sub
        End If
        Dim myLabel As Label = sender
        ft.NotHalt = False
        Try
            ' Tags 1 and 2 drive the column, 3 and 4 drive arm H back or forward, and 5 and 6
            ' drive arm V up to 0 or down to maxPos.
            Select Case myLabel.Tag
                Case 1
                    'SauleLinks
                    ft.MoveTo(0, ft.MotCntl(1).actPos, ft.MotCntl(2).actPos)
                Case 2
                    'SauleRechts 
                    ft.MoveTo(ft.MotCntl(0).maxPos, ft.MotCntl(1).actPos, ft.MotCntl(2).actPos)
                Case 3
                    'ArmHRuck
                    ft.MoveTo(ft.MotCntl(0).actPos, 0, ft.MotCntl(2).actPos)
                Case 4
                    'ArmHVor
                    ft.MoveTo(ft.MotCntl(0).actPos, ft.MotCntl(1).maxPos, ft.MotCntl(2).actPos)
                Case 5
                    'ArmVOben
                    ft.MoveTo(ft.MotCntl(0).actPos, ft.MotCntl(1).actPos, 0)
                Case 6
                    'ArmVunten
                    ft.MoveTo(ft.MotCntl(0).actPos, ft.MotCntl(1).actPos, _
                            ft.MotCntl(2).maxPos)
            End Select
        Catch ex As FishFaceException
            lblBetrieb.BackColor = Color.Red
            lblStatus.Text = ex.Message
        End Try
    End Sub

    Private Sub lblRobMouseUp(ByVal sender As System.Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblSauleLinks.MouseUp, _
                                lblSauleRechts.MouseUp, _
                                lblArmHVor.MouseUp, _
                                lblArmHRuck.MouseUp, _
                                lblArmVAb.MouseUp, _
                                lblArmHoch.MouseUp
        If Not IsNothing(ft) Then
            ' Ends the jog started in lblRobMouseDown.
            ft.NotHalt = True
        End If

    End Sub
    ''' <summary>
    ''' A Tag of 7 maps to output state 1 and any other Tag maps to 0. The state goes through
    ''' Zusatz, so the next recorded position includes it. Run mode is held for the duration.
    ''' </summary>
    Private Sub lblGreiferClick(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles lblGreiferZu.Click, _
                                lblGreiferAuf.Click
        If IsNothing(ft) Then
            Exit Sub
        End If
        ModusWechsel(PrgModus.Run)
        ft.NotHalt = False
        Dim myLabel As Label = sender
        Dim GreiferPos As Integer = CInt(myLabel.Tag)
        If GreiferPos = 7 Then
            GreiferPos = 1
        Else
            GreiferPos = 0
        End If
        Zusatz(GreiferPos)
        ModusWechsel(PrgModus.TeachIn)
    End Sub

#End Region

#Region "Timer Inputs/Outputs"
    Private Sub tmrI_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrI.Tick
        Try
            ' The value is discarded. Reading Outputs only serves as a connection check, and the
            ' lamp turns red when FishFace raises an error.
            Dim ftOutputs As Integer = ft.Outputs
            lblBetrieb.BackColor = Color.Green
        Catch ex As FishFaceException
            lblBetrieb.BackColor = Color.Red
            lblStatus.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Updates the three position labels and lights each axis label while its motor outputs are
    ''' active.
    ''' </summary>
    Private Sub ft_PositionChange(ByVal sender As Object, _
                    ByVal ActPositions() As Integer) Handles ft.PositionChange
        Try
            Dim ftOutputs As Integer = ft.Outputs
            lblSaulePos.Text = ActPositions(0)
            ' Each motor uses two output bits: mask 3 for the column, 12 for arm H and 48 for arm
            ' V. For example, Outputs = 4 gives 4 And 12 = 4, so arm H is lit.
            If (ftOutputs And 3) > 0 Then
                lblSaule.BackColor = Color.Green
            Else
                lblSaule.BackColor = Color.Gray
            End If
            lblArmHPos.Text = ActPositions(1)
            If (ftOutputs And 12) > 0 Then
                lblArmH.BackColor = Color.GreenYellow
            Else
                lblArmH.BackColor = Color.Gray
            End If
            lblArmVPos.Text = ActPositions(2)
            If (ftOutputs And 48) > 0 Then
                lblArmV.BackColor = Color.GreenYellow
            Else
                lblArmV.BackColor = Color.Gray
            End If
        Catch ex As FishFaceException
            lblBetrieb.BackColor = Color.Red
            lblStatus.Text = ex.Message
        End Try

    End Sub

#End Region

#Region "Button Run : Script-Blöcke"
    Private Sub cmdPosSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPosSpeichern.Click
        ' Overwrites the selected line with the current position and keeps it selected.
        If lstScript.Items.Count < 1 Then Exit Sub
        Dim i As Integer = lstScript.SelectedIndex
        lstScript.Items.RemoveAt(i)
        lstScript.Items.Insert(i, MoveToScript)
        lstScript.SelectedIndex = i
        IsDirty = True
    End Sub

    Private Sub cmdPosEinfugen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPosEinfugen.Click
        ' Inserts the current position in front of the selected line. The new line then becomes
        ' the selection.
        If lstScript.SelectedIndex < 0 Then Exit Sub
        Dim i As Integer = lstScript.SelectedIndex
        lstScript.Items.Insert(i, MoveToScript)
        lstScript.SelectedIndex = i
        IsDirty = True
    End Sub

    Private Sub cmdPosAnfugen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPosAnfugen.Click
        ' Appends the current position and selects it, so this also works on an empty list.
        lstScript.Items.Add(MoveToScript)
        lstScript.SelectedIndex = lstScript.Items.Count - 1
        IsDirty = True
    End Sub

    Private Sub cmdPosLoschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPosLoschen.Click
        If lstScript.Items.Count < 1 Then Exit Sub
        Dim i As Integer = lstScript.SelectedIndex
        lstScript.Items.RemoveAt(i)
        ' After deleting, the line before the removed one is selected, or the new first line when
        ' the first was removed. When a single line remains, it is selected.
        If lstScript.Items.Count > 1 Then
            lstScript.SelectedIndex = Math.Max(i - 1, 0)
        ElseIf lstScript.Items.Count = 1 Then
            lstScript.SelectedIndex = 0
        End If
        ' When the list becomes empty nothing is selected, and the buttons that need lines return
        ' early.
        IsDirty = True
    End Sub
    ''' <summary>
    ''' Replays the whole script from the top, once or repeatedly while chkRunRepeat is checked.
    ''' Each pass resets NotHalt, so HALT ends the current pass and clears the repeat.
    ''' </summary>
    Private Sub cmdRunStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRunStart.Click
        If lstScript.Items.Count < 1 Then Exit Sub
        ModusWechsel(PrgModus.Run)
        Do
            lstScript.SelectedIndex = -1
            ft.NotHalt = False
            Do
                lstScript.SelectedIndex += 1
                ScriptToMove()
                ' The three axes move first. The extra output is switched afterwards, at the
                ' reached position.
                ft.MoveTo(MoveWerte(0), MoveWerte(1), MoveWerte(2))
                Zusatz(MoveWerte(3))
            Loop While (lstScript.SelectedIndex < lstScript.Items.Count - 1) And _
                        Not ft.NotHalt
        Loop While chkRunRepeat.Checked
        ModusWechsel(PrgModus.TeachIn)
    End Sub
    ''' <summary>
    ''' Moves to one line. Tag 1 steps to the previous line, Tag 2 to the next, and Tag 3 keeps the
    ''' current one. At either end of the list the selection does not move, and the move goes to the
    ''' line already selected.
    ''' </summary>
    Private Sub cmdRunClick(ByVal sender As System.Object, _
              ByVal e As System.EventArgs) Handles cmdRunForward.Click, _
                                cmdRunBack.Click, _
                                cmdRunTo.Click
        If lstScript.Items.Count < 1 Then Exit Sub
        Dim myButton As Button = sender
        Select Case myButton.Tag
            Case 1
                If (lstScript.SelectedIndex > 0) Then
                    lstScript.SelectedIndex -= 1
                End If
            Case 2
                If lstScript.SelectedIndex < lstScript.Items.Count - 1 Then
                    lstScript.SelectedIndex += 1
                End If
            Case 3
                'mach einfach mal gar nix
        End Select
        ModusWechsel(PrgModus.Run)
        ScriptToMove()
        ft.NotHalt = False
        ft.MoveTo(MoveWerte(0), MoveWerte(1), MoveWerte(2))
        Zusatz(MoveWerte(3))
        ModusWechsel(PrgModus.TeachIn)
    End Sub

#End Region

End Class
