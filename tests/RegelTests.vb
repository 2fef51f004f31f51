Imports System.Reflection

''' <summary>
''' Die Regeln, auf denen die Aufgaben beruhen: Lock 1.0.0, Passwörter, Einstellungen, Leistung.
''' </summary>
Public Class RegelTests

    ''' <summary>
    ''' The sample mixes umlauts, ß, digits and CRLF line breaks. Encrypting must change the text,
    ''' and decrypting back into the cleared left field must restore it character for character.
    ''' </summary>
    <Fact> Sub Lock100_gibt_Umlaute_Ziffern_und_Zeilenumbrueche_zurueck()
        Dim text = "Grüße aus Köln, 2024:" & vbCrLf & "ÄÖÜ äöü ß 0123456789" & vbCrLf & "Ende."
        Starten(
            Sub(f)
                f.input.Text = text
                f.passwortbox1.Text = "Passwort1"
                Bedienen(AddressOf f.verschlusseln.PerformClick)
                Assert.NotEqual(text, f.output.Text)
                f.input.Clear()
                Bedienen(AddressOf f.entschlusseln.PerformClick)
                Assert.Equal(text, f.input.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Two checks are made here: a password under five characters when encrypting, and differing
    ''' repeated passwords when decrypting with passwortklartext unchecked. Each check must produce
    ''' exactly one message and leave both text fields unchanged.
    ''' </summary>
    <Fact> Sub Passwort_zu_kurz_oder_Wiederholung_anders_meldet_und_laesst_die_Felder()
        Starten(
            Sub(f)
                f.input.Text = "links"
                f.output.Text = "rechts"
                f.passwortbox1.Text = "abc"
                Assert.Equal({"Passwort|Bitte ein Passwort mit mindestens 5 Stellen eingeben."}, Bedienen(AddressOf f.verschlusseln.PerformClick))
                f.passwortklartext.Checked = False
                f.passwortbox1.Text = "geheim"
                f.passwortbox2.Text = "geheiM"
                Assert.Equal({"Passwort|Die Passwörter stimmen nicht überein."}, Bedienen(AddressOf f.entschlusseln.PerformClick))
                Assert.Equal({"links", "rechts"}, {f.input.Text, f.output.Text})
                f.passwortbox2.Text = "geheim"
                Bedienen(AddressOf f.verschlusseln.PerformClick)
                ' "links" has five characters, so encrypting it with matching passwords is
                ' expected to give output of the same length.
                Assert.Equal(5, f.output.TextLength)
                Assert.NotEqual("rechts", f.output.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' The round trip covers every character code from 1 to 255, between a leading "~" and the
    ''' ";?;" separator. The stored form must differ from the input and start with "ÿ". The strings
    ''' are read through reflection because both fields are non-public.
    ''' </summary>
    <Fact> Sub Einstellungen_ueberstehen_regwrite_und_regread()
        Dim text = "~" & String.Concat(Enumerable.Range(1, 255).Select(Function(i) Chr(i))) & ";?;"
        Dim feld = Function(name As String) GetType(Form2).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic)
        Using f As New Form2
            f.regwrite(text)
            Dim geschrieben = CStr(feld("regwritestring").GetValue(f))
            Assert.NotEqual(text, geschrieben)
            Assert.Equal("ÿ", Left(geschrieben, 1))
            f.regread(geschrieben)
            Assert.Equal(text, CStr(feld("regreadstring").GetValue(f)))
        End Using
    End Sub

    ''' <summary>
    ''' Starten deletes the settings key by default, so the first run must write the 24 default
    ''' values. Index 3 is a start counter: it stays "1" after the four option clicks in the same
    ''' run. The second run keeps the key (neu:=False), so the counter rises to "2" and the toggled
    ''' options are restored from storage.
    ''' </summary>
    <Fact> Sub Erster_Start_schreibt_die_Standardwerte_und_spaeterer_Start_zaehlt_und_liest_Aenderungen()
        Dim desktop = My.Computer.FileSystem.SpecialDirectories.Desktop
        Starten(
            Sub(f)
                ' Four of the defaults are the desktop path, and the last one is an empty value.
                Assert.Equal({"1", "False", "True", "1", "455", "600", "1", "10", "10", "True", "False", "True", "Microsoft Sans Serif", "12", "01234567", "0", "False", "0", "False", desktop, desktop, desktop, desktop, ""}, Einstellungen(f))
                For Each box In {f.vordergrund, f.umbruch, f.tooltipbox, f.taskbarbox}
                    Ausloesen(box, "OnClick")
                Next
                Assert.Equal("1", Einstellungen(f)(3))
            End Sub)
        Starten(
            Sub(f)
                Assert.Equal("2", Einstellungen(f)(3))
                Assert.True(f.TopMost And f.vordergrund.Checked)
                Assert.False(f.input.WordWrap Or f.umbruch.Checked)
                Assert.False(f.ToolTip.Active Or f.tooltipbox.Checked)
                Assert.False(f.ShowInTaskbar Or f.taskbarbox.Checked)
            End Sub, neu:=False)
    End Sub

    ''' <summary>
    ''' Reloading after a delete must behave like a first start. The counter at index 3 returns to
    ''' "1", and index 10 falls back to "False" even though vordergrund was switched on before.
    ''' </summary>
    <Fact> Sub Delete_Options_und_Reload_Options_schreiben_die_Standardwerte_neu()
        Starten(
            Sub(f)
                Ausloesen(f.vordergrund, "OnClick")
                Befehl(f, "Delete Options")
                Befehl(f, "Reload Options")
                Dim werte = Einstellungen(f)
                Assert.Equal({"1", "False"}, {werte(3), werte(10)})
                Assert.False(f.TopMost Or f.vordergrund.Checked)
            End Sub)
    End Sub

    ''' <summary>
    ''' sichtbar joins the indices of the visible statistics groups, and haken joins the checked
    ''' clb1 indices. For example, level 2 must check items 0, 2, 6 and 7 but show only groups 0 and
    ''' 2. Level 0 checks all eight items and shows all six groups.
    ''' </summary>
    <Fact> Sub Leistungsstufen_zeigen_ihre_Statistik_und_benutzerdefiniert_folgt_den_Haken()
        Starten(
            Sub(f)
                Dim gruppen = {f.trestdauer, f.tzeichensek, f.tprozent, f.tzeichen, f.output_zeichen, f.input_zeichen}
                Dim sichtbar = Function() String.Concat(Enumerable.Range(0, 6).Where(Function(i) gruppen(i).Visible))
                Dim haken = Function() String.Concat(f.clb1.CheckedIndices.Cast(Of Integer)())
                For Each stufe In {New With {.Wert = 1, .Liste = "012367", .Sichtbar = "0123"},
                                   New With {.Wert = 2, .Liste = "0267", .Sichtbar = "02"},
                                   New With {.Wert = 3, .Liste = "02", .Sichtbar = "02"},
                                   New With {.Wert = 4, .Liste = "", .Sichtbar = ""},
                                   New With {.Wert = 0, .Liste = "01234567", .Sichtbar = "012345"}}
                    f.leistung.Value = stufe.Wert
                    Ausloesen(f.leistung, "OnScroll")
                    f.Width += 1
                    Assert.Equal({stufe.Liste, stufe.Sichtbar}, {haken(), sichtbar()})
                Next
                f.ToolStripMenuItem10.PerformClick()
                f.erweitert.PerformClick()
                ' Choosing the custom level must unlock the detailed configuration and lock the
                ' trackbar.
                Ausloesen(f.benutzerdefiniert, "OnClick")
                Assert.True(f.erwleistungskonfig.Enabled And Not f.leistung.Enabled)
                For i = 0 To 7
                    f.clb1.SetItemChecked(i, i = 1 Or i = 4)
                Next
                f.ok_erweitert.PerformClick()
                f.ok_optionen.PerformClick()
                ' Checking only items 1 and 4 must show only tzeichensek and output_zeichen. It
                ' must also store "14" at index 14 and set index 16 from its default "False" to
                ' "True".
                Assert.Equal("14", sichtbar())
                Dim werte = Einstellungen(f)
                Assert.Equal({"14", "True"}, {werte(14), werte(16)})
            End Sub)
    End Sub

End Class
