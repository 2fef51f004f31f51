Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Startet Form2 wie das Programm und bedient Meldungen und Dateidialoge wie ein Benutzer.
''' </summary>
Module Hilfen

    ''' <summary>
    ''' Ein eigener Ordner für die Textdateien der Tests und die Einstellungen des Starttests.
    ''' </summary>
    Public ReadOnly Registrierung As String = IO.Path.Combine(IO.Path.GetTempPath(), "textlocker-tests-" & Process.GetCurrentProcess().Id)

    ''' <summary>
    ''' Lässt Form2 wie das Programm in einer eigenen Nachrichtenschleife laufen (Load liest oder
    ''' schreibt die Einstellungen; neu löscht sie vorher), ruft nach dem Anzeigen aktion auf und
    ''' schließt das Fenster danach. Gibt zurück, ob aktion selbst das Programm beendet hat.
    ''' </summary>
    Function Starten(aktion As Action(Of Form2), Optional neu As Boolean = True) As Boolean
        If neu Then Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Classes\Textlocker", False)
        Dim fehler As Exception = Nothing, beendet = False, gelaufen = False
        Dim t As New Threading.Thread(
            Sub()
                Dim f As New Form2
                AddHandler f.Shown,
                    Sub()
                        gelaufen = True
                        Try
                            aktion(f)
                        Catch ex As Exception
                            fehler = ex
                        End Try
                        beendet = f.IsDisposed
                        If Not beendet Then Application.DoEvents() : f.Close()
                    End Sub
                Application.Run(f)
            End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        Assert.True(t.Join(60000) And gelaufen)
        If fehler IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(fehler).Throw()
        Return beendet
    End Function

    ''' <summary>
    ''' Führt aktion aus; jede Meldung wird mit dem Knopf knopf beantwortet und als "Titel|Text"
    ''' zurückgegeben, in einen Dateidialog wird datei eingetragen und bestätigt.
    ''' </summary>
    Function Bedienen(aktion As Action, Optional knopf As String = "OK", Optional datei As String = Nothing) As List(Of String)
        Dim meldungen As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick,
            Sub()
                For Each fenster As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If TypeOf fenster Is Form2 OrElse Not fenster.Visible Then Continue For
                    Dim text = fenster.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                    If text IsNot Nothing Then
                        meldungen.Add(fenster.Text & "|" & CStr(text.GetValue(fenster)))
                        Hilfen.Knopf(fenster, knopf).PerformClick()
                    Else
                        If datei IsNot Nothing Then fenster.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = datei
                        Hilfen.Knopf(fenster, "Open", "Save", "OK").PerformClick()
                    End If
                Next
            End Sub
        t.Start()
        Try
            aktion()
        Finally
            t.Dispose()
        End Try
        Return meldungen
    End Function

    ''' <summary>
    ''' Der erste Knopf des Fensters mit einem der Texte, sonst der erste Knopf (etwa OK einer Meldung).
    ''' </summary>
    Private Function Knopf(fenster As Form, ParamArray texte() As String) As Button
        Dim knoepfe = fenster.Controls.OfType(Of Button)()
        Return If(knoepfe.FirstOrDefault(Function(b) texte.Contains(b.Text)), knoepfe.First())
    End Function

    ''' <summary>
    ''' Öffnet mit der Pos1-Taste im linken Textfeld die Befehlsbox und gibt dort eingabe mit Enter ein.
    ''' </summary>
    Function Befehl(f As Form2, eingabe As String) As List(Of String)
        If Not f.cheatbox.Visible Then Taste(f.input, Keys.Home)
        f.cheatbox.Text = eingabe
        Return Bedienen(Sub() Taste(f.cheatbox.TextBox, Keys.Enter))
    End Function

    Sub Taste(c As Control, k As Keys)
        Ausloesen(c, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    ''' <summary>
    ''' Löst ein Ereignis des Steuerelements aus, wie es eine Benutzereingabe tut (etwa OnScroll).
    ''' </summary>
    Sub Ausloesen(c As Control, methode As String, Optional e As EventArgs = Nothing)
        c.GetType().GetMethod(methode, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Die gespeicherten Einstellungen, entschlüsselt mit dem Befehl "Read Options" (ohne das "~").
    ''' </summary>
    Function Einstellungen(f As Form2) As String()
        Dim meldung = Befehl(f, "Read Options").Single()
        Return Split(Mid(Right(meldung, (Len(meldung) - Len("<Read Options>|") - 2) \ 2), 2), ";?;")
    End Function

    ''' <summary>
    ''' Lässt die Nachrichtenschleife laufen, bis bedingung gilt (höchstens fünfzehn Sekunden).
    ''' </summary>
    Function Warten(bedingung As Func(Of Boolean)) As Boolean
        Dim ende = Now.AddSeconds(15)
        Do Until bedingung() OrElse Now > ende
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return bedingung()
    End Function

End Module
