<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Devicepattern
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Devicepattern))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.SetRadRate = New System.Windows.Forms.Button
        Me.EraseWell6 = New System.Windows.Forms.Button
        Me.EraseWell4 = New System.Windows.Forms.Button
        Me.EraseWell2 = New System.Windows.Forms.Button
        Me.EraseWell7 = New System.Windows.Forms.Button
        Me.EraseWell5 = New System.Windows.Forms.Button
        Me.EraseWell3 = New System.Windows.Forms.Button
        Me.EraseWell1 = New System.Windows.Forms.Button
        Me.SetWell7 = New System.Windows.Forms.Button
        Me.SetWell6 = New System.Windows.Forms.Button
        Me.SetWell5 = New System.Windows.Forms.Button
        Me.SetWell4 = New System.Windows.Forms.Button
        Me.SetWell3 = New System.Windows.Forms.Button
        Me.SetWell2 = New System.Windows.Forms.Button
        Me.SetWell1 = New System.Windows.Forms.Button
        Me.Ratefield = New System.Windows.Forms.TextBox
        Me.wellbox7 = New System.Windows.Forms.PictureBox
        Me.wellbox6 = New System.Windows.Forms.PictureBox
        Me.Wellbox5 = New System.Windows.Forms.PictureBox
        Me.Wellbox4 = New System.Windows.Forms.PictureBox
        Me.Wellbox3 = New System.Windows.Forms.PictureBox
        Me.Wellbox2 = New System.Windows.Forms.PictureBox
        Me.Wellbox1 = New System.Windows.Forms.PictureBox
        Me.well7 = New System.Windows.Forms.PictureBox
        Me.well6 = New System.Windows.Forms.PictureBox
        Me.well5 = New System.Windows.Forms.PictureBox
        Me.well4 = New System.Windows.Forms.PictureBox
        Me.well3 = New System.Windows.Forms.PictureBox
        Me.Well2 = New System.Windows.Forms.PictureBox
        Me.well1 = New System.Windows.Forms.PictureBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.wellboxarea1 = New System.Windows.Forms.PictureBox
        Me.wellboxarea2 = New System.Windows.Forms.PictureBox
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.Potentizer_Groundplate = New System.Windows.Forms.PictureBox
        Me.Potentizer_link = New System.Windows.Forms.PictureBox
        Me.P1 = New System.Windows.Forms.PictureBox
        Me.P2 = New System.Windows.Forms.PictureBox
        Me.P3 = New System.Windows.Forms.PictureBox
        Me.P4 = New System.Windows.Forms.PictureBox
        Me.P5 = New System.Windows.Forms.PictureBox
        Me.P6 = New System.Windows.Forms.PictureBox
        CType(Me.wellbox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wellbox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wellbox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wellbox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wellbox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wellbox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wellbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.well7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.well6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.well5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.well4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.well3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Well2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.well1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wellboxarea1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wellboxarea2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Potentizer_Groundplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Potentizer_link, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'Timer2
        '
        '
        'Timer3
        '
        '
        'Timer4
        '
        '
        'Timer5
        '
        '
        'Timer6
        '
        '
        'SetRadRate
        '
        Me.SetRadRate.ForeColor = System.Drawing.Color.Black
        Me.SetRadRate.Location = New System.Drawing.Point(104, 491)
        Me.SetRadRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SetRadRate.Name = "SetRadRate"
        Me.SetRadRate.Size = New System.Drawing.Size(109, 33)
        Me.SetRadRate.TabIndex = 27
        Me.SetRadRate.Text = "Set RadRate"
        Me.SetRadRate.UseVisualStyleBackColor = True
        '
        'EraseWell6
        '
        Me.EraseWell6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EraseWell6.ForeColor = System.Drawing.Color.Red
        Me.EraseWell6.Location = New System.Drawing.Point(957, 613)
        Me.EraseWell6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.EraseWell6.Name = "EraseWell6"
        Me.EraseWell6.Size = New System.Drawing.Size(24, 25)
        Me.EraseWell6.TabIndex = 68
        Me.EraseWell6.Text = "x"
        Me.EraseWell6.UseVisualStyleBackColor = True
        '
        'EraseWell4
        '
        Me.EraseWell4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EraseWell4.ForeColor = System.Drawing.Color.Red
        Me.EraseWell4.Location = New System.Drawing.Point(957, 582)
        Me.EraseWell4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.EraseWell4.Name = "EraseWell4"
        Me.EraseWell4.Size = New System.Drawing.Size(24, 25)
        Me.EraseWell4.TabIndex = 67
        Me.EraseWell4.Text = "x"
        Me.EraseWell4.UseVisualStyleBackColor = True
        '
        'EraseWell2
        '
        Me.EraseWell2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EraseWell2.ForeColor = System.Drawing.Color.Red
        Me.EraseWell2.Location = New System.Drawing.Point(957, 550)
        Me.EraseWell2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.EraseWell2.Name = "EraseWell2"
        Me.EraseWell2.Size = New System.Drawing.Size(24, 25)
        Me.EraseWell2.TabIndex = 66
        Me.EraseWell2.Text = "x"
        Me.EraseWell2.UseVisualStyleBackColor = True
        '
        'EraseWell7
        '
        Me.EraseWell7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EraseWell7.ForeColor = System.Drawing.Color.Red
        Me.EraseWell7.Location = New System.Drawing.Point(833, 628)
        Me.EraseWell7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.EraseWell7.Name = "EraseWell7"
        Me.EraseWell7.Size = New System.Drawing.Size(24, 25)
        Me.EraseWell7.TabIndex = 65
        Me.EraseWell7.Text = "x"
        Me.EraseWell7.UseVisualStyleBackColor = True
        '
        'EraseWell5
        '
        Me.EraseWell5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EraseWell5.ForeColor = System.Drawing.Color.Red
        Me.EraseWell5.Location = New System.Drawing.Point(833, 596)
        Me.EraseWell5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.EraseWell5.Name = "EraseWell5"
        Me.EraseWell5.Size = New System.Drawing.Size(24, 25)
        Me.EraseWell5.TabIndex = 64
        Me.EraseWell5.Text = "x"
        Me.EraseWell5.UseVisualStyleBackColor = True
        '
        'EraseWell3
        '
        Me.EraseWell3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EraseWell3.ForeColor = System.Drawing.Color.Red
        Me.EraseWell3.Location = New System.Drawing.Point(833, 564)
        Me.EraseWell3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.EraseWell3.Name = "EraseWell3"
        Me.EraseWell3.Size = New System.Drawing.Size(24, 25)
        Me.EraseWell3.TabIndex = 63
        Me.EraseWell3.Text = "x"
        Me.EraseWell3.UseVisualStyleBackColor = True
        '
        'EraseWell1
        '
        Me.EraseWell1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EraseWell1.ForeColor = System.Drawing.Color.Red
        Me.EraseWell1.Location = New System.Drawing.Point(833, 532)
        Me.EraseWell1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.EraseWell1.Name = "EraseWell1"
        Me.EraseWell1.Size = New System.Drawing.Size(24, 25)
        Me.EraseWell1.TabIndex = 62
        Me.EraseWell1.Text = "x"
        Me.EraseWell1.UseVisualStyleBackColor = True
        '
        'SetWell7
        '
        Me.SetWell7.ForeColor = System.Drawing.Color.Black
        Me.SetWell7.Location = New System.Drawing.Point(729, 626)
        Me.SetWell7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SetWell7.Name = "SetWell7"
        Me.SetWell7.Size = New System.Drawing.Size(101, 26)
        Me.SetWell7.TabIndex = 61
        Me.SetWell7.Text = "Set Well 7"
        Me.SetWell7.UseVisualStyleBackColor = True
        '
        'SetWell6
        '
        Me.SetWell6.ForeColor = System.Drawing.Color.Black
        Me.SetWell6.Location = New System.Drawing.Point(863, 612)
        Me.SetWell6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SetWell6.Name = "SetWell6"
        Me.SetWell6.Size = New System.Drawing.Size(91, 26)
        Me.SetWell6.TabIndex = 60
        Me.SetWell6.Text = "Set Well 6"
        Me.SetWell6.UseVisualStyleBackColor = True
        '
        'SetWell5
        '
        Me.SetWell5.ForeColor = System.Drawing.Color.Black
        Me.SetWell5.Location = New System.Drawing.Point(729, 594)
        Me.SetWell5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SetWell5.Name = "SetWell5"
        Me.SetWell5.Size = New System.Drawing.Size(101, 26)
        Me.SetWell5.TabIndex = 59
        Me.SetWell5.Text = "Set Well 5"
        Me.SetWell5.UseVisualStyleBackColor = True
        '
        'SetWell4
        '
        Me.SetWell4.ForeColor = System.Drawing.Color.Black
        Me.SetWell4.Location = New System.Drawing.Point(863, 580)
        Me.SetWell4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SetWell4.Name = "SetWell4"
        Me.SetWell4.Size = New System.Drawing.Size(91, 26)
        Me.SetWell4.TabIndex = 58
        Me.SetWell4.Text = "Set Well 4"
        Me.SetWell4.UseVisualStyleBackColor = True
        '
        'SetWell3
        '
        Me.SetWell3.ForeColor = System.Drawing.Color.Black
        Me.SetWell3.Location = New System.Drawing.Point(729, 562)
        Me.SetWell3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SetWell3.Name = "SetWell3"
        Me.SetWell3.Size = New System.Drawing.Size(101, 26)
        Me.SetWell3.TabIndex = 57
        Me.SetWell3.Text = "Set Well 3"
        Me.SetWell3.UseVisualStyleBackColor = True
        '
        'SetWell2
        '
        Me.SetWell2.ForeColor = System.Drawing.Color.Black
        Me.SetWell2.Location = New System.Drawing.Point(863, 548)
        Me.SetWell2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SetWell2.Name = "SetWell2"
        Me.SetWell2.Size = New System.Drawing.Size(91, 26)
        Me.SetWell2.TabIndex = 56
        Me.SetWell2.Text = "Set Well 2"
        Me.SetWell2.UseVisualStyleBackColor = True
        '
        'SetWell1
        '
        Me.SetWell1.ForeColor = System.Drawing.Color.Black
        Me.SetWell1.Location = New System.Drawing.Point(729, 530)
        Me.SetWell1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SetWell1.Name = "SetWell1"
        Me.SetWell1.Size = New System.Drawing.Size(101, 26)
        Me.SetWell1.TabIndex = 55
        Me.SetWell1.Text = "Set Well 1"
        Me.SetWell1.UseVisualStyleBackColor = True
        '
        'Ratefield
        '
        Me.Ratefield.Location = New System.Drawing.Point(86, 465)
        Me.Ratefield.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Ratefield.Name = "Ratefield"
        Me.Ratefield.Size = New System.Drawing.Size(127, 20)
        Me.Ratefield.TabIndex = 69
        '
        'wellbox7
        '
        Me.wellbox7.InitialImage = Nothing
        Me.wellbox7.Location = New System.Drawing.Point(733, 382)
        Me.wellbox7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.wellbox7.Name = "wellbox7"
        Me.wellbox7.Size = New System.Drawing.Size(96, 98)
        Me.wellbox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.wellbox7.TabIndex = 26
        Me.wellbox7.TabStop = False
        Me.wellbox7.Visible = False
        '
        'wellbox6
        '
        Me.wellbox6.InitialImage = Nothing
        Me.wellbox6.Location = New System.Drawing.Point(851, 320)
        Me.wellbox6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.wellbox6.Name = "wellbox6"
        Me.wellbox6.Size = New System.Drawing.Size(96, 98)
        Me.wellbox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.wellbox6.TabIndex = 25
        Me.wellbox6.TabStop = False
        Me.wellbox6.Visible = False
        '
        'Wellbox5
        '
        Me.Wellbox5.InitialImage = Nothing
        Me.Wellbox5.Location = New System.Drawing.Point(733, 260)
        Me.Wellbox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Wellbox5.Name = "Wellbox5"
        Me.Wellbox5.Size = New System.Drawing.Size(96, 98)
        Me.Wellbox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Wellbox5.TabIndex = 24
        Me.Wellbox5.TabStop = False
        Me.Wellbox5.Visible = False
        '
        'Wellbox4
        '
        Me.Wellbox4.InitialImage = Nothing
        Me.Wellbox4.Location = New System.Drawing.Point(851, 199)
        Me.Wellbox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Wellbox4.Name = "Wellbox4"
        Me.Wellbox4.Size = New System.Drawing.Size(96, 98)
        Me.Wellbox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Wellbox4.TabIndex = 23
        Me.Wellbox4.TabStop = False
        Me.Wellbox4.Visible = False
        '
        'Wellbox3
        '
        Me.Wellbox3.InitialImage = Nothing
        Me.Wellbox3.Location = New System.Drawing.Point(733, 142)
        Me.Wellbox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Wellbox3.Name = "Wellbox3"
        Me.Wellbox3.Size = New System.Drawing.Size(96, 98)
        Me.Wellbox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Wellbox3.TabIndex = 22
        Me.Wellbox3.TabStop = False
        Me.Wellbox3.Visible = False
        '
        'Wellbox2
        '
        Me.Wellbox2.InitialImage = Nothing
        Me.Wellbox2.Location = New System.Drawing.Point(851, 82)
        Me.Wellbox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Wellbox2.Name = "Wellbox2"
        Me.Wellbox2.Size = New System.Drawing.Size(96, 98)
        Me.Wellbox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Wellbox2.TabIndex = 21
        Me.Wellbox2.TabStop = False
        Me.Wellbox2.Visible = False
        '
        'Wellbox1
        '
        Me.Wellbox1.InitialImage = Nothing
        Me.Wellbox1.Location = New System.Drawing.Point(733, 25)
        Me.Wellbox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Wellbox1.Name = "Wellbox1"
        Me.Wellbox1.Size = New System.Drawing.Size(96, 98)
        Me.Wellbox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Wellbox1.TabIndex = 20
        Me.Wellbox1.TabStop = False
        Me.Wellbox1.Visible = False
        '
        'well7
        '
        Me.well7.Image = CType(resources.GetObject("well7.Image"), System.Drawing.Image)
        Me.well7.Location = New System.Drawing.Point(693, 410)
        Me.well7.Margin = New System.Windows.Forms.Padding(0)
        Me.well7.Name = "well7"
        Me.well7.Size = New System.Drawing.Size(21, 46)
        Me.well7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.well7.TabIndex = 19
        Me.well7.TabStop = False
        Me.well7.Visible = False
        '
        'well6
        '
        Me.well6.Image = CType(resources.GetObject("well6.Image"), System.Drawing.Image)
        Me.well6.Location = New System.Drawing.Point(693, 350)
        Me.well6.Margin = New System.Windows.Forms.Padding(0)
        Me.well6.Name = "well6"
        Me.well6.Size = New System.Drawing.Size(21, 46)
        Me.well6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.well6.TabIndex = 18
        Me.well6.TabStop = False
        Me.well6.Visible = False
        '
        'well5
        '
        Me.well5.Image = CType(resources.GetObject("well5.Image"), System.Drawing.Image)
        Me.well5.Location = New System.Drawing.Point(692, 287)
        Me.well5.Margin = New System.Windows.Forms.Padding(0)
        Me.well5.Name = "well5"
        Me.well5.Size = New System.Drawing.Size(21, 46)
        Me.well5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.well5.TabIndex = 17
        Me.well5.TabStop = False
        Me.well5.Visible = False
        '
        'well4
        '
        Me.well4.Image = CType(resources.GetObject("well4.Image"), System.Drawing.Image)
        Me.well4.Location = New System.Drawing.Point(693, 228)
        Me.well4.Margin = New System.Windows.Forms.Padding(0)
        Me.well4.Name = "well4"
        Me.well4.Size = New System.Drawing.Size(21, 46)
        Me.well4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.well4.TabIndex = 16
        Me.well4.TabStop = False
        Me.well4.Visible = False
        '
        'well3
        '
        Me.well3.Image = CType(resources.GetObject("well3.Image"), System.Drawing.Image)
        Me.well3.Location = New System.Drawing.Point(693, 167)
        Me.well3.Margin = New System.Windows.Forms.Padding(0)
        Me.well3.Name = "well3"
        Me.well3.Size = New System.Drawing.Size(21, 46)
        Me.well3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.well3.TabIndex = 15
        Me.well3.TabStop = False
        Me.well3.Visible = False
        '
        'Well2
        '
        Me.Well2.Image = CType(resources.GetObject("Well2.Image"), System.Drawing.Image)
        Me.Well2.Location = New System.Drawing.Point(693, 110)
        Me.Well2.Margin = New System.Windows.Forms.Padding(0)
        Me.Well2.Name = "Well2"
        Me.Well2.Size = New System.Drawing.Size(21, 46)
        Me.Well2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Well2.TabIndex = 14
        Me.Well2.TabStop = False
        Me.Well2.Visible = False
        '
        'well1
        '
        Me.well1.Image = CType(resources.GetObject("well1.Image"), System.Drawing.Image)
        Me.well1.Location = New System.Drawing.Point(693, 48)
        Me.well1.Margin = New System.Windows.Forms.Padding(0)
        Me.well1.Name = "well1"
        Me.well1.Size = New System.Drawing.Size(21, 46)
        Me.well1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.well1.TabIndex = 13
        Me.well1.TabStop = False
        Me.well1.Visible = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(565, 360)
        Me.PictureBox13.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(92, 87)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 12
        Me.PictureBox13.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(468, 359)
        Me.PictureBox12.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(92, 87)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 11
        Me.PictureBox12.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(368, 360)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(92, 87)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 10
        Me.PictureBox11.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(272, 360)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(92, 87)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 9
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(560, 228)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(92, 87)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 8
        Me.PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(463, 228)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(92, 87)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 7
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(363, 227)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(92, 87)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 6
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(267, 228)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(92, 87)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 5
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(560, 96)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(92, 87)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 4
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(461, 96)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(92, 87)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 3
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(363, 97)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(92, 87)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(267, 97)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(92, 87)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(219, 12)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(732, 512)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Timer7
        '
        '
        'wellboxarea1
        '
        Me.wellboxarea1.Location = New System.Drawing.Point(725, 21)
        Me.wellboxarea1.Name = "wellboxarea1"
        Me.wellboxarea1.Size = New System.Drawing.Size(222, 219)
        Me.wellboxarea1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.wellboxarea1.TabIndex = 71
        Me.wellboxarea1.TabStop = False
        Me.wellboxarea1.Visible = False
        '
        'wellboxarea2
        '
        Me.wellboxarea2.Location = New System.Drawing.Point(725, 261)
        Me.wellboxarea2.Name = "wellboxarea2"
        Me.wellboxarea2.Size = New System.Drawing.Size(222, 219)
        Me.wellboxarea2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.wellboxarea2.TabIndex = 72
        Me.wellboxarea2.TabStop = False
        Me.wellboxarea2.Visible = False
        '
        'Timer8
        '
        '
        'Timer9
        '
        '
        'Potentizer_Groundplate
        '
        Me.Potentizer_Groundplate.Image = CType(resources.GetObject("Potentizer_Groundplate.Image"), System.Drawing.Image)
        Me.Potentizer_Groundplate.Location = New System.Drawing.Point(287, 528)
        Me.Potentizer_Groundplate.Margin = New System.Windows.Forms.Padding(0)
        Me.Potentizer_Groundplate.Name = "Potentizer_Groundplate"
        Me.Potentizer_Groundplate.Size = New System.Drawing.Size(395, 108)
        Me.Potentizer_Groundplate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Potentizer_Groundplate.TabIndex = 73
        Me.Potentizer_Groundplate.TabStop = False
        '
        'Potentizer_link
        '
        Me.Potentizer_link.Image = CType(resources.GetObject("Potentizer_link.Image"), System.Drawing.Image)
        Me.Potentizer_link.Location = New System.Drawing.Point(657, 472)
        Me.Potentizer_link.Margin = New System.Windows.Forms.Padding(0)
        Me.Potentizer_link.Name = "Potentizer_link"
        Me.Potentizer_link.Size = New System.Drawing.Size(23, 62)
        Me.Potentizer_link.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Potentizer_link.TabIndex = 74
        Me.Potentizer_link.TabStop = False
        '
        'P1
        '
        Me.P1.Location = New System.Drawing.Point(304, 529)
        Me.P1.Margin = New System.Windows.Forms.Padding(0)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(52, 92)
        Me.P1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.P1.TabIndex = 75
        Me.P1.TabStop = False
        Me.P1.Visible = False
        '
        'P2
        '
        Me.P2.Location = New System.Drawing.Point(362, 529)
        Me.P2.Margin = New System.Windows.Forms.Padding(0)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(52, 92)
        Me.P2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.P2.TabIndex = 76
        Me.P2.TabStop = False
        Me.P2.Visible = False
        '
        'P3
        '
        Me.P3.Location = New System.Drawing.Point(420, 529)
        Me.P3.Margin = New System.Windows.Forms.Padding(0)
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(52, 92)
        Me.P3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.P3.TabIndex = 77
        Me.P3.TabStop = False
        Me.P3.Visible = False
        '
        'P4
        '
        Me.P4.Location = New System.Drawing.Point(478, 529)
        Me.P4.Margin = New System.Windows.Forms.Padding(0)
        Me.P4.Name = "P4"
        Me.P4.Size = New System.Drawing.Size(52, 92)
        Me.P4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.P4.TabIndex = 78
        Me.P4.TabStop = False
        Me.P4.Visible = False
        '
        'P5
        '
        Me.P5.Location = New System.Drawing.Point(536, 529)
        Me.P5.Margin = New System.Windows.Forms.Padding(0)
        Me.P5.Name = "P5"
        Me.P5.Size = New System.Drawing.Size(52, 92)
        Me.P5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.P5.TabIndex = 79
        Me.P5.TabStop = False
        Me.P5.Visible = False
        '
        'P6
        '
        Me.P6.Location = New System.Drawing.Point(594, 529)
        Me.P6.Margin = New System.Windows.Forms.Padding(0)
        Me.P6.Name = "P6"
        Me.P6.Size = New System.Drawing.Size(52, 92)
        Me.P6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.P6.TabIndex = 80
        Me.P6.TabStop = False
        Me.P6.Visible = False
        '
        'Devicepattern
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(981, 656)
        Me.Controls.Add(Me.P6)
        Me.Controls.Add(Me.P5)
        Me.Controls.Add(Me.P4)
        Me.Controls.Add(Me.P3)
        Me.Controls.Add(Me.P2)
        Me.Controls.Add(Me.P1)
        Me.Controls.Add(Me.Potentizer_link)
        Me.Controls.Add(Me.Potentizer_Groundplate)
        Me.Controls.Add(Me.wellboxarea2)
        Me.Controls.Add(Me.wellboxarea1)
        Me.Controls.Add(Me.Ratefield)
        Me.Controls.Add(Me.EraseWell6)
        Me.Controls.Add(Me.EraseWell4)
        Me.Controls.Add(Me.EraseWell2)
        Me.Controls.Add(Me.EraseWell7)
        Me.Controls.Add(Me.EraseWell5)
        Me.Controls.Add(Me.EraseWell3)
        Me.Controls.Add(Me.EraseWell1)
        Me.Controls.Add(Me.SetWell7)
        Me.Controls.Add(Me.SetWell6)
        Me.Controls.Add(Me.SetWell5)
        Me.Controls.Add(Me.SetWell4)
        Me.Controls.Add(Me.SetWell3)
        Me.Controls.Add(Me.SetWell2)
        Me.Controls.Add(Me.SetWell1)
        Me.Controls.Add(Me.SetRadRate)
        Me.Controls.Add(Me.wellbox7)
        Me.Controls.Add(Me.wellbox6)
        Me.Controls.Add(Me.Wellbox5)
        Me.Controls.Add(Me.Wellbox4)
        Me.Controls.Add(Me.Wellbox3)
        Me.Controls.Add(Me.Wellbox2)
        Me.Controls.Add(Me.Wellbox1)
        Me.Controls.Add(Me.well7)
        Me.Controls.Add(Me.well6)
        Me.Controls.Add(Me.well5)
        Me.Controls.Add(Me.well4)
        Me.Controls.Add(Me.well3)
        Me.Controls.Add(Me.Well2)
        Me.Controls.Add(Me.well1)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.ForeColor = System.Drawing.Color.Red
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Devicepattern"
        Me.ShowIcon = False
        CType(Me.wellbox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wellbox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wellbox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wellbox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wellbox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wellbox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wellbox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.well7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.well6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.well5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.well4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.well3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Well2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.well1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wellboxarea1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wellboxarea2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Potentizer_Groundplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Potentizer_link, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents well1 As System.Windows.Forms.PictureBox
    Friend WithEvents Well2 As System.Windows.Forms.PictureBox
    Friend WithEvents well3 As System.Windows.Forms.PictureBox
    Friend WithEvents well4 As System.Windows.Forms.PictureBox
    Friend WithEvents well5 As System.Windows.Forms.PictureBox
    Friend WithEvents well6 As System.Windows.Forms.PictureBox
    Friend WithEvents well7 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Wellbox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents Wellbox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Wellbox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Wellbox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Wellbox5 As System.Windows.Forms.PictureBox
    Friend WithEvents wellbox6 As System.Windows.Forms.PictureBox
    Friend WithEvents wellbox7 As System.Windows.Forms.PictureBox
    Friend WithEvents SetRadRate As System.Windows.Forms.Button
    Friend WithEvents EraseWell6 As System.Windows.Forms.Button
    Friend WithEvents EraseWell4 As System.Windows.Forms.Button
    Friend WithEvents EraseWell2 As System.Windows.Forms.Button
    Friend WithEvents EraseWell7 As System.Windows.Forms.Button
    Friend WithEvents EraseWell5 As System.Windows.Forms.Button
    Friend WithEvents EraseWell3 As System.Windows.Forms.Button
    Friend WithEvents EraseWell1 As System.Windows.Forms.Button
    Friend WithEvents SetWell7 As System.Windows.Forms.Button
    Friend WithEvents SetWell6 As System.Windows.Forms.Button
    Friend WithEvents SetWell5 As System.Windows.Forms.Button
    Friend WithEvents SetWell4 As System.Windows.Forms.Button
    Friend WithEvents SetWell3 As System.Windows.Forms.Button
    Friend WithEvents SetWell2 As System.Windows.Forms.Button
    Friend WithEvents SetWell1 As System.Windows.Forms.Button
    Friend WithEvents Ratefield As System.Windows.Forms.TextBox
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents wellboxarea1 As System.Windows.Forms.PictureBox
    Friend WithEvents wellboxarea2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer8 As System.Windows.Forms.Timer
    Friend WithEvents Timer9 As System.Windows.Forms.Timer
    Friend WithEvents Potentizer_Groundplate As System.Windows.Forms.PictureBox
    Friend WithEvents Potentizer_link As System.Windows.Forms.PictureBox
    Friend WithEvents P1 As System.Windows.Forms.PictureBox
    Friend WithEvents P2 As System.Windows.Forms.PictureBox
    Friend WithEvents P3 As System.Windows.Forms.PictureBox
    Friend WithEvents P4 As System.Windows.Forms.PictureBox
    Friend WithEvents P5 As System.Windows.Forms.PictureBox
    Friend WithEvents P6 As System.Windows.Forms.PictureBox
End Class
