Imports System.Reflection
Imports System.Xml.Serialization

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Startet ftTeachMain in einem eigenen Arbeitsverzeichnis und bedient es wie ein Benutzer.
''' </summary>
Module Helfer
    Public Verzeichnis As String

    ''' <summary>Bestätigt einen Datei- oder Frage-Dialog (Öffnen, Speichern, Ja, OK)</summary>
    Public ReadOnly Ja As Action(Of Form) = Sub(d) CType(d.AcceptButton, Button).PerformClick()

    ''' <summary>Neues Arbeitsverzeichnis, auf Wunsch mit ftTeachDaten.XML, und das Fenster darin</summary>
    Function Starten(Optional ByVal pd As ftTeachDaten = Nothing) As ftTeachMain
        Verzeichnis = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(Verzeichnis)
        Environment.CurrentDirectory = Verzeichnis
        If pd IsNot Nothing Then
            Using w As New IO.StreamWriter(Datei("ftTeachDaten.XML"))
                Call New XmlSerializer(GetType(ftTeachDaten)).Serialize(w, pd)
            End Using
        End If
        Return Zeigen()
    End Function

    Function Zeigen() As ftTeachMain
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
        Dim f As New ftTeachMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>EIN und HOME</summary>
    Function Bereit(Optional ByVal pd As ftTeachDaten = Nothing) As ftTeachMain
        Dim f As ftTeachMain = Starten(pd)
        f.cmdAction.PerformClick()
        f.cmdAction.PerformClick()
        Return f
    End Function

    ''' <summary>Schließt das Fenster und verneint die Frage nach dem Speichern</summary>
    Sub Schliessen(ByVal f As ftTeachMain)
        Mit(AddressOf f.Close, Sub(d) d.DialogResult = DialogResult.No)
    End Sub

    ''' <summary>Daten mit dem gespeicherten Magnet-Modell und dem COM-Anschluss als aktuellen Sätzen</summary>
    Function MagnetCom() As ftTeachDaten
        Dim pd As New ftTeachDaten
        pd.RobModelle(0) = pd.RobModelle(2)
        pd.IntModelle(0) = pd.IntModelle(2)
        Return pd
    End Function

    Function Datei(ByVal name As String) As String
        Return IO.Path.Combine(Verzeichnis, name)
    End Function

    ''' <summary>Der Roboter hinter dem Fenster</summary>
    Function Ft(ByVal f As ftTeachMain) As FishFace40.FishRobot
        Return f.GetType.GetProperty("ft", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>
    ''' Drückt die Maus auf einem Pfeil und lässt sie nach ms wieder los (0: erst am Ende).
    ''' </summary>
    Sub Halten(ByVal pfeil As Label, Optional ByVal ms As Integer = 0)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        Using los As Timer = If(ms > 0, Nach(ms, Sub() Ereignis(pfeil, "OnMouseUp", e)), Nothing)
            Ereignis(pfeil, "OnMouseDown", e)
        End Using
    End Sub

    Sub Klick(ByVal c As Control)
        Ereignis(c, "OnClick", EventArgs.Empty)
    End Sub

    Private Sub Ereignis(ByVal c As Control, ByVal art As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(art, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>Führt aktion einmal nach ms aus, während das Fenster seine Nachrichten abarbeitet.</summary>
    Function Nach(ByVal ms As Integer, ByVal aktion As Action) As Timer
        Dim t As New Timer With {.Interval = ms}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               aktion()
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Beantwortet die nächsten modalen Dialoge der Reihe nach mit den Antworten.
    ''' </summary>
    Function Antworten(ByVal ParamArray antwort() As Action(Of Form)) As Timer
        Dim t As New Timer With {.Interval = 50}
        Dim n As Integer = 0
        Dim letzter As Form = Nothing
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms
                                   If d.Modal AndAlso d IsNot letzter Then
                                       letzter = d
                                       n += 1
                                       If n = antwort.Length Then t.Stop()
                                       antwort(n - 1)(d)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>Führt aktion aus und beantwortet die Dialoge, die sie öffnet.</summary>
    Sub Mit(ByVal aktion As Action, ByVal ParamArray antwort() As Action(Of Form))
        Using Antworten(antwort)
            aktion()
        End Using
    End Sub

    ''' <summary>Datei > Öffnen mit der Scriptdatei name, nach den Antworten auf Fragen davor</summary>
    Sub Oeffnen(ByVal f As ftTeachMain, ByVal name As String, ByVal ParamArray vorher() As Action(Of Form))
        f.openScript.FileName = Datei(name)
        Mit(AddressOf f.mnuOffnen.PerformClick, vorher.Concat({Ja}).ToArray)
    End Sub

    ''' <summary>Speichern oder Speichern unter.. in die Scriptdatei name</summary>
    Sub Speichern(ByVal f As ftTeachMain, ByVal menu As ToolStripMenuItem, ByVal name As String)
        f.saveScript.FileName = Datei(name)
        Mit(AddressOf menu.PerformClick, Ja)
    End Sub

    Sub Warten(ByVal ms As Integer)
        Dim uhr As Stopwatch = Stopwatch.StartNew
        Do While uhr.ElapsedMilliseconds < ms
            Application.DoEvents()
        Loop
    End Sub

    Sub Skript(ByVal f As ftTeachMain, ByVal ParamArray zeilen() As String)
        f.lstScript.Items.Clear()
        f.lstScript.Items.AddRange(zeilen)
    End Sub

    Function Zeilen(ByVal f As ftTeachMain) As String()
        Return f.lstScript.Items.Cast(Of String).ToArray
    End Function

    Function Daten(ByVal f As ftTeachMain) As String()
        Return f.lstDaten.Items.Cast(Of String).ToArray
    End Function

    ''' <summary>Positionsanzeigen von Säule, ArmH und ArmV</summary>
    Function Pos(ByVal f As ftTeachMain) As String()
        Return {f.lblSaulePos.Text, f.lblArmHPos.Text, f.lblArmVPos.Text}
    End Function
End Module
