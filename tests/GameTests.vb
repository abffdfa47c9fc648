<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The jobs of the main window, driven through MRMain as the program joins it. The board is read
' back through the game file that Save_Game writes.
Public Class GameTests
    ''' <summary>
    ''' xUnit builds a new GameTests for every test, so each test drives its own fresh MRMain and
    ''' its own board.
    ''' </summary>
    Private ReadOnly Game As New MRMain
    Private ReadOnly ProgramFolder As String = Path.GetDirectoryName(GetType(MRMain).Assembly.Location)

    Public Sub New()
        ' Runs before every test and fills List_Files from the images folder; the picture test
        ' depends on this when it runs it again after adding a file.
        Game.Get_files_images()
    End Sub

    ''' <summary>
    ''' Returns the game as Save_Game writes it: a header line, a "Size: n" line, a "Moves: m" line,
    ''' an "Image: path" line, and then one line per board row. The temporary file is deleted after
    ''' it is read.
    ''' </summary>
    Private Function Saved() As String()
        Dim f As String = Path.GetTempFileName()
        Game.Save_Game(f)
        Saved = File.ReadAllLines(f)
        File.Delete(f)
    End Function

    Private Function Board() As String()
        ' Skips the four header lines, so each element is one row of "|"-separated cell numbers.
        Return Saved().Skip(4).ToArray()
    End Function

    <Fact>
    Public Sub Start_reads_the_images_makes_the_score_file_and_deals_a_5x5_game()
        ' Deleting the Score file makes Create_Score write a fresh one, so Get_Score finds exactly
        ' eight sizes.
        File.Delete(Path.Combine(ProgramFolder, "Score"))
        MRScore.Create_Score()
        Assert.True(MRScore.Get_Score(Game.L_Score))
        Game.new_Game(5)

        Assert.Contains("blank.jpg", Game.List_Files.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal("Image: " & Path.Combine(ProgramFolder, "images", "blank.jpg"), Game.L_image.Text)
        Assert.Equal(8, Game.L_Score.Items.Count)
        Dim lines = Saved()
        Assert.Equal({"CALVINEX CrossPuzzle 1.0", "Size: 5", "Moves: 0", Game.L_image.Text}, lines.Take(4))
        ' A 5x5 game saves exactly five row lines after the header.
        Assert.Equal(5, lines.Length - 4)
        Assert.False(Game.Check_win())
    End Sub

    <Fact>
    Public Sub New_game_deals_every_cell_once_for_the_smallest_and_largest_board()
        For Each n In {3, 10}
            Game.new_Game(n)
            ' Flattening every row and sorting it must give exactly 1 to n*n, so no cell is
            ' missing or dealt twice.
            Dim cells = Board().SelectMany(Function(l) l.Split("|"c)).Select(Function(c) CInt(c))
            Assert.Equal(Enumerable.Range(1, n * n), cells.OrderBy(Function(c) c))
            Assert.Equal("Moves: 0", Game.l_moves.Text)
        Next
    End Sub

    <Fact>
    Public Sub Moves_shift_one_row_or_column_cyclically_and_other_codes_change_nothing()
        Game.new_Game(3)
        ' Reset_Square puts the cells in order, 1|2|3 / 4|5|6 / 7|8|9, so each shift below can be
        ' traced by hand.
        Game.Reset_Square()
        ' The arguments are the code, then a column, then a row. Code 1 rotates the row left and
        ' code 2 rotates it right, so 4|5|6 becomes 6|4|5. Code 3 rotates the column up, so column
        ' 2 (1,5,9) becomes 5,9,1. Code 4 rotates it down, so column 0 (2,6,7) becomes 7,2,6. Code
        ' 5 leaves the board unchanged.
        Game.MovePieces(1, 0, 0)
        Assert.Equal({"2|3|1", "4|5|6", "7|8|9"}, Board())
        Game.MovePieces(2, 0, 1)
        Assert.Equal({"2|3|1", "6|4|5", "7|8|9"}, Board())
        Game.MovePieces(3, 2, 0)
        Assert.Equal({"2|3|5", "6|4|9", "7|8|1"}, Board())
        Game.MovePieces(4, 0, 0)
        Assert.Equal({"7|3|5", "2|4|9", "6|8|1"}, Board())
        Game.MovePieces(5, 1, 1)
        Assert.Equal({"7|3|5", "2|4|9", "6|8|1"}, Board())
    End Sub

    <Fact>
    Public Sub A_click_inside_an_arrow_zone_moves_and_counts_but_one_on_its_edge_does_not()
        Game.new_Game(3)
        Dim before = Board()
        ' A click at 5 lies on the zone's edge and is ignored. A click at 10 falls inside the
        ' zone, so the game counts one move and row 0 rotates left, as code 1 does.
        Game.MR_Check_Pos(5, 30, 5, 25, 20, 80, 1, 0, 0)
        Assert.Equal("Moves: 0", Saved()(2))
        Assert.Equal(before, Board())
        Game.MR_Check_Pos(10, 30, 5, 25, 20, 80, 1, 0, 0)
        Assert.Equal("Moves: 1", Saved()(2))
        Assert.Equal(before(0).Split("|"c).Skip(1).Concat({before(0).Split("|"c)(0)}), Board()(0).Split("|"c))
    End Sub

    <Fact>
    Public Sub Only_the_whole_picture_is_a_win()
        Game.new_Game(4)
        Game.Reset_Square()
        Assert.True(Game.Check_win())
        ' Rotating column 3 down and then up again restores the ordered board, so the game is won
        ' again.
        Game.MovePieces(4, 3, 0)
        Assert.False(Game.Check_win())
        Game.MovePieces(3, 3, 0)
        Assert.True(Game.Check_win())
    End Sub

    <Fact>
    Public Sub Show_Borders_toggles_the_check_mark_and_the_cell_borders()
        Game.new_Game(3)
        ' With borders on, this pixel lies on a black cell border. Toggling the borders redraws it
        ' white.
        Assert.Equal(Color.Black.ToArgb(), CType(Game.Pic_Game.Image, Bitmap).GetPixel(26, 40).ToArgb())
        Game.MRGame_Borders.PerformClick()
        Assert.False(Game.MRGame_Borders.Checked)
        Assert.Equal(Color.White.ToArgb(), CType(Game.Pic_Game.Image, Bitmap).GetPixel(26, 40).ToArgb())
    End Sub

    <Fact>
    Public Sub A_saved_game_loads_back_with_its_size_moves_picture_and_cells()
        Dim f As String = Path.GetTempFileName()
        Game.new_Game(4)
        Game.MovePieces(2, 0, 1)
        Game.Save_Game(f)
        Game.new_Game(7)
        ' Clearing the label means the load itself has to restore the picture path. The comparison
        ' then proves that size, moves, picture and cells all round-trip.
        Game.L_image.Text = "Image:"
        Game.Load_Game(f)
        Assert.Equal(File.ReadAllLines(f), Saved())
        File.Delete(f)
    End Sub

    <Fact>
    Public Sub A_picked_standard_picture_is_previewed_and_Set_Background_deals_the_board_from_it()
        Dim picture As String = Path.Combine(ProgramFolder, "images", "picked.jpg")
        Using b As New Bitmap(60, 40)
            ' Writes a real 60x40 JPEG into the images folder so that Get_files_images lists it.
            b.Save(picture, Imaging.ImageFormat.Jpeg)
        End Using
        Try
            Game.Get_files_images()
            Game.new_Game(3)
            ' Reading Handle creates the native list view, so setting Selected runs the selection
            ' handling.
            Dim unused = Game.List_Files.Handle
            Game.List_Files.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "picked.jpg").Selected = True
            Assert.Equal("Image: " & picture, Game.L_image.Text)
            Assert.Equal(New Size(60, 40), Game.Pic_Sample.Image.Size)
            ' Selecting a picture only previews it; the saved game keeps blank.jpg until Set
            ' Background is clicked.
            Assert.Equal("Image: " & Path.Combine(ProgramFolder, "images", "blank.jpg"), Saved()(3))
            ' The Set Background handler is private, so it is invoked through reflection with no
            ' sender.
            GetType(MRMain).GetMethod("b_background_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Game, {Nothing, EventArgs.Empty})
            Assert.Equal("Image: " & picture, Saved()(3))
            Assert.Equal(New Size(60, 40), Game.Pic_buf.Image.Size)
            Assert.Equal(New Size(110, 90), Game.Pic_Game.Image.Size)
        Finally
            File.Delete(picture)
        End Try
    End Sub
End Class
