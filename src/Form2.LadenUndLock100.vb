Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Public Sub shit()

    End Sub

    ''' <summary>
    ''' Runs once per form instance and turns the persisted settings into control states. It first
    ''' makes sure the ...reg fields hold values: either defaults written on first start, or the
    ''' stored ones. It then applies them in turn to the taskbar, size and position, opacity, word
    ''' wrap, topmost, tooltips, font, the performance controls, the info labels and the audio
    ''' checkbox.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Mono löst Load erneut aus, wenn sich ShowInTaskbar ändert: nur beim ersten Mal ausführen
        Static geladen As Boolean
        ' The Static flag keeps its value across calls, so every Load after the first returns here
        ' and the registry start counter is not incremented again.
        If geladen Then Exit Sub
        geladen = True

        Dim regtest As String
        Dim regtest2 As String

        ' ====================================================
        'Überprüfen, ob Textlocker.exe zum ersten Mal gestartet wurde
        regtest = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Classes\Textlocker\", "regtest", "")
        ' Only the first character of the stored regtest value is kept, to compare against the
        ' fixed marker character below.
        regtest2 = Mid(regtest, 1, 1)
        ' A missing value (empty default) or a first character that differs from the marker is
        ' treated as a first start and leads to the default branch.
        If regtest = "" Or regtest2 <> "ÿ" Then
            'Falls nicht, Standardeinstellungen in Registry schreiben
            startsreg = 1
            pogrreg = "False"
            opacityreg = 1
            taskbarreg = "True"
            sizexreg = "455"
            sizeyreg = "600"
            windowstatereg = 1
            xlocationreg = "10"
            ylocationreg = "10"
            umbruchreg = "True"
            vorderreg = "False"
            tooltreg = "True"
            schriftartreg = "Microsoft Sans Serif"
            schriftgrossereg = "12"
            leistungslistereg = "01234567"
            leistungskonfigreg = "0"
            Leistungreg = "False"
            textstylereg = "0"
            audiosignalreg = "False"
            inputsavepath = My.Computer.FileSystem.SpecialDirectories.Desktop
            inputloadpath = My.Computer.FileSystem.SpecialDirectories.Desktop
            outputsavepath = My.Computer.FileSystem.SpecialDirectories.Desktop
            outputloadpath = My.Computer.FileSystem.SpecialDirectories.Desktop
            regwriter()
            'Sonst, Zähler für Programmstarts in Registry erhöhen
        Else
            ' On a normal start regreader() is called before the counter is raised, so the
            ' increment applies to the stored count and is then written back.
            regreader()
            startsreg = startsreg + 1
            regwriter()
        End If

        ' ====================================================
        'Taskbarsichtbarkeit einstellen
        If taskbarreg = "True" Then
            Me.taskbarbox.Checked = True
            ShowInTaskbar = True
        Else
            Me.taskbarbox.Checked = False
            ShowInTaskbar = False
        End If

        ' ====================================================
        'Momentane Größe und Position, falls ursprünglich abgelegt
        If pogrreg = "True" Then
            ' The stored size and position are strings and a number, converted implicitly to the
            ' Integer properties and the Point constructor, so they must hold numeric text.
            Width = sizexreg
            Height = sizeyreg
            Location = New Point(xlocationreg, ylocationreg)
            WindowState = windowstatereg
            pogr.Checked = True

            'Sonst Festlegung
        Else
            ' Without the stored-position option the window always opens at 455 by 515, centred
            ' and in the Normal state, whatever size was saved.
            Width = 455
            Height = 515
            CenterToScreen()
            WindowState = FormWindowState.Normal
            pogr.Checked = False
        End If

        ' ====================================================
        'Transparenz des Fensters einstellen
        Opacity = opacityreg - 0.01
        'TrackBar'Regler an die momentane Transparenzeinstellung anpassen
        TrackBar_sichtbarkeit.Value = 100 - (opacityreg * 100)
        'Label Text vorbereiten
        Dim pro As Integer = 0
        ' The label shows the opacity as a percentage derived back from the slider. For example,
        ' opacityreg 0.8 gives slider value 20, label 80% and an actual Opacity of 0.79.
        pro = 100 - TrackBar_sichtbarkeit.Value
        'Label Text setzen
        sichtbarkeit_des_fensters.Text = "Sichtbarkeit des Fensters: " & pro & "%"

        ' ====================================================
        'Zeilenumbruch für geschütztes Textfeld setzen
        If umbruchreg = "True" Then
            'Falls ja, Checkbox auf On und Textfeld-ScrollBar einstellen
            input.WordWrap = True
            ' With wrapping on, lines never overflow to the side, so only the vertical scrollbar
            ' is needed.
            input.ScrollBars = ScrollBars.Vertical
            umbruch.Checked = True
            'Sonst, Checkbox auf Off und Textfeld-ScrollBar einstellen
        Else
            input.WordWrap = False
            ' Without wrapping, long lines can extend sideways, so both scrollbars are shown.
            input.ScrollBars = ScrollBars.Both
            umbruch.Checked = False
        End If

        ' ====================================================
        'Immer im Vordergrund
        If vorderreg = "True" Then
            'Falls ja, Checkbox auf On und Fenstereigenschaft
            vordergrund.Checked = True
            TopMost = True
            'Sonst, Checkbox auf Off und 
        Else
            vordergrund.Checked = False
            TopMost = False
        End If

        ' ====================================================
        'Infofeld anzeigen
        If tooltreg = "True" Then
            'Falls ja, Checkbox auf On und tooltip auf Active
            tooltipbox.Checked = True
            ToolTip.Active = True
            'Sonst, Checkbox auf Off und 
        Else
            tooltipbox.Checked = False
            ToolTip.Active = False
        End If

        ' ====================================================
        'Schriftart und Größe
        Dim schrift As New Font(New Font(schriftartreg, schriftgrossereg), textstylereg)
        ' The stored style string is converted to FontStyle for the outer constructor, so "0"
        ' means Regular. The same Font object is shared by the input box, the output box and the
        ' preview label.
        input.Font = schrift
        output.Font = schrift
        beispieltext.Font = schrift

        ' ====================================================
        'Tackbar für Leistung
        leistung.Value = leistungskonfigreg

        ' The custom-configuration checkbox and the slider exclude each other: when custom is on,
        ' the advanced list is enabled and the slider is locked, and the reverse otherwise.
        If Leistungreg = "True" Then
            benutzerdefiniert.Checked = True
            erwleistungskonfig.Enabled = True
            leistung.Enabled = False
        Else
            erwleistungskonfig.Enabled = False
            leistung.Enabled = True
            benutzerdefiniert.Checked = False
        End If

        ' ====================================================
        'Labelsichtbarkeit, Audiosignal und CheckedListBox

        'Checkboxen korrekt anzeigen:
        Dim i As Integer = -1

        ' Walks items 0 through 7 of clb1, so the list must have at least eight items. The loop
        ' stops after i reaches 7.
        Do
            i = i + 1
            ' The integer i is converted to a digit string for InStr, so each item is checked
            ' exactly when its digit appears anywhere in leistungslistereg. With "0245", items 0,
            ' 2, 4 and 5 are checked.
            If InStr(leistungslistereg, i) <> 0 Then
                clb1.SetItemChecked(i, True)

            Else
                clb1.SetItemChecked(i, False)
            End If

        Loop Until i = 7

        'Infofelder korrekt einstellen
        'Restdauer
        If InStr(leistungslistereg, "0") = 0 Then
            ' Digits 0 to 5 in the same setting string decide which info label pairs are visible.
            ' Digits 6 and 7 are read only by the two processing methods.
            trestdauer.Visible = False
            restdauer.Visible = False
            welle.Visible = False
        Else
            trestdauer.Visible = True
            restdauer.Visible = True
            welle.Visible = True
        End If
        'Geschwindigkeit
        If InStr(leistungslistereg, "1") = 0 Then
            tzeichensek.Visible = False
            zeit.Visible = False
        Else
            tzeichensek.Visible = True
            zeit.Visible = True
        End If
        'Prozentgabe
        If InStr(leistungslistereg, "2") = 0 Then
            tprozent.Visible = False
            prozentt.Visible = False
        Else
            tprozent.Visible = True
            prozentt.Visible = True
        End If
        'Gesamtzeichenzahl
        If InStr(leistungslistereg, "3") = 0 Then
            tzeichen.Visible = False
            zeichent.Visible = False
        Else
            tzeichen.Visible = True
            zeichent.Visible = True
        End If
        'Outputzeichen
        If InStr(leistungslistereg, "4") = 0 Then
            output_zeichen.Visible = False
            zoutput.Visible = False
        Else
            output_zeichen.Visible = True
            zoutput.Visible = True
        End If
        'Inputzeichen
        If InStr(leistungslistereg, "5") = 0 Then
            input_zeichen.Visible = False
            zinput.Visible = False
        Else
            input_zeichen.Visible = True
            zinput.Visible = True
        End If

        'Audiosignal einstellen
        If audiosignalreg = "True" Then
            ' Only the checkbox is set here. Whether the beep sounds is decided later from
            ' audiosignalreg itself.
            audiosignal.Checked = True
        Else
            audiosignal.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Encrypts input.Text character by character into output, keyed by passwortbox1. Each output
    ''' code is input code + password char code + password length + password index + sum of all
    ''' password codes + text position, reduced into 1..255. Progress, speed and remaining time are
    ''' updated per character. DoEvents runs after every character so that pause and cancel handlers
    ''' can change stopboolean and abbrechenboolean mid-loop.
    ''' </summary>
    Public Sub normal_lock100_verschlusslen()

        ' At least four characters are required. This also guarantees that the password-sum loop
        ' below, which always runs once, never calls Asc on an empty Mid result.
        If passwortbox1.TextLength > 3 Then

            ' And binds tighter than Or, so this reads: (confirmation required and both boxes
            ' equal) or plain-text mode. In plain-text mode the second box is ignored.
            If passwortklartext.Checked = False And passwortbox1.Text = passwortbox2.Text Or passwortklartext.Checked = True Then

                ' ========================Schlüsselalgorythmus hier end=============================================================
                ' ================================Textumwandlung hier beginnen=======================================================
                ' ===================================================================================================================

                Dim gesamtzeiten = My.Computer.Clock.TickCount

                ' The lock animation runs while processing. It is replaced by an empty image only
                ' on normal completion below.
                animationsbild.Image = My.Resources.LockAnimation

                ' Clears any leftover cancel request, so that a click from an earlier run does not
                ' stop this one on its first character.
                abbrechenboolean = False
                Dim ab As Integer = My.Computer.Clock.TickCount
                ' Both text boxes are locked because DoEvents lets the user interact during the
                ' loop, and the input was already copied into inputstring.
                input.ReadOnly = True
                output.ReadOnly = True

                'Damit Timer nicht stören
                Timer2.Enabled = False
                ' Both timers stop so that their ticks do not run during processing. On completion
                ' only Timer1 is switched back on.
                Timer1.Enabled = False

                Dim outputstring As String = ""

                ' Every control that could start another run, load or save text, or change
                ' settings is disabled. Button events dispatched by DoEvents therefore cannot
                ' re-enter this method. Only pause and cancel stay usable.
                pause.Enabled = True
                passwortbox2.Enabled = False
                passwortbox1.Enabled = False
                passwortklartext.Enabled = False
                normal_lock100.Enabled = False
                inputsave.Enabled = False
                outputsave.Enabled = False
                inputload.Enabled = False
                outputload.Enabled = False
                panelleistung.Enabled = False
                entschlusseln.Enabled = False
                verschlusseln.Enabled = False
                GroupBox3.Focus()
                abbrechen.Enabled = True

                ' The output is cleared before any characters are appended, so live mode shows
                ' only this run's result.
                output.Clear()
                prozentt.Text = "0%"
                progbar.Value = 0

                ' Without digit 6 the output shows a placeholder during the run and gets the
                ' complete result at the end. With digit 6, each character is appended as it is
                ' produced.
                If InStr(leistungslistereg, "6") = 0 Then output.AppendText("Text wird verschlüsselt ...")

                'Zählvariable aufsetzen
                Dim timerwert As Integer = 1000  'alle x Sekunden
                Dim vorintwert As Integer = 0    'Zahl für Restdauerberechnung

                Dim zwischenwert As Integer = 0 'Wird zur Berechnung benötigt

                ' The text and password are copied once, so the whole run uses a fixed snapshot.
                ' The loop that follows adds up every password character code into zwischwert,
                ' which enters every output character.
                Dim inputstring As String = input.Text
                Dim passwort As String = passwortbox1.Text

                'Länge bestimmen
                Dim clent As Integer = Len(passwort)

                'Position des Chars festlegen
                Dim cipos As Integer = 1

                'Zwischenwert aus Asc(Mid(...)) für Summe
                Dim zwischwert As Integer = 0

                'Berechnen von: chartext + 20char
                Do
                    '      Wert für decrzahl abspeichern:       zwischen: decimalzahl des aktuellen Chars des Passwortes
                    zwischwert = zwischwert + Asc(Mid(passwort, cipos, 1))
                    'Position weiter setzen
                    cipos = cipos + 1

                Loop Until cipos = clent + 1  'Bis das Passwortende erreicht ist (hochzählen für gesamte Länge)

                'Speicher Länge des TextfeldInputs
                Dim textlange As Integer = Len(inputstring)

                'Prozentgabevariablen
                Dim oneprozent As Integer = 0        '1% des gesamten Textes
                'Fürs Setzen der Maximalprogressbar
                progbar.Maximum = textlange
                oneprozent = textlange / 100  '1% von der gesamten Länge

                'Position des Charstextes:
                Dim chartextpos As Integer = 1

                'Verschlüsselungsalgorythmus:
                Dim zuascpasswort_zwischensumme As Integer = 0
                ' A 1-based index into the password that cycles 1..clent. For a 4-character
                ' password it runs 1,2,3,4,1,2 ... over the text positions.
                Dim zuascpasswort As Integer = 1
                Dim zuascinputpos As Integer = 1
                Dim z_ascpasswort As Integer = 0
                Dim z_ascinput As Integer = 0

                'Berechnen von: chartext + 20char
                Do
                    '                               Wert für decrpass abspeichern:     zwischen: decimalzahl des aktuellen Chars des Passwortes
                    z_ascpasswort = Asc(Mid(passwort, zuascpasswort, 1))
                    '                              Wert für decrinput abspeichern:     zwischen: decimalzahl des aktuellen Chars des Inputstrings
                    z_ascinput = Asc(Mid(inputstring, chartextpos, 1))
                    '                                    Asc(Mid(inputstring, chartextpos, 1)) + Asc(Mid(passwort, zuascpasswort, 1)) + Länge + Position + Summe des Passworts
                    zuascpasswort_zwischensumme = z_ascinput + z_ascpasswort + clent + zuascpasswort + zwischwert + chartextpos

                    'Bereich auf 255 zü
                    Do While zuascpasswort_zwischensumme >= 256
                        ' Repeated subtraction of 255 brings a positive sum into 1..255. Example:
                        ' password "abcd" (codes sum 394, length 4), input "A" (65) at position 1
                        ' with index 1: 65+97+4+1+394+1 = 562, then 307, then 52, so Chr(52) is
                        ' emitted.
                        zuascpasswort_zwischensumme = zuascpasswort_zwischensumme - 255
                    Loop

                    'In 46 verschlüsseln
                    If Not InStr(leistungslistereg, "6") = 0 Then output.AppendText(Chr(zuascpasswort_zwischensumme))
                    ' The full ciphertext is also collected here, independent of live display, for
                    ' the final assignment when digit 6 is absent.
                    outputstring += Chr(zuascpasswort_zwischensumme)

                    'Passwortposition erhöhen
                    '   Wert – 1 = 0
                    '       0 >= Länge des Passwortes?
                    '           Nein: Wert bleibt!
                    zuascpasswort = zuascpasswort + 1

                    '   Wert – 1 >= Länge des Passwortes?
                    '       Ja: Wert auf 1 setzen!
                    If (zuascpasswort - 1) >= clent Then
                        ' After the last password character the index wraps back to 1. The
                        ' decryption method uses the identical rule, so both sides pair each text
                        ' position with the same password character.
                        zuascpasswort = 1
                    End If

                    'Progbar anpassen
                    prozentt.Text = (((chartextpos * 100) \ textlange)) & "%"
                    zeichent.Text = chartextpos & "/" & textlange
                    progbar.Value = chartextpos

                    ' Pumps pending window messages after each character so the progress updates
                    ' paint and pause or cancel clicks reach their handlers.
                    Application.DoEvents()

                    chartextpos = chartextpos + 1 'Ende pro Zeichen
                    ' While a pause is requested, the loop sleeps in 100 ms steps and keeps
                    ' pumping messages, so the resume click can clear stopboolean.
                    While stopboolean = True

                        Threading.Thread.Sleep(100)

                        Application.DoEvents()

                    End While

                    ' Cancelling sets the position to exactly textlange + 1. The Loop Until test
                    ' uses equality, so this value ends the loop after the current character.
                    If abbrechenboolean = True Then
                        abbrechenboolean = False
                        chartextpos = textlange + 1
                    End If

                    Dim aktuellerwert As Integer = My.Computer.Clock.TickCount
                    ' timerwert moves forward by 1000 each time this fires, measured from the
                    ' start tick ab, so the speed and remaining-time labels update roughly once
                    ' per elapsed second.
                    If aktuellerwert - ab > timerwert Then

                        ' The number of characters handled since the previous update. Because
                        ' updates are about a second apart, it serves as characters per second.
                        zeit.Text = chartextpos - vorintwert

                        'Restdauerberechnung:    (Noch zu berechnende Zeichen / Anz. Zeichen pro Sekunde)
                        Dim restdauerwert As Integer = (textlange - chartextpos) \ zeit.Text

                        ' Remaining seconds are shown as seconds up to 120, whole minutes up to
                        ' 3600 (e.g. 150 gives "2 min."), and whole hours up to 216000 (e.g. 7200
                        ' gives "2 std."). Above that the label keeps its previous text.
                        If restdauerwert < 121 Then
                            restdauer.Text = restdauerwert & " sek."
                        ElseIf restdauerwert < 3601 Then
                            restdauer.Text = restdauerwert \ 60 & " min."
                        ElseIf restdauerwert < 216001 Then
                            restdauer.Text = restdauerwert \ 60 \ 60 & " std."
                        End If

                        vorintwert = chartextpos

                        timerwert = timerwert + 1000

                    End If

                    ' While minimized, the title shows one text chosen by minitimer (0 to 3), and
                    ' the mini timer is enabled. Values 0 and 1 show the same text.
                    If WindowState = FormWindowState.Minimized Then
                        If minitimer = 0 Then Text = "© by Jan Beispiel"
                        mini.Enabled = True
                        If minitimer = 1 Then Text = "© by Jan Beispiel"
                        If minitimer = 2 Then Text = "Restdauer: " & restdauer.Text
                        If minitimer = 3 Then Text = prozentt.Text
                    Else
                        mini.Enabled = False
                        ' When not minimized, the title combines percentage and remaining time on
                        ' every character.
                        Text = "Textlocker  " & prozentt.Text & "   Restdauer: " & restdauer.Text & "   © by Jan Beispiel"
                    End If
                Loop Until chartextpos = textlange + 1 'Ende pro Text

                ' Only when beenden is False are the result written, the controls re-enabled and
                ' the timing shown. Otherwise the form is left in its processing state.
                If beenden = False Then

                    ' After a cancel, outputstring holds only the characters processed so far, and
                    ' that partial text is what gets written.
                    If InStr(leistungslistereg, "6") = 0 Then output.Text = outputstring

                    prozentt.Text = "100%"
                    progbar.Value = textlange

                    input.ReadOnly = False
                    output.ReadOnly = False
                    passwortbox2.Enabled = True
                    passwortbox1.Enabled = True
                    passwortklartext.Enabled = True
                    normal_lock100.Enabled = True
                    inputsave.Enabled = True
                    outputsave.Enabled = True
                    inputload.Enabled = True
                    outputload.Enabled = True
                    pause.Enabled = False
                    panelleistung.Enabled = True
                    ' The minimized-title cycle starts again from 0 for the next run.
                    minitimer = 0 ' Minitimer normalisieren

                    abbrechen.Enabled = False

                    entschlusseln.Enabled = True
                    verschlusseln.Enabled = True
                    mini.Enabled = False
                    ' Timer1 restarts here, while Timer2, stopped at the start, remains disabled.
                    Timer1.Enabled = True

                    animationsbild.Image = My.Resources.Leer

                    ' The beep follows the stored setting audiosignalreg, not the checkbox state.
                    If audiosignalreg = "True" Then System.Console.Beep() 'Audiosignal

                    Dim gesamtzeite = My.Computer.Clock.TickCount

                    ' Shows the elapsed run time in milliseconds and seconds. The millisecond
                    ' value also becomes the message box title.
                    MsgBox("ZEIT: " & (gesamtzeite - gesamtzeiten) & "(" & (gesamtzeite - gesamtzeiten) / 1000 & "sek.)", , gesamtzeite - gesamtzeiten)

                End If

            Else
                ' Reached when confirmation is required and the two password boxes differ.
                MsgBox("Die Passwörter stimmen nicht überein.", MsgBoxStyle.Information, "Passwort")
            End If

        Else
            ' Reached when the password has three characters or fewer.
            MsgBox("Bitte ein Passwort mit mindestens 5 Stellen eingeben.", MsgBoxStyle.Information, "Passwort")
        End If

    End Sub

    ''' <summary>
    ''' Reverses normal_lock100_verschlusslen: it reads the ciphertext from output.Text and writes
    ''' the plain text into input. For each position it subtracts the same password code, length,
    ''' index, password sum and position, then adds 255 until the value lies in 1..255. It works
    ''' only with the identical password and an untouched ciphertext, since every term depends on
    ''' both.
    ''' </summary>
    Public Sub normal_lock100_entschlusslen()

        If passwortbox1.TextLength > 3 Then

            If passwortklartext.Checked = False And passwortbox1.Text = passwortbox2.Text Or passwortklartext.Checked = True Then

                Dim gesamtzeit = My.Computer.Clock.TickCount

                ' The reverse animation marks decryption and is cleared only on normal completion.
                animationsbild.Image = My.Resources.LockAnimationRueck

                abbrechenboolean = False
                Dim ab As Integer = My.Computer.Clock.TickCount
                input.ReadOnly = True
                output.ReadOnly = True

                ' Collects the decrypted text for the final assignment to input when digit 7 is
                ' absent.
                Dim inputstring As String = ""

                pause.Enabled = True
                passwortbox2.Enabled = False
                passwortbox1.Enabled = False
                passwortklartext.Enabled = False
                normal_lock100.Enabled = False
                inputsave.Enabled = False
                outputsave.Enabled = False
                inputload.Enabled = False
                outputload.Enabled = False
                panelleistung.Enabled = False

                'Damit Timer nicht stören
                Timer2.Enabled = False
                Timer1.Enabled = False

                entschlusseln.Enabled = False
                verschlusseln.Enabled = False
                GroupBox3.Focus()
                abbrechen.Enabled = True

                ' The input box is cleared because it receives the decrypted result, either live
                ' or at the end.
                input.Clear()
                prozentt.Text = "0%"
                progbar.Value = 0

                ' Digit 7 plays for decryption the role that digit 6 plays for encryption: live
                ' appending into input instead of a placeholder followed by one final assignment.
                If InStr(leistungslistereg, "7") = 0 Then input.AppendText("Text wird entschlüsselt ...")

                Dim vorintwert As Integer = 0

                'Zählvariable aufsetzen
                Dim timerwert As Integer = 1000  'alle x Sekunden
                Dim vorzahl As Integer = 0     'Zahl für Berechnung

                ' The ciphertext is taken from the output box as it stands, so any edit there
                ' changes the decrypted result from that position on.
                Dim outputstr As String = output.Text
                Dim passwort As String = passwortbox1.Text

                'Länge bestimmen
                Dim clent As Integer = Len(passwort)

                'Position des Chars festlegen
                Dim cipos As Integer = 1

                'Zwischenwert aus Asc(Mid(...)) für Summe
                Dim zwischwert As Integer = 0

                'Berechnen von: chartext + 20char
                Do
                    'Wert für decrzahl abspeichern: zwischen: decimalzahl des aktuellen Chars des Passwortes
                    zwischwert = zwischwert + Asc(Mid(passwort, cipos, 1))
                    'Position weiter setzen
                    cipos = cipos + 1

                Loop Until cipos = clent + 1     'Bis das Passwortende erreicht ist (hochzählen für gesamte Länge)

                'Speicher Länge des TextfeldInputs
                Dim textlange As Integer = Len(outputstr)

                'Prozentgabevariablen
                Dim oneprozent As Integer = 0        '1% des gesamten Textes
                'Fürs Setzen der Maximalprogressbar
                progbar.Maximum = textlange
                oneprozent = textlange / 100  '1% von der gesamten Länge

                'Position des Charstextes:
                '====================================================
                Dim chartextpos As Integer = 1
                '====================================================

                'Verschlüsselungsalgorythmus:
                Dim zuascpasswort_zwischensumme As Integer = 0
                ' Starts at 1, matching the encryption index, so position n uses the same password
                ' character on both sides.
                Dim zuascpasswort As Integer = 1
                Dim zuascinputpos As Integer = 2
                ' This is the text position actually used in the subtraction and progress display.
                ' It plays the part of chartextpos in the encryption method.
                Dim chartextposzusatz As Integer = 1
                Dim z_ascpasswort As Integer = 0
                Dim z_ascoutput As Integer = 0

                'Berechnen von: chartext + 20char
                Do
                    'Wert für decrpass abspeichern:     zwischen: decimalzahl des aktuellen Chars des Passwortes
                    z_ascpasswort = Asc(Mid(passwort, zuascpasswort, 1))
                    'Wert für decrinput abspeichern:     zwischen: decimalzahl des aktuellen Chars des Inputstrings
                    z_ascoutput = Asc(Mid(outputstr, chartextposzusatz, 1))
                    'Differenz bilden
                    zuascpasswort_zwischensumme = z_ascoutput - z_ascpasswort - clent - zuascpasswort - zwischwert - chartextposzusatz

                    'Bereich auf 255 zü
                    Do While zuascpasswort_zwischensumme <= 0
                        ' Adding 255 while the value is 0 or below undoes the encryption
                        ' reduction, because both keep values congruent modulo 255. Example: 52 -
                        ' 97 - 4 - 1 - 394 - 1 = -445, then -190, then 65, restoring "A" for
                        ' password "abcd".
                        zuascpasswort_zwischensumme = zuascpasswort_zwischensumme + 255
                    Loop

                    If Not InStr(leistungslistereg, "7") = 0 Then input.AppendText(Chr(zuascpasswort_zwischensumme))
                    ' The round trip gives back the original character when its Asc code was
                    ' within 1..255, which is the range both reductions produce.
                    inputstring += Chr(zuascpasswort_zwischensumme)

                    '====================================================
                    'Passwortposition erhöhen
                    'Wert – 1 = 0
                    '   0 >= Länge des Passwortes?
                    '       Nein: Wert bleibt!
                    zuascpasswort = zuascpasswort + 1

                    'Wert – 1 >= Länge des Passwortes?
                    'Ja: Wert auf 1 setzen!
                    If (zuascpasswort - 1) >= clent Then
                        ' Same wrap rule as encryption, so the index sequence 1..clent, 1..clent
                        ' lines up position for position.
                        zuascpasswort = 1
                    End If
                    '====================================================

                    'Progbar anpassen
                    prozentt.Text = (((chartextposzusatz * 100) \ textlange)) & "%"
                    zeichent.Text = chartextposzusatz & "/" & textlange
                    progbar.Value = chartextposzusatz

                    Application.DoEvents()

                    chartextposzusatz = chartextposzusatz + 1

                    ' The pause handling mirrors encryption: sleep in 100 ms steps and pump
                    ' messages until stopboolean is cleared.
                    While stopboolean = True
                        Threading.Thread.Sleep(100)

                        Application.DoEvents()

                    End While

                    'Falls rücksetzung (Abbrechen beim Lock) Boolean auf True gesetzt:
                    If abbrechenboolean = True Then
                        ' Cancelling ends the loop through the equality test, and the partial
                        ' plain text is written below if beenden is False.
                        abbrechenboolean = False
                        chartextposzusatz = textlange + 1
                    End If

                    Dim aktuellerwert As Integer = My.Computer.Clock.TickCount
                    ' Same once-per-second update scheme as encryption, driven by timerwert
                    ' advancing in 1000 ms steps from ab.
                    If aktuellerwert - ab > timerwert Then

                        zeit.Text = chartextposzusatz - vorintwert

                        'Restdauerberechnung:    (Noch zu berechnende Zeichen / Anz. Zeichen pro Sekunde)
                        Dim restdauerwert As Integer = (textlange - chartextposzusatz) \ zeit.Text

                        If restdauerwert < 121 Then
                            restdauer.Text = restdauerwert & " sek."
                        ElseIf restdauerwert < 3601 Then
                            restdauer.Text = restdauerwert \ 60 & " min."
                        ElseIf restdauerwert < 216001 Then
                            restdauer.Text = restdauerwert \ 60 \ 60 & " std."
                        End If

                        vorintwert = chartextposzusatz

                        timerwert = timerwert + 1000

                    End If

                    If WindowState = FormWindowState.Minimized Then
                        If minitimer = 0 Then Text = "© by Jan Beispiel"
                        mini.Enabled = True
                        If minitimer = 1 Then Text = "© by Jan Beispiel"
                        If minitimer = 2 Then Text = "Restdauer: " & restdauer.Text
                        If minitimer = 3 Then Text = prozentt.Text
                    Else
                        mini.Enabled = False
                        Text = "Textlocker  " & prozentt.Text & "   Restdauer: " & restdauer.Text & "   © by Jan Beispiel"
                    End If
                    ' ====================================================
                Loop Until chartextposzusatz = textlange + 1  'Bis das Textende erreicht ist

                ' The result is written and the controls restored only when beenden is False.
                If beenden = False Then

                    ' Without digit 7, the placeholder text is replaced by the full collected
                    ' result in a single assignment.
                    If InStr(leistungslistereg, "7") = 0 Then input.Text = inputstring

                    prozentt.Text = "100%"
                    progbar.Value = textlange

                    input.ReadOnly = False
                    output.ReadOnly = False

                    passwortbox2.Enabled = True
                    passwortbox1.Enabled = True
                    passwortklartext.Enabled = True
                    normal_lock100.Enabled = True
                    inputsave.Enabled = True
                    outputsave.Enabled = True
                    inputload.Enabled = True
                    outputload.Enabled = True
                    pause.Enabled = False
                    panelleistung.Enabled = True
                    minitimer = 0 ' Minitimer normalisieren

                    abbrechen.Enabled = False

                    entschlusseln.Enabled = True
                    verschlusseln.Enabled = True
                    mini.Enabled = False
                    ' Only Timer1 is re-enabled, as in the encryption method.
                    Timer1.Enabled = True

                    animationsbild.Image = My.Resources.Leer

                    If audiosignalreg = "True" Then System.Console.Beep() 'Audiosignal
                    Dim gesamtzeit2 = My.Computer.Clock.TickCount

                    ' Reports the elapsed milliseconds and seconds, with the millisecond count as
                    ' the title.
                    MsgBox("ZEIT: " & (gesamtzeit2 - gesamtzeit) & "(" & (gesamtzeit2 - gesamtzeit) / 1000 & "sek.)", , gesamtzeit2 - gesamtzeit)

                End If

            Else
                ' Shown when confirmation is required and the two password boxes differ.
                MsgBox("Die Passwörter stimmen nicht überein.", MsgBoxStyle.Information, "Passwort")
            End If

        Else
            ' Shown when the password has three characters or fewer.
            MsgBox("Bitte ein Passwort mit mindestens 5 Stellen eingeben.", MsgBoxStyle.Information, "Passwort")
        End If

    End Sub

End Class
