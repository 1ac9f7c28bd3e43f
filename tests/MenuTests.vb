''' <summary>
''' Drives Form1's menu items, tray items and shortcut buttons through World's helpers, then checks
''' the chat lines, recorded dialogs, saved settings and form state each one leaves. Each test
''' starts its own form with StartForm. The settings tests dispose that form and start another to
''' show the saved value is read back. World's timer answers each dialog with whatever Answer holds,
''' so Answer is set before the click that raises a prompt.
''' </summary>
Public Class MenuTests
    Inherits World

    <Fact>
    Public Sub ChatShortcutsSayTheirTexts()
        StartForm()
        ' The names are in the same order as the expected lines below, because ChatLines returns
        ' the file in append order.
        For Each name In {"btnWTG", "btnGoodLuck", "WTGDPWinnersToolStripMenuItem", "WTGWinnersToolStripMenuItem", "GLToolStripMenuItem", "TYToolStripMenuItem", "AwwwwwToolStripMenuItem"}
            Click(name)
        Next
        Assert.Equal({"Player: WTG ´", "Player: Good Luck Everyone ´", "Player: WTG DP Winners ´", "Player: WTG Winners ´", "Player: Good Luck ´", "Player: Thank You ³", "Player: Awwwww"}, ChatLines())
    End Sub

    <Fact>
    Public Sub TyHostThanksTheRoomWhenButtonTenIsActiveElseTheHost()
        StartForm()
        Click("btnTYHost")
        Assert.Equal({"Host not found!"}, Dialogs)
        Assert.Empty(ChatLines())
        Chat("HOST: ** Welcome to the Game of Master Mind **")
        Click("btnRegister")
        ' The variable is read at each click: when 10 is among its comma-separated values the
        ' thanks names the host in the room, and when only 1 is listed it becomes an ESP to HOST.
        Environment.SetEnvironmentVariable("VZDAPI_BUTTONS", "3,10")
        Click("btnTYHost")
        Assert.Equal("Player: Thank you for hosting HOST ·", ChatLines().Last())
        Environment.SetEnvironmentVariable("VZDAPI_BUTTONS", "1")
        Click("btnTYHost")
        Assert.Equal("ESP to HOST: Thank you for hosting ·", ChatLines().Last())
    End Sub

    <Fact>
    Public Sub AlwaysOnTopIsToggledSavedAndRestored()
        Settings.AlwaysOnTop = "No"
        StartForm()
        Click("AlwaysOnTopToolStripMenuItem")
        Assert.True(Part("AlwaysOnTopToolStripMenuItem").Checked AndAlso Form.TopMost)
        Assert.Equal("Yes", Settings.AlwaysOnTop)
        ' Disposing and starting again shows that the Yes written by the click is what a new form
        ' reads.
        Form.Dispose()
        StartForm()
        Assert.True(Part("AlwaysOnTopToolStripMenuItem").Checked AndAlso Form.TopMost)
        Click("AlwaysOnTopToolStripMenuItem")
        Assert.False(Part("AlwaysOnTopToolStripMenuItem").Checked OrElse Form.TopMost)
        Assert.Equal("No", Settings.AlwaysOnTop)
    End Sub

    <Fact>
    Public Sub SoundIsToggledSavedAndRestored()
        Settings.SoundsOn = "Yes"
        StartForm()
        Click("SoundToolStripMenuItem")
        Assert.False(Part("SoundToolStripMenuItem").Checked)
        Assert.Equal("No", Settings.SoundsOn)
        Form.Dispose()
        StartForm()
        Assert.False(Part("SoundToolStripMenuItem").Checked)
        Click("SoundToolStripMenuItem")
        Assert.True(Part("SoundToolStripMenuItem").Checked)
        Assert.Equal("Yes", Settings.SoundsOn)
    End Sub

    <Fact>
    Public Sub AboutOpensTheAboutBoxFromTheMenuAndTheTray()
        StartForm()
        Click("AboutToolStripMenuItem")
        Click("AboutMasterMindToolStripMenuItem")
        Assert.Equal({"Form2", "Form2"}, Dialogs)
    End Sub

    <Fact>
    Public Sub HowToPlayShowsTheRules()
        StartForm()
        Click("HowToPlayToolStripMenuItem")
        ' Form3 does not block, which lets the click return while it is still visible, so it is
        ' looked up among the open forms and closed so later tests don't meet it.
        Dim rules = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Name = "Form3")
        Assert.True(rules.Visible)
        Assert.Contains("gold peg (500 points)", rules.Controls(0).Text)
        rules.Close()
    End Sub

    <Fact>
    Public Sub ExitAsksFirstAndNoKeepsTheWindow()
        StartForm()
        Form.Location = New Drawing.Point(70, 80)
        Answer = DialogResult.No
        Form.Close()
        Click("ExitToolStripMenuItem")
        Assert.Equal(New Drawing.Point(70, 80), Settings.WindowPosition)
        Assert.False(Form.IsDisposed)
        Answer = DialogResult.Yes
        Click("ExitToolStripMenuItem1")
        ' The refused Close, the refused first Exit item and the accepted second Exit item each
        ' ask once, and only the Yes disposes the form and hides the tray icon.
        Assert.Equal(Enumerable.Repeat("Are you sure you want to exit Master Mind Card?", 3), Dialogs)
        Assert.True(Form.IsDisposed)
        Assert.False(Part("NotifyIcon1").Visible)
    End Sub

    <Fact>
    Public Sub ResetReturnsToTheStartAndThePlayBeginsAgain()
        StartForm()
        ' Each entry holds name, Enabled, Visible, whether a PictureBox has no image, and Text;
        ' RichTextBox1 is left out of the comparison.
        Dim snapshot = Function() Form.Controls.Cast(Of Control)().Where(Function(c) c.Name <> "RichTextBox1").Select(Function(c As Object) c.Name & " " & c.Enabled & " " & c.Visible & " " & (TypeOf c Is PictureBox AndAlso c.Image Is Nothing) & " " & c.Text).ToArray()
        Dim atStart = snapshot()
        Chat("HOST: ** Welcome to the Game of Master Mind **", "HOST: ** Get Your Gems for Round 1 **", Spin(1, 0, 1, "", "0110"))
        Click("btnRegister")
        Click("btnGetGems")
        Place(1, "0101")
        Click("picPegCover1")
        ' Reset after a scored row must restore every snapshot entry, set all cells back to 6 as
        ' at start, return rowNumber to 1, disable itself and focus btnRegister.
        Click("ResetToolStripMenuItem")
        Assert.Equal(atStart, snapshot())
        Assert.False(Part("ResetToolStripMenuItem").Enabled)
        Assert.Same(Part("btnRegister"), Form.ActiveControl)
        Assert.All(CType(Member("boardGrid"), Integer()), Sub(gem) Assert.Equal(6, gem))
        Assert.Equal(1, Member("rowNumber"))
        Click("btnRegister")
        Click("btnGetGems")
        ' The second registration ESPs the host again, and the Spin line still in the chat reloads
        ' round 1 with row one open.
        Assert.Equal(2, ChatLines().Count(Function(l) l = "ESP to HOST: Register my mind please!"))
        Assert.Equal("1", Part("lblRound").Text)
        Assert.True(Part("pic01").Enabled)
    End Sub
End Class
