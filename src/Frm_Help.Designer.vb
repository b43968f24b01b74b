<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Help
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
    Friend WithEvents T_Manual As System.Windows.Forms.TextBox
    Friend WithEvents B_OK As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.T_Manual = New System.Windows.Forms.TextBox()
        Me.B_OK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'T_Manual
        '
        Me.T_Manual.BackColor = System.Drawing.Color.White
        Me.T_Manual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T_Manual.Multiline = True
        Me.T_Manual.Name = "T_Manual"
        Me.T_Manual.ReadOnly = True
        Me.T_Manual.TabStop = False
        Me.T_Manual.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.T_Manual.Text = "Gameof4: drop pieces in turn and be the first with four in a row." & vbCrLf & vbCrLf & _
            "Game > 1 Player starts a game against the computer; Game > 2 Players starts a game for two players. " & _
            "Who opens alternates from one game to the next; the red frame in the header marks the player to move." & vbCrLf & vbCrLf & _
            "Click a column to drop your piece to its lowest free cell. A full column takes no piece; " & _
            "the arrow in the header marks the column of the last drop." & vbCrLf & vbCrLf & _
            "Four in a row across, up or on a diagonal wins. A full board with no four in a row is a draw." & vbCrLf & vbCrLf & _
            "Game > Rows and Columns picks a board from 5x5 to 15x15 and restarts the game; while a game is on, it asks first." & vbCrLf & vbCrLf & _
            "Help > License shows the days left of the trial, or the activation."
        '
        'B_OK
        '
        Me.B_OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.B_OK.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.B_OK.Name = "B_OK"
        Me.B_OK.Text = "OK"
        '
        'Frm_Help
        '
        Me.AcceptButton = Me.B_OK
        Me.CancelButton = Me.B_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(320, 340)
        Me.Controls.Add(Me.T_Manual)
        Me.Controls.Add(Me.B_OK)
        Me.Name = "Frm_Help"
        Me.Text = "Manual"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
