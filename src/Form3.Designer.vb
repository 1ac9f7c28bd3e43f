<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblRules As System.Windows.Forms.Label

    Private Sub InitializeComponent()
        Me.lblRules = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblRules
        '
        Me.lblRules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRules.Name = "lblRules"
        Me.lblRules.Padding = New System.Windows.Forms.Padding(8)
        Me.lblRules.Text = "The host hides a solution of four gems under the cover at the top of the board. " & _
            "Each gem is one of six colours: green, yellow, orange, blue, pink and red." & vbCrLf & vbCrLf & _
            "Press Register to join the host's game, then Get Gems each round to get your board. " & _
            "Level 1 offers the felts of two colours, each level one more, and level 5 all six." & vbCrLf & vbCrLf & _
            "Click a felt to pick its gem, then click a cell of the open row to place it. " & _
            "When the row holds four gems, click its peg cover to check it: a gold peg (500 points) is a gem " & _
            "of the right colour in the right place, a silver peg (250 points) a gem of the right colour in the wrong place." & vbCrLf & vbCrLf & _
            "Solving early earns a bonus: 8000 points in row 1, 1000 less for each row after it, 1000 in row 8. " & _
            "Your result goes to the host, who sends the next round: press Get Gems again."
        '
        'Form3
        '
        Me.ClientSize = New System.Drawing.Size(360, 300)
        Me.Controls.Add(Me.lblRules)
        Me.Name = "Form3"
        Me.Text = "How to Play Master Mind Card"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
