Imports System.IO
Public Class MRMain
    Dim Game_OBJ As Graphics
    Dim SQ_Size As Integer                  'Square dimensión
    Dim SQ(9, 9) As Integer                 'Square cross data
    Dim XQ, YQ As Integer                   'Current dimension
    Dim MovesX As Integer                   'Moves of the current game
    Dim Image_in_use As String = "Image:"   'Picture of the current game, as Save_Game writes it

    Private Sub MRMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "CALVINEX CrossPuzzle"
        ' Everything else waits for the license check. If it fails, no game is started.
        If MRLicense.Lic_Check(True, Me.Text) Then
            Get_files_images()                  'Get the images in the directory
            MRScore.Create_Score()              'Creates/check the existence of the score file.
            MRScore.Get_Score(L_Score)          'Get the score in the L_score listview
            new_Game(5)                         'Start a new game
            Draw_all_Cell()                     'Draw to screen all buffer
        End If

    End Sub

    Private Sub MRMenu_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MRMenu_Exit.Click
        Application.Exit()                                      'Close the aplication
    End Sub

    Private Sub MR_License_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MR_License.Click
        Dim L_aux As MRLicense_Frm
        Dim cre_vector As Integer
        cre_vector = MRLicense.Check_shareware()
        ' Check_shareware returns -1 when the software is already activated.
        If cre_vector = -1 Then                             'A version is already activated
            MsgBox("Software activated!!", MsgBoxStyle.Information, Me.Text)
        Else
            L_aux = New MRLicense_Frm       'Load the licence form
            L_aux.ShowDialog()
            MRLicense.Lic_Check(True, Me.Text)
        End If

    End Sub


    Public Sub Reset_Square()
        'Resets the square with the default order values

        Dim i As Integer
        i = 0
        For y = 0 To SQ_Size
            For x = 0 To SQ_Size

                i += 1
                SQ(x, y) = i

            Next
        Next
        XQ = SQ_Size
        YQ = SQ_Size
    End Sub

    Public Sub Draw_all_Cell()
        'Draw the complete square.

        Dim x_col As Integer
        Dim X_frame, Y_frame As Single
        Dim Curr_size As Rectangle
        Dim x, y As Integer
        Dim xf, yf As Integer
        Dim borders As Boolean                                      'Save the draw of the borders.
        Dim Rvar As Integer

        borders = MRGame_Borders.Checked
        If Check_win() Then borders = False                         'If you win, don't draw borders
        'Set the default dimensions.
        X_frame = (Pic_buf.Image.Width / (SQ_Size + 1))             'Calculate the size of cells
        Y_frame = (Pic_buf.Image.Height / (SQ_Size + 1))
        'Clear the screen
        Game_OBJ.Clear(Color.White)
        Draw_Arrows()                                               'Draw arrows in the screen.
        'Draw the background
        For yf = 0 To SQ_Size
            For xf = 0 To SQ_Size

                x = SQ(xf, yf)
                x = x - 1
                ' A cell value n holds the source tile at row (n-1) \ N and column (n-1) Mod N,
                ' where N = SQ_Size + 1. Example for a 4 x 4 board: 10 gives row 2, column 1.
                y = Int(x / (SQ_Size + 1))
                x_col = x Mod (SQ_Size + 1)
                ' The source rectangle is one pixel larger than a cell to cover gaps left by
                ' rounding.
                Curr_size = New Rectangle(x_col * X_frame, y * Y_frame, X_frame + 1, Y_frame + 1)
                ' The board is drawn 25 px in from the edge, which leaves room for the arrows
                ' around it.
                Game_OBJ.DrawImage(Pic_buf.Image, 25 + (xf * X_frame), 25 + (yf * Y_frame), Curr_size, GraphicsUnit.Pixel)

                'Draw border in the screen.
                If borders Then
                    Game_OBJ.DrawRectangle(Pens.White, 25 + (xf * X_frame), 25 + (yf * Y_frame), X_frame + 1, Y_frame + 1)
                    Game_OBJ.DrawRectangle(Pens.Black, 26 + (xf * X_frame), 26 + (yf * Y_frame), X_frame - 1, Y_frame - 1)
                End If

            Next
        Next

        Pic_Game.Invalidate()                       'Draw the buffer in the picturebox

        'Title
        If MovesX >= 0 Then l_moves.Text = "Moves: " & MovesX 'If the movements are -1 is because you win 

        'If you win save the score.
        If Check_win() And MovesX > 0 Then
            Rvar = MovesX
            ' MovesX is set to -1 before the score is saved, so a later redraw (each Activated
            ' event draws again) cannot record the same win twice. -1 also tells MouseDown that
            ' the game is over.
            MovesX = -1
            MRSave_Score(Rvar)
        End If
    End Sub

    Public Sub Draw_Arrows()
        'Draw an arrow at both ends of every row and column, in the zones where MouseDown looks for clicks.
        Dim W_p, H_p, i, xq, yq As Integer
        Dim Arrow_brush As Brush = Brushes.DarkBlue

        W_p = Pic_buf.Image.Width / (SQ_Size + 1)           'Calculate the width of the squares
        H_p = Pic_buf.Image.Height / (SQ_Size + 1)          'Calculate the height of the squares
        For i = 0 To SQ_Size
            yq = 25 + (H_p * i)
            xq = 25 + (W_p * i)
            'left and right arrows
            Game_OBJ.FillPolygon(Arrow_brush, New Point() {New Point(5, yq + H_p \ 2), New Point(25, yq + 2), New Point(25, yq + H_p - 2)})
            Game_OBJ.FillPolygon(Arrow_brush, New Point() {New Point(Pic_Game.Image.Width - 5, yq + H_p \ 2), New Point(Pic_Game.Image.Width - 25, yq + 2), New Point(Pic_Game.Image.Width - 25, yq + H_p - 2)})
            'up and down arrows
            Game_OBJ.FillPolygon(Arrow_brush, New Point() {New Point(xq + W_p \ 2, 5), New Point(xq + 2, 25), New Point(xq + W_p - 2, 25)})
            Game_OBJ.FillPolygon(Arrow_brush, New Point() {New Point(xq + W_p \ 2, Pic_Game.Image.Height - 5), New Point(xq + 2, Pic_Game.Image.Height - 25), New Point(xq + W_p - 2, Pic_Game.Image.Height - 25)})
        Next i
    End Sub

    Private Sub Pic_Game_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_Game.MouseDown
        Dim W_p, H_p, i, xq, yq As Integer
        Dim x, y As Integer

        If MovesX = -1 Then 'If you win, if you start a new game
            If MessageBox.Show("Do you want to play a new game?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                ' SQ_Size + 1 restarts the game with the same number of tiles.
                new_Game(SQ_Size + 1)
            End If
        Else
            ' Pic_Game stretches its image, so the click is scaled from control pixels to image
            ' pixels. Example: a 450 px wide image in a 240 px box, a click at X=120 maps to 225.
            x = Pic_Game.Image.Width / Pic_Game.Width * e.X 'calculate de X value in the image.
            y = Pic_Game.Image.Height / Pic_Game.Height * e.Y   'calculate de y value in the image.
            W_p = Pic_buf.Image.Width / (SQ_Size + 1)           'Calculate the width of the squares
            H_p = Pic_buf.Image.Height / (SQ_Size + 1)          'Calculate the height of the squares
            For i = 0 To SQ_Size
                'left arrow
                xq = 5
                ' Each arrow zone is a 20 px strip beside its row or column. Row i starts at 25 +
                ' H_p * i.
                yq = 25 + (H_p * i)
                MR_Check_Pos(x, y, xq, yq, 20, H_p, 1, 0, i)
                'right arrow
                xq = Pic_Game.Image.Width - 25
                yq = 25 + (H_p * i)
                MR_Check_Pos(x, y, xq, yq, 20, H_p, 2, 0, i)
                'up arrow
                xq = 25 + (W_p * i)
                yq = 5
                MR_Check_Pos(x, y, xq, yq, W_p, 20, 3, i, 0)
                'down arrow
                xq = 25 + (W_p * i)
                yq = Pic_Game.Image.Height - 25
                MR_Check_Pos(x, y, xq, yq, W_p, 20, 4, i, 0)
            Next i

            Draw_all_Cell()             'Draw all the game.

        End If
    End Sub

    Public Sub MR_Check_Pos(ByVal xp As Integer, ByVal yp As Integer, ByVal x1 As Integer, ByVal y1 As Integer, ByVal w1 As Integer, ByVal h1 As Integer, ByVal D1 As Integer, ByVal xo As Integer, ByVal yo As Integer)
        ' The bounds are strict, so a click exactly on a zone edge does not count as a move.
        If (xp > x1 And xp < x1 + w1) AndAlso (yp > y1 And yp < y1 + h1) Then     'If you click arrows
            MovesX += 1                         'Add 1 move
            MovePieces(D1, xo, yo)                'Move the pieces
        End If

    End Sub

    ''' <summary>
    ''' Shifts one row or column cyclically by one cell. Codes: 1 left, 2 right, 3 up, 4 down. Rows
    ''' use only yo and columns use only xo, and any other code changes nothing. Example: row 1|2|3
    ''' shifted left becomes 2|3|1.
    ''' </summary>
    Public Sub MovePieces(ByVal d1 As Integer, ByVal xo As Integer, ByVal yo As Integer)
        Dim xnew, y As Integer
        If d1 = 1 Then
            'left
            xnew = SQ(0, yo)
            For y = 1 To SQ_Size
                SQ(y - 1, yo) = SQ(y, yo)
            Next
            SQ(SQ_Size, yo) = xnew
        End If

        If d1 = 2 Then
            xnew = SQ(SQ_Size, yo)
            For y = SQ_Size To 1 Step -1
                SQ(y, yo) = SQ(y - 1, yo)
            Next
            SQ(0, yo) = xnew
        End If

        If d1 = 3 Then
            xnew = SQ(xo, 0)
            For y = 1 To SQ_Size
                SQ(xo, y - 1) = SQ(xo, y)
            Next
            SQ(xo, SQ_Size) = xnew
        End If
        If d1 = 4 Then
            xnew = SQ(xo, SQ_Size)
            For y = SQ_Size To 1 Step -1
                SQ(xo, y) = SQ(xo, y - 1)
            Next
            SQ(xo, 0) = xnew
        End If
    End Sub

    Public Function Check_win() As Boolean
        Dim i As Integer
        Dim x, y As Integer
        Dim cw As Boolean

        i = 0
        ' The result is true only if every cell holds its row-major number from 1 to N * N.
        cw = True
        For y = 0 To SQ_Size
            For x = 0 To SQ_Size

                i += 1
                If SQ(x, y) <> i Then
                    cw = False
                End If

            Next
        Next
        Check_win = cw

    End Function

    Private Sub MRMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' If the license check fails at load, no game image exists, so drawing is skipped.
        If Not Pic_Game.Image Is Nothing Then
            Draw_all_Cell()
        End If
    End Sub

    Public Sub Reset_game_image()
        'Reset the picture buffer

        Dim Old_image As Image = Pic_Game.Image
        Pic_Game.Image = New Bitmap(Pic_buf.Image.Width + 50, Pic_buf.Image.Height + 50)
        If Game_OBJ IsNot Nothing Then Game_OBJ.Dispose()       'Release the previous canvas
        If Old_image IsNot Nothing Then Old_image.Dispose()
        Game_OBJ = Graphics.FromImage(Pic_Game.Image)           'Get the different object

    End Sub

    Public Sub new_Game(ByVal tiles As Integer)
        'Processes to start a new game

        Reset_game_image()          'Clear the image
        ' SQ_Size is the highest index, so 3 to 10 tiles give 2 to 9, and these fit the 10 x 10
        ' array.
        SQ_Size = tiles - 1         'Size in the application uses the upper limit
        Reset_Square()              'Put the numbers in order
        Scamble()                   'Scamble the numbers
        Draw_all_Cell()             'Draw in the sreen
        MovesX = 0                  'Reset the moves
        ' This second draw is needed to show "Moves: 0", because the label is only written inside
        ' Draw_all_Cell.
        Draw_all_Cell()             'Draw the caption
    End Sub


    Private Sub M_Games_3x3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Games_3x3.Click
        new_Game(3)
    End Sub

    Private Sub M_Games_4x4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Games_4x4.Click
        new_Game(4)
    End Sub

    Private Sub M_Games_5x5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Games_5x5.Click
        new_Game(5)
    End Sub

    Private Sub M_Games_6x6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Games_6x6.Click
        new_Game(6)
    End Sub

    Private Sub M_Games_7x7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Games_7x7.Click
        new_Game(7)
    End Sub

    Private Sub M_Games_8x8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Games_8x8.Click
        new_Game(8)
    End Sub

    Private Sub M_Games_9x9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Games_9x9.Click
        new_Game(9)
    End Sub

    Private Sub M_Games_10x10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Games_10x10.Click
        new_Game(10)
    End Sub
    Public Sub MRSave_Score(ByVal moves As Integer)
        Dim i As Integer
        Dim y As Integer = 0
        Dim xt, SQ_Size1 As String
        Dim Zl As Integer
        Dim moves_save As Boolean

        Zl = SQ_Size + 1
        moves_save = False
        For i = 0 To L_Score.Items.Count - 1
            xt = L_Score.Items(i).Text
            SQ_Size1 = Zl & "x" & Zl
            ' Rows are matched by their "NxN" text. If no row matches, no message is shown and
            ' nothing is saved.
            If xt = SQ_Size1 Then
                y = Int(L_Score.Items.Item(i).SubItems(1).Text) 'Get the moves saved.
                ' Only a strictly lower count replaces the record. A tie keeps the old entry.
                If y > moves Then                               'New record
                    L_Score.Items(i).SubItems(1).Text = moves   'Save the new record
                    L_Score.Items(i).SubItems(2).Text = DateTime.Today.ToShortDateString 'Save the date
                    MsgBox("NEW RECORD!!!!! Contratulations!!! You finished in " & moves & " moves ")
                    moves_save = True                           'Save
                Else
                    MsgBox("Contratulations!!! You finished in " & moves & " moves ")
                End If
            End If
        Next
        ' The score file is rewritten only when a record changed.
        If moves_save Then
            MRScore.Save_Score(L_Score)                        'Save the score
        End If


    End Sub

    Private Sub M_Game_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Game_Save.Click
        Dim dr As DialogResult
        dr = MRSave1.ShowDialog
        If dr = DialogResult.OK Then
            Save_Game(MRSave1.FileName)                 'Save the progress of the game.
        End If

    End Sub

    Public Sub Save_Game(ByVal filename1 As String)
        Dim FileW As StreamWriter = Nothing
        Dim Line As String
        Dim x, y As Integer
        Try
            If File.Exists(filename1) Then
                File.Delete(filename1)
            End If
            FileW = New StreamWriter(filename1)
            'Save information in file.
            FileW.WriteLine("CALVINEX CrossPuzzle 1.0")                   'Type of file
            FileW.WriteLine("Size: " & SQ_Size + 1)             'Size of file.
            FileW.WriteLine("Moves: " & MovesX)                 'Moves
            FileW.WriteLine(Image_in_use)                       'Image in use

            Line = ""
            For y = 0 To SQ_Size
                For x = 0 To SQ_Size
                    If x = 0 Then
                        Line = SQ(x, y)
                    Else
                        Line = Line & "|" & SQ(x, y)
                    End If
                Next
                FileW.WriteLine(Line)               ' Write an entire row
            Next

            FileW.Close()       ' Close the file 
        Catch ex As Exception
            ' There was an error 
            ' when Trying To Save the file 
            MsgBox("Error saving file " & filename1)
        Finally
            If FileW IsNot Nothing Then FileW.Close()
        End Try
    End Sub

    Private Sub M_Game_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Game_Load.Click
        Dim dr As DialogResult
        ' The filter is set on every call because the same dialog is also used to pick images with
        ' a jpg filter.
        MROpen1.Filter = "*.MRCP|*.MRCP"
        dr = MROpen1.ShowDialog()
        If dr = DialogResult.OK Then
            Load_Game(MROpen1.FileName)                 'Load the game from the file
            Draw_all_Cell()
        End If
    End Sub

    Public Sub Load_Game(ByVal filename1 As String)
        Dim filer As StreamReader = Nothing
        Dim Line As String
        Dim x, y As Integer
        Dim xa() As String
        Try
            ' Is the file is there?
            If Not File.Exists(filename1) Then
                MsgBox("Error loading file" & filename1)
                Exit Sub
            End If
            'Create a streamreader object to read.
            filer = New StreamReader(filename1)
            Line = filer.ReadLine                   'Check the type of file
            If Line <> "CALVINEX CrossPuzzle 1.0" Then
                MsgBox("This is not a compatible file with CALVINEX Crosspuzzle 1.0")
                Exit Sub
            End If
            'Load the size of the Puzzle
            Line = filer.ReadLine
            ' Removes the six-character "Size: " prefix. The size must not exceed 10, or filling
            ' SQ leaves the array bounds.
            Line = Line.Remove(0, 6)
            SQ_Size = Line
            SQ_Size = SQ_Size - 1                               'SQ_size is the upper limit.
            'Load the number of moves
            Line = filer.ReadLine
            ' Removes "Moves: ". The value may be -1 if the game was saved after a win.
            Line = Line.Remove(0, 7)
            MovesX = Line
            Line = filer.ReadLine                               'Get the image used.
            ' A label holding only "Image:" means no picture path was saved, so the current image
            ' is kept.
            If Line.Length > 10 Then                            'If there are a background image.
                Line = Line.Remove(0, 7)
                If Not File.Exists(Line) Then
                    MsgBox("Error reading image:" & Line)
                Else
                    Pic_buf.Image = New Bitmap(Line)
                    L_image.Text = "Image: " & Line
                    Image_in_use = L_image.Text
                    Pic_Sample.Image = Pic_buf.Image.Clone
                    ' The canvas is rebuilt because its size depends on the new picture.
                    Reset_game_image()
                End If
            End If

            For y = 0 To SQ_Size
                Line = filer.ReadLine
                xa = Line.Split("|")
                For x = 0 To SQ_Size
                    SQ(x, y) = xa(x)
                Next
            Next

            filer.Close()       ' Close the file 
        Catch ex As Exception
            ' There was an error 
            ' when Trying To Load the file 
            MsgBox("Error loading file " & filename1)
        Finally
            If filer IsNot Nothing Then filer.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Puts the board in solved order. The next draw records the win if any moves were made.
    ''' </summary>
    Private Sub Bwin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bwin.Click
        Dim i As Integer
        Dim x, y As Integer

        i = 0
        For y = 0 To SQ_Size
            For x = 0 To SQ_Size

                i += 1
                SQ(x, y) = i

            Next
        Next
        Draw_all_Cell()
    End Sub

    Public Sub Get_files_images()
        Dim file_i As String
        Dim archivos() As String
        Dim archivo, dir1 As String
        Try
            'If the file is there
            dir1 = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
            dir1 = dir1 & Path.DirectorySeparatorChar & "images" & Path.DirectorySeparatorChar
            List_Files.Items.Clear()
            archivos = System.IO.Directory.GetFiles(dir1)
            For Each file_i In archivos
                ' Only the first file becomes the default picture, and only when no picture is set
                ' yet.
                If Pic_buf.Image Is Nothing Then
                    Pic_buf.Image = New Bitmap(file_i)      'Set the default image into the solution picture
                    Pic_Sample.Image = New Bitmap(file_i)   'Set the default image in the sample picture
                    L_image.Text = "Image: " & file_i
                    Image_in_use = L_image.Text
                End If
                'Adds a opion in en listview control
                archivo = file_i.Remove(0, dir1.Length)
                List_Files.Items.Add(New ListViewItem(archivo))
            Next
        Catch ex As Exception            'An error ocurred while loading a image
            MsgBox("Error reading images!!!", MsgBoxStyle.Critical, "CALVINEX CrossPuzzle")
        End Try

    End Sub

    Private Sub b_background_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_background.Click
        Dim dir1 As String
        If List_Files.SelectedIndices.Count > 0 Then
            dir1 = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
            dir1 = dir1 & Path.DirectorySeparatorChar & "images" & Path.DirectorySeparatorChar & List_Files.Items.Item(List_Files.SelectedIndices(0)).Text
            ' Only the game picture changes here. The preview and label were already set when the
            ' item was selected.
            Pic_buf.Image = New Bitmap(dir1)
            Image_in_use = "Image: " & dir1
            Reset_game_image()
            Draw_all_Cell()
        Else
            MsgBox("Select a image in the list", MsgBoxStyle.Information, "CALVINEX CrossPuzzle")
        End If
    End Sub

    Private Sub List_Files_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List_Files.SelectedIndexChanged
        Dim dir1 As String
        If List_Files.SelectedIndices.Count > 0 Then
            dir1 = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
            dir1 = dir1 & Path.DirectorySeparatorChar & "images" & Path.DirectorySeparatorChar & List_Files.Items.Item(List_Files.SelectedIndices(0)).Text
            ' Selecting an item only previews it. The game picture changes only with Set
            ' Background.
            Pic_Sample.Image = New Bitmap(dir1)
            L_image.Text = "Image: " & dir1
        End If
    End Sub

    Private Sub MRGame_Borders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MRGame_Borders.Click
        MRGame_Borders.Checked = Not MRGame_Borders.Checked
        Draw_all_Cell()
    End Sub

    Public Sub Scamble()
        'Scramble the cross hashtable
        Dim i As Integer
        Dim x, y As Integer
        Dim direction As Single
        Dim xa, ya As Integer
        Dim Valor As Integer

        ' The board is reset to solved order first, so the scramble does not depend on the
        ' previous board.
        x = 0                               'Initial value in the square
        Valor = 1
        'Restore the initial hashtable value
        For y = 0 To SQ_Size    'y coordenate
            For x = 0 To SQ_Size    'x coordenate
                SQ(x, y) = Valor
                Valor = Valor + 1
            Next
        Next
        'Scramble
        For i = 0 To 50
            ' The value lies in [1, 4) and is rounded to a whole direction code 1 to 4 when passed
            ' as an Integer, so 2.6 becomes 3.
            direction = Rnd() * 3 + 1                           'Get the method
            ' The product is rounded into 0 to SQ_Size, which keeps every row and column index in
            ' range.
            xa = Rnd() * SQ_Size                                'Get the x coordinate
            ya = Rnd() * SQ_Size                                'Get the y coordinate
            ' Only real row and column shifts are applied, so every scrambled board can be shifted
            ' back to the solved order.
            MovePieces(direction, xa, ya)                     'Move the pieces
        Next

        Draw_all_Cell()
    End Sub

    Private Sub b_y_img_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_y_img.Click
        Dim dr As DialogResult
        MROpen1.Filter = "*.jpg|*.jpg"
        dr = MROpen1.ShowDialog             'Get the image
        If dr = DialogResult.OK Then
            Pic_buf.Image = New Bitmap(MROpen1.FileName)
            Pic_Sample.Image = New Bitmap(MROpen1.FileName)
            L_image.Text = "Image: " & MROpen1.FileName
            Image_in_use = L_image.Text
            Reset_game_image()
            Draw_all_Cell()
        End If

    End Sub


End Class
