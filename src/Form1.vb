' Runs a 9x9 sudoku game on 81 buttons created at run time, with a 3x3 number pad inside Panel1
' for entering digits. Level one loads a puzzle from one of four text files. After every pad entry
' it repaints the base box tints, paints red each cell that shares a digit with another cell in
' its row, column or box, and declares a win once all 81 cells are filled and none is red. Level
' two builds a random board with at most three givens per box, then shows Button1 once the board
' is full so the player can ask for a repeat count. Cells are row-major, so cell(i) sits at column
' i Mod 9 and row i \ 9. Every method uses the same class-level Byte counters, which is why pole
' and okraska are called only between loops and never inside one.
Imports System.IO
''' <summary>
''' Game form. level is 0 until a level starts, 1 for level one and 2 for level two. The handlers
''' use it to pick between live highlighting and the check button.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' The nine number-pad buttons; pad(i) shows digit i + 1.
    ''' </summary>
    Dim pad(8) As Button
    ''' <summary>
    ''' The board buttons in row-major order: index = 9 * row + column.
    ''' </summary>
    Dim cell(80) As Button
    Dim i As Byte
    Dim j As Byte
    Dim k As Byte
    Dim n As Byte
    Dim l As Byte
    Dim y As Byte
    Dim g As Byte
    Dim r As Byte
    Dim t As Byte
    Dim k5 As Byte
    Dim m As Byte
    Dim selected As Byte
    Dim pressed As Byte
    Dim k2 As Byte
    Dim k3 As Byte
    Dim repeats As Byte
    ''' <summary>
    ''' Only elements 0..8 are used; they hold the board indices of one 3x3 box in reading order
    ''' while that box is being checked.
    ''' </summary>
    Dim boxCell(80) As Byte


    ''' <summary>
    ''' Elements 1 and 2 hold the last equal pair found in a row during the level one check;
    ''' columnPair does the same for columns. Element 0 is not written.
    ''' </summary>
    Dim rowPair(2) As Byte
    Dim columnPair(2) As Byte
    ''' <summary>
    ''' Number of non-empty cells, counted after each check. unmarked is the number of cells not
    ''' painted red.
    ''' </summary>
    Dim filled As Byte
    Dim unmarked As Byte
    Dim level As Byte
    ''' <summary>
    ''' Set to 1 for each cell whose base tint is white after okraska. The checks use it to restore
    ''' the box pattern before painting duplicates again.
    ''' </summary>
    Dim whiteTint(80) As Byte

    ''' <summary>
    ''' Only 0..8 are used: the texts of the box being scanned. The level one check overwrites
    ''' duplicates with "e" as a marker.
    ''' </summary>
    Dim boxText(80) As String
    Dim sudoku As Byte
    Dim sr As StreamReader
    ''' <summary>
    ''' Receives each puzzle line through implicit conversion, so every line read must hold a whole
    ''' number from 0 to 255. A value of 0 means an empty cell.
    ''' </summary>
    Dim digit As Byte
    ''' <summary>
    ''' MouseDown on a board cell. selected keeps the index of that cell because the number pad
    ''' handler writes into cell(selected) later, so selected must be set here before any pad click.
    ''' </summary>
    Sub Cell_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' pole attaches this handler only to the cell buttons, so the index is always 0..80 and
        ' fits in the Byte.
        selected = Array.IndexOf(cell, sender)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Button1.Visible = False
            ' Right-clicking clears the cell. Button1 is hidden here because a cleared cell means
            ' the board is no longer full.
            cell(selected).Text = ""
            If level = 1 Then
                ' Repaints every cell with its base tint first, so red from an earlier pass does
                ' not stay once a duplicate has been removed.
                For i = 0 To 80 Step 1
                    If whiteTint(i) = 1 Then
                        cell(i).BackColor = Color.FromArgb(100, 255, 255, 255)
                    Else
                        cell(i).BackColor = Color.FromArgb(100, 255, 220, 120)
                    End If
                Next
                j = 0
                r = 0
                k2 = 0
                repeats = 0
                n = selected \ 27
                y = (selected Mod 9) \ 3
                j = 0
                k3 = 0
                For j = 0 To 8 Step 1
                    boxText(j) = ""
                Next
                ' In the row test, n is the row and i + 9 * n is the cell. Because k grows with i,
                ' j runs up to 8 - i, so each pair in a row is compared once. For example, n = 2,
                ' i = 3, j = 5 compares cells 21 and 26. The column test swaps the roles: n is the
                ' column, so n = 4, i = 0, j = 8 compares cells 4 and 76.
                For n = 0 To 8 Step 1
                    k = 0
                    For i = 0 To 7 Step 1
                        For j = 1 To 8 - k Step 1
                            If (cell(i + 9 * n).Text = cell(i + 9 * n + j).Text And cell(i + 9 * n).Text <> "") Then
                                cell(i + 9 * n).BackColor = Color.FromArgb(255, 193, 28, 28)
                                cell(i + 9 * n + j).BackColor = Color.FromArgb(255, 193, 28, 28)
                                rowPair(1) = i + 9 * n + j
                                rowPair(2) = i + 9 * n

                                repeats = 1
                                k5 = 1
                            End If
                            If (cell(i * 9 + n).Text = cell((i + j) * 9 + n).Text And cell(i * 9 + n).Text <> "") Then
                                cell(i * 9 + n).BackColor = Color.FromArgb(255, 193, 28, 28)
                                cell((i + j) * 9 + n).BackColor = Color.FromArgb(255, 193, 28, 28)
                                columnPair(1) = i * 9 + n
                                columnPair(2) = (i + j) * 9 + n
                                repeats = 1
                                k3 = 1
                            End If
                        Next
                        k = k + 1
                    Next

                Next
                j = 0
                r = 0

                ' y is the column offset (0, 3, 6) and n is the box row. Cell index 27 * n + 9 * i
                ' + l + y walks one box row by row. For example, y = 3, n = 1, i = 2, l = 0 gives
                ' 48, which is row 5, column 3.
                For y = 0 To 6 Step 3
                    For n = 0 To 2 Step 1
                        j = 0
                        For i = 0 To 2 Step 1
                            For l = 0 To 2 Step 1

                                boxText(j) = cell(27 * n + 9 * i + l + y).Text
                                boxCell(j) = 27 * n + 9 * i + l + y
                                j = j + 1
                            Next
                        Next
                        r = 0
                        ' Compares each pair of box positions once, as in the row test. Both
                        ' members of an equal non-empty pair are marked "e", so with three equal
                        ' digits all three end up red.
                        For t = 0 To 7 Step 1
                            For g = 1 To 8 - r Step 1
                                If (cell(boxCell(t)).Text = cell(boxCell(t + g)).Text And boxText(t) <> "") Then
                                    boxText(t) = "e"
                                    boxText(t + g) = "e"
                                End If
                            Next
                            r = r + 1
                        Next
                        ' Paints each marked box cell red. A cell already red from its row or
                        ' column simply stays red.
                        For k3 = 0 To 8 Step 1

                            If (boxText(k3) = "e") Then
                                cell(boxCell(k3)).BackColor = Color.FromArgb(255, 193, 28, 28)
                                k2 = 1
                            End If
                        Next
                    Next
                Next
                filled = 0
                unmarked = 0
                For i = 0 To 80 Step 1
                    If cell(i).Text <> "" Then
                        filled = filled + 1
                    End If
                    If cell(i).ForeColor <> Color.FromArgb(255, 193, 28, 28) Then
                        unmarked = unmarked + 1
                    End If

                Next


            End If


        Else
            Panel1.Visible = True
            Panel1.Location = New Point(cell(selected).Location.X + 20, cell(selected).Location.Y + 20)

        End If
    End Sub
    ''' <summary>
    ''' Right-click closes the pad without writing anything. Left-click writes the pressed digit
    ''' into the cell last chosen in Cell_MouseDown.
    ''' </summary>
    Sub Pad_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Panel1.Visible = False
        Else
            pressed = Array.IndexOf(pad, sender)
            ' Pad texts and loaded givens both come from Str, which adds a leading space to
            ' positive numbers. That keeps every filled cell in the same " 5" form, so the
            ' equality tests compare like with like.
            cell(selected).Text = pad(pressed).Text
            Panel1.Visible = False


            If level = 1 Then
                ' Same recheck as in Cell_MouseDown: restore the tints, then mark row, column and
                ' box duplicates red.
                For i = 0 To 80 Step 1
                    If whiteTint(i) = 1 Then
                        cell(i).BackColor = Color.FromArgb(100, 255, 255, 255)
                    Else
                        cell(i).BackColor = Color.FromArgb(100, 255, 220, 120)
                    End If
                Next
                j = 0
                r = 0
                k2 = 0
                repeats = 0
                n = selected \ 27
                y = (selected Mod 9) \ 3
                j = 0
                k3 = 0
                For j = 0 To 8 Step 1
                    boxText(j) = ""
                Next
                For n = 0 To 8 Step 1
                    k = 0
                    For i = 0 To 7 Step 1
                        For j = 1 To 8 - k Step 1
                            If (cell(i + 9 * n).Text = cell(i + 9 * n + j).Text And cell(i + 9 * n).Text <> "") Then
                                cell(i + 9 * n).BackColor = Color.FromArgb(255, 193, 28, 28)
                                cell(i + 9 * n + j).BackColor = Color.FromArgb(255, 193, 28, 28)
                                rowPair(1) = i + 9 * n + j
                                rowPair(2) = i + 9 * n

                                repeats = 1
                                k5 = 1
                            End If
                            If (cell(i * 9 + n).Text = cell((i + j) * 9 + n).Text And cell(i * 9 + n).Text <> "") Then
                                cell(i * 9 + n).BackColor = Color.FromArgb(255, 193, 28, 28)
                                cell((i + j) * 9 + n).BackColor = Color.FromArgb(255, 193, 28, 28)
                                columnPair(1) = i * 9 + n
                                columnPair(2) = (i + j) * 9 + n
                                repeats = 1
                                k3 = 1
                            End If
                        Next
                        k = k + 1
                    Next

                Next
                j = 0
                r = 0

                For y = 0 To 6 Step 3
                    For n = 0 To 2 Step 1
                        j = 0
                        For i = 0 To 2 Step 1
                            For l = 0 To 2 Step 1

                                boxText(j) = cell(27 * n + 9 * i + l + y).Text
                                boxCell(j) = 27 * n + 9 * i + l + y
                                j = j + 1
                            Next
                        Next
                        r = 0
                        For t = 0 To 7 Step 1
                            For g = 1 To 8 - r Step 1
                                If (cell(boxCell(t)).Text = cell(boxCell(t + g)).Text And boxText(t) <> "") Then
                                    boxText(t) = "e"
                                    boxText(t + g) = "e"
                                End If
                            Next
                            r = r + 1
                        Next
                        For k3 = 0 To 8 Step 1

                            If (boxText(k3) = "e") Then
                                cell(boxCell(k3)).BackColor = Color.FromArgb(255, 193, 28, 28)
                                k2 = 1
                            End If
                        Next
                    Next
                Next
                ' Each cell is tested against the exact opaque red used by the checks. Because the
                ' tints were reset above, red here can only come from this pass.
                filled = 0
                unmarked = 0
                For i = 0 To 80 Step 1
                    If cell(i).Text <> "" Then
                        filled = filled + 1
                    End If
                    If cell(i).BackColor <> Color.FromArgb(255, 193, 28, 28) Then
                        unmarked = unmarked + 1
                    End If

                Next
                ' A win needs every cell filled and none red. For example, 81 filled with 79
                ' unmarked means one equal pair is still on the board.
                If (unmarked = 81 And filled = 81) Then
                    MsgBox("Вы выиграли!!!! Поздравляем!", MsgBoxStyle.OkOnly, "Победа!")
                    ' Hides and clears the board before closing, then returns at once so nothing
                    ' below runs on the closed form.
                    For i = 0 To 80 Step 1
                        cell(i).Text = ""
                        cell(i).Visible = False
                    Next
                    Me.Close()
                    Form2.Show()
                    Exit Sub
                End If
            End If
            ' Level two gives no live feedback. It only counts filled cells and shows the check
            ' button at 81.
            If level = 2 Then
                k3 = 0
                For i = 0 To 80 Step 1
                    If cell(i).Text <> "" Then
                        k3 = k3 + 1
                    End If
                Next
                If k3 = 81 Then
                    Button1.Visible = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Starts level one: picks a puzzle file, builds the board, loads the givens, then records the
    ''' tint pattern. The cells must exist (pole) before the file is read into them.
    ''' </summary>
    Private Sub Уровень1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Уровень1ToolStripMenuItem.Click
        НачатьToolStripMenuItem.Visible = False
        ТестToolStripMenuItem.Visible = True
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        Randomize()
        ' Rnd returns a value in [0, 1), so this yields 1..4. For example, Rnd = 0.8 gives
        ' Int(3.2) + 1 = 4, which selects v5.txt.
        sudoku = Int(Rnd() * 4) + 1
        Select Case sudoku
            Case 1
                ' The file name is relative, so it is resolved against the current working
                ' directory.
                sr = System.IO.File.OpenText("v2.txt")
            Case 2
                sr = System.IO.File.OpenText("v3.txt")
            Case 3
                sr = System.IO.File.OpenText("v4.txt")
            Case 4
                sr = System.IO.File.OpenText("v5.txt")
        End Select

        pole()

        ' Clears and enables all cells so that only this puzzle's givens end up locked.
        For i = 0 To 80 Step 1
            cell(i).Text = ""
            cell(i).Enabled = True
        Next
        For i = 0 To 80 Step 1
            ' Reads exactly 81 lines, one per cell in row-major order.
            digit = sr.ReadLine
            If digit <> 0 Then

                cell(i).Text = Str(digit)
                cell(i).ForeColor = Color.Black
                ' A disabled button raises no MouseDown, so givens can never be selected or
                ' overwritten.
                cell(i).Enabled = False
            End If
        Next
        sr.Close()
        ' Applies the base tints and blanks any repeated given inside a box before the tints are
        ' recorded below.
        okraska()

        For i = 0 To 80 Step 1
            ' Matches the exact translucent white that okraska assigns, so whiteTint mirrors the
            ' checkerboard pattern.
            If cell(i).BackColor = Color.FromArgb(100, 255, 255, 255) Then
                whiteTint(i) = 1
            End If
        Next
        level = 1
    End Sub
    ''' <summary>
    ''' Reads each 3x3 box into boxText(), blanks the later copies of a repeated digit, and writes
    ''' the box back. It also sets the alternating base tint of each box.
    ''' </summary>
    Sub okraska()
        r = 0
        For y = 0 To 6 Step 3
            For n = 0 To 2 Step 1
                j = 0
                For i = 0 To 2 Step 1
                    For l = 0 To 2 Step 1
                        boxText(j) = cell(27 * n + 9 * i + l + y).Text
                        ' And binds tighter than Or, so this picks boxes (0,0), (0,6), (1,3),
                        ' (2,0) and (2,6): the four corners and the centre get the translucent
                        ' amber, and the other four boxes get translucent white.
                        If (n = 0 And y = 0 Or n = 0 And y = 6 Or n = 1 And y = 3 Or n = 2 And y = 0 Or n = 2 And y = 6) Then
                            cell(27 * n + 9 * i + l + y).BackColor = Color.FromArgb(100, 255, 220, 120)
                        Else

                            cell(27 * n + 9 * i + l + y).BackColor = Color.FromArgb(100, 255, 255, 255)
                        End If

                        For t = 0 To 7 Step 1
                            For g = 1 To 8 - r Step 1
                                If (boxText(t) = boxText(t + g) And boxText(t) <> "") Then
                                    boxText(t + g) = ""
                                End If

                            Next
                            r = r + 1
                        Next
                        r = 0
                        t = 0
                        r = 0
                        ' Writes the possibly blanked text back to the same cell it was read from,
                        ' since j follows the walk order.
                        cell(27 * n + 9 * i + l + y).Text = boxText(j)
                        j = j + 1
                    Next
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Creates the board and the pad and hooks up their handlers. It must run before anything
    ''' touches cell() or pad().
    ''' </summary>
    Sub pole()
        For i = 0 To 80 Step 1

            cell(i) = New Button

            cell(i).Size = New Size(40, 40)
            cell(i).Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
            Me.Controls.Add(cell(i))
            cell(i).BringToFront()
            cell(i).FlatStyle = FlatStyle.Flat

            ' The 40-pixel buttons sit edge to edge from (140, 100). For example, i = 10 (row 1,
            ' column 1) lands at (180, 140).
            cell(i).Location = New System.Drawing.Point((140 + 40 * (i Mod 9)), (100 + 40 * (i \ 9)))
            AddHandler cell(i).MouseDown, AddressOf Cell_MouseDown
        Next
        For i = 0 To 8 Step 1
            pad(i) = New Button
            pad(i).Size = New Size(28, 28)
            Panel1.Controls.Add(pad(i))
            Panel1.BringToFront()
            pad(i).BringToFront()
            pad(i).Text = Str(i + 1)
            pad(i).Font = New System.Drawing.Font(" microsof sans serif", 8.0!, System.Drawing.FontStyle.Bold)
            pad(i).FlatStyle = FlatStyle.Flat
            pad(i).ForeColor = Color.White

            ' Lays the pad out as a 3x3 grid inside Panel1 with a 1-pixel margin. For example,
            ' pad(4) ("5") lands at (29, 29).
            pad(i).Location = New System.Drawing.Point((1 + 28 * (i Mod 3)), (1 + 28 * (i \ 3)))
            AddHandler pad(i).MouseDown, AddressOf Pad_MouseDown
        Next
    End Sub
    ''' <summary>
    ''' Starts level two by generating a random board instead of loading a file.
    ''' </summary>
    Private Sub Уровень2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Уровень2ToolStripMenuItem.Click
        НачатьToolStripMenuItem.Visible = False
        ТестToolStripMenuItem.Visible = True
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        pole()
        Randomize()
        ' Makes 81 writes to random positions, so some cells get written more than once and others
        ' stay empty. Each digit is 1..9.
        For m = 0 To 80


            cell(Int(Rnd() * 81)).Text = Str(Int(Rnd() * 9 + 1))

        Next
        ' Same pair walk as the row and column checks, but it blanks the later cell of each equal
        ' pair. Two empty cells also compare equal, which only blanks a cell that is already
        ' empty.
        For n = 0 To 8 Step 1
            k = 0

            For i = 0 To 7 Step 1

                For j = 1 To 8 - k Step 1

                    If (cell(i + 9 * n).Text = cell(i + 9 * n + j).Text) Then
                        cell(i + 9 * n + j).Text = ""
                    End If

                    If (cell(i * 9 + n).Text = cell((i + j) * 9 + n).Text) Then
                        cell((i + j) * 9 + n).Text = ""
                    End If
                Next
                k = k + 1
            Next
        Next
        r = 0
        ' Does the same box tinting and in-box blanking as okraska, then caps the number of givens
        ' in each box.
        For y = 0 To 6 Step 3
            For n = 0 To 2 Step 1
                j = 0
                For i = 0 To 2 Step 1
                    For l = 0 To 2 Step 1
                        boxText(j) = cell(27 * n + 9 * i + l + y).Text
                        If (n = 0 And y = 0 Or n = 0 And y = 6 Or n = 1 And y = 3 Or n = 2 And y = 0 Or n = 2 And y = 6) Then
                            cell(27 * n + 9 * i + l + y).BackColor = Color.FromArgb(100, 255, 220, 120)
                        Else
                            cell(27 * n + 9 * i + l + y).BackColor = Color.FromArgb(100, 255, 255, 255)
                        End If

                        For t = 0 To 7 Step 1
                            For g = 1 To 8 - r Step 1
                                If (boxText(t) = boxText(t + g) And boxText(t) <> "") Then
                                    boxText(t + g) = ""
                                End If

                            Next
                            r = r + 1
                        Next
                        r = 0
                        k5 = 0
                        t = 0
                        r = 0
                        cell(27 * n + 9 * i + l + y).Text = boxText(j)
                        j = j + 1
                    Next
                Next
                r = 0
                ' Counts the non-empty cells left in the box.
                For t = 0 To 8 Step 1
                    If (boxText(t) <> "") Then
                        k5 = k5 + 1
                    End If
                Next
                t = 0
                If (k5 > 3) Then
                    ' Blanks the earliest non-empty entries until three remain. For example,
                    ' entries at 0, 2, 3, 6 and 8 leave 3, 6 and 8.
                    Do While k5 > 3
                        If (boxText(t) <> "") Then
                            boxText(t) = ""
                            k5 = k5 - 1
                        End If
                        t = t + 1
                    Loop
                End If
                k5 = 0
                t = 0
                r = 0

                ' Writes the capped box back in the same reading order it was read in.
                For i = 0 To 2 Step 1
                    For l = 0 To 2 Step 1
                        cell(27 * n + 9 * i + l + y).Text = boxText(k5)
                        k5 = k5 + 1
                    Next
                Next
                k5 = 0
            Next
        Next
        ' Whatever survived becomes a locked given, drawn in black like the level one givens.
        For i = 0 To 80 Step 1
            If cell(i).Text <> "" Then
                cell(i).Enabled = False

                cell(i).ForeColor = Color.Black

            End If
        Next

        level = 2
    End Sub
    ''' <summary>
    ''' Level two check. repeats counts every equal pair in rows, columns and boxes. Empty cells
    ''' would count in rows and columns, but this button is shown only when the board is full.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Starts from zero so each press reports only the current board.
        repeats = 0
        For n = 0 To 8 Step 1
            k = 0
            For i = 0 To 7 Step 1
                For j = 1 To 8 - k Step 1
                    If (cell(i + 9 * n).Text = cell(i + 9 * n + j).Text) Then
                        repeats = repeats + 1
                    End If
                    If (cell(i * 9 + n).Text = cell((i + j) * 9 + n).Text) Then
                        repeats = repeats + 1
                    End If
                Next
                k = k + 1
            Next
        Next
        r = 0
        For y = 0 To 6 Step 3
            For n = 0 To 2 Step 1
                j = 0
                For i = 0 To 2 Step 1
                    For l = 0 To 2 Step 1
                        boxText(j) = cell(27 * n + 9 * i + l + y).Text
                        j = j + 1
                    Next
                Next
                For t = 0 To 7 Step 1
                    For g = 1 To 8 - r Step 1
                        If (boxText(t) = boxText(t + g) And boxText(t) <> "") Then
                            repeats = repeats + 1
                        End If

                    Next
                    r = r + 1
                Next
                r = 0

            Next
        Next


        ' Zero pairs means no digit repeats in any row, column or box. Otherwise the pair count is
        ' shown and the player can keep editing.
        If repeats = 0 Then
            MsgBox("Ура Вы выиграли!!! Поздравляем!!!", MsgBoxStyle.OkOnly, "Победа!")
            For i = 0 To 80 Step 1
                cell(i).Visible = False
            Next
            Me.Close()
            Form2.Show()
        Else
            MsgBox("К сожалению вы допустили ошибку! Количество совпадений: " + Str(repeats), MsgBoxStyle.OkOnly, "Судоку")
        End If
    End Sub
    ''' <summary>
    ''' Loads the fixed file v1.txt into the existing cells in the same way as level one. Tints and
    ''' level are left as they were. The menu item only becomes visible after a level has created
    ''' the cells.
    ''' </summary>
    Private Sub ТестToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ТестToolStripMenuItem.Click
        sr = System.IO.File.OpenText("v1.txt")
        For i = 0 To 80 Step 1
            cell(i).Text = ""
            cell(i).Enabled = True
        Next
        For i = 0 To 80 Step 1
            digit = sr.ReadLine
            If digit <> 0 Then
                cell(i).Text = Str(digit)
                cell(i).Enabled = False
            End If
        Next
        sr.Close()
    End Sub
    ''' <summary>
    ''' Shows the game rules in a message box.
    ''' </summary>
    Private Sub ПравилаИгрыToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ПравилаИгрыToolStripMenuItem.Click
        MsgBox("Перед вами 81-а ячейка. На начало игры некоторые ячейки уже заполненны и их нельзя изменять. Ваша задача - заполнить все ячейки цифрами от 1 до 9 так, чтобы в каждой строке, столбце и маленьком квадрате цифры не повторялись. Удачи!!!", MsgBoxStyle.Information, "Правила игры")
    End Sub
    ''' <summary>
    ''' Clicking the form background or PictureBox3 dismisses the number pad without writing a
    ''' digit.
    ''' </summary>
    Private Sub Form1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Panel1.Visible = False

    End Sub
    ''' <summary>
    ''' Form2 is shown on every close, whether the player won or closed the window.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Form2.Show()

    End Sub

    ''' <summary>
    ''' Shows a long background text about the puzzle's history.
    ''' </summary>
    Private Sub ДополнительноToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ДополнительноToolStripMenuItem.Click
        MsgBox("Родиной шахмат считается Индия, родиной футбола – Англия. У игры судоку (sudoku), быстро распространившейся по всему миру, родины как таковой нет.Прообразом судоку можно считать головоломку 'Магический квадрат', которая появилась Китае 2000 лет назад. Игра представляет собой квадрат размером 3х3 клетки. В каждую клетку помещается одно число от 1 до 9 причем так, чтобы сумма чисел в любом столбце, строке и по диагонали равнялась 15.История судоку как игры восходит к имени знаменитого швейцарского математика, механика и физика Леонарда Эйлера (1707 – 1783). В бумагах его архива, датированных 17 октября 1776 года, содержатся записи о том, как образовать магический квадрат с определенным числом ячеек, особенно 9, 16, 25 и 36. В другом документе, озаглавленном «Научное исследование новых разновидностей магического квадрата» Эйлер помещал в клетки латинские буквы (Латинский квадрат), позже он заполнил клетки греческими буквами и называл квадрат греко-латинским. Исследуя различные варианты магического квадрата, Эйлер обратил внимание на проблему комбинации символов таким образом, чтобы не один из них не повторялся ни в одной строке и ни в одном столбце.В современном виде головоломки судоку впервые были опубликованы в 1979 году в журнале Word Games magazine. Автором головоломки был Гарвард Гарис. Он использовал принцип латинского квадрата Эйлера, применил его в матрице размерностью 9х9 и добавил дополнительные ограничения, цифры не должны повторяться и во внутренних квадратах 3х3.Таким, образом, идея судоку пришла не из Японии, как думают многие, однако название игры действительно японское. В Японии эта головоломка была опубликована компанией Nicoly Inc., крупным издателем сборников различных головоломок, в газете Monthly Nicolist в апреле 1984 года под заголовком «Число может использоваться только один раз». Название головоломке дал руководитель Nicoli - Кaji Maki. В названии Sudocu Su обозначает число, а doku – единственное. 12 ноября 2004 года газета The Times впервые на своих страницах опубликовала головоломку судоку. Эта публикация стала сенсацией, головоломка быстро распространилась по всей Британии, Австралии, Новой Зеландии; приобрела популярность и в США.", MsgBoxStyle.Information, "Головоломка")

    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Panel1.Visible = False
    End Sub

End Class
