' Plays a drop-piece four-in-a-row game on a square board whose size is set from the menu, either
' between two people or with one person against a computer driven by a timer. GridX holds the
' board. Both mouse clicks and the computer's timer tick drop a piece into the lowest free row of
' a column, advance Turn and redraw through Draw_Grid. check_Win runs around every move, scans the
' board with WinPlace, and ends the game by setting Turn to 5, which stops both move paths. The
' computer picks its column with Check_futurewins, and Input_BoxX checks a license status from
' MRLib at startup and on every reset.
Option Strict On
Option Explicit On 
Imports System.Drawing.Imaging
Public Class MRMain

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Graphics bound to Pic_Game.Image, so all drawing lands in that bitmap; it must be disposed
    ''' and recreated whenever the image is replaced, as Restart_Game does.
    ''' </summary>
    Dim Board_Graphics As System.Drawing.Graphics
    ''' <summary>
    ''' Board cells indexed (column, row) with row 0 at the top; 0 is empty, 1 and 2 are the
    ''' players' pieces. Sized 16 by 16 so the largest 15 by 15 board fits.
    ''' </summary>
    Private GridX(15, 15) As Integer
    ''' <summary>
    ''' Active board size, always set together from one value so the board is square; loops and
    ''' GetGV use these rather than the array bounds.
    ''' </summary>
    Dim MaxX, MaxY As Integer
    ''' <summary>
    ''' 0 means no game (start picture shown), 1 or 2 is the side to move, 5 means the game has
    ''' ended; the move handlers act only while it is 1 or 2.
    ''' </summary>
    Dim Turn As Integer
    ''' <summary>
    ''' When True, player 2 is played by the timer handler and mouse clicks are ignored on its turn.
    ''' </summary>
    Dim Computer As Boolean
    ''' <summary>
    ''' Column of the most recent drop, where Draw_Grid places the turn arrow.
    ''' </summary>
    Dim Last_Drop_Column As Integer
    Private Sub M_Game_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Game_Exit.Click
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Alternates which side moves first across games started from the menu.
    ''' </summary>
    Dim whostart As Boolean
    ''' <summary>
    ''' A status of 0 shows the expiry message and the license dialog; unless the status reads -1
    ''' afterwards, the application exits and False is returned. A status other than 0 or -1 is
    ''' shown as days left, but only when b1 is True. Every other path returns True.
    ''' </summary>
    Public Function Input_BoxX(ByVal b1 As Boolean) As Boolean
        If MRLib.Input_Boox() = 0 Then
            MsgBox("Shareware period expired!!!!", MsgBoxStyle.Critical, "CALVINEX Square!!!")
            Dim frm1 As New MRLib_Frm
            frm1.ShowDialog()
            If MRLib.Input_Boox() <> -1 Then
                Application.Exit()
                Return (False)
            End If
        Else
            If MRLib.Input_Boox() <> -1 Then
                If b1 Then
                    MsgBox("Shareware version, you have " & MRLib.Input_Boox() & " days left!!!!", MsgBoxStyle.Information, "CALVINEX Square")
                End If
            End If
        End If
        Return (True)
    End Function

    ''' <summary>
    ''' A status of -1 is reported as activated; otherwise the license dialog opens and the status
    ''' is rechecked with the days-left message enabled.
    ''' </summary>
    Private Sub M_Help_License_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Help_License.Click
        If MRLib.Input_Boox() = -1 Then
            MsgBox("Software activated!!")
        Else
            Dim frm1 As New MRLib_Frm
            frm1.ShowDialog()
            Input_BoxX(True)
        End If
    End Sub
    Private Sub M_Help_Manual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Help_Manual.Click
        Dim frm1 As New Frm_Help
        frm1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Redraws the whole board whenever the form becomes active, so the bitmap is current before
    ''' any move.
    ''' </summary>
    Private Sub MRMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Draw_Grid(-1, -1, False)
    End Sub


    Private Sub MRMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setup stops when the license check fails, before any bitmap or Graphics is created.
        If Input_BoxX(True) = False Then
            Exit Sub
        End If
        ' With whostart False, the first game started from the menu gives the first move to player
        ' 2.
        whostart = False
        MaxX = 7
        MaxY = 7

        ' Each cell is 40 pixels, and the extra row is the header band with player labels and the
        ' arrow; 7 by 7 gives a 280 by 320 bitmap.
        Pic_Game.Image = New Bitmap(MaxX * 40, (MaxY + 1) * 40)

        Board_Graphics = System.Drawing.Graphics.FromImage(Pic_Game.Image)
        Board_Graphics.Clear(System.Drawing.Color.White)
        Turn = 0
        Last_Drop_Column = 0
        Reset_Grid()
        Draw_Grid(-1, -1, False)

    End Sub


    Public Sub Restart_Game(ByVal Board_Size As Integer)
        ' Confirmation is asked only once a game has started or ended, since Turn is 0 only before
        ' any game.
        If Turn <> 0 Then
            If MessageBox.Show("Attention the game will restart!!!!, Continue?", "CALVINEX Gameof4", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        MaxX = Board_Size
        MaxY = Board_Size

        ' The old Graphics is disposed before its image, and the old image only after the
        ' PictureBox holds the new one, so the control is not left with a disposed bitmap. Size 9
        ' gives 360 by 400.
        Board_Graphics.Dispose()
        Dim Old_Image As Image = Pic_Game.Image
        Pic_Game.Image = New Bitmap(MaxX * 40, (MaxY + 1) * 40)
        Old_Image.Dispose()

        Board_Graphics = System.Drawing.Graphics.FromImage(Pic_Game.Image)
        Board_Graphics.Clear(System.Drawing.Color.White)
        ' Turn 0 makes Draw_Grid hide the board and show the start picture until a mode is chosen.
        Turn = 0
        Last_Drop_Column = 0
        Reset_Grid()
        Draw_Grid(-1, -1, False)
    End Sub

    Public Sub Reset_Grid()
        ' Rechecks the license without the days-left message; an expired status still brings up
        ' the expiry dialog.
        Input_BoxX(False)
        Dim x1, y1 As Integer
        ' Clears only the active MaxX by MaxY region of GridX.
        For y1 = 0 To MaxX - 1
            For x1 = 0 To MaxY - 1
                GridX(x1, y1) = 0
            Next x1
        Next y1
    End Sub

    ''' <summary>
    ''' Redraws the board bitmap. A Column or Row of -1 means every column or row; any other value
    ''' limits the redraw to that single column or row.
    ''' </summary>
    Public Sub Draw_Grid(ByVal Column As Integer, ByVal Row As Integer, ByVal Show_Arrow As Boolean)
        Dim x1, y1 As Integer
        Dim x2, y2 As Integer
        Dim xp, yp As Integer

        Dim Image_At As New ImageAttributes
        Dim Turn_Pen As New Pen(Color.Red, 3)

        ' Makes white pixels transparent in the drawings that pass Image_At, so sprite backgrounds
        ' do not cover what lies beneath.
        Image_At.SetColorKey(Color.White, Color.White)
        If (Column <> -1) Then
            x1 = Column
            x2 = Column
        Else
            x1 = 0
            x2 = MaxX - 1
        End If

        If (Row <> -1) Then
            y1 = Row
            y2 = Row
        Else
            y1 = 0
            y2 = MaxY - 1
        End If
        ' Any nonzero Turn, including the finished state 5, keeps the board visible.
        If Turn <> 0 Then
            p_start.Visible = False
            Pic_Game.Visible = True
            ' The header band is cleared and rebuilt on every call, even when only one cell is
            ' redrawn.
            Board_Graphics.FillRectangle(System.Drawing.Brushes.White, 0, 0, Pic_Game.Image.Width, 40)
            ' Player 1's label comes from the top 20-pixel strip of p_player; the right-hand label
            ' uses the strip at 40 for the computer or at 20 for a second person.
            Board_Graphics.DrawImage(p_player.Image, New Rectangle(0, 0, 80, 20), 0, 0, 80, 20, GraphicsUnit.Pixel, Image_At)
            If Computer Then
                Board_Graphics.DrawImage(p_player.Image, New Rectangle(Pic_Game.Image.Width - 80, 0, 80, 20), 0, 40, 80, 20, GraphicsUnit.Pixel, Image_At)
            Else
                Board_Graphics.DrawImage(p_player.Image, New Rectangle(Pic_Game.Image.Width - 80, 0, 80, 20), 0, 20, 80, 20, GraphicsUnit.Pixel, Image_At)
            End If
            ' The red frame marks the label of the side to move; in state 5 neither label is
            ' framed.
            If Turn = 1 Then
                Board_Graphics.DrawRectangle(Turn_Pen, 0, 0, 79, 19)
            End If
            If Turn = 2 Then
                Board_Graphics.DrawRectangle(Turn_Pen, Pic_Game.Image.Width - 80, 0, 79, 19)
            End If
            ' Turn has already been advanced when Show_Arrow is True, so the arrow over
            ' Last_Drop_Column is chosen by the player to move next.
            If Show_Arrow = True Then
                If Turn = 2 Then
                    Board_Graphics.DrawImage(p_sprite.Image, New Rectangle(Last_Drop_Column * 40, 0, 40, 40), 124, 0, 40, 40, GraphicsUnit.Pixel, Image_At)
                End If
                If Turn = 1 Then
                    Board_Graphics.DrawImage(p_sprite.Image, New Rectangle(Last_Drop_Column * 40, 0, 40, 40), 165, 0, 40, 40, GraphicsUnit.Pixel, Image_At)
                End If
            End If
            ' Rows are drawn one cell lower than their index because the header takes the top 40
            ' pixels; cell (2, 0) lands at pixel (80, 40).
            For yp = y1 To y2
                For xp = x1 To x2
                    Select Case GridX(xp, yp)
                        ' Empty cells are painted white, while pieces are drawn without the color
                        ' key and replace the whole tile.
                        Case 0
                            Board_Graphics.FillRectangle(System.Drawing.Brushes.White, xp * 40, (yp + 1) * 40, 40, 40)
                        Case 1
                            Board_Graphics.DrawImage(p_sprite.Image, New Rectangle(xp * 40, (yp + 1) * 40, 40, 40), Sprite_ret(1, 0), GraphicsUnit.Pixel)
                        Case 2
                            Board_Graphics.DrawImage(p_sprite.Image, New Rectangle(xp * 40, (yp + 1) * 40, 40, 40), Sprite_ret(2, 0), GraphicsUnit.Pixel)
                    End Select
                    ' The tile at the sprite's origin is laid over every cell with white keyed
                    ' out, drawn last so it sits on top of the piece.
                    Board_Graphics.DrawImage(p_sprite.Image, New Rectangle(xp * 40, (yp + 1) * 40, 40, 40), 0, 0, 40, 40, GraphicsUnit.Pixel, Image_At)
                Next xp
            Next yp
        Else
            p_start.Visible = True
            Pic_Game.Visible = False
        End If
        Pic_Game.Invalidate()
        Image_At.Dispose()
        Turn_Pen.Dispose()
    End Sub

    ''' <summary>
    ''' Tiles in p_sprite sit on a 41-pixel stride, each 40 pixels wide with a one-pixel gap; (2, 0)
    ''' gives the rectangle at x 82, y 0, 40 by 40.
    ''' </summary>
    Function Sprite_ret(ByVal x1 As Integer, ByVal y1 As Integer) As System.Drawing.Rectangle
        Sprite_ret = New Rectangle(x1 * 41, y1 * 41, 40, 40)
    End Function


    Private Sub Pic_Game_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_Game.MouseDown
        If Turn > 0 And Turn < 3 Then
            Dim Column As Integer
            ' Checked before the move as well, so a result already on the board is announced
            ' first.
            Call check_Win()

            ' On the computer's turn the click is ignored, because the timer makes that move.
            If Computer And Turn = 2 Then
                Exit Sub
            End If

            ' Uses the control's width rather than the bitmap's, so the column stays right if the
            ' picture is scaled. With width 280 and 7 columns each column is 40 pixels, and a
            ' click at x 125 gives Int(3.125) = 3.
            Column = CInt(Int(e.X / (Pic_Game.Width / MaxX)))
            ' A filled top cell means a full column, so the click does nothing and the turn is
            ' kept.
            If (GridX(Column, 0)) = 0 Then
                Dim Row As Integer
                Dim Free_Row As Integer = 0
                ' Keeps the highest empty row index, which is the lowest free cell on screen,
                ' where the piece lands.
                For Row = 0 To MaxY - 1
                    If (GridX(Column, Row)) = 0 Then
                        Free_Row = Row
                    End If
                Next Row
                Last_Drop_Column = Column
                GridX(Column, Free_Row) = Turn
                ' Turn goes from 1 to 2 and from 2 back to 1.
                Turn = Turn + 1
                If Turn = 3 Then
                    Turn = 1
                End If
                ' Redrawn after Turn has advanced, which is what the arrow choice in Draw_Grid
                ' expects.
                Call Draw_Grid(-1, -1, True)
            End If
            Call check_Win()
        End If
    End Sub

    ''' <summary>
    ''' Fires on every tick but acts only while the computer has the move, so it idles in every
    ''' other state.
    ''' </summary>
    Private Sub Tim_computer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_computer.Tick
        Call check_Win()
        If Computer And Turn = 2 Then
            Dim Column As Integer

            ' Priority is to complete its own four, then block the opponent's four, then build its
            ' own three, else pick a random column. A check that succeeds runs twice, scanning the
            ' board again for the same result.
            If Check_futurewins(2, 4) <> -1 Then
                Column = Check_futurewins(2, 4)
            Else
                If (Check_futurewins(1, 4) <> -1) Then
                    Column = Check_futurewins(1, 4)
                Else
                    If (Check_futurewins(2, 3) <> -1) Then
                        Column = Check_futurewins(2, 3)
                    Else
                        ' CInt rounds, so Rnd() * (MaxX - 1) yields 0 to MaxX - 1; on 7 columns,
                        ' 5.6 becomes 6.
                        Column = CInt(Rnd() * (MaxX - 1))
                    End If
                End If
            End If

            ' If the chosen column is full, nothing is placed and Turn stays 2, so the next tick
            ' picks again.
            If (GridX(Column, 0)) = 0 Then
                Dim Row As Integer
                Dim Free_Row As Integer = 0

                For Row = 0 To MaxY - 1
                    If (GridX(Column, Row)) = 0 Then
                        Free_Row = Row
                    End If
                Next Row
                Last_Drop_Column = Column
                GridX(Column, Free_Row) = 2
                Turn = 1
                Call Draw_Grid(-1, -1, True)
            End If
            Call check_Win()
        End If
    End Sub

    ''' <summary>
    ''' Returns -1 for any cell outside the active board, which never equals a player or an empty
    ''' cell, so callers can probe past the edges without bounds checks.
    ''' </summary>
    Public Function GetGV(ByVal x1 As Integer, ByVal y1 As Integer) As Integer
        If x1 < 0 Or x1 > MaxX - 1 Then
            Return (-1)
        End If
        If y1 < 0 Or y1 > MaxY - 1 Then
            Return (-1)
        End If

        Return (GridX(x1, y1))
    End Function

    ''' <summary>
    ''' Alternates the starting side: the first start after launch sets Turn to 2, the next one to
    ''' 1. With the computer as player 2, Turn 2 lets the timer move first.
    ''' </summary>
    Private Sub M_Game_1Player_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Game_1Player.Click

        If whostart Then
            Turn = 1
            whostart = False
        Else
            whostart = True
            Turn = 2
        End If

        Computer = True
        Reset_Grid()
        Draw_Grid(-1, -1, False)
    End Sub
    ''' <summary>
    ''' Same alternation as single-player mode, with both sides played by mouse clicks.
    ''' </summary>
    Private Sub M_Game_2Players_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Game_2Players.Click

        If whostart Then
            Turn = 1
            whostart = False
        Else
            whostart = True
            Turn = 2
        End If

        Computer = False
        Reset_Grid()
        Draw_Grid(-1, -1, False)
    End Sub
    ''' <summary>
    ''' Returns the column that completes a line of Length cells for Player, or -1 if none is
    ''' found. Each cell is tried as the start of a line in four directions. Length must be at most
    ''' 4, because the check loop indexes the five-slot arrays up to Length.
    ''' </summary>
    Public Function Check_futurewins(ByVal Player As Integer, ByVal Length As Integer) As Integer
        Dim x1, y1, i As Integer
        ' Slot i tracks one direction from the start cell: 0 right, 1 up, 2 up-right, 3 up-left.
        ' Empty_Column keeps the column of the last empty cell found in that direction.
        Dim Own_Count(4) As Integer
        Dim Empty_Count(4) As Integer
        Dim Empty_Column(4) As Integer
        Dim Below_Empty(4) As Integer
        Check_futurewins = -1
        ' Start cells are scanned column by column from the left, so the first start cell that
        ' qualifies decides the returned column.
        For x1 = 0 To MaxX - 1
            For y1 = 0 To MaxY - 1
                For i = 0 To 4
                    Own_Count(i) = 0
                    Empty_Count(i) = 0
                    Empty_Column(i) = -1
                    Below_Empty(i) = -1
                Next i
                For i = 0 To Length - 1
                    ' Off-board cells and opponent pieces add to neither count. A line that
                    ' crosses an edge or holds an enemy piece therefore cannot reach Length - 1
                    ' own pieces plus one empty cell.
                    If GetGV(x1 + i, y1) = Player Then
                        Own_Count(0) = Own_Count(0) + 1
                    End If
                    If GetGV(x1, y1 - i) = Player Then
                        Own_Count(1) = Own_Count(1) + 1
                    End If
                    If GetGV(x1 + i, y1 - i) = Player Then
                        Own_Count(2) = Own_Count(2) + 1
                    End If
                    If GetGV(x1 - i, y1 - i) = Player Then
                        Own_Count(3) = Own_Count(3) + 1
                    End If

                    If GetGV(x1 + i, y1) = 0 Then
                        Empty_Count(0) = Empty_Count(0) + 1
                        Empty_Column(0) = x1 + i
                        ' Below_Empty keeps what lies below the last empty cell: a piece, or -1
                        ' below the bottom row. A 0 means a dropped piece would fall past that cell.
                        Below_Empty(0) = GetGV(x1 + i, y1 + 1)
                    End If
                    If GetGV(x1, y1 - i) = 0 Then
                        Empty_Count(1) = Empty_Count(1) + 1
                        Empty_Column(1) = x1
                        Below_Empty(1) = GetGV(x1, y1 - i + 1)
                    End If

                    If GetGV(x1 + i, y1 - i) = 0 Then
                        Empty_Count(2) = Empty_Count(2) + 1
                        Empty_Column(2) = x1 + i
                        Below_Empty(2) = GetGV(x1 + i, y1 - i + 1)
                    End If
                    If GetGV(x1 - i, y1 - i) = 0 Then
                        Empty_Count(3) = Empty_Count(3) + 1
                        Empty_Column(3) = x1 - i
                        Below_Empty(3) = GetGV(x1 - i, y1 - i + 1)
                    End If
                Next i
                For i = 0 To Length
                    ' Example with Length 4: three Player pieces and one empty cell that has
                    ' support below it, so dropping into Empty_Column makes four.
                    If Own_Count(i) = Length - 1 And Empty_Count(i) = 1 And Below_Empty(i) <> 0 Then
                        Return (Empty_Column(i))
                    End If
                Next i
            Next y1
        Next x1
    End Function

    Public Sub check_Win()
        If Turn > 0 And Turn < 3 Then
            Dim Free_Cells, Player, x1, y1 As Integer
            Dim Winner As Integer

            Winner = -1
            ' Player 1 is scanned first, and the first line found stops all three loops.
            For Player = 1 To 2
                For x1 = 0 To MaxX - 1
                    For y1 = 0 To MaxY - 1
                        ' Every start cell is tried, so the four one-way directions in WinPlace
                        ' cover every line on the board.
                        Winner = WinPlace(x1, y1, Player)
                        If Winner <> -1 Then
                            Exit For
                        End If
                    Next
                    If Winner <> -1 Then
                        Exit For
                    End If
                Next x1
                If Winner <> -1 Then
                    Exit For
                End If
            Next Player
            If Winner <> -1 Then
                ' Setting Turn to 5 stops both the mouse and timer handlers. The redraw before
                ' each message shows the final board without an arrow or turn frame.
                Turn = 5
                If Computer Then
                    If Winner = 1 Then
                        Call Draw_Grid(-1, -1, False)
                        MsgBox(" You Win!!!!")
                    Else
                        Call Draw_Grid(-1, -1, False)
                        MsgBox(" The computer wins!!!!")
                    End If
                Else
                    If Winner = 1 Then
                        Call Draw_Grid(-1, -1, False)
                        MsgBox("Player 1 wins!!!!")
                    Else
                        Call Draw_Grid(-1, -1, False)
                        MsgBox("Player 2 wins!!!!")
                    End If
                End If
            Else
                ' With no winner, a board with no empty cell ends the game as a draw.
                Free_Cells = 0
                For x1 = 0 To MaxX - 1
                    For y1 = 0 To MaxY - 1
                        If (GridX(x1, y1) = 0) Then
                            Free_Cells = Free_Cells + 1
                        End If
                    Next
                Next x1
                If Free_Cells = 0 Then
                    Call Draw_Grid(-1, -1, False)
                    Turn = 5
                    MsgBox("Nobody wins!!!")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns Player if four Player pieces start at (x1, y1) running right, up, up-right or
    ''' up-left; otherwise returns -1.
    ''' </summary>
    Public Function WinPlace(ByVal x1 As Integer, ByVal y1 As Integer, ByVal Player As Integer) As Integer

        ' Off-board neighbours return -1 from GetGV and never equal Player, so a line running past
        ' an edge fails without explicit bounds checks.
        If (GetGV(x1, y1) = Player And GetGV(x1 + 1, y1) = Player And GetGV(x1 + 2, y1) = Player And GetGV(x1 + 3, y1) = Player) Then
            Return (Player)
        End If
        If (GetGV(x1, y1) = Player And GetGV(x1, y1 - 1) = Player And GetGV(x1, y1 - 2) = Player And GetGV(x1, y1 - 3) = Player) Then
            Return (Player)
        End If
        If (GetGV(x1, y1) = Player And GetGV(x1 + 1, y1 - 1) = Player And GetGV(x1 + 2, y1 - 2) = Player And GetGV(x1 + 3, y1 - 3) = Player) Then
            Return (Player)
        End If
        If (GetGV(x1, y1) = Player And GetGV(x1 - 1, y1 - 1) = Player And GetGV(x1 - 2, y1 - 2) = Player And GetGV(x1 - 3, y1 - 3) = Player) Then
            Return (Player)
        End If
        Return (-1)
    End Function

    ''' <summary>
    ''' Starts a two-player game with player 1 to move, without the alternation the menu uses.
    ''' </summary>
    Private Sub b_play2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Turn = 1
        Computer = False
        Reset_Grid()
        Draw_Grid(-1, -1, False)
    End Sub

    Private Sub b_play1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Turn = CInt(Rnd() * 2 + 1)
        Computer = True
        Reset_Grid()
        Draw_Grid(-1, -1, False)
    End Sub

    ''' <summary>
    ''' Each size item restarts on a square board with that many columns; 15 is the largest that the
    ''' 16 by 16 GridX can hold.
    ''' </summary>
    Private Sub M_Game_5x5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Game_5x5.Click
        Call Restart_Game(5)
    End Sub

    Private Sub M_Game_7x7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Game_7x7.Click
        Call Restart_Game(7)
    End Sub

    Private Sub M_Game_9x9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Game_9x9.Click
        Call Restart_Game(9)
    End Sub

    Private Sub M_Game_11x11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Game_11x11.Click
        Call Restart_Game(11)
    End Sub

    Private Sub M_Game_13x13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Game_13x13.Click
        Call Restart_Game(13)
    End Sub

    Private Sub M_Game_15x15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Game_15x15.Click
        Call Restart_Game(15)
    End Sub
End Class
