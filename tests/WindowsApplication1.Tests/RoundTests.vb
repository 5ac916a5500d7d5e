''' <summary>
''' Plays rounds on a freshly shown frmMainMDI, which opens on the New Testament. A round lays each
''' book out as a tile along a bottom row. Clicking, double-clicking or dropping the next book in
''' biblical order moves its tile into the next slot of an upper row. Timer1 shows the elapsed time,
''' Timer3 points at the book that comes next, and Timer2 lays the finished books out again.
''' </summary>
Public Class RoundTests

    ''' <summary>
    ''' Slot n sits at x = 10 + (n - 1) * (ButtW + Spac) and y = 50 + vshift, so slot 1 is at x 10
    ''' and slot 2 is one tile width plus spacing further right.
    ''' </summary>
    Private Shared Sub AssertPlaced(ByVal f As frmMainMDI, ByVal book As String, ByVal slot As Integer)
        Assert.Equal(New Point(10 + (slot - 1) * (f.ButtW + f.Spac), 50 + f.vshift), Tile(f, book).Location)
    End Sub

    <Fact>
    Public Sub EachPartStartsFromTheMenuAndTheToolStrip()
        Using f = Game()
            ' Places a book first, so the restarts below must drop it back among the unplaced
            ' tiles.
            Raise(Tile(f, "Matouš"), "Click")
            f.ToolStripMenuItem1.PerformClick()
            ' Each restart must lay out a full part in alphabetical order on the bottom row and
            ' show the part's name in Label1.
            AssertRound(f, 39, "Starý zákon")
            f.ToolStripMenuItem2.PerformClick()
            AssertRound(f, 27, "Nový zákon")
            f.ToolStripLabel1.PerformClick()
            AssertRound(f, 39, "Starý zákon")
            f.ToolStripLabel2.PerformClick()
            AssertRound(f, 27, "Nový zákon")
            ' A new round starts over: the book placed in the first one counts again.
            Assert.Equal(0, f.Choose)
            ' Matouš goes back into slot 1, so the count of placed books starts over with each
            ' round.
            Raise(Tile(f, "Matouš"), "Click")
            AssertPlaced(f, "Matouš", 1)
        End Using
    End Sub

    <Fact>
    Public Sub TilesAreColouredByGroup()
        Using f = Game()
            ' Each group is checked at its first and last book, so a colour edge that moves by one
            ' book fails.
            Dim nt = New Dictionary(Of String, Color) From {{"Jan", Color.Red}, {"Skutky apoštolů", Color.DarkOrange}, {"Římanům", Color.DarkBlue},
                {"Židům", Color.DarkBlue}, {"Jakubův", Color.ForestGreen}, {"Judův", Color.ForestGreen}, {"Zjevení Janovo", Color.DarkViolet}}
            For Each pair In nt
                Assert.Equal(pair.Value, Tile(f, pair.Key).BackColor)
            Next
            ' Switches to the Old Testament so that its tiles exist before their colours are read.
            f.ToolStripMenuItem1.PerformClick()
            Dim ot = New Dictionary(Of String, Color) From {{"Deuteronomium", Color.Red}, {"Jozue", Color.DarkOrange}, {"Ester", Color.DarkOrange},
                {"Jób", Color.ForestGreen}, {"Píseň písní", Color.ForestGreen}, {"Izajáš", Color.DodgerBlue}, {"Daniel", Color.DodgerBlue},
                {"Ozeáš", Color.DarkBlue}, {"Malachiáš", Color.DarkBlue}}
            For Each pair In ot
                Assert.Equal(pair.Value, Tile(f, pair.Key).BackColor)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ClickingPlacesTheNextBookAndStartsTheClock()
        Using f = Game()
            Dim marek = Tile(f, "Marek")
            Dim slot = marek.Location
            ' Marek is out of order: its tile stays put and the clock stays off.
            Raise(marek, "Click")
            Assert.Equal(slot, marek.Location)
            Assert.False(f.Timer1.Enabled)

            ' The first correct placement is what starts Timer1.
            Raise(Tile(f, "Matouš"), "Click")
            AssertPlaced(f, "Matouš", 1)
            Assert.True(f.Timer1.Enabled)
            Raise(marek, "Click")
            AssertPlaced(f, "Marek", 2)
            ' A placed tile no longer counts.
            Raise(Tile(f, "Matouš"), "Click")
            AssertPlaced(f, "Matouš", 1)
            ' Choose counts only the two books accepted in order.
            Assert.Equal(2, f.Choose)

            ' Setting the start time five seconds back makes a single Tick show an exact,
            ' repeatable time.
            f.StartTime = Now.AddSeconds(-5)
            Raise(f.Timer1, "Tick")
            Assert.Equal("čas: 5 sec", f.ToolStripStatusLabel1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HintShowsUnderTheNextBookWhenTimer3Fires()
        Using f = Game()
            For Each book In {"Matouš", "Marek"}
                Assert.False(f.PictureBox1.Visible)
                Assert.True(f.Timer3.Enabled)
                ' Each Tick shows PictureBox1 inside the next book's width, 15 pixels above the
                ' bottom row at 200 + vshift.
                Raise(f.Timer3, "Tick")
                Dim tile = UI.Tile(f, book)
                Assert.True(f.PictureBox1.Visible)
                Assert.InRange(f.PictureBox1.Left, tile.Left, tile.Right - f.PictureBox1.Width)
                Assert.Equal(185 + f.vshift, f.PictureBox1.Top)
                ' Placing the book hides the hint again, while Timer3 stays on for the next book.
                Raise(tile, "Click")
            Next
        End Using
    End Sub

    <Fact>
    Public Sub DraggingSnapsWrongTilesBackAndPlacesTheNextBook()
        Using f = Game()
            Dim marek = Tile(f, "Marek")
            Dim slot = marek.Location
            ' During the drag the tile follows the pointer by the same offset.
            Drag(marek, New Size(40, -120))
            Assert.Equal(slot + New Size(40, -120), marek.Location)
            ' Dropping a book that is out of order sends it back to its slot and counts nothing.
            Raise(marek, "MouseUp", LeftButton())
            Assert.Equal(slot, marek.Location)
            Assert.Equal(0, f.Choose)

            Dim matous = Tile(f, "Matouš")
            ' The correct book is placed wherever it is dropped.
            Drag(matous, New Size(-30, -100))
            Raise(matous, "MouseUp", LeftButton())
            AssertPlaced(f, "Matouš", 1)
            Assert.Equal(1, f.Choose)

            ' Dragging a tile that is already placed leaves it in its slot and leaves the count
            ' unchanged.
            Drag(matous, New Size(50, 50))
            Raise(matous, "MouseUp", LeftButton())
            AssertPlaced(f, "Matouš", 1)
            Assert.Equal(1, f.Choose)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickPlacesTheNextBook()
        Using f = Game()
            Raise(Tile(f, "Matouš"), "DoubleClick")
            AssertPlaced(f, "Matouš", 1)
            Assert.Equal(1, f.Choose)
        End Using
    End Sub

    <Fact>
    Public Sub FinishingARoundCongratulatesAndLaysTheBooksOutInOrder()
        Using f = Game()
            ' Element 0 of the array is skipped, as in the books dialog, which leaves the 27 books
            ' in order.
            Dim books = f.BookArrayNT.Skip(1).ToArray()
            For Each book In books.Take(26)
                Raise(Tile(f, book), "Click")
            Next
            ' Backdating by 42 seconds fixes the time that the closing message reports.
            f.StartTime = Now.AddSeconds(-42)
            Raise(f.Timer1, "Tick")
            Dim message As String = Nothing
            ' The last click opens a modal message box, so the answer is set up before that click;
            ' it reads the box's text from its private msgbox_text field and then closes it.
            WhenShown(Function(x) x.GetType().Name = "MessageBoxForm", Sub(x)
                                                                           message = x.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(x)
                                                                           x.Close()
                                                                       End Sub)
            Raise(Tile(f, books(26)), "Click")
            Assert.Equal("Gratuluji! Váš čas: 42 sec", message)
            ' Once the message is closed, no book tile is left in the form's controls.
            Assert.Empty(Tiles(f))
            Assert.False(f.Timer1.Enabled)

            Assert.True(f.Timer2.Enabled)
            ' Thirty Timer2 ticks are enough for all 27 tiles to come back.
            For i = 1 To 30
                Raise(f.Timer2, "Tick")
            Next
            Assert.Equal(books, Tiles(f).Select(Function(l) CStr(l.Tag)))
            For i = 1 To 27
                AssertPlaced(f, books(i - 1), i)
            Next
        End Using
    End Sub

End Class
