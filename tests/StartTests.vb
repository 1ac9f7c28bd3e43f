''' <summary>
''' Checks how Form1 starts. With the chat file present, it restores the saved window position,
''' always-on-top and sound, and waits for registration with every cell closed. With the file
''' deleted, it reports that the client is not running and ends up hidden.
''' </summary>
Public Class StartTests
    Inherits World

    <Fact>
    Public Sub StartWithTheWorldClientIsReadyToRegister()
        Settings.WindowPosition = New Drawing.Point(40, 30)
        Settings.AlwaysOnTop = "Yes"
        Settings.SoundsOn = "No"
        StartForm()
        Assert.Equal(New Drawing.Point(40, 30), Form.Location)
        Assert.True(Form.TopMost)
        Assert.True(Part("AlwaysOnTopToolStripMenuItem").Checked)
        Assert.False(Part("SoundToolStripMenuItem").Checked)
        For i = 1 To 32
            Assert.False(Part("pic" & Format(i, "00")).Enabled)
        Next
        ' All 32 cells start at 6, the same value an unfilled cell keeps later.
        Assert.Equal(Enumerable.Repeat(6, 32), CType(Member("boardGrid"), Integer()).Take(32))
        Assert.True(Part("btnRegister").Enabled)
        Assert.Same(Part("btnRegister"), Form.ActiveControl)
        Assert.False(Part("btnGetGems").Enabled)
        Assert.False(Part("ResetToolStripMenuItem").Enabled)
        Assert.Empty(Dialogs)
    End Sub

    <Fact>
    Public Sub StartWithoutTheWorldClientSaysSoAndCloses()
        File.Delete(ChatFile)
        StartForm()
        Application.DoEvents()
        Assert.Equal({"World Client is not running!"}, Dialogs)
        Assert.False(Form.Visible)
    End Sub
End Class
