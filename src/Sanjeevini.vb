' Shows a batch of picture cards one after another, each labelled with a name in a coloured text
' box. Sanjeevini_Treatment has Spic_array turn the batch text into card codes, expands each SSC
' code into a row of the SSC table, and hands every resulting code to Sanjeevini_singleTreatment.
' That sub colours TextBox1 through Set_farbe, loads the card's jpg, then spins on DoEvents while
' Santimer runs. santimer_tick counts ticks in santick, moves the progress bar and switches the
' timer off after 150 ticks, which ends the wait. The form is shown for the batch and hidden when
' it ends, whether it finishes or is cut short by an error.
Public Partial Class Sanjeevini

    ''' <summary>
    ''' Ticks counted for the card now on screen; only santimer_tick raises it, and it returns to 0
    ''' at tick 150 so each card starts its count again.
    ''' </summary>
    Public santick As Integer
   
    Private Sub Sanjeevini_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundImage = Backwood
        ' Each card loads at once: under Mono a card that arrives while ds000.jpg still loads throws.
        PictureBox1.WaitOnLoad = True
        ' Start idle: the waiting loop in Sanjeevini_singleTreatment turns the timer on itself.
        Santimer.Enabled = False
        santick = 0
    End Sub

    ''' <summary>
    ''' Runs one batch from start to end for the witness name and colour given, one card at a time
    ''' in the order Spic_array returns them. The call does not return until every card has had its
    ''' 150 ticks.
    ''' </summary>
    Sub Sanjeevini_Treatment(ByVal Spic As String, ByVal wnam As String, ByVal witnesscolor As String)
        'This sub starts the Sanjeevini Treatment as choosen in the batch
        Dim sanjeevinicounter As Integer, Spic_cell As Integer
        Dim arrayelementnumber As Integer
        Dim Spic_arraystring() As Object
        ' Spic_array returns a slot for every code it can find and one more, with unused ones left
        ' as Nothing, which ends the loop below.
        Spic_arraystring = Spic_array(Spic)                                         ' converting Batchstring to an array of splitted Frequnecy-Names
        ' The form is shown before the loop so each card is visible while the DoEvents wait runs.
        Me.Show()
        Me.BringToFront()
        sanjeevinicounter = 0
        arrayelementnumber = 0
        ' Cells of an SSC row are read from column 1 on, so column 0 is never used as a card code.
        Spic_cell = 1
        Try
            ' Any exception in this loop, such as an index past the end of SSC, ends the whole
            ' batch with no message and goes on to Me.Hide.
            While Spic_arraystring(sanjeevinicounter) <> Nothing                    ' after last element, an empty string is set as indicator
                'plain DS or BPS
                If Mid(Spic_arraystring(sanjeevinicounter), 1, 2) = "DS" Or Mid(Spic_arraystring(sanjeevinicounter), 1, 3) = "BPS" Then
                    Call Sanjeevini_singleTreatment(Spic_arraystring(sanjeevinicounter), wnam, witnesscolor) 'Call Subroutine for simply setup of variables 
                    'Sanjeevini usage
                ElseIf Mid(Spic_arraystring(sanjeevinicounter), 1, 3) = "SSC" Then   ' Time Sequence as specified by the Sanjeevini sheet in the Excel rad file
                    ' Takes the number after the three letters, e.g. "SSC12" gives Mid(s, 4, 5 -
                    ' 3) = "12", which becomes row 12 of SSC.
                    arrayelementnumber = Mid(Spic_arraystring(sanjeevinicounter), 4, Len(Spic_arraystring(sanjeevinicounter)) - 3)
                    ' Each cell of the row is one card code, shown in column order until the first
                    ' empty cell.
                    While SSC(arrayelementnumber, Spic_cell) <> Nothing
                        Call Sanjeevini_singleTreatment(SSC(arrayelementnumber, Spic_cell), wnam, witnesscolor)
                        Spic_cell = Spic_cell + 1
                    End While
                    ' Reset so the next SSC code starts its row at column 1 again.
                    Spic_cell = 1
                End If
                sanjeevinicounter = sanjeevinicounter + 1
            End While
        Catch
        End Try
        ' Reached after a normal end or after any exception, so the form is hidden either way.
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Returns a 484-slot array in fixed order: all BPS codes, then DS, then SSC, each in ascending
    ''' number, whatever order the batch lists them in. Leading zeros are dropped, e.g. "DS007"
    ''' becomes "DS7".
    ''' </summary>
    Function Spic_array(ByVal spic As String)
        'converts Batchstring to an array of splitted esclems
        Dim number As Integer, spic_number As Integer
        ' 483 spellings can match, one slot each; the last slot stays Nothing to end the batch.
        Dim cstring(483) As String
        ' Next free slot in cstring. It only grows, so codes are stored in the order the loops
        ' find them.
        spic_number = 0

        ' The added space gives a code at the very end of the batch a delimiter, e.g. "DS7"
        ' becomes "DS7 " and so matches the "DS7 " pattern.
        spic = spic + " "                                   ' in order to check string length

        For number = 1 To 9
            ' Each pattern must end in a space, comma or semicolon, so "BPS001" does not also
            ' match inside "BPS0015". InStr gives a position or 0, and Or on those numbers is
            ' nonzero, meaning True, if any pattern is found.
            If InStr(spic, "BPS00" & number & " ") Or InStr(spic, "BPS00" & number & ",") Or InStr(spic, "BPS00" & number & ";") Then
                cstring(spic_number) = "BPS" & number
                spic_number = spic_number + 1
            End If
        Next number

        ' Two-digit forms with one leading zero, e.g. number 5 gives "BPS05" and number 10 gives
        ' "BPS010". Both are stored without the zero.
        For number = 1 To 60
            If InStr(spic, "BPS0" & number & " ") Or InStr(spic, "BPS0" & number & ",") Or InStr(spic, "BPS0" & number & ";") Then
                cstring(spic_number) = "BPS" & number
                spic_number = spic_number + 1
            End If
        Next number

        ' Plain forms with no padding, "BPS1" up to "BPS60".
        For number = 1 To 60
            If InStr(spic, "BPS" & number & " ") Or InStr(spic, "BPS" & number & ",") Or InStr(spic, "BPS" & number & ";") Then
                cstring(spic_number) = "BPS" & number
                spic_number = spic_number + 1
            End If
        Next number


        For number = 1 To 9
            If InStr(spic, "DS00" & number & " ") Or InStr(spic, "DS00" & number & ",") Or InStr(spic, "DS00" & number & ";") Then
                cstring(spic_number) = "DS" & number
                spic_number = spic_number + 1
            End If
        Next number

        ' Starts at 10 so the pattern stays three digits, "DS010" to "DS099". Single digits with
        ' one zero ("DS05") have no loop here and are not found.
        For number = 10 To 99
            If InStr(spic, "DS0" & number & " ") Or InStr(spic, "DS0" & number & ",") Or InStr(spic, "DS0" & number & ";") Then
                cstring(spic_number) = "DS" & number
                spic_number = spic_number + 1
            End If
        Next number

        ' Plain forms "DS1" to "DS186". These make up most of the 483 patterns.
        For number = 1 To 186
            If InStr(spic, "DS" & number & " ") Or InStr(spic, "DS" & number & ",") Or InStr(spic, "DS" & number & ";") Then
                cstring(spic_number) = "DS" & number
                spic_number = spic_number + 1
            End If
        Next number

        For number = 1 To 9
            If InStr(spic, "SSC0" & number & " ") Or InStr(spic, "SSC0" & number & ",") Or InStr(spic, "SSC0" & number & ";") Then
                cstring(spic_number) = "SSC" & number
                spic_number = spic_number + 1
            End If

        Next number

        ' SSC codes are kept whole. Sanjeevini_Treatment later strips the letters and uses the
        ' number as a row index into SSC.
        For number = 1 To 60
            If InStr(spic, "SSC" & number & " ") Or InStr(spic, "SSC" & number & ",") Or InStr(spic, "SSC" & number & ";") Then
                cstring(spic_number) = "SSC" & number
                spic_number = spic_number + 1
            End If
        Next number
        Spic_array = cstring
    End Function
    ''' <summary>
    ''' Shows one card: colours and fills the name box, loads the image, waits out 150 timer ticks,
    ''' then clears the name and puts back the ds000.jpg card. It returns only when santimer_tick
    ''' has turned the timer off.
    ''' </summary>
    Sub Sanjeevini_singleTreatment(ByVal Sanpic As String, ByVal wellnam As String, ByVal witnesscolor As String)
        'do each single sanjeevini activity
        Call Set_farbe(witnesscolor)
        TextBox1.Text = wellnam
        ' Gives focus to the picture box rather than the text box while the card shows.
        PictureBox1.Select()
          
        Try
            ' The file name is the code in upper case, e.g. "ds7" gives "DS7.jpg" under
            ' Sanjeevinipfad. Because WaitOnLoad is on, a load failure throws here, before the
            ' timer starts.
            PictureBox1.ImageLocation = Sanjeevinipfad & UCase(Sanpic) & ".jpg"      ' Setting ImageLocation-Path of a Sanjeevini-Graphic
            ' Enabled is both the start signal and the flag the loop below watches.
            Santimer.Enabled = True                                                  ' Starten of the integrated Timer
            ' DoEvents keeps messages flowing so Santimer.Tick can fire. Only santimer_tick ends
            ' this wait.
            While Santimer.Enabled                                                   ' and wait until reaching the defined number of ticks
                Application.DoEvents()
            End While
            TextBox1.Text = ""
            ' Puts back the ds000.jpg card between cards.
            PictureBox1.ImageLocation = Sanjeevinipfad & "ds000.jpg"
        Catch ex As Exception   ' fehlende Spics nicht gleich scheuen.

        End Try


    End Sub
    ''' <summary>
    ''' Runs once per timer interval while a card is showing, and together with the DoEvents loop
    ''' makes the per-card delay.
    ''' </summary>
    Sub santimer_tick() Handles Santimer.Tick
        santick = santick + 1
        ' A Scroll Lock keystroke goes to the active window on every tick.
        SendKeys.Send("{SCROLLLOCK}")

        ' Maps ticks 0 to 150 onto 0 to 100. The Double result is rounded into the integer Value,
        ' e.g. tick 3 gives 2 and tick 150 gives 100.
        ProgressBar1.Value = santick / 1.5
        Me.Refresh()
        ' Only this handler adds to santick, one at a time, so the count reaches exactly 150 and
        ' cannot skip past it. Turning the timer off here ends the waiting loop.
        If santick = 150 Then
            Santimer.Enabled = False
            santick = 0
        End If

    End Sub
    ''' <summary>
    ''' Maps a colour name in English, German, Spanish, Italian or French to a back and fore colour
    ''' for TextBox1. Every If is tested, with no ElseIf, so the last match wins. Names that appear
    ''' twice, such as "ciano", "verde" and "violet", give the same colours each time. A name not
    ''' listed leaves the colours of the previous card, e.g. "rojo" sets Red on White, but "purple"
    ''' changes nothing.
    ''' </summary>
    Sub Set_farbe(ByVal witnesscolor)
        ' An empty name counts as white, here and in each language's white test.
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
    ''' Writes the form's screen position into TextBox1 as "X / Y", e.g. "120 / 80".
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TextBox1.Text = Location.X & " / " & Location.Y

    End Sub
End Class
