' Runs the main game window: at load it checks through the Dapi calls that the world client is
' present, restores saved window and sound settings, and wires the 32 board picture boxes to one
' click handler. Game state is shared through fields: boardGrid holds one code per cell (0 to 5
' for the colours listed in Form1_Load, 6 for empty), chooseGem carries a gem choice into
' pic_Click, and RichTextBox2 holds the host name, with the text "Host" meaning no host was found.
' Registering reads the chat text to find the host, which unlocks getting gems, and reset returns
' the window to its just-loaded state. Settings are kept as "Yes"/"No" strings that the menu
' handlers write and Load reads back.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Sub_Main"

    ''' <summary>
    ''' Setup happens only when DapiIsVZThere reports True; otherwise the user is warned,
    ''' WorldNotFound is set and the form closes.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Make sure the reset button is disabled until the user registers his mind
        ResetToolStripMenuItem.Enabled = False

        '-=-=-=-=-=-=- Check if World Client is running -=-=-=-=-=-=-=-=-=-=-=-=-=-=-
        DapiStart("ProgramName")
        If DapiIsVZThere() = True Then

            ' Restores the position that Form1_FormClosing saves on the way out.
            Location = New Point(My.Settings.WindowPosition.X, My.Settings.WindowPosition.Y)
            ' Settings are stored as the strings "Yes" or "No"; any other value leaves TopMost and
            ' the check mark as the designer set them.
            If My.Settings.AlwaysOnTop = "Yes" Then
                TopMost = True
                AlwaysOnTopToolStripMenuItem.Checked = True
            ElseIf My.Settings.AlwaysOnTop = "No" Then
                TopMost = False
                AlwaysOnTopToolStripMenuItem.Checked = False
            End If

            If My.Settings.SoundsOn = "Yes" Then
                SoundToolStripMenuItem.Checked = True
            ElseIf My.Settings.SoundsOn = "No" Then
                SoundToolStripMenuItem.Checked = False
            End If

            ' Reads the menu check mark rather than the setting, so a setting other than
            ' "Yes"/"No" falls back to the designer's check state.
            If SoundToolStripMenuItem.Checked = True Then
                My.Computer.Audio.Play(Application.StartupPath & "\start.wav")
            End If

            'Set the Start Round Setting of the Program
            My.Settings.StartRound = 0

            'Loop through all the picture boxes on the board
            For i = 1 To 32 Step 1
                ' Builds two-digit names to match the controls pic01 to pic32; for example i = 7
                ' gives "pic07" and i = 12 gives "pic12".
                Dim picNum As String = ""
                If i < 10 Then
                    picNum = "0" & i
                Else
                    picNum = i
                End If
                ' Find searches nested containers too; indexing (0) throws if no control has the
                ' name, so every pic01 to pic32 must exist.
                Dim pic As PictureBox = DirectCast(Controls.Find("pic" + picNum, True)(0), PictureBox)
                'Set their click events to the function pic_Click
                pic.Enabled = False
                ' Handlers are attached only here, so the reset handler just clears images and
                ' disables the boxes without subscribing again.
                AddHandler pic.Click, AddressOf pic_Click
                'Set them all to a value of
                ' 0 = green
                ' 1 = yellow
                ' 2 = orange
                ' 3 = blue
                ' 4 = pink
                ' 5 = red
                ' 6 = empty
                boardGrid(i - 1) = 6
            Next
            'Disable the unusable buttons and pictureboxes
            picPegCover1.Enabled = False
            picPegCover2.Visible = False
            btnGetGems.Enabled = False
            'Enable the register my mind button
            btnRegister.Enabled = True
            ' Gives the register button focus so the keyboard acts on it first.
            btnRegister.Select()
        Else
            Dim msg As String = "World Client is not running!"
            Dim caption As String = "World Client not found!"
            Dim result = MessageBox.Show(msg, caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' The flag makes Form1_FormClosing skip saving the position and asking for
            ' confirmation.
            WorldNotFound = True
            Me.Close()
        End If
        '-=-=-=-=-=-=-=-Check if World Client is running End-=-=-=-=-=-=-=-=-=-=-=-=-=
    End Sub

    ''' <summary>
    ''' Saves the window position before asking, so the position is stored even when the user then
    ''' cancels the exit.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If WorldNotFound = True Then

        Else
            My.Settings.WindowPosition = New Point(Location.X, Location.Y)
            My.Settings.Save()
            Dim msg As String = "Are you sure you want to exit Master Mind Card?"
            Dim caption As String = "Exit Master Mind Card?"
            Dim result = MessageBox.Show(msg, caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Cancelling the event keeps the form open and the Dapi session running.
            If result = Windows.Forms.DialogResult.No Then
                e.Cancel = True
            Else
                ' DapiStop runs only on a confirmed exit, after the settings are already saved.
                DapiStop()
                NotifyIcon1.Visible = False   'remove the icon from the taskbar
                NotifyIcon1.Dispose()         'This disposes of the notifyIcon from memory
                Me.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flips the check mark in code and saves straight away, writing the same "Yes"/"No" strings
    ''' that Form1_Load reads.
    ''' </summary>
    Private Sub AlwaysOnTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlwaysOnTopToolStripMenuItem.Click
        If AlwaysOnTopToolStripMenuItem.Checked = False Then
            AlwaysOnTopToolStripMenuItem.Checked = True
            TopMost = True
            My.Settings.AlwaysOnTop = "Yes"
            My.Settings.Save()
        Else
            AlwaysOnTopToolStripMenuItem.Checked = False
            TopMost = False
            My.Settings.AlwaysOnTop = "No"
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Only the setting and check mark change here; sounds are played elsewhere only when this item
    ''' is checked.
    ''' </summary>
    Private Sub SoundToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundToolStripMenuItem.Click
        If SoundToolStripMenuItem.Checked = False Then
            SoundToolStripMenuItem.Checked = True
            My.Settings.SoundsOn = "Yes"
            My.Settings.Save()
        Else
            SoundToolStripMenuItem.Checked = True
            SoundToolStripMenuItem.Checked = False
            My.Settings.SoundsOn = "No"
            My.Settings.Save()
        End If
    End Sub

    Private Sub ResetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetToolStripMenuItem.Click
        'Return the window to the state it has just after start: the board cells empty and disabled
        For i = 1 To 32 Step 1
            ' Format(i, "00") gives the same names pic01 to pic32 that Form1_Load builds by hand.
            Dim pic As PictureBox = DirectCast(Controls.Find("pic" & Format(i, "00"), True)(0), PictureBox)
            pic.Image = Nothing
            pic.Enabled = False
        Next
        For i = 0 To 32 Step 1
            ' Every cell is set back to 6, the empty code.
            boardGrid(i) = 6
        Next
        'Clear the peg results; only the first row's peg cover shows, disabled
        For i = 1 To 8 Step 1
            ' Names here become pic001 to pic008 for the peg results and picPegCover1 to
            ' picPegCover8; the comparison (i = 1) leaves only the first cover visible.
            DirectCast(Controls.Find("pic00" & i, True)(0), PictureBox).Image = Nothing
            Controls.Find("picPegCover" & i, True)(0).Visible = (i = 1)
        Next
        picPegCover1.Enabled = False
        'Clear the solution gems and cover them
        For i = 1 To 4 Step 1
            ' Names become pic0001 to pic0004, the solution gem boxes, which picSolutionCover then
            ' hides again.
            DirectCast(Controls.Find("pic000" & i, True)(0), PictureBox).Image = Nothing
        Next
        picSolutionCover.Visible = True
        lblRound.Text = "0"
        lblPoints.Text = "0"
        lblLevel.Text = "0"
        ' "Host" is the placeholder that btnRegister_MouseClick and btnTYHost_MouseClick test for
        ' to mean no host is known.
        RichTextBox2.Text = "Host"
        'The felts show their own images again, disabled, with no gem picked
        pic01Felt.Image = My.Resources.pic01FeltGreen
        pic02Felt.Image = My.Resources.pic02FeltYellow
        pic03Felt.Image = My.Resources.pic03FeltOrange
        pic04Felt.Image = My.Resources.pic04FeltBlue
        pic05Felt.Image = My.Resources.pic05FeltPink
        pic06Felt.Image = My.Resources.pic06FeltRed
        For i = 1 To 6 Step 1
            Controls.Find("pic0" & i & "Felt", True)(0).Visible = True
        Next
        disabledFeltButton()
        ' With chooseGem empty, a board click matches no branch in pic_Click and leaves the grid
        ' as it is.
        chooseGem = ""
        Me.Cursor = Cursors.Arrow
        'The round bookkeeping starts again
        rowNumber = 1
        ' StartRound goes back to 0, the same value Form1_Load sets, and getRound overwrites it
        ' later.
        My.Settings.StartRound = 0
        btnGetGems.Enabled = False
        ResetToolStripMenuItem.Enabled = False
        ' Registration is the only way forward again, as after a fresh load.
        btnRegister.Enabled = True
        btnRegister.Select()
    End Sub

#End Region

#Region "ContextMenu"
    ''' <summary>
    ''' Both exit items go through Close, so the save and confirmation in Form1_FormClosing always
    ''' run.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' ShowDialog blocks this window until the about box closes, while the help form below
        ' opens with Show and leaves this window usable.
        Form2.ShowDialog()
    End Sub

    Private Sub AboutMasterMindToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMasterMindToolStripMenuItem.Click
        Form2.ShowDialog()
    End Sub

    Private Sub HowToPlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HowToPlayToolStripMenuItem.Click
        Form3.Show()
    End Sub

    ''' <summary>
    ''' Reset is enabled first and disabled again at the end if no host turns out to be found.
    ''' </summary>
    Private Sub btnRegister_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnRegister.MouseClick
        'Set the Reset button to enabled
        ResetToolStripMenuItem.Enabled = True
        '-=-=-=-=-=-=-=-=Get The Host on Startup Register My Mind Button Pressed-=-=-=-=-=-=-
        Dim buffer = New [String](ChrW(0), 32678)
        ' The buffer is 32678 NUL characters passed with its own length; the returned chat text
        ' fills RichTextBox1 so it can be read line by line.
        RichTextBox1.Text = DapiGetText(buffer, Len(buffer), 5000)
        ' Scans from the last line back, so the most recent welcome line wins and Exit For stops
        ' at it.
        For x = RichTextBox1.Lines.Length - 1 To 0 Step -1
            Dim line As String = RichTextBox1.Lines(x)
            If (line.IndexOf("** Welcome to the Game of Master Mind **") <> -1) Then
                ' The host name is the text before the first colon; for a line "HostName: **
                ' Welcome to the Game of Master Mind **" delim(0) is "HostName".
                Dim delim() = line.Split(":")
                Dim temp As String = delim(0).Substring(0)
                Dim bFound As Boolean
                bFound = True
                If bFound = False Then

                Else
                    ' Sends the registration request to the host, then moves the UI on: register
                    ' off, get gems on and focused, felts hidden.
                    DapiESP("" & temp, "Register my mind please!", 5000)
                    RichTextBox2.Text = temp
                    btnRegister.Enabled = False
                    btnGetGems.Enabled = True
                    btnGetGems.Select()

                    pic01Felt.Visible = False
                    pic02Felt.Visible = False
                    pic03Felt.Visible = False
                    pic04Felt.Visible = False
                    pic05Felt.Visible = False
                    pic06Felt.Visible = False
                End If
                Exit For
            End If
        Next
        '-=-=-=-=-=-=-=-=-=-End of Getting The Host on Startup Register My Mind Button Pressed-=-=-=-=-=-
        If RichTextBox2.Text = "Host" Then
            ResetToolStripMenuItem.Enabled = False
            Dim msg As String = "Host not found!"
            Dim caption As String = "Host not found!"
            Dim result = MessageBox.Show(msg, caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub btnWTG_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnWTG.MouseClick
        DapiSpeak("WTG ´", 5000)
    End Sub

    Private Sub btnGoodLuck_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGoodLuck.MouseClick
        DapiSpeak("Good Luck Everyone ´", 5000)
    End Sub

    Private Sub btnTYHost_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTYHost.MouseClick
        If RichTextBox2.Text = "Host" Then
            Dim msg As String = "Host not found!"
            Dim caption As String = "Host not found!"
            Dim result = MessageBox.Show(msg, caption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' The button stays disabled while the message goes out, so a second click cannot send
            ' it twice.
            btnTYHost.Enabled = False
            ' NewButtonActive(10) chooses between a public line naming the host and a direct ESP
            ' message to the host.
            If NewButtonActive(10) = True Then
                Call DapiSpeak("Thank you for hosting " & RichTextBox2.Text & " ·", 5000)
            Else
                Call DapiESP(RichTextBox2.Text, "Thank you for hosting ·", 5000)
            End If
            btnTYHost.Enabled = True
        End If
    End Sub

    Private Sub WTGDPWinnersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WTGDPWinnersToolStripMenuItem.Click
        DapiSpeak("WTG DP Winners ´", 5000)
    End Sub

    Private Sub WTGWinnersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WTGWinnersToolStripMenuItem.Click
        DapiSpeak("WTG Winners ´", 5000)
    End Sub

    Private Sub GLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GLToolStripMenuItem.Click
        DapiSpeak("Good Luck ´", 5000)
    End Sub

    Private Sub AwwwwwToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AwwwwwToolStripMenuItem.Click
        DapiSpeak("Awwwww", 5000)
    End Sub

    Private Sub TYToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TYToolStripMenuItem.Click
        DapiSpeak("Thank You ³", 5000)
    End Sub
#End Region

    '------------------------------------------------------------

    Private Function NewButtonActive(ByVal ButtonNumber As Short) As Boolean

        ' The order matters: windows are renamed, the Dapi check runs, then the titles are
        ' restored from the handles that RenameToVzones recorded.
        RenameToVzones()
        NewButtonActive = DapiIsButtonActive(ButtonNumber)
        UndoRenameVzones()

    End Function

    Private Sub RenameToVzones()

        Dim looper As Integer
        Dim hwnd As Integer
        Dim titlestring As String
        Dim ProcessRunningNow As Process

        ' Both lists are cleared so UndoRenameVzones only touches windows renamed in this pass.
        NamesChanged.Items.Clear()
        NamesToChange.Items.Clear()

        Dim windowPrefix As String = "worldsaway"

        For Each ProcessRunningNow In Process.GetProcesses()
            titlestring = ProcessRunningNow.MainWindowTitle
            ' Only titles longer than the prefix and starting with it are collected; a title
            ' exactly equal to "worldsaway" is skipped.
            If titlestring.Length > windowPrefix.Length Then

                If Mid(titlestring, 1, windowPrefix.Length) = windowPrefix Then
                    hwnd = FindWindow(vbNullString, ProcessRunningNow.MainWindowTitle)
                    NamesToChange.Items.Add(ProcessRunningNow.MainWindowTitle)

                End If
            End If
        Next

        For looper = 0 To NamesToChange.Items.Count - 1
            titlestring = NamesToChange.Items(looper).Text
            hwnd = FindWindow(vbNullString, titlestring)
            ' After a rename, FindWindow with the old title finds the next window that still has
            ' it, so windows sharing a title are all renamed; the loop ends when FindWindow
            ' returns 0.
            While hwnd > 0
                SetWindowText(hwnd, "VZones " & titlestring)
                ' Each renamed handle is recorded so the prefix can be removed again.
                NamesChanged.Items.Add(hwnd)
                hwnd = FindWindow(vbNullString, titlestring)
            End While
        Next

    End Sub

    Private Sub UndoRenameVzones()

        Dim textLength As Long
        Dim loopi As Integer
        Dim hwnd As Integer
        Dim windowTitle As String

        For loopi = 0 To NamesChanged.Items.Count - 1
            ' The handle was stored as item text and is turned back into an Integer here.
            hwnd = NamesChanged.Items(loopi).Text

            If hwnd > 0 Then
                ' Asks for the title length, allocates that many spaces plus one, then reads the
                ' title into that buffer.
                textLength = SendMessageByNum(hwnd, WM_GETTEXTLENGTH, 0, 0)
                windowTitle = Space(textLength + 1)
                textLength = SendMessageByString(hwnd, WM_GETTEXT, textLength + 1, windowTitle)
                ' "VZones " is seven characters, so starting at character 8 drops it: "VZones
                ' worldsaway X" becomes "worldsaway X".
                windowTitle = Mid(windowTitle, 8)
                textLength = SetWindowText(hwnd, windowTitle)
            End If
        Next
    End Sub


    Private Sub pic_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim pic As PictureBox = DirectCast(sender, PictureBox)
        ' The cell index comes from the digits in the control name minus one; "pic07" gives 7 - 1
        ' = 6.
        Dim wasClicked As Integer = Integer.Parse((System.Text.RegularExpressions.Regex.Replace(pic.Name, "[^\d]", ""))) - 1
        If chooseGem = "Green" Then
            ' The old image is compared before it is replaced; the returned index, when not -1,
            ' comes from the same name and so equals wasClicked.
            Dim imageActive As Integer = CheckImageChange(My.Resources.greenGemstone, pic.Name)
            pic.Image = My.Resources.greenGemstone
            If SoundToolStripMenuItem.Checked = True Then
                My.Computer.Audio.Play(Application.StartupPath & "\place down.wav")
            End If
            ' Either way the clicked cell gets the colour code, here 0 for green; the other
            ' branches write 1 to 5 in the order listed in Form1_Load.
            If imageActive > -1 Then
                boardGrid(imageActive) = 0
            Else
                boardGrid(wasClicked) = 0
            End If
        ElseIf chooseGem = "Yellow" Then
            Dim imageActive As Integer = CheckImageChange(My.Resources.yellowGemstone, pic.Name)
            pic.Image = My.Resources.yellowGemstone
            If SoundToolStripMenuItem.Checked = True Then
                My.Computer.Audio.Play(Application.StartupPath & "\place down.wav")
            End If
            If imageActive > -1 Then
                boardGrid(imageActive) = 1
            Else
                boardGrid(wasClicked) = 1
            End If
        ElseIf chooseGem = "Orange" Then
            Dim imageActive As Integer = CheckImageChange(My.Resources.orangeGemstone, pic.Name)
            pic.Image = My.Resources.orangeGemstone
            If SoundToolStripMenuItem.Checked = True Then
                My.Computer.Audio.Play(Application.StartupPath & "\place down.wav")
            End If
            If imageActive > -1 Then
                boardGrid(imageActive) = 2
            Else
                boardGrid(wasClicked) = 2
            End If
        ElseIf chooseGem = "Blue" Then
            Dim imageActive As Integer = CheckImageChange(My.Resources.blueGemstone, pic.Name)
            pic.Image = My.Resources.blueGemstone
            If SoundToolStripMenuItem.Checked = True Then
                My.Computer.Audio.Play(Application.StartupPath & "\place down.wav")
            End If
            If imageActive > -1 Then
                boardGrid(imageActive) = 3
            Else
                boardGrid(wasClicked) = 3
            End If
        ElseIf chooseGem = "Pink" Then
            Dim imageActive As Integer = CheckImageChange(My.Resources.pinkGemstone, pic.Name)
            pic.Image = My.Resources.pinkGemstone
            If SoundToolStripMenuItem.Checked = True Then
                My.Computer.Audio.Play(Application.StartupPath & "\place down.wav")
            End If
            If imageActive > -1 Then
                boardGrid(imageActive) = 4
            Else
                boardGrid(wasClicked) = 4
            End If
        ElseIf chooseGem = "Red" Then
            Dim imageActive As Integer = CheckImageChange(My.Resources.redGemstone, pic.Name)
            pic.Image = My.Resources.redGemstone
            If SoundToolStripMenuItem.Checked = True Then
                My.Computer.Audio.Play(Application.StartupPath & "\place down.wav")
            End If
            If imageActive > -1 Then
                boardGrid(imageActive) = 5
            Else
                boardGrid(wasClicked) = 5
            End If
        End If
        ' Each gem choice places one gem: the cursor and chooseGem are reset after any click, even
        ' when no colour matched.
        Me.Cursor = Cursors.Arrow
        chooseGem = ""
    End Sub

    ''' <summary>
    ''' Returns the zero-based index of the box named picName when it already holds a different
    ''' image, and -1 when it is empty, holds the same image, or no box has that name.
    ''' </summary>
    Private Function CheckImageChange(ByVal pic As Image, ByVal picName As String) As Integer
        Dim pb As PictureBox
        For I = 0 To 31 Step 1
            ' I < 9 means I + 1 is a single digit, so a "0" is added to get pic01 to pic09.
            If (I < 9) Then
                pb = DirectCast(Controls.Find("pic0" & (I + 1), True)(0), PictureBox)
            Else
                pb = DirectCast(Controls.Find("pic" & (I + 1), True)(0), PictureBox)
            End If
            If pb.Name = picName Then
                If pb.Image IsNot Nothing Then
                    If AreSameImage(pic, pb.Image) = False Then
                        Return I
                    Else
                        Return -1
                    End If
                End If
            End If
        Next
        Return -1
    End Function

#Region "Button_Functions"

    ''' <summary>
    ''' Reads the latest "Get Your Gems for Round" line from the chat text and stores the round
    ''' number in My.Settings.StartRound.
    ''' </summary>
    Private Sub getRound()
        '-=-=-=-=-=-=-=-=Get The Round When Game is Started-=-=-=-=-=-=-
        Dim buffer = New [String](ChrW(0), 32678)
        RichTextBox1.Text = DapiGetText(buffer, Len(buffer), 5000)
        ' Like registration, this scans from the last line back and stops at the first match, so
        ' the newest announcement is used.
        For x = RichTextBox1.Lines.Length - 1 To 0 Step -1
            Dim line As String = RichTextBox1.Lines(x)
            If (line.IndexOf("** Get Your Gems for Round") <> -1) Then
                Dim delim() = line.Split(":")
                Dim temp As String = delim(0)
                Dim temp2 As String = delim(1)
                ' For "HostName: ** Get Your Gems for Round 12 **", the text after the colon
                ' starts with a space, so splitting on spaces gives an empty first item and index
                ' 7 is "12".
                delim = Split(temp2, " ")
                ' Left keeps at most two characters, so "12" stays "12" and "3" stays "3".
                Dim temp3 As String = Strings.Left(delim(7), 2)

                Dim bFound As Boolean
                bFound = True
                If bFound = False Then

                Else
                    My.Settings.StartRound = temp3
                End If
                Exit For
            End If
        Next
        '-=-=-=-=-=-=-=-=-=-End of Getting The Round When Game is Started-=-=-=-=-=-

    End Sub
#End Region

End Class
