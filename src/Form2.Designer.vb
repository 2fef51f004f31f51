Partial Class Form2
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code"


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.input = New System.Windows.Forms.TextBox()
        Me.verschlusseln = New System.Windows.Forms.Button()
        Me.entschlusseln = New System.Windows.Forms.Button()
        Me.progbar = New System.Windows.Forms.ProgressBar()
        Me.passwortbox1 = New System.Windows.Forms.TextBox()
        Me.zinput = New System.Windows.Forms.TextBox()
        Me.entschluesselter_text = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Strich1 = New System.Windows.Forms.Panel()
        Me.fortsetzen = New System.Windows.Forms.Button()
        Me.pause = New System.Windows.Forms.Button()
        Me.passwortbox = New System.Windows.Forms.GroupBox()
        Me.passwortwiederholen = New System.Windows.Forms.Label()
        Me.passwortbox2 = New System.Windows.Forms.TextBox()
        Me.passwortklartext = New System.Windows.Forms.CheckBox()
        Me.codierung_waehlen = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.normal_lock100 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Email_lock100 = New System.Windows.Forms.RadioButton()
        Me.sicherheit_button = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.welle = New System.Windows.Forms.Label()
        Me.restdauer = New System.Windows.Forms.Label()
        Me.trestdauer = New System.Windows.Forms.Label()
        Me.zeit = New System.Windows.Forms.Label()
        Me.tzeichen = New System.Windows.Forms.Label()
        Me.abbrechen = New System.Windows.Forms.Button()
        Me.tzeichensek = New System.Windows.Forms.Label()
        Me.tprozent = New System.Windows.Forms.Label()
        Me.prozentt = New System.Windows.Forms.Label()
        Me.zeichent = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.outputload = New System.Windows.Forms.Button()
        Me.outputsave = New System.Windows.Forms.Button()
        Me.output_zeichen = New System.Windows.Forms.Label()
        Me.zoutput = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.inputload = New System.Windows.Forms.Button()
        Me.inputsave = New System.Windows.Forms.Button()
        Me.input_zeichen = New System.Windows.Forms.Label()
        Me.verschluesselter_text = New System.Windows.Forms.GroupBox()
        Me.output = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.animationsbild = New System.Windows.Forms.PictureBox()
        Me.seite1 = New System.Windows.Forms.GroupBox()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtrasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreditsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoÜberTextlockerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SicherheitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.inputsavedialog = New System.Windows.Forms.SaveFileDialog()
        Me.outputsavedialog = New System.Windows.Forms.SaveFileDialog()
        Me.outputloaddialog = New System.Windows.Forms.OpenFileDialog()
        Me.inputloaddialog = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.sicherheit = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.text_in_zwischenablage = New System.Windows.Forms.Button()
        Me.meintext = New System.Windows.Forms.Label()
        Me.verwendetecodierung = New System.Windows.Forms.Label()
        Me.schick_email = New System.Windows.Forms.Label()
        Me.ok_sicherheit = New System.Windows.Forms.Button()
        Me.nochniemand = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.versuches = New System.Windows.Forms.Label()
        Me.optionen = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ok_optionen = New System.Windows.Forms.Button()
        Me.ansicht = New System.Windows.Forms.GroupBox()
        Me.panelleistung = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.leistung = New System.Windows.Forms.TrackBar()
        Me.erweitert = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.audiosignal = New System.Windows.Forms.CheckBox()
        Me.vordergrund = New System.Windows.Forms.CheckBox()
        Me.beispieltext = New System.Windows.Forms.TextBox()
        Me.schriftart_waehlen = New System.Windows.Forms.Button()
        Me.umbruch = New System.Windows.Forms.CheckBox()
        Me.tooltipbox = New System.Windows.Forms.CheckBox()
        Me.pogr = New System.Windows.Forms.CheckBox()
        Me.sichtbarkeit_des_fensters = New System.Windows.Forms.Label()
        Me.TrackBar_sichtbarkeit = New System.Windows.Forms.TrackBar()
        Me.taskbarbox = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.erwleistungskonfig = New System.Windows.Forms.Panel()
        Me.clb1 = New System.Windows.Forms.CheckedListBox()
        Me.erklarung = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.weniger = New System.Windows.Forms.Label()
        Me.benutzerdefiniert = New System.Windows.Forms.CheckBox()
        Me.ok_erweitert = New System.Windows.Forms.Button()
        Me.Font1 = New System.Windows.Forms.FontDialog()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cheatbox = New System.Windows.Forms.ToolStripTextBox()
        Me.Credits = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cr = New System.Windows.Forms.TextBox()
        Me.ok_credits = New System.Windows.Forms.Button()
        Me.ttt = New System.Windows.Forms.Timer(Me.components)
        Me.mini = New System.Windows.Forms.Timer(Me.components)
        Me.creditstimer = New System.Windows.Forms.Timer(Me.components)
        Me.entschluesselter_text.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.passwortbox.SuspendLayout()
        Me.codierung_waehlen.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.verschluesselter_text.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.animationsbild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.seite1.SuspendLayout()
        Me.sicherheit.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.optionen.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.ansicht.SuspendLayout()
        Me.panelleistung.SuspendLayout()
        CType(Me.leistung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_sichtbarkeit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.erwleistungskonfig.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Credits.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'input
        '
        Me.input.Dock = System.Windows.Forms.DockStyle.Fill
        Me.input.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.input.Location = New System.Drawing.Point(3, 17)
        Me.input.MaxLength = 1000000
        Me.input.Multiline = True
        Me.input.Name = "input"
        Me.input.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.input.Size = New System.Drawing.Size(128, 381)
        Me.input.TabIndex = 0
        Me.ToolTip.SetToolTip(Me.input, resources.GetString("input.ToolTip"))
        Me.input.WordWrap = False
        '
        'verschlusseln
        '
        Me.verschlusseln.Enabled = False
        Me.verschlusseln.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.verschlusseln.Location = New System.Drawing.Point(6, 273)
        Me.verschlusseln.Name = "verschlusseln"
        Me.verschlusseln.Size = New System.Drawing.Size(143, 23)
        Me.verschlusseln.TabIndex = 3
        Me.verschlusseln.Text = "Verschlüsseln  >>>"
        Me.verschlusseln.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.verschlusseln, resources.GetString("verschlusseln.ToolTip"))
        Me.verschlusseln.UseVisualStyleBackColor = True
        '
        'entschlusseln
        '
        Me.entschlusseln.Enabled = False
        Me.entschlusseln.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entschlusseln.Location = New System.Drawing.Point(6, 244)
        Me.entschlusseln.Name = "entschlusseln"
        Me.entschlusseln.Size = New System.Drawing.Size(143, 23)
        Me.entschlusseln.TabIndex = 4
        Me.entschlusseln.Text = "<<<  Entschlüsseln"
        Me.entschlusseln.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.entschlusseln, resources.GetString("entschlusseln.ToolTip"))
        Me.entschlusseln.UseVisualStyleBackColor = True
        '
        'progbar
        '
        Me.progbar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.progbar.Location = New System.Drawing.Point(0, 548)
        Me.progbar.Name = "progbar"
        Me.progbar.Size = New System.Drawing.Size(447, 23)
        Me.progbar.Step = 1
        Me.progbar.TabIndex = 5
        Me.ToolTip.SetToolTip(Me.progbar, resources.GetString("progbar.ToolTip"))
        '
        'passwortbox1
        '
        Me.passwortbox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.passwortbox1.Location = New System.Drawing.Point(6, 15)
        Me.passwortbox1.MaxLength = 20
        Me.passwortbox1.Name = "passwortbox1"
        Me.passwortbox1.Size = New System.Drawing.Size(143, 22)
        Me.passwortbox1.TabIndex = 1
        Me.passwortbox1.Text = ""
        Me.ToolTip.SetToolTip(Me.passwortbox1, resources.GetString("passwortbox1.ToolTip"))
        '
        'zinput
        '
        Me.zinput.Cursor = System.Windows.Forms.Cursors.Default
        Me.zinput.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zinput.Location = New System.Drawing.Point(63, 5)
        Me.zinput.Name = "zinput"
        Me.zinput.ReadOnly = True
        Me.zinput.Size = New System.Drawing.Size(57, 22)
        Me.zinput.TabIndex = 9
        Me.zinput.TabStop = False
        Me.zinput.Text = "0"
        Me.ToolTip.SetToolTip(Me.zinput, "Anzahl Zeichen vom Entschlüsselten Text:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hie" & _
                "r können Sie die Anzahl der Zeichen," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "welche im Textfe" & _
                "ld 'Entschlüsselter Text'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enthalten sind, ablesen." & _
                "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "___________________________________")
        '
        'entschluesselter_text
        '
        Me.entschluesselter_text.Controls.Add(Me.input)
        Me.entschluesselter_text.Dock = System.Windows.Forms.DockStyle.Fill
        Me.entschluesselter_text.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entschluesselter_text.Location = New System.Drawing.Point(3, 3)
        Me.entschluesselter_text.Name = "entschluesselter_text"
        Me.entschluesselter_text.Size = New System.Drawing.Size(134, 401)
        Me.entschluesselter_text.TabIndex = 10
        Me.entschluesselter_text.TabStop = False
        Me.entschluesselter_text.Text = "Entschlüsselter Text:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Strich1)
        Me.GroupBox3.Controls.Add(Me.fortsetzen)
        Me.GroupBox3.Controls.Add(Me.pause)
        Me.GroupBox3.Controls.Add(Me.passwortbox)
        Me.GroupBox3.Controls.Add(Me.codierung_waehlen)
        Me.GroupBox3.Controls.Add(Me.entschlusseln)
        Me.GroupBox3.Controls.Add(Me.verschlusseln)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(154, 342)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        '
        'Strich1
        '
        Me.Strich1.BackColor = System.Drawing.Color.LightGray
        Me.Strich1.Location = New System.Drawing.Point(2, 305)
        Me.Strich1.Name = "Strich1"
        Me.Strich1.Size = New System.Drawing.Size(150, 2)
        Me.Strich1.TabIndex = 17
        '
        'fortsetzen
        '
        Me.fortsetzen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fortsetzen.Location = New System.Drawing.Point(7, 316)
        Me.fortsetzen.Name = "fortsetzen"
        Me.fortsetzen.Size = New System.Drawing.Size(143, 23)
        Me.fortsetzen.TabIndex = 16
        Me.fortsetzen.Text = "Fortsetzen"
        Me.fortsetzen.UseVisualStyleBackColor = True
        Me.fortsetzen.Visible = False
        '
        'pause
        '
        Me.pause.Enabled = False
        Me.pause.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pause.Location = New System.Drawing.Point(6, 315)
        Me.pause.Name = "pause"
        Me.pause.Size = New System.Drawing.Size(143, 23)
        Me.pause.TabIndex = 15
        Me.pause.Text = "Pause"
        Me.pause.UseVisualStyleBackColor = True
        '
        'passwortbox
        '
        Me.passwortbox.Controls.Add(Me.passwortwiederholen)
        Me.passwortbox.Controls.Add(Me.passwortbox2)
        Me.passwortbox.Controls.Add(Me.passwortklartext)
        Me.passwortbox.Controls.Add(Me.passwortbox1)
        Me.passwortbox.Location = New System.Drawing.Point(0, 0)
        Me.passwortbox.Name = "passwortbox"
        Me.passwortbox.Size = New System.Drawing.Size(154, 112)
        Me.passwortbox.TabIndex = 12
        Me.passwortbox.TabStop = False
        Me.passwortbox.Text = "Passwort:"
        '
        'passwortwiederholen
        '
        Me.passwortwiederholen.AutoSize = True
        Me.passwortwiederholen.Location = New System.Drawing.Point(4, 37)
        Me.passwortwiederholen.Name = "passwortwiederholen"
        Me.passwortwiederholen.Size = New System.Drawing.Size(142, 16)
        Me.passwortwiederholen.TabIndex = 4
        Me.passwortwiederholen.Text = "Passwort wiederholen:"
        Me.passwortwiederholen.Visible = False
        '
        'passwortbox2
        '
        Me.passwortbox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.passwortbox2.Location = New System.Drawing.Point(6, 53)
        Me.passwortbox2.MaxLength = 20
        Me.passwortbox2.Name = "passwortbox2"
        Me.passwortbox2.Size = New System.Drawing.Size(143, 22)
        Me.passwortbox2.TabIndex = 3
        Me.ToolTip.SetToolTip(Me.passwortbox2, resources.GetString("passwortbox2.ToolTip"))
        Me.passwortbox2.UseSystemPasswordChar = True
        Me.passwortbox2.Visible = False
        '
        'passwortklartext
        '
        Me.passwortklartext.AutoSize = True
        Me.passwortklartext.Checked = True
        Me.passwortklartext.CheckState = System.Windows.Forms.CheckState.Checked
        Me.passwortklartext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.passwortklartext.Location = New System.Drawing.Point(9, 74)
        Me.passwortklartext.Name = "passwortklartext"
        Me.passwortklartext.Size = New System.Drawing.Size(128, 36)
        Me.passwortklartext.TabIndex = 2
        Me.passwortklartext.Text = "Passwort im" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Klartext anzeigen"
        Me.ToolTip.SetToolTip(Me.passwortklartext, resources.GetString("passwortklartext.ToolTip"))
        Me.passwortklartext.UseVisualStyleBackColor = True
        '
        'codierung_waehlen
        '
        Me.codierung_waehlen.Controls.Add(Me.GroupBox4)
        Me.codierung_waehlen.Controls.Add(Me.GroupBox2)
        Me.codierung_waehlen.Controls.Add(Me.sicherheit_button)
        Me.codierung_waehlen.Location = New System.Drawing.Point(0, 112)
        Me.codierung_waehlen.Name = "codierung_waehlen"
        Me.codierung_waehlen.Size = New System.Drawing.Size(154, 128)
        Me.codierung_waehlen.TabIndex = 14
        Me.codierung_waehlen.TabStop = False
        Me.codierung_waehlen.Text = "Codierung wählen:"
        Me.ToolTip.SetToolTip(Me.codierung_waehlen, "Codierung wählen:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wählen Sie hier die Codierung aus, mi" & _
                "t" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "welcher Sie den Text ver-/entschlüsseln" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "wollen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "___________________________________")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.normal_lock100)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 17)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(142, 40)
        Me.GroupBox4.TabIndex = 20
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Normal Lock:"
        '
        'normal_lock100
        '
        Me.normal_lock100.AutoSize = True
        Me.normal_lock100.Checked = True
        Me.normal_lock100.Cursor = System.Windows.Forms.Cursors.Hand
        Me.normal_lock100.Location = New System.Drawing.Point(7, 19)
        Me.normal_lock100.Name = "normal_lock100"
        Me.normal_lock100.Size = New System.Drawing.Size(85, 20)
        Me.normal_lock100.TabIndex = 0
        Me.normal_lock100.TabStop = True
        Me.normal_lock100.Text = "Lock 1.0.0"
        Me.ToolTip.SetToolTip(Me.normal_lock100, "Lock 1.0.0:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dies ist die derzeit sicherste und sc" & _
                "hnellste" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Codierung des Textlockers." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "___________________________________")
        Me.normal_lock100.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Email_lock100)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 58)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(142, 40)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "E-Mail Lock:"
        Me.GroupBox2.Visible = False
        '
        'Email_lock100
        '
        Me.Email_lock100.AutoSize = True
        Me.Email_lock100.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Email_lock100.Location = New System.Drawing.Point(7, 19)
        Me.Email_lock100.Name = "Email_lock100"
        Me.Email_lock100.Size = New System.Drawing.Size(85, 20)
        Me.Email_lock100.TabIndex = 19
        Me.Email_lock100.Text = "Lock 1.0.0"
        Me.ToolTip.SetToolTip(Me.Email_lock100, "Lock 1.0.0:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dies ist die derzeit sicherste Codierun" & _
                "g des" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Textlockers." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "___________________________________")
        Me.Email_lock100.UseVisualStyleBackColor = True
        '
        'sicherheit_button
        '
        Me.sicherheit_button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sicherheit_button.Location = New System.Drawing.Point(30, 101)
        Me.sicherheit_button.Name = "sicherheit_button"
        Me.sicherheit_button.Size = New System.Drawing.Size(94, 23)
        Me.sicherheit_button.TabIndex = 17
        Me.sicherheit_button.Text = "Sicherheit..."
        Me.sicherheit_button.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip.SetToolTip(Me.sicherheit_button, "Sicherheit:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Klicken Sie hier, um sich über die " & _
                "Sicherheit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "der Codierung zu informieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "___________________________________")
        Me.sicherheit_button.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.entschluesselter_text, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.verschluesselter_text, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(441, 505)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.welle)
        Me.Panel3.Controls.Add(Me.restdauer)
        Me.Panel3.Controls.Add(Me.trestdauer)
        Me.Panel3.Controls.Add(Me.zeit)
        Me.Panel3.Controls.Add(Me.tzeichen)
        Me.Panel3.Controls.Add(Me.abbrechen)
        Me.Panel3.Controls.Add(Me.tzeichensek)
        Me.Panel3.Controls.Add(Me.tprozent)
        Me.Panel3.Controls.Add(Me.prozentt)
        Me.Panel3.Controls.Add(Me.zeichent)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(143, 410)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(154, 92)
        Me.Panel3.TabIndex = 10
        '
        'welle
        '
        Me.welle.BackColor = System.Drawing.SystemColors.Control
        Me.welle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.welle.Location = New System.Drawing.Point(71, 60)
        Me.welle.Name = "welle"
        Me.welle.Size = New System.Drawing.Size(15, 10)
        Me.welle.TabIndex = 19
        Me.welle.Text = "~"
        '
        'restdauer
        '
        Me.restdauer.AutoSize = True
        Me.restdauer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.restdauer.Location = New System.Drawing.Point(83, 56)
        Me.restdauer.Name = "restdauer"
        Me.restdauer.Size = New System.Drawing.Size(17, 16)
        Me.restdauer.TabIndex = 18
        Me.restdauer.Text = "   "
        '
        'trestdauer
        '
        Me.trestdauer.AutoSize = True
        Me.trestdauer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trestdauer.Location = New System.Drawing.Point(3, 56)
        Me.trestdauer.Name = "trestdauer"
        Me.trestdauer.Size = New System.Drawing.Size(74, 16)
        Me.trestdauer.TabIndex = 18
        Me.trestdauer.Text = "Restdauer:"
        '
        'zeit
        '
        Me.zeit.AutoSize = True
        Me.zeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zeit.Location = New System.Drawing.Point(97, 39)
        Me.zeit.Name = "zeit"
        Me.zeit.Size = New System.Drawing.Size(16, 15)
        Me.zeit.TabIndex = 17
        Me.zeit.Text = "   "
        '
        'tzeichen
        '
        Me.tzeichen.AutoSize = True
        Me.tzeichen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tzeichen.Location = New System.Drawing.Point(3, 73)
        Me.tzeichen.Name = "tzeichen"
        Me.tzeichen.Size = New System.Drawing.Size(59, 16)
        Me.tzeichen.TabIndex = 12
        Me.tzeichen.Text = "Zeichen:"
        '
        'abbrechen
        '
        Me.abbrechen.Enabled = False
        Me.abbrechen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abbrechen.Location = New System.Drawing.Point(4, -1)
        Me.abbrechen.Name = "abbrechen"
        Me.abbrechen.Size = New System.Drawing.Size(146, 24)
        Me.abbrechen.TabIndex = 13
        Me.abbrechen.Text = "Codierung abbrechen"
        Me.ToolTip.SetToolTip(Me.abbrechen, resources.GetString("abbrechen.ToolTip"))
        Me.abbrechen.UseVisualStyleBackColor = True
        '
        'tzeichensek
        '
        Me.tzeichensek.AutoSize = True
        Me.tzeichensek.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tzeichensek.Location = New System.Drawing.Point(3, 39)
        Me.tzeichensek.Name = "tzeichensek"
        Me.tzeichensek.Size = New System.Drawing.Size(88, 16)
        Me.tzeichensek.TabIndex = 14
        Me.tzeichensek.Text = "Zeichen/sek.:"
        '
        'tprozent
        '
        Me.tprozent.AutoSize = True
        Me.tprozent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tprozent.Location = New System.Drawing.Point(3, 22)
        Me.tprozent.Name = "tprozent"
        Me.tprozent.Size = New System.Drawing.Size(56, 16)
        Me.tprozent.TabIndex = 11
        Me.tprozent.Text = "Prozent:"
        '
        'prozentt
        '
        Me.prozentt.AutoSize = True
        Me.prozentt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prozentt.Location = New System.Drawing.Point(65, 22)
        Me.prozentt.Name = "prozentt"
        Me.prozentt.Size = New System.Drawing.Size(17, 16)
        Me.prozentt.TabIndex = 6
        Me.prozentt.Text = "   "
        '
        'zeichent
        '
        Me.zeichent.AutoSize = True
        Me.zeichent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zeichent.Location = New System.Drawing.Point(59, 73)
        Me.zeichent.Name = "zeichent"
        Me.zeichent.Size = New System.Drawing.Size(17, 16)
        Me.zeichent.TabIndex = 7
        Me.zeichent.Text = "   "
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.outputload)
        Me.Panel2.Controls.Add(Me.outputsave)
        Me.Panel2.Controls.Add(Me.output_zeichen)
        Me.Panel2.Controls.Add(Me.zoutput)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(303, 410)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(135, 92)
        Me.Panel2.TabIndex = 11
        '
        'outputload
        '
        Me.outputload.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.outputload.Location = New System.Drawing.Point(6, 63)
        Me.outputload.Name = "outputload"
        Me.outputload.Size = New System.Drawing.Size(114, 24)
        Me.outputload.TabIndex = 20
        Me.outputload.Text = "Text laden"
        Me.ToolTip.SetToolTip(Me.outputload, resources.GetString("outputload.ToolTip"))
        Me.outputload.UseVisualStyleBackColor = True
        '
        'outputsave
        '
        Me.outputsave.Enabled = False
        Me.outputsave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.outputsave.Location = New System.Drawing.Point(6, 33)
        Me.outputsave.Name = "outputsave"
        Me.outputsave.Size = New System.Drawing.Size(114, 24)
        Me.outputsave.TabIndex = 19
        Me.outputsave.Text = "Text speichern"
        Me.ToolTip.SetToolTip(Me.outputsave, resources.GetString("outputsave.ToolTip"))
        Me.outputsave.UseVisualStyleBackColor = True
        '
        'output_zeichen
        '
        Me.output_zeichen.AutoSize = True
        Me.output_zeichen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.output_zeichen.Location = New System.Drawing.Point(3, 8)
        Me.output_zeichen.Name = "output_zeichen"
        Me.output_zeichen.Size = New System.Drawing.Size(59, 16)
        Me.output_zeichen.TabIndex = 10
        Me.output_zeichen.Text = "Zeichen:"
        Me.ToolTip.SetToolTip(Me.output_zeichen, "Anzahl Zeichen vom Verschlüsselten Text:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hie" & _
                "r können Sie die Anzahl der Zeichen," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "welche im Textfe" & _
                "ld 'Verschlüsselter Text'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enthalten sind, ablesen." & _
                "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "___________________________________" & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'zoutput
        '
        Me.zoutput.Cursor = System.Windows.Forms.Cursors.Default
        Me.zoutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zoutput.Location = New System.Drawing.Point(63, 5)
        Me.zoutput.Name = "zoutput"
        Me.zoutput.ReadOnly = True
        Me.zoutput.Size = New System.Drawing.Size(57, 22)
        Me.zoutput.TabIndex = 9
        Me.zoutput.TabStop = False
        Me.zoutput.Text = "0"
        Me.ToolTip.SetToolTip(Me.zoutput, "Anzahl Zeichen vom Verschlüsselten Text:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hie" & _
                "r können Sie die Anzahl der Zeichen," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "welche im Textfe" & _
                "ld 'Verschlüsselter Text'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enthalten sind, ablesen." & _
                "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "___________________________________")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.inputload)
        Me.Panel1.Controls.Add(Me.inputsave)
        Me.Panel1.Controls.Add(Me.input_zeichen)
        Me.Panel1.Controls.Add(Me.zinput)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 410)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(134, 92)
        Me.Panel1.TabIndex = 10
        '
        'inputload
        '
        Me.inputload.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inputload.Location = New System.Drawing.Point(6, 63)
        Me.inputload.Name = "inputload"
        Me.inputload.Size = New System.Drawing.Size(114, 24)
        Me.inputload.TabIndex = 18
        Me.inputload.Text = "Text laden"
        Me.ToolTip.SetToolTip(Me.inputload, resources.GetString("inputload.ToolTip"))
        Me.inputload.UseVisualStyleBackColor = True
        '
        'inputsave
        '
        Me.inputsave.Enabled = False
        Me.inputsave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inputsave.Location = New System.Drawing.Point(6, 33)
        Me.inputsave.Name = "inputsave"
        Me.inputsave.Size = New System.Drawing.Size(114, 24)
        Me.inputsave.TabIndex = 17
        Me.inputsave.Text = "Text speichern"
        Me.ToolTip.SetToolTip(Me.inputsave, resources.GetString("inputsave.ToolTip"))
        Me.inputsave.UseVisualStyleBackColor = True
        '
        'input_zeichen
        '
        Me.input_zeichen.AutoSize = True
        Me.input_zeichen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.input_zeichen.Location = New System.Drawing.Point(3, 8)
        Me.input_zeichen.Name = "input_zeichen"
        Me.input_zeichen.Size = New System.Drawing.Size(59, 16)
        Me.input_zeichen.TabIndex = 10
        Me.input_zeichen.Text = "Zeichen:"
        Me.ToolTip.SetToolTip(Me.input_zeichen, "Anzahl Zeichen vom Entschlüsselten Text:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hie" & _
                "r können Sie die Anzahl der Zeichen," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "welche im Textfe" & _
                "ld 'Entschlüsselter Text'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enthalten sind, ablesen." & _
                "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "___________________________________" & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'verschluesselter_text
        '
        Me.verschluesselter_text.Controls.Add(Me.output)
        Me.verschluesselter_text.Dock = System.Windows.Forms.DockStyle.Fill
        Me.verschluesselter_text.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.verschluesselter_text.Location = New System.Drawing.Point(303, 3)
        Me.verschluesselter_text.Name = "verschluesselter_text"
        Me.verschluesselter_text.Size = New System.Drawing.Size(135, 401)
        Me.verschluesselter_text.TabIndex = 11
        Me.verschluesselter_text.TabStop = False
        Me.verschluesselter_text.Text = "Verschlüsselter Text:"
        '
        'output
        '
        Me.output.Dock = System.Windows.Forms.DockStyle.Fill
        Me.output.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.output.Location = New System.Drawing.Point(3, 17)
        Me.output.MaxLength = 1000000
        Me.output.Multiline = True
        Me.output.Name = "output"
        Me.output.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.output.Size = New System.Drawing.Size(129, 381)
        Me.output.TabIndex = 2
        Me.ToolTip.SetToolTip(Me.output, resources.GetString("output.ToolTip"))
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.animationsbild)
        Me.Panel7.Controls.Add(Me.GroupBox3)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(143, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(154, 401)
        Me.Panel7.TabIndex = 12
        '
        'animationsbild
        '
        Me.animationsbild.Image = My.Resources.Resources.Leer
        Me.animationsbild.Location = New System.Drawing.Point(2, 346)
        Me.animationsbild.Name = "animationsbild"
        Me.animationsbild.Size = New System.Drawing.Size(150, 50)
        Me.animationsbild.TabIndex = 12
        Me.animationsbild.TabStop = False
        '
        'seite1
        '
        Me.seite1.Controls.Add(Me.TableLayoutPanel1)
        Me.seite1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.seite1.Location = New System.Drawing.Point(0, 24)
        Me.seite1.Name = "seite1"
        Me.seite1.Size = New System.Drawing.Size(447, 524)
        Me.seite1.TabIndex = 13
        Me.seite1.TabStop = False
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BeendenToolStripMenuItem1})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItem2.Text = "Datei"
        '
        'BeendenToolStripMenuItem1
        '
        Me.BeendenToolStripMenuItem1.Name = "BeendenToolStripMenuItem1"
        Me.BeendenToolStripMenuItem1.Size = New System.Drawing.Size(135, 22)
        Me.BeendenToolStripMenuItem1.Text = "Beenden"
        '
        'ExtrasToolStripMenuItem1
        '
        Me.ExtrasToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.CreditsToolStripMenuItem, Me.ToolStripMenuItem4})
        Me.ExtrasToolStripMenuItem1.Name = "ExtrasToolStripMenuItem1"
        Me.ExtrasToolStripMenuItem1.Size = New System.Drawing.Size(50, 20)
        Me.ExtrasToolStripMenuItem1.Text = "Extras"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem3.Text = "Sicherheit..."
        '
        'CreditsToolStripMenuItem
        '
        Me.CreditsToolStripMenuItem.Name = "CreditsToolStripMenuItem"
        Me.CreditsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CreditsToolStripMenuItem.Text = "Credits..."
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem4.Text = "Optionen..."
        '
        'HilfeToolStripMenuItem1
        '
        Me.HilfeToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoÜberTextlockerToolStripMenuItem1})
        Me.HilfeToolStripMenuItem1.Name = "HilfeToolStripMenuItem1"
        Me.HilfeToolStripMenuItem1.Size = New System.Drawing.Size(40, 20)
        Me.HilfeToolStripMenuItem1.Text = "Hilfe"
        '
        'InfoÜberTextlockerToolStripMenuItem1
        '
        Me.InfoÜberTextlockerToolStripMenuItem1.Name = "InfoÜberTextlockerToolStripMenuItem1"
        Me.InfoÜberTextlockerToolStripMenuItem1.Size = New System.Drawing.Size(199, 22)
        Me.InfoÜberTextlockerToolStripMenuItem1.Text = "Info über Textlocker"
        '
        'FToolStripMenuItem
        '
        Me.FToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BeendenToolStripMenuItem})
        Me.FToolStripMenuItem.Name = "FToolStripMenuItem"
        Me.FToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.FToolStripMenuItem.Text = "Datei"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'ExtrasToolStripMenuItem
        '
        Me.ExtrasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SicherheitToolStripMenuItem, Me.ToolStripMenuItem1, Me.OptionenToolStripMenuItem})
        Me.ExtrasToolStripMenuItem.Name = "ExtrasToolStripMenuItem"
        Me.ExtrasToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.ExtrasToolStripMenuItem.Text = "Extras"
        '
        'SicherheitToolStripMenuItem
        '
        Me.SicherheitToolStripMenuItem.Name = "SicherheitToolStripMenuItem"
        Me.SicherheitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SicherheitToolStripMenuItem.Text = "Sicherheit..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem1.Text = "Credits..."
        '
        'OptionenToolStripMenuItem
        '
        Me.OptionenToolStripMenuItem.Name = "OptionenToolStripMenuItem"
        Me.OptionenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OptionenToolStripMenuItem.Text = "Optionen..."
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HilfeToolStripMenuItem.Text = "Hilfe"
        '
        'inputsavedialog
        '
        Me.inputsavedialog.DefaultExt = "*.txt"
        Me.inputsavedialog.FileName = "Text.txt"
        Me.inputsavedialog.Filter = "Textdateien (*.txt)|*.txt"
        Me.inputsavedialog.OverwritePrompt = False
        Me.inputsavedialog.Title = "Text in Textdatei speichern"
        '
        'outputsavedialog
        '
        Me.outputsavedialog.DefaultExt = "*.txt"
        Me.outputsavedialog.FileName = "Text.txt"
        Me.outputsavedialog.Filter = "Textdateien (*.txt)|*.txt"
        Me.outputsavedialog.OverwritePrompt = False
        Me.outputsavedialog.Title = "Text in Textdatei speichern"
        '
        'outputloaddialog
        '
        Me.outputloaddialog.Filter = "Textdateien (*.txt)|*.txt|Log-Dateien (*.log)|*.log"
        '
        'inputloaddialog
        '
        Me.inputloaddialog.Filter = resources.GetString("inputloaddialog.Filter")
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 4000
        '
        'sicherheit
        '
        Me.sicherheit.Controls.Add(Me.TableLayoutPanel2)
        Me.sicherheit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sicherheit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sicherheit.Location = New System.Drawing.Point(0, 0)
        Me.sicherheit.Name = "sicherheit"
        Me.sicherheit.Size = New System.Drawing.Size(447, 571)
        Me.sicherheit.TabIndex = 13
        Me.sicherheit.TabStop = False
        Me.sicherheit.Text = "Sicherheit:"
        Me.sicherheit.Visible = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 450.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel4, 1, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 18)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 500.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(441, 550)
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.text_in_zwischenablage)
        Me.Panel4.Controls.Add(Me.meintext)
        Me.Panel4.Controls.Add(Me.verwendetecodierung)
        Me.Panel4.Controls.Add(Me.schick_email)
        Me.Panel4.Controls.Add(Me.ok_sicherheit)
        Me.Panel4.Controls.Add(Me.nochniemand)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.versuches)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(-1, 28)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(444, 494)
        Me.Panel4.TabIndex = 5
        '
        'text_in_zwischenablage
        '
        Me.text_in_zwischenablage.Location = New System.Drawing.Point(264, 286)
        Me.text_in_zwischenablage.Name = "text_in_zwischenablage"
        Me.text_in_zwischenablage.Size = New System.Drawing.Size(175, 46)
        Me.text_in_zwischenablage.TabIndex = 7
        Me.text_in_zwischenablage.Text = "Text in die Zwischenablage kopieren"
        Me.text_in_zwischenablage.UseVisualStyleBackColor = True
        '
        'meintext
        '
        Me.meintext.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.meintext.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.meintext.Location = New System.Drawing.Point(5, 114)
        Me.meintext.Name = "meintext"
        Me.meintext.Size = New System.Drawing.Size(434, 166)
        Me.meintext.TabIndex = 6
        Me.meintext.Text = My.Resources.Resources.Text
        '
        'verwendetecodierung
        '
        Me.verwendetecodierung.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.verwendetecodierung.Location = New System.Drawing.Point(2, 283)
        Me.verwendetecodierung.Name = "verwendetecodierung"
        Me.verwendetecodierung.Size = New System.Drawing.Size(263, 27)
        Me.verwendetecodierung.TabIndex = 5
        Me.verwendetecodierung.Text = "(Verwendete Codierung: Lock 1.0.0)"
        Me.verwendetecodierung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'schick_email
        '
        Me.schick_email.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.schick_email.Location = New System.Drawing.Point(4, 347)
        Me.schick_email.Name = "schick_email"
        Me.schick_email.Size = New System.Drawing.Size(435, 102)
        Me.schick_email.TabIndex = 4
        Me.schick_email.Text = "Wenn du es geschafft hast," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "schick mir eine E-Mail mit dem" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "entschlüsselten " & _
            "Text an:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "geschafft@mailbox.example"
        Me.schick_email.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ok_sicherheit
        '
        Me.ok_sicherheit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok_sicherheit.Location = New System.Drawing.Point(357, 460)
        Me.ok_sicherheit.Name = "ok_sicherheit"
        Me.ok_sicherheit.Size = New System.Drawing.Size(75, 23)
        Me.ok_sicherheit.TabIndex = 0
        Me.ok_sicherheit.Text = "OK"
        Me.ok_sicherheit.UseVisualStyleBackColor = True
        '
        'nochniemand
        '
        Me.nochniemand.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nochniemand.Location = New System.Drawing.Point(-2, 11)
        Me.nochniemand.Name = "nochniemand"
        Me.nochniemand.Size = New System.Drawing.Size(446, 44)
        Me.nochniemand.TabIndex = 1
        Me.nochniemand.Text = "Es gibt noch niemanden der es geschafft hat," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "diesen von mir" & _
            " erstellten Text richtig zu entschlüsseln!"
        Me.nochniemand.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(436, 168)
        Me.Label4.TabIndex = 8
        '
        'versuches
        '
        Me.versuches.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.versuches.Location = New System.Drawing.Point(11, 80)
        Me.versuches.Name = "versuches"
        Me.versuches.Size = New System.Drawing.Size(421, 32)
        Me.versuches.TabIndex = 2
        Me.versuches.Text = "Du kannst es gerne versuchen:"
        Me.versuches.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'optionen
        '
        Me.optionen.Controls.Add(Me.TableLayoutPanel3)
        Me.optionen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optionen.Location = New System.Drawing.Point(0, 0)
        Me.optionen.Name = "optionen"
        Me.optionen.Size = New System.Drawing.Size(447, 571)
        Me.optionen.TabIndex = 14
        Me.optionen.TabStop = False
        Me.optionen.Text = "Optionen:"
        Me.optionen.Visible = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 450.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel5, 1, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 18)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 500.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(441, 550)
        Me.TableLayoutPanel3.TabIndex = 6
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ok_optionen)
        Me.Panel5.Controls.Add(Me.ansicht)
        Me.Panel5.Controls.Add(Me.GroupBox7)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(-1, 28)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(444, 494)
        Me.Panel5.TabIndex = 5
        '
        'ok_optionen
        '
        Me.ok_optionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok_optionen.Location = New System.Drawing.Point(357, 460)
        Me.ok_optionen.Name = "ok_optionen"
        Me.ok_optionen.Size = New System.Drawing.Size(75, 23)
        Me.ok_optionen.TabIndex = 0
        Me.ok_optionen.Text = "OK"
        Me.ok_optionen.UseVisualStyleBackColor = True
        '
        'ansicht
        '
        Me.ansicht.Controls.Add(Me.panelleistung)
        Me.ansicht.Controls.Add(Me.audiosignal)
        Me.ansicht.Controls.Add(Me.vordergrund)
        Me.ansicht.Controls.Add(Me.beispieltext)
        Me.ansicht.Controls.Add(Me.schriftart_waehlen)
        Me.ansicht.Controls.Add(Me.umbruch)
        Me.ansicht.Controls.Add(Me.tooltipbox)
        Me.ansicht.Controls.Add(Me.pogr)
        Me.ansicht.Controls.Add(Me.sichtbarkeit_des_fensters)
        Me.ansicht.Controls.Add(Me.TrackBar_sichtbarkeit)
        Me.ansicht.Controls.Add(Me.taskbarbox)
        Me.ansicht.Location = New System.Drawing.Point(14, 4)
        Me.ansicht.Name = "ansicht"
        Me.ansicht.Size = New System.Drawing.Size(415, 449)
        Me.ansicht.TabIndex = 1
        Me.ansicht.TabStop = False
        Me.ansicht.Text = "Allgemein:"
        '
        'panelleistung
        '
        Me.panelleistung.Controls.Add(Me.Label15)
        Me.panelleistung.Controls.Add(Me.leistung)
        Me.panelleistung.Controls.Add(Me.erweitert)
        Me.panelleistung.Controls.Add(Me.Label14)
        Me.panelleistung.Controls.Add(Me.Label22)
        Me.panelleistung.Location = New System.Drawing.Point(1, 332)
        Me.panelleistung.Name = "panelleistung"
        Me.panelleistung.Size = New System.Drawing.Size(413, 110)
        Me.panelleistung.TabIndex = 22
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(5, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(137, 16)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Leistungkonfiguration:"
        '
        'leistung
        '
        Me.leistung.LargeChange = 1
        Me.leistung.Location = New System.Drawing.Point(81, 36)
        Me.leistung.Maximum = 4
        Me.leistung.Name = "leistung"
        Me.leistung.Size = New System.Drawing.Size(251, 42)
        Me.leistung.TabIndex = 1
        '
        'erweitert
        '
        Me.erweitert.Location = New System.Drawing.Point(92, 83)
        Me.erweitert.Name = "erweitert"
        Me.erweitert.Size = New System.Drawing.Size(229, 24)
        Me.erweitert.TabIndex = 12
        Me.erweitert.Text = "Erweiterte Leistungkonfiguration"
        Me.erweitert.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(338, 37)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(70, 32)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "schnell/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "detailarm"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(5, 39)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 32)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "langsam/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "detailreich"
        '
        'audiosignal
        '
        Me.audiosignal.AutoSize = True
        Me.audiosignal.Checked = True
        Me.audiosignal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.audiosignal.Location = New System.Drawing.Point(6, 217)
        Me.audiosignal.Name = "audiosignal"
        Me.audiosignal.Size = New System.Drawing.Size(385, 20)
        Me.audiosignal.TabIndex = 21
        Me.audiosignal.Text = "Nach Fertigstellung des Vogangs ein Audiosignal ausgeben"
        Me.audiosignal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.audiosignal.UseVisualStyleBackColor = True
        '
        'vordergrund
        '
        Me.vordergrund.AutoSize = True
        Me.vordergrund.Location = New System.Drawing.Point(6, 159)
        Me.vordergrund.Name = "vordergrund"
        Me.vordergrund.Size = New System.Drawing.Size(221, 20)
        Me.vordergrund.TabIndex = 19
        Me.vordergrund.Text = "Textlocker immer in Vordergrund"
        Me.vordergrund.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vordergrund.UseVisualStyleBackColor = True
        '
        'beispieltext
        '
        Me.beispieltext.Cursor = System.Windows.Forms.Cursors.Default
        Me.beispieltext.Location = New System.Drawing.Point(217, 268)
        Me.beispieltext.Multiline = True
        Me.beispieltext.Name = "beispieltext"
        Me.beispieltext.ReadOnly = True
        Me.beispieltext.Size = New System.Drawing.Size(191, 50)
        Me.beispieltext.TabIndex = 18
        Me.beispieltext.Text = "Beispieltext"
        Me.beispieltext.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.beispieltext.WordWrap = False
        '
        'schriftart_waehlen
        '
        Me.schriftart_waehlen.Location = New System.Drawing.Point(6, 296)
        Me.schriftart_waehlen.Name = "schriftart_waehlen"
        Me.schriftart_waehlen.Size = New System.Drawing.Size(203, 22)
        Me.schriftart_waehlen.TabIndex = 17
        Me.schriftart_waehlen.Text = "Schriftart der Textboxen wählen"
        Me.schriftart_waehlen.UseVisualStyleBackColor = True
        '
        'umbruch
        '
        Me.umbruch.AutoSize = True
        Me.umbruch.Checked = True
        Me.umbruch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.umbruch.Location = New System.Drawing.Point(6, 188)
        Me.umbruch.Name = "umbruch"
        Me.umbruch.Size = New System.Drawing.Size(361, 20)
        Me.umbruch.TabIndex = 11
        Me.umbruch.Text = "Automatischer Zeilenumbruch beim Entschlüsselten Text"
        Me.umbruch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.umbruch.UseVisualStyleBackColor = True
        '
        'tooltipbox
        '
        Me.tooltipbox.AutoSize = True
        Me.tooltipbox.Checked = True
        Me.tooltipbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tooltipbox.Location = New System.Drawing.Point(6, 246)
        Me.tooltipbox.Name = "tooltipbox"
        Me.tooltipbox.Size = New System.Drawing.Size(142, 20)
        Me.tooltipbox.TabIndex = 5
        Me.tooltipbox.Text = "Tooltipps anzeigen"
        Me.tooltipbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tooltipbox.UseVisualStyleBackColor = True
        '
        'pogr
        '
        Me.pogr.AutoSize = True
        Me.pogr.Checked = True
        Me.pogr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.pogr.Location = New System.Drawing.Point(6, 130)
        Me.pogr.Name = "pogr"
        Me.pogr.Size = New System.Drawing.Size(322, 20)
        Me.pogr.TabIndex = 3
        Me.pogr.Text = "Letzte Position und Größe des Fensters speichern"
        Me.pogr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.pogr.UseVisualStyleBackColor = True
        '
        'sichtbarkeit_des_fensters
        '
        Me.sichtbarkeit_des_fensters.AutoSize = True
        Me.sichtbarkeit_des_fensters.Location = New System.Drawing.Point(7, 26)
        Me.sichtbarkeit_des_fensters.Name = "sichtbarkeit_des_fensters"
        Me.sichtbarkeit_des_fensters.Size = New System.Drawing.Size(201, 16)
        Me.sichtbarkeit_des_fensters.TabIndex = 2
        Me.sichtbarkeit_des_fensters.Text = "Sichtbarkeit des Fesnters:  100%"
        '
        'TrackBar_sichtbarkeit
        '
        Me.TrackBar_sichtbarkeit.Location = New System.Drawing.Point(3, 51)
        Me.TrackBar_sichtbarkeit.Maximum = 80
        Me.TrackBar_sichtbarkeit.Name = "TrackBar_sichtbarkeit"
        Me.TrackBar_sichtbarkeit.Size = New System.Drawing.Size(409, 42)
        Me.TrackBar_sichtbarkeit.SmallChange = 5
        Me.TrackBar_sichtbarkeit.TabIndex = 2
        Me.TrackBar_sichtbarkeit.TickFrequency = 5
        '
        'taskbarbox
        '
        Me.taskbarbox.AutoSize = True
        Me.taskbarbox.Checked = True
        Me.taskbarbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.taskbarbox.Location = New System.Drawing.Point(6, 101)
        Me.taskbarbox.Name = "taskbarbox"
        Me.taskbarbox.Size = New System.Drawing.Size(250, 20)
        Me.taskbarbox.TabIndex = 1
        Me.taskbarbox.Text = "Textlocker in der Taskleiste anzeigen"
        Me.taskbarbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.taskbarbox.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.erwleistungskonfig)
        Me.GroupBox7.Controls.Add(Me.benutzerdefiniert)
        Me.GroupBox7.Controls.Add(Me.ok_erweitert)
        Me.GroupBox7.Location = New System.Drawing.Point(14, 4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(415, 450)
        Me.GroupBox7.TabIndex = 13
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Erweiterte Leistungskonfiguration:"
        Me.GroupBox7.Visible = False
        '
        'erwleistungskonfig
        '
        Me.erwleistungskonfig.Controls.Add(Me.clb1)
        Me.erwleistungskonfig.Controls.Add(Me.erklarung)
        Me.erwleistungskonfig.Controls.Add(Me.Label1)
        Me.erwleistungskonfig.Controls.Add(Me.weniger)
        Me.erwleistungskonfig.Enabled = False
        Me.erwleistungskonfig.Location = New System.Drawing.Point(1, 57)
        Me.erwleistungskonfig.Name = "erwleistungskonfig"
        Me.erwleistungskonfig.Size = New System.Drawing.Size(413, 304)
        Me.erwleistungskonfig.TabIndex = 22
        '
        'clb1
        '
        Me.clb1.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clb1.FormattingEnabled = True
        Me.clb1.Items.AddRange(New Object() {"Restdauer anzeigen", "Zeichen pro Sekunde anzeigen", "Prozent anzeigen", "Bearbeitete Zeichen und Gesamtzahl der Zeichen anzeigen", "Anzahl der Zeichen in der Textbox 'Verschlüsselter Text' anzeigen", "Anzahl der Zeichen in der Textbox 'Entschlüsselter Text' anzeigen", "Verschlüsselten Text nicht erst nach Abschluss des Vorgangs anzeigen", "Entschlüsselten Text nicht erst nach Abschluss des Vorgangs anzeigen"})
        Me.clb1.Location = New System.Drawing.Point(0, 63)
        Me.clb1.Name = "clb1"
        Me.clb1.Size = New System.Drawing.Size(413, 156)
        Me.clb1.TabIndex = 11
        '
        'erklarung
        '
        Me.erklarung.BackColor = System.Drawing.SystemColors.Info
        Me.erklarung.Location = New System.Drawing.Point(6, 239)
        Me.erklarung.Name = "erklarung"
        Me.erklarung.Size = New System.Drawing.Size(401, 59)
        Me.erklarung.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(5, 238)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(403, 61)
        Me.Label1.TabIndex = 16
        '
        'weniger
        '
        Me.weniger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.weniger.Location = New System.Drawing.Point(20, 13)
        Me.weniger.Name = "weniger"
        Me.weniger.Size = New System.Drawing.Size(373, 41)
        Me.weniger.TabIndex = 15
        Me.weniger.Text = "Je weniger Elemente angezeigt werden, desto schneller wird verschlüsselt / entsc" & _
            "hlüsselt."
        Me.weniger.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'benutzerdefiniert
        '
        Me.benutzerdefiniert.AutoSize = True
        Me.benutzerdefiniert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.benutzerdefiniert.Location = New System.Drawing.Point(4, 27)
        Me.benutzerdefiniert.Name = "benutzerdefiniert"
        Me.benutzerdefiniert.Size = New System.Drawing.Size(275, 20)
        Me.benutzerdefiniert.TabIndex = 21
        Me.benutzerdefiniert.Text = "Eigene Leistungskonfiguration verwenden"
        Me.benutzerdefiniert.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.benutzerdefiniert.UseVisualStyleBackColor = True
        '
        'ok_erweitert
        '
        Me.ok_erweitert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok_erweitert.Location = New System.Drawing.Point(170, 415)
        Me.ok_erweitert.Name = "ok_erweitert"
        Me.ok_erweitert.Size = New System.Drawing.Size(75, 23)
        Me.ok_erweitert.TabIndex = 14
        Me.ok_erweitert.Text = "OK"
        Me.ok_erweitert.UseVisualStyleBackColor = True
        '
        'Font1
        '
        Me.Font1.FontMustExist = True
        Me.Font1.MaxSize = 100
        Me.Font1.MinSize = 6
        '
        'ToolTip
        '
        Me.ToolTip.AutomaticDelay = 500000000
        Me.ToolTip.AutoPopDelay = 10000
        Me.ToolTip.InitialDelay = 2000
        Me.ToolTip.ReshowDelay = 100
        Me.ToolTip.ShowAlways = True
        Me.ToolTip.Tag = ""
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem7, Me.ToolStripMenuItem11, Me.cheatbox})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(447, 24)
        Me.MenuStrip1.TabIndex = 16
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.ToolTip.SetToolTip(Me.MenuStrip1, "Menüleiste:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hier können Sie z.B. zu den Optionen" & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "gelangen oder eine Information über" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "den Textlocker an" & _
                "zeigen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "___________________________________")
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6})
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(47, 20)
        Me.ToolStripMenuItem5.Text = "Datei"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = My.Resources.Resources.Datei_Beenden
        Me.ToolStripMenuItem6.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(135, 22)
        Me.ToolStripMenuItem6.Text = "Beenden"
        Me.ToolStripMenuItem6.ToolTipText = "Beenden:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Klicken Sie hier, um den Textlocker " & _
            "zu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "beenden und somit ggf. die Codierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "abzubrechen." & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "___________________________________"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10})
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(52, 20)
        Me.ToolStripMenuItem7.Text = "Extras"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Image = My.Resources.Resources.Extras_sicherheit2
        Me.ToolStripMenuItem8.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem8.Text = "Sicherheit..."
        Me.ToolStripMenuItem8.ToolTipText = "Sicherheit:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Klicken Sie hier, um sich über die Sic" & _
            "herheit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "der Codierung zu informieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "___________________________________"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = My.Resources.Resources.extras_credits1
        Me.ToolStripMenuItem9.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem9.Text = "Credits..."
        Me.ToolStripMenuItem9.ToolTipText = "Credits:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Klicken Sie hier, um sich die Credits d" & _
            "ieses" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Programms anzusehen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "___________________________________"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Image = My.Resources.Resources.extras_optionen
        Me.ToolStripMenuItem10.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem10.Text = "Optionen..."
        Me.ToolStripMenuItem10.ToolTipText = "Optionen:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn Sie hier klicken, gelangen Sie zu" & _
            " den" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Optionen, um z.B. dei Leistung zu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "konfigurieren." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "___________________________________"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12})
        Me.ToolStripMenuItem11.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(42, 20)
        Me.ToolStripMenuItem11.Text = "Hilfe"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Image = My.Resources.Resources.hilfe_info
        Me.ToolStripMenuItem12.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(224, 22)
        Me.ToolStripMenuItem12.Text = "Info über den Textlocker"
        Me.ToolStripMenuItem12.ToolTipText = "Info über den Textlocker:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Klicken Sie hier, " & _
            "um eine kleine Information" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "über die Version anzuzeigen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "___________________________________"
        '
        'cheatbox
        '
        Me.cheatbox.BackColor = System.Drawing.Color.Black
        Me.cheatbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cheatbox.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cheatbox.ForeColor = System.Drawing.Color.Lime
        Me.cheatbox.MaxLength = 20
        Me.cheatbox.Name = "cheatbox"
        Me.cheatbox.Size = New System.Drawing.Size(300, 20)
        Me.cheatbox.Text = "Activated"
        Me.cheatbox.ToolTipText = "ControlBox:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ja, sogar die ControlBox hat einen Tool" & _
            "tip!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "___________________________________"
        Me.cheatbox.Visible = False
        '
        'Credits
        '
        Me.Credits.Controls.Add(Me.TableLayoutPanel4)
        Me.Credits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Credits.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Credits.Location = New System.Drawing.Point(0, 0)
        Me.Credits.Name = "Credits"
        Me.Credits.Size = New System.Drawing.Size(447, 571)
        Me.Credits.TabIndex = 15
        Me.Credits.TabStop = False
        Me.Credits.Text = "Credits:"
        Me.Credits.Visible = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 450.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Panel6, 1, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 18)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 500.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(441, 550)
        Me.TableLayoutPanel4.TabIndex = 6
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.cr)
        Me.Panel6.Controls.Add(Me.ok_credits)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(-1, 28)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(444, 494)
        Me.Panel6.TabIndex = 5
        '
        'cr
        '
        Me.cr.BackColor = System.Drawing.Color.Black
        Me.cr.Cursor = System.Windows.Forms.Cursors.Cross
        Me.cr.Font = New System.Drawing.Font("Lucida Console", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cr.ForeColor = System.Drawing.Color.Lime
        Me.cr.Location = New System.Drawing.Point(4, 3)
        Me.cr.Multiline = True
        Me.cr.Name = "cr"
        Me.cr.ReadOnly = True
        Me.cr.Size = New System.Drawing.Size(435, 451)
        Me.cr.TabIndex = 6
        Me.cr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cr.WordWrap = False
        '
        'ok_credits
        '
        Me.ok_credits.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok_credits.Location = New System.Drawing.Point(357, 460)
        Me.ok_credits.Name = "ok_credits"
        Me.ok_credits.Size = New System.Drawing.Size(75, 23)
        Me.ok_credits.TabIndex = 0
        Me.ok_credits.Text = "OK"
        Me.ok_credits.UseVisualStyleBackColor = True
        '
        'ttt
        '
        Me.ttt.Interval = 10
        '
        'mini
        '
        Me.mini.Interval = 2000
        '
        'creditstimer
        '
        Me.creditstimer.Interval = 20
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 571)
        Me.Controls.Add(Me.seite1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.progbar)
        Me.Controls.Add(Me.Credits)
        Me.Controls.Add(Me.optionen)
        Me.Controls.Add(Me.sicherheit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(455, 600)
        Me.Name = "Form2"
        Me.Opacity = 0
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Textlocker"
        Me.entschluesselter_text.ResumeLayout(False)
        Me.entschluesselter_text.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.passwortbox.ResumeLayout(False)
        Me.passwortbox.PerformLayout()
        Me.codierung_waehlen.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.verschluesselter_text.ResumeLayout(False)
        Me.verschluesselter_text.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        CType(Me.animationsbild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.seite1.ResumeLayout(False)
        Me.sicherheit.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.optionen.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ansicht.ResumeLayout(False)
        Me.ansicht.PerformLayout()
        Me.panelleistung.ResumeLayout(False)
        Me.panelleistung.PerformLayout()
        CType(Me.leistung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_sichtbarkeit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.erwleistungskonfig.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Credits.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents input As System.Windows.Forms.TextBox
    Friend WithEvents verschlusseln As System.Windows.Forms.Button
    Friend WithEvents entschlusseln As System.Windows.Forms.Button
    Friend WithEvents progbar As System.Windows.Forms.ProgressBar
    Friend WithEvents passwortbox1 As System.Windows.Forms.TextBox
    Friend WithEvents zinput As System.Windows.Forms.TextBox
    Friend WithEvents entschluesselter_text As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents verschluesselter_text As System.Windows.Forms.GroupBox
    Friend WithEvents output As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents input_zeichen As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents output_zeichen As System.Windows.Forms.Label
    Friend WithEvents zoutput As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents prozentt As System.Windows.Forms.Label
    Friend WithEvents zeichent As System.Windows.Forms.Label
    Friend WithEvents tzeichen As System.Windows.Forms.Label
    Friend WithEvents tprozent As System.Windows.Forms.Label
    Friend WithEvents seite1 As System.Windows.Forms.GroupBox
    Friend WithEvents FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtrasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoÜberTextlockerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents passwortbox As System.Windows.Forms.GroupBox
    Friend WithEvents passwortklartext As System.Windows.Forms.CheckBox
    Friend WithEvents passwortwiederholen As System.Windows.Forms.Label
    Friend WithEvents passwortbox2 As System.Windows.Forms.TextBox
    Friend WithEvents codierung_waehlen As System.Windows.Forms.GroupBox
    Friend WithEvents normal_lock100 As System.Windows.Forms.RadioButton
    Friend WithEvents abbrechen As System.Windows.Forms.Button
    Friend WithEvents outputload As System.Windows.Forms.Button
    Friend WithEvents outputsave As System.Windows.Forms.Button
    Friend WithEvents inputload As System.Windows.Forms.Button
    Friend WithEvents inputsave As System.Windows.Forms.Button
    Friend WithEvents inputsavedialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents outputsavedialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents outputloaddialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents inputloaddialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pause As System.Windows.Forms.Button
    Friend WithEvents fortsetzen As System.Windows.Forms.Button
    Friend WithEvents zeit As System.Windows.Forms.Label
    Friend WithEvents tzeichensek As System.Windows.Forms.Label
    Friend WithEvents restdauer As System.Windows.Forms.Label
    Friend WithEvents trestdauer As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents welle As System.Windows.Forms.Label
    Friend WithEvents sicherheit_button As System.Windows.Forms.Button
    Friend WithEvents sicherheit As System.Windows.Forms.GroupBox
    Friend WithEvents ok_sicherheit As System.Windows.Forms.Button
    Friend WithEvents schick_email As System.Windows.Forms.Label
    Friend WithEvents versuches As System.Windows.Forms.Label
    Friend WithEvents nochniemand As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents optionen As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ok_optionen As System.Windows.Forms.Button
    Friend WithEvents ansicht As System.Windows.Forms.GroupBox
    Friend WithEvents taskbarbox As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBar_sichtbarkeit As System.Windows.Forms.TrackBar
    Friend WithEvents SicherheitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sichtbarkeit_des_fensters As System.Windows.Forms.Label
    Friend WithEvents pogr As System.Windows.Forms.CheckBox
    Friend WithEvents verwendetecodierung As System.Windows.Forms.Label
    Friend WithEvents Font1 As System.Windows.Forms.FontDialog
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents tooltipbox As System.Windows.Forms.CheckBox
    Friend WithEvents Credits As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ok_credits As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtrasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreditsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoÜberTextlockerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents animationsbild As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents umbruch As System.Windows.Forms.CheckBox
    Friend WithEvents erweitert As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents clb1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents leistung As System.Windows.Forms.TrackBar
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents erklarung As System.Windows.Forms.Label
    Friend WithEvents ok_erweitert As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents beispieltext As System.Windows.Forms.TextBox
    Friend WithEvents schriftart_waehlen As System.Windows.Forms.Button
    Friend WithEvents vordergrund As System.Windows.Forms.CheckBox
    Friend WithEvents text_in_zwischenablage As System.Windows.Forms.Button
    Friend WithEvents meintext As System.Windows.Forms.Label
    Friend WithEvents weniger As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents audiosignal As System.Windows.Forms.CheckBox
    Friend WithEvents benutzerdefiniert As System.Windows.Forms.CheckBox
    Friend WithEvents erwleistungskonfig As System.Windows.Forms.Panel
    Friend WithEvents panelleistung As System.Windows.Forms.Panel
    Friend WithEvents ttt As System.Windows.Forms.Timer
    Friend WithEvents Email_lock100 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents mini As System.Windows.Forms.Timer
    Friend WithEvents cheatbox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Strich1 As System.Windows.Forms.Panel
    Friend WithEvents cr As System.Windows.Forms.TextBox
    Friend WithEvents creditstimer As System.Windows.Forms.Timer

#End Region
End Class
