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
            For Each c As Char In TextBox1.Text
                If Char.IsDigit(c) Then values.Add(c)
            Next
        Else
            For Each number As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(TextBox1.Text, "[0-9]+")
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
        Button10.Visible = complexity >= 1
        Potentizerbox.Visible = complexity >= 3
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
        If program_running Then Button10.Text = Systemmeldung(12) Else Button10.Text = Systemmeldung(11)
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

    Public Sub auto_collect_treatments(ByVal mode As Integer)
    End Sub

End Class
