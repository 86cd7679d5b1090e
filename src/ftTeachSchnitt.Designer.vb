<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ftTeachSchnitt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ftTeachSchnitt))
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboTyp = New System.Windows.Forms.ComboBox
        Me.mskSerialNr = New System.Windows.Forms.MaskedTextBox
        Me.lblUSB = New System.Windows.Forms.Label
        Me.lblSerialNr = New System.Windows.Forms.Label
        Me.chkUpdate = New System.Windows.Forms.CheckBox
        Me.cboPort = New System.Windows.Forms.ComboBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(247, 47)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Interface Daten"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboTyp
        '
        Me.cboTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTyp.FormattingEnabled = True
        Me.cboTyp.Location = New System.Drawing.Point(29, 105)
        Me.cboTyp.Name = "cboTyp"
        Me.cboTyp.Size = New System.Drawing.Size(240, 21)
        Me.cboTyp.TabIndex = 1
        '
        'mskSerialNr
        '
        Me.mskSerialNr.Location = New System.Drawing.Point(122, 148)
        Me.mskSerialNr.Mask = "0000"
        Me.mskSerialNr.Name = "mskSerialNr"
        Me.mskSerialNr.Size = New System.Drawing.Size(44, 21)
        Me.mskSerialNr.TabIndex = 2
        Me.mskSerialNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblUSB
        '
        Me.lblUSB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUSB.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUSB.Location = New System.Drawing.Point(225, 153)
        Me.lblUSB.Name = "lblUSB"
        Me.lblUSB.Size = New System.Drawing.Size(39, 16)
        Me.lblUSB.TabIndex = 3
        Me.lblUSB.Text = "USB"
        Me.lblUSB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSerialNr
        '
        Me.lblSerialNr.AutoSize = True
        Me.lblSerialNr.Location = New System.Drawing.Point(32, 153)
        Me.lblSerialNr.Name = "lblSerialNr"
        Me.lblSerialNr.Size = New System.Drawing.Size(70, 13)
        Me.lblSerialNr.TabIndex = 4
        Me.lblSerialNr.Text = "SerialNumber"
        '
        'chkUpdate
        '
        Me.chkUpdate.AutoSize = True
        Me.chkUpdate.Location = New System.Drawing.Point(29, 192)
        Me.chkUpdate.Name = "chkUpdate"
        Me.chkUpdate.Size = New System.Drawing.Size(131, 17)
        Me.chkUpdate.TabIndex = 5
        Me.chkUpdate.Text = "Update Interfacewert"
        Me.chkUpdate.UseVisualStyleBackColor = True
        '
        'cboPort
        '
        Me.cboPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPort.FormattingEnabled = True
        Me.cboPort.Items.AddRange(New Object() {"COM1", "COM2", "COM3", "COM4"})
        Me.cboPort.Location = New System.Drawing.Point(199, 148)
        Me.cboPort.Name = "cboPort"
        Me.cboPort.Size = New System.Drawing.Size(70, 21)
        Me.cboPort.TabIndex = 6
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(32, 231)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(104, 25)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(165, 231)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(104, 25)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "Abbrechen"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'ftTeachSchnitt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 280)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cboPort)
        Me.Controls.Add(Me.chkUpdate)
        Me.Controls.Add(Me.lblSerialNr)
        Me.Controls.Add(Me.lblUSB)
        Me.Controls.Add(Me.mskSerialNr)
        Me.Controls.Add(Me.cboTyp)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ftTeachSchnitt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ftTeachVB2005"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboTyp As System.Windows.Forms.ComboBox
    Friend WithEvents mskSerialNr As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblUSB As System.Windows.Forms.Label
    Friend WithEvents lblSerialNr As System.Windows.Forms.Label
    Friend WithEvents chkUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents cboPort As System.Windows.Forms.ComboBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
