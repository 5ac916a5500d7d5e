Public Class frmMainMDI
    Inherits System.Windows.Forms.Form

    Private m_ControlCount As Integer        'Form Default value is zero
    Private m_Location As System.Drawing.Point
    Public BookArrayOT() As String
    Public BookArrayNT() As String

    ''' <summary>
    ''' Number of tiles placed so far; the next expected biblical index is Choose + 1.
    ''' </summary>
    Public Choose As Integer
    Public BookArray() As String
    Public FixedArray() As Integer
    Public SortBookArray() As String
    Public Edge As Integer
    Public ButtW As Integer
    Public ButtH As Integer
    Public ButtWHor As Integer
    Public ButtHHor As Integer
    Public Spac As Integer

    Public StartTime As Date
    Public Part As String

    Private mysiPosun As Point
    Public NextPozicevBookArray, NextPozicevSortBookArray As Integer
    Public moved As Integer
    Public vshift As Integer
    Public MyApplicationTitle As String
    Public MyVersion As String
    Public MyURL As String
    Public MyMail As String
    Public m_Moving As Boolean
    Private m_ChildFormNumber As Integer

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The splash screen reads the title and version through the default instance on its own
        ' thread before Load, so they and everything KresliButtons reads are set here.
        MyApplicationTitle = My.Application.Info.Title
        MyVersion = "Verze " & My.Application.Info.Version.ToString

        ReDim FixedArray(49)
        ' Entry 0 sorts before every name and never gets a tile; the books follow in biblical order.
        BookArrayOT = New String() {"", "Genesis", "Exodus", "Leviticus", "Numeri", "Deuteronomium", _
            "Jozue", "Soudců", "Rút", "1. Samuelova", "2. Samuelova", "1. Královská", "2. Královská", _
            "1. Letopisů", "2. Letopisů", "Ezdráš", "Nehemjáš", "Ester", _
            "Jób", "Žalmy", "Přísloví", "Kazatel", "Píseň písní", _
            "Izajáš", "Jeremjáš", "Pláč", "Ezechiel", "Daniel", _
            "Ozeáš", "Jóel", "Ámos", "Abdijáš", "Jonáš", "Micheáš", "Nahum", "Abakuk", "Sofonjáš", _
            "Ageus", "Zacharjáš", "Malachiáš"}
        BookArrayNT = New String() {"", "Matouš", "Marek", "Lukáš", "Jan", "Skutky apoštolů", _
            "Římanům", "1. Korintským", "2. Korintským", "Galatským", "Efezským", "Filipským", _
            "Koloským", "1. Tesalonickým", "2. Tesalonickým", "1. Timoteovi", "2. Timoteovi", _
            "Titovi", "Filemonovi", "Židům", _
            "Jakubův", "1. Petrův", "2. Petrův", "1. Janův", "2. Janův", "3. Janův", "Judův", _
            "Zjevení Janovo"}

        ' A tile is ButtW x ButtH with the name rotated; it fits between the row at 50 and Label2 at
        ' 161. The horizontal sizes are the same tile turned.
        ButtW = 25
        ButtH = 110
        ButtHHor = ButtW
        ButtWHor = ButtH
        Spac = 5
        ' (Edge + ButtW) / 2 puts the hint's left edge at the middle of the next book's tile.
        Edge = 20
        ' Everything below the menu and tool strips is shifted by their height.
        vshift = Me.MenuStrip.Height + Me.ToolStrip.Height
        m_Location = New Point(5, 200)

    End Sub

    Private Sub frmMainMDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Splash()

        Part = "NT"
        KresliButtons()

    End Sub


    Protected Sub PaintClientBG(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Get a reference to the MdiClient control and the graphics context.
        Dim clientArea As MdiClient = CType(sender, MdiClient)
        Dim formGraphics As Graphics = e.Graphics

        ' Make the graphics cover the entire extent of the client rectangle.
        formGraphics.Clip = New Region(clientArea.ClientRectangle)

        ' Create a linear gradient brush covering the client rectangle.
        Dim myBrush As New Drawing2D.LinearGradientBrush( _
        clientArea.ClientRectangle, Color.White, Color.Wheat, 360, False)

        ' Draw the linear gradient.
        formGraphics.FillRectangle(myBrush, clientArea.ClientRectangle)

        ' Dispose of the brush.
        myBrush.Dispose()

    End Sub

    Private Sub KresliBookCase()

        ' PrebarviMDI, which runs after this in both call paths, sets these two back to Wheat.
        Me.PictureBox1.BackColor = Color.Transparent
        Me.Label1.BackColor = Color.Transparent
        Me.Label1.Visible = False
        If Part = "OT" Then
            ' The arrays are copied, so BookArrayOT and BookArrayNT stay intact. Any Part other
            ' than "OT" gives the New Testament.
            ReDim BookArray(BookArrayOT.Length - 1)
            Array.Copy(BookArrayOT, BookArray, BookArrayOT.Length)
            Label1.Text = "Starý zákon"
        Else
            ReDim BookArray(BookArrayNT.Length - 1)
            Array.Copy(BookArrayNT, BookArray, BookArrayNT.Length)
            Label1.Text = "Nový zákon"
        End If

        ' Width allows ButtHHor + Spac per entry; for example, ButtHHor 25, Spac 5 and 28 entries
        ' give 30 * 28 - 5 + 5 = 840. The height of 360 holds the top row at 50, Label2 at 161,
        ' the hint at 185, the alphabetical row at 200 and Label3 at 311, all shifted by vshift.
        Me.ClientSize = New Size((ButtHHor + Spac) * (BookArray.Length) - 5 + Spac, 360 + vshift)
        Me.BackColor = Color.Wheat
        Me.BringToFront()
        Me.Text = " Procvičení pořadí knih Bible"

        Me.Label1.Visible = True

        Me.Label2.Size = New Size(((ButtHHor + Spac) * BookArray.Length) - 15, 20)
        Me.Label2.Location = New Point(5, 161 + vshift)
        Me.Label2.Text = "Pořadí knih dle Bible"
        Me.Label3.Location = New Point(5, 311 + vshift)
        Me.Label3.Size = Me.Label2.Size
        Me.Label3.Text = "Pořadí knih dle abecedy"
        Me.Label1.Size = Me.Label2.Size
        Me.Label1.Location = New Point(5, 26 + vshift)
        Me.Label1.TextAlign = ContentAlignment.MiddleCenter
        Me.Label1.AutoSize = False
        Me.ToolStripStatusLabel1.Enabled = True

    End Sub

    Private Sub KresliButtons()

        Dim i As Integer
        ' FixedArray must hold at least 50 entries before this runs. A 1 marks a biblical index
        ' that is already placed, and it is cleared only here, not at the end of a round.
        For i = 0 To 49
            FixedArray(i) = 0
        Next

        KresliBookCase()
        'add buttons or labels
        For i = 1 To BookArray.Length
            btnAddLabel(0)    'Není posloupnost ještě dána, proto manner = 0
        Next

        ' This must follow the label loop, which builds SortBookArray. Since BookArray(1) is read,
        ' BookArray needs at least two entries.
        NextPozicevSortBookArray = Array.IndexOf(SortBookArray, BookArray(1))

        Me.PictureBox1.Visible = False
        ' The hint stays hidden until Timer3 first fires, 7000 ms later.
        Me.Timer3.Enabled = True

        Me.PictureBox1.Location = New Point(((Edge) + ButtW) / 2 + ((NextPozicevSortBookArray - 1) * (ButtW + Spac)), 185 + vshift)
        PrebarviMDI()
    End Sub

    Private Sub btnAddLabel(ByVal manner As Integer)
        If manner = 0 Then
            ' The sorted copy positions the bottom row and the hint, while BookArray keeps the
            ' biblical order used to check clicks.
            ReDim SortBookArray(BookArray.Length - 1)
            Array.Copy(BookArray, SortBookArray, BookArray.Length)
            Array.Sort(SortBookArray)
        Else
        End If

        ' The first call after a reset only counts and makes no tile. Tiles therefore carry sorted
        ' positions 1 to Length - 1, and SortBookArray(0) never gets one.
        m_ControlCount = m_ControlCount + 1   '0...tam je picturebox1
        If m_ControlCount > 1 Then

            ' Create instance of label, in a dynamic way..
            Dim myLabel As Label
            myLabel = New Label

            ' begins at 1,2...where 1 is first added label,..
            myLabel.Name = "b" & CStr(m_ControlCount)     'buďto z .tag přidat , nebo odebrat "k"
            If manner = 0 Then
                myLabel.Tag = SortBookArray(m_ControlCount - 1)     'first possition =1, search array is 0!
            Else
                ' Timer2 calls this only while m_ControlCount is below BookArray.Length, so after
                ' the increment this always holds.
                If m_ControlCount <= BookArray.Length Then
                    myLabel.Tag = BookArray(m_ControlCount - 1)
                End If
            End If

            myLabel.Size = New Size(ButtW, ButtH)

            myLabel.Font = New Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
            myLabel.ForeColor = Color.White

            ' Colours group tiles by their biblical position, even in the alphabetical row. Above
            ' six entries, the Case lists read indices up to 27, and a tile that reaches Case Else
            ' evaluates all of them, so BookArray then needs at least 28 entries.
            If BookArray.Length > 6 Then
                If Part = "NT" Then
                    Select Case myLabel.Tag
                        ' The Tag is compared with the book names by value, and the first matching
                        ' Case wins.
                        Case BookArray(1), BookArray(2), BookArray(3), BookArray(4)
                            myLabel.BackColor = Color.Red
                        Case BookArray(5)
                            myLabel.BackColor = Color.DarkOrange
                        Case BookArray(20), BookArray(21), BookArray(22), BookArray(23), BookArray(24), BookArray(25), BookArray(26)
                            myLabel.BackColor = Color.ForestGreen
                        Case BookArray(27)
                            myLabel.BackColor = Color.DarkViolet
                        Case Else
                            myLabel.BackColor = Color.DarkBlue
                    End Select
                Else ' Starý Zákon
                    Select Case myLabel.Tag
                        Case BookArray(1), BookArray(2), BookArray(3), BookArray(4), BookArray(5)
                            myLabel.BackColor = Color.Red
                        Case BookArray(6), BookArray(7), BookArray(8), BookArray(9), BookArray(10), BookArray(11), BookArray(12), BookArray(13), BookArray(14), BookArray(15), BookArray(16), BookArray(17)
                            myLabel.BackColor = Color.DarkOrange
                        Case BookArray(18), BookArray(19), BookArray(20), BookArray(21), BookArray(22)
                            myLabel.BackColor = Color.ForestGreen
                        Case BookArray(23), BookArray(24), BookArray(25), BookArray(26), BookArray(27)
                            myLabel.BackColor = Color.DodgerBlue
                        Case Else
                            myLabel.BackColor = Color.DarkBlue
                    End Select
                End If
            Else
                myLabel.BackColor = Color.Red
            End If

            If manner = 0 Then
                ' Each tile sits 5 px to the right of m_Location.X, and then X advances by one
                ' tile width plus Spac.
                myLabel.Location = New Point(m_Location.X + 5, m_Location.Y + vshift)
                m_Location.X = (m_Location.X) + (myLabel.Width + Spac)
            Else
                ' Manner 1 builds the top row at the same y that the click handler gives placed
                ' tiles.
                m_Location.Y = 50 + vshift
                myLabel.Location = New Point(m_Location.X + 5, m_Location.Y)
                m_Location.X = (m_Location.X) + (myLabel.Width + Spac)
            End If

            ' Assign event handlers
            AddHandler myLabel.Click, AddressOf myLabelHandler_Click
            AddHandler myLabel.DoubleClick, AddressOf myLabelHandler_DoubleClick
            AddHandler myLabel.Paint, AddressOf myLabelHandler_Paint
            AddHandler myLabel.MouseMove, AddressOf myLabelHandler_MouseMove
            AddHandler myLabel.MouseUp, AddressOf myLabelHandler_MouseUp
            AddHandler myLabel.MouseDown, AddressOf myLabelHandler_MouseDown

            ' Add the new label to the controls collection of the Form.
            Me.Controls.Add(myLabel)
            myLabel.BringToFront()

        End If

    End Sub

    Private Sub myLabelHandler_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If TypeOf sender Is Label Then
            ' Accept the label only if it is the next book in order and not yet placed
            If Array.IndexOf(BookArray, DirectCast(sender, Label).Tag) = Choose + 1 And FixedArray(Array.IndexOf(BookArray, DirectCast(sender, Label).Tag)) <> 1 Then
                FixedArray(Array.IndexOf(BookArray, DirectCast(sender, Label).Tag)) = 1
                ' Book n lands at 10 + (n - 1) * (Width + Spac). For example, n = 3 with Width 24
                ' and Spac 5 gives 68, the same x as its slot in the replay. sender.Width is late
                ' bound, which needs Option Strict Off.
                DirectCast(sender, Label).Location = New Point(10 + Choose * (sender.Width + Spac), 50 + vshift)
                moved = moved + 1
                ' Increment Choose value with each click 
                If Choose = 0 Then
                    ' The clock starts at the first correct click, not when the tiles appear.
                    Timer1.Enabled = True
                    StartTime = Now
                End If
                Choose = Choose + 1
                ' The round ends when Choose reaches Length - 1, that is, when every entry from 1
                ' to Length - 1 is placed. With 28 entries, the 27th correct click ends it.
                If Choose <> BookArray.Length - 1 Then
                    NextPozicevBookArray = Choose + 1
                    NextPozicevSortBookArray = Array.IndexOf(SortBookArray, BookArray(NextPozicevBookArray))
                    Me.PictureBox1.Visible = False
                    Me.Timer3.Enabled = True
                    ' The whole expression is a Double that is converted to Integer with
                    ' round-half-to-even. For example, Edge 20, ButtW 25, Spac 5 and the next book
                    ' at sorted position 3 give 22.5 + 60 = 82.5, which becomes 82.
                    Me.PictureBox1.Location = New Point((((Edge) + ButtW) / 2) + ((NextPozicevSortBookArray - 1) * (sender.Width + Spac)), 185 + vshift)
                Else
                    ' These timers are stopped before InitializeComponent, which assigns new Timer
                    ' instances to the same fields. After that, the old running timers could no
                    ' longer be reached through them.
                    Me.Timer1.Enabled = False
                    Me.Timer3.Enabled = False
                    Me.PictureBox1.Visible = False
                    ' Timer1 is already stopped, so this message reuses the status text as
                    ' Timer1_Tick last wrote it. That text changes once per second, so it can
                    ' trail the finishing moment by up to a second.
                    MsgBox("Gratuluji! Váš " & Me.ToolStripStatusLabel1.Text, MsgBoxStyle.Information)
                    ' The old timers, tiles and designer controls are disposed, since Clear only
                    ' removes them. InitializeComponent then recreates and re-adds the designer
                    ' controls, and because the fields are WithEvents, the Handles clauses attach to
                    ' the new instances.
                    DisposeComponentsAndControls()
                    Me.Controls.Clear()
                    Me.InitializeComponent()
                    m_Location.X = 5
                    m_ControlCount = 0      '0...tam je picturebox1
                    Choose = 0
                    Me.ToolStripStatusLabel1.Enabled = False
                    Me.PictureBox1.Visible = False
                    KresliBookCase()
                    PrebarviMDI()
                    If m_ControlCount <= BookArray.Length Then
                        ' m_ControlCount was just set to 0, so this branch is always taken. Timer2
                        ' then adds one tile every 500 ms, in biblical order, along the top row.
                        ' No alphabetical row remains until a new round is chosen.
                        Timer2.Enabled = True
                    Else
                        Timer2.Enabled = False
                    End If
                    Me.Show()
                End If
            Else
                Beep()
                ' Turning Timer3 off and on restarts its 7000 ms count. Timer3_Tick only shows the
                ' hint, so a hint that is already visible stays visible.
                Timer3.Enabled = False
                Timer3.Enabled = True
            End If
        End If
        Me.BringToFront()
    End Sub

    Private Sub myLabelHandler_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A quick second click arrives as DoubleClick instead of Click, so it is handled as a click
        ' on the same tile.
        myLabelHandler_Click(sender, e)
    End Sub

    Private Sub myLabelHandler_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Confirm the sender is the Label control type
        If TypeOf sender Is Label Then
            kresli(e, DirectCast(sender, Label).Tag, DirectCast(sender, Label).BackColor)
        End If
    End Sub



    Private Sub myLabelHandler_MouseDown(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.MouseEventArgs)
        If TypeOf sender Is Label Then
            m_Moving = True
            ' Difference between the tile's Location and the screen position of the mouse, which
            ' MouseMove adds back.
            mysiPosun = New Point(DirectCast(sender, Label).Location.X - Control.MousePosition.X, _
                                  DirectCast(sender, Label).Location.Y - Control.MousePosition.Y)
        End If
    End Sub

    Private Sub myLabelHandler_MouseMove(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.MouseEventArgs)
        If TypeOf sender Is Label Then
            If m_Moving Then
                ' Tiles already placed in the top row cannot be dragged.
                If FixedArray(Array.IndexOf(BookArray, DirectCast(sender, Label).Tag)) <> 1 Then
                    If e.Button = Windows.Forms.MouseButtons.Left Then
                        Dim pozice As Point = Control.MousePosition
                        ' Control.MousePosition is in screen coordinates while Location is
                        ' relative to the form, so mysiPosun must carry the difference between the
                        ' two.
                        pozice.Offset(mysiPosun.X, mysiPosun.Y)
                        CType(sender, Label).Location = pozice
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub myLabelHandler_MouseUp(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.MouseEventArgs)
        If TypeOf sender Is Label Then
            ' A placed tile is ignored, so releasing it can neither move it off the top row nor
            ' count it twice.
            If FixedArray(Array.IndexOf(BookArray, DirectCast(sender, Label).Tag)) <> 1 Then
                If Array.IndexOf(BookArray, DirectCast(sender, Label).Tag) <> Choose + 1 Then
                    ' The tile snaps back to its alphabetical slot: sorted position k sits at 10 +
                    ' (k - 1) * (Width + Spac) at y 200 + vshift. This matches the row the menu
                    ' handlers build from m_Location (5, 200) plus the 5 px added in btnAddLabel.
                    CType(sender, Label).Location = New Point(10 + (Array.IndexOf(SortBookArray, DirectCast(sender, Label).Tag) - 1) * (sender.Width + Spac), 200 + vshift)
                Else
                    ' Dropping the next expected book counts as a correct click.
                    myLabelHandler_Click(sender, e)
                End If
            End If
            m_Moving = False ' Moving indicator is reset to False
        End If 'TypeOf
    End Sub

    Public Sub PrebarviMDI()
        Me.Label1.BackColor = Color.Wheat
        Me.PictureBox1.BackColor = Color.Wheat

        For Each ctr As Control In Me.Controls     'Form is class Control; Me.Controls is an array of Me Form controls
            ' With IsMdiContainer set, an MdiClient covers the client area and shows its own
            ' BackColor, so it has to take the form's colour. This must run after KresliBookCase
            ' sets Wheat.
            If TypeOf ctr Is MdiClient Then
                ctr.BackColor = Me.BackColor
            End If
        Next
    End Sub

    Protected Sub SizeClientBG(ByVal sender As Object, _
                               ByVal e As System.EventArgs)
        ' Invalidate the client when the form is resized.
        ' This ensures that the entire client is redrawn by
        ' calling the PaintClientBG method.
        CType(sender, MdiClient).Invalidate()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Controls.Clear()
        InitializeComponent()
        m_Location.X = 5
        m_ControlCount = 0      '0...tam je picturebox1
        Choose = 0
        ReDim BookArray(BookArrayOT.Length)
        Array.Copy(BookArrayOT, BookArray, BookArrayOT.Length)
        Me.BackColor = Color.PaleGreen
        KresliButtons()
        Me.Show()
    End Sub

    Private Sub Splash()
        Timer0.Interval = 10000
        Timer0.Enabled = True
    End Sub

    Private Sub Timer0_Tick(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles Timer0.Tick

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Whole seconds since the first correct click.
        Me.ToolStripStatusLabel1.Text = "čas: " & (DateDiff(DateInterval.Second, StartTime, Now)) & " sec"
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles Timer2.Tick
        ' The first tick after a reset only raises m_ControlCount to 1 and makes no tile. Ticks
        ' stop adding once m_ControlCount reaches BookArray.Length, but the timer itself stays
        ' enabled.
        If m_ControlCount < BookArray.Length Then
            btnAddLabel(1)
            Beep()
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles Timer3.Tick
        Me.PictureBox1.Visible = True
        Me.Timer3.Enabled = False
    End Sub

    Private Sub DisposeComponentsAndControls()
        ' InitializeComponent puts new timers and controls in the fields, so the old ones, running
        ' or not, are disposed first; Controls.Clear only removes them.
        components.Dispose()
        For Each ctr As Control In Me.Controls.OfType(Of Control).ToArray()
            ctr.Dispose()
        Next
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        DisposeComponentsAndControls()
        Me.Controls.Clear()
        InitializeComponent()
        m_Location.X = 5
        m_Location.Y = 200
        m_ControlCount = 0      '0...tam je picturebox1
        Choose = 0
        Part = "OT"
        KresliButtons()
        Me.Show()

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        DisposeComponentsAndControls()
        Me.Controls.Clear()
        InitializeComponent()
        m_Location.X = 5
        m_Location.Y = 200
        m_ControlCount = 0      '0...tam je picturebox1
        Choose = 0
        Part = "NT"
        KresliButtons()
        Me.Show()

    End Sub

    Private Sub btnAddVerticalLabel()
        Array.Copy(BookArray, SortBookArray, BookArray.Length)

        Array.Sort(SortBookArray)

        ' Each time btnAddVerticalLabel is called, the m_ControlCount is incremented.
        m_ControlCount = m_ControlCount + 1

        If m_ControlCount > 1 Then

        End If
    End Sub

    Private Sub btnAddButton()

        Array.Copy(BookArray, SortBookArray, BookArray.Length)
        Array.Sort(SortBookArray)

        m_ControlCount = m_ControlCount + 1

        If m_ControlCount > 1 Then

            ' Create instance of button, in a dynamic way..
            Dim myBtn As System.Windows.Forms.Button
            myBtn = New System.Windows.Forms.Button

            myBtn.Name = "b" & CStr(m_ControlCount)     'buďto z .tag přidat , nebo odebrat "k"
            myBtn.Tag = SortBookArray(m_ControlCount - 1)     'first possition =1, search array is 0!

            myBtn.Size = New Size(ButtW, ButtH)

            myBtn.BackColor = Color.Sienna

            myBtn.Location = New Point(m_Location.X + 5, m_Location.Y)
            m_Location.X = (m_Location.X) + (myBtn.Width + Spac)

            ' Assign event handlers
            AddHandler myBtn.Click, AddressOf myButtonHandler_Click
            AddHandler myBtn.Paint, AddressOf myButtonHandler_Paint

            ' Add the new button to the controls collection of the Form.
            Me.Controls.Add(myBtn)
        End If


    End Sub

    Private Sub btnAddPictureBox()

        Array.Copy(BookArray, SortBookArray, BookArray.Length)
        Array.Sort(SortBookArray)


        m_ControlCount = m_ControlCount + 1
        If m_ControlCount > 1 Then

            ' Create instance of picturebox, in a dynamic way..
            Dim myPic As PictureBox
            myPic = New PictureBox
            myPic.Name = "b" & CStr(m_ControlCount)
            myPic.Tag = SortBookArray(m_ControlCount - 1)     'first possition =1, search array is 0!
            myPic.Size = New Size(ButtW, ButtH)
            myPic.BackColor = Color.Sienna
            myPic.Location = New Point(m_Location.X + 5, m_Location.Y)
            m_Location.X = (m_Location.X) + (myPic.Width + Spac)


            ' Assign event handlers
            AddHandler myPic.Click, AddressOf myPictureBoxHandler_Click
            AddHandler myPic.Paint, AddressOf myPictureBoxHandler_Paint

            ' Add the new picturebox to the controls collection of the Form
            Me.Controls.Add(myPic)
        End If
    End Sub
    Private Sub btnAddPictureBoxHorizontal()
        ' Each time btnAddPictureBoxHorizontal is called, the m_ControlCount is incremented.
        Array.Copy(BookArray, SortBookArray, BookArray.Length)
        Array.Sort(SortBookArray)


        m_ControlCount = m_ControlCount + 1
        If m_ControlCount > 1 Then

            ' Create instance of picturebox, in a dynamic way..
            Dim myPicHor As PictureBox
            myPicHor = New PictureBox
            myPicHor.Name = "b" & CStr(m_ControlCount)
            myPicHor.Tag = SortBookArray(m_ControlCount - 1)     'first possition =1, search array is 0!
            myPicHor.Size = New Size(ButtWHor, ButtHHor)
            myPicHor.BackColor = Color.Sienna

            If m_ControlCount Mod 5 = 0 Then
                m_Location.Y = m_Location.Y + myPicHor.Height + Spac
                m_Location.X = 5
                myPicHor.Location = New Point(m_Location.X, m_Location.Y)
                m_Location.X = (m_Location.X) + (myPicHor.Width + Spac)
            Else
                myPicHor.Location = New Point(m_Location.X + 5, m_Location.Y)
                m_Location.X = (m_Location.X) + (myPicHor.Width + Spac)
            End If
            ' Assign event handlers
            AddHandler myPicHor.Click, AddressOf myPictureBoxHandler_Click
            AddHandler myPicHor.Paint, AddressOf myPictureBoxHandler_Paint

            ' Add the new picturebox to the controls collection of the Form
            Me.Controls.Add(myPicHor)
        End If
    End Sub


    Private Sub myVerticalLabelHandler_Click(ByVal sender As Object, _
                                      ByVal e As System.EventArgs)

        DirectCast(sender, Label).Location = New Point(10 + Choose * (sender.Width + Spac), 10)
        Beep()
        If Choose = 0 Then
            Timer1.Enabled = True
            StartTime = Now
        End If

        ' Increment Choose value with each click
        Choose = Choose + 1
        Beep()
        If Choose + 1 = BookArray.Length Then
            Timer3.Enabled = False
            PictureBox1.Visible = False
            MsgBox("Gratuluji!")
        End If
    End Sub


    Private Sub myButtonHandler_Click(ByVal sender As Object, _
                                      ByVal e As System.EventArgs)

        ' Confirm the sender is the Button control type
        If TypeOf sender Is Button Then

            If Array.IndexOf(BookArray, DirectCast(sender, Button).Tag) = Choose + 1 Then
                DirectCast(sender, Button).Location = New Point(10 + Choose * (sender.Width + Spac), 10)

                ' Increment Choose value with each click
                Choose = Choose + 1
            End If
        End If
    End Sub

    Private Sub myButtonHandler_Paint(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.PaintEventArgs)

        ' Confirm the sender is the Button control type
        If TypeOf sender Is Button Then
            kresli(e, DirectCast(sender, Button).Tag, DirectCast(sender, Button).BackColor)
        End If
    End Sub

    Private Sub myPictureBoxHandler_Paint(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Confirm the sender is the PictureBox control type
        If TypeOf sender Is PictureBox Then
            kresli(e, DirectCast(sender, PictureBox).Tag, DirectCast(sender, PictureBox).BackColor)
        End If
    End Sub

    Public Sub kresli(ByVal e As PaintEventArgs, ByVal MyText As String, ByVal MyColor As Color)
        ' Gradient button from Microsoft forum originally overriden OnPaint event
        Dim gradientBrush As Drawing2D.LinearGradientBrush
        Dim textFont As New Font(New FontFamily("Microsoft Sans Serif"), 8.0F, FontStyle.Bold, GraphicsUnit.Point)

        Dim textBrush As New SolidBrush(Color.White)
        Dim paleColor As Color = Nothing
        ' Colours match by named-colour identity, so an equal ARGB value built with Color.FromArgb
        ' falls to Case Else. DodgerBlue, used for one Old Testament group, has no partner here
        ' and gets WhiteSmoke.
        Select Case MyColor
            Case Color.Red
                paleColor = Color.Pink
            Case Color.DarkBlue
                paleColor = Color.LightSkyBlue
            Case Color.DarkViolet
                paleColor = Color.LightCyan
            Case Color.ForestGreen
                paleColor = Color.Chartreuse
            Case Color.DarkOrange
                paleColor = Color.LightYellow
            Case Else
                paleColor = Color.WhiteSmoke
        End Select
        ' The gradient runs diagonally from the pale partner at the top left to the base colour at
        ' the bottom right. It is sized by ButtW and ButtH rather than by the control.
        gradientBrush = New Drawing2D.LinearGradientBrush( _
        New Point(0, 0), New Point(ButtW, ButtH), paleColor, MyColor)
        e.Graphics.FillRectangle(gradientBrush, 0, 0, ButtW, ButtH)
        ' Moving the origin to the bottom left and rotating by 270 degrees makes x run upwards and
        ' y run to the right. Text therefore reads bottom to top, and the lines below swap ButtW
        ' and ButtH.
        e.Graphics.TranslateTransform(0, ButtH)

        ' Rotate graphics transformation matrix
        e.Graphics.RotateTransform(270)    '…skutečnost překlopení; 
        Dim whitePen As Pen = New Pen(Color.White, 1)
        Dim whiteSmokePen As Pen = New Pen(Color.WhiteSmoke, 1)
        Dim grayPen As Pen = New Pen(Color.Gray, 1)

        e.Graphics.DrawLine(whiteSmokePen, 0, 0, ButtH, 0)
        e.Graphics.DrawLine(whitePen, ButtH, 0, ButtH, ButtW)
        e.Graphics.DrawLine(grayPen, 1, ButtW - 1, ButtH, ButtW - 1)
        e.Graphics.DrawLine(grayPen, 1, 1, 1, ButtW - 1)
        ' The text starts 2 px above the bottom edge and 5 px in from the left.
        e.Graphics.DrawString(MyText, textFont, textBrush, 2, 5)
        'Dispose
        gradientBrush.Dispose()
        textBrush.Dispose()
        textFont.Dispose()
        whitePen.Dispose()
        whiteSmokePen.Dispose()
        grayPen.Dispose()
    End Sub

    Private Sub myPictureBoxHandler_Click(ByVal sender As Object, _
                                          ByVal e As System.EventArgs)

        ' Confirm the sender is the PictureBox control type
        If TypeOf sender Is PictureBox Then

            If Array.IndexOf(BookArray, DirectCast(sender, PictureBox).Tag) = Choose + 1 Then
                DirectCast(sender, PictureBox).Location = New Point(10 + Choose * (sender.Width + Spac), 10)
                ' Increment Choose value with each click
                Choose = Choose + 1
            End If
        End If
    End Sub

    Public Sub Gradient()
        ' definujeme šířku a výšku pro vykreslování
        Dim iWidth As Integer = Me.Width
        Dim iGradientEndPointY As Integer = Me.Height
        Dim formGraphics As Graphics = Me.CreateGraphics()

        ' uděláme barevný přechod
        Dim lgb As New System.Drawing.Drawing2D.LinearGradientBrush _
            (New System.Drawing.Point(0, 0), _
            New System.Drawing.Point(iWidth, iGradientEndPointY), _
                    System.Drawing.Color.FromArgb(190, 190, 190), _
                    System.Drawing.Color.WhiteSmoke)

        ' vyplníme obdélník barevným přechodem
        formGraphics.FillRectangle(lgb, 0, 0, iWidth, iGradientEndPointY)
        formGraphics.Dispose()
    End Sub

    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs)
        ' Create a new instance of the form to be created.
        Dim ChildForm As New System.Windows.Forms.Form
        ' Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me

        m_ChildFormNumber += 1
        ChildForm.Text = "Window " & m_ChildFormNumber

        ChildForm.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Close all child forms of the parent.
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        frmOBibli.ShowDialog()
    End Sub

    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click
        frmHelp.ShowDialog()
    End Sub

    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel1.Click
        ToolStripMenuItem1_Click(Me, e)
    End Sub

    Private Sub ToolStripLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel2.Click
        ToolStripMenuItem2_Click(Me, e)
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        frmHelp.ShowDialog()
    End Sub

    Private Sub KnihyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KnihyToolStripMenuItem.Click
        frmOBibli.ShowDialog()
    End Sub
End Class
