''' <summary>
''' Dialog for choosing and editing the robot model entries in pd.RobModelle. Picking a name loads
''' that entry into the fields. OK copies the fields back into Modell and stores it in slot 0, and
''' also in the chosen slot when chkUpdate is ticked.
''' </summary>
Public Class ftTeachModell
    Dim pd As ftTeachDaten
    Dim Modell As RobSatz

    Public Sub New(ByVal pd As ftTeachDaten)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.pd = pd
        ' Slot 0 serves as the working model, and OK always overwrites it.
        Modell = pd.RobModelle(0)
    End Sub

    Private Sub ftTeachModell_Load(ByVal sender As Object, _
    ByVal e As System.EventArgs) _
    Handles MyBase.Load
        Dim n As Integer
        cboName.Items.Clear()
        For n = 0 To pd.RobModelle.Length - 1
            cboName.Items.Add(pd.RobModelle(n).Name)
        Next
        ' Setting the index raises SelectedIndexChanged, which fills the fields from entry 0. An
        ' empty RobModelle makes this assignment fail.
        cboName.SelectedIndex = 0
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles cmdOK.Click
        Modell.Name = cboName.Text
        Modell.Typ = cboTyp.SelectedIndex
        Modell.Text = txtText.Text
        ' Val reads the leading number of the text and gives 0 when there is none, so empty fields
        ' store 0.
        Modell.SauleMax = Val(mskSaule.Text)
        Modell.ArmHMax = Val(mskArmH.Text)
        Modell.ArmVMax = Val(mskArmV.Text)
        Modell.GreiferMax = Val(mskGreifer.Text)
        pd.RobModelle(0) = Modell
        If chkUpdate.Checked() = True Then
            pd.RobModelle(cboName.SelectedIndex) = Modell
        End If

        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cboName_SelectedIndexChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles cboName.SelectedIndexChanged
        Modell = pd.RobModelle(cboName.SelectedIndex)
        cboName.Text = Modell.Name
        cboTyp.SelectedIndex = Modell.Typ
        txtText.Text = Modell.Text
        mskSaule.Text = Modell.SauleMax
        mskArmH.Text = Modell.ArmHMax
        mskArmV.Text = Modell.ArmVMax
        mskGreifer.Text = Modell.GreiferMax

    End Sub
End Class
