<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MRMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MRMenu = New System.Windows.Forms.MainMenu
        Me.MRMenu_Game = New System.Windows.Forms.MenuItem
        Me.M_Game_New = New System.Windows.Forms.MenuItem
        Me.M_Games_3x3 = New System.Windows.Forms.MenuItem
        Me.M_Games_4x4 = New System.Windows.Forms.MenuItem
        Me.M_Games_5x5 = New System.Windows.Forms.MenuItem
        Me.M_Games_6x6 = New System.Windows.Forms.MenuItem
        Me.M_Games_7x7 = New System.Windows.Forms.MenuItem
        Me.M_Games_8x8 = New System.Windows.Forms.MenuItem
        Me.M_Games_9x9 = New System.Windows.Forms.MenuItem
        Me.M_Games_10x10 = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MRGame_Borders = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.M_Game_Load = New System.Windows.Forms.MenuItem
        Me.M_Game_Save = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MRMenu_Exit = New System.Windows.Forms.MenuItem
        Me.MR_Info = New System.Windows.Forms.MenuItem
        Me.MR_License = New System.Windows.Forms.MenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.t1 = New System.Windows.Forms.TabPage
        Me.Bwin = New System.Windows.Forms.Button
        Me.l_moves = New System.Windows.Forms.Label
        Me.Pic_Game = New System.Windows.Forms.PictureBox
        Me.t2 = New System.Windows.Forms.TabPage
        Me.Pic_buf = New System.Windows.Forms.PictureBox
        Me.t3 = New System.Windows.Forms.TabPage
        Me.L_Score = New System.Windows.Forms.ListView
        Me.c1 = New System.Windows.Forms.ColumnHeader
        Me.c2 = New System.Windows.Forms.ColumnHeader
        Me.c3 = New System.Windows.Forms.ColumnHeader
        Me.t4 = New System.Windows.Forms.TabPage
        Me.b_y_img = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.L_image = New System.Windows.Forms.Label
        Me.b_background = New System.Windows.Forms.Button
        Me.List_Files = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.Pic_Sample = New System.Windows.Forms.PictureBox
        Me.MROpen1 = New System.Windows.Forms.OpenFileDialog
        Me.MRSave1 = New System.Windows.Forms.SaveFileDialog
        Me.TabControl1.SuspendLayout()
        Me.t1.SuspendLayout()
        Me.t2.SuspendLayout()
        Me.t3.SuspendLayout()
        Me.t4.SuspendLayout()
        Me.SuspendLayout()
        '
        'MRMenu
        '
        Me.MRMenu.MenuItems.Add(Me.MRMenu_Game)
        Me.MRMenu.MenuItems.Add(Me.MR_Info)
        '
        'MRMenu_Game
        '
        Me.MRMenu_Game.MenuItems.Add(Me.M_Game_New)
        Me.MRMenu_Game.MenuItems.Add(Me.MenuItem1)
        Me.MRMenu_Game.MenuItems.Add(Me.MRGame_Borders)
        Me.MRMenu_Game.MenuItems.Add(Me.MenuItem3)
        Me.MRMenu_Game.MenuItems.Add(Me.M_Game_Load)
        Me.MRMenu_Game.MenuItems.Add(Me.M_Game_Save)
        Me.MRMenu_Game.MenuItems.Add(Me.MenuItem2)
        Me.MRMenu_Game.MenuItems.Add(Me.MRMenu_Exit)
        Me.MRMenu_Game.Text = "Game"
        '
        'M_Game_New
        '
        Me.M_Game_New.MenuItems.Add(Me.M_Games_3x3)
        Me.M_Game_New.MenuItems.Add(Me.M_Games_4x4)
        Me.M_Game_New.MenuItems.Add(Me.M_Games_5x5)
        Me.M_Game_New.MenuItems.Add(Me.M_Games_6x6)
        Me.M_Game_New.MenuItems.Add(Me.M_Games_7x7)
        Me.M_Game_New.MenuItems.Add(Me.M_Games_8x8)
        Me.M_Game_New.MenuItems.Add(Me.M_Games_9x9)
        Me.M_Game_New.MenuItems.Add(Me.M_Games_10x10)
        Me.M_Game_New.Text = "New Game"
        '
        'M_Games_3x3
        '
        Me.M_Games_3x3.Text = "3 x 3"
        '
        'M_Games_4x4
        '
        Me.M_Games_4x4.Text = "4 x 4"
        '
        'M_Games_5x5
        '
        Me.M_Games_5x5.Text = "5 x 5"
        '
        'M_Games_6x6
        '
        Me.M_Games_6x6.Text = "6 x 6"
        '
        'M_Games_7x7
        '
        Me.M_Games_7x7.Text = "7 x 7"
        '
        'M_Games_8x8
        '
        Me.M_Games_8x8.Text = "8 x 8"
        '
        'M_Games_9x9
        '
        Me.M_Games_9x9.Text = "9 x 9"
        '
        'M_Games_10x10
        '
        Me.M_Games_10x10.Text = "10 x 10"
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "-"
        '
        'MRGame_Borders
        '
        Me.MRGame_Borders.Checked = True
        Me.MRGame_Borders.Text = "Show Borders"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "-"
        '
        'M_Game_Load
        '
        Me.M_Game_Load.Text = "Load Game"
        '
        'M_Game_Save
        '
        Me.M_Game_Save.Text = "Save Game"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "-"
        '
        'MRMenu_Exit
        '
        Me.MRMenu_Exit.Text = "Exit"
        '
        'MR_Info
        '
        Me.MR_Info.MenuItems.Add(Me.MR_License)
        Me.MR_Info.Text = "Info"
        '
        'MR_License
        '
        Me.MR_License.Text = "License"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.t1)
        Me.TabControl1.Controls.Add(Me.t2)
        Me.TabControl1.Controls.Add(Me.t3)
        Me.TabControl1.Controls.Add(Me.t4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 268)
        Me.TabControl1.TabIndex = 7
        '
        't1
        '
        Me.t1.Controls.Add(Me.Bwin)
        Me.t1.Controls.Add(Me.l_moves)
        Me.t1.Controls.Add(Me.Pic_Game)
        Me.t1.Location = New System.Drawing.Point(0, 0)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(240, 245)
        Me.t1.Text = "Game"
        '
        'Bwin
        '
        Me.Bwin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Bwin.Location = New System.Drawing.Point(211, 3)
        Me.Bwin.Name = "Bwin"
        Me.Bwin.Size = New System.Drawing.Size(27, 18)
        Me.Bwin.TabIndex = 6
        Me.Bwin.Text = "Win"
        Me.Bwin.Visible = False
        '
        'l_moves
        '
        Me.l_moves.Location = New System.Drawing.Point(3, 3)
        Me.l_moves.Name = "l_moves"
        Me.l_moves.Size = New System.Drawing.Size(79, 18)
        Me.l_moves.Text = "Moves: 0"
        '
        'Pic_Game
        '
        Me.Pic_Game.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Pic_Game.Location = New System.Drawing.Point(0, 24)
        Me.Pic_Game.Name = "Pic_Game"
        Me.Pic_Game.Size = New System.Drawing.Size(240, 221)
        Me.Pic_Game.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        't2
        '
        Me.t2.Controls.Add(Me.Pic_buf)
        Me.t2.Location = New System.Drawing.Point(0, 0)
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(240, 245)
        Me.t2.Text = "Solution"
        '
        'Pic_buf
        '
        Me.Pic_buf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pic_buf.Location = New System.Drawing.Point(0, 0)
        Me.Pic_buf.Name = "Pic_buf"
        Me.Pic_buf.Size = New System.Drawing.Size(240, 245)
        Me.Pic_buf.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        't3
        '
        Me.t3.Controls.Add(Me.L_Score)
        Me.t3.Location = New System.Drawing.Point(0, 0)
        Me.t3.Name = "t3"
        Me.t3.Size = New System.Drawing.Size(232, 242)
        Me.t3.Text = "Score"
        '
        'L_Score
        '
        Me.L_Score.Columns.Add(Me.c1)
        Me.L_Score.Columns.Add(Me.c2)
        Me.L_Score.Columns.Add(Me.c3)
        Me.L_Score.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L_Score.Location = New System.Drawing.Point(0, 0)
        Me.L_Score.Name = "L_Score"
        Me.L_Score.Size = New System.Drawing.Size(232, 242)
        Me.L_Score.TabIndex = 2
        Me.L_Score.View = System.Windows.Forms.View.Details
        '
        'c1
        '
        Me.c1.Text = "Square"
        Me.c1.Width = 76
        '
        'c2
        '
        Me.c2.Text = "Moves"
        Me.c2.Width = 69
        '
        'c3
        '
        Me.c3.Text = "Date"
        Me.c3.Width = 69
        '
        't4
        '
        Me.t4.Controls.Add(Me.b_y_img)
        Me.t4.Controls.Add(Me.Label1)
        Me.t4.Controls.Add(Me.L_image)
        Me.t4.Controls.Add(Me.b_background)
        Me.t4.Controls.Add(Me.List_Files)
        Me.t4.Controls.Add(Me.Pic_Sample)
        Me.t4.Location = New System.Drawing.Point(0, 0)
        Me.t4.Name = "t4"
        Me.t4.Size = New System.Drawing.Size(240, 245)
        Me.t4.Text = "CALVINEX Images"
        '
        'b_y_img
        '
        Me.b_y_img.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.b_y_img.Location = New System.Drawing.Point(4, 203)
        Me.b_y_img.Name = "b_y_img"
        Me.b_y_img.Size = New System.Drawing.Size(112, 25)
        Me.b_y_img.TabIndex = 9
        Me.b_y_img.Text = "Load your Image"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(3, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 15)
        Me.Label1.Text = "Standard Images"
        '
        'L_image
        '
        Me.L_image.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_image.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.L_image.Location = New System.Drawing.Point(2, 162)
        Me.L_image.Name = "L_image"
        Me.L_image.Size = New System.Drawing.Size(234, 29)
        Me.L_image.Text = "Image:"
        '
        'b_background
        '
        Me.b_background.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.b_background.Location = New System.Drawing.Point(125, 124)
        Me.b_background.Name = "b_background"
        Me.b_background.Size = New System.Drawing.Size(112, 25)
        Me.b_background.TabIndex = 5
        Me.b_background.Text = "Set Background"
        '
        'List_Files
        '
        Me.List_Files.Columns.Add(Me.ColumnHeader1)
        Me.List_Files.Location = New System.Drawing.Point(124, 22)
        Me.List_Files.Name = "List_Files"
        Me.List_Files.Size = New System.Drawing.Size(113, 99)
        Me.List_Files.TabIndex = 3
        Me.List_Files.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "FileName"
        Me.ColumnHeader1.Width = 87
        '
        'Pic_Sample
        '
        Me.Pic_Sample.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Pic_Sample.Location = New System.Drawing.Point(3, 22)
        Me.Pic_Sample.Name = "Pic_Sample"
        Me.Pic_Sample.Size = New System.Drawing.Size(120, 127)
        Me.Pic_Sample.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'MRSave1
        '
        Me.MRSave1.Filter = "*.MRCP|*.MRCP"
        '
        'MRMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.TabControl1)
        Me.Menu = Me.MRMenu
        Me.Name = "MRMain"
        Me.TabControl1.ResumeLayout(False)
        Me.t1.ResumeLayout(False)
        Me.t2.ResumeLayout(False)
        Me.t3.ResumeLayout(False)
        Me.t4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private MRMenu As System.Windows.Forms.MainMenu
    Friend WithEvents MRMenu_Game As System.Windows.Forms.MenuItem
    Friend WithEvents MRMenu_Exit As System.Windows.Forms.MenuItem
    Friend WithEvents MR_Info As System.Windows.Forms.MenuItem
    Friend WithEvents MR_License As System.Windows.Forms.MenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents t1 As System.Windows.Forms.TabPage
    Friend WithEvents Pic_Game As System.Windows.Forms.PictureBox
    Friend WithEvents t2 As System.Windows.Forms.TabPage
    Friend WithEvents Pic_buf As System.Windows.Forms.PictureBox
    Friend WithEvents t3 As System.Windows.Forms.TabPage
    Friend WithEvents L_Score As System.Windows.Forms.ListView
    Friend WithEvents c1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents c2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents c3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents t4 As System.Windows.Forms.TabPage
    Friend WithEvents b_background As System.Windows.Forms.Button
    Friend WithEvents List_Files As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Pic_Sample As System.Windows.Forms.PictureBox
    Friend WithEvents M_Game_New As System.Windows.Forms.MenuItem
    Friend WithEvents M_Games_3x3 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Games_4x4 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Games_5x5 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Games_6x6 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Games_7x7 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Games_8x8 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Games_9x9 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Games_10x10 As System.Windows.Forms.MenuItem
    Friend WithEvents MROpen1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MRSave1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents l_moves As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Game_Load As System.Windows.Forms.MenuItem
    Friend WithEvents M_Game_Save As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Bwin As System.Windows.Forms.Button
    Friend WithEvents MRGame_Borders As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents L_image As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents b_y_img As System.Windows.Forms.Button
End Class
