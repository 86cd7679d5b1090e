Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ftTeachMain
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblTitel = New System.Windows.Forms.Label
        Me.lstScript = New System.Windows.Forms.ListBox
        Me.lstDaten = New System.Windows.Forms.ListBox
        Me.picDrive = New System.Windows.Forms.PictureBox
        Me.pnlScript = New System.Windows.Forms.Panel
        Me.cmdPosLoschen = New System.Windows.Forms.Button
        Me.cmdPosAnfugen = New System.Windows.Forms.Button
        Me.cmdPosEinfugen = New System.Windows.Forms.Button
        Me.cmdPosSpeichern = New System.Windows.Forms.Button
        Me.pnlRun = New System.Windows.Forms.Panel
        Me.cmdRunForward = New System.Windows.Forms.Button
        Me.cmdRunBack = New System.Windows.Forms.Button
        Me.chkRunRepeat = New System.Windows.Forms.CheckBox
        Me.cmdRunTo = New System.Windows.Forms.Button
        Me.cmdRunStart = New System.Windows.Forms.Button
        Me.cmdAction = New System.Windows.Forms.Button
        Me.cmdEnde = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblBetrieb = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.mnuDatei = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNeu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOffnen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpeichern = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpeichernU = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBeenden = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExtras = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInterface = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuModell = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.lblSaule = New System.Windows.Forms.Label
        Me.lblArmH = New System.Windows.Forms.Label
        Me.lblArmV = New System.Windows.Forms.Label
        Me.lblGreifer = New System.Windows.Forms.Label
        Me.lblGreiferZu = New System.Windows.Forms.Label
        Me.lblGreiferAuf = New System.Windows.Forms.Label
        Me.lblSauleLinks = New System.Windows.Forms.Label
        Me.lblSauleRechts = New System.Windows.Forms.Label
        Me.lblArmHVor = New System.Windows.Forms.Label
        Me.lblArmHRuck = New System.Windows.Forms.Label
        Me.lblArmVAb = New System.Windows.Forms.Label
        Me.lblArmHoch = New System.Windows.Forms.Label
        Me.lblSaulePos = New System.Windows.Forms.Label
        Me.lblArmVPos = New System.Windows.Forms.Label
        Me.lblArmHPos = New System.Windows.Forms.Label
        Me.tmrI = New System.Windows.Forms.Timer(Me.components)
        Me.openScript = New System.Windows.Forms.OpenFileDialog
        Me.saveScript = New System.Windows.Forms.SaveFileDialog
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.picDrive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlScript.SuspendLayout()
        Me.pnlRun.SuspendLayout()
        Me.mnuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitel
        '
        Me.lblTitel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTitel.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitel.Location = New System.Drawing.Point(28, 45)
        Me.lblTitel.Name = "lblTitel"
        Me.lblTitel.Size = New System.Drawing.Size(673, 32)
        Me.lblTitel.TabIndex = 0
        Me.lblTitel.Text = "lblTitel"
        Me.lblTitel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstScript
        '
        Me.lstScript.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lstScript.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstScript.FormattingEnabled = True
        Me.lstScript.Location = New System.Drawing.Point(31, 103)
        Me.lstScript.Name = "lstScript"
        Me.lstScript.Size = New System.Drawing.Size(261, 173)
        Me.lstScript.TabIndex = 1
        Me.ToolTipMain.SetToolTip(Me.lstScript, "ScriptFile mit den Positionsdaten des Robots für dessen Arbeitsschritte  in der R" & _
                "eihenfolge Säule, Arm, Greifer")
        '
        'lstDaten
        '
        Me.lstDaten.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lstDaten.FormattingEnabled = True
        Me.lstDaten.Location = New System.Drawing.Point(31, 299)
        Me.lstDaten.Name = "lstDaten"
        Me.lstDaten.Size = New System.Drawing.Size(132, 251)
        Me.lstDaten.TabIndex = 2
        Me.ToolTipMain.SetToolTip(Me.lstDaten, "Daten von Modell und Interface")
        '
        'picDrive
        '
        Me.picDrive.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picDrive.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picDrive.Location = New System.Drawing.Point(187, 299)
        Me.picDrive.Name = "picDrive"
        Me.picDrive.Size = New System.Drawing.Size(326, 251)
        Me.picDrive.TabIndex = 3
        Me.picDrive.TabStop = False
        Me.ToolTipMain.SetToolTip(Me.picDrive, "Robotersteuerung über MouseDown")
        '
        'pnlScript
        '
        Me.pnlScript.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlScript.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlScript.Controls.Add(Me.cmdPosLoschen)
        Me.pnlScript.Controls.Add(Me.cmdPosAnfugen)
        Me.pnlScript.Controls.Add(Me.cmdPosEinfugen)
        Me.pnlScript.Controls.Add(Me.cmdPosSpeichern)
        Me.pnlScript.Location = New System.Drawing.Point(324, 103)
        Me.pnlScript.Name = "pnlScript"
        Me.pnlScript.Size = New System.Drawing.Size(189, 166)
        Me.pnlScript.TabIndex = 4
        Me.ToolTipMain.SetToolTip(Me.pnlScript, "Speichern / Löschen von Positionen im ScriptFile")
        '
        'cmdPosLoschen
        '
        Me.cmdPosLoschen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPosLoschen.Location = New System.Drawing.Point(14, 124)
        Me.cmdPosLoschen.Name = "cmdPosLoschen"
        Me.cmdPosLoschen.Size = New System.Drawing.Size(160, 23)
        Me.cmdPosLoschen.TabIndex = 3
        Me.cmdPosLoschen.Text = "Position Löschen"
        Me.ToolTipMain.SetToolTip(Me.cmdPosLoschen, "Löschen der markierten Position im ScriptFile")
        Me.cmdPosLoschen.UseVisualStyleBackColor = False
        '
        'cmdPosAnfugen
        '
        Me.cmdPosAnfugen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPosAnfugen.Location = New System.Drawing.Point(12, 87)
        Me.cmdPosAnfugen.Name = "cmdPosAnfugen"
        Me.cmdPosAnfugen.Size = New System.Drawing.Size(160, 23)
        Me.cmdPosAnfugen.TabIndex = 2
        Me.cmdPosAnfugen.Text = "Position Anfügen"
        Me.ToolTipMain.SetToolTip(Me.cmdPosAnfugen, "Anfügen der aktuellen Robotposition ans ScriptFile")
        Me.cmdPosAnfugen.UseVisualStyleBackColor = False
        '
        'cmdPosEinfugen
        '
        Me.cmdPosEinfugen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPosEinfugen.Location = New System.Drawing.Point(14, 50)
        Me.cmdPosEinfugen.Name = "cmdPosEinfugen"
        Me.cmdPosEinfugen.Size = New System.Drawing.Size(160, 23)
        Me.cmdPosEinfugen.TabIndex = 1
        Me.cmdPosEinfugen.Text = "Position Einfügen"
        Me.ToolTipMain.SetToolTip(Me.cmdPosEinfugen, "Einfügen der aktuellen Robot Position vor die markiert")
        Me.cmdPosEinfugen.UseVisualStyleBackColor = False
        '
        'cmdPosSpeichern
        '
        Me.cmdPosSpeichern.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPosSpeichern.Location = New System.Drawing.Point(14, 13)
        Me.cmdPosSpeichern.Name = "cmdPosSpeichern"
        Me.cmdPosSpeichern.Size = New System.Drawing.Size(160, 23)
        Me.cmdPosSpeichern.TabIndex = 0
        Me.cmdPosSpeichern.Text = "Position Speichern"
        Me.ToolTipMain.SetToolTip(Me.cmdPosSpeichern, "Überschreiben der markierten Zeile mit der aktuellen Robot Position")
        Me.cmdPosSpeichern.UseVisualStyleBackColor = False
        '
        'pnlRun
        '
        Me.pnlRun.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlRun.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlRun.Controls.Add(Me.cmdRunForward)
        Me.pnlRun.Controls.Add(Me.cmdRunBack)
        Me.pnlRun.Controls.Add(Me.chkRunRepeat)
        Me.pnlRun.Controls.Add(Me.cmdRunTo)
        Me.pnlRun.Controls.Add(Me.cmdRunStart)
        Me.pnlRun.Location = New System.Drawing.Point(536, 103)
        Me.pnlRun.Name = "pnlRun"
        Me.pnlRun.Size = New System.Drawing.Size(165, 166)
        Me.pnlRun.TabIndex = 5
        Me.ToolTipMain.SetToolTip(Me.pnlRun, "Buttons zum Verfahren des Robot nach ScriptFile")
        '
        'cmdRunForward
        '
        Me.cmdRunForward.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRunForward.Location = New System.Drawing.Point(104, 87)
        Me.cmdRunForward.Name = "cmdRunForward"
        Me.cmdRunForward.Size = New System.Drawing.Size(43, 23)
        Me.cmdRunForward.TabIndex = 5
        Me.cmdRunForward.Tag = "2"
        Me.cmdRunForward.Text = ">"
        Me.ToolTipMain.SetToolTip(Me.cmdRunForward, "Fahren zur Position nach der markierten")
        Me.cmdRunForward.UseVisualStyleBackColor = False
        '
        'cmdRunBack
        '
        Me.cmdRunBack.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRunBack.Location = New System.Drawing.Point(13, 87)
        Me.cmdRunBack.Name = "cmdRunBack"
        Me.cmdRunBack.Size = New System.Drawing.Size(43, 23)
        Me.cmdRunBack.TabIndex = 4
        Me.cmdRunBack.Tag = "1"
        Me.cmdRunBack.Text = "<"
        Me.ToolTipMain.SetToolTip(Me.cmdRunBack, "Fahren zur Position vor der markierten")
        Me.cmdRunBack.UseVisualStyleBackColor = False
        '
        'chkRunRepeat
        '
        Me.chkRunRepeat.AutoSize = True
        Me.chkRunRepeat.Location = New System.Drawing.Point(18, 51)
        Me.chkRunRepeat.Name = "chkRunRepeat"
        Me.chkRunRepeat.Size = New System.Drawing.Size(114, 17)
        Me.chkRunRepeat.TabIndex = 3
        Me.chkRunRepeat.Text = "Script wiederholen"
        Me.ToolTipMain.SetToolTip(Me.chkRunRepeat, "Endloswiederholung des gesamten Scripts")
        Me.chkRunRepeat.UseVisualStyleBackColor = True
        '
        'cmdRunTo
        '
        Me.cmdRunTo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRunTo.Location = New System.Drawing.Point(13, 124)
        Me.cmdRunTo.Name = "cmdRunTo"
        Me.cmdRunTo.Size = New System.Drawing.Size(134, 23)
        Me.cmdRunTo.TabIndex = 2
        Me.cmdRunTo.Tag = "3"
        Me.cmdRunTo.Text = "Position Anfahren"
        Me.ToolTipMain.SetToolTip(Me.cmdRunTo, "Anfahren der markierten Position")
        Me.cmdRunTo.UseVisualStyleBackColor = False
        '
        'cmdRunStart
        '
        Me.cmdRunStart.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRunStart.Location = New System.Drawing.Point(13, 13)
        Me.cmdRunStart.Name = "cmdRunStart"
        Me.cmdRunStart.Size = New System.Drawing.Size(134, 23)
        Me.cmdRunStart.TabIndex = 1
        Me.cmdRunStart.Text = "Script Starten"
        Me.ToolTipMain.SetToolTip(Me.cmdRunStart, "Abfahren des gesamtes Scripts")
        Me.cmdRunStart.UseVisualStyleBackColor = False
        '
        'cmdAction
        '
        Me.cmdAction.Location = New System.Drawing.Point(561, 512)
        Me.cmdAction.Name = "cmdAction"
        Me.cmdAction.Size = New System.Drawing.Size(140, 33)
        Me.cmdAction.TabIndex = 6
        Me.cmdAction.Text = "START"
        Me.ToolTipMain.SetToolTip(Me.cmdAction, "Universal Button zur Steuerung des Robotbetriebes")
        Me.cmdAction.UseVisualStyleBackColor = True
        '
        'cmdEnde
        '
        Me.cmdEnde.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdEnde.Location = New System.Drawing.Point(561, 458)
        Me.cmdEnde.Name = "cmdEnde"
        Me.cmdEnde.Size = New System.Drawing.Size(140, 33)
        Me.cmdEnde.TabIndex = 7
        Me.cmdEnde.Text = "Abbrechen"
        Me.ToolTipMain.SetToolTip(Me.cmdEnde, "Ende Button")
        Me.cmdEnde.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Gray
        Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(563, 408)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(137, 39)
        Me.lblStatus.TabIndex = 8
        Me.lblStatus.Text = "none"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTipMain.SetToolTip(Me.lblStatus, "Statusanzeige")
        '
        'lblBetrieb
        '
        Me.lblBetrieb.BackColor = System.Drawing.Color.Gray
        Me.lblBetrieb.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBetrieb.Location = New System.Drawing.Point(558, 344)
        Me.lblBetrieb.Name = "lblBetrieb"
        Me.lblBetrieb.Size = New System.Drawing.Size(36, 35)
        Me.lblBetrieb.TabIndex = 9
        Me.lblBetrieb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTipMain.SetToolTip(Me.lblBetrieb, "Zustandsanzeige Interface")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(614, 353)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Interface Status"
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDatei, Me.mnuExtras, Me.mnuAbout})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(733, 24)
        Me.mnuMain.TabIndex = 11
        Me.mnuMain.Text = "MenuStrip1"
        '
        'mnuDatei
        '
        Me.mnuDatei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNeu, Me.mnuOffnen, Me.mnuSpeichern, Me.mnuSpeichernU, Me.ToolStripMenuItem2, Me.mnuBeenden})
        Me.mnuDatei.Name = "mnuDatei"
        Me.mnuDatei.Size = New System.Drawing.Size(44, 20)
        Me.mnuDatei.Text = "Datei"
        '
        'mnuNeu
        '
        Me.mnuNeu.Name = "mnuNeu"
        Me.mnuNeu.Size = New System.Drawing.Size(158, 22)
        Me.mnuNeu.Text = "Neu"
        '
        'mnuOffnen
        '
        Me.mnuOffnen.Name = "mnuOffnen"
        Me.mnuOffnen.Size = New System.Drawing.Size(158, 22)
        Me.mnuOffnen.Text = "Öffnen"
        '
        'mnuSpeichern
        '
        Me.mnuSpeichern.Name = "mnuSpeichern"
        Me.mnuSpeichern.Size = New System.Drawing.Size(158, 22)
        Me.mnuSpeichern.Text = "Speichern"
        '
        'mnuSpeichernU
        '
        Me.mnuSpeichernU.Name = "mnuSpeichernU"
        Me.mnuSpeichernU.Size = New System.Drawing.Size(158, 22)
        Me.mnuSpeichernU.Text = "Speichern unter.."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(158, 22)
        Me.ToolStripMenuItem2.Text = "---"
        '
        'mnuBeenden
        '
        Me.mnuBeenden.Name = "mnuBeenden"
        Me.mnuBeenden.Size = New System.Drawing.Size(158, 22)
        Me.mnuBeenden.Text = "Beenden"
        '
        'mnuExtras
        '
        Me.mnuExtras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInterface, Me.mnuModell})
        Me.mnuExtras.Name = "mnuExtras"
        Me.mnuExtras.Size = New System.Drawing.Size(48, 20)
        Me.mnuExtras.Text = "Extras"
        '
        'mnuInterface
        '
        Me.mnuInterface.Name = "mnuInterface"
        Me.mnuInterface.Size = New System.Drawing.Size(125, 22)
        Me.mnuInterface.Text = "Interface.."
        '
        'mnuModell
        '
        Me.mnuModell.Name = "mnuModell"
        Me.mnuModell.Size = New System.Drawing.Size(125, 22)
        Me.mnuModell.Text = "Modell.."
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(47, 20)
        Me.mnuAbout.Text = "About"
        '
        'lblSaule
        '
        Me.lblSaule.BackColor = System.Drawing.Color.Gray
        Me.lblSaule.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSaule.Location = New System.Drawing.Point(256, 479)
        Me.lblSaule.Name = "lblSaule"
        Me.lblSaule.Size = New System.Drawing.Size(185, 49)
        Me.lblSaule.TabIndex = 12
        Me.lblSaule.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblArmH
        '
        Me.lblArmH.BackColor = System.Drawing.Color.Gray
        Me.lblArmH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblArmH.Location = New System.Drawing.Point(256, 344)
        Me.lblArmH.Name = "lblArmH"
        Me.lblArmH.Size = New System.Drawing.Size(185, 30)
        Me.lblArmH.TabIndex = 13
        '
        'lblArmV
        '
        Me.lblArmV.BackColor = System.Drawing.Color.Gray
        Me.lblArmV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblArmV.Location = New System.Drawing.Point(324, 374)
        Me.lblArmV.Name = "lblArmV"
        Me.lblArmV.Size = New System.Drawing.Size(49, 117)
        Me.lblArmV.TabIndex = 14
        Me.lblArmV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGreifer
        '
        Me.lblGreifer.BackColor = System.Drawing.Color.Gray
        Me.lblGreifer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGreifer.Location = New System.Drawing.Point(245, 323)
        Me.lblGreifer.Name = "lblGreifer"
        Me.lblGreifer.Size = New System.Drawing.Size(14, 69)
        Me.lblGreifer.TabIndex = 15
        '
        'lblGreiferZu
        '
        Me.lblGreiferZu.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGreiferZu.Location = New System.Drawing.Point(246, 323)
        Me.lblGreiferZu.Name = "lblGreiferZu"
        Me.lblGreiferZu.Size = New System.Drawing.Size(13, 13)
        Me.lblGreiferZu.TabIndex = 16
        Me.lblGreiferZu.Tag = "7"
        Me.lblGreiferZu.Text = "+"
        Me.lblGreiferZu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGreiferAuf
        '
        Me.lblGreiferAuf.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGreiferAuf.Location = New System.Drawing.Point(246, 379)
        Me.lblGreiferAuf.Name = "lblGreiferAuf"
        Me.lblGreiferAuf.Size = New System.Drawing.Size(13, 13)
        Me.lblGreiferAuf.TabIndex = 17
        Me.lblGreiferAuf.Tag = "8"
        Me.lblGreiferAuf.Text = "-"
        Me.lblGreiferAuf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSauleLinks
        '
        Me.lblSauleLinks.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSauleLinks.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSauleLinks.Location = New System.Drawing.Point(265, 495)
        Me.lblSauleLinks.Name = "lblSauleLinks"
        Me.lblSauleLinks.Size = New System.Drawing.Size(16, 16)
        Me.lblSauleLinks.TabIndex = 18
        Me.lblSauleLinks.Tag = "1"
        Me.lblSauleLinks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSauleRechts
        '
        Me.lblSauleRechts.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSauleRechts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSauleRechts.Location = New System.Drawing.Point(414, 495)
        Me.lblSauleRechts.Name = "lblSauleRechts"
        Me.lblSauleRechts.Size = New System.Drawing.Size(16, 16)
        Me.lblSauleRechts.TabIndex = 19
        Me.lblSauleRechts.Tag = "2"
        Me.lblSauleRechts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblArmHVor
        '
        Me.lblArmHVor.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblArmHVor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblArmHVor.Location = New System.Drawing.Point(265, 353)
        Me.lblArmHVor.Name = "lblArmHVor"
        Me.lblArmHVor.Size = New System.Drawing.Size(16, 16)
        Me.lblArmHVor.TabIndex = 20
        Me.lblArmHVor.Tag = "4"
        Me.lblArmHVor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblArmHRuck
        '
        Me.lblArmHRuck.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblArmHRuck.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblArmHRuck.Location = New System.Drawing.Point(414, 353)
        Me.lblArmHRuck.Name = "lblArmHRuck"
        Me.lblArmHRuck.Size = New System.Drawing.Size(16, 16)
        Me.lblArmHRuck.TabIndex = 21
        Me.lblArmHRuck.Tag = "3"
        Me.lblArmHRuck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblArmVAb
        '
        Me.lblArmVAb.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblArmVAb.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblArmVAb.Location = New System.Drawing.Point(342, 463)
        Me.lblArmVAb.Name = "lblArmVAb"
        Me.lblArmVAb.Size = New System.Drawing.Size(16, 16)
        Me.lblArmVAb.TabIndex = 22
        Me.lblArmVAb.Tag = "6"
        Me.lblArmVAb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblArmHoch
        '
        Me.lblArmHoch.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblArmHoch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblArmHoch.Location = New System.Drawing.Point(342, 374)
        Me.lblArmHoch.Name = "lblArmHoch"
        Me.lblArmHoch.Size = New System.Drawing.Size(16, 16)
        Me.lblArmHoch.TabIndex = 23
        Me.lblArmHoch.Tag = "5"
        Me.lblArmHoch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSaulePos
        '
        Me.lblSaulePos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSaulePos.Location = New System.Drawing.Point(325, 496)
        Me.lblSaulePos.Name = "lblSaulePos"
        Me.lblSaulePos.Size = New System.Drawing.Size(33, 15)
        Me.lblSaulePos.TabIndex = 24
        Me.lblSaulePos.Text = "0"
        Me.lblSaulePos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblArmVPos
        '
        Me.lblArmVPos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblArmVPos.Location = New System.Drawing.Point(335, 420)
        Me.lblArmVPos.Name = "lblArmVPos"
        Me.lblArmVPos.Size = New System.Drawing.Size(33, 15)
        Me.lblArmVPos.TabIndex = 25
        Me.lblArmVPos.Text = "0"
        Me.lblArmVPos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblArmHPos
        '
        Me.lblArmHPos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblArmHPos.Location = New System.Drawing.Point(335, 353)
        Me.lblArmHPos.Name = "lblArmHPos"
        Me.lblArmHPos.Size = New System.Drawing.Size(33, 15)
        Me.lblArmHPos.TabIndex = 26
        Me.lblArmHPos.Text = "0"
        Me.lblArmHPos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrI
        '
        '
        'openScript
        '
        Me.openScript.DefaultExt = "RB5"
        Me.openScript.Filter = "ScriptFiles|*.RB*|Alle Files|*.*"
        Me.openScript.Title = "ftTeachVB2005"
        '
        'saveScript
        '
        Me.saveScript.DefaultExt = "RB5"
        Me.saveScript.Filter = "ScriptFiles|*.RB*|Alle Files|*.*"
        Me.saveScript.Title = "ftTeachVB2005"
        '
        'ToolTipMain
        '
        Me.ToolTipMain.ToolTipTitle = "ftTeachVB2005"
        '
        'ftTeachMain
        '
        Me.AcceptButton = Me.cmdAction
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdEnde
        Me.ClientSize = New System.Drawing.Size(733, 574)
        Me.Controls.Add(Me.lblArmHPos)
        Me.Controls.Add(Me.lblArmVPos)
        Me.Controls.Add(Me.lblSaulePos)
        Me.Controls.Add(Me.lblArmHoch)
        Me.Controls.Add(Me.lblArmVAb)
        Me.Controls.Add(Me.lblArmHRuck)
        Me.Controls.Add(Me.lblArmHVor)
        Me.Controls.Add(Me.lblSauleRechts)
        Me.Controls.Add(Me.lblSauleLinks)
        Me.Controls.Add(Me.lblGreiferAuf)
        Me.Controls.Add(Me.lblGreiferZu)
        Me.Controls.Add(Me.lblGreifer)
        Me.Controls.Add(Me.lblArmV)
        Me.Controls.Add(Me.lblArmH)
        Me.Controls.Add(Me.lblSaule)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblBetrieb)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.cmdEnde)
        Me.Controls.Add(Me.cmdAction)
        Me.Controls.Add(Me.pnlRun)
        Me.Controls.Add(Me.pnlScript)
        Me.Controls.Add(Me.picDrive)
        Me.Controls.Add(Me.lstDaten)
        Me.Controls.Add(Me.lstScript)
        Me.Controls.Add(Me.lblTitel)
        Me.Controls.Add(Me.mnuMain)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "ftTeachMain"
        Me.Text = "ftTeachVB2005 : TeachIn für Industry Robots"
        CType(Me.picDrive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlScript.ResumeLayout(False)
        Me.pnlRun.ResumeLayout(False)
        Me.pnlRun.PerformLayout()
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitel As System.Windows.Forms.Label
    Friend WithEvents lstScript As System.Windows.Forms.ListBox
    Friend WithEvents lstDaten As System.Windows.Forms.ListBox
    Friend WithEvents picDrive As System.Windows.Forms.PictureBox
    Friend WithEvents pnlScript As System.Windows.Forms.Panel
    Friend WithEvents pnlRun As System.Windows.Forms.Panel
    Friend WithEvents cmdAction As System.Windows.Forms.Button
    Friend WithEvents cmdEnde As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblBetrieb As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents cmdPosLoschen As System.Windows.Forms.Button
    Friend WithEvents cmdPosAnfugen As System.Windows.Forms.Button
    Friend WithEvents cmdPosEinfugen As System.Windows.Forms.Button
    Friend WithEvents cmdPosSpeichern As System.Windows.Forms.Button
    Friend WithEvents cmdRunForward As System.Windows.Forms.Button
    Friend WithEvents cmdRunBack As System.Windows.Forms.Button
    Friend WithEvents chkRunRepeat As System.Windows.Forms.CheckBox
    Friend WithEvents cmdRunTo As System.Windows.Forms.Button
    Friend WithEvents cmdRunStart As System.Windows.Forms.Button
    Friend WithEvents lblSaule As System.Windows.Forms.Label
    Friend WithEvents lblArmH As System.Windows.Forms.Label
    Friend WithEvents lblArmV As System.Windows.Forms.Label
    Friend WithEvents lblGreifer As System.Windows.Forms.Label
    Friend WithEvents lblGreiferZu As System.Windows.Forms.Label
    Friend WithEvents lblGreiferAuf As System.Windows.Forms.Label
    Friend WithEvents lblSauleLinks As System.Windows.Forms.Label
    Friend WithEvents lblSauleRechts As System.Windows.Forms.Label
    Friend WithEvents lblArmHVor As System.Windows.Forms.Label
    Friend WithEvents lblArmHRuck As System.Windows.Forms.Label
    Friend WithEvents lblArmVAb As System.Windows.Forms.Label
    Friend WithEvents lblArmHoch As System.Windows.Forms.Label
    Friend WithEvents lblSaulePos As System.Windows.Forms.Label
    Friend WithEvents lblArmVPos As System.Windows.Forms.Label
    Friend WithEvents lblArmHPos As System.Windows.Forms.Label
    Friend WithEvents mnuDatei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNeu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSpeichern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSpeichernU As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBeenden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExtras As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInterface As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuModell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrI As System.Windows.Forms.Timer
    Friend WithEvents openScript As System.Windows.Forms.OpenFileDialog
    Friend WithEvents saveScript As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolTipMain As System.Windows.Forms.ToolTip

End Class
