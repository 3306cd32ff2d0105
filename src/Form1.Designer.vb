<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.rtb_edytor = New System.Windows.Forms.RichTextBox()
        Me.b_wczytaj = New System.Windows.Forms.Button()
        Me.b_zapisz = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KonfiguracjaKablaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZamknijToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.b_zakoncz_pobieranie = New System.Windows.Forms.Button()
        Me.b_pobierz = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cb_port_wyslij = New System.Windows.Forms.ComboBox()
        Me.rtb_wyslij_informacje = New System.Windows.Forms.RichTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cb_specyfikacja = New System.Windows.Forms.ComboBox()
        Me.b_wyslij = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.b_wlasne_closeport = New System.Windows.Forms.Button()
        Me.b_wlasne_openport = New System.Windows.Forms.Button()
        Me.b_wlasne_wyslij = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cb_wlasne_comParityBits = New System.Windows.Forms.ComboBox()
        Me.cb_wlasne_comStopBit = New System.Windows.Forms.ComboBox()
        Me.cb_wlasne_comDataBits = New System.Windows.Forms.ComboBox()
        Me.cb_wlasne_comBaud = New System.Windows.Forms.ComboBox()
        Me.cb_wlasne_comportname = New System.Windows.Forms.ComboBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.b_clear = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.b_format = New System.Windows.Forms.Button()
        Me.b_copy = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtb_edytor
        '
        Me.rtb_edytor.Location = New System.Drawing.Point(454, 56)
        Me.rtb_edytor.Name = "rtb_edytor"
        Me.rtb_edytor.Size = New System.Drawing.Size(334, 351)
        Me.rtb_edytor.TabIndex = 0
        Me.rtb_edytor.Text = ""
        '
        'b_wczytaj
        '
        Me.b_wczytaj.BackColor = System.Drawing.Color.PaleGreen
        Me.b_wczytaj.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.b_wczytaj.Location = New System.Drawing.Point(0, 267)
        Me.b_wczytaj.Name = "b_wczytaj"
        Me.b_wczytaj.Size = New System.Drawing.Size(93, 42)
        Me.b_wczytaj.TabIndex = 1
        Me.b_wczytaj.Text = "Wczytaj"
        Me.ToolTip1.SetToolTip(Me.b_wczytaj, "Wczytuje plik do edytora")
        Me.b_wczytaj.UseVisualStyleBackColor = False
        '
        'b_zapisz
        '
        Me.b_zapisz.BackColor = System.Drawing.Color.LightSalmon
        Me.b_zapisz.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.b_zapisz.Location = New System.Drawing.Point(0, 309)
        Me.b_zapisz.Name = "b_zapisz"
        Me.b_zapisz.Size = New System.Drawing.Size(93, 42)
        Me.b_zapisz.TabIndex = 2
        Me.b_zapisz.Text = "Zapisz"
        Me.ToolTip1.SetToolTip(Me.b_zapisz, "Zapisuję zawartość edytora do pliku")
        Me.b_zapisz.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgramToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(885, 28)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ProgramToolStripMenuItem
        '
        Me.ProgramToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KonfiguracjaKablaToolStripMenuItem, Me.AutorToolStripMenuItem, Me.ToolStripSeparator1, Me.ZamknijToolStripMenuItem})
        Me.ProgramToolStripMenuItem.Name = "ProgramToolStripMenuItem"
        Me.ProgramToolStripMenuItem.Size = New System.Drawing.Size(78, 24)
        Me.ProgramToolStripMenuItem.Text = "Program"
        '
        'KonfiguracjaKablaToolStripMenuItem
        '
        Me.KonfiguracjaKablaToolStripMenuItem.Name = "KonfiguracjaKablaToolStripMenuItem"
        Me.KonfiguracjaKablaToolStripMenuItem.Size = New System.Drawing.Size(216, 26)
        Me.KonfiguracjaKablaToolStripMenuItem.Text = "Konfiguracja Kabla"
        '
        'AutorToolStripMenuItem
        '
        Me.AutorToolStripMenuItem.Name = "AutorToolStripMenuItem"
        Me.AutorToolStripMenuItem.Size = New System.Drawing.Size(216, 26)
        Me.AutorToolStripMenuItem.Text = "O programie"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(213, 6)
        '
        'ZamknijToolStripMenuItem
        '
        Me.ZamknijToolStripMenuItem.Name = "ZamknijToolStripMenuItem"
        Me.ZamknijToolStripMenuItem.Size = New System.Drawing.Size(216, 26)
        Me.ZamknijToolStripMenuItem.Text = "Zamknij"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(0, 31)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(452, 386)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.b_zakoncz_pobieranie)
        Me.TabPage1.Controls.Add(Me.b_pobierz)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.cb_port_wyslij)
        Me.TabPage1.Controls.Add(Me.rtb_wyslij_informacje)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.cb_specyfikacja)
        Me.TabPage1.Controls.Add(Me.b_wyslij)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(444, 357)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Wyślij/Pobierz"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'b_zakoncz_pobieranie
        '
        Me.b_zakoncz_pobieranie.Location = New System.Drawing.Point(221, 309)
        Me.b_zakoncz_pobieranie.Name = "b_zakoncz_pobieranie"
        Me.b_zakoncz_pobieranie.Size = New System.Drawing.Size(214, 42)
        Me.b_zakoncz_pobieranie.TabIndex = 8
        Me.b_zakoncz_pobieranie.Text = "Zakoncz Pobieranie"
        Me.b_zakoncz_pobieranie.UseVisualStyleBackColor = True
        '
        'b_pobierz
        '
        Me.b_pobierz.Location = New System.Drawing.Point(221, 309)
        Me.b_pobierz.Name = "b_pobierz"
        Me.b_pobierz.Size = New System.Drawing.Size(214, 42)
        Me.b_pobierz.TabIndex = 7
        Me.b_pobierz.Text = "Pobierz"
        Me.b_pobierz.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 53)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 17)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Port COM"
        '
        'cb_port_wyslij
        '
        Me.cb_port_wyslij.FormattingEnabled = True
        Me.cb_port_wyslij.Location = New System.Drawing.Point(6, 76)
        Me.cb_port_wyslij.Name = "cb_port_wyslij"
        Me.cb_port_wyslij.Size = New System.Drawing.Size(429, 24)
        Me.cb_port_wyslij.TabIndex = 5
        '
        'rtb_wyslij_informacje
        '
        Me.rtb_wyslij_informacje.Location = New System.Drawing.Point(11, 123)
        Me.rtb_wyslij_informacje.Name = "rtb_wyslij_informacje"
        Me.rtb_wyslij_informacje.ReadOnly = True
        Me.rtb_wyslij_informacje.Size = New System.Drawing.Size(425, 180)
        Me.rtb_wyslij_informacje.TabIndex = 4
        Me.rtb_wyslij_informacje.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Inforamcje:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Specyfikacja"
        '
        'cb_specyfikacja
        '
        Me.cb_specyfikacja.FormattingEnabled = True
        Me.cb_specyfikacja.Items.AddRange(New Object() {"SPINNER TC77", "HiT8S"})
        Me.cb_specyfikacja.Location = New System.Drawing.Point(6, 23)
        Me.cb_specyfikacja.Name = "cb_specyfikacja"
        Me.cb_specyfikacja.Size = New System.Drawing.Size(430, 24)
        Me.cb_specyfikacja.TabIndex = 1
        '
        'b_wyslij
        '
        Me.b_wyslij.Location = New System.Drawing.Point(6, 309)
        Me.b_wyslij.Name = "b_wyslij"
        Me.b_wyslij.Size = New System.Drawing.Size(214, 42)
        Me.b_wyslij.TabIndex = 0
        Me.b_wyslij.Text = "Wyslij"
        Me.b_wyslij.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.RichTextBox1)
        Me.TabPage3.Controls.Add(Me.ProgressBar1)
        Me.TabPage3.Controls.Add(Me.b_wlasne_closeport)
        Me.TabPage3.Controls.Add(Me.b_wlasne_openport)
        Me.TabPage3.Controls.Add(Me.b_wlasne_wyslij)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.cb_wlasne_comParityBits)
        Me.TabPage3.Controls.Add(Me.cb_wlasne_comStopBit)
        Me.TabPage3.Controls.Add(Me.cb_wlasne_comDataBits)
        Me.TabPage3.Controls.Add(Me.cb_wlasne_comBaud)
        Me.TabPage3.Controls.Add(Me.cb_wlasne_comportname)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(444, 357)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Własne"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 185)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(426, 166)
        Me.RichTextBox1.TabIndex = 15
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 162)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(426, 16)
        Me.ProgressBar1.TabIndex = 14
        '
        'b_wlasne_closeport
        '
        Me.b_wlasne_closeport.Location = New System.Drawing.Point(343, 127)
        Me.b_wlasne_closeport.Name = "b_wlasne_closeport"
        Me.b_wlasne_closeport.Size = New System.Drawing.Size(95, 29)
        Me.b_wlasne_closeport.TabIndex = 13
        Me.b_wlasne_closeport.Text = "Zamknij port"
        Me.b_wlasne_closeport.UseVisualStyleBackColor = True
        '
        'b_wlasne_openport
        '
        Me.b_wlasne_openport.Location = New System.Drawing.Point(236, 127)
        Me.b_wlasne_openport.Name = "b_wlasne_openport"
        Me.b_wlasne_openport.Size = New System.Drawing.Size(101, 29)
        Me.b_wlasne_openport.TabIndex = 12
        Me.b_wlasne_openport.Text = "Otwórz port"
        Me.b_wlasne_openport.UseVisualStyleBackColor = True
        '
        'b_wlasne_wyslij
        '
        Me.b_wlasne_wyslij.Location = New System.Drawing.Point(236, 6)
        Me.b_wlasne_wyslij.Name = "b_wlasne_wyslij"
        Me.b_wlasne_wyslij.Size = New System.Drawing.Size(202, 115)
        Me.b_wlasne_wyslij.TabIndex = 10
        Me.b_wlasne_wyslij.Text = "Wyślij"
        Me.b_wlasne_wyslij.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 133)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 17)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "PARITY BITS"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 103)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 17)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "STOP BIT"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 17)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "DATA BITS"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 17)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "BAUD RATE"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 17)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "COM PORT"
        '
        'cb_wlasne_comParityBits
        '
        Me.cb_wlasne_comParityBits.FormattingEnabled = True
        Me.cb_wlasne_comParityBits.Items.AddRange(New Object() {"NONE", "ODD", "EVEN"})
        Me.cb_wlasne_comParityBits.Location = New System.Drawing.Point(109, 126)
        Me.cb_wlasne_comParityBits.Name = "cb_wlasne_comParityBits"
        Me.cb_wlasne_comParityBits.Size = New System.Drawing.Size(121, 24)
        Me.cb_wlasne_comParityBits.TabIndex = 4
        '
        'cb_wlasne_comStopBit
        '
        Me.cb_wlasne_comStopBit.FormattingEnabled = True
        Me.cb_wlasne_comStopBit.Items.AddRange(New Object() {"1", "2"})
        Me.cb_wlasne_comStopBit.Location = New System.Drawing.Point(109, 96)
        Me.cb_wlasne_comStopBit.Name = "cb_wlasne_comStopBit"
        Me.cb_wlasne_comStopBit.Size = New System.Drawing.Size(121, 24)
        Me.cb_wlasne_comStopBit.TabIndex = 3
        '
        'cb_wlasne_comDataBits
        '
        Me.cb_wlasne_comDataBits.FormattingEnabled = True
        Me.cb_wlasne_comDataBits.Items.AddRange(New Object() {"6", "7", "8"})
        Me.cb_wlasne_comDataBits.Location = New System.Drawing.Point(109, 66)
        Me.cb_wlasne_comDataBits.Name = "cb_wlasne_comDataBits"
        Me.cb_wlasne_comDataBits.Size = New System.Drawing.Size(121, 24)
        Me.cb_wlasne_comDataBits.TabIndex = 2
        '
        'cb_wlasne_comBaud
        '
        Me.cb_wlasne_comBaud.FormattingEnabled = True
        Me.cb_wlasne_comBaud.Items.AddRange(New Object() {"2400", "4800", "9600"})
        Me.cb_wlasne_comBaud.Location = New System.Drawing.Point(109, 36)
        Me.cb_wlasne_comBaud.Name = "cb_wlasne_comBaud"
        Me.cb_wlasne_comBaud.Size = New System.Drawing.Size(121, 24)
        Me.cb_wlasne_comBaud.TabIndex = 1
        '
        'cb_wlasne_comportname
        '
        Me.cb_wlasne_comportname.FormattingEnabled = True
        Me.cb_wlasne_comportname.Location = New System.Drawing.Point(109, 6)
        Me.cb_wlasne_comportname.Name = "cb_wlasne_comportname"
        Me.cb_wlasne_comportname.Size = New System.Drawing.Size(121, 24)
        Me.cb_wlasne_comportname.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(455, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Edytor"
        Me.ToolTip1.SetToolTip(Me.Label3, "Pozwala zobaczyć wysyłany/pobieramy tekst")
        '
        'b_clear
        '
        Me.b_clear.Dock = System.Windows.Forms.DockStyle.Top
        Me.b_clear.Location = New System.Drawing.Point(0, 0)
        Me.b_clear.Name = "b_clear"
        Me.b_clear.Size = New System.Drawing.Size(93, 35)
        Me.b_clear.TabIndex = 6
        Me.b_clear.Text = "Wyczyść"
        Me.ToolTip1.SetToolTip(Me.b_clear, "Usuwa cały tekst z edytora")
        Me.b_clear.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(794, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 17)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Edycja"
        Me.ToolTip1.SetToolTip(Me.Label2, "Pozwala zobaczyć wysyłany/pobieramy tekst")
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.b_copy)
        Me.Panel2.Controls.Add(Me.b_format)
        Me.Panel2.Controls.Add(Me.b_clear)
        Me.Panel2.Controls.Add(Me.b_wczytaj)
        Me.Panel2.Controls.Add(Me.b_zapisz)
        Me.Panel2.Location = New System.Drawing.Point(792, 56)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(93, 351)
        Me.Panel2.TabIndex = 9
        '
        'b_format
        '
        Me.b_format.BackColor = System.Drawing.Color.LightGray
        Me.b_format.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.b_format.Dock = System.Windows.Forms.DockStyle.Top
        Me.b_format.Location = New System.Drawing.Point(0, 35)
        Me.b_format.Name = "b_format"
        Me.b_format.Size = New System.Drawing.Size(93, 35)
        Me.b_format.TabIndex = 7
        Me.b_format.Text = "Formatuj"
        Me.ToolTip1.SetToolTip(Me.b_format, "Usuwa znaki z poza tabeli ASCII")
        Me.b_format.UseVisualStyleBackColor = False
        '
        'b_copy
        '
        Me.b_copy.Dock = System.Windows.Forms.DockStyle.Top
        Me.b_copy.Location = New System.Drawing.Point(0, 70)
        Me.b_copy.Name = "b_copy"
        Me.b_copy.Size = New System.Drawing.Size(93, 35)
        Me.b_copy.TabIndex = 8
        Me.b_copy.Text = "Kopiuj"
        Me.ToolTip1.SetToolTip(Me.b_copy, "Kopiuje cały tekst edytora")
        Me.b_copy.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(885, 413)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.rtb_edytor)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "EASY DNC"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents rtb_edytor As RichTextBox
    Friend WithEvents b_wczytaj As Button
    Friend WithEvents b_zapisz As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ProgramToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AutorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ZamknijToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents Label1 As Label
    Friend WithEvents cb_specyfikacja As ComboBox
    Friend WithEvents b_wyslij As Button
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents rtb_wyslij_informacje As RichTextBox
    Friend WithEvents cb_port_wyslij As ComboBox
    Friend WithEvents SerialPort1 As IO.Ports.SerialPort
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents cb_wlasne_comParityBits As ComboBox
    Friend WithEvents cb_wlasne_comStopBit As ComboBox
    Friend WithEvents cb_wlasne_comDataBits As ComboBox
    Friend WithEvents cb_wlasne_comBaud As ComboBox
    Friend WithEvents cb_wlasne_comportname As ComboBox
    Friend WithEvents b_wlasne_wyslij As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents b_wlasne_closeport As Button
    Friend WithEvents b_wlasne_openport As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents KonfiguracjaKablaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents b_pobierz As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents b_zakoncz_pobieranie As Button
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents b_clear As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents b_format As Button
    Friend WithEvents b_copy As Button
End Class
