''' <summary>
''' Plays the game through its own forms: Form2 opens the game form, menu items are clicked, and
''' board and pad buttons get the MouseDown that pole wires to them.
''' </summary>
Public Class GameTests
    Implements IDisposable

    ''' <summary>
    ''' The exact ARGB values the game is expected to set; Color equality compares all four
    ''' components, so the 100 alpha of the two shading colors must match too.
    ''' </summary>
    Private ReadOnly Red As Color = Color.FromArgb(255, 193, 28, 28)
    Private ReadOnly Orange As Color = Color.FromArgb(100, 255, 220, 120)
    Private ReadOnly White As Color = Color.FromArgb(100, 255, 255, 255)
    Private game As Form1

    ''' <summary>
    ''' Showing Form2 and clicking its button opens the default Form1 instance and hides Form2, so
    ''' every test starts with the game form already open and no level chosen.
    ''' </summary>
    Public Sub New()
        My.MyProject.Forms.Form2.Show()
        My.MyProject.Forms.Form2.Button1.PerformClick()
        game = My.MyProject.Forms.Form1
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Tests that win leave the game form disposed, so Close is called only when it is still
        ' alive.
        If Not game.IsDisposed Then game.Close()
    End Sub

    ''' <summary>
    ''' Reads a private Button array of Form1 by reflection; "cell" holds the 81 board buttons and
    ''' "pad" the digit buttons.
    ''' </summary>
    Private Function Field(name As String) As Button()
        Return GetType(Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(game)
    End Function

    Private Function Cell(i As Integer) As Button
        Return Field("cell")(i)
    End Function

    ''' <summary>
    ''' Calls the protected On… method of Control by reflection, so the form's own handlers run as
    ''' if the user had acted.
    ''' </summary>
    Private Shared Sub Raise(target As Control, handler As String, args As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
    End Sub

    Private Shared Sub Press(target As Control, button As MouseButtons)
        Raise(target, "OnMouseDown", New MouseEventArgs(button, 1, 1, 1, 0))
    End Sub

    ''' <summary>
    ''' Pad index is digit minus 1: Put(i, 5) presses pad(4), which writes " 5" into the cell.
    ''' </summary>
    Private Sub Put(i As Integer, digit As Integer)
        Press(Cell(i), MouseButtons.Left)
        Press(Field("pad")(digit - 1), MouseButtons.Left)
    End Sub

    ''' <summary>
    ''' Index of the 3x3 box, numbered 0 to 8 row by row: i = 40 gives (40 \ 27) * 3 + (4 \ 3) = 4,
    ''' the centre box; i = 80 gives 6 + 2 = 8.
    ''' </summary>
    Private Shared Function Box(i As Integer) As Integer
        Return (i \ 27) * 3 + (i Mod 9) \ 3
    End Function

    ''' <summary>Checks each cell against lines of a puzzle file: 0 is an empty editable cell.</summary>
    Private Function Holds(file As String) As Boolean
        Dim lines = IO.File.ReadAllLines(file)
        ' Str turns "5" into " 5", matching how the game writes digits. A given cell must also be
        ' disabled and an empty one enabled. The file needs at least 81 lines, one digit each.
        Return Enumerable.Range(0, 81).All(Function(i) Cell(i).Text = If(lines(i) = "0", "", Str(lines(i))) AndAlso Cell(i).Enabled = (lines(i) = "0"))
    End Function

    ''' <summary>The digit that an empty cell of the Тест board lacks: each row misses one.</summary>
    Private Function Missing(i As Integer) As Integer
        ' Val("") is 0 and Val(" 5") is 5, so the row's digits are subtracted from 1+…+9 = 45; a
        ' row whose digits sum to 40 yields 5.
        Return 45 - Enumerable.Range(i - i Mod 9, 9).Sum(Function(k) Val(Cell(k).Text))
    End Function

    ''' <summary>Fills the empty cells of the Тест board; the last one gets a wrong digit.</summary>
    Private Function FillWrong() As Integer
        ' The empty cells are listed before any are filled, so filling them cannot change which
        ' cell is last.
        Dim empty = Enumerable.Range(0, 81).Where(Function(i) Cell(i).Text = "").ToList()
        For Each i In empty
            ' Missing(i) Mod 9 + 1 is the next digit, wrapping 9 to 1, so the last cell repeats a
            ' digit already in its row.
            Put(i, If(i = empty.Last, Missing(i) Mod 9 + 1, Missing(i)))
        Next
        Return empty.Last
    End Function

    ''' <summary>Runs action and returns "title: text" of the message box it shows, closing it.</summary>
    Private Shared Function Answer(action As Action) As String
        ' The message box is modal and keeps pumping messages, so this timer still ticks while
        ' action is blocked. If no box appears, said stays Nothing.
        Dim said As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    ' The box type and its text field are read by name from the framework's
                    ' internal message box form.
                    If box.GetType().Name = "MessageBoxForm" Then
                        said = box.Text & ": " & box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                        box.Close()
                        ' Leaves the loop at once, since closing the box changes
                        ' Application.OpenForms while it is being enumerated.
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return said
    End Function

    <Fact>
    Public Sub Form2OpensTheGameAndTakesItBack()
        Dim start = My.MyProject.Forms.Form2
        Assert.True(game.Visible)
        Assert.False(start.Visible)
        game.Close()
        Assert.True(start.Visible)
        start.Button1.PerformClick()
        ' Once the old form is disposed, the default instance is created anew, so the second click
        ' gives a fresh form.
        Assert.NotSame(game, My.MyProject.Forms.Form1)
        game = My.MyProject.Forms.Form1
        ' Before a level is loaded, the test expects the board buttons not to exist yet.
        Assert.Null(Cell(0))
        Assert.True(game.НачатьToolStripMenuItem.Available)
    End Sub

    <Fact>
    Public Sub LevelOneLoadsAPuzzleFile()
        game.Уровень1ToolStripMenuItem.PerformClick()
        ' At least one of the four files must match the board.
        Assert.Contains(True, {"v2.txt", "v3.txt", "v4.txt", "v5.txt"}.Select(AddressOf Holds))
        ' Even-numbered boxes (the corners and the centre) are orange; the others are white.
        Assert.All(Enumerable.Range(0, 81), Sub(i) Assert.Equal(If(Box(i) Mod 2 = 0, Orange, White), Cell(i).BackColor))
        Assert.False(game.НачатьToolStripMenuItem.Available)
        Assert.True(game.ТестToolStripMenuItem.Available)
        Assert.False(game.PictureBox1.Visible Or game.PictureBox2.Visible)
    End Sub

    <Fact>
    Public Sub TestRefillsTheBoardFromV1()
        game.Уровень1ToolStripMenuItem.PerformClick()
        game.ТестToolStripMenuItem.PerformClick()
        Assert.True(Holds("v1.txt"))
    End Sub

    <Fact>
    Public Sub PadWritesTheDigitAndCloses()
        game.Уровень1ToolStripMenuItem.PerformClick()
        Dim i = Enumerable.Range(0, 81).First(Function(k) Cell(k).Text = "")
        Press(Cell(i), MouseButtons.Left)
        Assert.True(game.Panel1.Visible)
        ' The pad opens 20 pixels right and below the pressed cell.
        Assert.Equal(Cell(i).Location + New Size(20, 20), game.Panel1.Location)
        Press(Field("pad")(4), MouseButtons.Left)
        Assert.Equal(" 5", Cell(i).Text)
        Assert.False(game.Panel1.Visible)
        ' Three ways to close the pad without writing anything: right-clicking a pad button,
        ' clicking the form, or clicking PictureBox3.
        For Each close As Action In {Sub() Press(Field("pad")(0), MouseButtons.Right),
                                     Sub() Raise(game, "OnClick", EventArgs.Empty),
                                     Sub() Raise(game.PictureBox3, "OnClick", EventArgs.Empty)}
            Press(Cell(i), MouseButtons.Left)
            Assert.True(game.Panel1.Visible)
            close()
            Assert.False(game.Panel1.Visible)
            Assert.Equal(" 5", Cell(i).Text)
        Next
    End Sub

    <Fact>
    Public Sub RightButtonClearsACell()
        game.Уровень1ToolStripMenuItem.PerformClick()
        Dim i = Enumerable.Range(0, 81).First(Function(k) Cell(k).Text = "")
        Put(i, 1)
        Press(Cell(i), MouseButtons.Right)
        Assert.Equal("", Cell(i).Text)
    End Sub

    <Fact>
    Public Sub LevelOneMarksRepeatsRedUntilCleared()
        game.Уровень1ToolStripMenuItem.PerformClick()
        ' The rules pick pairs sharing only a row, only a column, or only a box, so each repeat
        ' check is tested on its own.
        Dim rules As Func(Of Integer, Integer, Boolean)() = {
            Function(e, c) e \ 9 = c \ 9 AndAlso Box(e) <> Box(c),
            Function(e, c) e Mod 9 = c Mod 9 AndAlso Box(e) <> Box(c),
            Function(e, c) Box(e) = Box(c) AndAlso e \ 9 <> c \ 9 AndAlso e Mod 9 <> c Mod 9}
        For Each sameUnit In rules
            Dim pair = (From e In Enumerable.Range(0, 81) From c In Enumerable.Range(0, 81)
                        Where Cell(e).Text = "" AndAlso Cell(c).Text <> "" AndAlso sameUnit(e, c)).First()
            Put(pair.e, Val(Cell(pair.c).Text))
            Assert.Equal(Red, Cell(pair.e).BackColor)
            Assert.Equal(Red, Cell(pair.c).BackColor)
            ' Clearing an unrelated empty cell must leave the red mark; only clearing the repeated
            ' cell removes it.
            Press(Cell(Enumerable.Range(0, 81).First(Function(i) Cell(i).Text = "")), MouseButtons.Right)
            Assert.Equal(Red, Cell(pair.c).BackColor)
            Press(Cell(pair.e), MouseButtons.Right)
            Assert.NotEqual(Red, Cell(pair.c).BackColor)
        Next
    End Sub

    <Fact>
    Public Sub LevelOneWinsOnlyWithoutRepeats()
        game.Уровень1ToolStripMenuItem.PerformClick()
        game.ТестToolStripMenuItem.PerformClick()
        Dim last As Integer
        ' A board filled with one wrong digit gives no message and keeps the game open.
        Assert.Null(Answer(Sub() last = FillWrong()))
        Assert.False(game.IsDisposed)
        Press(Cell(last), MouseButtons.Right)
        Assert.Equal("Победа!: Вы выиграли!!!! Поздравляем!", Answer(Sub() Put(last, Missing(last))))
        Assert.True(game.IsDisposed)
        Assert.True(My.MyProject.Forms.Form2.Visible)
    End Sub

    <Fact>
    Public Sub LevelTwoLeavesAValidPuzzle()
        game.Уровень2ToolStripMenuItem.PerformClick()
        ' For each unit (row, column, box), grouping the filled cells must show no repeated text.
        For Each unit In {Function(i As Integer) i \ 9, Function(i As Integer) i Mod 9, AddressOf Box}
            For Each cells In Enumerable.Range(0, 81).Where(Function(i) Cell(i).Text <> "").GroupBy(unit)
                Assert.Equal(cells.Count, cells.Select(Function(i) Cell(i).Text).Distinct().Count())
            Next
        Next
        Assert.All(Enumerable.Range(0, 81).GroupBy(AddressOf Box), Sub(cells) Assert.InRange(cells.Count(Function(i) Cell(i).Text <> ""), 0, 3))
        Assert.All(Enumerable.Range(0, 81), Sub(i) Assert.Equal(Cell(i).Text = "", Cell(i).Enabled))
    End Sub

    <Fact>
    Public Sub LevelTwoCheckCountsRepeatsAndWins()
        game.Уровень2ToolStripMenuItem.PerformClick()
        game.ТестToolStripMenuItem.PerformClick()
        Dim last = FillWrong()
        ' Button1 shows only once the board is full.
        Assert.True(game.Button1.Visible)
        Press(Cell(last), MouseButtons.Right)
        Assert.False(game.Button1.Visible)
        Dim other = Enumerable.Range(0, 81).First(Function(i) Cell(i).Enabled AndAlso i <> last)
        ' Rewriting an editable cell with its own digit leaves the board unfilled, so Button1
        ' stays hidden.
        Put(other, Val(Cell(other).Text))
        Assert.False(game.Button1.Visible)
        ' Taken while the last cell is empty, so the row sum does not include the wrong digit.
        Dim digit = Missing(last)
        Put(last, digit Mod 9 + 1)
        Assert.Equal("Судоку: К сожалению вы допустили ошибку! Количество совпадений:  3", Answer(AddressOf game.Button1.PerformClick))
        Press(Cell(last), MouseButtons.Right)
        Put(last, digit)
        Assert.Equal("Победа!: Ура Вы выиграли!!! Поздравляем!!!", Answer(AddressOf game.Button1.PerformClick))
        Assert.True(game.IsDisposed)
        Assert.True(My.MyProject.Forms.Form2.Visible)
    End Sub

    <Fact>
    Public Sub RulesAndHistoryShowTheirMessages()
        Assert.StartsWith("Правила игры: Перед вами 81-а ячейка.", Answer(AddressOf game.ПравилаИгрыToolStripMenuItem.PerformClick))
        Assert.StartsWith("Головоломка: Родиной шахмат", Answer(AddressOf game.ДополнительноToolStripMenuItem.PerformClick))
    End Sub
End Class
