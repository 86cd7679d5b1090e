<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ftTeachModell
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboName = New System.Windows.Forms.ComboBox
        Me.cboTyp = New System.Windows.Forms.ComboBox
        Me.txtText = New System.Windows.Forms.TextBox
        Me.grpArbeitsraum = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.mskArmH = New System.Windows.Forms.MaskedTextBox
        Me.mskArmV = New System.Windows.Forms.MaskedTextBox
        Me.mskGreifer = New System.Windows.Forms.MaskedTextBox
        Me.mskSaule = New System.Windows.Forms.MaskedTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkUpdate = New System.Windows.Forms.CheckBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.grpArbeitsraum.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(438, 39)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Modelldaten"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboName
        '
        Me.cboName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboName.FormattingEnabled = True
        Me.cboName.Location = New System.Drawing.Point(30, 96)
        Me.cboName.Name = "cboName"
        Me.cboName.Size = New System.Drawing.Size(60, 21)
        Me.cboName.TabIndex = 1
        '
        'cboTyp
        '
        Me.cboTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTyp.FormattingEnabled = True
        Me.cboTyp.Items.AddRange(New Object() {"Greifer", "Magnet"})
        Me.cboTyp.Location = New System.Drawing.Point(106, 96)
        Me.cboTyp.Name = "cboTyp"
        Me.cboTyp.Size = New System.Drawing.Size(87, 21)
        Me.cboTyp.TabIndex = 2
        '
        'txtText
        '
        Me.txtText.Location = New System.Drawing.Point(212, 98)
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(249, 21)
        Me.txtText.TabIndex = 3
        '
        'grpArbeitsraum
        '
        Me.grpArbeitsraum.Controls.Add(Me.Label9)
        Me.grpArbeitsraum.Controls.Add(Me.Label8)
        Me.grpArbeitsraum.Controls.Add(Me.Label7)
        Me.grpArbeitsraum.Controls.Add(Me.Label6)
        Me.grpArbeitsraum.Controls.Add(Me.mskArmH)
        Me.grpArbeitsraum.Controls.Add(Me.mskArmV)
        Me.grpArbeitsraum.Controls.Add(Me.mskGreifer)
        Me.grpArbeitsraum.Controls.Add(Me.mskSaule)
        Me.grpArbeitsraum.Controls.Add(Me.Label5)
        Me.grpArbeitsraum.Controls.Add(Me.Label4)
        Me.grpArbeitsraum.Controls.Add(Me.Label3)
        Me.grpArbeitsraum.Controls.Add(Me.Label2)
        Me.grpArbeitsraum.Location = New System.Drawing.Point(34, 144)
        Me.grpArbeitsraum.Name = "grpArbeitsraum"
        Me.grpArbeitsraum.Size = New System.Drawing.Size(426, 143)
        Me.grpArbeitsraum.TabIndex = 4
        Me.grpArbeitsraum.TabStop = False
        Me.grpArbeitsraum.Text = "Arbeitsraum"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(196, 116)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(114, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Impulse zum Schließen"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(196, 83)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Impulse nach Unten"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(196, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Impulse nach Vorn"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(196, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Impulse nach Rechts"
        '
        'mskArmH
        '
        Me.mskArmH.Location = New System.Drawing.Point(127, 53)
        Me.mskArmH.Mask = "0000"
        Me.mskArmH.Name = "mskArmH"
        Me.mskArmH.Size = New System.Drawing.Size(32, 21)
        Me.mskArmH.TabIndex = 7
        '
        'mskArmV
        '
        Me.mskArmV.Location = New System.Drawing.Point(127, 83)
        Me.mskArmV.Mask = "0000"
        Me.mskArmV.Name = "mskArmV"
        Me.mskArmV.Size = New System.Drawing.Size(32, 21)
        Me.mskArmV.TabIndex = 6
        '
        'mskGreifer
        '
        Me.mskGreifer.Location = New System.Drawing.Point(127, 113)
        Me.mskGreifer.Mask = "0000"
        Me.mskGreifer.Name = "mskGreifer"
        Me.mskGreifer.Size = New System.Drawing.Size(32, 21)
        Me.mskGreifer.TabIndex = 5
        '
        'mskSaule
        '
        Me.mskSaule.Location = New System.Drawing.Point(127, 23)
        Me.mskSaule.Mask = "0000"
        Me.mskSaule.Name = "mskSaule"
        Me.mskSaule.Size = New System.Drawing.Size(32, 21)
        Me.mskSaule.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Greifer               0 -"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Arm Vertikal       0 -"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Arm Horizontal   0 -"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Säule                 0 -"
        '
        'chkUpdate
        '
        Me.chkUpdate.AutoSize = True
        Me.chkUpdate.Location = New System.Drawing.Point(38, 310)
        Me.chkUpdate.Name = "chkUpdate"
        Me.chkUpdate.Size = New System.Drawing.Size(122, 17)
        Me.chkUpdate.TabIndex = 5
        Me.chkUpdate.Text = "Update Modelldaten"
        Me.chkUpdate.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(233, 302)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(100, 30)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(359, 302)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(100, 30)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Abbrechen"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'ftTeachModell
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(486, 361)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.chkUpdate)
        Me.Controls.Add(Me.grpArbeitsraum)
        Me.Controls.Add(Me.txtText)
        Me.Controls.Add(Me.cboTyp)
        Me.Controls.Add(Me.cboName)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ftTeachModell"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ftTeachVB2005"
        Me.grpArbeitsraum.ResumeLayout(False)
        Me.grpArbeitsraum.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboName As System.Windows.Forms.ComboBox
    Friend WithEvents cboTyp As System.Windows.Forms.ComboBox
    Friend WithEvents txtText As System.Windows.Forms.TextBox
    Friend WithEvents grpArbeitsraum As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents mskSaule As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents mskArmH As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mskArmV As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mskGreifer As System.Windows.Forms.MaskedTextBox
End Class
