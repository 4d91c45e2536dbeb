''' <summary>
''' Shows up to ten ratings as pegs on a board, one row per slot, with a witness name in a colored
''' text box, then hides itself. Load fills Peg with the ten oval shapes. Set_Pegrate parses the
''' rating text into slots, places and shows the pegs, then waits in a DoEvents loop while Pegtimer
''' ticks once a second. After 301 ticks the tick handler stops the timer, which ends the loop, so
''' Set_Pegrate can hide the pegs and the form.
''' </summary>
Public Class Peggotty

    ''' <summary>
    ''' Index 0 is never used, so slot m of a rating is drawn by Peg(m), for m from 1 to 10.
    ''' </summary>
    Dim Peg(10) As PowerPacks.OvalShape
    ''' <summary>
    ''' Counts the timer ticks of the current display; it is reset to 0 when a display starts and
    ''' when it ends.
    ''' </summary>
    Public pegtick As Integer

    ''' <summary>
    ''' Set_Pegrate indexes Peg(1) to Peg(10), so this must have run before it is called.
    ''' </summary>
    Private Sub Peggotty_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Peg(1) = OvalShape1
        Peg(2) = OvalShape2
        Peg(3) = OvalShape3
        Peg(4) = OvalShape4
        Peg(5) = OvalShape5
        Peg(6) = OvalShape6
        Peg(7) = OvalShape7
        Peg(8) = OvalShape8
        Peg(9) = OvalShape9
        Peg(10) = OvalShape10

    End Sub

    ''' <summary>
    ''' Blocks the caller for about 301 seconds, until the tick handler disables Pegtimer, and
    ''' returns with all pegs and the form hidden.
    ''' </summary>
    Sub Set_Pegrate(ByVal Pegrat As String, ByVal wnam As String, ByVal witnesscolor As String)
        Dim m, i As Integer
        ' Only slots 1 to 10 are drawn, though the array reaches index 20.
        Dim pegs(20) As Object

        ProgressBar1.Value = 0
        Set_farbe(witnesscolor)
        i = 1

        R = Pegrat
        TextBox1.Text = wnam
        ' "-1" marks a slot with no value, so its peg stays hidden.
        For m = 1 To 10
            pegs(m) = "-1"
        Next m
        ' A leading "100." gives slot 1 the value 10 and makes scanning start at the fifth
        ' character.
        If Mid(R, 1, 4) = "100." Then
            pegs(1) = 10
            i = 5
        End If
        ' A dot as the third character, as in "8 .7", puts the first character in slot 1 and
        ' starts scanning at the fourth. If neither prefix matches, scanning starts at character 1
        ' and slot 1 keeps "-1".
        If Mid(R, 3, 1) = "." Then
            pegs(1) = Mid(R, 1, 1)
            i = 4
        End If
        ' Scanned values fill the slots from 2 on, in order.
        k = 2
        For m = i To Len(R)
            ' A space, a dash or a dot separates the values.
            If Not (Mid(R, m, 1) = " " Or Mid(R, m, 1) = "-" Or Mid(R, m, 1) = ".") Then
                pegs(k) = Mid(R, m, 1)
                ' A digit followed by "0." is read as 10, and m skips those two characters. For "8
                ' .10.", the "1" at position 4 sets slot 2 to 10 and m moves on to 7.
                If m <= Len(R) - 2 AndAlso (Mid(R, m + 1, 1) = "0" And Mid(R, m + 2, 1) = ".") Then
                    pegs(k) = 10
                    m = m + 2
                End If
                k = k + 1
            End If
        Next m
        For m = 1 To 10

            ' The slots hold strings or the number 10, so these tests compare them as numbers.
            If pegs(m) > -1 Then
                If pegs(m) < 5 Then
                    ' A value v from 0 to 4 sits at x = 277 - 25v, so 0 gives 277 and 4 gives 177.
                    ' Each slot m is its own row, at y = 2 + 25(m - 1).
                    Peg(m).SetBounds(277 - (pegs(m) * 25), 2 + (m - 1) * 25, 24, 24)

                End If
                If pegs(m) > 4 Then
                    ' From 5 up, one column is skipped, so 5 gives 127 and 10 gives 2. A value of
                    ' 7 in slot 3 lands at (77, 52).
                    Peg(m).SetBounds(277 - ((pegs(m) + 1) * 25), 2 + (m - 1) * 25, 24, 24)

                End If
                Peg(m).Visible = True

            End If
        Next
        pegtick = 0

        Pegtimer.Interval = 1000
        Pegtimer.Enabled = True
        ' DoEvents keeps the form painting and the timer firing while this loop waits for the tick
        ' handler to disable Pegtimer.
        Do While Pegtimer.Enabled

            Application.DoEvents()

        Loop

        For m = 1 To 10
            Peg(m).Visible = False
        Next m

        Me.Hide()

    End Sub
    Sub Set_farbe(ByVal witnesscolor As Object)
        ' The tests run one after another and don't exclude each other. A name listed twice, such
        ' as "verde", sets the same colors both times. Any name not listed leaves the previous
        ' colors, and an empty string gives white.
        If witnesscolor = "" Or witnesscolor = "white" Then

            TextBox1.BackColor = Color.White
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "yellow" Then
            TextBox1.BackColor = Color.LightYellow
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "cyan" Then
            TextBox1.BackColor = Color.LightCyan
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "red" Then
            TextBox1.BackColor = Color.Red
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "blue" Then
            TextBox1.BackColor = Color.Blue
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "green" Then
            TextBox1.BackColor = Color.Green
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "violet" Then
            TextBox1.BackColor = Color.Violet
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "orange" Then
            TextBox1.BackColor = Color.Orange
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "" Or witnesscolor = "weiß" Then

            TextBox1.BackColor = Color.White
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "gelb" Then
            TextBox1.BackColor = Color.LightYellow
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "zyan" Then
            TextBox1.BackColor = Color.LightCyan
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "rot" Then
            TextBox1.BackColor = Color.Red
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "blau" Then
            TextBox1.BackColor = Color.Blue
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "grün" Then
            TextBox1.BackColor = Color.Green
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "violett" Then
            TextBox1.BackColor = Color.Violet
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "" Or witnesscolor = "blanco" Then

            TextBox1.BackColor = Color.White
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "amarillo" Then
            TextBox1.BackColor = Color.LightYellow
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "ciano" Then
            TextBox1.BackColor = Color.LightCyan
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "rojo" Then
            TextBox1.BackColor = Color.Red
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "azul" Then
            TextBox1.BackColor = Color.Blue
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "verde" Then
            TextBox1.BackColor = Color.Green
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "violeta" Then
            TextBox1.BackColor = Color.Violet
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "naranja" Then
            TextBox1.BackColor = Color.Orange
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "" Or witnesscolor = "bianco" Then

            TextBox1.BackColor = Color.White
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "giallo" Then
            TextBox1.BackColor = Color.LightYellow
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "ciano" Then
            TextBox1.BackColor = Color.LightCyan
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "rosso" Then
            TextBox1.BackColor = Color.Red
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "blu" Then
            TextBox1.BackColor = Color.Blue
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "verde" Then
            TextBox1.BackColor = Color.Green
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "viola" Then
            TextBox1.BackColor = Color.Violet
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "arancione" Then
            TextBox1.BackColor = Color.Orange
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "" Or witnesscolor = "blanc" Then

            TextBox1.BackColor = Color.White
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "jaune" Then
            TextBox1.BackColor = Color.LightYellow
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "cyan" Then
            TextBox1.BackColor = Color.LightCyan
            TextBox1.ForeColor = Color.Black
        End If
        If witnesscolor = "rouge" Then
            TextBox1.BackColor = Color.Red
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "bleu" Then
            TextBox1.BackColor = Color.Blue
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "vert" Then
            TextBox1.BackColor = Color.Green
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "violet" Then
            TextBox1.BackColor = Color.Violet
            TextBox1.ForeColor = Color.White
        End If
        If witnesscolor = "orange" Then
            TextBox1.BackColor = Color.Orange
            TextBox1.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' The progress bar value is the tick count divided by 3 and rounded down, so it reaches 100 at
    ''' tick 300 and stays at 100 on tick 301.
    ''' </summary>
    Private Sub pegtimer_tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pegtimer.Tick
        pegtick = pegtick + 1
        ProgressBar1.Value = Int(pegtick / 3)
        ' Each tick presses Scroll Lock once, and the last tick once more, so the 302 presses leave
        ' its state as it was.
        SendKeys.Send("{SCROLLLOCK}")

        ' The 301st tick ends the display. Disabling the timer releases the waiting loop in
        ' Set_Pegrate.
        If pegtick > 300 Then
            SendKeys.Send("{SCROLLLOCK}")
            Pegtimer.Enabled = False
            pegtick = 0
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
