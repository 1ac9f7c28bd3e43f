' Scores the third and fourth guess rows of a four-peg code-guessing board when the player clicks
' that row's peg cover. Each handler compares the row's four guess pictures with the four answer
' pictures pic0001 to pic0004 and counts exact matches and misplaced colours. It then shows the
' matching result-peg image, adds gold and silver peg values to lblPoints and builds a
' pipe-delimited status message that goes through EncryptSpin and DapiESP. The shared solveFlag is
' cleared on entry, set only when all four pegs match, and decides whether the solution is
' revealed and boardGrid is reset.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scores row 3 (guess boxes pic09 to pic12). It does nothing until all four guess boxes hold
    ''' an image, so the cover stays clickable until the row is full.
    ''' </summary>
    Private Sub picPegCover3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPegCover3.Click
        Dim currentPoints As Integer = 0
        Dim wrongPoints As Integer = 0

        Dim pictureNum As System.Collections.ArrayList = New System.Collections.ArrayList()
        Dim empty As Boolean = False
        Dim numRights As Integer = 0
        Dim numWrongs As Integer = 0
        ' Cleared first so a solve from an earlier row does not carry over; only a four-peg match
        ' below sets it again.
        solveFlag = False

        For j As Integer = 9 To 12
            Dim c As PictureBox
            Dim p As PictureBox
            If j = 9 Then
                ' Concatenating 9 directly would give "pic9", but the control is named "pic09", so
                ' a leading zero is added for that one box.
                c = Me.Controls.Find("pic" & "0" & j, True)(0)
            Else
                c = Me.Controls.Find("pic" & j, True)(0)
            End If
            ' Subtracting 8 maps guess positions 9 to 12 onto answer boxes pic0001 to pic0004 in
            ' the same column.
            p = Me.Controls.Find("pic" & "000" & (j - 8), True)(0)
            If Not (c.Image Is Nothing) Then
                If AreSameImage(c.Image, p.Image) Then
                    currentPoints += 1
                Else
                    ' Only positions that missed an exact match are kept, so an answer peg already
                    ' scored gold can never also be counted as silver.
                    pictureNum.Add(j)
                End If
            Else
                ' The first empty box stops the scan. Counts so far are local and are discarded,
                ' and no control is changed.
                empty = True
                Exit For
            End If
        Next
        ' Locking the guess boxes and hiding the cover first means this row cannot be edited or
        ' scored twice.
        If Not empty Then
            For k As Integer = 9 To 12
                Me.Controls.Find("pic" & Format(k, "00"), True)(0).Enabled = False
            Next
            picPegCover3.Visible = False
            disabledFeltButton()
            ' Holds one key per answer slot already used for a silver peg, so a single answer
            ' colour is not credited to two different guesses.
            Dim wrongMatched As Generic.List(Of Integer) = New List(Of Integer)
            ' Example: unmatched guesses Red, Red, Green at 9, 10 and 11, with answers Blue,
            ' Green, Red at the same places. The first Red takes answer slot 3. The second Red
            ' finds slot 3 used and nothing else, so it scores nothing. Green takes slot 2, giving
            ' wrongPoints = 2.
            For i As Integer = 1 To pictureNum.Count
                Dim rowPictureNum As Integer = pictureNum(i - 1)
                Dim c As PictureBox
                If rowPictureNum = 9 Then
                    c = Me.Controls.Find("pic" & "0" & rowPictureNum, True)(0)
                Else
                    c = Me.Controls.Find("pic" & rowPictureNum, True)(0)
                End If
                For k As Integer = 1 To pictureNum.Count
                    Dim p As PictureBox = Me.Controls.Find("pic" & "000" & (pictureNum(k - 1) - 8), True)(0)
                    ' Exit For runs only after a slot is newly claimed. A match on a slot that is
                    ' already used keeps scanning the other slots.
                    If (AreSameImage(c.Image, p.Image)) AndAlso (k <> i) Then
                        ' k - 1 - 8 is distinct for each k, so it works as the key for answer slot
                        ' k even though the value is negative.
                        If Not wrongMatched.Contains(k - 1 - 8) Then
                            wrongPoints += 1
                            wrongMatched.Add(k - 1 - 8)
                            Exit For
                        End If
                    End If
                Next

            Next

            ' Picks the result image for each rights/wrongs pair. With three rights at most one
            ' wrong is possible, and with two rights at most two. Adding an Integer to the label's
            ' String text makes VB add the numbers, so lblPoints keeps a running total.
            If currentPoints = 1 Then
                If wrongPoints = 1 Then
                    pic003.Image = My.Resources.oneRightoneWrong
                    lblPoints.Text += currentPoints * GoldPeg
                    lblPoints.Text += wrongPoints * SilverPeg
                    numRights = currentPoints
                    numWrongs = wrongPoints
                ElseIf wrongPoints = 2 Then
                    pic003.Image = My.Resources.oneRighttwoWrong
                    lblPoints.Text += currentPoints * GoldPeg
                    lblPoints.Text += wrongPoints * SilverPeg
                    numRights = currentPoints
                    numWrongs = wrongPoints
                ElseIf wrongPoints = 3 Then
                    pic003.Image = My.Resources.oneRightthreeWrong
                    lblPoints.Text += currentPoints * GoldPeg
                    lblPoints.Text += wrongPoints * SilverPeg
                    numRights = currentPoints
                    numWrongs = wrongPoints
                Else
                    pic003.Image = My.Resources.oneRight
                    lblPoints.Text += currentPoints * GoldPeg
                    numRights = currentPoints
                End If
            ElseIf currentPoints = 2 Then
                If wrongPoints = 2 Then
                    pic003.Image = My.Resources.twoRighttwoWrong
                    lblPoints.Text += currentPoints * GoldPeg
                    lblPoints.Text += wrongPoints * SilverPeg
                    numRights = currentPoints
                    numWrongs = wrongPoints
                ElseIf wrongPoints = 1 Then
                    pic003.Image = My.Resources.twoRightoneWront
                    lblPoints.Text += currentPoints * GoldPeg
                    lblPoints.Text += wrongPoints * SilverPeg
                    numRights = currentPoints
                    numWrongs = wrongPoints
                Else
                    ' Reached when wrongPoints is 0, so only gold pegs are added.
                    pic003.Image = My.Resources.twoRight
                    lblPoints.Text += currentPoints * GoldPeg
                    numRights = currentPoints
                End If
            ElseIf currentPoints = 3 Then
                If wrongPoints = 1 Then
                    pic003.Image = My.Resources.threeRightoneWrong
                    lblPoints.Text += currentPoints * GoldPeg
                    lblPoints.Text += wrongPoints * SilverPeg
                    numRights = currentPoints
                    numWrongs = wrongPoints
                Else
                    pic003.Image = My.Resources.threeRight
                    lblPoints.Text += currentPoints * GoldPeg
                    numRights = currentPoints
                End If
            ElseIf currentPoints = 4 Then
                ' All four exact means pictureNum is empty and wrongPoints is 0. Only this case
                ' calls RowPoints and marks the board solved.
                pic003.Image = My.Resources.fourRight
                lblPoints.Text += currentPoints * GoldPeg
                numRights = currentPoints
                'rowpoints 
                RowPoints(3)
                solveFlag = True
            End If
            '-----------------------------------------------else Flag
            If currentPoints = 0 Then
                If wrongPoints = 1 Then
                    pic003.Image = My.Resources.oneWrong
                    lblPoints.Text += wrongPoints * SilverPeg
                    numWrongs = wrongPoints
                ElseIf wrongPoints = 2 Then
                    pic003.Image = My.Resources.twoWrong
                    lblPoints.Text += wrongPoints * SilverPeg
                    numWrongs = wrongPoints
                ElseIf wrongPoints = 3 Then
                    pic003.Image = My.Resources.threeWrong
                    lblPoints.Text += wrongPoints * SilverPeg
                    numWrongs = wrongPoints
                ElseIf wrongPoints = 4 Then
                    pic003.Image = My.Resources.fourWrong
                    lblPoints.Text += wrongPoints * SilverPeg
                    numWrongs = wrongPoints
                End If
            End If
            ' No right and no wrong leaves the result box blank and adds no points.
            If currentPoints = 0 And wrongPoints = 0 Then
                pic003.Image = Nothing
            End If
            ' A solve uncovers the solution and plays the level-up sound, but only when sound is
            ' switched on in the menu.
            If solveFlag Then
                picSolutionCover.Visible = False
                If SoundToolStripMenuItem.Checked Then
                    My.Computer.Audio.Play(Application.StartupPath & "\level up.wav")
                End If
                ' Field order: level, points, round, calculateBoardGrid(), rights, wrongs,
                ' solution, solved flag "Y", lastChar, then a trailing pipe. lblPoints already
                ' includes this row's points.
                Dim msg As String = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & numRights &
                       "|" & numWrongs & "|" & solution & "|" & "Y" & "|" & lastChar & "|"
                Dim richText As String = "" & RichTextBox2.Text
                ' The "SpinSend|" tag stays in plain text in front of the encrypted payload.
                Dim txt As String = "SpinSend|" & EncryptSpin(msg)
                DapiESP(richText, txt, 5000)
                ' boardGrid is reset only after calculateBoardGrid has been read into the message.
                ' ReDim without Preserve gives a fresh 33-element array of default values.
                ReDim boardGrid(32)
            Else
                ' Same layout as the solved message except for the "N" flag; the board grid is
                ' kept for the following rows.
                Dim msg As String = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & numRights &
                         "|" & numWrongs & "|" & solution & "|" & "N" & "|" & lastChar & "|"
                Dim richText As String = "" & RichTextBox2.Text
                Dim txt As String = "SpinSend|" & EncryptSpin(msg)
                DapiESP(richText, txt, 5000)
                If SoundToolStripMenuItem.Checked Then
                    My.Computer.Audio.Play(Application.StartupPath & "\results.wav")
                End If
            End If
            ' Enabled after any fully scored row, whether or not it was solved.
            btnGetGems.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Scores row 4 (guess boxes pic13 to pic16) with the same steps as row 3, writing the result
    ''' to pic004 and calling RowPoints(4) on a solve.
    ''' </summary>
    Private Sub picPegCover4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPegCover4.Click
        Dim currentPoints As Integer = 0
        Dim wrongPoints As Integer = 0

        Dim pictureNum As System.Collections.ArrayList = New System.Collections.ArrayList()
        Dim empty As Boolean = False
        Dim numRights As Integer = 0
        Dim numWrongs As Integer = 0
        solveFlag = False

        For j As Integer = 13 To 16
            ' Positions 13 to 16 already have two digits, so no special case for the control name
            ' is needed.
            Dim c As PictureBox = Me.Controls.Find("pic" & j, True)(0)
            ' Subtracting 12 maps positions 13 to 16 onto answer boxes pic0001 to pic0004.
            Dim p As PictureBox = Me.Controls.Find("pic" & "000" & (j - 12), True)(0)
            If Not (c.Image Is Nothing) Then
                If AreSameImage(c.Image, p.Image) Then
                    currentPoints += 1
                Else
                    pictureNum.Add(j)
                End If
            Else
                empty = True
                Exit For
            End If
        Next
        If Not empty Then
            For k As Integer = 13 To 16
                ' Locks the guess boxes before scoring so the row cannot be changed after it is
                ' judged.
                Me.Controls.Find("pic" & k, True)(0).Enabled = False
            Next
            picPegCover4.Visible = False
            disabledFeltButton()
            Dim wrongMatched As Generic.List(Of Integer) = New List(Of Integer)
            For i As Integer = 1 To pictureNum.Count
                Dim c As PictureBox = Me.Controls.Find("pic" & pictureNum(i - 1), True)(0)
                For k As Integer = 1 To pictureNum.Count
                    Dim p As PictureBox = Me.Controls.Find("pic" & "000" & (pictureNum(k - 1) - 12), True)(0)
                    If (AreSameImage(c.Image, p.Image)) AndAlso (k <> i) Then
                        ' k - 1 - 12 is unique for each k, so it marks answer slot k as used, as
                        ' in row 3.
                        If Not wrongMatched.Contains(k - 1 - 12) Then
                            wrongPoints += 1
                            wrongMatched.Add(k - 1 - 12)
                            Exit For
                        End If
                    End If
                Next

            Next
            ' Scoring ladder identical to row 3's. Each branch adds currentPoints * GoldPeg and,
            ' when there are misplaced colours, wrongPoints * SilverPeg.
            If currentPoints = 1 Then
                If wrongPoints = 1 Then
                    pic004.Image = My.Resources.oneRightoneWrong
                    lblPoints.Text += currentPoints * GoldPeg
                    lblPoints.Text += wrongPoints * SilverPeg
                    numRights = currentPoints
                    numWrongs = wrongPoints
                ElseIf wrongPoints = 2 Then
                    pic004.Image = My.Resources.oneRighttwoWrong
                    lblPoints.Text += currentPoints * GoldPeg
                    lblPoints.Text += wrongPoints * SilverPeg
                    numRights = currentPoints
                    numWrongs = wrongPoints
                ElseIf wrongPoints = 3 Then
                    pic004.Image = My.Resources.oneRightthreeWrong
                    lblPoints.Text += currentPoints * GoldPeg
                    lblPoints.Text += wrongPoints * SilverPeg
                    numRights = currentPoints
                    numWrongs = wrongPoints
                Else
                    pic004.Image = My.Resources.oneRight
                    lblPoints.Text += currentPoints * GoldPeg
                    numRights = currentPoints
                End If
            ElseIf currentPoints = 2 Then
                If wrongPoints = 2 Then
                    pic004.Image = My.Resources.twoRighttwoWrong
                    lblPoints.Text += currentPoints * GoldPeg
                    lblPoints.Text += wrongPoints * SilverPeg
                    numRights = currentPoints
                    numWrongs = wrongPoints
                ElseIf wrongPoints = 1 Then
                    pic004.Image = My.Resources.twoRightoneWront
                    lblPoints.Text += currentPoints * GoldPeg
                    lblPoints.Text += wrongPoints * SilverPeg
                    numRights = currentPoints
                    numWrongs = wrongPoints
                Else
                    pic004.Image = My.Resources.twoRight
                    lblPoints.Text += currentPoints * GoldPeg
                    numRights = currentPoints
                End If
            ElseIf currentPoints = 3 Then
                If wrongPoints = 1 Then
                    pic004.Image = My.Resources.threeRightoneWrong
                    lblPoints.Text += currentPoints * GoldPeg
                    lblPoints.Text += wrongPoints * SilverPeg
                    numRights = currentPoints
                    numWrongs = wrongPoints

                Else
                    pic004.Image = My.Resources.threeRight
                    lblPoints.Text += currentPoints * GoldPeg
                    numRights = currentPoints
                End If
            ElseIf currentPoints = 4 Then
                ' The only route to solveFlag = True for this row.
                pic004.Image = My.Resources.fourRight
                lblPoints.Text += currentPoints * GoldPeg
                numRights = currentPoints
                'rowpoints 
                RowPoints(4)
                solveFlag = True
            End If
            '-----------------------------------------------else Flag
            If currentPoints = 0 Then
                If wrongPoints = 1 Then
                    pic004.Image = My.Resources.oneWrong
                    lblPoints.Text += wrongPoints * SilverPeg
                    numWrongs = wrongPoints
                ElseIf wrongPoints = 2 Then
                    pic004.Image = My.Resources.twoWrong
                    lblPoints.Text += wrongPoints * SilverPeg
                    numWrongs = wrongPoints
                ElseIf wrongPoints = 3 Then
                    pic004.Image = My.Resources.threeWrong
                    lblPoints.Text += wrongPoints * SilverPeg
                    numWrongs = wrongPoints
                ElseIf wrongPoints = 4 Then
                    pic004.Image = My.Resources.fourWrong
                    lblPoints.Text += wrongPoints * SilverPeg
                    numWrongs = wrongPoints
                End If
            End If
            If currentPoints = 0 And wrongPoints = 0 Then
                pic004.Image = Nothing
            End If
            ' As in row 3, the message is built before boardGrid is cleared so that the sent grid
            ' reflects the finished board.
            If solveFlag Then
                picSolutionCover.Visible = False
                If SoundToolStripMenuItem.Checked Then
                    My.Computer.Audio.Play(Application.StartupPath & "\level up.wav")
                End If
                Dim msg As String = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & numRights &
                       "|" & numWrongs & "|" & solution & "|" & "Y" & "|" & lastChar & "|"
                Dim richText As String = "" & RichTextBox2.Text
                Dim txt As String = "SpinSend|" & EncryptSpin(msg)
                DapiESP(richText, txt, 5000)
                ReDim boardGrid(32)
            Else
                Dim msg As String = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & numRights &
                       "|" & numWrongs & "|" & solution & "|" & "N" & "|" & lastChar & "|"
                Dim richText As String = "" & RichTextBox2.Text
                Dim txt As String = "SpinSend|" & EncryptSpin(msg)
                DapiESP(richText, txt, 5000)
                If SoundToolStripMenuItem.Checked Then
                    My.Computer.Audio.Play(Application.StartupPath & "\results.wav")
                End If
            End If
            ' Enabled once the row has been scored, on either branch.
            btnGetGems.Enabled = True
        End If

    End Sub
End Class
