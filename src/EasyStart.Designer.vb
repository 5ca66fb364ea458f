<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EasyStart
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    'Only the properties that matter are set: location, size, text and ranges.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.btnS01 = New System.Windows.Forms.Button()
        Me.btnS02 = New System.Windows.Forms.Button()
        Me.btnS03 = New System.Windows.Forms.Button()
        Me.btnS04 = New System.Windows.Forms.Button()
        Me.btnS05 = New System.Windows.Forms.Button()
        Me.btnS06 = New System.Windows.Forms.Button()
        Me.btnS07 = New System.Windows.Forms.Button()
        Me.btnS08 = New System.Windows.Forms.Button()
        Me.btnS09 = New System.Windows.Forms.Button()
        Me.btnS10 = New System.Windows.Forms.Button()
        Me.btnP01 = New System.Windows.Forms.Button()
        Me.btnP02 = New System.Windows.Forms.Button()
        Me.btnP03 = New System.Windows.Forms.Button()
        Me.btnP04 = New System.Windows.Forms.Button()
        Me.btnP05 = New System.Windows.Forms.Button()
        Me.btnP06 = New System.Windows.Forms.Button()
        Me.btnP07 = New System.Windows.Forms.Button()
        Me.btnP08 = New System.Windows.Forms.Button()
        Me.btnP09 = New System.Windows.Forms.Button()
        Me.btnP10 = New System.Windows.Forms.Button()
        Me.lbNazev = New System.Windows.Forms.Label()
        Me.PictBox = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbHod = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbSta = New System.Windows.Forms.Label()
        Me.tbText = New System.Windows.Forms.TextBox()
        Me.btnstart = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbQuickBox = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tbNaz = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tbEcil = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tbEpic = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tbEhod = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tbEpop = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.lbEstav = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.label11 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.eds01 = New System.Windows.Forms.TextBox()
        Me.eds02 = New System.Windows.Forms.TextBox()
        Me.eds03 = New System.Windows.Forms.TextBox()
        Me.eds04 = New System.Windows.Forms.TextBox()
        Me.eds05 = New System.Windows.Forms.TextBox()
        Me.eds06 = New System.Windows.Forms.TextBox()
        Me.eds07 = New System.Windows.Forms.TextBox()
        Me.eds08 = New System.Windows.Forms.TextBox()
        Me.eds09 = New System.Windows.Forms.TextBox()
        Me.eds10 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbVerze = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        'TabControl1
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.TabControl1)
        'TabPage1
        Me.TabPage1.Text = "Spouštěč"
        Me.TabControl1.TabPages.Add(Me.TabPage1)
        'TabPage2
        Me.TabPage2.Text = "Rychlé spuštění"
        Me.TabControl1.TabPages.Add(Me.TabPage2)
        'TabPage3
        Me.TabPage3.Text = "Editor"
        Me.TabControl1.TabPages.Add(Me.TabPage3)
        'TabPage6
        Me.TabPage6.Text = "Umístění"
        Me.TabControl1.TabPages.Add(Me.TabPage6)
        'TabPage4
        Me.TabPage4.Text = "Nastavení"
        Me.TabControl1.TabPages.Add(Me.TabPage4)
        'TabPage5
        Me.TabPage5.Text = "Nápověda"
        Me.TabControl1.TabPages.Add(Me.TabPage5)
        'btnS01
        Me.btnS01.BackColor = System.Drawing.Color.Transparent
        Me.btnS01.Location = New System.Drawing.Point(6, 6)
        Me.btnS01.Size = New System.Drawing.Size(110, 34)
        Me.TabPage1.Controls.Add(Me.btnS01)
        'btnS02
        Me.btnS02.BackColor = System.Drawing.Color.Transparent
        Me.btnS02.Location = New System.Drawing.Point(6, 46)
        Me.btnS02.Size = New System.Drawing.Size(110, 34)
        Me.TabPage1.Controls.Add(Me.btnS02)
        'btnS03
        Me.btnS03.BackColor = System.Drawing.Color.Transparent
        Me.btnS03.Location = New System.Drawing.Point(6, 86)
        Me.btnS03.Size = New System.Drawing.Size(110, 34)
        Me.TabPage1.Controls.Add(Me.btnS03)
        'btnS04
        Me.btnS04.BackColor = System.Drawing.Color.Transparent
        Me.btnS04.Location = New System.Drawing.Point(6, 126)
        Me.btnS04.Size = New System.Drawing.Size(110, 34)
        Me.TabPage1.Controls.Add(Me.btnS04)
        'btnS05
        Me.btnS05.BackColor = System.Drawing.Color.Transparent
        Me.btnS05.Location = New System.Drawing.Point(6, 166)
        Me.btnS05.Size = New System.Drawing.Size(110, 34)
        Me.TabPage1.Controls.Add(Me.btnS05)
        'btnS06
        Me.btnS06.BackColor = System.Drawing.Color.Transparent
        Me.btnS06.Location = New System.Drawing.Point(6, 206)
        Me.btnS06.Size = New System.Drawing.Size(110, 34)
        Me.TabPage1.Controls.Add(Me.btnS06)
        'btnS07
        Me.btnS07.BackColor = System.Drawing.Color.Transparent
        Me.btnS07.Location = New System.Drawing.Point(6, 246)
        Me.btnS07.Size = New System.Drawing.Size(110, 34)
        Me.TabPage1.Controls.Add(Me.btnS07)
        'btnS08
        Me.btnS08.BackColor = System.Drawing.Color.Transparent
        Me.btnS08.Location = New System.Drawing.Point(6, 286)
        Me.btnS08.Size = New System.Drawing.Size(110, 34)
        Me.TabPage1.Controls.Add(Me.btnS08)
        'btnS09
        Me.btnS09.BackColor = System.Drawing.Color.Transparent
        Me.btnS09.Location = New System.Drawing.Point(6, 326)
        Me.btnS09.Size = New System.Drawing.Size(110, 34)
        Me.TabPage1.Controls.Add(Me.btnS09)
        'btnS10
        Me.btnS10.BackColor = System.Drawing.Color.Transparent
        Me.btnS10.Location = New System.Drawing.Point(6, 366)
        Me.btnS10.Size = New System.Drawing.Size(110, 34)
        Me.TabPage1.Controls.Add(Me.btnS10)
        'btnP01
        Me.btnP01.BackColor = System.Drawing.Color.Transparent
        Me.btnP01.Location = New System.Drawing.Point(122, 6)
        Me.btnP01.Size = New System.Drawing.Size(150, 34)
        Me.TabPage1.Controls.Add(Me.btnP01)
        'btnP02
        Me.btnP02.BackColor = System.Drawing.Color.Transparent
        Me.btnP02.Location = New System.Drawing.Point(122, 46)
        Me.btnP02.Size = New System.Drawing.Size(150, 34)
        Me.TabPage1.Controls.Add(Me.btnP02)
        'btnP03
        Me.btnP03.BackColor = System.Drawing.Color.Transparent
        Me.btnP03.Location = New System.Drawing.Point(122, 86)
        Me.btnP03.Size = New System.Drawing.Size(150, 34)
        Me.TabPage1.Controls.Add(Me.btnP03)
        'btnP04
        Me.btnP04.BackColor = System.Drawing.Color.Transparent
        Me.btnP04.Location = New System.Drawing.Point(122, 126)
        Me.btnP04.Size = New System.Drawing.Size(150, 34)
        Me.TabPage1.Controls.Add(Me.btnP04)
        'btnP05
        Me.btnP05.BackColor = System.Drawing.Color.Transparent
        Me.btnP05.Location = New System.Drawing.Point(122, 166)
        Me.btnP05.Size = New System.Drawing.Size(150, 34)
        Me.TabPage1.Controls.Add(Me.btnP05)
        'btnP06
        Me.btnP06.BackColor = System.Drawing.Color.Transparent
        Me.btnP06.Location = New System.Drawing.Point(122, 206)
        Me.btnP06.Size = New System.Drawing.Size(150, 34)
        Me.TabPage1.Controls.Add(Me.btnP06)
        'btnP07
        Me.btnP07.BackColor = System.Drawing.Color.Transparent
        Me.btnP07.Location = New System.Drawing.Point(122, 246)
        Me.btnP07.Size = New System.Drawing.Size(150, 34)
        Me.TabPage1.Controls.Add(Me.btnP07)
        'btnP08
        Me.btnP08.BackColor = System.Drawing.Color.Transparent
        Me.btnP08.Location = New System.Drawing.Point(122, 286)
        Me.btnP08.Size = New System.Drawing.Size(150, 34)
        Me.TabPage1.Controls.Add(Me.btnP08)
        'btnP09
        Me.btnP09.BackColor = System.Drawing.Color.Transparent
        Me.btnP09.Location = New System.Drawing.Point(122, 326)
        Me.btnP09.Size = New System.Drawing.Size(150, 34)
        Me.TabPage1.Controls.Add(Me.btnP09)
        'btnP10
        Me.btnP10.BackColor = System.Drawing.Color.Transparent
        Me.btnP10.Location = New System.Drawing.Point(122, 366)
        Me.btnP10.Size = New System.Drawing.Size(150, 34)
        Me.TabPage1.Controls.Add(Me.btnP10)
        'lbNazev
        Me.lbNazev.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lbNazev.Location = New System.Drawing.Point(290, 10)
        Me.lbNazev.Size = New System.Drawing.Size(420, 28)
        Me.TabPage1.Controls.Add(Me.lbNazev)
        'PictBox
        Me.PictBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictBox.Location = New System.Drawing.Point(290, 45)
        Me.PictBox.Size = New System.Drawing.Size(200, 150)
        Me.TabPage1.Controls.Add(Me.PictBox)
        'Label12
        Me.Label12.Location = New System.Drawing.Point(500, 50)
        Me.Label12.Size = New System.Drawing.Size(80, 20)
        Me.Label12.Text = "Hodnocení:"
        Me.TabPage1.Controls.Add(Me.Label12)
        'lbHod
        Me.lbHod.Location = New System.Drawing.Point(580, 50)
        Me.lbHod.Size = New System.Drawing.Size(130, 40)
        Me.TabPage1.Controls.Add(Me.lbHod)
        'Label13
        Me.Label13.Location = New System.Drawing.Point(500, 95)
        Me.Label13.Size = New System.Drawing.Size(80, 20)
        Me.Label13.Text = "Spuštěno:"
        Me.TabPage1.Controls.Add(Me.Label13)
        'lbSta
        Me.lbSta.Location = New System.Drawing.Point(580, 95)
        Me.lbSta.Size = New System.Drawing.Size(130, 20)
        Me.TabPage1.Controls.Add(Me.lbSta)
        'tbText
        Me.tbText.Multiline = True
        Me.tbText.ReadOnly = True
        Me.tbText.Location = New System.Drawing.Point(290, 205)
        Me.tbText.Size = New System.Drawing.Size(420, 160)
        Me.TabPage1.Controls.Add(Me.tbText)
        'btnstart
        Me.btnstart.Location = New System.Drawing.Point(290, 375)
        Me.btnstart.Size = New System.Drawing.Size(420, 40)
        Me.btnstart.Text = "Spustit"
        Me.TabPage1.Controls.Add(Me.btnstart)
        'Label14
        Me.Label14.Location = New System.Drawing.Point(20, 22)
        Me.Label14.Size = New System.Drawing.Size(140, 20)
        Me.Label14.Text = "Naposledy spuštěno:"
        Me.TabPage2.Controls.Add(Me.Label14)
        'Label10
        Me.Label10.Location = New System.Drawing.Point(160, 22)
        Me.Label10.Size = New System.Drawing.Size(300, 20)
        Me.TabPage2.Controls.Add(Me.Label10)
        'Button6
        Me.Button6.Location = New System.Drawing.Point(470, 15)
        Me.Button6.Size = New System.Drawing.Size(150, 30)
        Me.Button6.Text = "Spustit znovu"
        Me.TabPage2.Controls.Add(Me.Button6)
        'Label15
        Me.Label15.Location = New System.Drawing.Point(20, 80)
        Me.Label15.Size = New System.Drawing.Size(400, 20)
        Me.Label15.Text = "Rychlé spuštění: napište název hry"
        Me.TabPage2.Controls.Add(Me.Label15)
        'tbQuickBox
        Me.tbQuickBox.Location = New System.Drawing.Point(20, 105)
        Me.tbQuickBox.Size = New System.Drawing.Size(400, 20)
        Me.TabPage2.Controls.Add(Me.tbQuickBox)
        'ProgressBar1
        Me.ProgressBar1.Location = New System.Drawing.Point(20, 140)
        Me.ProgressBar1.Size = New System.Drawing.Size(400, 23)
        Me.TabPage2.Controls.Add(Me.ProgressBar1)
        'Label8
        Me.Label8.Location = New System.Drawing.Point(20, 170)
        Me.Label8.Size = New System.Drawing.Size(400, 20)
        Me.TabPage2.Controls.Add(Me.Label8)
        'Label16
        Me.Label16.Location = New System.Drawing.Point(20, 20)
        Me.Label16.Size = New System.Drawing.Size(110, 20)
        Me.Label16.Text = "Název:"
        Me.TabPage3.Controls.Add(Me.Label16)
        'tbNaz
        Me.tbNaz.Location = New System.Drawing.Point(140, 17)
        Me.tbNaz.Size = New System.Drawing.Size(300, 20)
        Me.TabPage3.Controls.Add(Me.tbNaz)
        'Label17
        Me.Label17.Location = New System.Drawing.Point(20, 55)
        Me.Label17.Size = New System.Drawing.Size(110, 20)
        Me.Label17.Text = "Cíl:"
        Me.TabPage3.Controls.Add(Me.Label17)
        'tbEcil
        Me.tbEcil.Location = New System.Drawing.Point(140, 52)
        Me.tbEcil.Size = New System.Drawing.Size(300, 20)
        Me.TabPage3.Controls.Add(Me.tbEcil)
        'Label18
        Me.Label18.Location = New System.Drawing.Point(20, 90)
        Me.Label18.Size = New System.Drawing.Size(110, 20)
        Me.Label18.Text = "Obrázek:"
        Me.TabPage3.Controls.Add(Me.Label18)
        'tbEpic
        Me.tbEpic.Location = New System.Drawing.Point(140, 87)
        Me.tbEpic.Size = New System.Drawing.Size(300, 20)
        Me.TabPage3.Controls.Add(Me.tbEpic)
        'Label19
        Me.Label19.Location = New System.Drawing.Point(20, 125)
        Me.Label19.Size = New System.Drawing.Size(110, 20)
        Me.Label19.Text = "Hodnocení:"
        Me.TabPage3.Controls.Add(Me.Label19)
        'tbEhod
        Me.tbEhod.Location = New System.Drawing.Point(140, 122)
        Me.tbEhod.Size = New System.Drawing.Size(300, 20)
        Me.TabPage3.Controls.Add(Me.tbEhod)
        'Label20
        Me.Label20.Location = New System.Drawing.Point(20, 160)
        Me.Label20.Size = New System.Drawing.Size(110, 20)
        Me.Label20.Text = "Popis:"
        Me.TabPage3.Controls.Add(Me.Label20)
        'tbEpop
        Me.tbEpop.Multiline = True
        Me.tbEpop.Location = New System.Drawing.Point(140, 157)
        Me.tbEpop.Size = New System.Drawing.Size(300, 120)
        Me.TabPage3.Controls.Add(Me.tbEpop)
        'Button3
        Me.Button3.Location = New System.Drawing.Point(450, 50)
        Me.Button3.Size = New System.Drawing.Size(40, 24)
        Me.Button3.Text = "..."
        Me.TabPage3.Controls.Add(Me.Button3)
        'Button4
        Me.Button4.Location = New System.Drawing.Point(450, 85)
        Me.Button4.Size = New System.Drawing.Size(40, 24)
        Me.Button4.Text = "..."
        Me.TabPage3.Controls.Add(Me.Button4)
        'lbEstav
        Me.lbEstav.Location = New System.Drawing.Point(140, 305)
        Me.lbEstav.Size = New System.Drawing.Size(560, 70)
        Me.lbEstav.Text = "..."
        Me.TabPage3.Controls.Add(Me.lbEstav)
        'Button5
        Me.Button5.Location = New System.Drawing.Point(140, 380)
        Me.Button5.Size = New System.Drawing.Size(150, 30)
        Me.Button5.Text = "Uložit"
        Me.TabPage3.Controls.Add(Me.Button5)
        'Label21
        Me.Label21.Location = New System.Drawing.Point(20, 20)
        Me.Label21.Size = New System.Drawing.Size(110, 20)
        Me.Label21.Text = "Název hry:"
        Me.TabPage6.Controls.Add(Me.Label21)
        'TextBox1
        Me.TextBox1.Location = New System.Drawing.Point(140, 17)
        Me.TextBox1.Size = New System.Drawing.Size(250, 20)
        Me.TabPage6.Controls.Add(Me.TextBox1)
        'label11
        Me.label11.Location = New System.Drawing.Point(400, 20)
        Me.label11.Size = New System.Drawing.Size(200, 20)
        Me.label11.Text = "..."
        Me.TabPage6.Controls.Add(Me.label11)
        'Label23
        Me.Label23.Location = New System.Drawing.Point(20, 55)
        Me.Label23.Size = New System.Drawing.Size(110, 20)
        Me.Label23.Text = "Sekce:"
        Me.TabPage6.Controls.Add(Me.Label23)
        'NumericUpDown1
        Me.NumericUpDown1.Minimum = New Decimal(1)
        Me.NumericUpDown1.Maximum = New Decimal(10)
        Me.NumericUpDown1.Location = New System.Drawing.Point(140, 52)
        Me.NumericUpDown1.Size = New System.Drawing.Size(60, 20)
        Me.TabPage6.Controls.Add(Me.NumericUpDown1)
        'Label9
        Me.Label9.Location = New System.Drawing.Point(20, 90)
        Me.Label9.Size = New System.Drawing.Size(110, 20)
        Me.Label9.Text = "Pozice:"
        Me.TabPage6.Controls.Add(Me.Label9)
        'NumericUpDown2
        Me.NumericUpDown2.Minimum = New Decimal(1)
        Me.NumericUpDown2.Maximum = New Decimal(10)
        Me.NumericUpDown2.Location = New System.Drawing.Point(140, 87)
        Me.NumericUpDown2.Size = New System.Drawing.Size(60, 20)
        Me.TabPage6.Controls.Add(Me.NumericUpDown2)
        'GroupBox4
        Me.GroupBox4.Location = New System.Drawing.Point(220, 50)
        Me.GroupBox4.Size = New System.Drawing.Size(250, 60)
        Me.GroupBox4.Text = "Na pozici je nyní"
        Me.TabPage6.Controls.Add(Me.GroupBox4)
        'Label22
        Me.Label22.Location = New System.Drawing.Point(10, 25)
        Me.Label22.Size = New System.Drawing.Size(230, 20)
        Me.Label22.Text = "-"
        Me.GroupBox4.Controls.Add(Me.Label22)
        'Button2
        Me.Button2.Location = New System.Drawing.Point(140, 125)
        Me.Button2.Size = New System.Drawing.Size(150, 30)
        Me.Button2.Text = "Umístit"
        Me.TabPage6.Controls.Add(Me.Button2)
        'GroupBox1
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Size = New System.Drawing.Size(300, 380)
        Me.GroupBox1.Text = "Názvy sekcí"
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        'eds01
        Me.eds01.Location = New System.Drawing.Point(10, 20)
        Me.eds01.Size = New System.Drawing.Size(280, 20)
        Me.GroupBox1.Controls.Add(Me.eds01)
        'eds02
        Me.eds02.Location = New System.Drawing.Point(10, 50)
        Me.eds02.Size = New System.Drawing.Size(280, 20)
        Me.GroupBox1.Controls.Add(Me.eds02)
        'eds03
        Me.eds03.Location = New System.Drawing.Point(10, 80)
        Me.eds03.Size = New System.Drawing.Size(280, 20)
        Me.GroupBox1.Controls.Add(Me.eds03)
        'eds04
        Me.eds04.Location = New System.Drawing.Point(10, 110)
        Me.eds04.Size = New System.Drawing.Size(280, 20)
        Me.GroupBox1.Controls.Add(Me.eds04)
        'eds05
        Me.eds05.Location = New System.Drawing.Point(10, 140)
        Me.eds05.Size = New System.Drawing.Size(280, 20)
        Me.GroupBox1.Controls.Add(Me.eds05)
        'eds06
        Me.eds06.Location = New System.Drawing.Point(10, 170)
        Me.eds06.Size = New System.Drawing.Size(280, 20)
        Me.GroupBox1.Controls.Add(Me.eds06)
        'eds07
        Me.eds07.Location = New System.Drawing.Point(10, 200)
        Me.eds07.Size = New System.Drawing.Size(280, 20)
        Me.GroupBox1.Controls.Add(Me.eds07)
        'eds08
        Me.eds08.Location = New System.Drawing.Point(10, 230)
        Me.eds08.Size = New System.Drawing.Size(280, 20)
        Me.GroupBox1.Controls.Add(Me.eds08)
        'eds09
        Me.eds09.Location = New System.Drawing.Point(10, 260)
        Me.eds09.Size = New System.Drawing.Size(280, 20)
        Me.GroupBox1.Controls.Add(Me.eds09)
        'eds10
        Me.eds10.Location = New System.Drawing.Point(10, 290)
        Me.eds10.Size = New System.Drawing.Size(280, 20)
        Me.GroupBox1.Controls.Add(Me.eds10)
        'Button7
        Me.Button7.Location = New System.Drawing.Point(10, 330)
        Me.Button7.Size = New System.Drawing.Size(135, 30)
        Me.Button7.Text = "Načíst"
        Me.GroupBox1.Controls.Add(Me.Button7)
        'Button8
        Me.Button8.Location = New System.Drawing.Point(155, 330)
        Me.Button8.Size = New System.Drawing.Size(135, 30)
        Me.Button8.Text = "Uložit"
        Me.GroupBox1.Controls.Add(Me.Button8)
        'CheckBox1
        Me.CheckBox1.Location = New System.Drawing.Point(320, 10)
        Me.CheckBox1.Size = New System.Drawing.Size(250, 24)
        Me.CheckBox1.Text = "Zobrazovat bubliny"
        Me.TabPage4.Controls.Add(Me.CheckBox1)
        'GroupBox8
        Me.GroupBox8.Location = New System.Drawing.Point(320, 40)
        Me.GroupBox8.Size = New System.Drawing.Size(390, 200)
        Me.GroupBox8.Text = "Barevný motiv"
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        'ComboBox1
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(10, 20)
        Me.ComboBox1.Size = New System.Drawing.Size(200, 21)
        Me.GroupBox8.Controls.Add(Me.ComboBox1)
        'PictureBox3
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.Location = New System.Drawing.Point(10, 50)
        Me.PictureBox3.Size = New System.Drawing.Size(200, 140)
        Me.GroupBox8.Controls.Add(Me.PictureBox3)
        'Button10
        Me.Button10.Location = New System.Drawing.Point(220, 18)
        Me.Button10.Size = New System.Drawing.Size(150, 30)
        Me.Button10.Text = "Použít"
        Me.GroupBox8.Controls.Add(Me.Button10)
        'GroupBox3
        Me.GroupBox3.Location = New System.Drawing.Point(320, 250)
        Me.GroupBox3.Size = New System.Drawing.Size(390, 160)
        Me.GroupBox3.Text = "Verze a aktualizace"
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        'lbVerze
        Me.lbVerze.Location = New System.Drawing.Point(10, 25)
        Me.lbVerze.Size = New System.Drawing.Size(50, 20)
        Me.lbVerze.Text = "5"
        Me.GroupBox3.Controls.Add(Me.lbVerze)
        'Button9
        Me.Button9.Location = New System.Drawing.Point(70, 18)
        Me.Button9.Size = New System.Drawing.Size(150, 30)
        Me.Button9.Text = "Zjistit aktualizace"
        Me.GroupBox3.Controls.Add(Me.Button9)
        'PictureBox1
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(10, 55)
        Me.PictureBox1.Size = New System.Drawing.Size(370, 95)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        'WebBrowser1
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPage5.Controls.Add(Me.WebBrowser1)
        'Timer1
        Me.Timer1.Interval = 30
        'EasyStart
        Me.Size = New System.Drawing.Size(748, 499)
        Me.Text = "Gold! EasyStart 5"
    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents PictBox As System.Windows.Forms.PictureBox
    Friend WithEvents tbText As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button

End Class
