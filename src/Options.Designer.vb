<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
        Me.languagebox = New System.Windows.Forms.GroupBox()
        Me.italianbut = New System.Windows.Forms.RadioButton()
        Me.frenchbut = New System.Windows.Forms.RadioButton()
        Me.espanolbut = New System.Windows.Forms.RadioButton()
        Me.deutschbut = New System.Windows.Forms.RadioButton()
        Me.englishbut = New System.Windows.Forms.RadioButton()
        Me.complexbox = New System.Windows.Forms.GroupBox()
        Me.Advanced_functions = New System.Windows.Forms.CheckBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Windowsizebox = New System.Windows.Forms.GroupBox()
        Me.Winmaximised = New System.Windows.Forms.RadioButton()
        Me.Winnormal = New System.Windows.Forms.RadioButton()
        Me.first = New System.Windows.Forms.Label()
        Me.Treatcount = New System.Windows.Forms.Label()
        Me.Store = New System.Windows.Forms.Button()
        Me.Licname = New System.Windows.Forms.Label()
        Me.Licnamebox = New System.Windows.Forms.TextBox()
        Me.Licnumberbox = New System.Windows.Forms.TextBox()
        Me.Licnumber = New System.Windows.Forms.Label()
        Me.closebutton = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.StudentAnalysis = New System.Windows.Forms.CheckBox()
        Me.Auto_Input = New System.Windows.Forms.GroupBox()
        Me.Verzeichniswahl = New System.Windows.Forms.Button()
        Me.Verzeichnisbox = New System.Windows.Forms.TextBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.languagebox.SuspendLayout()
        Me.complexbox.SuspendLayout()
        Me.Windowsizebox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Auto_Input.SuspendLayout()
        Me.SuspendLayout()
        '
        'languagebox
        '
        Me.languagebox.BackColor = System.Drawing.Color.Transparent
        Me.languagebox.Controls.Add(Me.italianbut)
        Me.languagebox.Controls.Add(Me.frenchbut)
        Me.languagebox.Controls.Add(Me.espanolbut)
        Me.languagebox.Controls.Add(Me.deutschbut)
        Me.languagebox.Controls.Add(Me.englishbut)
        Me.languagebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.languagebox.ForeColor = System.Drawing.Color.White
        Me.languagebox.Location = New System.Drawing.Point(16, 78)
        Me.languagebox.Margin = New System.Windows.Forms.Padding(2)
        Me.languagebox.Name = "languagebox"
        Me.languagebox.Padding = New System.Windows.Forms.Padding(2)
        Me.languagebox.Size = New System.Drawing.Size(610, 48)
        Me.languagebox.TabIndex = 0
        Me.languagebox.TabStop = False
        Me.languagebox.Text = "Language"
        '
        'italianbut
        '
        Me.italianbut.AutoSize = True
        Me.italianbut.Location = New System.Drawing.Point(463, 21)
        Me.italianbut.Margin = New System.Windows.Forms.Padding(2)
        Me.italianbut.Name = "italianbut"
        Me.italianbut.Size = New System.Drawing.Size(124, 21)
        Me.italianbut.TabIndex = 0
        Me.italianbut.TabStop = True
        Me.italianbut.Text = "RadioButton1"
        Me.italianbut.UseVisualStyleBackColor = True
        '
        'frenchbut
        '
        Me.frenchbut.AutoSize = True
        Me.frenchbut.Location = New System.Drawing.Point(351, 21)
        Me.frenchbut.Margin = New System.Windows.Forms.Padding(2)
        Me.frenchbut.Name = "frenchbut"
        Me.frenchbut.Size = New System.Drawing.Size(124, 21)
        Me.frenchbut.TabIndex = 0
        Me.frenchbut.TabStop = True
        Me.frenchbut.Text = "RadioButton1"
        Me.frenchbut.UseVisualStyleBackColor = True
        '
        'espanolbut
        '
        Me.espanolbut.AutoSize = True
        Me.espanolbut.Location = New System.Drawing.Point(239, 21)
        Me.espanolbut.Margin = New System.Windows.Forms.Padding(2)
        Me.espanolbut.Name = "espanolbut"
        Me.espanolbut.Size = New System.Drawing.Size(124, 21)
        Me.espanolbut.TabIndex = 0
        Me.espanolbut.TabStop = True
        Me.espanolbut.Text = "RadioButton1"
        Me.espanolbut.UseVisualStyleBackColor = True
        '
        'deutschbut
        '
        Me.deutschbut.AutoSize = True
        Me.deutschbut.Location = New System.Drawing.Point(128, 21)
        Me.deutschbut.Margin = New System.Windows.Forms.Padding(2)
        Me.deutschbut.Name = "deutschbut"
        Me.deutschbut.Size = New System.Drawing.Size(124, 21)
        Me.deutschbut.TabIndex = 0
        Me.deutschbut.TabStop = True
        Me.deutschbut.Text = "RadioButton1"
        Me.deutschbut.UseVisualStyleBackColor = True
        '
        'englishbut
        '
        Me.englishbut.AutoSize = True
        Me.englishbut.Location = New System.Drawing.Point(16, 22)
        Me.englishbut.Margin = New System.Windows.Forms.Padding(2)
        Me.englishbut.Name = "englishbut"
        Me.englishbut.Size = New System.Drawing.Size(124, 21)
        Me.englishbut.TabIndex = 0
        Me.englishbut.TabStop = True
        Me.englishbut.Text = "RadioButton1"
        Me.englishbut.UseVisualStyleBackColor = True
        '
        'complexbox
        '
        Me.complexbox.BackColor = System.Drawing.Color.Transparent
        Me.complexbox.Controls.Add(Me.Advanced_functions)
        Me.complexbox.Controls.Add(Me.RadioButton4)
        Me.complexbox.Controls.Add(Me.RadioButton3)
        Me.complexbox.Controls.Add(Me.RadioButton2)
        Me.complexbox.Controls.Add(Me.RadioButton1)
        Me.complexbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.complexbox.ForeColor = System.Drawing.Color.White
        Me.complexbox.Location = New System.Drawing.Point(16, 140)
        Me.complexbox.Margin = New System.Windows.Forms.Padding(2)
        Me.complexbox.Name = "complexbox"
        Me.complexbox.Padding = New System.Windows.Forms.Padding(2)
        Me.complexbox.Size = New System.Drawing.Size(608, 50)
        Me.complexbox.TabIndex = 1
        Me.complexbox.TabStop = False
        Me.complexbox.Text = "Complexity"
        '
        'Advanced_functions
        '
        Me.Advanced_functions.AutoSize = True
        Me.Advanced_functions.Location = New System.Drawing.Point(584, 23)
        Me.Advanced_functions.Name = "Advanced_functions"
        Me.Advanced_functions.Size = New System.Drawing.Size(15, 14)
        Me.Advanced_functions.TabIndex = 1
        Me.Advanced_functions.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton4.Location = New System.Drawing.Point(449, 20)
        Me.RadioButton4.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(124, 21)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "RadioButton1"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(312, 20)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(124, 21)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "RadioButton1"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(146, 20)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(124, 21)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "RadioButton1"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(12, 20)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(124, 21)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "RadioButton1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Windowsizebox
        '
        Me.Windowsizebox.BackColor = System.Drawing.Color.Transparent
        Me.Windowsizebox.Controls.Add(Me.Winmaximised)
        Me.Windowsizebox.Controls.Add(Me.Winnormal)
        Me.Windowsizebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Windowsizebox.ForeColor = System.Drawing.Color.White
        Me.Windowsizebox.Location = New System.Drawing.Point(16, 206)
        Me.Windowsizebox.Margin = New System.Windows.Forms.Padding(2)
        Me.Windowsizebox.Name = "Windowsizebox"
        Me.Windowsizebox.Padding = New System.Windows.Forms.Padding(2)
        Me.Windowsizebox.Size = New System.Drawing.Size(317, 50)
        Me.Windowsizebox.TabIndex = 2
        Me.Windowsizebox.TabStop = False
        Me.Windowsizebox.Text = "Window-State"
        '
        'Winmaximised
        '
        Me.Winmaximised.AutoSize = True
        Me.Winmaximised.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Winmaximised.Location = New System.Drawing.Point(184, 20)
        Me.Winmaximised.Margin = New System.Windows.Forms.Padding(2)
        Me.Winmaximised.Name = "Winmaximised"
        Me.Winmaximised.Size = New System.Drawing.Size(124, 21)
        Me.Winmaximised.TabIndex = 0
        Me.Winmaximised.TabStop = True
        Me.Winmaximised.Text = "RadioButton1"
        Me.Winmaximised.UseVisualStyleBackColor = True
        '
        'Winnormal
        '
        Me.Winnormal.AutoSize = True
        Me.Winnormal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Winnormal.Location = New System.Drawing.Point(12, 20)
        Me.Winnormal.Margin = New System.Windows.Forms.Padding(2)
        Me.Winnormal.Name = "Winnormal"
        Me.Winnormal.Size = New System.Drawing.Size(124, 21)
        Me.Winnormal.TabIndex = 0
        Me.Winnormal.TabStop = True
        Me.Winnormal.Text = "RadioButton8"
        Me.Winnormal.UseVisualStyleBackColor = True
        '
        'first
        '
        Me.first.AutoSize = True
        Me.first.BackColor = System.Drawing.Color.Transparent
        Me.first.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.first.ForeColor = System.Drawing.Color.White
        Me.first.Location = New System.Drawing.Point(25, 18)
        Me.first.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.first.Name = "first"
        Me.first.Size = New System.Drawing.Size(127, 17)
        Me.first.TabIndex = 3
        Me.first.Text = "First-installed :  "
        '
        'Treatcount
        '
        Me.Treatcount.AutoSize = True
        Me.Treatcount.BackColor = System.Drawing.Color.Transparent
        Me.Treatcount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Treatcount.ForeColor = System.Drawing.Color.White
        Me.Treatcount.Location = New System.Drawing.Point(25, 45)
        Me.Treatcount.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Treatcount.Name = "Treatcount"
        Me.Treatcount.Size = New System.Drawing.Size(115, 17)
        Me.Treatcount.TabIndex = 3
        Me.Treatcount.Text = "Treatments :   "
        '
        'Store
        '
        Me.Store.Location = New System.Drawing.Point(524, 353)
        Me.Store.Margin = New System.Windows.Forms.Padding(2)
        Me.Store.Name = "Store"
        Me.Store.Size = New System.Drawing.Size(86, 67)
        Me.Store.TabIndex = 4
        Me.Store.Text = "Store"
        Me.Store.UseVisualStyleBackColor = True
        '
        'Licname
        '
        Me.Licname.AutoSize = True
        Me.Licname.BackColor = System.Drawing.Color.Transparent
        Me.Licname.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Licname.ForeColor = System.Drawing.Color.White
        Me.Licname.Location = New System.Drawing.Point(13, 338)
        Me.Licname.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Licname.Name = "Licname"
        Me.Licname.Size = New System.Drawing.Size(49, 17)
        Me.Licname.TabIndex = 5
        Me.Licname.Text = "Name"
        '
        'Licnamebox
        '
        Me.Licnamebox.Location = New System.Drawing.Point(16, 357)
        Me.Licnamebox.Margin = New System.Windows.Forms.Padding(2)
        Me.Licnamebox.Name = "Licnamebox"
        Me.Licnamebox.Size = New System.Drawing.Size(506, 20)
        Me.Licnamebox.TabIndex = 6
        '
        'Licnumberbox
        '
        Me.Licnumberbox.Location = New System.Drawing.Point(16, 396)
        Me.Licnumberbox.Margin = New System.Windows.Forms.Padding(2)
        Me.Licnumberbox.Name = "Licnumberbox"
        Me.Licnumberbox.Size = New System.Drawing.Size(506, 20)
        Me.Licnumberbox.TabIndex = 6
        '
        'Licnumber
        '
        Me.Licnumber.AutoSize = True
        Me.Licnumber.BackColor = System.Drawing.Color.Transparent
        Me.Licnumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Licnumber.ForeColor = System.Drawing.Color.White
        Me.Licnumber.Location = New System.Drawing.Point(13, 377)
        Me.Licnumber.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Licnumber.Name = "Licnumber"
        Me.Licnumber.Size = New System.Drawing.Size(126, 17)
        Me.Licnumber.TabIndex = 5
        Me.Licnumber.Text = "License-Number"
        '
        'closebutton
        '
        Me.closebutton.Location = New System.Drawing.Point(540, 22)
        Me.closebutton.Margin = New System.Windows.Forms.Padding(2)
        Me.closebutton.Name = "closebutton"
        Me.closebutton.Size = New System.Drawing.Size(83, 38)
        Me.closebutton.TabIndex = 7
        Me.closebutton.Text = "close"
        Me.closebutton.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.StudentAnalysis)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(345, 206)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(278, 49)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Student Analysis Sheet of Radionic School"
        '
        'StudentAnalysis
        '
        Me.StudentAnalysis.AutoSize = True
        Me.StudentAnalysis.Location = New System.Drawing.Point(16, 22)
        Me.StudentAnalysis.Margin = New System.Windows.Forms.Padding(2)
        Me.StudentAnalysis.Name = "StudentAnalysis"
        Me.StudentAnalysis.Size = New System.Drawing.Size(217, 17)
        Me.StudentAnalysis.TabIndex = 0
        Me.StudentAnalysis.Text = "use Student Analysis Sheet of RA"
        Me.StudentAnalysis.UseVisualStyleBackColor = True
        '
        'Auto_Input
        '
        Me.Auto_Input.BackColor = System.Drawing.Color.Transparent
        Me.Auto_Input.Controls.Add(Me.Verzeichniswahl)
        Me.Auto_Input.Controls.Add(Me.Verzeichnisbox)
        Me.Auto_Input.Controls.Add(Me.RadioButton5)
        Me.Auto_Input.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Auto_Input.ForeColor = System.Drawing.Color.White
        Me.Auto_Input.Location = New System.Drawing.Point(16, 267)
        Me.Auto_Input.Margin = New System.Windows.Forms.Padding(2)
        Me.Auto_Input.Name = "Auto_Input"
        Me.Auto_Input.Padding = New System.Windows.Forms.Padding(2)
        Me.Auto_Input.Size = New System.Drawing.Size(606, 53)
        Me.Auto_Input.TabIndex = 9
        Me.Auto_Input.TabStop = False
        Me.Auto_Input.Text = "Location of Client-Folders"
        '
        'Verzeichniswahl
        '
        Me.Verzeichniswahl.Enabled = False
        Me.Verzeichniswahl.Image = My.Resources.Resources.OpenTool_ico
        Me.Verzeichniswahl.Location = New System.Drawing.Point(458, 23)
        Me.Verzeichniswahl.Margin = New System.Windows.Forms.Padding(2)
        Me.Verzeichniswahl.Name = "Verzeichniswahl"
        Me.Verzeichniswahl.Size = New System.Drawing.Size(22, 22)
        Me.Verzeichniswahl.TabIndex = 2
        Me.Verzeichniswahl.UseVisualStyleBackColor = True
        '
        'Verzeichnisbox
        '
        Me.Verzeichnisbox.Enabled = False
        Me.Verzeichnisbox.Location = New System.Drawing.Point(10, 23)
        Me.Verzeichnisbox.Margin = New System.Windows.Forms.Padding(2)
        Me.Verzeichnisbox.Name = "Verzeichnisbox"
        Me.Verzeichnisbox.Size = New System.Drawing.Size(444, 23)
        Me.Verzeichnisbox.TabIndex = 1
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Enabled = False
        Me.RadioButton5.Location = New System.Drawing.Point(490, 27)
        Me.RadioButton5.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.UseVisualStyleBackColor = True
        Me.RadioButton5.Visible = False
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 437)
        Me.Controls.Add(Me.Auto_Input)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.closebutton)
        Me.Controls.Add(Me.Licnumberbox)
        Me.Controls.Add(Me.Licnamebox)
        Me.Controls.Add(Me.Licnumber)
        Me.Controls.Add(Me.Licname)
        Me.Controls.Add(Me.Store)
        Me.Controls.Add(Me.Treatcount)
        Me.Controls.Add(Me.first)
        Me.Controls.Add(Me.Windowsizebox)
        Me.Controls.Add(Me.complexbox)
        Me.Controls.Add(Me.languagebox)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Options"
        Me.Text = "Options"
        Me.languagebox.ResumeLayout(False)
        Me.languagebox.PerformLayout()
        Me.complexbox.ResumeLayout(False)
        Me.complexbox.PerformLayout()
        Me.Windowsizebox.ResumeLayout(False)
        Me.Windowsizebox.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Auto_Input.ResumeLayout(False)
        Me.Auto_Input.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents languagebox As System.Windows.Forms.GroupBox
    Friend WithEvents frenchbut As System.Windows.Forms.RadioButton
    Friend WithEvents espanolbut As System.Windows.Forms.RadioButton
    Friend WithEvents deutschbut As System.Windows.Forms.RadioButton
    Friend WithEvents englishbut As System.Windows.Forms.RadioButton
    Friend WithEvents italianbut As System.Windows.Forms.RadioButton
    Friend WithEvents complexbox As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Windowsizebox As System.Windows.Forms.GroupBox
    Friend WithEvents Winmaximised As System.Windows.Forms.RadioButton
    Friend WithEvents Winnormal As System.Windows.Forms.RadioButton
    Friend WithEvents first As System.Windows.Forms.Label
    Friend WithEvents Treatcount As System.Windows.Forms.Label
    Friend WithEvents Store As System.Windows.Forms.Button
    Friend WithEvents Licname As System.Windows.Forms.Label
    Friend WithEvents Licnamebox As System.Windows.Forms.TextBox
    Friend WithEvents Licnumberbox As System.Windows.Forms.TextBox
    Friend WithEvents Licnumber As System.Windows.Forms.Label
    Friend WithEvents closebutton As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents StudentAnalysis As System.Windows.Forms.CheckBox
    Friend WithEvents Auto_Input As System.Windows.Forms.GroupBox
    Friend WithEvents Verzeichniswahl As System.Windows.Forms.Button
    Friend WithEvents Verzeichnisbox As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Advanced_functions As System.Windows.Forms.CheckBox
End Class
