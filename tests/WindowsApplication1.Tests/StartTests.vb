''' <summary>
''' Checks startup and the side dialogs: the splash screen, the main form's first round, help,
''' about, the list of books and the Exit command. Dialogs are opened through their menu or
''' tool-strip items and answered with their OK button.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Expected title and version come from the assembly's own metadata, so the tests follow any
    ''' change to them.
    ''' </summary>
    Private ReadOnly Title As String = GetType(frmMainMDI).Assembly.GetCustomAttribute(Of AssemblyTitleAttribute)().Title
    Private ReadOnly Version As String = "Verze " & GetType(frmMainMDI).Assembly.GetName().Version.ToString()

    <Fact>
    Public Sub SplashShowsTitleAndVersionThenTheMainFormHoldsTheNewTestament()
        ' The splash is disposed before the game starts, so its window cannot be found in the open
        ' forms later.
        Using splash As New frmSplashScreen()
            splash.Show()
            Assert.Equal(Title, splash.lblMyApplicationTitle.Text)
            Assert.Equal(Version, splash.lblMyVersion.Text)
        End Using
        Using f = Game()
            AssertRound(f, 27, "Nový zákon")
        End Using
    End Sub

    <Fact>
    Public Sub HelpOpensFromTheMenuAndTheToolStrip()
        Using f = Game()
            ' The menu item and the tool-strip button must open the same dialog.
            For Each item As ToolStripItem In New ToolStripItem() {f.IndexToolStripMenuItem, f.ToolStripButton4}
                Dim help = OpenAndConfirm(Of frmHelp)(item)
                Assert.Contains("abecedním pořadí", help.rtbHelp.Text)
                Assert.Equal(DialogResult.OK, help.DialogResult)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTitleAndVersion()
        Using f = Game()
            Dim about = OpenAndConfirm(Of frmAbout)(f.AboutToolStripMenuItem)
            Assert.Equal(Title, about.lblMyApplicationTitle.Text)
            Assert.Equal(Version, about.lblMyVersion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BooksDialogListsBothTestamentsInBiblicalOrder()
        Using f = Game()
            For Each item As ToolStripItem In New ToolStripItem() {f.KnihyToolStripMenuItem, f.ToolStripButton3}
                Dim books = OpenAndConfirm(Of frmOBibli)(item)
                ' Each box lists one testament's books without element 0 of the array, one book
                ' per line.
                Assert.Equal(f.BookArrayOT.Skip(1), books.rtbOT.Lines)
                Assert.Equal(f.BookArrayNT.Skip(1), books.rtbNT.Lines)
                Assert.Equal(39, books.rtbOT.Lines.Length)
                Assert.Equal(DialogResult.OK, books.DialogResult)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ExitEndsTheMessageLoop()
        Dim f As New frmMainMDI()
        Dim reason As CloseReason = CloseReason.None
        ' The close reason is recorded; ApplicationExitCall shows that the form was closed by
        ' Application.Exit.
        AddHandler f.FormClosing, Sub(s, e) reason = e.CloseReason
        ' Exit can only end a real message loop, so it is clicked from a timer once
        ' Application.Run shows the form.
        WhenShown(Function(x) x Is f, Sub(x) f.ExitToolStripMenuItem.PerformClick())
        ' Should Exit fail, the form is closed after a while so that the run still ends.
        Dim guard As New Timer With {.Interval = 5000}
        AddHandler guard.Tick, Sub() f.Close()
        guard.Start()
        Application.Run(f)
        ' Disposing the guard keeps it from firing after the loop has ended.
        guard.Dispose()
        Assert.Equal(CloseReason.ApplicationExitCall, reason)
    End Sub

End Class
