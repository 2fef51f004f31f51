''' <summary>
''' Ein kurzer Test für jede Aufgabe des Programms (../shared/JOBS.md, 1 bis 15).
''' </summary>
Public Class AufgabenTests

    ''' <summary>
    ''' Runs the built program under mono as a separate process, with HOME pointing to a new test
    ''' folder so that Mono's registry emulation writes below it. The test polls every 100 ms, for
    ''' up to 30 s, for the values file of the program's key. The process must still be running; it
    ''' is then killed, and the file must contain the regtest value written by regwriter.
    ''' </summary>
    <Fact> Sub Start_oeffnet_das_Fenster_und_schreibt_beim_ersten_Start_die_Einstellungen()
        Dim ordner = IO.Path.Combine(Registrierung, "start")
        Dim info As New ProcessStartInfo("mono", """" & GetType(Form2).Assembly.Location & """") With {.UseShellExecute = False}
        info.EnvironmentVariables("HOME") = ordner
        Dim werte = IO.Path.Combine(ordner, ".mono", "registry", "CurrentUser", "software", "classes", "textlocker", "values.xml")
        Using p = Process.Start(info)
            Dim ende = Now.AddSeconds(30)
            Do Until IO.File.Exists(werte) OrElse p.HasExited OrElse Now > ende
                Threading.Thread.Sleep(100)
            Loop
            Assert.False(p.HasExited)
            p.Kill()
        End Using
        Assert.Contains("<value name=""regtest""", IO.File.ReadAllText(werte))
    End Sub

    ''' <summary>
    ''' Without a password, the click only shows the password prompt; messages come back as
    ''' "title|text". With a password the output gets the cipher text and exactly one time message.
    ''' The statistics must read 100% and 10/10, and the progress bar reaches 10, one step per
    ''' character.
    ''' </summary>
    <Fact> Sub Verschluesseln_schreibt_den_Lock100_Text_rechts_mit_Statistik_und_Zeitmeldung()
        Starten(
            Sub(f)
                f.input.Text = "Hallo Welt"
                Assert.Equal({"Passwort|Bitte ein Passwort mit mindestens 5 Stellen eingeben."}, Bedienen(AddressOf f.verschlusseln.PerformClick))
                f.passwortbox1.Text = "geheim"
                Dim meldungen = Bedienen(AddressOf f.verschlusseln.PerformClick)
                ' Fixed expected cipher for this input and password; the decryption test below
                ' uses the same pair.
                Assert.Equal(")BRQZ" & Chr(17) & ">LX_", f.output.Text)
                Assert.Matches("^\d+\|ZEIT: \d+\(.*sek\.\)$", meldungen.Single())
                Assert.Equal({"100%", "10/10"}, {f.prozentt.Text, f.zeichent.Text})
                Assert.Equal(10, f.progbar.Value)
                Assert.True(f.verschlusseln.Enabled)
            End Sub)
    End Sub

    ''' <summary>
    ''' The reverse of the previous test: the same cipher and password must give back the original
    ''' text.
    ''' </summary>
    <Fact> Sub Entschluesseln_gibt_den_Text_links_zurueck()
        Starten(
            Sub(f)
                f.output.Text = ")BRQZ" & Chr(17) & ">LX_"
                f.passwortbox1.Text = "geheim"
                Bedienen(AddressOf f.entschlusseln.PerformClick)
                Assert.Equal("Hallo Welt", f.input.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' E-mail mode writes three decimal digits per character, so "Abc" becomes nine digits and
    ''' decodes back to "Abc".
    ''' </summary>
    <Fact> Sub EMail_Lock_verschluesselt_zu_drei_Ziffern_je_Zeichen_und_zurueck()
        Starten(
            Sub(f)
                f.normal_lock100.Checked = False
                f.Email_lock100.Checked = True
                f.input.Text = "Abc"
                f.passwortbox1.Text = "geheim"
                Bedienen(AddressOf f.verschlusseln.PerformClick)
                Assert.Equal("033065070", f.output.Text)
                f.input.Clear()
                Bedienen(AddressOf f.entschlusseln.PerformClick)
                Assert.Equal("Abc", f.input.Text)
                ' Ein geladener Code mit Zeilenumbruch am Ende; einer mit falscher Länge und Nicht-Ziffern.
                f.output.Text = "033065070" & vbCrLf
                Bedienen(AddressOf f.entschlusseln.PerformClick)
                Assert.Equal("Abc", f.input.Text)
                f.output.Text = "0330650x"
                Bedienen(AddressOf f.entschlusseln.PerformClick)
                Assert.StartsWith("Ab", f.input.Text)
                Assert.True(f.verschlusseln.Enabled)
            End Sub)
    End Sub

    ''' <summary>
    ''' 600 characters leave time to act during the run. On its first tick the timer clicks pause
    ''' and notes the progress. 1.2 s later it checks that progress has not moved and that only the
    ''' continue button is visible, then continues. The run must still finish all 600 characters and
    ''' fill the time fields.
    ''' </summary>
    <Fact> Sub Pause_haelt_die_Codierung_an_und_Fortsetzen_fuehrt_sie_zu_Ende()
        Starten(
            Sub(f)
                f.input.Text = StrDup(600, "x")
                f.passwortbox1.Text = "geheim"
                Dim stand = -1, angehalten = False, ab = Now
                Using t As New Timer With {.Interval = 10}
                    AddHandler t.Tick,
                        Sub()
                            If stand = -1 Then f.pause.PerformClick() : stand = f.progbar.Value : ab = Now.AddSeconds(1.2)
                            If Now > ab Then
                                t.Stop()
                                angehalten = f.progbar.Value = stand AndAlso f.fortsetzen.Visible AndAlso Not f.pause.Visible
                                f.fortsetzen.PerformClick()
                            End If
                        End Sub
                    t.Start()
                    Bedienen(AddressOf f.verschlusseln.PerformClick)
                End Using
                Assert.True(angehalten)
                Assert.Equal(600, f.output.TextLength)
                Assert.True(f.pause.Visible)
                Assert.NotEqual("", f.zeit.Text)
                Assert.EndsWith(" sek.", f.restdauer.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' A timer clicks cancel 100 ms into a 1000-character run, and the first message must be the
    ''' confirmation. laenge returns the output length for a given answer. "No" lets the run finish
    ''' all 1000 characters, while "Yes" stops it partway, between 1 and 999.
    ''' </summary>
    <Fact> Sub Codierung_abbrechen_fragt_nach_und_nur_Ja_beendet_den_Lauf()
        Starten(
            Sub(f)
                f.input.Text = StrDup(1000, "x")
                f.passwortbox1.Text = "geheim"
                Dim laenge =
                    Function(antwort As String)
                        Using t As New Timer With {.Interval = 100}
                            AddHandler t.Tick,
                                Sub()
                                    t.Stop()
                                    f.abbrechen.PerformClick()
                                End Sub
                            t.Start()
                            Dim meldungen = Bedienen(AddressOf f.verschlusseln.PerformClick, antwort)
                            Assert.Equal("Abbrechen?|Möchten Sie die Codierung wirklich abbrechen?", meldungen.First())
                        End Using
                        Return f.output.TextLength
                    End Function
                Assert.Equal(1000, laenge("No"))
                Assert.InRange(laenge("Yes"), 1, 999)
                Assert.True(f.verschlusseln.Enabled)
            End Sub)
    End Sub

    ''' <summary>
    ''' Saves the input to a file through the dialog and loads it into output, where it ends up
    ''' after the existing "1". While the file is held open with FileShare.None, both save buttons
    ''' must report the error. Indexes 19 and 22 follow regwriter's order: input save path and
    ''' output load path, both set to the folder used.
    ''' </summary>
    <Fact> Sub Text_speichern_und_laden_ueber_die_Dialoge_merkt_sich_den_Ordner()
        Starten(
            Sub(f)
                Dim ordner = IO.Directory.CreateDirectory(IO.Path.Combine(Registrierung, "texte")).FullName
                Dim datei = IO.Path.Combine(ordner, "text.txt")
                f.input.Text = "Hallo"
                Assert.Equal({"Gespeichert|Text gespeichert."}, Bedienen(AddressOf f.inputsave.PerformClick, datei:=datei))
                Assert.Equal("Hallo", IO.File.ReadAllText(datei))
                f.output.Text = "1"
                Bedienen(AddressOf f.outputload.PerformClick, datei:=datei)
                Assert.Equal("1Hallo", f.output.Text)
                Using IO.File.Open(datei, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
                    For Each knopf In {f.inputsave, f.outputsave}
                        Assert.Equal({"Fehler|Speichern fehlgeschlagen!"}, Bedienen(AddressOf knopf.PerformClick, datei:=datei))
                    Next
                End Using
                Dim werte = Einstellungen(f)
                Assert.Equal({ordner, ordner}, {werte(19), werte(22)})
            End Sub)
    End Sub

    ''' <summary>
    ''' The character counters and the encrypt, decrypt and save buttons must follow the text boxes
    ''' immediately. The plaintext checkbox hides the second password box and unmasks the first.
    ''' </summary>
    <Fact> Sub Zeichenzahlen_und_Knoepfe_folgen_den_Textfeldern_und_Klartext_zeigt_die_Wiederholung()
        Starten(
            Sub(f)
                f.input.Text = "abc"
                Assert.Equal("3", f.zinput.Text)
                Assert.True(f.verschlusseln.Enabled And f.inputsave.Enabled)
                f.input.Clear()
                Assert.False(f.verschlusseln.Enabled Or f.inputsave.Enabled)
                f.output.Text = "ab"
                Assert.Equal("2", f.zoutput.Text)
                Assert.True(f.entschlusseln.Enabled And f.outputsave.Enabled)
                f.passwortklartext.Checked = False
                Assert.True(f.passwortbox2.Visible And f.passwortbox1.UseSystemPasswordChar)
                f.passwortklartext.Checked = True
                Assert.False(f.passwortbox2.Visible Or f.passwortbox1.UseSystemPasswordChar)
            End Sub)
    End Sub

    ''' <summary>
    ''' The button and menu item 8 both open the same page. Its text must be the non-empty resource
    ''' text and must reach the clipboard unchanged.
    ''' </summary>
    <Fact> Sub Sicherheit_zeigt_den_Text_und_kopiert_ihn_in_die_Zwischenablage()
        Starten(
            Sub(f)
                f.sicherheit_button.PerformClick()
                Assert.True(f.sicherheit.Visible)
                Assert.False(f.seite1.Visible)
                Assert.Equal(Global.Textlocker.My.Resources.Text, f.meintext.Text)
                Assert.NotEqual("", f.meintext.Text)
                f.text_in_zwischenablage.PerformClick()
                Assert.Equal(f.meintext.Text, Clipboard.GetText())
                f.ok_sicherheit.PerformClick()
                Assert.True(f.seite1.Visible)
                f.ToolStripMenuItem8.PerformClick()
                Assert.True(f.sicherheit.Visible)
            End Sub)
    End Sub

    ''' <summary>
    ''' Waits until the whole credits text has been typed, then checks its start and content. After
    ''' OK the first page must be back, and the timer must clear cr and stop.
    ''' </summary>
    <Fact> Sub Credits_tippen_den_Text_Zeichen_fuer_Zeichen_und_OK_fuehrt_zurueck()
        Starten(
            Sub(f)
                f.ToolStripMenuItem9.PerformClick()
                Assert.True(f.Credits.Visible)
                Assert.True(Warten(Function() f.cr.Text.EndsWith("© by Tom Becker")))
                Assert.StartsWith("Textlocker", f.cr.Text)
                Assert.Contains("Version: Alpha ~ 0.9.4.2", f.cr.Text)
                f.ok_credits.PerformClick()
                Assert.True(f.seite1.Visible)
                Assert.True(Warten(Function() f.cr.Text = "" AndAlso Not f.creditstimer.Enabled))
            End Sub)
    End Sub

    ''' <summary>
    ''' Trackbar value 30 means 70% visibility, stored as 0.7 at index 0. One click on each of six
    ''' checkboxes flips it, and the expected stored values at indexes 1, 2, 9, 10, 11 and 18 follow
    ''' regwriter's order. Level 2 stores the list "0267" at index 14 and "2" at index 15.
    ''' </summary>
    <Fact> Sub Optionen_speichern_jede_Aenderung()
        Starten(
            Sub(f)
                f.ToolStripMenuItem10.PerformClick()
                Assert.True(f.optionen.Visible)
                f.TrackBar_sichtbarkeit.Value = 30
                Ausloesen(f.TrackBar_sichtbarkeit, "OnScroll")
                Assert.Equal("Sichtbarkeit des Fensters: 70%", f.sichtbarkeit_des_fensters.Text)
                For Each box In {f.taskbarbox, f.pogr, f.vordergrund, f.tooltipbox, f.umbruch, f.audiosignal}
                    Ausloesen(box, "OnClick")
                Next
                Assert.True(f.TopMost)
                Assert.False(f.input.WordWrap)
                Bedienen(AddressOf f.schriftart_waehlen.PerformClick)
                f.erweitert.PerformClick()
                Assert.True(f.GroupBox7.Visible)
                f.clb1.SelectedIndex = 1
                Assert.StartsWith("Diese Option bestimmt ob angezeigt werden soll, wie viele Zeichen", f.erklarung.Text)
                f.ok_erweitert.PerformClick()
                f.leistung.Value = 2
                Ausloesen(f.leistung, "OnScroll")
                Dim werte = Einstellungen(f)
                Assert.Equal(0.7, CDbl(werte(0)), 3)
                Assert.Equal({"True", "False"}, {werte(1), werte(2)})
                Assert.Equal({"False", "True", "False"}, {werte(9), werte(10), werte(11)})
                Assert.Equal({"0267", "2", "True"}, {werte(14), werte(15), werte(18)})
                Assert.Equal({f.beispieltext.Font.Name, CStr(f.beispieltext.Font.Size)}, {werte(12), werte(13)})
            End Sub)
    End Sub

    <Fact> Sub Info_zeigt_die_Version()
        Starten(
            Sub(f)
                ' Messages come back as "title|text", so the title from the MsgBox call comes
                ' first.
                Dim meldung = Bedienen(AddressOf f.ToolStripMenuItem12.PerformClick).Single()
                Assert.StartsWith("Infos zum Textlocker|Version: Alpha ~ 0.9.4.2", meldung)
            End Sub)
    End Sub

    ''' <summary>
    ''' The first run clicks the position checkbox, moves the window to 123,45 and quits through the
    ''' menu, which saves the settings in FormClosing. The second run, with neu:=False, keeps the
    ''' stored settings and reads indexes 1, 3, 7 and 8: checkbox state, start count 2, and x and y.
    ''' </summary>
    <Fact> Sub Beenden_speichert_die_Einstellungen_und_beendet_das_Programm()
        Assert.True(Starten(
            Sub(f)
                Ausloesen(f.pogr, "OnClick")
                f.Location = New Point(123, 45)
                f.ToolStripMenuItem6.PerformClick()
            End Sub))
        Starten(Sub(f) Assert.Equal({"True", "2", "123", "45"}, Einstellungen(f).Where(Function(w, i) {1, 3, 7, 8}.Contains(i))), neu:=False)
    End Sub

    ''' <summary>
    ''' Waits for the title animation to be halfway through, then minimizes: both text boxes hide
    ''' and the shorter title is typed. After restoring, it encrypts with Timer1 shortened to 500
    ''' ms, so the test can wait for Timer1 to clear the statistics and start Timer2.
    ''' </summary>
    <Fact> Sub Titel_Statistik_und_Minimieren()
        Starten(
            Sub(f)
                Assert.True(Warten(Function() f.Text = "Textlocker     © by Tom Be"))
                ' Mono meldet das Minimieren nicht als Größenänderung, Windows schon: SizeChanged wie dort.
                f.WindowState = FormWindowState.Minimized
                Ausloesen(f, "OnSizeChanged")
                Assert.False(f.input.Visible Or f.output.Visible)
                Assert.True(Warten(Function() f.Text = "© by Tom Be"))
                f.WindowState = FormWindowState.Normal
                Ausloesen(f, "OnSizeChanged")
                Assert.True(f.input.Visible And f.output.Visible)
                f.input.Text = "abc"
                f.passwortbox1.Text = "geheim"
                f.Timer1.Interval = 500
                Bedienen(AddressOf f.verschlusseln.PerformClick)
                Assert.Equal("100%", f.prozentt.Text)
                Assert.True(Warten(Function() f.prozentt.Text = "" AndAlso f.zeichent.Text = "" AndAlso f.Timer2.Enabled))
            End Sub)
    End Sub

    ''' <summary>
    ''' Home in the input box toggles the command box. Known commands keep their text and raise no
    ''' message. "Reset Options" followed by "Save Options" stores a height of 565 at index 5, and
    ''' an unknown command shows "Unknown Parameter".
    ''' </summary>
    <Fact> Sub Befehlsbox_oeffnet_mit_Pos1_und_fuehrt_Befehle_aus()
        Starten(
            Sub(f)
                Taste(f.input, Keys.Home)
                Assert.True(f.cheatbox.Visible)
                For Each kommando In {"Do Events", "Update", "Refresh", "Load Options", "Save Options"}
                    Assert.Empty(Befehl(f, kommando))
                    Assert.Equal(kommando, f.cheatbox.Text)
                Next
                Befehl(f, "Reset Options")
                Befehl(f, "Save Options")
                Assert.Equal("565", Einstellungen(f)(5))
                Befehl(f, "Irgendwas")
                Assert.Equal("Unknown Parameter", f.cheatbox.Text)
                Taste(f.input, Keys.Home)
                Assert.False(f.cheatbox.Visible)
            End Sub)
    End Sub

    ''' <summary>
    ''' Each of these commands must end the program; Starten's result is asserted just as in the
    ''' quit-menu test.
    ''' </summary>
    <Theory, InlineData("Exit"), InlineData("Exit Thread"), InlineData("Close")>
    Sub Befehle_zum_Beenden_beenden_das_Programm(eingabe As String)
        Assert.True(Starten(Sub(f) Befehl(f, eingabe)))
    End Sub

End Class
