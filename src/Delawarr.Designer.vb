<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Delawarr
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Dial1 = New System.Windows.Forms.PictureBox()
        Me.Dial2 = New System.Windows.Forms.PictureBox()
        Me.Dial3 = New System.Windows.Forms.PictureBox()
        Me.Dial4 = New System.Windows.Forms.PictureBox()
        Me.Dial5 = New System.Windows.Forms.PictureBox()
        Me.Dial6 = New System.Windows.Forms.PictureBox()
        Me.Dial7 = New System.Windows.Forms.PictureBox()
        Me.Dial8 = New System.Windows.Forms.PictureBox()
        Me.Dial9 = New System.Windows.Forms.PictureBox()
        Me.Dial10 = New System.Windows.Forms.PictureBox()
        Me.Dial11 = New System.Windows.Forms.PictureBox()
        Me.Dial12 = New System.Windows.Forms.PictureBox()
        Me.Ratefield = New System.Windows.Forms.TextBox()
        Me.Basebox = New System.Windows.Forms.GroupBox()
        Me.Base44button = New System.Windows.Forms.RadioButton()
        Me.Base10button = New System.Windows.Forms.RadioButton()
        Me.Base12button = New System.Windows.Forms.RadioButton()
        Me.Base336button = New System.Windows.Forms.RadioButton()
        Me.Colourbox = New System.Windows.Forms.GroupBox()
        Me.whitecolour = New System.Windows.Forms.RadioButton()
        Me.yellowcolour = New System.Windows.Forms.RadioButton()
        Me.cyancolour = New System.Windows.Forms.RadioButton()
        Me.redcolour = New System.Windows.Forms.RadioButton()
        Me.bluecolour = New System.Windows.Forms.RadioButton()
        Me.greencolour = New System.Windows.Forms.RadioButton()
        Me.violetcolour = New System.Windows.Forms.RadioButton()
        Me.orangecolour = New System.Windows.Forms.RadioButton()
        Me.Potentizerbox = New System.Windows.Forms.GroupBox()
        Me.Potentizer_on = New System.Windows.Forms.RadioButton()
        Me.Potentizer_off = New System.Windows.Forms.RadioButton()
        Me.Potency = New System.Windows.Forms.NumericUpDown()
        Me.Potentizer_LED = New System.Windows.Forms.PictureBox()
        Me.Potentizer_lockbox = New System.Windows.Forms.PictureBox()
        Me.Areabutton = New System.Windows.Forms.CheckBox()
        Me.Programbutton = New System.Windows.Forms.Button()
        Me.Dummy = New System.Windows.Forms.PictureBox()
        Me.area1 = New System.Windows.Forms.PictureBox()
        Me.area2 = New System.Windows.Forms.PictureBox()
        Me.light1 = New System.Windows.Forms.PictureBox()
        Me.patch1 = New System.Windows.Forms.PictureBox()
        Me.wellname1 = New System.Windows.Forms.TextBox()
        Me.light2 = New System.Windows.Forms.PictureBox()
        Me.patch2 = New System.Windows.Forms.PictureBox()
        Me.wellname2 = New System.Windows.Forms.TextBox()
        Me.light3 = New System.Windows.Forms.PictureBox()
        Me.patch3 = New System.Windows.Forms.PictureBox()
        Me.wellname3 = New System.Windows.Forms.TextBox()
        Me.light4 = New System.Windows.Forms.PictureBox()
        Me.patch4 = New System.Windows.Forms.PictureBox()
        Me.wellname4 = New System.Windows.Forms.TextBox()
        Me.light5 = New System.Windows.Forms.PictureBox()
        Me.patch5 = New System.Windows.Forms.PictureBox()
        Me.wellname5 = New System.Windows.Forms.TextBox()
        Me.light6 = New System.Windows.Forms.PictureBox()
        Me.patch6 = New System.Windows.Forms.PictureBox()
        Me.wellname6 = New System.Windows.Forms.TextBox()
        Me.light7 = New System.Windows.Forms.PictureBox()
        Me.patch7 = New System.Windows.Forms.PictureBox()
        Me.wellname7 = New System.Windows.Forms.TextBox()
        Me.light8 = New System.Windows.Forms.PictureBox()
        Me.patch8 = New System.Windows.Forms.PictureBox()
        Me.wellname8 = New System.Windows.Forms.TextBox()
        Me.light9 = New System.Windows.Forms.PictureBox()
        Me.patch9 = New System.Windows.Forms.PictureBox()
        Me.wellname9 = New System.Windows.Forms.TextBox()
        Me.Controltimer = New System.Windows.Forms.Timer(Me.components)
        Me.Basebox.SuspendLayout()
        Me.Colourbox.SuspendLayout()
        Me.Potentizerbox.SuspendLayout()
        CType(Me.Potency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dial1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dial2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dial3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dial4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dial5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dial6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dial7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dial8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dial9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dial10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dial11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dial12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dummy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.area1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.area2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.light1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.patch1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.light2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.patch2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.light3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.patch3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.light4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.patch4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.light5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.patch5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.light6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.patch6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.light7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.patch7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.light8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.patch8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.light9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.patch9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Dial1
        '
        Me.Dial1.Location = New System.Drawing.Point(20, 20)
        Me.Dial1.Size = New System.Drawing.Size(75, 75)
        Me.Dial1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dial1.TabStop = False
        Me.Dial1.Name = "Dial1"
        '
        'Dial2
        '
        Me.Dial2.Location = New System.Drawing.Point(105, 20)
        Me.Dial2.Size = New System.Drawing.Size(75, 75)
        Me.Dial2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dial2.TabStop = False
        Me.Dial2.Name = "Dial2"
        '
        'Dial3
        '
        Me.Dial3.Location = New System.Drawing.Point(190, 20)
        Me.Dial3.Size = New System.Drawing.Size(75, 75)
        Me.Dial3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dial3.TabStop = False
        Me.Dial3.Name = "Dial3"
        '
        'Dial4
        '
        Me.Dial4.Location = New System.Drawing.Point(275, 20)
        Me.Dial4.Size = New System.Drawing.Size(75, 75)
        Me.Dial4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dial4.TabStop = False
        Me.Dial4.Name = "Dial4"
        '
        'Dial5
        '
        Me.Dial5.Location = New System.Drawing.Point(360, 20)
        Me.Dial5.Size = New System.Drawing.Size(75, 75)
        Me.Dial5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dial5.TabStop = False
        Me.Dial5.Name = "Dial5"
        '
        'Dial6
        '
        Me.Dial6.Location = New System.Drawing.Point(445, 20)
        Me.Dial6.Size = New System.Drawing.Size(75, 75)
        Me.Dial6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dial6.TabStop = False
        Me.Dial6.Name = "Dial6"
        '
        'Dial7
        '
        Me.Dial7.Location = New System.Drawing.Point(20, 105)
        Me.Dial7.Size = New System.Drawing.Size(75, 75)
        Me.Dial7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dial7.TabStop = False
        Me.Dial7.Name = "Dial7"
        '
        'Dial8
        '
        Me.Dial8.Location = New System.Drawing.Point(105, 105)
        Me.Dial8.Size = New System.Drawing.Size(75, 75)
        Me.Dial8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dial8.TabStop = False
        Me.Dial8.Name = "Dial8"
        '
        'Dial9
        '
        Me.Dial9.Location = New System.Drawing.Point(190, 105)
        Me.Dial9.Size = New System.Drawing.Size(75, 75)
        Me.Dial9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dial9.TabStop = False
        Me.Dial9.Name = "Dial9"
        '
        'Dial10
        '
        Me.Dial10.Location = New System.Drawing.Point(275, 105)
        Me.Dial10.Size = New System.Drawing.Size(75, 75)
        Me.Dial10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dial10.TabStop = False
        Me.Dial10.Name = "Dial10"
        '
        'Dial11
        '
        Me.Dial11.Location = New System.Drawing.Point(360, 105)
        Me.Dial11.Size = New System.Drawing.Size(75, 75)
        Me.Dial11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dial11.TabStop = False
        Me.Dial11.Name = "Dial11"
        '
        'Dial12
        '
        Me.Dial12.Location = New System.Drawing.Point(445, 105)
        Me.Dial12.Size = New System.Drawing.Size(75, 75)
        Me.Dial12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dial12.TabStop = False
        Me.Dial12.Name = "Dial12"
        '
        'Ratefield
        '
        Me.Ratefield.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ratefield.Location = New System.Drawing.Point(20, 195)
        Me.Ratefield.Size = New System.Drawing.Size(245, 26)
        Me.Ratefield.Name = "Ratefield"
        '
        'Basebox
        '
        Me.Basebox.BackColor = System.Drawing.Color.Transparent
        Me.Basebox.ForeColor = System.Drawing.Color.White
        Me.Basebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Basebox.Location = New System.Drawing.Point(20, 230)
        Me.Basebox.Size = New System.Drawing.Size(245, 125)
        Me.Basebox.Text = "Base"
        Me.Basebox.Name = "Basebox"
        '
        'Base44button
        '
        Me.Base44button.Location = New System.Drawing.Point(12, 20)
        Me.Base44button.Size = New System.Drawing.Size(200, 22)
        Me.Base44button.Text = "Base 44"
        Me.Base44button.Name = "Base44button"
        '
        'Base10button
        '
        Me.Base10button.Location = New System.Drawing.Point(12, 45)
        Me.Base10button.Size = New System.Drawing.Size(200, 22)
        Me.Base10button.Text = "Base 10"
        Me.Base10button.Checked = True
        Me.Base10button.Name = "Base10button"
        '
        'Base12button
        '
        Me.Base12button.Location = New System.Drawing.Point(12, 70)
        Me.Base12button.Size = New System.Drawing.Size(200, 22)
        Me.Base12button.Text = "Base 12"
        Me.Base12button.Name = "Base12button"
        '
        'Base336button
        '
        Me.Base336button.Location = New System.Drawing.Point(12, 95)
        Me.Base336button.Size = New System.Drawing.Size(200, 22)
        Me.Base336button.Text = "Base 336"
        Me.Base336button.Name = "Base336button"
        '
        'Colourbox
        '
        Me.Colourbox.BackColor = System.Drawing.Color.Transparent
        Me.Colourbox.ForeColor = System.Drawing.Color.White
        Me.Colourbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colourbox.Location = New System.Drawing.Point(275, 230)
        Me.Colourbox.Size = New System.Drawing.Size(245, 125)
        Me.Colourbox.Text = "Colour"
        Me.Colourbox.Name = "Colourbox"
        '
        'whitecolour
        '
        Me.whitecolour.Location = New System.Drawing.Point(12, 20)
        Me.whitecolour.Size = New System.Drawing.Size(110, 22)
        Me.whitecolour.Text = "white"
        Me.whitecolour.Checked = True
        Me.whitecolour.Name = "whitecolour"
        '
        'yellowcolour
        '
        Me.yellowcolour.Location = New System.Drawing.Point(12, 45)
        Me.yellowcolour.Size = New System.Drawing.Size(110, 22)
        Me.yellowcolour.Text = "yellow"
        Me.yellowcolour.Name = "yellowcolour"
        '
        'cyancolour
        '
        Me.cyancolour.Location = New System.Drawing.Point(12, 70)
        Me.cyancolour.Size = New System.Drawing.Size(110, 22)
        Me.cyancolour.Text = "cyan"
        Me.cyancolour.Name = "cyancolour"
        '
        'redcolour
        '
        Me.redcolour.Location = New System.Drawing.Point(12, 95)
        Me.redcolour.Size = New System.Drawing.Size(110, 22)
        Me.redcolour.Text = "red"
        Me.redcolour.Name = "redcolour"
        '
        'bluecolour
        '
        Me.bluecolour.Location = New System.Drawing.Point(127, 20)
        Me.bluecolour.Size = New System.Drawing.Size(110, 22)
        Me.bluecolour.Text = "blue"
        Me.bluecolour.Name = "bluecolour"
        '
        'greencolour
        '
        Me.greencolour.Location = New System.Drawing.Point(127, 45)
        Me.greencolour.Size = New System.Drawing.Size(110, 22)
        Me.greencolour.Text = "green"
        Me.greencolour.Name = "greencolour"
        '
        'violetcolour
        '
        Me.violetcolour.Location = New System.Drawing.Point(127, 70)
        Me.violetcolour.Size = New System.Drawing.Size(110, 22)
        Me.violetcolour.Text = "violet"
        Me.violetcolour.Name = "violetcolour"
        '
        'orangecolour
        '
        Me.orangecolour.Location = New System.Drawing.Point(127, 95)
        Me.orangecolour.Size = New System.Drawing.Size(110, 22)
        Me.orangecolour.Text = "orange"
        Me.orangecolour.Name = "orangecolour"
        '
        'Potentizerbox
        '
        Me.Potentizerbox.BackColor = System.Drawing.Color.Transparent
        Me.Potentizerbox.ForeColor = System.Drawing.Color.White
        Me.Potentizerbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Potentizerbox.Location = New System.Drawing.Point(20, 365)
        Me.Potentizerbox.Size = New System.Drawing.Size(245, 85)
        Me.Potentizerbox.Text = "Potentizer"
        Me.Potentizerbox.Name = "Potentizerbox"
        '
        'Potentizer_on
        '
        Me.Potentizer_on.Location = New System.Drawing.Point(12, 22)
        Me.Potentizer_on.Size = New System.Drawing.Size(100, 22)
        Me.Potentizer_on.Text = "on"
        Me.Potentizer_on.Name = "Potentizer_on"
        '
        'Potentizer_off
        '
        Me.Potentizer_off.Location = New System.Drawing.Point(12, 50)
        Me.Potentizer_off.Size = New System.Drawing.Size(100, 22)
        Me.Potentizer_off.Text = "off"
        Me.Potentizer_off.Checked = True
        Me.Potentizer_off.Name = "Potentizer_off"
        '
        'Potency
        '
        Me.Potency.Location = New System.Drawing.Point(130, 35)
        Me.Potency.Size = New System.Drawing.Size(90, 22)
        Me.Potency.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Potency.Name = "Potency"
        '
        'Potentizer_LED
        '
        Me.Potentizer_LED.Location = New System.Drawing.Point(130, 62)
        Me.Potentizer_LED.Size = New System.Drawing.Size(16, 16)
        Me.Potentizer_LED.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Potentizer_LED.Name = "Potentizer_LED"
        Me.Potentizer_LED.WaitOnLoad = True
        '
        'Potentizer_lockbox
        '
        Me.Potentizer_lockbox.Location = New System.Drawing.Point(155, 62)
        Me.Potentizer_lockbox.Size = New System.Drawing.Size(16, 16)
        Me.Potentizer_lockbox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Potentizer_lockbox.Name = "Potentizer_lockbox"
        Me.Potentizer_lockbox.WaitOnLoad = True
        '
        'Areabutton
        '
        Me.Areabutton.BackColor = System.Drawing.Color.Transparent
        Me.Areabutton.ForeColor = System.Drawing.Color.White
        Me.Areabutton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Areabutton.Location = New System.Drawing.Point(275, 365)
        Me.Areabutton.Size = New System.Drawing.Size(245, 24)
        Me.Areabutton.Text = "Area"
        Me.Areabutton.Name = "Areabutton"
        '
        'Programbutton
        '
        Me.Programbutton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Programbutton.Location = New System.Drawing.Point(275, 400)
        Me.Programbutton.Size = New System.Drawing.Size(245, 50)
        Me.Programbutton.BackColor = System.Drawing.SystemColors.Control
        Me.Programbutton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Programbutton.Name = "Programbutton"
        '
        'Dummy
        '
        Me.Dummy.Location = New System.Drawing.Point(0, 0)
        Me.Dummy.Size = New System.Drawing.Size(1, 1)
        Me.Dummy.Visible = False
        Me.Dummy.TabStop = False
        Me.Dummy.Name = "Dummy"
        '
        'area1
        '
        Me.area1.Location = New System.Drawing.Point(545, 20)
        Me.area1.Size = New System.Drawing.Size(200, 200)
        Me.area1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.area1.TabStop = False
        Me.area1.Name = "area1"
        Me.area1.WaitOnLoad = True
        '
        'area2
        '
        Me.area2.Location = New System.Drawing.Point(545, 260)
        Me.area2.Size = New System.Drawing.Size(200, 200)
        Me.area2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.area2.TabStop = False
        Me.area2.Name = "area2"
        Me.area2.WaitOnLoad = True
        '
        'light1
        '
        Me.light1.BackColor = System.Drawing.Color.Transparent
        Me.light1.Location = New System.Drawing.Point(765, 42)
        Me.light1.Size = New System.Drawing.Size(16, 16)
        Me.light1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.light1.TabStop = False
        Me.light1.Name = "light1"
        Me.light1.WaitOnLoad = True
        '
        'patch1
        '
        Me.patch1.Location = New System.Drawing.Point(785, 20)
        Me.patch1.Size = New System.Drawing.Size(60, 60)
        Me.patch1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.patch1.TabStop = False
        Me.patch1.Visible = False
        Me.patch1.Name = "patch1"
        Me.patch1.WaitOnLoad = True
        '
        'wellname1
        '
        Me.wellname1.Location = New System.Drawing.Point(850, 20)
        Me.wellname1.Size = New System.Drawing.Size(120, 60)
        Me.wellname1.Multiline = True
        Me.wellname1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.wellname1.Visible = False
        Me.wellname1.Name = "wellname1"
        '
        'light2
        '
        Me.light2.BackColor = System.Drawing.Color.Transparent
        Me.light2.Location = New System.Drawing.Point(765, 130)
        Me.light2.Size = New System.Drawing.Size(16, 16)
        Me.light2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.light2.TabStop = False
        Me.light2.Name = "light2"
        Me.light2.WaitOnLoad = True
        '
        'patch2
        '
        Me.patch2.Location = New System.Drawing.Point(785, 108)
        Me.patch2.Size = New System.Drawing.Size(60, 60)
        Me.patch2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.patch2.TabStop = False
        Me.patch2.Visible = False
        Me.patch2.Name = "patch2"
        Me.patch2.WaitOnLoad = True
        '
        'wellname2
        '
        Me.wellname2.Location = New System.Drawing.Point(850, 108)
        Me.wellname2.Size = New System.Drawing.Size(120, 60)
        Me.wellname2.Multiline = True
        Me.wellname2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.wellname2.Visible = False
        Me.wellname2.Name = "wellname2"
        '
        'light3
        '
        Me.light3.BackColor = System.Drawing.Color.Transparent
        Me.light3.Location = New System.Drawing.Point(765, 218)
        Me.light3.Size = New System.Drawing.Size(16, 16)
        Me.light3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.light3.TabStop = False
        Me.light3.Name = "light3"
        Me.light3.WaitOnLoad = True
        '
        'patch3
        '
        Me.patch3.Location = New System.Drawing.Point(785, 196)
        Me.patch3.Size = New System.Drawing.Size(60, 60)
        Me.patch3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.patch3.TabStop = False
        Me.patch3.Visible = False
        Me.patch3.Name = "patch3"
        Me.patch3.WaitOnLoad = True
        '
        'wellname3
        '
        Me.wellname3.Location = New System.Drawing.Point(850, 196)
        Me.wellname3.Size = New System.Drawing.Size(120, 60)
        Me.wellname3.Multiline = True
        Me.wellname3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.wellname3.Visible = False
        Me.wellname3.Name = "wellname3"
        '
        'light4
        '
        Me.light4.BackColor = System.Drawing.Color.Transparent
        Me.light4.Location = New System.Drawing.Point(765, 306)
        Me.light4.Size = New System.Drawing.Size(16, 16)
        Me.light4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.light4.TabStop = False
        Me.light4.Name = "light4"
        Me.light4.WaitOnLoad = True
        '
        'patch4
        '
        Me.patch4.Location = New System.Drawing.Point(785, 284)
        Me.patch4.Size = New System.Drawing.Size(60, 60)
        Me.patch4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.patch4.TabStop = False
        Me.patch4.Visible = False
        Me.patch4.Name = "patch4"
        Me.patch4.WaitOnLoad = True
        '
        'wellname4
        '
        Me.wellname4.Location = New System.Drawing.Point(850, 284)
        Me.wellname4.Size = New System.Drawing.Size(120, 60)
        Me.wellname4.Multiline = True
        Me.wellname4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.wellname4.Visible = False
        Me.wellname4.Name = "wellname4"
        '
        'light5
        '
        Me.light5.BackColor = System.Drawing.Color.Transparent
        Me.light5.Location = New System.Drawing.Point(765, 394)
        Me.light5.Size = New System.Drawing.Size(16, 16)
        Me.light5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.light5.TabStop = False
        Me.light5.Name = "light5"
        Me.light5.WaitOnLoad = True
        '
        'patch5
        '
        Me.patch5.Location = New System.Drawing.Point(785, 372)
        Me.patch5.Size = New System.Drawing.Size(60, 60)
        Me.patch5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.patch5.TabStop = False
        Me.patch5.Visible = False
        Me.patch5.Name = "patch5"
        Me.patch5.WaitOnLoad = True
        '
        'wellname5
        '
        Me.wellname5.Location = New System.Drawing.Point(850, 372)
        Me.wellname5.Size = New System.Drawing.Size(120, 60)
        Me.wellname5.Multiline = True
        Me.wellname5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.wellname5.Visible = False
        Me.wellname5.Name = "wellname5"
        '
        'light6
        '
        Me.light6.BackColor = System.Drawing.Color.Transparent
        Me.light6.Location = New System.Drawing.Point(765, 482)
        Me.light6.Size = New System.Drawing.Size(16, 16)
        Me.light6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.light6.TabStop = False
        Me.light6.Name = "light6"
        Me.light6.WaitOnLoad = True
        '
        'patch6
        '
        Me.patch6.Location = New System.Drawing.Point(785, 460)
        Me.patch6.Size = New System.Drawing.Size(60, 60)
        Me.patch6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.patch6.TabStop = False
        Me.patch6.Visible = False
        Me.patch6.Name = "patch6"
        Me.patch6.WaitOnLoad = True
        '
        'wellname6
        '
        Me.wellname6.Location = New System.Drawing.Point(850, 460)
        Me.wellname6.Size = New System.Drawing.Size(120, 60)
        Me.wellname6.Multiline = True
        Me.wellname6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.wellname6.Visible = False
        Me.wellname6.Name = "wellname6"
        '
        'light7
        '
        Me.light7.BackColor = System.Drawing.Color.Transparent
        Me.light7.Location = New System.Drawing.Point(765, 570)
        Me.light7.Size = New System.Drawing.Size(16, 16)
        Me.light7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.light7.TabStop = False
        Me.light7.Name = "light7"
        Me.light7.WaitOnLoad = True
        '
        'patch7
        '
        Me.patch7.Location = New System.Drawing.Point(785, 548)
        Me.patch7.Size = New System.Drawing.Size(60, 60)
        Me.patch7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.patch7.TabStop = False
        Me.patch7.Visible = False
        Me.patch7.Name = "patch7"
        Me.patch7.WaitOnLoad = True
        '
        'wellname7
        '
        Me.wellname7.Location = New System.Drawing.Point(850, 548)
        Me.wellname7.Size = New System.Drawing.Size(120, 60)
        Me.wellname7.Multiline = True
        Me.wellname7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.wellname7.Visible = False
        Me.wellname7.Name = "wellname7"
        '
        'light8
        '
        Me.light8.BackColor = System.Drawing.Color.Transparent
        Me.light8.Location = New System.Drawing.Point(550, 25)
        Me.light8.Size = New System.Drawing.Size(16, 16)
        Me.light8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.light8.TabStop = False
        Me.light8.Name = "light8"
        Me.light8.WaitOnLoad = True
        '
        'patch8
        '
        Me.patch8.Location = New System.Drawing.Point(615, 85)
        Me.patch8.Size = New System.Drawing.Size(70, 70)
        Me.patch8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.patch8.TabStop = False
        Me.patch8.Visible = False
        Me.patch8.Name = "patch8"
        Me.patch8.WaitOnLoad = True
        '
        'wellname8
        '
        Me.wellname8.Location = New System.Drawing.Point(545, 225)
        Me.wellname8.Size = New System.Drawing.Size(200, 30)
        Me.wellname8.Multiline = True
        Me.wellname8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.wellname8.Visible = False
        Me.wellname8.Name = "wellname8"
        '
        'light9
        '
        Me.light9.BackColor = System.Drawing.Color.Transparent
        Me.light9.Location = New System.Drawing.Point(550, 265)
        Me.light9.Size = New System.Drawing.Size(16, 16)
        Me.light9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.light9.TabStop = False
        Me.light9.Name = "light9"
        Me.light9.WaitOnLoad = True
        '
        'patch9
        '
        Me.patch9.Location = New System.Drawing.Point(615, 325)
        Me.patch9.Size = New System.Drawing.Size(70, 70)
        Me.patch9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.patch9.TabStop = False
        Me.patch9.Visible = False
        Me.patch9.Name = "patch9"
        Me.patch9.WaitOnLoad = True
        '
        'wellname9
        '
        Me.wellname9.Location = New System.Drawing.Point(545, 465)
        Me.wellname9.Size = New System.Drawing.Size(200, 30)
        Me.wellname9.Multiline = True
        Me.wellname9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.wellname9.Visible = False
        Me.wellname9.Name = "wellname9"
        Me.Basebox.Controls.Add(Me.Base44button)
        Me.Basebox.Controls.Add(Me.Base10button)
        Me.Basebox.Controls.Add(Me.Base12button)
        Me.Basebox.Controls.Add(Me.Base336button)
        Me.Colourbox.Controls.Add(Me.whitecolour)
        Me.Colourbox.Controls.Add(Me.yellowcolour)
        Me.Colourbox.Controls.Add(Me.cyancolour)
        Me.Colourbox.Controls.Add(Me.redcolour)
        Me.Colourbox.Controls.Add(Me.bluecolour)
        Me.Colourbox.Controls.Add(Me.greencolour)
        Me.Colourbox.Controls.Add(Me.violetcolour)
        Me.Colourbox.Controls.Add(Me.orangecolour)
        Me.Potentizerbox.Controls.Add(Me.Potentizer_on)
        Me.Potentizerbox.Controls.Add(Me.Potentizer_off)
        Me.Potentizerbox.Controls.Add(Me.Potency)
        Me.Potentizerbox.Controls.Add(Me.Potentizer_LED)
        Me.Potentizerbox.Controls.Add(Me.Potentizer_lockbox)
        '
        'Controltimer
        '
        Me.Controltimer.Interval = 1000
        '
        'Delawarr
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(981, 656)
        Me.Controls.Add(Me.wellname9)
        Me.Controls.Add(Me.patch9)
        Me.Controls.Add(Me.light9)
        Me.Controls.Add(Me.wellname8)
        Me.Controls.Add(Me.patch8)
        Me.Controls.Add(Me.light8)
        Me.Controls.Add(Me.wellname7)
        Me.Controls.Add(Me.patch7)
        Me.Controls.Add(Me.light7)
        Me.Controls.Add(Me.wellname6)
        Me.Controls.Add(Me.patch6)
        Me.Controls.Add(Me.light6)
        Me.Controls.Add(Me.wellname5)
        Me.Controls.Add(Me.patch5)
        Me.Controls.Add(Me.light5)
        Me.Controls.Add(Me.wellname4)
        Me.Controls.Add(Me.patch4)
        Me.Controls.Add(Me.light4)
        Me.Controls.Add(Me.wellname3)
        Me.Controls.Add(Me.patch3)
        Me.Controls.Add(Me.light3)
        Me.Controls.Add(Me.wellname2)
        Me.Controls.Add(Me.patch2)
        Me.Controls.Add(Me.light2)
        Me.Controls.Add(Me.wellname1)
        Me.Controls.Add(Me.patch1)
        Me.Controls.Add(Me.light1)
        Me.Controls.Add(Me.area2)
        Me.Controls.Add(Me.area1)
        Me.Controls.Add(Me.Dummy)
        Me.Controls.Add(Me.Programbutton)
        Me.Controls.Add(Me.Areabutton)
        Me.Controls.Add(Me.Potentizerbox)
        Me.Controls.Add(Me.Colourbox)
        Me.Controls.Add(Me.Basebox)
        Me.Controls.Add(Me.Ratefield)
        Me.Controls.Add(Me.Dial12)
        Me.Controls.Add(Me.Dial11)
        Me.Controls.Add(Me.Dial10)
        Me.Controls.Add(Me.Dial9)
        Me.Controls.Add(Me.Dial8)
        Me.Controls.Add(Me.Dial7)
        Me.Controls.Add(Me.Dial6)
        Me.Controls.Add(Me.Dial5)
        Me.Controls.Add(Me.Dial4)
        Me.Controls.Add(Me.Dial3)
        Me.Controls.Add(Me.Dial2)
        Me.Controls.Add(Me.Dial1)
        Me.Name = "Delawarr"
        Me.ShowIcon = False
        Me.Text = "Front-panel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Basebox.ResumeLayout(False)
        Me.Colourbox.ResumeLayout(False)
        Me.Potentizerbox.ResumeLayout(False)
        CType(Me.Potency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dial1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dial2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dial3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dial4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dial5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dial6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dial7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dial8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dial9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dial10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dial11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dial12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dummy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.area1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.area2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.light1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.patch1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.light2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.patch2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.light3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.patch3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.light4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.patch4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.light5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.patch5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.light6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.patch6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.light7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.patch7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.light8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.patch8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.light9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.patch9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Dial1 As System.Windows.Forms.PictureBox
    Friend WithEvents Dial2 As System.Windows.Forms.PictureBox
    Friend WithEvents Dial3 As System.Windows.Forms.PictureBox
    Friend WithEvents Dial4 As System.Windows.Forms.PictureBox
    Friend WithEvents Dial5 As System.Windows.Forms.PictureBox
    Friend WithEvents Dial6 As System.Windows.Forms.PictureBox
    Friend WithEvents Dial7 As System.Windows.Forms.PictureBox
    Friend WithEvents Dial8 As System.Windows.Forms.PictureBox
    Friend WithEvents Dial9 As System.Windows.Forms.PictureBox
    Friend WithEvents Dial10 As System.Windows.Forms.PictureBox
    Friend WithEvents Dial11 As System.Windows.Forms.PictureBox
    Friend WithEvents Dial12 As System.Windows.Forms.PictureBox
    Friend WithEvents Ratefield As System.Windows.Forms.TextBox
    Friend WithEvents Basebox As System.Windows.Forms.GroupBox
    Friend WithEvents Base44button As System.Windows.Forms.RadioButton
    Friend WithEvents Base10button As System.Windows.Forms.RadioButton
    Friend WithEvents Base12button As System.Windows.Forms.RadioButton
    Friend WithEvents Base336button As System.Windows.Forms.RadioButton
    Friend WithEvents Colourbox As System.Windows.Forms.GroupBox
    Friend WithEvents whitecolour As System.Windows.Forms.RadioButton
    Friend WithEvents yellowcolour As System.Windows.Forms.RadioButton
    Friend WithEvents cyancolour As System.Windows.Forms.RadioButton
    Friend WithEvents redcolour As System.Windows.Forms.RadioButton
    Friend WithEvents bluecolour As System.Windows.Forms.RadioButton
    Friend WithEvents greencolour As System.Windows.Forms.RadioButton
    Friend WithEvents violetcolour As System.Windows.Forms.RadioButton
    Friend WithEvents orangecolour As System.Windows.Forms.RadioButton
    Friend WithEvents Potentizerbox As System.Windows.Forms.GroupBox
    Friend WithEvents Potentizer_on As System.Windows.Forms.RadioButton
    Friend WithEvents Potentizer_off As System.Windows.Forms.RadioButton
    Friend WithEvents Potency As System.Windows.Forms.NumericUpDown
    Friend WithEvents Potentizer_LED As System.Windows.Forms.PictureBox
    Friend WithEvents Potentizer_lockbox As System.Windows.Forms.PictureBox
    Friend WithEvents Areabutton As System.Windows.Forms.CheckBox
    Friend WithEvents Programbutton As System.Windows.Forms.Button
    Friend WithEvents Dummy As System.Windows.Forms.PictureBox
    Friend WithEvents area1 As System.Windows.Forms.PictureBox
    Friend WithEvents area2 As System.Windows.Forms.PictureBox
    Friend WithEvents light1 As System.Windows.Forms.PictureBox
    Friend WithEvents patch1 As System.Windows.Forms.PictureBox
    Friend WithEvents wellname1 As System.Windows.Forms.TextBox
    Friend WithEvents light2 As System.Windows.Forms.PictureBox
    Friend WithEvents patch2 As System.Windows.Forms.PictureBox
    Friend WithEvents wellname2 As System.Windows.Forms.TextBox
    Friend WithEvents light3 As System.Windows.Forms.PictureBox
    Friend WithEvents patch3 As System.Windows.Forms.PictureBox
    Friend WithEvents wellname3 As System.Windows.Forms.TextBox
    Friend WithEvents light4 As System.Windows.Forms.PictureBox
    Friend WithEvents patch4 As System.Windows.Forms.PictureBox
    Friend WithEvents wellname4 As System.Windows.Forms.TextBox
    Friend WithEvents light5 As System.Windows.Forms.PictureBox
    Friend WithEvents patch5 As System.Windows.Forms.PictureBox
    Friend WithEvents wellname5 As System.Windows.Forms.TextBox
    Friend WithEvents light6 As System.Windows.Forms.PictureBox
    Friend WithEvents patch6 As System.Windows.Forms.PictureBox
    Friend WithEvents wellname6 As System.Windows.Forms.TextBox
    Friend WithEvents light7 As System.Windows.Forms.PictureBox
    Friend WithEvents patch7 As System.Windows.Forms.PictureBox
    Friend WithEvents wellname7 As System.Windows.Forms.TextBox
    Friend WithEvents light8 As System.Windows.Forms.PictureBox
    Friend WithEvents patch8 As System.Windows.Forms.PictureBox
    Friend WithEvents wellname8 As System.Windows.Forms.TextBox
    Friend WithEvents light9 As System.Windows.Forms.PictureBox
    Friend WithEvents patch9 As System.Windows.Forms.PictureBox
    Friend WithEvents wellname9 As System.Windows.Forms.TextBox
    Friend WithEvents Controltimer As System.Windows.Forms.Timer
End Class
