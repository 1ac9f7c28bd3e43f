' Loads a game state from the text that DapiGetText returns, redraws a Master Mind board from it,
' scores each completed row with pegs, and enables the pictures for the current level and row. The
' button handler finds the newest spin line for the name in RichTextBox2 and decodes it with
' DecryptSpin. It fills the solution pictures, the 32 board cells and the form-level boardGrid
' array from the decoded fields. checkForPegs compares the board images against the solution
' images, so it must run after they are drawn. EnablePicPerLevel reads lblLevel and rowNumber, so
' it runs after both are updated.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Const WM_GETTEXT As Integer = &HD

    Private Sub btnGetGems_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnGetGems.MouseClick
        ' getRound refreshes lblRound first. If the round still equals the saved StartRound
        ' setting, the user is warned and nothing else happens.
        getRound()
        If lblRound.Text = My.Settings.StartRound Then
            Dim msg2 As String = "Gems for new round have not been sent yet!"
            Dim title2 As String = "Gems Not Sent!"
            Dim response2 As DialogResult = MessageBox.Show(msg2, title2, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim output As Object = New String(Chr(0), 32678)
        ' The fetched text replaces RichTextBox1's contents. It is then scanned line by line.
        RichTextBox1.Text = DapiGetText(output, Len(output), 5000)
        ' rowNumber starts at 1 and is recounted from the board below. This keeps a stale value
        ' from an earlier load from carrying over.
        rowNumber = 1

        ' Only spin lines addressed to the name in RichTextBox2 match this prefix.
        Dim ESP As String = "ESP from " & RichTextBox2.Text & ": Spin|"
        ' The scan runs from the last line upward, so the newest matching line wins. Reaching a
        ' newer welcome or round-finished line first stops the scan.
        For i As Integer = RichTextBox1.Lines.Length - 1 To 0 Step -1
            Dim line As String = RichTextBox1.Lines(i)
            If line.StartsWith(ESP) Then
                Dim spinFields As String() = line.Substring(ESP.Length).Split("|")
                ' ESP is reused to hold the decoded text. This is harmless because the loop exits
                ' after this branch.
                ESP = DecryptSpin(spinFields(0))
                ' Fields of the decoded board, as used below: 0 is the level, 1 the points, 2 the
                ' round, 3 the 32 board digits, 6 the four solution digits and 8 the value kept in
                ' lastChar.
                Dim gameBoard As String() = ESP.Split("|")
                solution = gameBoard(6)
                For x As Integer = 0 To 3

                    ' Subtracting 48 turns a digit character into its number. For example, '3'
                    ' (code 51) gives 3, which shows the blue gem.
                    Dim solutionGem As Integer = AscW(gameBoard(6).Chars(x)) - 48
                    ' The + binds before &, so x = 0 gives "pic0001". The solution row is pic0001
                    ' to pic0004.
                    Dim questionGem As PictureBox = Me.Controls.Find("pic000" & x + 1, True)(0)
                    If (solutionGem = 0) Then
                        questionGem.Image = My.Resources.greenGemstone
                    ElseIf (solutionGem = 1) Then
                        questionGem.Image = My.Resources.yellowGemstone
                    ElseIf (solutionGem = 2) Then
                        questionGem.Image = My.Resources.orangeGemstone
                    ElseIf (solutionGem = 3) Then
                        questionGem.Image = My.Resources.blueGemstone
                    ElseIf (solutionGem = 4) Then
                        questionGem.Image = My.Resources.pinkGemstone
                    ElseIf (solutionGem = 5) Then
                        questionGem.Image = My.Resources.redGemstone
                    End If
                Next
                ' A board field of all 6s matches no gem image. The board is wiped: every cell is
                ' cleared and disabled, and the peg displays pic001 to pic008 are emptied.
                If (gameBoard(3) = "66666666666666666666666666666666") Then

                    For j As Integer = 0 To 31
                        Dim gem As Integer = AscW(gameBoard(3).Chars(j)) - 48


                        Dim pic As PictureBox
                        ' Cells 1 to 9 have zero-padded names (pic01 to pic09). Cells 10 to 32 use
                        ' plain numbers.
                        If (j < 9) Then
                            pic = Me.Controls.Find("pic0" & j + 1, True)(0)
                        Else
                            pic = Me.Controls.Find("pic" & j + 1, True)(0)
                        End If

                        pic.Image = Nothing
                        pic.Enabled = False

                    Next
                    pic001.Image = Nothing
                    pic002.Image = Nothing
                    pic003.Image = Nothing
                    pic004.Image = Nothing
                    pic005.Image = Nothing
                    pic006.Image = Nothing
                    pic007.Image = Nothing
                    pic008.Image = Nothing
                    ' ReDim leaves indices 0 to 32 holding zero. The next block refills them from
                    ' the board field when the round is 1 or more.
                    ReDim boardGrid(32)
                    rowNumber = 1
                    ' The solution gems drawn above are hidden again by the cover for the new
                    ' board.
                    picSolutionCover.Visible = True
                End If


                ' Each of the 32 cells is redrawn from its digit. A digit with no image (such as
                ' 6) leaves the cell empty.
                If (gameBoard(2) >= 1) Then
                    Dim gemCount As Integer = 0
                    For j As Integer = 0 To 31
                        Dim gem As Integer = AscW(gameBoard(3).Chars(j)) - 48


                        Dim pic As PictureBox
                        If (j < 9) Then
                            pic = Me.Controls.Find("pic0" & j + 1, True)(0)
                        Else
                            pic = Me.Controls.Find("pic" & j + 1, True)(0)
                        End If


                        If (gem = 0) Then
                            pic.Image = My.Resources.greenGemstone
                        ElseIf (gem = 1) Then
                            pic.Image = My.Resources.yellowGemstone
                        ElseIf (gem = 2) Then
                            pic.Image = My.Resources.orangeGemstone
                        ElseIf (gem = 3) Then
                            pic.Image = My.Resources.blueGemstone
                        ElseIf (gem = 4) Then
                            pic.Image = My.Resources.pinkGemstone
                        ElseIf (gem = 5) Then
                            pic.Image = My.Resources.redGemstone
                        End If

                        ' boardGrid keeps the raw digit, including 6 for an empty cell.
                        ' checkForPegs stops at the first 6.
                        boardGrid(j) = gem

                        If (Not pic.Image Is Nothing) Then
                            gemCount = gemCount + 1

                        End If
                        ' rowNumber advances once per four drawn gems. It then names the next row
                        ' to play: 9 filled cells give 1 + 2 = 3.
                        If (gemCount = 4) Then
                            rowNumber = rowNumber + 1
                            gemCount = 0
                        End If


                    Next
                End If
                lastChar = gameBoard(8)

                ' Pegs are computed from the images just drawn, not from the digits.
                checkForPegs(boardGrid)

                lblRound.Text = gameBoard(2)
                lblPoints.Text = gameBoard(1)
                lblLevel.Text = gameBoard(0)
                ' This must follow the label updates, because it reads lblLevel.Text and
                ' rowNumber.
                EnablePicPerLevel()


                If (SoundToolStripMenuItem.Checked = True) Then
                    My.Computer.Audio.Play(Application.StartupPath & "\get gems.wav")
                End If
                ' The button stays disabled after one successful load, and Exit For stops older
                ' lines from being applied.
                btnGetGems.Enabled = False
                Exit For
            Else
                Dim welcome As Integer = line.IndexOf("** Welcome to the Game of Master Mind **")
                Dim roundDone As Integer = line.IndexOf("Round is Finished and Adding Scores")

                ' A newer welcome or round-finished line means the current round has no spin yet.
                ' The user is warned and the scan ends without changing the board.
                If welcome <> -1 Then
                    Dim msg2 As String = "Gems for new round have not been sent yet!"
                    Dim title2 As String = "Gems Not Sent!"
                    Dim response2 As DialogResult = MessageBox.Show(msg2, title2, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit For
                ElseIf roundDone <> -1 Then
                    Dim msg2 As String = "Gems for new round have not been sent yet!"
                    Dim title2 As String = "Gems Not Sent!"
                    Dim response2 As DialogResult = MessageBox.Show(msg2, title2, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit For

                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Walks the board cells in order and scores each full row of four. A cell counts as a right
    ''' peg when its image equals the solution image in the same column. Cells that do not match
    ''' that way are kept in unmatchedCells, and after the fourth cell of a row they are checked for
    ''' wrong pegs. The counts then pick a peg image for that row's display.
    ''' </summary>
    Private Sub checkForPegs(boardGrid As Integer())
        Dim rightPegs As Integer = 0
        Dim wrongPegs As Integer = 0
        Dim gameOverFlag As Boolean = False
        Dim onesOnOff As Integer
        Dim twosOnOff As Integer
        ' Holds the one-based cell numbers of the current row that did not match their own column.
        Dim unmatchedCells As ArrayList = New ArrayList
        ' scoredRows counts the rows scored so far. It picks both picPegCoverN and the peg display
        ' pic00N.
        Dim scoredRows As Integer = 0
        Dim columnInRow As Integer = 1
        ' rowOffset grows by 4 per scored row and maps a cell number to its solution column.
        Dim rowOffset As Integer = 0
        'This loops through the gems on the board, compares the color with the Question mark colors.
        'Also, sets the displays of pegs for the right and wrong gem pick relative to Question Mark colors
        For i As Integer = 0 To 31
            ' Scoring stops at the first empty board digit, so a partly filled row is never
            ' scored.
            If (boardGrid(i) = "6") Then
                Exit For
            End If
            Dim pic As PictureBox = New PictureBox
            'Find gemstone label on controls and translate to label reference
            If i < 9 Then
                pic = Me.Controls.Find("pic0" & i + 1, True)(0)
            Else
                pic = Me.Controls.Find("pic" & i + 1, True)(0)
            End If
            ' For example, i = 5 in the second row gives cell 6 - 4 = 2, so the cell is compared
            ' with pic0002.
            Dim questionGem As PictureBox = Me.Controls.Find("pic000" & ((i + 1) - rowOffset), True)(0)
            'Compare the question marks and compare with the gemstone colors.
            If Not (pic.Image Is Nothing) Then
                If (AreSameImage(pic.Image, questionGem.Image) = True) Then
                    rightPegs = rightPegs + 1
                Else
                    unmatchedCells.Add(i + 1)
                End If
            Else
                ' A cell with no image also ends scoring. That leaves the rest of the board
                ' unscored.
                gameOverFlag = True
                Exit For
            End If
            ' Each scored cell is disabled so it can no longer be changed.
            pic.Enabled = False


            'this sets the pic enabled for Pic00 numbers.
            If columnInRow = 4 Then
                scoredRows = scoredRows + 1

                ' Hiding the row's cover reveals its peg display.
                Me.Controls.Find("picPegCover" & scoredRows, True)(0).Visible = False


                columnInRow = 1
                ' Holds indices into unmatchedCells, not board cell numbers.
                Dim usedPositions As List(Of Integer) = New List(Of Integer)
                'This loops through for multiples  and determines wheter to show the correct peg colors for wrong gems.
                For a As Integer = 1 To unmatchedCells.Count
                    Dim guessGem As PictureBox = New PictureBox
                    ' unmatchedCells holds one-based cell numbers, so the padded names end at 9
                    ' here rather than at the zero-based 8 used above.
                    If (unmatchedCells(a - 1) <= 9) Then
                        guessGem = Me.Controls.Find("pic0" & unmatchedCells(a - 1), True)(0)
                    Else
                        guessGem = Me.Controls.Find("pic" & unmatchedCells(a - 1), True)(0)
                    End If
                    For b As Integer = 1 To unmatchedCells.Count
                        ' Subtracting rowOffset maps a board cell to its solution column,
                        ' e.g. cell 7 in row 2 gives 7 - 4 = 3, pic0003. This only holds because
                        ' the row offset is added after this loop, not before.
                        Dim answerGem As PictureBox = Me.Controls.Find("pic000" & unmatchedCells(b - 1) - rowOffset, True)(0)

                        ' Each solution position may give only one wrong peg. usedPositions
                        ' records the used positions, so a guess of two reds against one red
                        ' elsewhere counts 1, not 2.
                        If (AreSameImage(guessGem.Image, answerGem.Image) = True) AndAlso (a <> b) AndAlso (Not usedPositions.Contains(b - 1)) Then
                            wrongPegs = wrongPegs + 1
                            usedPositions.Add(b - 1)
                            Exit For
                        End If
                    Next

                Next

                rowOffset = rowOffset + 4
                'Determines which PicPegCovers are assigned the image peg to each resulting gem stone correct or wrong


                If (rightPegs = 1) Then
                    If (wrongPegs = 1) Then
                        Dim pegCover As PictureBox = Me.Controls.Find("pic00" & scoredRows, True)(0)
                        pegCover.Image = My.Resources.oneRightoneWrong
                        onesOnOff = rightPegs
                        twosOnOff = wrongPegs
                    ElseIf (wrongPegs = 2) Then
                        Dim pegCover As PictureBox = Me.Controls.Find("pic00" & scoredRows, True)(0)
                        pegCover.Image = My.Resources.oneRighttwoWrong

                        onesOnOff = rightPegs
                        twosOnOff = wrongPegs
                    ElseIf (wrongPegs = 3) Then
                        Dim pegCover As PictureBox = Me.Controls.Find("pic00" & scoredRows, True)(0)
                        pegCover.Image = My.Resources.oneRightthreeWrong

                        onesOnOff = rightPegs
                        twosOnOff = wrongPegs
                    Else
                        Dim pegCover As PictureBox = Me.Controls.Find("pic00" & scoredRows, True)(0)
                        pegCover.Image = My.Resources.oneRight

                        onesOnOff = rightPegs
                    End If

                ElseIf (rightPegs = 2) Then
                    If (wrongPegs = 2) Then
                        Dim pegCover As PictureBox = Me.Controls.Find("pic00" & scoredRows, True)(0)
                        pegCover.Image = My.Resources.twoRighttwoWrong
                        onesOnOff = rightPegs
                        twosOnOff = wrongPegs
                    ElseIf (wrongPegs = 1) Then
                        Dim pegCover As PictureBox = Me.Controls.Find("pic00" & scoredRows, True)(0)
                        pegCover.Image = My.Resources.twoRightoneWront
                        onesOnOff = rightPegs
                        twosOnOff = wrongPegs
                    Else
                        Dim pegCover As PictureBox = Me.Controls.Find("pic00" & scoredRows, True)(0)
                        pegCover.Image = My.Resources.twoRight
                        onesOnOff = rightPegs
                    End If
                ElseIf (rightPegs = 3) Then
                    If (wrongPegs = 1) Then

                        Dim pegCover As PictureBox = Me.Controls.Find("pic00" & scoredRows, True)(0)
                        pegCover.Image = My.Resources.threeRightoneWrong
                        onesOnOff = rightPegs
                        twosOnOff = wrongPegs
                    Else
                        Dim pegCover As PictureBox = Me.Controls.Find("pic00" & scoredRows, True)(0)
                        pegCover.Image = My.Resources.threeRight
                        onesOnOff = rightPegs
                    End If

                ElseIf (rightPegs = 4) Then
                    Dim pegCover As PictureBox = Me.Controls.Find("pic00" & scoredRows, True)(0)
                    pegCover.Image = My.Resources.fourRight
                    onesOnOff = rightPegs
                    ' Four right pegs award the row's points through RowPoints and set solveFlag.
                    RowPoints(1)
                    solveFlag = True
                End If

                ' This is a separate check, because zero right pegs is not covered by the chain
                ' above.
                If (rightPegs = 0) Then
                    If (wrongPegs = 1) Then
                        Dim pegCover As PictureBox = Me.Controls.Find("pic00" & scoredRows, True)(0)
                        pegCover.Image = My.Resources.oneWrong
                        twosOnOff = wrongPegs
                    ElseIf (wrongPegs = 2) Then
                        Dim pegCover As PictureBox = Me.Controls.Find("pic00" & scoredRows, True)(0)
                        pegCover.Image = My.Resources.twoWrong
                        twosOnOff = wrongPegs
                    ElseIf (wrongPegs = 3) Then
                        Dim pegCover As PictureBox = Me.Controls.Find("pic00" & scoredRows, True)(0)
                        pegCover.Image = My.Resources.threeWrong
                        twosOnOff = wrongPegs
                    ElseIf (wrongPegs = 4) Then
                        Dim pegCover As PictureBox = Me.Controls.Find("pic00" & scoredRows, True)(0)
                        pegCover.Image = My.Resources.fourWrong
                        twosOnOff = wrongPegs
                    End If
                End If


                ' A row with no pegs gets an empty display, so no stale image is left from an
                ' earlier board.
                If (rightPegs = 0 And wrongPegs = 0) Then
                    Dim pegCover As PictureBox = Me.Controls.Find("pic00" & scoredRows, True)(0)
                    pegCover.Image = Nothing
                End If


                ' The counts and the unmatched list are reset so each row is scored on its own.
                rightPegs = 0
                wrongPegs = 0
                unmatchedCells = New ArrayList
                gameOverFlag = False
                onesOnOff = 0
                twosOnOff = 0

            Else
                ' columnInRow runs from 1 to 4. Only the fourth cell of a row triggers scoring.
                columnInRow = columnInRow + 1
            End If
        Next


    End Sub

    ''' <summary>
    ''' Shows and enables the felt pictures for the level: level "1" gets two, and each level up to
    ''' "4" adds one. Any other level text, including empty, gets all six. It then enables the four
    ''' cells of the row named by rowNumber and shows that row's peg cover. A rowNumber outside 1 to
    ''' 8 enables no cells.
    ''' </summary>
    Private Sub EnablePicPerLevel()
        If (lblLevel.Text = "1") Then
            pic01Felt.Visible = True
            pic02Felt.Visible = True
            pic01Felt.Enabled = True
            pic02Felt.Enabled = True
        ElseIf (lblLevel.Text = "2") Then
            pic01Felt.Visible = True
            pic02Felt.Visible = True
            pic03Felt.Visible = True
            pic01Felt.Enabled = True
            pic02Felt.Enabled = True
            pic03Felt.Enabled = True
        ElseIf (lblLevel.Text = "3") Then
            pic01Felt.Visible = True
            pic02Felt.Visible = True
            pic03Felt.Visible = True
            pic04Felt.Visible = True
            pic01Felt.Enabled = True
            pic02Felt.Enabled = True
            pic03Felt.Enabled = True
            pic04Felt.Enabled = True
        ElseIf (lblLevel.Text = "4") Then
            pic01Felt.Visible = True
            pic02Felt.Visible = True
            pic03Felt.Visible = True
            pic04Felt.Visible = True
            pic05Felt.Visible = True
            pic01Felt.Enabled = True
            pic02Felt.Enabled = True
            pic03Felt.Enabled = True
            pic04Felt.Enabled = True
            pic05Felt.Enabled = True
        Else
            pic01Felt.Visible = True
            pic02Felt.Visible = True
            pic03Felt.Visible = True
            pic04Felt.Visible = True
            pic05Felt.Visible = True
            pic06Felt.Visible = True
            pic01Felt.Enabled = True
            pic02Felt.Enabled = True
            pic03Felt.Enabled = True
            pic04Felt.Enabled = True
            pic05Felt.Enabled = True
            pic06Felt.Enabled = True
        End If
        If rowNumber = 1 Then
            For j As Integer = 1 To 4
                Dim cell As PictureBox = Me.Controls.Find("pic0" & j, True)(0)
                ' In the first row, only empty cells are enabled. Cells that already hold a gem
                ' stay locked.
                If Not cell.Image Is Nothing Then
                    cell.Enabled = False
                Else
                    cell.Enabled = True
                End If

            Next
            picPegCover1.Visible = True
            picPegCover1.Enabled = True
        End If
        If rowNumber = 2 Then


            For j As Integer = 5 To 8
                Dim cell As PictureBox = Me.Controls.Find("pic0" & j, True)(0)
                cell.Enabled = True

            Next
            picPegCover2.Visible = True
            picPegCover2.Enabled = True

        End If
        If rowNumber = 3 Then
            For j As Integer = 9 To 12


                Dim cell As PictureBox
                ' Cell 9 is the last zero-padded name, so only it uses the "pic0" prefix in the
                ' third row.
                If j = 9 Then
                    cell = Me.Controls.Find("pic0" & j, True)(0)
                Else
                    cell = Me.Controls.Find("pic" & j, True)(0)
                End If

                cell.Enabled = True

            Next
            picPegCover3.Visible = True
            picPegCover3.Enabled = True
        End If
        If rowNumber = 4 Then
            For j As Integer = 13 To 16
                Dim cell As PictureBox = Me.Controls.Find("pic" & j, True)(0)
                cell.Enabled = True

            Next
            picPegCover4.Visible = True
            picPegCover4.Enabled = True
        End If
        If rowNumber = 5 Then
            For j As Integer = 17 To 20
                Dim cell As PictureBox = Me.Controls.Find("pic" & j, True)(0)
                cell.Enabled = True
            Next
            picPegCover5.Visible = True
            picPegCover5.Enabled = True
        End If
        If rowNumber = 6 Then
            For j As Integer = 21 To 24
                Dim cell As PictureBox = Me.Controls.Find("pic" & j, True)(0)
                cell.Enabled = True
            Next
            picPegCover6.Visible = True
            picPegCover6.Enabled = True
        End If
        If rowNumber = 7 Then
            For j As Integer = 25 To 28
                Dim cell As PictureBox = Me.Controls.Find("pic" & j, True)(0)
                cell.Enabled = True
            Next
            picPegCover7.Visible = True
            picPegCover7.Enabled = True
        End If
        If rowNumber = 8 Then
            For j As Integer = 29 To 32
                Dim cell As PictureBox = Me.Controls.Find("pic" & j, True)(0)
                cell.Enabled = True
            Next
            picPegCover8.Visible = True
            picPegCover8.Enabled = True
        End If


    End Sub


End Class
