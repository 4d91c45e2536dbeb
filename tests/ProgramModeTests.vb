''' <summary>
''' Runs program mode end to end. A test raises complexity to 1 so that set_complexity shows the
''' Program button, clicks the button to start the control timer, then drives Tick by hand. After
''' each tick it checks what started on the wells and helper boards and what was written back to the
''' Treatments table. Boards that run inside a tick are watched from a side timer made by Meanwhile,
''' which records what they show and pushes their tick counters forward. Stop_program undoes all of
''' this, leaving a stopped program at level 0.
''' </summary>
Public Class ProgramModeTests
    ''' <summary>
    ''' The Program button toggles, so it is clicked only while the timer runs; a click on a stopped
    ''' program would start it instead. Wells 1 to 7 are then cleared and the level drops back to 0.
    ''' </summary>
    Private Sub Stop_program(ByVal front As Delawarr)
        If front.Controltimer.Enabled Then front.Programbutton.PerformClick()
        For w As Integer = 1 To 7
            Forms.Devicepattern.erase_well(w)
        Next
        complexity = 0
        front.set_complexity()
    End Sub

    <Fact>
    Public Sub Start_runs_the_due_rows_one_a_tick_and_a_row_of_a_running_well_waits()
        Ui(Sub()
               Dim front As Delawarr = Forms.Delawarr, interior As Devicepattern = Forms.Devicepattern
               Rows(Row("1", "Anna", "123", colour:="rot", repetitions:="2", pause:="1"),
                    Row("1", "Ben", "456"),
                    Row("2", "Carl", "789", nexttime:=CStr(Now.AddDays(1))),
                    Row("3", "Dora", "12-7", base:="44", repetitions:="0"))
               ' Program mode needs level 1, set behind the licence check.
               complexity = 1
               front.set_complexity()
               Pump(300)
               front.Programbutton.PerformClick()
               Assert.Equal(Systemmeldung(12), front.Programbutton.Text)
               Assert.True(front.Controltimer.Enabled)
               ' The first due row is of well 1. It starts that well's timer, shows its name on
               ' the front panel, and sets the dummy's colour from the German colour word.
               Tick(front.Controltimer)
               Assert.True(interior.Well_Timer(1).Enabled)
               Assert.Equal("Anna", Delawarr_well(1).Text)
               Assert.True(Delawarr_well(1).Visible)
               Assert.Equal(Color.Red, front.Dummy.BackColor)
               ' Repetitions count down from 2 to 1, and the pause of 1 hour puts the next time
               ' about 60 minutes ahead, checked within a minute either side.
               Assert.Equal("1", Treatments(1, 7))
               Assert.InRange(CDate(Treatments(1, 10)), Now.AddMinutes(59), Now.AddMinutes(61))
               Assert.True(front.Controltimer.Enabled)
               ' The second row is also of well 1, which still runs, so it waits. No other well
               ' starts on this tick either: not the well 2 row due tomorrow, nor the well 3 row.
               Tick(front.Controltimer)
               Assert.Equal("Anna", Delawarr_well(1).Text)
               Assert.False(interior.Well_Timer(2).Enabled Or interior.Well_Timer(3).Enabled)
               ' Erasing well 1 frees it for the waiting row.
               interior.EraseWell1.PerformClick()
               Assert.False(Delawarr_well(1).Visible)
               Tick(front.Controltimer)
               Assert.Equal("Ben", Delawarr_well(1).Text)
               ' An empty repetitions field is written back as 0 once its row has run.
               Assert.Equal("0", Treatments(2, 7))
               front.Programbutton.PerformClick()
               Assert.Equal(Systemmeldung(11), front.Programbutton.Text)
               Assert.False(front.Controltimer.Enabled)
               ' A tick raised after stopping does not turn the timer back on.
               Tick(front.Controltimer)
               Assert.False(front.Controltimer.Enabled)
               Stop_program(front)
               ' Back at level 0, the Program button is hidden.
               Assert.False(front.Programbutton.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub A_Peggotty_row_shows_the_pegs_of_its_rate_with_the_name_and_colour()
        Ui(Sub()
               Dim front As Delawarr = Forms.Delawarr
               ' Both rows are of well 1 with base Peggotty; the second rate mixes dot, space and
               ' dash separators.
               Rows(Row("1", "Emil", "3 7", base:="Peggotty", colour:="blue"), Row("1", "Emil", "2. 5-10.3", base:="Peggotty"))
               complexity = 1
               front.set_complexity()
               Pump(300)
               front.Programbutton.PerformClick()
               Dim shown As New List(Of String)
               Dim board As Peggotty = Forms.Peggotty
               ' The watcher records each visible peg in name order with its location, then the
               ' text box's text and colour, and then sets pegtick to 300 to move the board on.
               Dim watch As Timer = Meanwhile(Sub()
                                                  If Not board.Pegtimer.Enabled Then Exit Sub
                                                  For Each peg In board.ShapeContainer1.Shapes.Cast(Of PowerPacks.OvalShape).Where(Function(s) s.Visible).OrderBy(Function(s) s.Name)
                                                      shown.Add(peg.Name & "@" & peg.Location.X & "," & peg.Location.Y)
                                                  Next
                                                  shown.Add(board.TextBox1.Text & "/" & board.TextBox1.BackColor.Name)
                                                  board.pegtick = 300
                                              End Sub)
               Tick(front.Controltimer)
               ' Each peg sits 25 pixels lower than the one before, in the rate's order, and its X
               ' follows its number: 3 at 202 and 7 at 77.
               Assert.Equal({"OvalShape2@202,27", "OvalShape3@77,52", "Emil/Blue"}, shown.Take(3))
               ' The board hides itself when the row is done, and the row's empty repetitions
               ' field becomes 0.
               Assert.False(board.Visible)
               Assert.Equal("0", Treatments(1, 7))
               ' The dot after a single digit separates, as a space or a dash does.
               shown.Clear()
               Tick(front.Controltimer)
               watch.Stop()
               ' There are four pegs, for 2, 5, 10 and 3, at Y 27, 52, 77 and 102; the 3 lands at
               ' X 202 again.
               Assert.Equal({"OvalShape2@227,27", "OvalShape3@127,52", "OvalShape4@2,77", "OvalShape5@202,102"}, shown.Take(4))
               Stop_program(front)
           End Sub)
    End Sub

    <Fact>
    Public Sub A_Sanjeevini_row_shows_its_cards_in_order_and_the_start_expanded_the_SS_references()
        Ui(Sub()
               ' Row 2 of Sanjeevini.csv, "Calm,DS5,SS 1,BP7", takes in the DS and BP entries of row 1.
               Assert.Equal({"DS5", "DS1", "DS2", "BP3", "BP7"}, Enumerable.Range(1, 5).Select(Function(c) SSC(2, c)))
               Dim front As Delawarr = Forms.Delawarr
               Rows(Row("1", "Fritz", "DS5, SSC2 BPS002", base:="Sanjeevini", colour:="gelb"))
               complexity = 1
               front.set_complexity()
               Pump(300)
               front.Programbutton.PerformClick()
               Dim cards As New List(Of String)
               Dim sheet As Sanjeevini = Forms.Sanjeevini
               Dim watch As Timer = Meanwhile(Sub()
                                                  ' Setting santick to 149 moves the sheet on to its
                                                  ' next card, and the guard skips a card already at
                                                  ' 149 so that no card is recorded twice.
                                                  If Not sheet.Santimer.Enabled OrElse sheet.santick >= 149 Then Exit Sub
                                                  cards.Add(Path.GetFileNameWithoutExtension(sheet.PictureBox1.ImageLocation) & "/" & sheet.TextBox1.Text & "/" & sheet.TextBox1.BackColor.Name)
                                                  sheet.santick = 149
                                              End Sub)
               Tick(front.Controltimer)
               watch.Stop()
               ' The BPS code comes first with its leading zeros dropped, then DS5, then the five
               ' cards that SSC row 2 expands to.
               Assert.Equal({"BPS2", "DS5", "DS5", "DS1", "DS2", "BP3", "BP7"}, cards.Select(Function(c) c.Split("/"c)(0)))
               ' Every card shows the client name, and the colour word gelb appears as
               ' LightYellow.
               Assert.All(cards, Sub(c) Assert.EndsWith("/Fritz/LightYellow", c))
               Assert.False(sheet.Visible)
               ' A batch of more codes than 31 keeps each of them.
               Dim batch() As String = Enumerable.Range(1, 40).Select(Function(n) "DS" & n).ToArray()
               ' Spic_array's result is cut at its first Nothing, so the comparison sees exactly
               ' the codes it stored: all 40, in order.
               Assert.Equal(batch, CType(sheet.Spic_array(String.Join(" ", batch)), String()).TakeWhile(Function(c) c IsNot Nothing))
               Stop_program(front)
           End Sub)
    End Sub
End Class
