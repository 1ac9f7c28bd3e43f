' Scores the first two guess rows of a four-peg code-breaking board when the player clicks a row's
' peg cover. Each handler compares the row's four guess PictureBoxes with the four solution
' PictureBoxes. It counts exact matches first. Then, among the unmatched positions only, it counts
' image matches at other positions, crediting each solution peg at most once. The counts choose a
' feedback image and are added to the points label, and a full match reveals the solution and
' calls RowPoints. Both handlers then build a pipe-separated state string, pass it through
' EncryptSpin and DapiESP, and share the form-level solveFlag and boardGrid.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Variables "

    ''' <summary>
    ''' Win32 message number that asks a window for the length of its text.
    ''' </summary>
    Private Const WM_GETTEXTLENGTH As Integer = &HE


#End Region

    ''' <summary>
    ''' Checks row 1: guess pegs pic01 to pic04 against solution pegs pic0001 to pic0004. Points are
    ''' added and state is sent only once all four guesses hold an image.
    ''' </summary>
    Private Sub picPegCover1_Click(sender As System.Object, e As System.EventArgs) Handles picPegCover1.Click
        Dim rightPegs As Integer = 0
        Dim wrongPeg As Integer = 0
        Dim emptyPegFound As Boolean
        Dim sentRightPegs As Integer
        Dim sentWrongPegs As Integer
        Dim listPegs As New ArrayList
        emptyPegFound = False
        sentRightPegs = 0
        sentWrongPegs = 0
        ' solveFlag is form-level state, reset here so an earlier row's solve cannot carry into
        ' this check; only the four-right branch below sets it.
        solveFlag = False
        For i As Integer = 1 To 4
            ' Controls.Find searches nested containers too, and indexing (0) throws if no control
            ' has that name, so the designer names must follow this pattern exactly.
            Dim guessPeg As PictureBox = Me.Controls.Find("pic0" & i, True)(0)
            Dim solutionPeg As PictureBox = Me.Controls.Find("pic000" & i, True)(0)

            ' A single empty peg stops the check. The cover stays, no points are scored,
            ' nothing is sent and the pegs before it can still be changed.
            If (guessPeg.Image Is Nothing) Then
                emptyPegFound = True
                Exit For
            Else
                ' A match at the same position scores a right peg; every other position number
                ' goes into listPegs for the misplaced pass below.
                If AreSameImage(guessPeg.Image, solutionPeg.Image) Then
                    rightPegs = rightPegs + 1
                Else
                    listPegs.Add(i)
                End If
            End If
        Next
        ' Disabling the guess pegs and hiding the cover freezes the row so the same guess cannot
        ' be scored twice.
        If emptyPegFound = False Then
            For k As Integer = 1 To 4
                Me.Controls.Find("pic0" & k, True)(0).Enabled = False
            Next
            Me.picPegCover1.Visible = False
            Call disabledFeltButton()

            ' Holds the solution slots already credited as misplaced, so one solution peg is never
            ' counted for two guesses.
            Dim usedList As New List(Of Integer)

            ' Example: solution R G B Y, guess R B G G. Position 1 is right, listPegs = 2,3,4.
            ' Guess B finds solution B at position 3 (slot 1 used). The first G finds solution G
            ' at position 2 (slot 0 used). The second G skips used slot 0 and finds nothing,
            ' giving 1 right and 2 wrong.
            For j As Integer = 1 To listPegs.Count
                Dim guessPeg As PictureBox = Me.Controls.Find("pic0" & listPegs(j - 1), True)(0)
                For k As Integer = 1 To listPegs.Count
                    Dim solutionPeg As PictureBox = Me.Controls.Find("pic000" & listPegs(k - 1), True)(0)
                    ' Exit For stops at the first usable solution peg, so each guess peg adds at
                    ' most one to wrongPeg.
                    If (AreSameImage(guessPeg.Image, solutionPeg.Image) AndAlso Not k = j AndAlso Not usedList.Contains(k - 1)) Then
                        wrongPeg = wrongPeg + 1
                        usedList.Add(k - 1)
                        Exit For
                    End If

                Next
            Next
            '--------------------- Solution and Peg Checker----------------------------------------
            If rightPegs = 1 Then
                ' Each right/wrong combination selects its own feedback image for pic001; the
                ' combinations are tested only in these nested branches.
                If wrongPeg = 1 Then
                    Me.pic001.Image = My.Resources.oneRightoneWrong
                    ' String += number uses VB's numeric addition when the text is numeric, so the
                    ' label must hold a number. For example, "10" plus 5 becomes "15", not "105".
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    ' sentRightPegs and sentWrongPegs carry the counts into the host message.
                    sentRightPegs = rightPegs
                    sentWrongPegs = wrongPeg
                ElseIf wrongPeg = 2 Then
                    Me.pic001.Image = My.Resources.oneRighttwoWrong
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentRightPegs = rightPegs
                    sentWrongPegs = wrongPeg
                ElseIf wrongPeg = 3 Then
                    Me.pic001.Image = My.Resources.oneRightthreeWrong
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentRightPegs = rightPegs
                    sentWrongPegs = wrongPeg
                Else
                    ' Covers one right peg with no misplaced ones; no silver points are added and
                    ' sentWrongPegs stays 0.
                    Me.pic001.Image = My.Resources.oneRight
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    sentRightPegs = rightPegs
                End If
            ElseIf rightPegs = 2 Then
                If wrongPeg = 2 Then
                    Me.pic001.Image = My.Resources.twoRighttwoWrong
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentRightPegs = rightPegs
                    sentWrongPegs = wrongPeg
                ElseIf wrongPeg = 1 Then
                    Me.pic001.Image = My.Resources.twoRightoneWront
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentRightPegs = rightPegs
                    sentWrongPegs = wrongPeg
                Else
                    Me.pic001.Image = My.Resources.twoRight
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    sentRightPegs = rightPegs
                End If
            ElseIf rightPegs = 3 Then
                If wrongPeg = 1 Then
                    Me.pic001.Image = My.Resources.threeRightoneWrong
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentRightPegs = rightPegs
                    sentWrongPegs = wrongPeg
                Else
                    Me.pic001.Image = My.Resources.threeRight
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    sentRightPegs = rightPegs
                End If
            ElseIf rightPegs = 4 Then
                Me.pic001.Image = My.Resources.fourRight
                Me.lblPoints.Text += (rightPegs * GoldPeg)
                sentRightPegs = rightPegs
                ' Only a full match calls RowPoints with this row's number and sets solveFlag,
                ' which selects the Y payload below.
                RowPoints(1)
                solveFlag = True
            End If
            '--------------------- Solution and Peg Checker----------------------------------------
            If rightPegs = 0 Then
                ' With no right pegs, only misplaced pegs score; the case of zero right and zero
                ' wrong falls through here and is handled next.
                If wrongPeg = 1 Then
                    Me.pic001.Image = My.Resources.oneWrong
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentWrongPegs = wrongPeg
                ElseIf wrongPeg = 2 Then
                    Me.pic001.Image = My.Resources.twoWrong
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentWrongPegs = wrongPeg
                ElseIf wrongPeg = 3 Then
                    Me.pic001.Image = My.Resources.threeWrong
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentWrongPegs = wrongPeg
                ElseIf wrongPeg = 4 Then
                    Me.pic001.Image = My.Resources.fourWrong
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentWrongPegs = wrongPeg
                End If
            End If

            ' Clears the feedback image when nothing matched, leaving the indicator empty.
            If rightPegs = 0 And wrongPeg = 0 Then
                Me.pic001.Image = Nothing
            End If
            If solveFlag Then
                ' Hiding the cover shows the solution pegs once the row is solved.
                Me.picSolutionCover.Visible = False
                If (Me.SoundToolStripMenuItem.Checked) Then
                    My.Computer.Audio.Play(Application.StartupPath + "\level up.wav")
                End If
                ' Fields are level, points, round, board grid, right count, wrong count, solution,
                ' Y for solved, and lastChar, each followed by a pipe. The points field already
                ' includes this row's score because the label was updated above.
                Dim payload As String = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & sentRightPegs & "|" & sentWrongPegs & "|" & solution & "|Y|" & Me.lastChar & "|"
                Dim IdText As String = "" & Me.RichTextBox2.Text
                Dim Message As String = "SpinSend|" & EncryptSpin(payload)
                ' The text of RichTextBox2 is passed as the identifier, and the encrypted payload
                ' is prefixed with the plain tag "SpinSend|".
                Call DapiESP(IdText, Message, 5000)
                ' ReDim without Preserve replaces boardGrid with a fresh array indexed 0 to 32. It
                ' runs after calculateBoardGrid was read into the payload, so the sent grid is the
                ' solved board.
                ReDim boardGrid(32)
            Else
                ' Same fields as the solved case but marked N. Here the sound plays after sending,
                ' whereas the solved case plays it before sending.
                Dim payload As String = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & sentRightPegs & "|" & sentWrongPegs & "|" & solution & "|N|" & Me.lastChar & "|"
                Dim IdText As String = "" & Me.RichTextBox2.Text
                Dim Message As String = "SpinSend|" & EncryptSpin(payload)
                Call DapiESP(IdText, Message, 5000)
                If (Me.SoundToolStripMenuItem.Checked) Then
                    My.Computer.Audio.Play(Application.StartupPath + "\results.wav")
                End If
            End If
            ' Enabled after every completed row check, whether or not the row was solved.
            Me.btnGetGems.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Row 2 repeats row 1's logic for guess pegs pic05 to pic08, writes feedback to pic002 and
    ''' passes 2 to RowPoints; scoring or payload changes must be made in both handlers.
    ''' </summary>
    Private Sub picPegCover2_Click(sender As System.Object, e As System.EventArgs) Handles picPegCover2.Click
        Dim rightPegs As Integer = 0
        Dim wrongPeg As Integer = 0
        Dim emptyPegFound As Boolean
        Dim sentRightPegs As Integer
        Dim sentWrongPegs As Integer
        Dim listPegs As New ArrayList
        emptyPegFound = False
        sentRightPegs = 0
        sentWrongPegs = 0
        solveFlag = False
        For i As Integer = 5 To 8
            Dim guessPeg As PictureBox = Me.Controls.Find("pic0" & i, True)(0)
            ' i - 4 maps guess positions 5 to 8 onto solution pegs pic0001 to pic0004.
            Dim solutionPeg As PictureBox = Me.Controls.Find("pic000" & i - 4, True)(0)

            If (guessPeg.Image Is Nothing) Then
                emptyPegFound = True
                Exit For
            Else
                If AreSameImage(guessPeg.Image, solutionPeg.Image) Then
                    rightPegs = rightPegs + 1
                Else
                    ' listPegs holds the row-2 position numbers 5 to 8, not 1 to 4.
                    listPegs.Add(i)
                End If
            End If
        Next
        If emptyPegFound = False Then
            For k As Integer = 5 To 8
                Me.Controls.Find("pic0" & k, True)(0).Enabled = False
            Next
            Me.picPegCover2.Visible = False
            Call disabledFeltButton()

            Dim usedList As New List(Of Integer)

            For j As Integer = 1 To listPegs.Count
                Dim guessPeg As PictureBox = Me.Controls.Find("pic0" & listPegs(j - 1), True)(0)
                For k As Integer = 1 To listPegs.Count
                    ' Subtracting 4 turns a stored position back into its solution peg number.
                    Dim solutionPeg As PictureBox = Me.Controls.Find("pic000" & (listPegs(k - 1) - 4), True)(0)
                    ' The usedList keys here are k - 5, which run from -4 to -1. They are offset
                    ' from row 1's keys but are still one distinct key per solution slot, because
                    ' Contains and Add use the same expression.
                    If (AreSameImage(guessPeg.Image, solutionPeg.Image) AndAlso Not k = j AndAlso Not usedList.Contains(k - 1 - 4)) Then
                        wrongPeg = wrongPeg + 1
                        usedList.Add(k - 1 - 4)
                        Exit For
                    End If

                Next
            Next
            '--------------------- Solution and Peg Checker----------------------------------------
            If rightPegs = 1 Then
                If wrongPeg = 1 Then
                    Me.pic002.Image = My.Resources.oneRightoneWrong
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentRightPegs = rightPegs
                    sentWrongPegs = wrongPeg
                ElseIf wrongPeg = 2 Then
                    Me.pic002.Image = My.Resources.oneRighttwoWrong
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentRightPegs = rightPegs
                    sentWrongPegs = wrongPeg
                ElseIf wrongPeg = 3 Then
                    Me.pic002.Image = My.Resources.oneRightthreeWrong
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentRightPegs = rightPegs
                    sentWrongPegs = wrongPeg
                Else
                    Me.pic002.Image = My.Resources.oneRight
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    sentRightPegs = rightPegs
                End If
            ElseIf rightPegs = 2 Then
                If wrongPeg = 2 Then
                    Me.pic002.Image = My.Resources.twoRighttwoWrong
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentRightPegs = rightPegs
                    sentWrongPegs = wrongPeg
                ElseIf wrongPeg = 1 Then
                    Me.pic002.Image = My.Resources.twoRightoneWront
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentRightPegs = rightPegs
                    sentWrongPegs = wrongPeg
                Else
                    Me.pic002.Image = My.Resources.twoRight
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    sentRightPegs = rightPegs
                End If
            ElseIf rightPegs = 3 Then
                If wrongPeg = 1 Then
                    Me.pic002.Image = My.Resources.threeRightoneWrong
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentRightPegs = rightPegs
                    sentWrongPegs = wrongPeg
                Else
                    Me.pic002.Image = My.Resources.threeRight
                    Me.lblPoints.Text += (rightPegs * GoldPeg)
                    sentRightPegs = rightPegs
                End If
            ElseIf rightPegs = 4 Then
                Me.pic002.Image = My.Resources.fourRight
                Me.lblPoints.Text += (rightPegs * GoldPeg)
                sentRightPegs = rightPegs
                ' A full match in this row calls RowPoints with 2 and sets solveFlag for the Y
                ' payload.
                RowPoints(2)
                solveFlag = True
            End If
            '--------------------- Solution and Peg Checker----------------------------------------
            If rightPegs = 0 Then
                If wrongPeg = 1 Then
                    Me.pic002.Image = My.Resources.oneWrong
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentWrongPegs = wrongPeg
                ElseIf wrongPeg = 2 Then
                    Me.pic002.Image = My.Resources.twoWrong
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentWrongPegs = wrongPeg
                ElseIf wrongPeg = 3 Then
                    Me.pic002.Image = My.Resources.threeWrong
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentWrongPegs = wrongPeg
                ElseIf wrongPeg = 4 Then
                    Me.pic002.Image = My.Resources.fourWrong
                    Me.lblPoints.Text += (wrongPeg * SilverPeg)
                    sentWrongPegs = wrongPeg
                End If
            End If

            ' Clears pic002 when the guess shares no image with the solution.
            If rightPegs = 0 And wrongPeg = 0 Then
                Me.pic002.Image = Nothing
            End If

            If solveFlag Then
                Me.picSolutionCover.Visible = False
                If (Me.SoundToolStripMenuItem.Checked) Then
                    My.Computer.Audio.Play(Application.StartupPath + "\level up.wav")
                End If
                Dim payload As String = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & sentRightPegs & "|" & sentWrongPegs & "|" & solution & "|Y|" & Me.lastChar & "|"
                Dim IdText As String = "" & Me.RichTextBox2.Text
                Dim Message As String = "SpinSend|" & EncryptSpin(payload)
                Call DapiESP(IdText, Message, 5000)
                ' Resets boardGrid only after the solved board has been serialized into the
                ' payload above.
                ReDim boardGrid(32)
            Else
                Dim payload As String = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & sentRightPegs & "|" & sentWrongPegs & "|" & solution & "|N|" & Me.lastChar & "|"
                Dim IdText As String = "" & Me.RichTextBox2.Text
                Dim Message As String = "SpinSend|" & EncryptSpin(payload)
                Call DapiESP(IdText, Message, 5000)
                If (Me.SoundToolStripMenuItem.Checked) Then
                    My.Computer.Audio.Play(Application.StartupPath + "\results.wav")
                End If
            End If
            ' The button becomes available after this row's check completes, in the same way as
            ' for row 1.
            Me.btnGetGems.Enabled = True
        End If
    End Sub

End Class
