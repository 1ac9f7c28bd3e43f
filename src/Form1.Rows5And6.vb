' Scores rows 5 and 6 of a code-guessing board when the cover beside the row is clicked. Each
' handler compares the row's four peg PictureBoxes with the four solution PictureBoxes using
' AreSameImage. It counts gold pegs (right image in the right slot) and silver pegs (right image
' in another slot), shows the matching result image, adds points to lblPoints and locks the row.
' It then builds a pipe-separated record, passes it through EncryptSpin to DapiESP and plays a
' sound. The handlers read or reset the form-level solveFlag, boardGrid, solution and lastChar, so
' a solved row also reveals the solution and clears boardGrid.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handler for row 5. It scores only when all four pegs hold an image; otherwise it leaves the
    ''' row as it is.
    ''' </summary>
    Private Sub picPegCover5_Click(sender As Object, e As System.EventArgs) Handles picPegCover5.Click
        ' goldCount and silverCount drive the scoring. goldCount12 and silverCount12 stay 0 unless
        ' a branch below copies the counts into them, and only these copies go into the record.
        Dim goldCount As Integer = 0
        Dim silverCount As Integer = 0
        Dim missFlag As Boolean
        Dim goldCount12 As Integer
        ' Holds the control numbers (17 to 20) of pegs that missed their own slot. Only these take
        ' part in the silver pass, so a gold peg is never counted again as silver.
        Dim arrSilverPeg As New ArrayList
        Dim silverCount12 As Integer

        missFlag = False
        goldCount12 = 0
        silverCount12 = 0

        ' The flag is shared form state. It is reset here so a True left over from an earlier row
        ' cannot trigger the solved path.
        solveFlag = False
        For idxPic As Integer = 17 To 20

            ' Controls.Find with True also searches nested containers. Indexing (0) throws if no
            ' control with that name exists.
            Dim peg As PictureBox = CType(Me.Controls.Find("pic" & idxPic, True)(0), PictureBox)
            ' The subtraction binds tighter than the & join, so pic17 pairs with pic0001 and pic20
            ' with pic0004.
            Dim sol As PictureBox = CType(Me.Controls.Find("pic000" & idxPic - 16, True)(0), PictureBox)

            If peg.Image IsNot Nothing Then
                If AreSameImage(peg.Image, sol.Image) = True Then
                    goldCount += 1
                Else
                    arrSilverPeg.Add(idxPic)

                End If
            Else
                ' An empty slot stops the check, so a half-filled row is not scored and its pegs
                ' stay changeable.
                missFlag = True
                Exit For
            End If

        Next

        ' Only a full row reaches scoring. Its four pegs are disabled and its cover is hidden so
        ' it cannot be scored twice, and disabledFeltButton runs before the results are worked
        ' out.
        If missFlag = False Then
            For k As Integer = 17 To 20
                Me.Controls.Find("pic" & k, True)(0).Enabled = False
            Next
            picPegCover5.Visible = False
            Call disabledFeltButton()

            Dim idxSilverPeg As New List(Of Integer)
            Dim idxPic As Integer
            Dim idxSol As Integer

            ' Each non-gold peg is tested only against the solution pegs at the other non-gold
            ' positions. Example: guess R,G,B,Y against solution R,B,G,P gives one gold and
            ' arrSilverPeg = {18,19,20}. pic18 (G) finds G at pic0003, pic19 (B) finds B at
            ' pic0002 and pic20 (Y) finds nothing, so silverCount = 2.
            For idxPic = 1 To arrSilverPeg.Count
                Dim peg As PictureBox = CType(Me.Controls.Find("pic" & arrSilverPeg(idxPic - 1), True)(0), PictureBox)
                For idxSol = 1 To arrSilverPeg.Count

                    Dim sol As PictureBox = CType(Me.Controls.Find("pic000" & arrSilverPeg.Item(idxSol - 1) - 16, True)(0), PictureBox)

                    If AreSameImage(peg.Image, sol.Image) = True Then    'compare every peg with every
                        If idxSol = idxPic Then                 'if the peg is in the same place, skip this loop
                        ElseIf idxSilverPeg.Contains(idxSol - 1 - 16) Then  'if the solution peg has already been counted, skip this loop
                        Else
                            silverCount += 1
                            ' idxSol - 1 - 16 is a distinct number for each solution slot.
                            ' Recording it lets a solution peg that has already earned a silver be
                            ' skipped for later guess pegs, so repeated colours are not counted
                            ' twice. Exit For stops at the first free match, so one guess peg
                            ' earns at most one silver.
                            idxSilverPeg.Add(idxSol - 1 - 16)
                            Exit For
                        End If
                    End If

                Next

            Next

            ' Picks the result image for the gold and silver pair and adds goldCount * GoldPeg
            ' plus silverCount * SilverPeg to lblPoints. For example, 2 gold and 1 silver shows
            ' twoRightoneWront and adds 2 * GoldPeg + SilverPeg. With no silver, the Else branch
            ' shows the gold-only image and adds gold points alone.
            If goldCount = 1 Then
                If silverCount = 1 Then
                    pic005.Image = My.Resources.oneRightoneWrong
                    lblPoints.Text += goldCount * GoldPeg
                    lblPoints.Text += silverCount * SilverPeg

                    goldCount12 = goldCount
                    silverCount12 = silverCount
                ElseIf silverCount = 2 Then
                    pic005.Image = My.Resources.oneRighttwoWrong
                    lblPoints.Text += goldCount * GoldPeg
                    lblPoints.Text += silverCount * SilverPeg

                    goldCount12 = goldCount
                    silverCount12 = silverCount
                ElseIf silverCount = 3 Then
                    pic005.Image = My.Resources.oneRightthreeWrong
                    lblPoints.Text += goldCount * GoldPeg
                    lblPoints.Text += silverCount * SilverPeg

                    goldCount12 = goldCount
                    silverCount12 = silverCount
                Else
                    pic005.Image = My.Resources.oneRight
                    lblPoints.Text += goldCount * GoldPeg

                    goldCount12 = goldCount
                End If
            ElseIf goldCount = 2 Then
                If silverCount = 2 Then
                    pic005.Image = My.Resources.twoRighttwoWrong
                    lblPoints.Text += goldCount * GoldPeg
                    lblPoints.Text += silverCount * SilverPeg

                    goldCount12 = goldCount
                    silverCount12 = silverCount
                ElseIf silverCount = 1 Then
                    pic005.Image = My.Resources.twoRightoneWront
                    lblPoints.Text += goldCount * GoldPeg
                    lblPoints.Text += silverCount * SilverPeg

                    goldCount12 = goldCount
                    silverCount12 = silverCount
                Else
                    pic005.Image = My.Resources.twoRight
                    lblPoints.Text += goldCount * GoldPeg

                    goldCount12 = goldCount

                End If
            ElseIf goldCount = 3 Then
                If silverCount = 1 Then
                    pic005.Image = My.Resources.threeRightoneWrong
                    lblPoints.Text += goldCount * GoldPeg
                    lblPoints.Text += silverCount * SilverPeg

                    goldCount12 = goldCount
                    silverCount12 = silverCount
                Else
                    pic005.Image = My.Resources.threeRight
                    lblPoints.Text += goldCount * GoldPeg

                    goldCount12 = goldCount
                End If
            ElseIf goldCount = 4 Then
                pic005.Image = My.Resources.fourRight
                lblPoints.Text += goldCount * GoldPeg

                goldCount12 = goldCount
                ' A full match passes the row number 5 to RowPoints and sets solveFlag, which
                ' sends control down the solved path below.
                Call RowPoints(5)

                solveFlag = True
            End If

            ' With no gold, only silver points are added, for 1 up to 4 silvers.
            If goldCount = 0 Then
                If silverCount = 1 Then
                    pic005.Image = My.Resources.oneWrong
                    lblPoints.Text += silverCount * SilverPeg

                    silverCount12 = silverCount
                ElseIf silverCount = 2 Then
                    pic005.Image = My.Resources.twoWrong
                    lblPoints.Text += silverCount * SilverPeg

                    silverCount12 = silverCount
                ElseIf silverCount = 3 Then
                    pic005.Image = My.Resources.threeWrong
                    lblPoints.Text += silverCount * SilverPeg

                    silverCount12 = silverCount
                ElseIf silverCount = 4 Then
                    pic005.Image = My.Resources.fourWrong
                    lblPoints.Text += silverCount * SilverPeg

                    silverCount12 = silverCount
                End If
            End If

            ' Nothing matched, so the result image is set to Nothing and no points were added.
            If goldCount = 0 And silverCount = 0 Then
                pic005.Image = Nothing
            End If


            ' The solved path hides picSolutionCover to reveal the answer, and plays "level
            ' up.wav" from the startup folder when sound is checked.
            If solveFlag = True Then
                picSolutionCover.Visible = False

                If SoundToolStripMenuItem.Checked = True Then
                    My.Computer.Audio.Play(Application.StartupPath & "\level up.wav")
                End If

                Dim txt As String
                Dim Avatar As String
                Dim param As String

                ' The record joins level, points, round, calculateBoardGrid(), the two copied
                ' counts, solution, a solved marker and lastChar, each followed by "|". The solved
                ' marker is Y here and N in the other branch; that is the only field that differs.
                ' Two gold and one silver appear as "|2|1|".
                txt = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & goldCount12 & "|" _
                            & silverCount12 & "|" & solution & "|Y|" & lastChar & "|"

                Avatar = "" & RichTextBox2.Text
                ' The encrypted record is prefixed with "SpinSend|" and handed to DapiESP together
                ' with RichTextBox2's text and 5000.
                param = "SpinSend|" & EncryptSpin(txt)
                Call DapiESP(Avatar, param, 5000)

                ' boardGrid is reallocated only after calculateBoardGrid has been read into the
                ' record. ReDim without Preserve leaves 33 default elements (0 to 32).
                ReDim boardGrid(32)
            Else

                Dim txt As String
                Dim Avatar As String
                Dim param As String

                txt = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & goldCount12 & "|" _
                    & silverCount12 & "|" & solution & "|N|" & lastChar & "|"

                Avatar = "" & RichTextBox2.Text
                param = "SpinSend|" & EncryptSpin(txt)
                Call DapiESP(Avatar, param, 5000)

                ' The unsolved path sends the same record with N. Its sound plays after DapiESP,
                ' the reverse of the order in the solved path.
                If SoundToolStripMenuItem.Checked = True Then
                    My.Computer.Audio.Play(Application.StartupPath & "\results.wav")
                End If

            End If

            ' btnGetGems is enabled after any full row is scored, whether solved or not.
            btnGetGems.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same steps as row 5, for pegs pic21 to pic24 with result image pic006 and RowPoints(6). The
    ''' offset becomes 20, so pic21 pairs with pic0001 and pic24 with pic0004.
    ''' </summary>
    Private Sub picPegCover6_Click(sender As Object, e As System.EventArgs) Handles picPegCover6.Click
        Dim goldCount As Integer = 0
        Dim silverCount As Integer = 0
        Dim missFlag As Boolean
        Dim goldCount12 As Integer
        Dim arrSilverPeg As New ArrayList
        Dim silverCount12 As Integer

        missFlag = False
        goldCount12 = 0
        silverCount12 = 0

        solveFlag = False
        For idxPic As Integer = 21 To 24

            Dim peg As PictureBox = CType(Me.Controls.Find("pic" & idxPic, True)(0), PictureBox)
            Dim sol As PictureBox = CType(Me.Controls.Find("pic000" & idxPic - 20, True)(0), PictureBox)

            If peg.Image IsNot Nothing Then
                If AreSameImage(peg.Image, sol.Image) = True Then
                    goldCount += 1
                Else
                    ' Pegs that miss their own slot wait for the silver pass, as in row 5.
                    arrSilverPeg.Add(idxPic)

                End If
            Else
                ' A blank peg aborts scoring as in row 5, leaving the row editable.
                missFlag = True
                Exit For
            End If

        Next

        ' Locks pic21 to pic24 and hides picPegCover6 before scoring, so this row cannot be scored
        ' again.
        If missFlag = False Then
            For k As Integer = 21 To 24
                Me.Controls.Find("pic" & k, True)(0).Enabled = False
            Next
            picPegCover6.Visible = False
            Call disabledFeltButton()
            Dim idxSilverPeg As New List(Of Integer)
            Dim idxPic As Integer
            Dim idxSol As Integer

            ' The same silver pass as row 5. Here idxSol - 1 - 20 marks each used solution slot so
            ' it serves only one guess peg.
            For idxPic = 1 To arrSilverPeg.Count
                Dim peg As PictureBox = CType(Me.Controls.Find("pic" & arrSilverPeg(idxPic - 1), True)(0), PictureBox)
                For idxSol = 1 To arrSilverPeg.Count

                    Dim sol As PictureBox = CType(Me.Controls.Find("pic000" & arrSilverPeg.Item(idxSol - 1) - 20, True)(0), PictureBox)

                    If AreSameImage(peg.Image, sol.Image) = True Then    'compare every peg with every
                        If idxSol = idxPic Then                 'if the peg is in the same place, skip this loop
                        ElseIf idxSilverPeg.Contains(idxSol - 1 - 20) Then  'if the solution peg has already been counted, skip this loop
                        Else
                            silverCount += 1
                            idxSilverPeg.Add(idxSol - 1 - 20)
                            Exit For
                        End If
                    End If

                Next

            Next

            ' For example, 1 gold and 3 silver shows oneRightthreeWrong and adds GoldPeg + 3 *
            ' SilverPeg. The copies into goldCount12 and silverCount12 feed the record below.
            If goldCount = 1 Then
                If silverCount = 1 Then
                    pic006.Image = My.Resources.oneRightoneWrong
                    lblPoints.Text += goldCount * GoldPeg
                    lblPoints.Text += silverCount * SilverPeg

                    goldCount12 = goldCount
                    silverCount12 = silverCount
                ElseIf silverCount = 2 Then
                    pic006.Image = My.Resources.oneRighttwoWrong
                    lblPoints.Text += goldCount * GoldPeg
                    lblPoints.Text += silverCount * SilverPeg

                    goldCount12 = goldCount
                    silverCount12 = silverCount
                ElseIf silverCount = 3 Then
                    pic006.Image = My.Resources.oneRightthreeWrong
                    lblPoints.Text += goldCount * GoldPeg
                    lblPoints.Text += silverCount * SilverPeg

                    goldCount12 = goldCount
                    silverCount12 = silverCount
                Else
                    pic006.Image = My.Resources.oneRight
                    lblPoints.Text += goldCount * GoldPeg

                    goldCount12 = goldCount
                End If
            ElseIf goldCount = 2 Then
                If silverCount = 2 Then
                    pic006.Image = My.Resources.twoRighttwoWrong
                    lblPoints.Text += goldCount * GoldPeg
                    lblPoints.Text += silverCount * SilverPeg

                    goldCount12 = goldCount
                    silverCount12 = silverCount
                ElseIf silverCount = 1 Then
                    pic006.Image = My.Resources.twoRightoneWront
                    lblPoints.Text += goldCount * GoldPeg
                    lblPoints.Text += silverCount * SilverPeg

                    goldCount12 = goldCount
                    silverCount12 = silverCount
                Else
                    pic006.Image = My.Resources.twoRight
                    lblPoints.Text += goldCount * GoldPeg

                    goldCount12 = goldCount

                End If
            ElseIf goldCount = 3 Then
                If silverCount = 1 Then
                    pic006.Image = My.Resources.threeRightoneWrong
                    lblPoints.Text += goldCount * GoldPeg
                    lblPoints.Text += silverCount * SilverPeg

                    goldCount12 = goldCount
                    silverCount12 = silverCount
                Else
                    pic006.Image = My.Resources.threeRight
                    lblPoints.Text += goldCount * GoldPeg

                    goldCount12 = goldCount
                End If
            ElseIf goldCount = 4 Then
                pic006.Image = My.Resources.fourRight
                lblPoints.Text += goldCount * GoldPeg

                goldCount12 = goldCount
                ' Four gold solves the round from row 6, so RowPoints receives 6 and solveFlag
                ' turns True.
                Call RowPoints(6)

                solveFlag = True
            End If

            ' The silver-only images for row 6 go to pic006, with only SilverPeg points added.
            If goldCount = 0 Then
                If silverCount = 1 Then
                    pic006.Image = My.Resources.oneWrong
                    lblPoints.Text += silverCount * SilverPeg

                    silverCount12 = silverCount
                ElseIf silverCount = 2 Then
                    pic006.Image = My.Resources.twoWrong
                    lblPoints.Text += silverCount * SilverPeg

                    silverCount12 = silverCount
                ElseIf silverCount = 3 Then
                    pic006.Image = My.Resources.threeWrong
                    lblPoints.Text += silverCount * SilverPeg

                    silverCount12 = silverCount
                ElseIf silverCount = 4 Then
                    pic006.Image = My.Resources.fourWrong
                    lblPoints.Text += silverCount * SilverPeg

                    silverCount12 = silverCount
                End If
            End If

            ' With neither gold nor silver, pic006 shows no image.
            If goldCount = 0 And silverCount = 0 Then
                pic006.Image = Nothing
            End If


            If solveFlag = True Then
                picSolutionCover.Visible = False

                If SoundToolStripMenuItem.Checked = True Then
                    My.Computer.Audio.Play(Application.StartupPath & "\level up.wav")
                End If

                Dim txt As String
                Dim Avatar As String
                Dim param As String

                ' Same field layout as row 5, with Y marking the solved round.
                txt = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & goldCount12 & "|" _
                            & silverCount12 & "|" & solution & "|Y|" & lastChar & "|"

                Avatar = "" & RichTextBox2.Text
                param = "SpinSend|" & EncryptSpin(txt)
                Call DapiESP(Avatar, param, 5000)

                ' Cleared only after calculateBoardGrid has been captured in the record above.
                ReDim boardGrid(32)

            Else


                Dim txt As String
                Dim Avatar As String
                Dim param As String

                ' The unsolved record carries N in the solved-marker field; every other field
                ' follows the solved layout.
                txt = lblLevel.Text & "|" & lblPoints.Text & "|" & lblRound.Text & "|" & calculateBoardGrid() & "|" & goldCount12 & "|" _
                    & silverCount12 & "|" & solution & "|N|" & lastChar & "|"

                Avatar = "" & RichTextBox2.Text
                param = "SpinSend|" & EncryptSpin(txt)
                Call DapiESP(Avatar, param, 5000)

                If SoundToolStripMenuItem.Checked = True Then
                    My.Computer.Audio.Play(Application.StartupPath & "\results.wav")
                End If

            End If

            ' The row is fully scored at this point, so btnGetGems becomes available again.
            btnGetGems.Enabled = True
        End If
    End Sub
End Class
