''' <summary>
''' Plays rounds of Form1 against a host that exists only as lines in the chat file: welcome and
''' round lines plus a Spin message built with the form's own EncryptSpin. StartRound registers and
''' fetches the board, leaving the row after any played gems open. Place picks felts and drops gems
''' into numbered cells, and clicking a row's peg cover scores it. Results are read from labels,
''' private fields such as boardGrid and solution, and the SpinSend ESP decoded with DecryptSpin.
''' </summary>
Public Class PlayTests
    Inherits World

    Private Const Welcome = "** Welcome to the Game of Master Mind **"

    <Fact>
    Public Sub RegisterEspsTheHostOfTheNewestWelcome()
        ' Two welcome lines from different hosts: registration picks the later one, NEW, and shows
        ' its name in RichTextBox2.
        Chat("OLD: " & Welcome, "NEW: " & Welcome)
        StartForm()
        Click("btnRegister")
        Assert.Equal("ESP to NEW: Register my mind please!", ChatLines().Last())
        Assert.Equal("NEW", Part("RichTextBox2").Text)
        Assert.False(Part("btnRegister").Enabled)
        Assert.True(Part("btnGetGems").Enabled)
        Assert.True(Part("ResetToolStripMenuItem").Enabled)
        For i = 1 To 6
            Assert.False(Part("pic0" & i & "Felt").Visible)
        Next
    End Sub

    <Fact>
    Public Sub RegisterWithoutAWelcomeFindsNoHost()
        Chat("HOST: hello")
        StartForm()
        Click("btnRegister")
        Assert.Equal({"Host not found!"}, Dialogs)
        Assert.Equal({"HOST: hello"}, ChatLines())
        Assert.False(Part("ResetToolStripMenuItem").Enabled)
        Assert.True(Part("btnRegister").Enabled)
    End Sub

    <Fact>
    Public Sub GetGemsLoadsAnEmptyBoardAndOpensRowOne()
        ' At level 1 only the first two felts show, while the level 5 tests below click all six;
        ' only cells 01 to 04 open.
        StartRound(1, "", "0110")
        Assert.Equal({"1", "1", "0"}, {Part("lblRound").Text, Part("lblLevel").Text, Part("lblPoints").Text})
        Assert.Equal("0110", Member("solution"))
        Assert.True(Part("picSolutionCover").Visible)
        For i = 1 To 32
            Assert.Equal(i <= 4, Part("pic" & Format(i, "00")).Enabled)
        Next
        For i = 1 To 6
            Assert.Equal(i <= 2, Part("pic0" & i & "Felt").Visible AndAlso Part("pic0" & i & "Felt").Enabled)
        Next
        Assert.True(Part("picPegCover1").Visible)
        Assert.False(Part("btnGetGems").Enabled)
        Assert.Empty(Dialogs)
    End Sub

    <Fact>
    Public Sub GetGemsRestoresThePlayedRowsAndOpensTheNext()
        ' Board 54320132 fills rows one and two, so boardGrid starts 5,4,3,2,0,1,3,2, cell 9 stays
        ' 6, both rows show their pegs and cells 09 to 12 open.
        StartRound(5, "54320132", "0123")
        Assert.Equal({5, 4, 3, 2, 0, 1, 3, 2, 6}, CType(Member("boardGrid"), Integer()).Take(9))
        ' pic0001 to pic0006 hold the gem images, colour digit plus one: cell 05 holds gem 0 and
        ' matches pic0001, while cell 01 holds gem 5 and does not.
        Assert.True(Member("AreSameImage", Part("pic05").Image, Part("pic0001").Image))
        Assert.False(Member("AreSameImage", Part("pic01").Image, Part("pic0001").Image))
        For row = 1 To 2
            Assert.False(Part("picPegCover" & row).Visible)
            Assert.NotNull(Part("pic00" & row).Image)
        Next
        For i = 1 To 12
            Assert.Equal(i > 8, Part("pic" & Format(i, "00")).Enabled)
        Next
        Assert.True(Part("picPegCover3").Visible)
    End Sub

    <Fact>
    Public Sub GetGemsWithoutANewBoardSaysItIsNotSentYet()
        StartRound(1, "", "0110")
        Place(1, "0101")
        Click("picPegCover1")
        ' Clicking before any new Spin, and again after only the round lines, both give the
        ' not-sent message, and the round label stays 1.
        Click("btnGetGems")
        Chat("HOST: ** Get Your Gems for Round 2 **", "HOST: Round is Finished and Adding Scores")
        Click("btnGetGems")
        Assert.Equal({"Gems for new round have not been sent yet!", "Gems for new round have not been sent yet!"}, Dialogs)
        Assert.Equal("1", Part("lblRound").Text)
        Chat(Spin(1, 1000, 2, "0101", "0110"))
        Click("btnGetGems")
        Assert.Equal("2", Part("lblRound").Text)
    End Sub

    <Fact>
    Public Sub EachFeltPicksItsGem()
        StartRound(5, "", "0123")
        ' Felts 1 to 6 give these colours in order, and each pick moves the cursor off Arrow.
        Dim colours = {"Green", "Yellow", "Orange", "Blue", "Pink", "Red"}
        For i = 1 To 6
            Form.Cursor = Cursors.Arrow
            Click("pic0" & i & "Felt")
            Assert.Equal(colours(i - 1), Member("chooseGem"))
            Assert.NotEqual(Cursors.Arrow, Form.Cursor)
        Next
    End Sub

    ''' <summary>A sound that plays reads its file, which renews the file's access time from 2000.</summary>
    <Fact>
    Public Sub PickAndPlacePlayTheirSoundsOnlyWhenSoundIsOn()
        Settings.SoundsOn = "No"
        StartRound(1, "", "0110")
        Dim sounds = {"pick up.wav", "place down.wav"}.Select(Function(f) Path.Combine(Application.StartupPath, f)).ToArray()
        Dim played = Function() sounds.Select(Function(f) File.GetLastAccessTime(f).Year > 2000).ToArray()
        For Each f In sounds
            File.SetLastAccessTime(f, New Date(2000, 1, 1))
        Next
        For Each cell In {"pic01", "pic02"}
            If cell = "pic02" Then Click("SoundToolStripMenuItem")
            For i = 0 To 1
                Click({"pic01Felt", cell}(i))
                ' Each check polls the access time every 100 ms for up to a second before
                ' asserting.
                Dim deadline = Now.AddSeconds(1)
                Do Until played()(i) OrElse Now > deadline
                    Threading.Thread.Sleep(100)
                Loop
                Assert.Equal(cell = "pic02", played()(i))
            Next
        Next
    End Sub

    <Fact>
    Public Sub PlacingAGemRecordsItAndASecondReplacesIt()
        StartRound(5, "", "0123")
        Click("pic02")
        Assert.Null(Part("pic02").Image)
        Place(2, "1")
        Assert.True(Member("AreSameImage", Part("pic02").Image, Part("pic0002").Image))
        Assert.Equal(Cursors.Arrow, Form.Cursor)
        Assert.Equal("", Member("chooseGem"))
        ' Placing 5 over the 1 in cell 02 replaces it: boardGrid reads 6,5,6 for cells 01 to 03
        ' and the image no longer matches pic0002.
        Place(2, "5")
        Assert.False(Member("AreSameImage", Part("pic02").Image, Part("pic0002").Image))
        Assert.Equal({6, 5, 6}, CType(Member("boardGrid"), Integer()).Take(3))
    End Sub

    ''' <summary>Solution red blue green yellow, guess blue red green red: green is gold, blue and one red silver.</summary>
    <Fact>
    Public Sub EveryRowCountsItsPegsAndSendsTheResultToTheHost()
        ' Each pass fills the earlier rows with gem 4, which is not in solution 5301, so only the
        ' row under test adds pegs.
        For row = 1 To 8
            Dim played = StrDup((row - 1) * 4, "4"c)
            File.WriteAllText(ChatFile, "")
            StartRound(5, played, "5301")
            Place(row * 4 - 3, "3505")
            Click("picPegCover" & row)
            Assert.False(Part("picPegCover" & row).Visible)
            Assert.NotNull(Part("pic00" & row).Image)
            Assert.Equal("1000", Part("lblPoints").Text)
            Assert.All(Enumerable.Range(row * 4 - 3, 4), Sub(i) Assert.False(Part("pic" & Format(i, "00")).Enabled))
            ' Traced for 5301 against 3505: position three matches for 1, the 3 and the first 5
            ' are misplaced for 2, and the second 5 finds no unused 5; the fields are level, 1000
            ' points, round, padded board, those counts, solution, N and A.
            Assert.Equal({"5", "1000", "1", (played & "3505").PadRight(32, "6"c), "1", "2", "5301", "N", "A", ""}, LastSpinSend())
            Assert.True(Part("btnGetGems").Enabled)
            Form.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub EveryRowSolvedEarnsItsBonusAndUncoversTheSolution()
        For row = 1 To 8
            File.WriteAllText(ChatFile, "")
            StartRound(5, StrDup((row - 1) * 4, "4"c), "5301")
            Place(row * 4 - 3, "5301")
            Click("picPegCover" & row)
            ' Solving row r scores 2000 + (9 - r) * 1000, so row 1 gives 10000 and row 8 gives
            ' 3000; the counts become 4 and 0 and the eighth field turns to Y.
            Assert.Equal(CStr(2000 + (9 - row) * 1000), Part("lblPoints").Text)
            Assert.False(Part("picSolutionCover").Visible)
            Assert.Equal({"4", "0", "5301", "Y"}, LastSpinSend().Skip(4).Take(4))
            Form.Dispose()
        Next
    End Sub

    ''' <summary>The host gives the first gem of row 1, which the player can't change.</summary>
    <Fact>
    Public Sub ARowWithAnEmptyCellIsNotScoredAndThePlayersGemsStayChangeable()
        StartRound(1, "0", "0110")
        ' Filling cells 02 and 03 leaves 04 empty, so the cover stays, no points are given, no
        ' SpinSend is written, and cell 01 stays disabled while 02 to 04 stay open.
        Place(2, "11")
        Click("picPegCover1")
        Assert.True(Part("picPegCover1").Visible)
        Assert.Equal("0", Part("lblPoints").Text)
        Assert.DoesNotContain(ChatLines(), Function(l) l.Contains("SpinSend"))
        Assert.Equal({False, True, True, True}, {1, 2, 3, 4}.Select(Function(i) CBool(Part("pic0" & i).Enabled)))
    End Sub

    <Fact>
    Public Sub RowEightUnsolvedOffersTheSolution()
        ' Seven rows of 4s bring the wrong guess to row eight, and answering No keeps the solution
        ' covered.
        StartRound(5, StrDup(28, "4"c), "5301")
        Place(29, "0000")
        Answer = DialogResult.No
        Click("picPegCover8")
        Assert.Equal({"Sorry, no level this round! Do you want to see the solution?"}, Dialogs)
        Assert.True(Part("picSolutionCover").Visible)
    End Sub
End Class
