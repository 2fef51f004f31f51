Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Encrypts input into output as a string of three-digit decimal codes, one code per character.
    ''' It requires more than four password characters and, unless the password is shown in clear,
    ''' identical entries in both password boxes.
    ''' </summary>
    Sub email_lock100_verschlusslen()
        If passwortbox1.TextLength > 4 Then
            If (passwortklartext.Checked = False And passwortbox1.Text = passwortbox2.Text) Or passwortklartext.Checked = True Then
                Dim timenow As Integer
                Dim nach As Integer
                Dim j As Integer
                Dim a As Integer
                Dim rest As String
                timenow = My.Computer.Clock.TickCount
                ' The lock animation runs during the loop and is replaced by the Leer image when
                ' the run finishes.
                animationsbild.Image = My.Resources.LockAnimation
                Dim dauer As Integer '######################## TIMER
                Dim timeold As Integer '##################### TIMER
                ' Controls are locked and both timers stopped before the loop. Because the loop
                ' calls DoEvents, the user could otherwise change the text, password or mode
                ' mid-run; pause and abbrechen are enabled here instead.
                abbrechenboolean = False '################### ABBRECHEN
                timeold = My.Computer.Clock.TickCount '######### TIMER
                input.ReadOnly = True
                output.ReadOnly = True '############### STOPP ####################
                Timer2.Enabled = False '############## STOPP ####################
                Timer1.Enabled = False '############## STOPP ####################
                Dim codetext As String '########################## Code zwischenabspeichern full
                codetext = "" '########################## Code zwischenabspeichern full
                pause.Enabled = True '####################### STOPP ####################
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
                abbrechen.Enabled = True '########################### ABBRECHEN
                ' output is cleared first, so live appending starts from empty.
                output.Clear()
                prozentt.Text = "0%" '########################## PROMILLE
                progbar.Value = 0 '##############################P-BAR
                ' Digit 6 in leistungslistereg turns on live output, where each code is appended
                ' as it is made. Without it a placeholder is shown, and the full codetext replaces
                ' it at the end.
                If InStr(leistungslistereg, "6") = 0 Then
                    output.AppendText("Text wird verschlüsselt ...")
                End If
                Dim countimulti As Integer
                countimulti = 1000
                dauer = 0
                nach = 0

                Dim inputtext As String
                inputtext = input.Text
                Dim passwort As String
                passwort = passwortbox1.Text
                Dim passwortlen As Integer
                passwortlen = Len(passwort)
                Dim i As Integer
                i = 1
                Dim pwhoch As Integer 'Spezialcode informationen
                pwhoch = 0

                ' pwhoch is the sum of the password's character codes and is added to every
                ' character below. Example: "abcde" gives 97+98+99+100+101 = 495.
                Do
                    pwhoch = pwhoch + Asc(Mid$(passwort, i, 1))
                    i = i + 1
                Loop Until (i = passwortlen + 1)

                Dim textlen As Integer
                textlen = Len(inputtext)
                progbar.Maximum = textlen
                nach = textlen \ 100


                Dim b As Integer
                b = 1

                Dim c As Integer
                c = 1

                Dim z As Integer
                z = 1

                Dim n As Integer
                n = 1

                Dim k As Integer
                k = 0

                ' Each character code j is shifted by the current password character k, the
                ' password length, the position c within the password and pwhoch, then reduced by
                ' 255 until it is below 256. Example with "abcde", c = 1 and "A": 65+97+5+1+495 =
                ' 663, then 408, then 153, stored as "153".
                Do
                    k = Asc(Mid$(passwort, c, 1))
                    j = Asc(Mid$(inputtext, b, 1))
                    a = j + k + passwortlen + c + pwhoch
                    While a >= 256
                        a = a - 255
                    End While
                    rest = a
                    ' Padding keeps every character at exactly three digits, which decryption
                    ' reads back in fixed steps of 3; for example, 7 becomes "007".
                    If Len(rest) = 1 Then
                        rest = "00" & rest
                    ElseIf Len(rest) = 2 Then
                        rest = "0" & rest
                    End If
                    If InStr(leistungslistereg, "6") <> 0 Then
                        output.AppendText(rest)
                    End If
                    codetext = codetext & rest
                    ' c cycles from 1 to passwortlen and returns to 1 after the last password
                    ' character.
                    c = c + 1
                    If c - 1 >= passwortlen Then
                        c = 1
                    End If
                    ' Integer percent of characters done: b = 250 of 1000 gives "25%".
                    prozentt.Text = (b * 100) \ textlen & "%"
                    zeichent.Text = b & "/" & textlen
                    progbar.Value = b
                    ' DoEvents lets the pause, fortsetzen and abbrechen handlers run between
                    ' characters. They only set flags, which are checked just below.
                    System.Windows.Forms.Application.DoEvents()
                    b = b + 1
                    ' While paused, the loop sleeps in 100 ms steps and keeps pumping messages, so
                    ' fortsetzen or abbrechen can end the pause.
                    While stopboolean = True
                        Threading.Thread.Sleep(100)
                        System.Windows.Forms.Application.DoEvents()
                    End While
                    ' A cancel jumps b to textlen + 1, which meets the exit test exactly; codetext
                    ' keeps the codes made so far.
                    If abbrechenboolean = True Then '######################## ABBRECHEN
                        abbrechenboolean = False '################### ABBRECHEN
                        b = textlen + 1 '################### ABBRECHEN
                    End If '################### ABBRECHEN
                    Dim nowtime As Integer '########################## TIMER
                    nowtime = My.Computer.Clock.TickCount '############ TIMER
                    ' Sampled about once per elapsed second. zeit gets the characters done since
                    ' the last sample, used as the rate per second, and the remaining count
                    ' divided by it gives the seconds left. Example: 5000 characters with b = 1201
                    ' at the first sample gives a rate of 1201, then 3799 \ 1201 = 3, shown as "3
                    ' sek.". Up to 120 shows seconds, up to 3600 minutes, up to 216000 hours;
                    ' larger values leave the text unchanged.
                    If nowtime - timeold > countimulti Then '############# TIMER
                        zeit.Text = (b - dauer)
                        Dim restdauer2 As Integer
                        restdauer2 = ((textlen - b) \ zeit.Text)
                        If restdauer2 < 121 Then
                            restdauer.Text = restdauer2 & " sek."
                        ElseIf restdauer2 < 3601 Then
                            restdauer.Text = restdauer2 \ 60 & " min."
                        ElseIf restdauer2 < 216001 Then
                            restdauer.Text = restdauer2 \ 60 \ 60 & " std."
                        End If
                        dauer = b
                        countimulti = countimulti + 1000
                    End If
                    ' While minimized, the title shows one item picked by minitimer (0 and 1 give
                    ' the same fixed text, 2 the remaining time, 3 the percent), and mini is
                    ' enabled. Otherwise mini is off and the title combines all items.
                    If WindowState = FormWindowState.Minimized Then
                        If minitimer = 0 Then
                            Me.Text = "© by Paul Muster"
                        End If
                        mini.Enabled = True
                        If minitimer = 1 Then
                            Me.Text = "© by Paul Muster"
                        End If
                        If minitimer = 2 Then
                            Me.Text = "Restdauer: " & restdauer.Text
                        End If
                        If minitimer = 3 Then
                            Me.Text = prozentt.Text
                        End If
                    Else
                        mini.Enabled = False
                        Me.Text = "Textlocker" & "  " & prozentt.Text & "   Restdauer: " & restdauer.Text & _
                               "   © by Paul Muster"
                    End If

                Loop Until b = textlen + 1

                ' When beenden is set, the result is not written and the controls stay locked.
                If beenden = False Then
                If InStr(leistungslistereg, "6") = 0 Then
                    output.Text = codetext '################## CODE SPEICHERN
                End If
                prozentt.Text = "100%"
                progbar.Value = textlen ' PROGRESS BAR

                input.ReadOnly = False '############################# FREIGEBEN
                output.ReadOnly = False '############################# FREIGEBEN
                passwortbox2.Enabled = True
                passwortbox1.Enabled = True
                passwortklartext.Enabled = True
                normal_lock100.Enabled = True
                inputsave.Enabled = True
                outputsave.Enabled = True
                inputload.Enabled = True
                outputload.Enabled = True
                pause.Enabled = False '############################# Freigeben
                panelleistung.Enabled = True
                minitimer = 0 '##################################### Freigeben
                abbrechen.Enabled = False '######################### Freigeben
                entschlusseln.Enabled = True '##################### Freigeben
                verschlusseln.Enabled = True '##################### Freigeben
                mini.Enabled = False '############################## Freigeben
                ' Only Timer1 is turned back on; Timer2 stays off.
                Timer1.Enabled = True '############################# Freigeben
                animationsbild.Image = My.Resources.Leer
                If audiosignalreg = "True" Then Console.Beep()
                Dim timenow2 As Integer
                timenow2 = My.Computer.Clock.TickCount
                ' Shows the elapsed time in milliseconds and seconds; the milliseconds also serve
                ' as the box title.
                MsgBox("ZEIT: " & timenow2 - timenow & "(" & (timenow2 - timenow) / 1000 & "sek.)", , timenow2 - timenow)
                End If
            Else
                MsgBox("Die Passwörter stimmen nicht überein.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Passwort")
            End If
        Else
            MsgBox("Bitte ein Passwort mit mindestens 5 Stellen eingeben.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Passwort")
        End If


    End Sub
    ''' <summary>
    ''' Reverses the email encryption. It reads output as three-digit groups and rebuilds the
    ''' characters into input, after the same password checks.
    ''' </summary>
    Sub email_lock100_entschlusslen()

        If passwortbox1.TextLength > 4 Then
            If (passwortklartext.Checked = False And passwortbox1.Text = passwortbox2.Text) Or passwortklartext.Checked = True Then
                Dim timenow As Integer
                Dim nach As Integer
                Dim j As Integer
                Dim a As Integer
                timenow = My.Computer.Clock.TickCount
                animationsbild.Image = My.Resources.LockAnimationRueck
                Dim dauer As Integer '######################## TIMER
                Dim timeold As Integer '##################### TIMER
                abbrechenboolean = False '################### ABBRECHEN
                timeold = My.Computer.Clock.TickCount '######### TIMER
                input.ReadOnly = True
                output.ReadOnly = True '############### STOPP ####################
                Dim codetext As String '########################## Code zwischenabspeichern full
                codetext = "" '########################## Code zwischenabspeichern full
                pause.Enabled = True '####################### STOPP ####################
                passwortbox2.Enabled = False
                passwortbox1.Enabled = False
                passwortklartext.Enabled = False
                normal_lock100.Enabled = False
                inputsave.Enabled = False
                outputsave.Enabled = False
                inputload.Enabled = False
                outputload.Enabled = False
                panelleistung.Enabled = False
                Timer2.Enabled = False '################################### STOPP!
                Timer1.Enabled = False '############################### STOPP!
                entschlusseln.Enabled = False
                verschlusseln.Enabled = False
                GroupBox3.Focus()
                abbrechen.Enabled = True '########################### ABBRECHEN
                input.Clear()
                prozentt.Text = "0%" '########################## PROMILLE
                progbar.Value = 0 '##################################

                If InStr(leistungslistereg, "7") = 0 Then
                    input.AppendText("Text wird entschlüsselt ...")
                End If

                nach = 0
                Dim countimulti As Integer
                countimulti = 1000
                dauer = 0

                Dim inputtext As String
                ' Trim removes surrounding whitespace, so the first group starts at position 1 and
                ' the three-digit steps stay aligned.
                inputtext = output.Text.Trim()
                Dim passwort As String
                passwort = passwortbox1.Text
                Dim passwortlen As Integer
                passwortlen = Len(passwort)
                Dim i As Integer
                i = 1
                Dim pwhoch As Integer 'Spezialcode informationen
                pwhoch = 0

                ' pwhoch is computed exactly as in encryption; a different password gives
                ' different sums and so different characters.
                Do
                    pwhoch = pwhoch + Asc(Mid$(passwort, i, 1))
                    i = i + 1
                Loop Until (i = passwortlen + 1)

                Dim textlen As Integer
                textlen = Len(inputtext)
                progbar.Maximum = textlen

                nach = textlen \ 100


                Dim b As Integer
                b = 1

                Dim c As Integer
                c = 1

                Dim z As Integer
                z = 1

                Dim n As Integer
                n = 1

                Dim k As Integer

                Do

                    ' Val reads one three-digit group. The same offsets are subtracted, then 255
                    ' is added until the value is positive, giving 1 to 255. Example: "153" with
                    ' "abcde" and c = 1: 153-97-5-1-495 = -445, then -190, then 65, which is "A".
                    k = Asc(Mid$(passwort, c, 1))
                    j = Val(Mid$(inputtext, b, 3))
                    a = j - k - passwortlen - c - pwhoch
                    While a <= 0
                        a = a + 255
                    End While
                    If InStr(leistungslistereg, "7") <> 0 Then
                        input.AppendText(Chr(a))
                    End If

                    codetext = codetext & Chr(a)
                    c = c + 1
                    ' c must advance once per group to stay in step with the cycle used during
                    ' encryption.
                    If c - 1 >= passwortlen Then
                        c = 1
                    End If
                    prozentt.Text = (b * 100) \ textlen & "%"
                    zeichent.Text = b & "/" & textlen
                    progbar.Value = b
                    System.Windows.Forms.Application.DoEvents()
                    z = z + 1
                    ' b moves three digits per character, and z counts characters. Progress and
                    ' percent compare b with the length of the digit string.
                    b = b + 3
                    While stopboolean = True
                        Threading.Thread.Sleep(100)
                        System.Windows.Forms.Application.DoEvents()
                    End While
                    ' A cancel sets b to textlen + 1. The ">=" exit test also covers a trimmed
                    ' length that is not a multiple of three, where b steps past the end.
                    If abbrechenboolean = True Then '######################## ABBRECHEN
                        abbrechenboolean = False '################### ABBRECHEN
                        b = textlen + 1 '################### ABBRECHEN
                    End If '################### ABBRECHEN
                    Dim nowtime As Integer '########################## TIMER
                    nowtime = My.Computer.Clock.TickCount '############ TIMER
                    If nowtime - timeold > countimulti Then '############# TIMER
                        zeit.Text = (b - dauer)
                        Dim restdauer2 As Integer
                        restdauer2 = ((textlen - b) \ zeit.Text)
                        If restdauer2 < 121 Then
                            restdauer.Text = restdauer2 & " sek."
                        ElseIf restdauer2 < 3601 Then
                            restdauer.Text = restdauer2 \ 60 & " min."
                        ElseIf restdauer2 < 216001 Then
                            restdauer.Text = restdauer2 \ 60 \ 60 & " std."
                        End If
                        dauer = b
                        countimulti = countimulti + 1000
                    End If
                    If WindowState = FormWindowState.Minimized Then
                        If minitimer = 0 Then
                            Me.Text = "© by Paul Muster"
                        End If
                        mini.Enabled = True
                        If minitimer = 1 Then
                            Me.Text = "© by Paul Muster"
                        End If
                        If minitimer = 2 Then
                            Me.Text = "Restdauer: " & restdauer.Text
                        End If
                        If minitimer = 3 Then
                            Me.Text = prozentt.Text
                        End If
                    Else
                        mini.Enabled = False
                        Me.Text = "Textlocker" & "  " & prozentt.Text & "   Restdauer: " & restdauer.Text & _
                               "   © by Paul Muster"
                    End If

                Loop Until b >= textlen + 1

                If beenden = False Then
                If InStr(leistungslistereg, "7") = 0 Then
                    input.Text = codetext '################## CODE SPEICHERN
                End If
                prozentt.Text = "100%"
                progbar.Value = textlen / 3 ' PROGRESS BAR

                input.ReadOnly = False '############################# FREIGEBEN
                output.ReadOnly = False '############################# FREIGEBEN
                passwortbox2.Enabled = True
                passwortbox1.Enabled = True
                passwortklartext.Enabled = True
                normal_lock100.Enabled = True
                inputsave.Enabled = True
                outputsave.Enabled = True
                inputload.Enabled = True
                outputload.Enabled = True
                pause.Enabled = False '############################# Freigeben
                panelleistung.Enabled = True
                minitimer = 0 '##################################### Freigeben
                abbrechen.Enabled = False '######################### Freigeben
                entschlusseln.Enabled = True '##################### Freigeben
                verschlusseln.Enabled = True '##################### Freigeben
                mini.Enabled = False '############################## Freigeben
                Timer1.Enabled = True '############################# Freigeben
                animationsbild.Image = My.Resources.Leer
                If audiosignalreg = "True" Then Console.Beep()
                Dim timenow2 As Integer
                timenow2 = My.Computer.Clock.TickCount
                MsgBox("ZEIT: " & timenow2 - timenow & "(" & (timenow2 - timenow) / 1000 & "sek.)", , timenow2 - timenow)
                End If
            Else
                MsgBox("Die Passwörter stimmen nicht überein.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Passwort")
            End If
        Else
            MsgBox("Bitte ein Passwort mit mindestens 5 Stellen eingeben.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Passwort")
        End If

    End Sub

    ''' <summary>
    ''' Runs the routine of whichever mode is checked; the two mode click handlers keep exactly one
    ''' mode checked.
    ''' </summary>
    Private Sub verschlusseln_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles verschlusseln.Click
        If normal_lock100.Checked = True Then
            normal_lock100_verschlusslen()
        End If
        If Email_lock100.Checked = True Then
            email_lock100_verschlusslen()
        End If


    End Sub

    Private Sub entschlusseln_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entschlusseln.Click
        If normal_lock100.Checked = True Then
            normal_lock100_entschlusslen()
        End If
        If Email_lock100.Checked = True Then
            email_lock100_entschlusslen()
        End If


    End Sub


    ''' <summary>
    ''' Unchecking one mode checks the other, so a mode is always selected. Email mode writes three
    ''' digits per character, and its limit of 3,000,000 is three times the normal one.
    ''' </summary>
    Private Sub normal_lock100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles normal_lock100.Click
        If normal_lock100.Checked = True Then
            Email_lock100.Checked = False
            input.MaxLength = 1000000
            output.MaxLength = 1000000
        Else
            Email_lock100.Checked = True
            input.MaxLength = 3000000
            output.MaxLength = 3000000
        End If
    End Sub

    Private Sub Email_lock100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Email_lock100.Click
        If Email_lock100.Checked = True Then
            normal_lock100.Checked = False
            input.MaxLength = 3000000
            output.MaxLength = 3000000
        Else
            normal_lock100.Checked = True
            input.MaxLength = 1000000
            output.MaxLength = 1000000
        End If
    End Sub
    ''' <summary>
    ''' zinput shows the length. Encryption and inputsave are enabled only for non-empty, editable
    ''' input, so characters appended during decryption, while input is read-only, keep both
    ''' disabled.
    ''' </summary>
    Private Sub input_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles input.TextChanged
        zinput.Text = input.TextLength
        If input.TextLength > 0 And input.ReadOnly = False Then
            verschlusseln.Enabled = True
            inputsave.Enabled = True
        Else
            verschlusseln.Enabled = False
            inputsave.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Mirrors input_TextChanged for output. Codes appended during encryption, while output is
    ''' read-only, keep decryption and outputsave disabled.
    ''' </summary>
    Private Sub output_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles output.TextChanged
        zoutput.Text = output.TextLength
        If output.TextLength > 0 And output.ReadOnly = False Then
            entschlusseln.Enabled = True
            outputsave.Enabled = True
        Else
            entschlusseln.Enabled = False
            outputsave.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the password in clear and hides the repeat box; the encryption routines then skip the
    ''' match check.
    ''' </summary>
    Private Sub passwortklartext_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles passwortklartext.CheckedChanged
        If passwortklartext.Checked = True Then
            passwortbox1.UseSystemPasswordChar = False
            passwortbox2.Visible = False
            passwortwiederholen.Visible = False
        Else
            passwortbox1.UseSystemPasswordChar = True
            passwortbox2.Visible = True
            passwortwiederholen.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' After a Yes, a paused run is released first, because the wait loop would otherwise keep
    ''' sleeping and never reach the cancel check. abbrechenboolean then ends the loop at its next
    ''' check.
    ''' </summary>
    Private Sub abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abbrechen.Click
        Dim antwort As Integer
        antwort = MsgBox("Möchten Sie die Codierung wirklich abbrechen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Abbrechen?")
        If antwort = MsgBoxResult.Yes Then
            If stopboolean = True Then
                stopboolean = False
                abbrechenboolean = True
            Else
                abbrechenboolean = True
            End If
            pause.Visible = True
            fortsetzen.Visible = False
            pause.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' With On Error Resume Next, a failed write only sets Err. FileName is cleared first, so a
    ''' cancelled dialog leaves it empty, and the empty check reports the cancel before Err is
    ''' tested.
    ''' </summary>
    Private Sub inputsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inputsave.Click
        On Error Resume Next
        If My.Computer.FileSystem.DirectoryExists(inputsavepath) Then
            inputsavedialog.InitialDirectory = inputsavepath
        Else
            inputsavedialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        End If
        inputsavedialog.FileName = ""
        inputsavedialog.ShowDialog()
        My.Computer.FileSystem.WriteAllText(inputsavedialog.FileName, input.Text, False)
        If inputsavedialog.FileName = "" Then
            MsgBox("Speichern abgebrochen!", , "Abgebrochen")
        ElseIf Err.Number <> 0 Then
            MsgBox("Speichern fehlgeschlagen!", , "Fehler")
        Else
            MsgBox("Text gespeichert.", , "Gespeichert")
        End If
        ' Keeps the folder for the next dialog. Example: "C:\Texte\a.txt" gives InStrRev 9, and
        ' the first 8 characters are "C:\Texte". With an empty name, Mid gets length -1 and raises
        ' an error that is skipped, so the old folder stays.
        inputsavepath = Mid$(inputsavedialog.FileName, 1, InStrRev(inputsavedialog.FileName, IO.Path.DirectorySeparatorChar) - 1)
        regwriter()
    End Sub

    ''' <summary>
    ''' Same flow as inputsave_Click, applied to output and its own stored folder.
    ''' </summary>
    Private Sub outputsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles outputsave.Click
        On Error Resume Next
        If My.Computer.FileSystem.DirectoryExists(outputsavepath) Then
            outputsavedialog.InitialDirectory = outputsavepath
        Else
            outputsavedialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        End If
        outputsavedialog.FileName = ""
        outputsavedialog.ShowDialog()
        My.Computer.FileSystem.WriteAllText(outputsavedialog.FileName, output.Text, False)
        If outputsavedialog.FileName = "" Then
            MsgBox("Speichern abgebrochen!", , "Abgebrochen")
        ElseIf Err.Number <> 0 Then
            MsgBox("Speichern fehlgeschlagen!", , "Fehler")
        Else
            MsgBox("Text gespeichert.", , "Gespeichert")
        End If
        outputsavepath = Mid$(outputsavedialog.FileName, 1, InStrRev(outputsavedialog.FileName, IO.Path.DirectorySeparatorChar) - 1)
        regwriter()
    End Sub
    ''' <summary>
    ''' Loaded text is appended to output rather than replacing it, decoded with Encoding.Default. A
    ''' cancelled dialog leaves FileName empty, so the read fails and is skipped.
    ''' </summary>
    Private Sub outputload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles outputload.Click
        On Error Resume Next
        If My.Computer.FileSystem.DirectoryExists(outputloadpath) Then
            outputloaddialog.InitialDirectory = outputloadpath
        Else
            outputloaddialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        End If
        outputloaddialog.FileName = ""
        outputloaddialog.ShowDialog()
        output.AppendText(My.Computer.FileSystem.ReadAllText(outputloaddialog.FileName, System.Text.Encoding.Default))
        outputloadpath = Mid$(outputloaddialog.FileName, 1, InStrRev(outputloaddialog.FileName, IO.Path.DirectorySeparatorChar) - 1)
        regwriter()

    End Sub
    ''' <summary>
    ''' Same flow as outputload_Click, appending to input.
    ''' </summary>
    Private Sub inputload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inputload.Click
        On Error Resume Next
        If My.Computer.FileSystem.DirectoryExists(inputloadpath) Then
            inputloaddialog.InitialDirectory = inputloadpath
        Else
            inputloaddialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        End If
        inputloaddialog.FileName = ""
        inputloaddialog.ShowDialog()
        input.AppendText(My.Computer.FileSystem.ReadAllText(inputloaddialog.FileName, System.Text.Encoding.Default))
        inputloadpath = Mid$(inputloaddialog.FileName, 1, InStrRev(inputloaddialog.FileName, IO.Path.DirectorySeparatorChar) - 1)
        regwriter()
    End Sub
    ''' <summary>
    ''' The running animation image is kept in pausepic so fortsetzen_Click can restore it;
    ''' stopboolean holds the loop in its sleep step.
    ''' </summary>
    Private Sub pause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pause.Click
        pausepic = animationsbild.Image
        animationsbild.Image = My.Resources.Pause()
        stopboolean = True
        pause.Visible = False
        fortsetzen.Visible = True
        animationsbild.Enabled = False
    End Sub

    Private Sub fortsetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fortsetzen.Click
        animationsbild.Image = pausepic
        stopboolean = False
        pause.Visible = True
        fortsetzen.Visible = False
        animationsbild.Enabled = True

    End Sub

    Private Sub sicherheit_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sicherheit_button.Click
        seite1.Visible = False
        sicherheit.Visible = True
        optionen.Visible = False
    End Sub
    ''' <summary>
    ''' Home toggles cheatbox. When shown, cheatbox gets focus with the caret placed and nothing
    ''' selected, so a command can be typed and sent with Enter.
    ''' </summary>
    Private Sub input_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles input.KeyDown
        If e.KeyCode = (Keys.Home) Then
            If cheatbox.Visible = True Then
                cheatbox.Visible = False
            Else
                cheatbox.Visible = True
                cheatbox.Focus()
                cheatbox.Select(20, 0)
            End If
        End If

    End Sub
End Class
