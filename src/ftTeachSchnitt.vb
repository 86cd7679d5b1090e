''' <summary>
''' Dialog for editing the interface connections held in pd.IntModelle. Loading fills the type list,
''' and selecting an entry copies that entry into the shared Anschluss field and shows either the
''' serial-number field (PortNr 0) or the COM-port list. OK writes the edited copy into slot 0 as
''' the current connection, and also into the selected type's slot if the update box is checked.
''' Cancel writes nothing back.
''' </summary>
Public Class ftTeachSchnitt

    '-----------------------------------------------------
    'Definition der globalen Variablen
    '-----------------------------------------------------

    'Datencontainer
    Dim pd As ftTeachDaten

    'Aktueller Anschluß
    Dim Anschluss As IntSatz

    '-----------------------------------------------------
    'Form des Interfaces ausgeben
    '-----------------------------------------------------
    Public Sub New(ByVal pd As ftTeachDaten)
        InitializeComponent()
        Me.pd = pd
        Anschluss = pd.IntModelle(0)
    End Sub

    '-----------------------------------------------------
    'Form Laden
    '-----------------------------------------------------
    Private Sub ftTeachSchnitt_Load(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles MyBase.Load

        cboTyp.Items.Clear()
        ' List order follows IntModelle, so the combo index equals the array index.
        For i As Integer = 0 To pd.IntModelle.Length - 1
            cboTyp.Items.Add(pd.IntModelle(i).Typ.ToString)
        Next

        ' After Clear the index is -1, so this fires cboTyp_SelectedIndexChanged for entry 0; an
        ' empty IntModelle makes it fail.
        cboTyp.SelectedIndex = 0

    End Sub

    '-----------------------------------------------------
    'Button Abbrechen
    '-----------------------------------------------------
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    '-----------------------------------------------------
    'Button OK
    '-----------------------------------------------------
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'Anschlusssatz übernehmen
        If Anschluss.PortNr = 0 Then
            'USB Anschluss
            Anschluss.SerialNr = CInt(Val(mskSerialNr.Text))
        Else
            'COM Anschluss
            Anschluss.PortNr = cboPort.SelectedIndex + 1
        End If

        'Aktuellen Anschlusssatz auf 0 setzen
        pd.IntModelle(0) = Anschluss

        ' If type 0 is selected, both writes go to the same slot.
        If chkUpdate.Checked Then
            'Anschlußsatz in die Modelle aktualisieren
            pd.IntModelle(cboTyp.SelectedIndex) = Anschluss
        End If

        Me.Close()
    End Sub

    '-----------------------------------------------------
    'Combobox Typ
    '-----------------------------------------------------
    Private Sub cboTyp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTyp.SelectedIndexChanged
        Dim TypNr As Integer = cboTyp.SelectedIndex

        ' IntSatz is a Structure, so this copies the entry and edits stay local until OK.
        Anschluss = pd.IntModelle(TypNr)

        If Anschluss.PortNr = 0 Then
            'USB Anschluss
            lblSerialNr.Text = "SerialNumber"
            mskSerialNr.Visible = True
            ' OK reads this back with Val, so non-numeric input becomes 0.
            mskSerialNr.Text = CStr(Anschluss.SerialNr)
            cboPort.Visible = False
            lblUSB.Visible = True
        Else
            'COM Anschluss
            lblSerialNr.Text = "COM-Port"
            mskSerialNr.Visible = False
            cboPort.Visible = True
            ' PortNr 3 selects index 2; OK adds 1 to map it back.
            cboPort.SelectedIndex = Anschluss.PortNr - 1
            lblUSB.Visible = False
        End If
    End Sub
End Class
