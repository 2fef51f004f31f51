Imports System.Media
Imports System.Threading

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When the checkbox is on, the level trackbar is locked and leistungslistereg keeps its
    ''' current digits. When it is off, the trackbar level chooses a fixed digit list and the
    ''' checklist is synced to it. In both cases the settings are saved and the statistic labels are
    ''' then shown or hidden from the list.
    ''' </summary>
    Private Sub benutzerdefiniert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles benutzerdefiniert.Click
        If benutzerdefiniert.Checked = True Then
            erwleistungskonfig.Enabled = True
            leistung.Enabled = False
            Leistungreg = "True"
        Else
            erwleistungskonfig.Enabled = False
            leistung.Enabled = True
            Leistungreg = "False"
            ' Higher levels keep fewer digits: level 0 keeps all eight and level 4 keeps none. For
            ' example, level 2 gives "0267", so checklist items 0, 2, 6 and 7 end up checked.
            If leistung.Value = 0 Then
                leistungslistereg = "01234567"
            End If
            If leistung.Value = 1 Then
                leistungslistereg = "012367"
            End If
            If leistung.Value = 2 Then
                leistungslistereg = "0267"
            End If
            If leistung.Value = 3 Then
                leistungslistereg = "02"
            End If
            If leistung.Value = 4 Then
                leistungslistereg = ""
            End If
            ' The counter starts at -1 so that the first pass handles item 0. The checklist
            ' therefore needs at least eight items, indexes 0 to 7. InStr converts i to its digit
            ' as text, and any non-zero position counts as checked.
            Dim i As Integer = -1
            Do
                i += 1
                If InStr(leistungslistereg, i) Then
                    Me.clb1.SetItemChecked(i, True)
                Else
                    Me.clb1.SetItemChecked(i, False)
                End If
            Loop Until i = 7
        End If
        ' The list is saved before the labels change, so the stored list always matches the
        ' checklist that was just set.
        regwriter()
        '####################
        If InStr(leistungslistereg, 0) = 0 Then
            trestdauer.Visible = False
            restdauer.Visible = False
            welle.Visible = False
        Else
            trestdauer.Visible = True
            restdauer.Visible = True
            welle.Visible = True
        End If
        If InStr(leistungslistereg, 1) = 0 Then
            tzeichensek.Visible = False
            zeit.Visible = False
        Else
            tzeichensek.Visible = True
            zeit.Visible = True
        End If
        If InStr(leistungslistereg, 2) = 0 Then
            tprozent.Visible = False
            prozentt.Visible = False
        Else
            tprozent.Visible = True
            prozentt.Visible = True
        End If
        If InStr(leistungslistereg, 3) = 0 Then
            tzeichen.Visible = False
            zeichent.Visible = False
        Else
            tzeichen.Visible = True
            zeichent.Visible = True
        End If
        If InStr(leistungslistereg, 4) = 0 Then
            output_zeichen.Visible = False
            zoutput.Visible = False
        Else
            output_zeichen.Visible = True
            zoutput.Visible = True
        End If
        If InStr(leistungslistereg, 5) = 0 Then
            input_zeichen.Visible = False
            zinput.Visible = False
        Else
            input_zeichen.Visible = True
            zinput.Visible = True
        End If

    End Sub


    ''' <summary>
    ''' Goes back to the first page. creditstimer_Tick stops and resets itself once cr is no longer
    ''' visible.
    ''' </summary>
    Private Sub ok_credits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok_credits.Click
        optionen.Visible = False
        seite1.Visible = True
        sicherheit.Visible = False
        Credits.Visible = False
    End Sub

    ''' <summary>
    ''' The abort flag is set before Application.Exit, which raises FormClosing, and that is where
    ''' the settings get saved.
    ''' </summary>
    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        optionen.Visible = False
        seite1.Visible = True
        sicherheit.Visible = False
        Credits.Visible = False
        abbrechenboolean = True
        Application.Exit()
    End Sub

    Private Sub InfoÜberTextlockerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        MsgBox("Version: Alpha ~ 0.9.4.2" & vbCrLf & vbCrLf & "Quellcode:" & vbCrLf & vbCrLf & "Zeilen: 2.957" & vbCrLf & "Zeichen: 88.937", MsgBoxStyle.Information, "Infos zum Textlocker")
    End Sub

    ''' <summary>
    ''' Each page handler shows exactly one of the four panels and hides the other three.
    ''' </summary>
    Private Sub SicherheitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        seite1.Visible = False
        Credits.Visible = False
        sicherheit.Visible = True
        optionen.Visible = False
    End Sub

    Private Sub OptionenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        optionen.Visible = True
        Credits.Visible = False
        seite1.Visible = False
        sicherheit.Visible = False
    End Sub

    Private Sub CreditsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        optionen.Visible = False
        seite1.Visible = False
        sicherheit.Visible = False
        Credits.Visible = True
        ' The timer types creditstext into cr one character per tick.
        creditstimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs once: it clears the statistic fields and the progress bar, restores the full title,
    ''' then starts Timer2 and disables itself.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        prozentt.Text = ""
        zeichent.Text = ""
        zeit.Text = ""
        restdauer.Text = ""
        progbar.Value = 0
        Text = "Textlocker     © by Tom Becker"
        Timer2.Enabled = True
        Timer1.Enabled = False
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If WindowState = FormWindowState.Minimized Then
            Timer2.Interval = 200
            titelposition = titelposition + 1
            If titelposition = 1 Then Text = "©"
            If titelposition = 2 Then Text = "© "
            If titelposition = 3 Then Text = "© b"
            If titelposition = 4 Then Text = "© by"
            If titelposition = 5 Then Text = "© by "
            If titelposition = 6 Then Text = "© by T"
            If titelposition = 7 Then Text = "© by To"
            If titelposition = 8 Then Text = "© by Tom"
            If titelposition = 9 Then Text = "© by Tom "
            If titelposition = 10 Then Text = "© by Tom B"
            If titelposition = 11 Then Text = "© by Tom Be"
            If titelposition = 12 Then Text = "© by Tom Bec"
            If titelposition = 13 Then Text = "© by Tom Beck"
            If titelposition = 14 Then Text = "© by Tom Becke"
            ' Example: a tick at 14 moves to 15 and holds the full line for 3 s. The next tick
            ' moves to 0 and holds the name for 4 s. Position 1 follows after 200 ms.
            If titelposition = 15 Then Text = "© by Tom Becker" : titelposition = -1 : Timer2.Interval = 3000
            If titelposition = 0 Then Text = "Textlocker" : Timer2.Interval = 4000
        Else
            Timer2.Interval = 200
            titelposition = titelposition + 1
            If titelposition = 1 Then Text = "Textlocker     ©"
            If titelposition = 2 Then Text = "Textlocker     © "
            If titelposition = 3 Then Text = "Textlocker     © b"
            If titelposition = 4 Then Text = "Textlocker     © by"
            If titelposition = 5 Then Text = "Textlocker     © by "
            If titelposition = 6 Then Text = "Textlocker     © by T"
            If titelposition = 7 Then Text = "Textlocker     © by To"
            If titelposition = 8 Then Text = "Textlocker     © by Tom"
            If titelposition = 9 Then Text = "Textlocker     © by Tom "
            If titelposition = 10 Then Text = "Textlocker     © by Tom B"
            If titelposition = 11 Then Text = "Textlocker     © by Tom Be"
            If titelposition = 12 Then Text = "Textlocker     © by Tom Bec"
            If titelposition = 13 Then Text = "Textlocker     © by Tom Beck"
            If titelposition = 14 Then Text = "Textlocker     © by Tom Becke"
            ' In a normal window the full line is held for 4 s. The bare name at position 0 stays
            ' only for the 200 ms set at the top of this branch.
            If titelposition = 15 Then Text = "Textlocker     © by Tom Becker" : titelposition = -1 : Timer2.Interval = 4000
            If titelposition = 0 Then Text = "Textlocker"
        End If
    End Sub


    ''' <summary>
    ''' The counter cycles 1, 2, 3, 1 and so on, because a tick at 3 resets it to 0 before adding
    ''' one.
    ''' </summary>
    Private Sub mini_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mini.Tick
        If minitimer = 3 Then
            minitimer = 0
        End If
        minitimer = 1 + minitimer
    End Sub


    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        optionen.Visible = False
        seite1.Visible = True
        sicherheit.Visible = False
        Credits.Visible = False

        Me.input.Clear()
        Me.output.Clear()

        ' closingint makes sure the window state is recorded only on the first pass through
        ' FormClosing. GetHashCode on the enum gives its numeric value.
        If closingint = 0 Then
            windowstatereg = WindowState.GetHashCode
            closingint = 1
        End If

        ' The window is set to Normal first, so Width, Height and Location are read from the
        ' restored window and not from a minimized or maximized one.
        If pogr.Checked = True Then
            WindowState = FormWindowState.Normal
            sizexreg = Me.Width
            sizeyreg = Me.Height
            xlocationreg = Me.Location.X
            ylocationreg = Me.Location.Y
        End If
        ' Saved only after the size and position fields are updated, so those new values are
        ' included.
        regwriter()
        stopboolean = False
        abbrechenboolean = True
        'Monos Application.Exit löst FormClosing erneut aus: nur beim ersten Durchlauf aufrufen
        If beenden = False Then beenden = True : Application.Exit()
    End Sub

    ''' <summary>
    ''' Builds one string of 23 fields with a leading "~" and a ";?;" after each field. regwrite
    ''' encrypts it, and the result is stored as the value regtest. regreader depends on this field
    ''' order, and no field value may contain the separator. regwritestring is cleared afterwards
    ''' because regwrite only appends to it. A failing registry write is skipped by On Error Resume
    ''' Next.
    ''' </summary>
    Sub regwriter() 'Zum Registry beschreiben
        On Error Resume Next
        Dim regwritetemp As String
        ' Index examples: 0 is opacity, 5 is height, 19 is the input save path and 22 is the
        ' output load path.
        regwritetemp = "~" & opacityreg & ";?;" & pogrreg & ";?;" & taskbarreg & ";?;" & startsreg & ";?;" & sizexreg & ";?;" & sizeyreg & ";?;" & windowstatereg & ";?;" & xlocationreg & ";?;" & ylocationreg & ";?;" & umbruchreg & ";?;" & vorderreg & ";?;" & tooltreg & ";?;" & schriftartreg & ";?;" & schriftgrossereg & ";?;" & leistungslistereg & ";?;" & leistungskonfigreg & ";?;" & Leistungreg & ";?;" & textstylereg & ";?;" & audiosignalreg & ";?;" & inputsavepath & ";?;" & inputloadpath & ";?;" & outputsavepath & ";?;" & outputloadpath & ";?;"
        regwrite(regwritetemp)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Classes\Textlocker\", "regtest", regwritestring)
        regwritestring = ""
    End Sub

    ''' <summary>
    ''' Reverses regwriter by reading regtest (an empty string if the value is missing) and
    ''' decrypting it into regreadstring. It then peels the fields off in the same order. Each step
    ''' takes the text before the next ";?;" and then drops that text plus the three separator
    ''' characters. If a separator is missing, Mid gets a length of -1 and raises; On Error Resume
    ''' Next skips that assignment, so the field keeps its previous value.
    ''' </summary>
    Sub regreader() 'Zum Registry auslesen 

        On Error Resume Next
        Dim regtemp As String
        Dim regreadtemp As String

        regreadtemp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Classes\Textlocker\", "regtest", "")
        regread(regreadtemp)

        regtemp = regreadstring

        ' Drops the leading "~".
        regtemp = Mid(regtemp, 2)
        opacityreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        ' Example: for "0.7;?;True;?;..." InStr returns 4, so the field gets "0.7" and Mid from
        ' position 7 leaves "True;?;...".
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        pogrreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        taskbarreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        startsreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        sizexreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        sizeyreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        windowstatereg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        xlocationreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        ylocationreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        umbruchreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        vorderreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        tooltreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        schriftartreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        schriftgrossereg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        leistungslistereg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        leistungskonfigreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        Leistungreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        textstylereg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        audiosignalreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        inputsavepath = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        inputloadpath = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        outputsavepath = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        outputloadpath = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
        regtemp = Mid(regtemp, InStr(regtemp, ";?;") + 3)
        ' Cleared because regread only appends to this field.
        regreadstring = ""
    End Sub

    ''' <summary>
    ''' Undoes regwrite. From each character code it subtracts the key character's code, the key
    ''' length, the key position y and the sum of all key codes, then adds 255 until the value is
    ''' positive. y cycles from 1 to the key length across the input, and the output is appended to
    ''' regreadstring. The loop body runs before its test, so an empty input makes Asc raise on the
    ''' first pass.
    ''' </summary>
    Public Sub regread(ByVal input) 'Routine, um Text zu dechiffrieren
        Dim input1 As String, lenag As Integer, lenan1 As Integer, x As Integer, y As Integer, z As Integer, w As Integer, u As Integer, v As Integer, i As Integer, o As Integer
        input1 = CStr(input)
        Dim config As String

        config = "Poindexter"

        lenag = Len(config)
        x = 1
        w = 0

        ' w is the sum of all key character codes, computed the same way in both directions.
        Do
            w = w + Asc(Mid(config, x, 1))
            x = x + 1
        Loop Until x = lenag + 1
        lenan1 = Len(input1)

        z = 1
        y = 1
        u = 1
        v = 1
        i = 2

        Do
            o = Asc(Mid(config, y, 1))
            Dim m1 As Integer
            m1 = Asc(Mid(input1, z, 1))

            ' Example: code 145 with a total subtraction of 1100 gives -955, and four additions of
            ' 255 bring it back to 65.
            m1 = m1 - o - lenag - y - w
            Do While m1 <= 0
                m1 = m1 + 255
            Loop
            regreadstring = regreadstring & Chr(m1)
            y = y + 1

            ' y runs from 1 to lenag and then wraps back to 1.
            If y - 1 >= lenag Then y = 1

            z = z + 1
        Loop Until z = lenan1 + 1
    End Sub

    ''' <summary>
    ''' For each character, adds the key character's code, the key length, the position y and the
    ''' key sum w. It then subtracts 255 until the value is below 256, so every output code lies
    ''' between 1 and 255. The result is appended to regwritestring, which regwriter clears after
    ''' storing it.
    ''' </summary>
    Public Sub regwrite(ByVal input) 'Routine, um Text zu chiffrieren
        Dim input2 As String, lenag As Integer, lenan2 As Integer, x As Integer, y As Integer, z As Integer, w As Integer, u As Integer, v As Integer, i As Integer, o As Integer
        input2 = CStr(input)
        Dim config As String

        config = "Poindexter"

        lenag = Len(config)
        x = 1
        w = 0

        Do
            w = w + Asc(Mid(config, x, 1))
            x = x + 1
        Loop Until x = lenag + 1
        lenan2 = Len(input2)

        z = 1
        y = 1
        u = 1
        v = 1
        i = 2

        Do
            o = Asc(Mid(config, y, 1))
            Dim m2 As Integer
            m2 = Asc(Mid(input2, z, 1))

            ' Example: code 65 plus a total of 1100 gives 1165, and four subtractions of 255 leave
            ' 145, which regread maps back to 65.
            m2 = m2 + o + lenag + y + w
            Do While m2 >= 256
                m2 = m2 - 255
            Loop
            regwritestring = regwritestring & Chr(m2)
            y = y + 1

            If y - 1 >= lenag Then y = 1

            z = z + 1
        Loop Until z = lenan2 + 1
    End Sub

    Private Sub Form2_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Minimized: the text boxes and all statistics are hidden. Otherwise the text boxes show,
        ' and each statistic group shows only if its digit is in leistungslistereg.
        If WindowState = FormWindowState.Minimized Then
            output.Visible = False
            input.Visible = False
            trestdauer.Visible = False
            restdauer.Visible = False
            welle.Visible = False
            tzeichensek.Visible = False
            zeit.Visible = False
            tprozent.Visible = False
            prozentt.Visible = False
            tzeichen.Visible = False
            zeichent.Visible = False
            output_zeichen.Visible = False
            zoutput.Visible = False
            input_zeichen.Visible = False
            zinput.Visible = False
        Else
            output.Visible = True
            input.Visible = True
            trestdauer.Visible = InStr(leistungslistereg, "0") <> 0
            restdauer.Visible = InStr(leistungslistereg, "0") <> 0
            welle.Visible = InStr(leistungslistereg, "0") <> 0
            tzeichensek.Visible = InStr(leistungslistereg, "1") <> 0
            zeit.Visible = InStr(leistungslistereg, "1") <> 0
            tprozent.Visible = InStr(leistungslistereg, "2") <> 0
            prozentt.Visible = InStr(leistungslistereg, "2") <> 0
            tzeichen.Visible = InStr(leistungslistereg, "3") <> 0
            zeichent.Visible = InStr(leistungslistereg, "3") <> 0
            output_zeichen.Visible = InStr(leistungslistereg, "4") <> 0
            zoutput.Visible = InStr(leistungslistereg, "4") <> 0
            input_zeichen.Visible = InStr(leistungslistereg, "5") <> 0
            zinput.Visible = InStr(leistungslistereg, "5") <> 0
        End If
    End Sub

    ''' <summary>
    ''' Appends the next character of creditstext. Past the end, Mid returns an empty string, so the
    ''' finished text just stays as it is. Focus stays on the OK button. Once cr is hidden, the
    ''' position resets, cr is cleared and the timer stops, so the next opening types from the start
    ''' again.
    ''' </summary>
    Private Sub creditstimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creditstimer.Tick
        creditsposition = creditsposition + 1
        cr.AppendText(Mid(creditstext, creditsposition, 1))
        ok_credits.Focus()
        ok_credits.Select()
        If cr.Visible = False Then
            creditsposition = 0
            cr.Clear()
            creditstimer.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Cursor.Hide and Cursor.Show calls are counted, so enter and leave must pair for the cursor
    ''' to come back.
    ''' </summary>
    Private Sub cr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cr.MouseEnter
        System.Windows.Forms.Cursor.Hide()
    End Sub

    Private Sub cr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cr.MouseLeave
        System.Windows.Forms.Cursor.Show()
    End Sub


End Class
