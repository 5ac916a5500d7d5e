<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the forms as a user would: events go through the controls' own On... methods, and a
' modal dialog is answered by a timer on the test's thread while its loop runs.
Friend Module UI

    Function Game() As frmMainMDI
        Dim f As New frmMainMDI()
        f.Show()
        Return f
    End Function

    Sub Raise(ByVal target As Object, ByVal eventName As String, Optional ByVal args As EventArgs = Nothing)
        Dim method = target.GetType().GetMethod("On" & eventName, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        method.Invoke(target, New Object() {If(args, EventArgs.Empty)})
    End Sub

    Function LeftButton() As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
    End Function

    ' Presses the mouse on a tile and moves the pointer by the given offset.
    Sub Drag(ByVal tile As Label, ByVal by As Size)
        Cursor.Position = New Point(300, 300)
        Raise(tile, "MouseDown", LeftButton())
        Cursor.Position = New Point(300 + by.Width, 300 + by.Height)
        Raise(tile, "MouseMove", LeftButton())
    End Sub

    ' The book tiles, left to right; the designer's labels carry no Tag.
    Function Tiles(ByVal f As frmMainMDI) As List(Of Label)
        Return f.Controls.OfType(Of Label)().Where(Function(l) TypeOf l.Tag Is String).OrderBy(Function(l) l.Left).ToList()
    End Function

    Function Tile(ByVal f As frmMainMDI, ByVal book As String) As Label
        Return f.Controls.OfType(Of Label)().Single(Function(l) book.Equals(l.Tag))
    End Function

    ' A fresh round: the part's tiles in alphabetical order along the bottom row.
    Sub AssertRound(ByVal f As frmMainMDI, ByVal count As Integer, ByVal part As String)
        Dim tiles = UI.Tiles(f)
        Dim books = tiles.Select(Function(l) CStr(l.Tag)).ToArray()
        Assert.Equal(count, books.Length)
        Assert.Equal(books.OrderBy(Function(b) b, StringComparer.CurrentCulture), books)
        Assert.All(tiles, Sub(l) Assert.Equal(200 + f.vshift, l.Top))
        Assert.Equal(part, f.Label1.Text)
    End Sub

    Sub WhenShown(ByVal match As Func(Of Form, Boolean), ByVal answer As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim shown = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso match(x))
                               If shown IsNot Nothing Then
                                   t.Dispose()
                                   answer(shown)
                               End If
                           End Sub
        t.Start()
    End Sub

    ' Opens a dialog through a menu or tool-strip item and closes it with its OK button.
    Function OpenAndConfirm(Of T As Form)(ByVal item As ToolStripItem) As T
        Dim shown As T = Nothing
        WhenShown(Function(x) TypeOf x Is T, Sub(x)
                                                  shown = x
                                                  shown.AcceptButton.PerformClick()
                                              End Sub)
        item.PerformClick()
        Return shown
    End Function

End Module
