<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MRMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private M_MenuSq As System.Windows.Forms.MainMenu
    Friend WithEvents M_Game As System.Windows.Forms.MenuItem
    Friend WithEvents sep2 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Help As System.Windows.Forms.MenuItem
    Friend WithEvents M_Help_Manual As System.Windows.Forms.MenuItem
    Friend WithEvents M_Help_License As System.Windows.Forms.MenuItem
    Friend WithEvents Pic_Game As System.Windows.Forms.PictureBox
    Friend WithEvents M_Game_Exit As System.Windows.Forms.MenuItem
    Friend WithEvents MROpen1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MRSave1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents M_Game_2Players As System.Windows.Forms.MenuItem
    Friend WithEvents Tim_computer As System.Windows.Forms.Timer
    Friend WithEvents p_sprite As System.Windows.Forms.PictureBox
    Friend WithEvents sep1 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Game_5x5 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Game_7x7 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Game_9x9 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Game_Rows As System.Windows.Forms.MenuItem
    Friend WithEvents M_Game_11x11 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Game_15x15 As System.Windows.Forms.MenuItem
    Friend WithEvents M_Game_1Player As System.Windows.Forms.MenuItem
    Friend WithEvents M_Game_13x13 As System.Windows.Forms.MenuItem
    Friend WithEvents p_start As System.Windows.Forms.PictureBox
    Friend WithEvents p_player As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MRMain))
        Me.M_MenuSq = New System.Windows.Forms.MainMenu()
        Me.M_Game = New System.Windows.Forms.MenuItem()
        Me.M_Game_1Player = New System.Windows.Forms.MenuItem()
        Me.M_Game_2Players = New System.Windows.Forms.MenuItem()
        Me.sep1 = New System.Windows.Forms.MenuItem()
        Me.M_Game_Rows = New System.Windows.Forms.MenuItem()
        Me.M_Game_5x5 = New System.Windows.Forms.MenuItem()
        Me.M_Game_7x7 = New System.Windows.Forms.MenuItem()
        Me.M_Game_9x9 = New System.Windows.Forms.MenuItem()
        Me.M_Game_11x11 = New System.Windows.Forms.MenuItem()
        Me.M_Game_13x13 = New System.Windows.Forms.MenuItem()
        Me.M_Game_15x15 = New System.Windows.Forms.MenuItem()
        Me.sep2 = New System.Windows.Forms.MenuItem()
        Me.M_Game_Exit = New System.Windows.Forms.MenuItem()
        Me.M_Help = New System.Windows.Forms.MenuItem()
        Me.M_Help_Manual = New System.Windows.Forms.MenuItem()
        Me.M_Help_License = New System.Windows.Forms.MenuItem()
        Me.Pic_Game = New System.Windows.Forms.PictureBox()
        Me.MROpen1 = New System.Windows.Forms.OpenFileDialog()
        Me.MRSave1 = New System.Windows.Forms.SaveFileDialog()
        Me.Tim_computer = New System.Windows.Forms.Timer()
        Me.p_sprite = New System.Windows.Forms.PictureBox()
        Me.p_start = New System.Windows.Forms.PictureBox()
        Me.p_player = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'M_MenuSq
        '
        Me.M_MenuSq.MenuItems.Add(Me.M_Game)
        Me.M_MenuSq.MenuItems.Add(Me.M_Help)
        '
        'M_Game
        '
        Me.M_Game.MenuItems.Add(Me.M_Game_1Player)
        Me.M_Game.MenuItems.Add(Me.M_Game_2Players)
        Me.M_Game.MenuItems.Add(Me.sep1)
        Me.M_Game.MenuItems.Add(Me.M_Game_Rows)
        Me.M_Game.MenuItems.Add(Me.sep2)
        Me.M_Game.MenuItems.Add(Me.M_Game_Exit)
        Me.M_Game.Text = "Game"
        '
        'M_Game_1Player
        '
        Me.M_Game_1Player.Text = "1 Player"
        '
        'M_Game_2Players
        '
        Me.M_Game_2Players.Text = "2 Players"
        '
        'sep1
        '
        Me.sep1.Text = "-"
        '
        'M_Game_Rows
        '
        Me.M_Game_Rows.MenuItems.Add(Me.M_Game_5x5)
        Me.M_Game_Rows.MenuItems.Add(Me.M_Game_7x7)
        Me.M_Game_Rows.MenuItems.Add(Me.M_Game_9x9)
        Me.M_Game_Rows.MenuItems.Add(Me.M_Game_11x11)
        Me.M_Game_Rows.MenuItems.Add(Me.M_Game_13x13)
        Me.M_Game_Rows.MenuItems.Add(Me.M_Game_15x15)
        Me.M_Game_Rows.Text = "Rows and Columns"
        '
        'M_Game_5x5
        '
        Me.M_Game_5x5.Text = "5x5"
        '
        'M_Game_7x7
        '
        Me.M_Game_7x7.Text = "7x7"
        '
        'M_Game_9x9
        '
        Me.M_Game_9x9.Text = "9x9"
        '
        'M_Game_11x11
        '
        Me.M_Game_11x11.Text = "11x11"
        '
        'M_Game_13x13
        '
        Me.M_Game_13x13.Text = "13x13"
        '
        'M_Game_15x15
        '
        Me.M_Game_15x15.Text = "15x15"
        '
        'sep2
        '
        Me.sep2.Text = "-"
        '
        'M_Game_Exit
        '
        Me.M_Game_Exit.Text = "Exit"
        '
        'M_Help
        '
        Me.M_Help.MenuItems.Add(Me.M_Help_Manual)
        Me.M_Help.MenuItems.Add(Me.M_Help_License)
        Me.M_Help.Text = "Help"
        '
        'M_Help_Manual
        '
        Me.M_Help_Manual.Text = "Manual"
        '
        'M_Help_License
        '
        Me.M_Help_License.Text = "License"
        '
        'Pic_Game
        '
        Me.Pic_Game.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pic_Game.Location = New System.Drawing.Point(5, 5)
        Me.Pic_Game.Name = "Pic_Game"
        Me.Pic_Game.Size = New System.Drawing.Size(230, 259)
        Me.Pic_Game.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'MROpen1
        '
        Me.MROpen1.Filter = "*.MRSQ|*.MRSQ"
        '
        'MRSave1
        '
        Me.MRSave1.Filter = "*.MRSQ|*.MRSQ"
        '
        'Tim_computer
        '
        Me.Tim_computer.Enabled = True
        '
        'p_sprite
        '
        Me.p_sprite.Image = CType(resources.GetObject("p_sprite.Image"), System.Drawing.Image)
        Me.p_sprite.Location = New System.Drawing.Point(17, 114)
        Me.p_sprite.Name = "p_sprite"
        Me.p_sprite.Size = New System.Drawing.Size(203, 46)
        Me.p_sprite.Visible = False
        '
        'p_start
        '
        Me.p_start.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p_start.Image = CType(resources.GetObject("p_start.Image"), System.Drawing.Image)
        Me.p_start.Location = New System.Drawing.Point(5, 6)
        Me.p_start.Name = "p_start"
        Me.p_start.Size = New System.Drawing.Size(230, 259)
        Me.p_start.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p_start.Visible = False
        '
        'p_player
        '
        Me.p_player.Image = CType(resources.GetObject("p_player.Image"), System.Drawing.Image)
        Me.p_player.Location = New System.Drawing.Point(105, 33)
        Me.p_player.Name = "p_player"
        Me.p_player.Size = New System.Drawing.Size(82, 64)
        Me.p_player.Visible = False
        '
        'MRMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.p_player)
        Me.Controls.Add(Me.p_sprite)
        Me.Controls.Add(Me.Pic_Game)
        Me.Controls.Add(Me.p_start)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.M_MenuSq
        Me.Name = "MRMain"
        Me.Text = "CALVINEX Gameof4"
        Me.ResumeLayout(False)

    End Sub
End Class
