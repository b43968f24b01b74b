''' <summary>
''' Drives MRMain as a user would: menu items, mouse-downs on the board and the computer's timer.
''' Every dialog that opens is written down in Shown and closed by Closer, which presses the
''' button named in Answer where the dialog has one.
''' </summary>
Public Class MRMainTests
    Implements IDisposable

    ''' <summary>
    ''' Each entry joins with "|" the dialog's title, the text its message box paints (blank for
    ''' other forms) and the text of each control. Tests match on these fields, and Shown(0) is the
    ''' days-left box raised while the constructor shows Main.
    ''' </summary>
    Private ReadOnly Shown As New List(Of String)
    ''' <summary>
    ''' While no button on the dialog carries this text, Closer closes the dialog instead of
    ''' pressing anything.
    ''' </summary>
    Private Answer As String = ""
    ''' <summary>
    ''' A Windows Forms timer also ticks inside the nested loop a modal dialog runs, so a dialog
    ''' opened by PerformClick is recorded and dismissed before that call returns.
    ''' </summary>
    Private WithEvents Closer As New Timer With {.Interval = 50, .Enabled = True}
    Private ReadOnly Main As New MRMain

    Public Sub New()
        Main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Closer.Dispose()
        Main.Dispose()
    End Sub

    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        ' Copied to a list first, because pressing a button or closing a form changes
        ' Application.OpenForms while it is being walked.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot Main Then
                ' Mono's message box paints its text, which it keeps in msgbox_text.
                Dim message = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f)
                Shown.Add(f.Text & "|" & CStr(message) & "|" & String.Join("|", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                Dim button = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = Answer)
                If button IsNot Nothing Then button.PerformClick() Else f.Close()
            End If
        Next
    End Sub

    Private Function Size() As Integer
        ' Board width: counts the columns 0 to 15 whose top cell does not read -1, so a board
        ' wider than 16 would still count as 16.
        Return Enumerable.Range(0, 16).Count(Function(x) Main.GetGV(x, 0) <> -1)
    End Function

    Private Function Pieces() As Integer
        Dim n = Size()
        ' Walks every cell of an n-by-n board, with i Mod n as the column and i \ n as the row;
        ' for n = 7, i = 20 is column 6, row 2. Cells above 0 hold a piece of either player.
        Return Enumerable.Range(0, n * n).Count(Function(i) Main.GetGV(i Mod n, i \ n) > 0)
    End Function

    Private Sub Drop(ByVal ParamArray columns() As Integer)
        ' OnMouseDown is protected, so it is reached by reflection, which raises the picture box's
        ' MouseDown as a real click would.
        Dim mouseDown = GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each column In columns
            ' Aims at the middle of the column: on a 350-pixel-wide, 7-column board, column 3
            ' gives 3.5 * 350 / 7 = 175.
            Dim x = CInt((column + 0.5) * Main.Pic_Game.Width / Size())
            mouseDown.Invoke(Main.Pic_Game, {New MouseEventArgs(MouseButtons.Left, 1, x, 10, 0)})
        Next
    End Sub

    ' Lets the message loop run, and so Tim_computer tick, until the computer has played.
    Private Sub WaitForPieces(ByVal count As Integer)
        ' Gives up after five seconds, so the assert reports the count reached instead of hanging
        ' the run.
        Dim deadline = Date.Now.AddSeconds(5)
        While Pieces() < count And Date.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.Equal(count, Pieces())
    End Sub

    Private Sub AgainstComputerFromHere()
        ' With the private Computer field set, the computer's timer plays the next move in a
        ' position built by two-player drops.
        GetType(MRMain).GetField("Computer", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Main, True)
    End Sub

    <Fact>
    Public Sub Start_ShowsTheDaysLeftThenTheWindowWithItsMenus()
        Assert.StartsWith("CALVINEX Square|Shareware version, you have ", Shown.Single())
        Assert.True(Main.Visible)
        Assert.Equal({"Game", "Help"}, Main.Menu.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text))
    End Sub

    <Fact>
    Public Sub TwoPlayers_OpenerAlternatesAndTheTurnPasses()
        Main.M_Game_2Players.PerformClick()
        Drop(0, 1)
        ' The first game is opened by player 2, so 2 lands in column 0; the next new game is
        ' opened by player 1. Row 6 is the bottom row.
        Assert.Equal({2, 1}, {Main.GetGV(0, 6), Main.GetGV(1, 6)})
        Main.M_Game_2Players.PerformClick()
        Assert.Equal(0, Pieces())
        Drop(0)
        Assert.Equal(1, Main.GetGV(0, 6))
    End Sub

    <Fact>
    Public Sub Drop_LandsInTheLowestFreeCellAndAFullColumnIsIgnored()
        Main.M_Game_2Players.PerformClick()
        Drop(3, 3, 3, 3, 3, 3, 3)
        ' Reads column 3 from row 6 upward: seven pieces fill it, alternating from player 2.
        Assert.Equal({2, 1, 2, 1, 2, 1, 2}, Enumerable.Range(0, 7).Select(Function(y) Main.GetGV(3, 6 - y)))
        ' The click on the full column changes nothing, so player 1 is still the one to move.
        Drop(3, 4)
        Assert.Equal(8, Pieces())
        Assert.Equal(1, Main.GetGV(4, 6))
    End Sub

    <Fact>
    Public Sub Win_FourUpEndsTheGameWithTheWinnersMessage()
        Main.M_Game_2Players.PerformClick()
        Drop(0, 1, 0, 1, 0, 1, 0)
        Assert.Contains("|Player 2 wins!!!!|", Shown.Last())
        Drop(2)
        ' Once the game is won, a further click places nothing.
        Assert.Equal(0, Main.GetGV(2, 6))
    End Sub

    <Fact>
    Public Sub Win_FourAcrossAndOnBothDiagonalsAreFound()
        Main.M_Game_2Players.PerformClick()
        Drop(0, 0, 1, 1, 2, 2, 3)
        Assert.Equal({2, -1}, {Main.WinPlace(0, 6, 2), Main.WinPlace(0, 5, 1)})
        Main.M_Game_2Players.PerformClick()
        Drop(0, 1, 1, 2, 2, 3, 2, 3, 3, 6, 3)
        Assert.Equal(1, Main.WinPlace(0, 6, 1))
        Main.M_Game_2Players.PerformClick()
        Drop(3, 2, 2, 1, 1, 0, 1, 0, 0, 6, 0)
        Assert.Equal(2, Main.WinPlace(3, 6, 2))
        ' Skip(1) passes over the startup box, and field 1 of each entry is the message text.
        Assert.Equal({"Player 2 wins!!!!", "Player 1 wins!!!!", "Player 2 wins!!!!"}, Shown.Skip(1).Select(Function(s) s.Split("|"c)(1)))
    End Sub

    <Fact>
    Public Sub Draw_AFullBoardWithNoLineSaysNobodyWins()
        Main.M_Game_5x5.PerformClick()
        Main.M_Game_2Players.PerformClick()
        ' These 24 drops form no line of four on the 5x5 board, so no dialog appears until the
        ' 25th drop fills it.
        Drop(0, 0, 0, 0, 0, 1, 1, 1, 1, 1, 2, 2, 2, 2, 2, 4, 3, 3, 3, 3, 3, 4, 4, 4)
        Assert.Single(Shown)
        Drop(4)
        Assert.Equal(25, Pieces())
        Assert.Contains("|Nobody wins!!!|", Shown.Last())
    End Sub

    <Fact>
    Public Sub OnePlayer_TheComputerOpensAndAnswersEachMove()
        Main.M_Game_1Player.PerformClick()
        WaitForPieces(1)
        Drop(3)
        WaitForPieces(3)
    End Sub

    <Fact>
    Public Sub Computer_CompletesItsFourBeforeBlockingAndBlocksBeforeExtendingItsThree()
        ' Computer (2): three across at the bottom; player 1: three up in column 6.
        Main.M_Game_2Players.PerformClick()
        Drop(0, 6, 1, 6, 2, 6)
        AgainstComputerFromHere()
        WaitForPieces(7)
        ' The computer plays (3,6) for its own four rather than blocking column 6 at row 3.
        Assert.Equal({2, 0}, {Main.GetGV(3, 6), Main.GetGV(6, 3)})
        Assert.Contains("| The computer wins!!!!|", Shown.Last())
        ' Computer: two across, which a third would extend; player 1: three up in column 6.
        Main.M_Game_2Players.PerformClick()
        ' This second game is opened by player 1, which leaves the computer to move after five
        ' drops.
        Drop(6, 0, 6, 1, 6)
        AgainstComputerFromHere()
        WaitForPieces(6)
        ' With no four to complete, the computer blocks at (6,3) rather than extending its pair at
        ' (2,6).
        Assert.Equal({2, 0}, {Main.GetGV(6, 3), Main.GetGV(2, 6)})
    End Sub

    <Fact>
    Public Sub RowsAndColumns_MakeABoardOfTheChosenSizeAndNoKeepsARunningGame()
        Main.M_Game_11x11.PerformClick()
        Assert.Equal(11, Size())
        Main.M_Game_2Players.PerformClick()
        Drop(0)
        Answer = "No"
        Main.M_Game_5x5.PerformClick()
        Assert.Equal({11, 1}, {Size(), Pieces()})
        Answer = "Yes"
        Main.M_Game_5x5.PerformClick()
        Assert.Equal({5, 0}, {Size(), Pieces()})
        ' The startup box plus one question for each of the two size changes over a running game;
        ' choosing 11x11 on an empty board asked nothing.
        Assert.Equal(3, Shown.Count)
    End Sub

    <Fact>
    Public Sub Exit_EndsTheProgram()
        Main.M_Game_Exit.PerformClick()
        Assert.True(Main.IsDisposed)
    End Sub

    <Fact>
    Public Sub Manual_ShowsTheRulesInTheManualWindow()
        Main.M_Help_Manual.PerformClick()
        Assert.StartsWith("Manual||", Shown.Last())
        Assert.Contains("lowest free cell", Shown.Last())
    End Sub

    <Fact>
    Public Sub License_OpensTheActivationWindowThenShowsTheDaysLeft()
        Main.M_Help_License.PerformClick()
        Assert.StartsWith("Activation|", Shown(1))
        Assert.StartsWith("CALVINEX Square|Shareware version, you have ", Shown(2))
    End Sub

    <Fact>
    Public Sub Trial_OnceExpiredShowsTheActivationWindowAndEnds()
        ' The setting persists outside the test, so it is read first and restored in Finally.
        Dim firstRun = GetSetting("MRLib", "Trial", "FirstRun")
        Try
            ' A first run 31 days back leaves 30 - 31, which Input_Boox raises to 0 days.
            SaveSetting("MRLib", "Trial", "FirstRun", Date.Today.AddDays(-31).ToString("yyyy-MM-dd"))
            Assert.False(Main.Input_BoxX(False))
            Assert.StartsWith("CALVINEX Square!!!|Shareware period expired!!!!|", Shown(1))
            Assert.StartsWith("Activation|", Shown(2))
            Assert.True(Main.IsDisposed)
        Finally
            SaveSetting("MRLib", "Trial", "FirstRun", firstRun)
        End Try
    End Sub
End Class
