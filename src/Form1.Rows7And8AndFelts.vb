' Scores the last two rows of a four-slot code-guessing board, runs the six felt gem pickers, and
' encodes score reports for the host. Clicking a row's peg cover compares its four slot images
' with the four hidden solution images pixel by pixel. It counts exact matches as gold and
' right-gem, wrong-place matches as silver, shows the matching peg picture, adds points to
' lblPoints, and sends a pipe-delimited report through DapiESP. The form fields solveFlag and
' boardGrid carry state between rows: solveFlag marks a solved row, and boardGrid is turned into a
' grid string before it is reallocated on a solve. Felt clicks set the cursor and chooseGem to a
' gem color until a row check disables the felts.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scores row 7, slots pic25 to pic28, and acts as that row's check button. The cover hides
    ''' itself only once all four slots hold a gem. Gold counts a slot whose image equals the
    ''' solution image in the same column. Silver is worked out afterwards from the slots that were
    ''' not gold.
    ''' </summary>
    Private Sub picPegCover7_Click(sender As Object, e As EventArgs) Handles picPegCover7.Click
        Dim count As Integer = 0
        Dim SilverPegs As Integer = 0
        Dim EmptyFound As Boolean
        Dim goldPegs As Integer
        ' Holds the slot numbers, 25 to 28, of filled slots that did not match their own column;
        ' the silver pass below works only on these.
        Dim NotGoldPositions As New ArrayList
        EmptyFound = False
        goldPegs = 0
        Dim silverPegs1 As Integer = 0
        ' solveFlag is a form field, so it is cleared here and set again only when all four slots
        ' are gold; the report branch below reads it.
        solveFlag = False

        For position As Integer = 25 To 28
            ' Passing True makes Controls.Find search nested containers; indexing the result with
            ' (0) throws if no control has that name.
            Dim PictureBoxEntry As PictureBox = CType(Controls.Find("pic" & position, True)(0), PictureBox)
            ' Concatenation binds more loosely than subtraction, so position 25 maps to pic0001
            ' and 28 to pic0004, the solution image in the same column.
            Dim PictureBoxSolution As PictureBox = CType(Controls.Find("pic000" & position - 24, True)(0), PictureBox)
            If PictureBoxEntry.Image IsNot Nothing Then
                If AreSameImage(PictureBoxEntry.Image, PictureBoxSolution.Image) = True Then
                    count += 1
                Else
                    NotGoldPositions.Add(position)
                End If
            Else
                ' A blank slot means the row is unfinished, so nothing is scored and its slots stay
                ' changeable.
                EmptyFound = True
                ' Leaving at the first blank discards any gold already counted, so clicking the
                ' cover again after filling the row starts the count from zero.
                Exit For
            End If
        Next

        ' The rest runs at most once per row, because the cover is hidden below and a hidden
        ' control cannot be clicked again.
        If EmptyFound = False Then
            ' Locks each slot in this row so the gem cannot be changed once the row is checked.
            For k As Integer = 25 To 28
                Me.Controls.Find("pic" & k, True)(0).Enabled = False
            Next
            picPegCover7.Visible = False
            ' Called right after the slots are locked, so no new gem can be picked up while this
            ' row is scored.
            disabledFeltButton()
            Dim usedPosition As New List(Of Integer)
            ' Silver pass: for each non-gold entry i, it scans the non-gold solution slots j and
            ' takes the first unclaimed one with the same image. Because of the claim list and
            ' Exit For, each solution gem yields at most one silver peg and each entry at most
            ' one.
            For i As Integer = 1 To NotGoldPositions.Count
                Dim PictureBoxEntry As PictureBox = CType(Controls.Find("pic" & NotGoldPositions(i - 1), True)(0), PictureBox)
                For j As Integer = 1 To NotGoldPositions.Count
                    Dim PictureBoxSolution As PictureBox = CType(Controls.Find("pic000" & NotGoldPositions(j - 1) - 24, True)(0), PictureBox)
                    If AreSameImage(PictureBoxEntry.Image, PictureBoxSolution.Image) = True Then

                        ' Slots where the gem is in the right place were already counted as gold
                        ' and are not in NotGoldPositions. This check also stops a slot from
                        ' matching itself.
                        If j <> i Then

                            ' The key depends only on j (it equals j - 25), so every solution slot
                            ' gets its own key. Example: NotGoldPositions holds 26, 27 and 28,
                            ' entry pic26 is Red, and the solutions pic0002 to pic0004 are Blue,
                            ' Red, Yellow. Then i = 1 matches j = 2, key -23 is new, and silver
                            ' becomes 1.
                            If usedPosition.Contains(j - 1 - 24) = False Then
                                SilverPegs += 1
                                usedPosition.Add(j - 1 - 24)
                                Exit For

                            End If
                        End If


                    End If
                Next

            Next

            ' Each branch picks the peg picture for the gold and silver pair and adds count *
            ' GoldPeg plus SilverPegs * SilverPeg to lblPoints. With Option Strict off, + between
            ' the label text and a number converts the text to a number, so the label must hold a
            ' numeric value. Example: gold 1 and silver 2 select oneRighttwoWrong and add GoldPeg
            ' + 2 * SilverPeg.
            If count = 1 Then
                If SilverPegs = 1 Then
                    pic007.Image = My.Resources.oneRightoneWrong
                    lblPoints.Text += count * GoldPeg
                    lblPoints.Text += SilverPegs * SilverPeg
                    goldPegs = count
                    silverPegs1 = SilverPegs
                ElseIf SilverPegs = 2 Then
                    pic007.Image = My.Resources.oneRighttwoWrong
                    lblPoints.Text += count * GoldPeg
                    lblPoints.Text += SilverPegs * SilverPeg
                    goldPegs = count
                    silverPegs1 = SilverPegs
                ElseIf SilverPegs = 3 Then
                    pic007.Image = My.Resources.oneRightthreeWrong
                    lblPoints.Text += count * GoldPeg
                    lblPoints.Text += SilverPegs * SilverPeg
                    goldPegs = count
                    silverPegs1 = SilverPegs
                Else
                    ' One gold leaves three other slots, so silver is at most three and this
                    ' branch is the zero-silver case; silverPegs1 stays 0.
                    pic007.Image = My.Resources.oneRight
                    lblPoints.Text += count * GoldPeg
                    goldPegs = count
                End If
            ElseIf count = 2 Then
                If SilverPegs = 2 Then
                    pic007.Image = My.Resources.twoRighttwoWrong
                    lblPoints.Text += count * GoldPeg
                    lblPoints.Text += SilverPegs * SilverPeg
                    goldPegs = count
                    silverPegs1 = SilverPegs
                ElseIf SilverPegs = 1 Then
                    pic007.Image = My.Resources.twoRightoneWront
                    lblPoints.Text += count * GoldPeg
                    lblPoints.Text += SilverPegs * SilverPeg
                    goldPegs = count
                    silverPegs1 = SilverPegs
                Else
                    ' Two gold leave two other slots, so this is the zero-silver case.
                    pic007.Image = My.Resources.twoRight
                    lblPoints.Text += count * GoldPeg
                    goldPegs = count

                End If
            ElseIf count = 3 Then
                If SilverPegs = 1 Then
                    pic007.Image = My.Resources.threeRightoneWrong
                    lblPoints.Text += count * GoldPeg
                    lblPoints.Text += SilverPegs * SilverPeg
                    goldPegs = count
                    silverPegs1 = SilverPegs
                Else
                    pic007.Image = My.Resources.threeRight
                    lblPoints.Text += count * GoldPeg
                    goldPegs = count
                End If
            ElseIf count = 4 Then

                ' All four gold: this branch shows fourRight and adds four gold pegs' worth of
                ' points. Then RowPoints adds the row 7 bonus of 2000 before the report reads
                ' lblPoints.
                pic007.Image = My.Resources.fourRight
                lblPoints.Text += count * GoldPeg
                goldPegs = count
                RowPoints(7)
                solveFlag = True

            End If

            ' No gold, so only silver points are added; silver 0 falls through every branch here
            ' and is handled by the next check.
            If count = 0 Then
                If SilverPegs = 1 Then
                    pic007.Image = My.Resources.oneWrong
                    lblPoints.Text += SilverPegs * SilverPeg
                    silverPegs1 = SilverPegs
                ElseIf SilverPegs = 2 Then
                    pic007.Image = My.Resources.twoWrong
                    lblPoints.Text += SilverPegs * SilverPeg
                    silverPegs1 = SilverPegs
                ElseIf SilverPegs = 3 Then
                    pic007.Image = My.Resources.threeWrong
                    lblPoints.Text += SilverPegs * SilverPeg
                    silverPegs1 = SilverPegs
                ElseIf SilverPegs = 4 Then
                    pic007.Image = My.Resources.fourWrong
                    lblPoints.Text += SilverPegs * SilverPeg
                    silverPegs1 = SilverPegs
                End If
            End If
            ' Clears the peg picture when the row has neither gold nor silver, so no picture from
            ' an earlier state stays shown.
            If count = 0 And SilverPegs = 0 Then
                pic007.Image = Nothing
            End If

            ' Both branches build the same report: level, points, round, grid string, gold,
            ' silver, solution, a Y or N solved flag and lastChar, with a trailing pipe. It is
            ' sent Base64-encoded after the SpinSend prefix. The points field includes this row's
            ' score because it is read after the additions above.
            If solveFlag = True Then
                picSolutionCover.Visible = False
                If SoundToolStripMenuItem.Checked = True Then
                    My.Computer.Audio.Play(Application.StartupPath & "\level up.wav")
                End If
                ' calculateBoardGrid reads boardGrid here, so it must run before the ReDim below
                ' replaces the grid.
                Dim scoreStr As String = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & goldPegs & "|" & silverPegs1 & "|" & solution & "|Y|" & lastChar & "|"
                ' Concatenating with an empty string turns Nothing into an empty String, so rq is
                ' always a String.
                Dim rq As String = "" & RichTextBox2.Text
                Dim command As String = "SpinSend|" & EncryptSpin(scoreStr)
                DapiESP(rq, command, 5000)

                ' ReDim without Preserve allocates a new array with indices 0 to 32, filled with
                ' default values, and drops the solved round's contents. calculateBoardGrid reads
                ' only indices 0 to 31.
                ReDim boardGrid(32)
            Else
                Dim scoreStr As String = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & goldPegs & "|" & silverPegs1 & "|" & solution & "|N|" & lastChar & "|"
                Dim rq As String = "" & RichTextBox2.Text
                Dim command As String = "SpinSend|" & EncryptSpin(scoreStr)
                DapiESP(rq, command, 5000)
                If SoundToolStripMenuItem.Checked = True Then
                    My.Computer.Audio.Play(Application.StartupPath & "\results.wav")
                End If
            End If

            ' Gem fetching is re-enabled only after a fully filled row has been scored, never on
            ' the blank-slot path.
            btnGetGems.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Scores row 8, slots pic29 to pic32, the same way as row 7, with an offset of 28 so pic29
    ''' maps to pic0001. It differs in the 1000 bonus from RowPoints(8) and in offering to reveal
    ''' the solution when the row is not solved.
    ''' </summary>
    Private Sub picPegCover8_Click(sender As Object, e As EventArgs) Handles picPegCover8.Click
        Dim count As Integer = 0
        Dim SilverPegs As Integer = 0
        Dim EmptyFound As Boolean
        Dim goldPegs As Integer
        Dim NotGoldPositions As New ArrayList
        EmptyFound = False
        goldPegs = 0
        Dim silverPegs1 As Integer = 0
        solveFlag = False

        For position As Integer = 29 To 32
            Dim PictureBoxEntry As PictureBox = CType(Controls.Find("pic" & position, True)(0), PictureBox)
            Dim PictureBoxSolution As PictureBox = CType(Controls.Find("pic000" & position - 28, True)(0), PictureBox)
            If PictureBoxEntry.Image IsNot Nothing Then
                If AreSameImage(PictureBoxEntry.Image, PictureBoxSolution.Image) = True Then
                    count += 1
                Else
                    NotGoldPositions.Add(position)
                End If
            Else
                EmptyFound = True
                Exit For

            End If
        Next

        If EmptyFound = False Then
            For k As Integer = 29 To 32
                Me.Controls.Find("pic" & k, True)(0).Enabled = False
            Next
            picPegCover8.Visible = False
            disabledFeltButton()
            Dim usedPosition As New List(Of Integer)
            For i As Integer = 1 To NotGoldPositions.Count
                Dim PictureBoxEntry As PictureBox = CType(Controls.Find("pic" & NotGoldPositions(i - 1), True)(0), PictureBox)
                For j As Integer = 1 To NotGoldPositions.Count
                    Dim PictureBoxSolution As PictureBox = CType(Controls.Find("pic000" & NotGoldPositions(j - 1) - 28, True)(0), PictureBox)
                    If AreSameImage(PictureBoxEntry.Image, PictureBoxSolution.Image) = True Then

                        If j <> i Then

                            ' Here the key equals j - 29, again one distinct value per solution
                            ' slot in this row.
                            If usedPosition.Contains(j - 1 - 28) = False Then
                                SilverPegs += 1
                                usedPosition.Add(j - 1 - 28)
                                Exit For

                            End If
                        End If


                    End If
                Next

            Next

            If count = 1 Then
                If SilverPegs = 1 Then
                    pic008.Image = My.Resources.oneRightoneWrong
                    lblPoints.Text += count * GoldPeg
                    lblPoints.Text += SilverPegs * SilverPeg
                    goldPegs = count
                    silverPegs1 = SilverPegs
                ElseIf SilverPegs = 2 Then
                    pic008.Image = My.Resources.oneRighttwoWrong
                    lblPoints.Text += count * GoldPeg
                    lblPoints.Text += SilverPegs * SilverPeg
                    goldPegs = count
                    silverPegs1 = SilverPegs
                ElseIf SilverPegs = 3 Then
                    pic008.Image = My.Resources.oneRightthreeWrong
                    lblPoints.Text += count * GoldPeg
                    lblPoints.Text += SilverPegs * SilverPeg
                    goldPegs = count
                    silverPegs1 = SilverPegs
                Else
                    pic008.Image = My.Resources.oneRight
                    lblPoints.Text += count * GoldPeg
                    goldPegs = count
                End If
            ElseIf count = 2 Then
                If SilverPegs = 2 Then
                    pic008.Image = My.Resources.twoRighttwoWrong
                    lblPoints.Text += count * GoldPeg
                    lblPoints.Text += SilverPegs * SilverPeg
                    goldPegs = count
                    silverPegs1 = SilverPegs
                ElseIf SilverPegs = 1 Then
                    pic008.Image = My.Resources.twoRightoneWront
                    lblPoints.Text += count * GoldPeg
                    lblPoints.Text += SilverPegs * SilverPeg
                    goldPegs = count
                    silverPegs1 = SilverPegs
                Else
                    pic008.Image = My.Resources.twoRight
                    lblPoints.Text += count * GoldPeg
                    goldPegs = count

                End If
            ElseIf count = 3 Then
                If SilverPegs = 1 Then
                    pic008.Image = My.Resources.threeRightoneWrong
                    lblPoints.Text += count * GoldPeg
                    lblPoints.Text += SilverPegs * SilverPeg
                    goldPegs = count
                    silverPegs1 = SilverPegs
                Else
                    pic008.Image = My.Resources.threeRight
                    lblPoints.Text += count * GoldPeg
                    goldPegs = count
                End If
            ElseIf count = 4 Then

                pic008.Image = My.Resources.fourRight
                lblPoints.Text += count * GoldPeg
                goldPegs = count
                ' Row 8 earns the smallest RowPoints bonus, 1000.
                RowPoints(8)
                solveFlag = True
            End If


            If count = 0 Then
                If SilverPegs = 1 Then
                    pic008.Image = My.Resources.oneWrong
                    lblPoints.Text += SilverPegs * SilverPeg
                    silverPegs1 = SilverPegs
                ElseIf SilverPegs = 2 Then
                    pic008.Image = My.Resources.twoWrong
                    lblPoints.Text += SilverPegs * SilverPeg
                    silverPegs1 = SilverPegs
                ElseIf SilverPegs = 3 Then
                    pic008.Image = My.Resources.threeWrong
                    lblPoints.Text += SilverPegs * SilverPeg
                    silverPegs1 = SilverPegs
                ElseIf SilverPegs = 4 Then
                    pic008.Image = My.Resources.fourWrong
                    lblPoints.Text += SilverPegs * SilverPeg
                    silverPegs1 = SilverPegs
                End If
            End If
            If count = 0 And SilverPegs = 0 Then
                pic008.Image = Nothing
            End If

            If solveFlag = True Then
                picSolutionCover.Visible = False
                If SoundToolStripMenuItem.Checked = True Then
                    My.Computer.Audio.Play(Application.StartupPath & "\level up.wav")
                End If
                Dim scoreStr As String = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & goldPegs & "|" & silverPegs1 & "|" & solution & "|Y|" & lastChar & "|"
                Dim rq As String = "" & RichTextBox2.Text
                Dim command As String = "SpinSend|" & EncryptSpin(scoreStr)
                DapiESP(rq, command, 5000)
                ReDim boardGrid(32)
            Else
                Dim scoreStr As String = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & goldPegs & "|" & silverPegs1 & "|" & solution & "|N|" & lastChar & "|"
                Dim rq As String = "" & RichTextBox2.Text
                Dim command As String = "SpinSend|" & EncryptSpin(scoreStr)
                DapiESP(rq, command, 5000)

                If SoundToolStripMenuItem.Checked = True Then
                    My.Computer.Audio.Play(Application.StartupPath & "\results.wav")
                End If

                ' No row follows row 8 among slots 1 to 32, so a miss here asks whether to uncover
                ' the solution. Only Yes hides picSolutionCover; No leaves it covered.
                Dim message As String
                Dim caption As String
                Dim result As DialogResult

                ' Set the message text.
                message = "Sorry, no level this round! Do you want to see the solution?"

                ' Set the text displayed in the caption.
                caption = "No Level! Solution?"

                ' Display the message box.
                result = MessageBox.Show(message, caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.No Then

                Else
                    picSolutionCover.Visible = False
                End If
            End If
            btnGetGems.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Compares two images pixel by pixel with GetPixel, returning False at the first differing
    ''' Color and True if none differs. Both arguments must be non-null Bitmap instances, or the
    ''' cast or the Width and Height reads throw. The loops use the first image's width and the
    ''' second's height, so images of different sizes can make GetPixel throw.
    ''' </summary>
    Private Function AreSameImage(ByVal image As Image, ByVal image1 As Image) As Boolean
        ' get Bitmap from Image
        Dim firstBmp As Bitmap = CType(image, Bitmap)
        Dim secondBmp As Bitmap = CType(image1, Bitmap)
        For i As Integer = 0 To firstBmp.Width - 1
            For j As Integer = 0 To secondBmp.Height - 1
                If firstBmp.GetPixel(i, j) <> secondBmp.GetPixel(i, j) Then
                    Return False
                End If
            Next j
        Next i
        Return True
    End Function

    ''' <summary>
    ''' Adds a bonus that falls by 1000 per row, (9 - row) * 1000: row 1 earns 8000 and row 8 earns
    ''' 1000. Any other row number adds nothing. The label text is converted and added to as in the
    ''' scoring branches.
    ''' </summary>
    Private Sub RowPoints(ByVal row As Integer)
        Select Case row
            Case 1
                lblPoints.Text += 8000
            Case 2
                lblPoints.Text += 7000
            Case 3
                lblPoints.Text += 6000
            Case 4
                lblPoints.Text += 5000
            Case 5
                lblPoints.Text += 4000
            Case 6
                lblPoints.Text += 3000
            Case 7
                lblPoints.Text += 2000
            Case 8
                lblPoints.Text += 1000
        End Select
    End Sub

    ''' <summary>
    ''' Builds the board part of the report. The loop always runs 32 times, for indices 0 to 31,
    ''' appending boardGrid(i).ToString() where the array is long enough and "6" past its end.
    ''' Example: a 20-element boardGrid gives its 20 values followed by twelve 6s. boardGrid must
    ''' not be Nothing, since Count() is called on it.
    ''' </summary>
    Private Function calculateBoardGrid() As String
        Dim newBoardGrid As String = ""
        Dim gemCount As Integer = 0
        Do
            If gemCount <= boardGrid.Count() - 1 Then
                newBoardGrid += boardGrid(gemCount).ToString()
            Else
                newBoardGrid += "6"
            End If

            gemCount += 1
        Loop While gemCount <= 31
        Return newBoardGrid
    End Function

    ''' <summary>
    ''' Disables the six gem felts so no gem can be picked up after a row has been checked; both row
    ''' handlers call it after locking their slots.
    ''' </summary>
    Private Sub disabledFeltButton()
        pic01Felt.Enabled = False
        pic02Felt.Enabled = False
        pic03Felt.Enabled = False
        pic04Felt.Enabled = False
        pic05Felt.Enabled = False
        pic06Felt.Enabled = False
    End Sub

    ''' <summary>
    ''' Each felt click selects its gem through the matching Get…Gem method and plays the pick-up
    ''' sound when sound is on. It then swaps the felt picture: a felt with no image gets the plain
    ''' colored felt, and one that already has an image gets the glow version, which it keeps on
    ''' later clicks.
    ''' </summary>
    Private Sub pic01Felt_Click(sender As Object, e As EventArgs) Handles pic01Felt.Click
        GetGreenGem()
        If SoundToolStripMenuItem.Checked = True Then
            My.Computer.Audio.Play(Application.StartupPath & "\pick up.wav")
        End If
        If pic01Felt.Image Is Nothing Then
            pic01Felt.Image = My.Resources.pic01FeltGreen
        Else
            pic01Felt.Image = My.Resources.pic01FeltGreenGlow
        End If

    End Sub

    Private Sub pic02Felt_Click(sender As Object, e As EventArgs) Handles pic02Felt.Click
        GetYellowGem()
        If SoundToolStripMenuItem.Checked = True Then
            My.Computer.Audio.Play(Application.StartupPath & "\pick up.wav")
        End If
        If pic02Felt.Image Is Nothing Then
            pic02Felt.Image = My.Resources.pic02FeltYellow
        Else
            pic02Felt.Image = My.Resources.pic02FeltYellowGlow
        End If

    End Sub

    Private Sub pic03Felt_Click(sender As Object, e As EventArgs) Handles pic03Felt.Click
        GetOrangeGem()
        If SoundToolStripMenuItem.Checked = True Then
            My.Computer.Audio.Play(Application.StartupPath & "\pick up.wav")
        End If
        If pic03Felt.Image Is Nothing Then
            pic03Felt.Image = My.Resources.pic03FeltOrange
        Else
            pic03Felt.Image = My.Resources.pic03FeltOrangeGlow
        End If
    End Sub

    Private Sub pic04Felt_Click(sender As Object, e As EventArgs) Handles pic04Felt.Click
        GetBlueGem()
        If SoundToolStripMenuItem.Checked = True Then
            My.Computer.Audio.Play(Application.StartupPath & "\pick up.wav")
        End If
        If pic04Felt.Image Is Nothing Then
            pic04Felt.Image = My.Resources.pic04FeltBlue
        Else
            pic04Felt.Image = My.Resources.pic04FeltBlueGlow
        End If
    End Sub

    Private Sub pic05Felt_Click(sender As Object, e As EventArgs) Handles pic05Felt.Click
        GetPinkGem()
        If SoundToolStripMenuItem.Checked = True Then
            My.Computer.Audio.Play(Application.StartupPath & "\pick up.wav")
        End If
        If pic05Felt.Image Is Nothing Then
            pic05Felt.Image = My.Resources.pic05FeltPink
        Else
            pic05Felt.Image = My.Resources.pic05FeltPinkGlow
        End If
    End Sub

    Private Sub pic06Felt_Click(sender As Object, e As EventArgs) Handles pic06Felt.Click
        GetRedGem()
        If SoundToolStripMenuItem.Checked = True Then
            My.Computer.Audio.Play(Application.StartupPath & "\pick up.wav")
        End If
        If pic06Felt.Image Is Nothing Then
            pic06Felt.Image = My.Resources.pic06FeltRed
        Else
            pic06Felt.Image = My.Resources.pic06FeltRedGlow
        End If
    End Sub

    ''' <summary>
    ''' Turns the gem bitmap into an icon handle with GetHicon, uses it as the form cursor, then
    ''' stores the color name in chooseGem. The six Get…Gem methods differ only in the resource used
    ''' and the name stored.
    ''' </summary>
    Sub GetGreenGem()

        Dim ico As Drawing.Icon
        ico = Drawing.Icon.FromHandle(My.Resources.greenGemstoneTransparency.GetHicon)
        Me.Cursor = New Cursor(ico.Handle)
        chooseGem = "Green"

    End Sub

    Sub GetYellowGem()

        Dim ico As Drawing.Icon
        ico = Drawing.Icon.FromHandle(My.Resources.yellowGemstoneTransparency.GetHicon)
        Me.Cursor = New Cursor(ico.Handle)
        chooseGem = "Yellow"

    End Sub

    Sub GetOrangeGem()

        Dim ico As Drawing.Icon
        ico = Drawing.Icon.FromHandle(My.Resources.orangeGemstoneTransparency.GetHicon)
        Me.Cursor = New Cursor(ico.Handle)
        chooseGem = "Orange"

    End Sub

    Sub GetBlueGem()

        Dim ico As Drawing.Icon
        ico = Drawing.Icon.FromHandle(My.Resources.blueGemstoneTransparency.GetHicon)
        Me.Cursor = New Cursor(ico.Handle)
        chooseGem = "Blue"

    End Sub

    Sub GetPinkGem()

        Dim ico As Drawing.Icon
        ico = Drawing.Icon.FromHandle(My.Resources.pinkGemstoneTransparency.GetHicon)
        Me.Cursor = New Cursor(ico.Handle)
        chooseGem = "Pink"

    End Sub

    Sub GetRedGem()

        Dim ico As Drawing.Icon
        ico = Drawing.Icon.FromHandle(My.Resources.redGemstoneTransparency.GetHicon)
        Me.Cursor = New Cursor(ico.Handle)
        chooseGem = "Red"

    End Sub

    ''' <summary>
    ''' The host protocol's encoding of a Spin payload: its UTF-8 bytes in Base64, which holds no "|"
    ''' and no line break, so it travels as one field of a chat line.
    ''' </summary>
    Private Function EncryptSpin(ByVal payload As String) As String
        Return Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(payload))
    End Function

    ''' <summary>
    ''' Reverses EncryptSpin, turning Base64 text back into UTF-8 bytes and then into a string;
    ''' Convert.FromBase64String throws FormatException when the text is not valid Base64.
    ''' </summary>
    Private Function DecryptSpin(ByVal spin As String) As String
        Return System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(spin))
    End Function

End Class
