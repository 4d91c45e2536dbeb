''' <summary>
''' The front panel: the rate field and its twelve dials, the base, colour and potentizer choices,
''' a patch, a light and a name box for each well, and Start/Stop Program, which runs the treatment
''' table by itself.
''' </summary>
Public Class Delawarr

    ''' <summary>
    ''' Index 0 is never filled. Slots 8 and 9 belong to the two areas, as in Devicepattern.well_box.
    ''' </summary>
    Public well_patch(9) As PictureBox
    Public welllight(9) As PictureBox
    Private colourbutton(7) As RadioButton
    Private program_running As Boolean

    ''' <summary>
    ''' The colour names that Peggotty.Set_farbe knows, in the order of the colour buttons. Each
    ''' row holds english, deutsch, espanol, italian and french.
    ''' </summary>
    Private ReadOnly colournames()() As String = {
        New String() {"white", "weiß", "blanco", "bianco", "blanc"},
        New String() {"yellow", "gelb", "amarillo", "giallo", "jaune"},
        New String() {"cyan", "zyan", "ciano", "ciano", "cyan"},
        New String() {"red", "rot", "rojo", "rosso", "rouge"},
        New String() {"blue", "blau", "azul", "blu", "bleu"},
        New String() {"green", "grün", "verde", "verde", "vert"},
        New String() {"violet", "violett", "violeta", "viola", "violet"},
        New String() {"orange", "orange", "naranja", "arancione", "orange"}}

    Private Sub Delawarr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        well_patch = New PictureBox() {Nothing, patch1, patch2, patch3, patch4, patch5, patch6, patch7, patch8, patch9}
        welllight = New PictureBox() {Nothing, light1, light2, light3, light4, light5, light6, light7, light8, light9}
        Dim namebox() As TextBox = {Nothing, wellname1, wellname2, wellname3, wellname4, wellname5, wellname6, wellname7, wellname8, wellname9}
        Dim dial() As PictureBox = {Nothing, Dial1, Dial2, Dial3, Dial4, Dial5, Dial6, Dial7, Dial8, Dial9, Dial10, Dial11, Dial12}
        colourbutton = New RadioButton() {whitecolour, yellowcolour, cyancolour, redcolour, bluecolour, greencolour, violetcolour, orangecolour}

        For w As Integer = 1 To 9
            Delawarr_well(w) = namebox(w)
            welllight(w).ImageLocation = Skinpfad & "lauflicht_green.gif"
        Next
        For d As Integer = 1 To 12
            Delawarr_dial(d) = dial(d)
            Delawarr_dial(d).ImageLocation = D00
        Next
        area1.ImageLocation = logogold
        area2.ImageLocation = logogold
        Potentizer_LED.ImageLocation = potentizer_LED_off
        Potentizer_lockbox.ImageLocation = potentizer_Lock_off
        Me.BackgroundImage = Backleather

        set_complexity()
        Set_language_Delawarr()
    End Sub

    '----------------------Set RadRate: the rate field onto the dials of both panels----------------
    Public Sub Set_RadRate_Base10()
        Set_RadRate(10, "D")
        Devicepattern.Setpattern_Base10()
    End Sub
    Public Sub Set_RadRate_Base44()
        Set_RadRate(44, "R")
        Devicepattern.Setpattern_Base44()
    End Sub
    Public Sub Set_RadRate_Base12()
        Set_RadRate(12, "D")
        Devicepattern.Setpattern_Base12()
    End Sub
    Public Sub Set_RadRate_Base336()
        Set_RadRate(336, "R")
        Devicepattern.Setpattern_Base336()
    End Sub

    ''' <summary>
    ''' Base 10 takes each digit of the rate field as one dial; the other bases take whole numbers
    ''' separated by anything that is not a digit, so "12-43-7" gives 12, 43 and 7. Dials without a
    ''' value show 0.
    ''' </summary>
    Private Sub Set_RadRate(ByVal base As Integer, ByVal knob As String)
        Dim values As New List(Of String)
        If base = 10 Then
            For Each c As Char In Ratefield.Text
                If Char.IsDigit(c) Then values.Add(c)
            Next
        Else
            For Each number As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(Ratefield.Text, "[0-9]+")
                values.Add(CStr(Val(number.Value)))
            Next
        End If
        For d As Integer = 1 To 12
            If d <= values.Count Then RadRate(d) = values(d - 1) Else RadRate(d) = "0"
            Delawarr_dial(d).ImageLocation = Knobpfad & knob & Format(Val(RadRate(d)), "00") & ".gif"
            Delawarr_dial(d).Refresh()
        Next
    End Sub

    Public Sub reset_RadRates_Base10()
        reset_RadRates(D00)
        Devicepattern.Setpattern_Base10()
    End Sub
    Public Sub reset_RadRates_Base44()
        reset_RadRates(R00)
        Devicepattern.Setpattern_Base44()
    End Sub
    Public Sub reset_RadRates_Base12()
        reset_RadRates(D00)
        Devicepattern.Setpattern_Base12()
    End Sub

    Private Sub reset_RadRates(ByVal knob As String)
        For d As Integer = 1 To 12
            RadRate(d) = "0"
            Delawarr_dial(d).ImageLocation = knob
        Next
    End Sub

    ''' <summary>
    ''' Program mode from level 1 (+ Program-Mode), the potentizer from level 3 (+ Potentizer).
    ''' </summary>
    Public Sub set_complexity()
        Programbutton.Visible = complexity >= 1
        Potentizerbox.Visible = complexity >= 3
    End Sub

    ''' <summary>
    ''' The LED follows the potentizer switch; when it goes off, the interior's groundplate, link and
    ''' bars are hidden.
    ''' </summary>
    Private Sub Potentizer_on_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Potentizer_on.CheckedChanged
        If Potentizer_on.Checked Then
            Potentizer_LED.ImageLocation = potentizer_LED_on
            Exit Sub
        End If
        Potentizer_LED.ImageLocation = potentizer_LED_off
        Devicepattern.Potentizer_Groundplate.Visible = False
        Devicepattern.Potentizer_link.Visible = False
        For b As Integer = 1 To 6
            Devicepattern.Potentizer(b).Visible = False
        Next
    End Sub

    ''' <summary>A click on the lock holds the potentizer on after loading and erasing, or frees it.</summary>
    Private Sub Potentizer_lockbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Potentizer_lockbox.Click
        potentizer_lock = Not potentizer_lock
        If potentizer_lock Then Potentizer_lockbox.ImageLocation = potentizer_lock_on Else Potentizer_lockbox.ImageLocation = potentizer_Lock_off
    End Sub

    ''' <summary>A click on a well's light or patch opens Manage Wells at that well.</summary>
    Private Sub well_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles light1.Click, light2.Click, light3.Click, light4.Click, light5.Click, light6.Click, light7.Click, patch1.Click, patch2.Click, patch3.Click, patch4.Click, patch5.Click, patch6.Click, patch7.Click
        well = Math.Max(Array.IndexOf(welllight, sender), Array.IndexOf(well_patch, sender))
        Radionics.Call_Managewells()
    End Sub

    Public Sub Set_language_Delawarr()
        Dim lang As Integer = 0
        If language = "deutsch" Then lang = 1
        If language = "espanol" Then lang = 2
        If language = "italian" Then lang = 3
        If language = "french" Or language = "francais" Then lang = 4
        Basebox.Text = {"Base", "Basis", "Base", "Base", "Base"}(lang)
        Colourbox.Text = {"Colour", "Farbe", "Color", "Colore", "Couleur"}(lang)
        Potentizerbox.Text = {"Potentizer", "Potenzierer", "Potenciar", "Potentizer", "Potentizer"}(lang)
        Potentizer_on.Text = {"on", "ein", "encendido", "acceso", "marche"}(lang)
        Potentizer_off.Text = {"off", "aus", "apagado", "spento", "arrêt"}(lang)
        Areabutton.Text = {"Area", "Fläche", "Área", "Area", "Surface"}(lang)
        For c As Integer = 0 To 7
            colourbutton(c).Text = colournames(c)(lang)
        Next
        If program_running Then Programbutton.Text = Systemmeldung(12) Else Programbutton.Text = Systemmeldung(11)
    End Sub

    ''' <summary>
    ''' Moves the rows that hold a rate up to stand from row 1 without gaps, in their order, and
    ''' clears the rows after them.
    ''' </summary>
    Public Sub bereinigen()
        Dim target As Integer = 1
        Dim row, col As Integer
        For row = 1 To UBound(Treatments, 1)
            If Treatments(row, 2) <> "" Then
                For col = 0 To 15
                    Treatments(target, col) = Treatments(row, col)
                Next
                target = target + 1
            End If
        Next
        For row = target To UBound(Treatments, 1)
            For col = 0 To 15
                Treatments(row, col) = Nothing
            Next
        Next
    End Sub

    '-----------------------Program mode: the treatment table runs by itself-----------------------
    Private Sub Programbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Programbutton.Click
        program_running = Not program_running
        If program_running Then
            Programbutton.Text = Systemmeldung(12)
            Controltimer.Interval = 1000
        Else
            Programbutton.Text = Systemmeldung(11)
        End If
        Controltimer.Enabled = program_running
    End Sub

    ''' <summary>
    ''' Runs the first due row of the table. The timer is paused meanwhile, since the Peggotty board,
    ''' the Sanjeevini cards and a homoeopathic well wait inside, pumping messages.
    ''' </summary>
    Private Sub Controltimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Controltimer.Tick
        Controltimer.Enabled = False
        Dim row As Integer = 1
        Do While row <= UBound(Treatments, 1) AndAlso Treatments(row, 2) <> ""
            If Treatment_due(row) Then
                run_treatment(row)
                Exit Do
            End If
            row = row + 1
        Loop
        If Programbutton.Text = Systemmeldung(12) Then Controltimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Due: repetitions (column 7) left, an empty value counting as one run; the next time (column
    ''' 10) empty or past; for a well treatment, its well (column 15) 1 to 7 and not running.
    ''' </summary>
    Private Function Treatment_due(ByVal row As Integer) As Boolean
        If Repetitions_left(row) < 1 Then Return False
        If Treatments(row, 10) <> "" AndAlso Not (IsDate(Treatments(row, 10)) AndAlso CDate(Treatments(row, 10)) <= Now) Then Return False
        If Treatments(row, 9) = "Peggotty" Or Treatments(row, 9) = "Sanjeevini" Then Return True
        Dim wellnumber As Double = Val(Treatments(row, 15))
        Return wellnumber >= 1 And wellnumber <= 7 AndAlso Devicepattern.Well_Timer(CInt(wellnumber)).Enabled = False
    End Function

    Private Function Repetitions_left(ByVal row As Integer) As Double
        If Treatments(row, 7) = "" Then Return 1
        Return Val(Treatments(row, 7))
    End Function

    Private Sub run_treatment(ByVal row As Integer)
        Treatments(row, 7) = CStr(Repetitions_left(row) - 1)
        Treatments(row, 10) = CStr(Now.AddHours(Val(Treatments(row, 8))))

        Dim rate As String = Treatments(row, 2), name As String = Treatments(row, 14), colour As String = Treatments(row, 6)
        Select Case Treatments(row, 9)
            Case "Peggotty"
                Peggotty.Show()
                Peggotty.Set_Pegrate(rate, name, colour)
            Case "Sanjeevini"
                Sanjeevini.Sanjeevini_Treatment(rate, name, colour)
            Case Else
                Dim wellnumber As Integer = CInt(Val(Treatments(row, 15)))
                Select Case Treatments(row, 9)
                    Case "44" : Base44button.Checked = True
                    Case "12" : Base12button.Checked = True
                    Case "336" : Base336button.Checked = True
                    Case Else : Base10button.Checked = True
                End Select
                whitecolour.Checked = True
                For c As Integer = 0 To 7
                    If Array.IndexOf(colournames(c), colour) >= 0 Then colourbutton(c).Checked = True
                Next
                Ratefield.Text = rate
                ' A rate with a potency sets the dials in loadwell's homoeopathic path; setting them
                ' twice without a pause throws under Mono, whose dials still load the first images.
                If InStr(Replace(rate, "X", "D"), "D") = 0 Then
                    If Base44button.Checked Then Set_RadRate_Base44()
                    If Base10button.Checked Then Set_RadRate_Base10()
                    If Base12button.Checked Then Set_RadRate_Base12()
                    If Base336button.Checked Then Set_RadRate_Base336()
                End If
                Delawarr_well(wellnumber).Text = name
                Delawarr_well(wellnumber).Visible = True
                Devicepattern.loadwell(wellnumber)
        End Select
    End Sub

    '-----------------------Treatments from the client sheets--------------------------------------
    ''' <summary>
    ''' Goes through the .ods sheets in the client folder and the folders under it. Mode 1 appends
    ''' their unmarked rows to the table, mode 2 writes them as the USB transfer file VRI.out, mode 0
    ''' only marks them as done and mode 3 clears the marks.
    ''' </summary>
    Public Sub auto_collect_treatments(ByVal mode As Integer)
        Dim run As Boolean = Controltimer.Enabled
        Controltimer.Enabled = False
        Dim folders() As String = Collector.GetDirectories(My.Settings.startpath, "*.*", IO.SearchOption.AllDirectories)
        ' Mode 2 asks for the folder first, so that a cancelled choice leaves the sheets unmarked.
        If folders Is Nothing OrElse (mode = 2 AndAlso Radionics.FolderBrowserDialog1.ShowDialog() <> DialogResult.OK) Then
            Controltimer.Enabled = run
            Exit Sub
        End If
        Dim sheets As New List(Of String)
        For Each folder As String In New String() {My.Settings.startpath}.Concat(folders)
            sheets.AddRange(Collector.GetFiles(folder, "*.ods", IO.SearchOption.TopDirectoryOnly))
        Next

        Dim collected(1000, 15) As String
        Dim target As Integer = 1
        If mode = 1 Then
            bereinigen()
            Do While Treatments(target, 2) <> ""
                target = target + 1
            Loop
        End If
        Collector.Show()
        Collector.ProgressBar1.Maximum = Math.Max(sheets.Count, 1)
        For s As Integer = 0 To sheets.Count - 1
            Collector.Label2.Text = IO.Path.GetFileName(sheets(s))
            Collector.ProgressBar1.Value = s + 1
            Collector.Refresh()
            Application.DoEvents()
            Dim rows As Object = Collector.Treatments_from_Sheet("file:///" & Replace(sheets(s), "\", "/"), mode)
            Dim r As Integer = 0
            Do While (mode = 1 Or mode = 2) AndAlso r <= UBound(rows, 1) AndAlso rows(r, 2) <> ""
                For col As Integer = 0 To 15
                    If mode = 1 Then Treatments(target, col) = rows(r, col) Else collected(target, col) = rows(r, col)
                Next
                target = target + 1
                r = r + 1
            Loop
        Next
        Collector.Hide()

        If mode = 1 Then
            bereinigen()
            MsgBox(Systemmeldung(16), MsgBoxStyle.Information, "Input")
        End If
        If mode = 2 Then
            Try
                FileOpen(1, IO.Path.Combine(Radionics.FolderBrowserDialog1.SelectedPath, "VRI.out"), OpenMode.Binary)
                FilePutObject(1, collected)
            Catch
                MsgBox("Storing file failed - invalid location?", MsgBoxStyle.Critical, "Error")
            End Try
            FileClose(1)
        End If
        Controltimer.Enabled = run
    End Sub

End Class
