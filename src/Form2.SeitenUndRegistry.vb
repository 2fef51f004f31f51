Imports System.Media
Imports System.Threading

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' leistungslistereg is a string of digits. Digit n present means statistic n is checked in
    ''' clb1 and its labels are shown. Levels 0..4 keep fewer digits each, and level 4 keeps none.
    ''' In custom mode the list is left as it was.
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
            ' i runs 0..7, so clb1 must hold at least eight items. The integer i is converted to
            ' text for InStr, so this only works while indices stay single digits.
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
        ' The list is saved before the labels are updated, so it is stored even if the user closes
        ' right after.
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
    ''' Exactly one of the four group boxes is visible at a time. Every page switch sets all four.
    ''' </summary>
    Private Sub ok_credits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok_credits.Click
        optionen.Visible = False
        seite1.Visible = True
        sicherheit.Visible = False
        Credits.Visible = False
    End Sub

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
        creditstimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs once: clears the statistics, then hands the title to Timer2 and turns itself off.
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

    ''' <summary>
    ''' titelposition counts 1..15 and adds one character per 200 ms tick. At 15, titelposition is set to -1, so the next
    ''' tick reaches 0 and shows the plain title before the cycle starts again. When minimized,
    ''' there is a 3000 ms pause on the full line and a 4000 ms pause on the plain title. Otherwise
    ''' there is a 4000 ms pause on the full line and only 200 ms on the plain title.
    ''' </summary>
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
            ' Setting titelposition to -1 makes the increment on the next tick land on 0.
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
            If titelposition = 15 Then Text = "Textlocker     © by Tom Becker" : titelposition = -1 : Timer2.Interval = 4000
            If titelposition = 0 Then Text = "Textlocker"
        End If
    End Sub


    ''' <summary>
    ''' minitimer cycles 1, 2, 3, 1, ...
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

        ' Text is cleared before the form goes away.
        Me.input.Clear()
        Me.output.Clear()

        ' closingint makes sure the window state is captured only on the first close attempt.
        ' GetHashCode of the enum gives its integer value, which is stored as text.
        If closingint = 0 Then
            windowstatereg = WindowState.GetHashCode
            closingint = 1
        End If

        ' The window is set back to Normal first, so the stored size and location are the normal
        ' bounds and not those of a maximized or minimized window.
        If pogr.Checked = True Then
            WindowState = FormWindowState.Normal
            sizexreg = Me.Width
            sizeyreg = Me.Height
            xlocationreg = Me.Location.X
            ylocationreg = Me.Location.Y
        End If
        regwriter()
        stopboolean = False
        abbrechenboolean = True
        ' Mono's Application.Exit raises FormClosing again, so it is called only on the first pass.
        If beenden = False Then beenden = True : Application.Exit()
    End Sub

    Sub regwriter() 'Zum Registry beschreiben
        ' Errors are ignored, so if the registry write fails the settings are not saved and no
        ' message appears.
        On Error Resume Next
        Dim regwritetemp As String
        ' Layout is "~", then 23 fields, each followed by ";?;". regreader reads them back in
        ' exactly this order. Adding, removing or reordering a field here needs the same change
        ' there, and a value containing ";?;" shifts every later field.
        regwritetemp = "~" & opacityreg & ";?;" & pogrreg & ";?;" & taskbarreg & ";?;" & startsreg & ";?;" & sizexreg & ";?;" & sizeyreg & ";?;" & windowstatereg & ";?;" & xlocationreg & ";?;" & ylocationreg & ";?;" & umbruchreg & ";?;" & vorderreg & ";?;" & tooltreg & ";?;" & schriftartreg & ";?;" & schriftgrossereg & ";?;" & leistungslistereg & ";?;" & leistungskonfigreg & ";?;" & Leistungreg & ";?;" & textstylereg & ";?;" & audiosignalreg & ";?;" & inputsavepath & ";?;" & inputloadpath & ";?;" & outputsavepath & ";?;" & outputloadpath & ";?;"
        regwrite(regwritetemp)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Classes\Textlocker\", "regtest", regwritestring)
        ' regwrite appends to regwritestring rather than replacing it, so the buffer must be
        ' emptied after each save or the next save would carry the old text in front.
        regwritestring = ""
    End Sub

    Sub regreader() 'Zum Registry auslesen 

        On Error Resume Next
        Dim regtemp As String
        Dim regwritetemp As String

        regwritetemp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Classes\Textlocker\", "regtest", "")
        regread(regwritetemp)

        regtemp = regreadstring

        ' Drops the leading "~" marker before splitting.
        regtemp = Mid(regtemp, 2)
        ' Each field is the text before the next ";?;", and the following line cuts that field and
        ' its separator away. If no separator is left, InStr gives 0, Mid gets a length of -1 and
        ' raises an error. On Error Resume Next then skips that assignment, so the field keeps its
        ' previous value.
        opacityreg = Mid(regtemp, 1, InStr(regtemp, ";?;") - 1)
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
        ' Same rule as in regwriter: regread appends, so the buffer is emptied after use.
        regreadstring = ""
    End Sub

    ''' <summary>
    ''' Reverses regwrite. Both must use the same config string and the same shift formula, or
    ''' stored settings come back garbled. The result is appended to regreadstring, not assigned.
    ''' </summary>
    Public Sub regread(ByVal input) 'Routine, um Text zu dechiffrieren
        Dim input1 As String, lenag As Integer, lenan1 As Integer, x As Integer, y As Integer, z As Integer, w As Integer, u As Integer, v As Integer, i As Integer, o As Integer
        input1 = CStr(input)
        Dim config As String

        config = "Poindexter"

        lenag = Len(config)
        x = 1
        w = 0

        ' w is the sum of the character codes of config. It is part of every shift, so changing
        ' any character of config changes all stored data.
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

        ' Do ... Loop Until runs the body once before testing, so an empty input still reaches
        ' Asc(Mid(...)) on an empty string.
        Do
            o = Asc(Mid(config, y, 1))
            Dim m1 As Integer
            m1 = Asc(Mid(input1, z, 1))

            ' Total shift = key character code o + key length + key position y + w. Example:
            ' stored code 245 with a shift of 300 gives -55. One addition of 255 gives 200.
            m1 = m1 - o - lenag - y - w
            Do While m1 <= 0
                m1 = m1 + 255
            Loop
            regreadstring = regreadstring & Chr(m1)
            y = y + 1

            ' y cycles 1..lenag, so the key repeats every lenag characters.
            If y - 1 >= lenag Then y = 1

            z = z + 1
        Loop Until z = lenan1 + 1
    End Sub

    ''' <summary>
    ''' Shifts each character by the same amount regread subtracts, wrapping into 1..255. The result
    ''' is appended to regwritestring.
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

            ' Example: code 200 with a shift of 300 gives 500. One subtraction of 255 gives 245,
            ' which regread maps back to 200. Wrapping by 255 instead of 256 keeps results from
            ' reaching 0.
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
    ''' Shows the text in a one character per tick. Past its end, Mid returns "", so nothing more is
    ''' added until the credits box is hidden. Resetting creditsposition and the text then lets the next visit
    ''' start from the beginning.
    ''' </summary>
    Private Sub creditstimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creditstimer.Tick
        creditsposition = creditsposition + 1
        cr.AppendText(Mid(creditstext, creditsposition, 1))
        ' Focus stays on the OK button so the text box never holds a caret.
        ok_credits.Focus()
        ok_credits.Select()
        If cr.Visible = False Then
            creditsposition = 0
            cr.Clear()
            creditstimer.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Hide and Show are counted calls, so every hide on enter needs the matching show on leave.
    ''' </summary>
    Private Sub cr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cr.MouseEnter
        System.Windows.Forms.Cursor.Hide()
    End Sub

    Private Sub cr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cr.MouseLeave
        System.Windows.Forms.Cursor.Show()
    End Sub


End Class
