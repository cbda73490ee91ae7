''' <summary>
''' Tests the SlingoCardBRILEVIO player card the same way, but builds its host lines with helpers.
''' Code turns numeric spin values into a spin code, and Hidden weaves a code and the host name into
''' the "SlingoSpin|" field. Spins wraps a field into an ESP line with grid, free spins, round and
''' points; Started gives the timer line, and Grid turns cell numbers into a marked-grid string.
''' Registered starts most tests with the Rows card registered from Host and then appends the given
''' chat lines, so Get Spins sees them after the card. Results come from the form's type-level
''' CardGrid, LabelSpins and PictureSpins arrays, and from chat.txt, sounds.txt, dapi.log and
''' SlingoCard.hsf. Theories run one flow over tables of spin values, rounds and expected points.
''' </summary>
Public Class SlingoCardBRILEVIOTests

    ''' <summary>Cell codes for the numbers 1 to 25: each character less 50.</summary>
    Private Const Numbers As String = "3456789:;<=>?@ABCDEFGHIJK"
    ''' <summary>A seven-letter host: the "SlingoSpin|" form hides the name in seven characters.</summary>
    Private Const Host As String = "DEALERS"
    ''' <summary>
    ''' No cell marked: the default grid field of Spins.
    ''' </summary>
    Private Const Unmarked As String = "0000000000000000000000000"
    ''' <summary>Card codes (less 50) giving cells 1-5 the numbers 1-5, 6-10 16-20, ... 21-25 61-65.</summary>
    Private Shared ReadOnly Rows As String = String.Concat(Enumerable.Range(0, 25).Select(Function(i) ChrW(51 + i Mod 5 + 15 * (i \ 5))))

    ''' <summary>
    ''' A spin code: base "U" (80 once less 5) and five spins, each 80 plus its value: 1-15 the
    ''' number in its column, 16 devil, 17 cherub, 18 super joker, 19 joker, 20 gold coin, 21 free
    ''' spin. Negative values give the mirrored code (80 less the value).
    ''' </summary>
    Private Shared Function Code(ParamArray spins() As Integer) As String
        ' For example, Code(1, 2, 3, 4, 5) gives "UQRSTU" and Code(-1, -2, -3, -4, -5) gives
        ' "UONMLK".
        Return "U" & String.Concat(spins.Select(Function(v) ChrW(80 + v)))
    End Function

    ''' <summary>The "SlingoSpin|" field: the code and the host name (each letter plus 39, told by the "," at 9) interleaved.</summary>
    Private Shared Function Hidden(ByVal spinCode As String, Optional ByVal name As String = Host) As String
        ' The name needs at least seven characters; only the first seven are used, each raised by
        ' 39.
        Dim h() As Char = name.Select(Function(c) ChrW(AscW(c) + 39)).ToArray()
        ' The six code characters go in out of order: the base at position 8, spins 1 to 3 at 2, 4
        ' and 6, spin 5 at 11 and spin 4 at 13. The name fills the odd places 1 to 7 and then 10,
        ' 12 and 14, so the field is 14 characters long.
        Return String.Concat(h(0), spinCode(1), h(1), spinCode(2), h(2), spinCode(3), h(3), spinCode(0), ","c, h(4), spinCode(5), h(5), spinCode(4), h(6))
    End Function

    Private Shared Function Spins(ByVal field As String, Optional ByVal grid As String = Unmarked, Optional ByVal free As Integer = 0, Optional ByVal round As Integer = 1, Optional ByVal points As Integer = 0) As String
        ' Defaults give an unmarked grid, no free spins, round 1 and zero points; the sender is
        ' always Host.
        Return "ESP from " & Host & ": " & field & "|" & grid & "|" & free & "|" & round & "|" & points
    End Function

    Private Shared Function Started(ByVal round As Integer) As String
        ' The timer line for a round; Get Spins needs it for the round in the spin line, except
        ' for the codes that skip that check.
        Return Host & ": ** Timer Started for Round " & round & " - Get Your Spins Now **"
    End Function

    ''' <summary>A grid of the given cells ("1 5 7") marked.</summary>
    Private Shared Function Grid(ByVal cells As String) As String
        ' Each token must be an integer, or Integer.Parse throws; numbers outside 1 to 25 mark
        ' nothing. For example, "1 7" gives 1, five 0s, 1 and then eighteen 0s.
        Dim marks = cells.Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Select(AddressOf Integer.Parse).ToList()
        Return String.Concat(Enumerable.Range(1, 25).Select(Function(n) If(marks.Contains(n), "1", "0")))
    End Function

    ''' <summary>A new world where the host has given the card Rows and the player registered; then the chat lines.</summary>
    Private Shared Function Registered(ByVal ParamArray chat() As String) As SlingoCardBRILEVIO.Form1
        NewWorld()
        ' The card line is written before the form starts, so the Register click finds it.
        Write("chat.txt", Host & ": Todays Slingo Card is |" & Rows & "|")
        Dim form = Start(Of SlingoCardBRILEVIO.Form1)()
        Click(form.Button_Register)
        ' The extra lines are appended only after registering; with no arguments just a CRLF is
        ' added.
        File.AppendAllText("chat.txt", String.Join(vbCrLf, chat) & vbCrLf)
        Return form
    End Function

    Private Shared Sub Wavs()
        For Each name In {"devil", "cherub", "super", "joker", "gold", "free", "slingo"}
            ' An empty file for each default sound name, for the tests that check sounds.txt.
            Write(name & ".wav")
        Next
    End Sub

    Private Shared Function Cell(ByVal n As Integer) As Label
        ' Cells are numbered 1 to 25; with the Rows card, cells 1 to 5 hold 1 to 5 and cell n
        ' holds 1 + (n - 1) Mod 5 + 15 * ((n - 1) \ 5).
        Return SlingoCardBRILEVIO.Form1.CardGrid(n)
    End Function

    Private Shared Function SpinTexts() As String()
        ' The five spin label texts, element 0 skipped.
        Return SlingoCardBRILEVIO.Form1.LabelSpins.Skip(1).Select(Function(l) l.Text).ToArray()
    End Function

    Private Shared Function Marked(ByVal form As SlingoCardBRILEVIO.Form1) As Integer()
        ' A cell counts as marked when its back colour is the default label's fore colour or blue,
        ' the colour a marked jackpot cell takes.
        Return Enumerable.Range(1, 25).Where(Function(n) Cell(n).BackColor = form.Label_Default.ForeColor OrElse Cell(n).BackColor = Color.Blue).ToArray()
    End Function

    Private Shared Function Used(ByVal form As SlingoCardBRILEVIO.Form1) As Integer()
        ' A spin counts as used when its label takes the back colour of Label_Used.
        Return Enumerable.Range(1, 5).Where(Function(n) SlingoCardBRILEVIO.Form1.LabelSpins(n).BackColor = form.Label_Used.BackColor).ToArray()
    End Function

    Private Shared Function Picture(ByVal name As String, Optional ByVal valid As Boolean = True) As String
        ' Writes a 4 by 4 PNG, or plain text when valid is False, and returns the full path that
        ' the tests pass as the chosen file.
        If valid Then
            Using image As New Bitmap(4, 4)
                image.Save(name, Imaging.ImageFormat.Png)
            End Using
        Else
            Write(name, "not a picture")
        End If
        Return Path.GetFullPath(name)
    End Function

    ' ---- Start, register ----

    <Fact>
    Public Sub StartConnectsAndClosingDisconnects()
        NewWorld()
        Dim form = Start(Of SlingoCardBRILEVIO.Form1)()
        Assert.Equal("start SlingoPlayerCard" & vbLf, Read("dapi.log"))
        Assert.EndsWith(" v1.06", form.Text)
        form.Close()
        Assert.EndsWith("stop" & vbLf, Read("dapi.log"))
    End Sub

    <Fact>
    Public Sub RegisterTakesTheHostsLatestCard()
        NewWorld()
        ' The older card line, all 4s, is passed over for the later one from Host.
        Write("chat.txt", "Old: Todays Slingo Card is |" & New String("4"c, 25) & "|", "Host: Todays Slingo Card is |" & Numbers & "|")
        Dim form = Start(Of SlingoCardBRILEVIO.Form1)()
        Click(form.Button_Register)
        Assert.Equal("Host", form.TB_HostName.Text)
        Assert.Equal(Enumerable.Range(1, 25).Select(Function(n) n.ToString()), SlingoCardBRILEVIO.Form1.CardGrid.Skip(1).Select(Function(cell) cell.Text))
        Assert.EndsWith("ESP to Host: ** Slingo Initialized **" & vbCrLf, Read("chat.txt"))
        Assert.True(form.Button_GetSpins.Enabled)
    End Sub

    <Fact>
    Public Sub RegisterWithoutACardFindsNoHost()
        NewWorld()
        ' A line with the card phrase but no card between bars is not taken as a card.
        Write("chat.txt", "Someone: Todays Slingo Card is coming")
        Dim form = Start(Of SlingoCardBRILEVIO.Form1)()
        Assert.Equal({"Error - No Host Found"}, Click(form.Button_Register))
        Assert.Equal("", form.TB_HostName.Text)
        Assert.False(form.Button_GetSpins.Enabled)
    End Sub

    <Fact>
    Public Sub RegisterTheNewerCardAddsRowsAndGreysJackpotCells()
        NewWorld()
        ' Card position 2 holds a jackpot code (over 100); every row is offset by 15.
        Dim card As String = String.Concat(Enumerable.Range(0, 25).Select(Function(i) ChrW(If(i = 1, 102, 51 + i Mod 5))))
        Write("chat.txt", "Old: Todays Slingo Card is |" & Rows & "|", Host & ": The Slingo Card for Today is |" & card & "|")
        Dim form = Start(Of SlingoCardBRILEVIO.Form1)()
        Click(form.Button_Register)
        Assert.Equal(Host, form.TB_HostName.Text)
        ' Index i is expected to show 1 + i Mod 5 + 15 * (i \ 5), and the jackpot at index 1 shows
        ' 2.
        Assert.Equal(Enumerable.Range(0, 25).Select(Function(i) (1 + i Mod 5 + 15 * (i \ 5)).ToString()), SlingoCardBRILEVIO.Form1.CardGrid.Skip(1).Select(Function(c) c.Text))
        Assert.Equal({2}, Enumerable.Range(1, 25).Where(Function(n) Cell(n).BackColor = Color.DarkGray))
        Assert.EndsWith("ESP to " & Host & ": ** Slingo Card Initialized **" & vbCrLf, Read("chat.txt"))
        ' Marked by the host's grid, the jackpot cell turns blue and counts in the top row's line.
        File.AppendAllText("chat.txt", Spins("SlingoSpins|" & Code(1, 1, 1, 1, 1) & "x", Grid("2 3 4 5"), round:=3) & vbCrLf)
        Click(form.Button_GetSpins)
        Assert.Equal(Color.Blue, Cell(2).BackColor)
        ' Cell 1 matches the first spin and completes cells 1 to 5: 200 for the cell and 1000 for
        ' the line give 1200.
        Click(Cell(1))
        Assert.Equal("1200", form.TB_Points.Text)
        Assert.Equal(Color.Blue, Cell(2).BackColor)
    End Sub

    ' ---- Get spins ----

    <Fact>
    Public Sub GetSpinsShowsTheHostsLatestSpinsAndTakesThem()
        ' Two rounds of spins and timers. The later round 3 line is the one expected, with cells 1
        ' and 7 marked, 2 free spins and 1500 points.
        Dim form = Registered(Spins("SlingoSpins|" & Code(9, 9, 9, 9, 9), round:=2), Started(2),
                              Spins("SlingoSpins|" & Code(1, 2, 3, 4, 5), Grid("1 7"), 2, 3, 1500), Started(3))
        Assert.Empty(Click(form.Button_GetSpins))
        Assert.Equal({"1", "17", "33", "49", "65"}, SpinTexts())
        Assert.Equal("2", form.TB_FreeSpins.Text)
        Assert.Equal("1500", form.TB_Points.Text)
        ' This form's round label puts the number on a second line.
        Assert.Equal("Round" & vbCrLf & "3", form.Label_RoundNumber.Text)
        Assert.Equal({1, 7}, Marked(form))
        Assert.EndsWith("ESP to " & Host & ": Slingo|Spin Taken" & vbCrLf, Read("chat.txt"))
    End Sub

    Public Shared ReadOnly Property SpinErrors As IEnumerable(Of Object())
        Get
            ' Each row pairs a chat line with its single expected message: no spin line at all, a
            ' spin line in either wording without a timer, and a hidden line from another
            ' seven-letter host whose timer line rides in the same argument.
            Return {
                New Object() {Host & ": no spins yet", "Error - NoSpins Found"},
                New Object() {Spins("SlingoSpins|" & Code(1, 2, 3, 4, 5)), "Timer Hasn't started yet"},
                New Object() {Spins("SlingoSpin|" & Hidden(Code(1, 2, 3, 4, 5))), "Timer Hasn't started yet"},
                New Object() {Spins("SlingoSpin|" & Hidden(Code(1, 2, 3, 4, 5), "GAMBLER")) & vbCrLf & Started(1), "!!! ERROR !!!" & vbCrLf & " Host name does not match "}}
        End Get
    End Property

    <Theory, MemberData(NameOf(SpinErrors))>
    Public Sub GetSpinsErrors(ByVal line As String, ByVal message As String)
        Dim form = Registered(line)
        ' A refused click leaves the spins blank and sends nothing to the host.
        Assert.Equal({message}, Click(form.Button_GetSpins))
        Assert.Equal({"", "", "", "", ""}, SpinTexts())
        Assert.DoesNotContain("Slingo|", Read("chat.txt"))
    End Sub

    <Theory, InlineData(False), InlineData(True)>
    Public Sub GetSpinsAgainInTheSameRoundAsksFirst(ByVal newForm As Boolean)
        ' newForm picks the hidden-host field; both wordings are expected to ask before a re-spin.
        Dim field As String = If(newForm, "SlingoSpin|" & Hidden(Code(1, 2, 3, 4, 5)), "SlingoSpins|" & Code(1, 2, 3, 4, 5))
        Dim form = Registered(Spins(field, round:=3), Started(3))
        Click(form.Button_GetSpins)
        Dim question As String = "It is still the same round, Are you sure you want to re-spin ?" & vbCrLf & "(This will not affect any grids already sent to hoster)"
        Assert.Equal({question}, Click(form.Button_GetSpins, DialogResult.No))
        ' Splitting on the message and skipping the first piece leaves one piece per Spin Taken
        ' sent: one after No, two after Yes.
        Assert.Single(Read("chat.txt").Split({"Slingo|Spin Taken"}, StringSplitOptions.None).Skip(1))
        Assert.Equal({question}, Click(form.Button_GetSpins, DialogResult.Yes))
        Assert.Equal(2, Read("chat.txt").Split({"Slingo|Spin Taken"}, StringSplitOptions.None).Length - 1)
    End Sub

    <Theory, InlineData("SlingoSpins|00000"), InlineData("SlingoSpin|00000")>
    Public Sub GetSpinsShowsAFullCardAsSent(ByVal field As String)
        ' A "00000" field needs no timer line and sends no answer; the spins show 00, and the
        ' grid, free spins, round and points come from the line.
        Dim form = Registered(Spins(field, Grid("1 2 3"), 4, 12, 5400))
        Assert.Empty(Click(form.Button_GetSpins))
        Assert.Equal({"00", "00", "00", "00", "00"}, SpinTexts())
        Assert.Equal("4", form.TB_FreeSpins.Text)
        Assert.Equal("5400", form.TB_Points.Text)
        Assert.Equal("Round" & vbCrLf & "12", form.Label_RoundNumber.Text)
        Assert.Equal({1, 2, 3}, Marked(form))
        Assert.DoesNotContain("Slingo|", Read("chat.txt"))
    End Sub

    <Theory, InlineData(False), InlineData(True)>
    Public Sub SlingoSpinNeedsItsHostAndATimerUnlessMirrored(ByVal mirrored As Boolean)
        ' Negative values give the mirrored code, which is accepted with no timer line; otherwise
        ' Started(4) supplies one.
        Dim spinCode As String = If(mirrored, Code(-1, -2, -3, -4, -5), Code(1, 2, 3, 4, 5))
        ' The first line is a seven-character code of 9s; the expected spins 1, 17, 33, 49 and 65
        ' show that the later hidden line is the one used.
        Dim form = Registered(Spins("SlingoSpins|" & Code(9, 9, 9, 9, 9) & "x"), Spins("SlingoSpin|" & Hidden(spinCode), round:=4, points:=700), If(mirrored, "", Started(4)))
        Assert.Empty(Click(form.Button_GetSpins))
        Assert.Equal({"1", "17", "33", "49", "65"}, SpinTexts())
        Assert.Equal("700", form.TB_Points.Text)
        Assert.EndsWith("ESP to " & Host & ": Slingo|Spin Taken" & vbCrLf, Read("chat.txt"))
    End Sub

    ' A seven-character code skips the round and timer checks.
    <Theory>
    <InlineData(16, "D", 1, 1500, 1, "devil")>
    <InlineData(17, "C", 1, 1500, 1, "devil")>
    <InlineData(18, "S", 3, 3000, 1, "super")>
    <InlineData(19, "J", 4, 3000, 1, "joker")>
    <InlineData(20, "G", 5, 4000, 1, "gold")>
    <InlineData(21, "F", 6, 3000, 2, "free")>
    Public Sub SpinSymbols(ByVal value As Integer, ByVal text As String, ByVal pic As Integer, ByVal points As Integer, ByVal free As Integer, ByVal sound As String)
        ' Round 5, 3000 points and 1 free spin, with the symbol in spin 1 and 1s elsewhere. The
        ' devil halves 3000 to 1500, and the cherub at first counts as a devil (picture 1, 1500,
        ' devil sound). Gold adds 1000, the free spin raises 1 to 2, and the jokers leave the
        ' points alone.
        Dim form = Registered(Spins("SlingoSpins|" & Code(value, 1, 1, 1, 1) & "x", free:=1, round:=5, points:=3000))
        ' The sound files are made after registering, just before the click that plays one.
        Wavs()
        Click(form.Button_GetSpins)
        Assert.Equal(text, SpinTexts()(0))
        ' The spin picture is compared by reference with the matching GamePics entry: 1 devil, 3
        ' super joker, 4 joker, 5 gold coin, 6 free spin.
        Assert.Same(SlingoCardBRILEVIO.Form1.GamePics(pic).Image, SlingoCardBRILEVIO.Form1.PictureSpins(1).Image)
        Assert.Equal(points.ToString(), form.TB_Points.Text)
        Assert.Equal(free.ToString(), form.TB_FreeSpins.Text)
        ' Only the symbol's sound is recorded, by its full path.
        Assert.Equal(Path.GetFullPath(sound & ".wav") & vbLf, Read("sounds.txt"))
    End Sub

    <Theory, InlineData(3, 1000), InlineData(4, 2500), InlineData(5, 10000)>
    Public Sub JokersTogetherEarnABonus(ByVal jokers As Integer, ByVal bonus As Integer)
        ' One super joker, then jokers - 1 jokers, then 1s; for 3 jokers this gives {18, 19, 19,
        ' 1, 1}, so the super joker counts among the jokers.
        Dim values = Enumerable.Repeat(18, 1).Concat(Enumerable.Repeat(19, jokers - 1)).Concat(Enumerable.Repeat(1, 5 - jokers)).ToArray()
        ' Round 2 with zero points, so the points shown are the bonus alone.
        Dim form = Registered(Spins("SlingoSpins|" & Code(values) & "x", round:=2))
        Click(form.Button_GetSpins)
        Assert.Equal(bonus.ToString(), form.TB_Points.Text)
    End Sub

    ' From round 17 a spin costs a free spin (asked when there are too few for the rounds left) or 500-2000 points.
    <Theory>
    <InlineData(17, 1, DialogResult.No, "Paid For Round", 1, 4500)>
    <InlineData(18, 2, DialogResult.Yes, "FreeSpin Used", 1, 5000)>
    <InlineData(19, 0, DialogResult.None, "Paid For Round", 0, 3500)>
    <InlineData(20, 0, DialogResult.None, "Paid For Round", 0, 3000)>
    <InlineData(20, 1, DialogResult.None, "FreeSpin Used", 0, 5000)>
    Public Sub RoundsFrom17CostAFreeSpinOrPoints(ByVal round As Integer, ByVal free As Integer, ByVal reply As DialogResult, ByVal answer As String, ByVal freeAfter As Integer, ByVal points As Integer)
        ' Starts at 5000 points with all spins 1. The table expects paying 500 in round 17, 1500
        ' in round 19 and 2000 in round 20; in round 20 one free spin is used without a question.
        Dim form = Registered(Spins("SlingoSpins|" & Code(1, 1, 1, 1, 1) & "x", free:=free, round:=round, points:=5000))
        Dim shown = Click(form.Button_GetSpins, reply)
        ' DialogResult.None marks the rows where no question is expected.
        If reply = DialogResult.None Then
            Assert.Empty(shown)
        Else
            ' The question uses the singular for one free spin and the plural otherwise.
            Assert.Equal({"You Currently have " & If(free = 1, "1 FreeSpin" & vbCrLf & "Do you wish to use it", free & " FreeSpins" & vbCrLf & "Do you wish to use one") & " for this round ?"}, shown)
        End If
        Assert.EndsWith("ESP to " & Host & ": Slingo|" & answer & vbCrLf, Read("chat.txt"))
        Assert.Equal(freeAfter.ToString(), form.TB_FreeSpins.Text)
        Assert.Equal(points.ToString(), form.TB_Points.Text)
    End Sub

    ' ---- Mark a cell ----

    <Fact>
    Public Sub MarkingACellNeedsItsColumnsNumberOrAJoker()
        ' Spin 1 is 2, spin 2 is a joker and the rest are 1s.
        Dim form = Registered(Spins("SlingoSpins|" & Code(2, 19, 1, 1, 1) & "x", round:=3))
        Click(form.Button_GetSpins)
        ' Cell 1 (1) misses spin 1, cell 2 (2) matches and uses it, and cell 3 then finds that
        ' spin used. Cell 8 (18) is marked by the joker, so two marks at 200 each give 400.
        For Each n In {1, 2, 3, 8}
            Click(Cell(n))
        Next
        Assert.Equal({2, 8}, Marked(form))
        Assert.Equal({1, 2}, Used(form))
        Assert.Equal("400", form.TB_Points.Text)
        Assert.EndsWith("ESP to " & Host & ": SlingoGrid:2" & vbCrLf & "ESP to " & Host & ": SlingoGrid:8" & vbCrLf, Read("chat.txt"))
    End Sub

    <Fact>
    Public Sub TheSuperJokerMarksAnyCellAndIsUsedFirst()
        ' Cell 1 holds 1, which spin 1 matches, yet the super joker in spin 2 is spent on it; cell
        ' 25 (65) then matches nothing, since spin 5 shows 61.
        Dim form = Registered(Spins("SlingoSpins|" & Code(1, 18, 1, 1, 1) & "x", round:=3))
        Click(form.Button_GetSpins)
        Click(Cell(1))
        Click(Cell(25))
        Assert.Equal({1}, Marked(form))
        Assert.Equal({2}, Used(form))
        Assert.Equal("200", form.TB_Points.Text)
        Assert.EndsWith("ESP to " & Host & ": SlingoGrid:1" & vbCrLf, Read("chat.txt"))
    End Sub

    <Theory>
    <InlineData("1 2 3 4", 5, 1200)>
    <InlineData("6 11 16 21", 1, 1200)>
    <InlineData("7 13 19 25", 1, 1200)>
    <InlineData("9 13 17 21", 5, 1200)>
    <InlineData("2 3 4 5 6 11 16 21", 1, 2200)>
    <InlineData("2 3", 1, 200)>
    Public Sub EachNewLineEarns1000AndPlaysTheSlingoSound(ByVal cells As String, ByVal click As Integer, ByVal points As Integer)
        Dim values() As Integer = {1, 1, 1, 1, 1}
        ' Sets the clicked cell's spin to its number: click 5 sets spin 1 to 5, and click 1 keeps
        ' spin 1 at 1.
        values((click - 1) \ 5) = (click - 1) Mod 5 + 1
        Dim form = Registered(Spins("SlingoSpins|" & Code(values) & "x", Grid(cells), round:=3))
        Wavs()
        ' The parameter click hides the Click helper, names being case-insensitive, so the helper
        ' is called by its qualified name.
        Card.Click(form.Button_GetSpins)
        Card.Click(Cell(click))
        Assert.Equal(points.ToString(), form.TB_Points.Text)
        ' slingo.wav is expected only when at least one line was made.
        Assert.Equal(If(points > 1000, Path.GetFullPath("slingo.wav") & vbLf, ""), Read("sounds.txt"))
    End Sub

    <Theory, InlineData(5, 11000), InlineData(13, 10000), InlineData(16, 8000)>
    Public Sub AFullCardEarnsABonusByRound(ByVal round As Integer, ByVal bonus As Integer)
        ' Cells 2 to 25 come marked, and the super joker fills the card through cell 1.
        Dim form = Registered(Spins("SlingoSpins|" & Code(18, 1, 1, 1, 1) & "x", Grid(String.Join(" ", Enumerable.Range(2, 24))), round:=round))
        Click(form.Button_GetSpins)
        Click(Cell(1))
        ' Three new lines (row, column, diagonal) and the cell.
        Assert.Equal((3200 + bonus).ToString(), form.TB_Points.Text)
    End Sub

    ' ---- Devil and cherub ----

    <Fact>
    Public Sub ACherubShowsAsADevilThenBringsThePointsBack()
        Dim form = Registered(Spins("SlingoSpins|" & Code(1, 17, 1, 1, 1) & "x", round:=3, points:=3000))
        Wavs()
        Click(form.Button_GetSpins)
        ' The cherub first counts as a devil: 3000 halves to 1500, and spin 2 shows the devil
        ' picture.
        Assert.Equal("1500", form.TB_Points.Text)
        Assert.Same(form.PB_GamePics1.Image, SlingoCardBRILEVIO.Form1.PictureSpins(2).Image)
        ' Midway, the large cherub is shown with its sound; after the second wait it is gone, spin
        ' 2 shows the cherub picture and the points are back at 3000.
        Pump(2300)
        Assert.True(form.PB_CherubbeatsDevil.Visible)
        Assert.EndsWith("cherub.wav" & vbLf, Read("sounds.txt"))
        Pump(2300)
        Assert.False(form.PB_CherubbeatsDevil.Visible)
        Assert.Same(form.PB_GamePics2.Image, SlingoCardBRILEVIO.Form1.PictureSpins(2).Image)
        Assert.Equal("3000", form.TB_Points.Text)
    End Sub

    ' ---- Shortcut buttons ----

    <Fact>
    Public Sub ShortcutsAreSpokenWhenButton10IsActive()
        Dim form = Registered()
        ' With buttons.txt set to 10, each shortcut is spoken as Player, and the thanks names the
        ' host.
        Write("buttons.txt", "10")
        Click(form.Button_WTG)
        Click(form.Button_GoodLuck)
        Click(form.Button_TY4Hosting)
        Assert.EndsWith("Player: WTG ´" & vbCrLf & "Player: Good Luck Everyone ´" & vbCrLf & "Player: Thank you for hosting " & Host & "·" & vbCrLf, Read("chat.txt"))
    End Sub

    <Fact>
    Public Sub WithoutButton10OnlyTheThanksGoByESP()
        NewWorld()
        ' Registered is not used here, since the thanks must be tried before registering.
        Write("chat.txt", Host & ": Todays Slingo Card is |" & Rows & "|")
        Dim form = Start(Of SlingoCardBRILEVIO.Form1)()
        Assert.Equal({"Error, No Host Name"}, Click(form.Button_TY4Hosting))
        Click(form.Button_Register)
        Click(form.Button_WTG)
        Click(form.Button_GoodLuck)
        Click(form.Button_TY4Hosting)
        ' Without buttons.txt, WTG and Good Luck send nothing; only the thanks goes by ESP,
        ' without a name.
        Assert.EndsWith("Initialized **" & vbCrLf & "ESP to " & Host & ": Thank you for hosting ·" & vbCrLf, Read("chat.txt"))
    End Sub

    ' ---- File menu ----

    <Fact>
    Public Sub ResetClearsTheCardAfterYesAndExitCloses()
        Dim form = Registered(Spins("SlingoSpins|" & Code(1, 18, 3, 4, 5) & "x", free:=2, round:=3, points:=900)) ' a super joker, left unused
        Click(form.Button_GetSpins)
        ' Answering No leaves the card and host as they were.
        Assert.Equal({"Are you sure you want to reset ?"}, Answer(AddressOf form.MI_Reset.PerformClick, DialogResult.No))
        Assert.Equal(Host, form.TB_HostName.Text)
        Answer(AddressOf form.MI_Reset.PerformClick, DialogResult.Yes)
        Assert.Equal("", form.TB_HostName.Text)
        Assert.All(SlingoCardBRILEVIO.Form1.CardGrid.Skip(1), Sub(c) Assert.Equal("", c.Text))
        Assert.Equal({"", "", "", "", ""}, SpinTexts())
        Assert.Equal("0", form.TB_Points.Text)
        Assert.Equal("0", form.TB_FreeSpins.Text)
        Assert.True(form.Button_Register.Visible AndAlso form.Button_Register.Enabled)
        Assert.False(form.Button_GetSpins.Enabled)
        ' After the reset, registering again and clicking cell 1 earns nothing and sends no grid
        ' message.
        Click(form.Button_Register)
        Click(Cell(1))
        Assert.Equal("0", form.TB_Points.Text)
        Assert.DoesNotContain("SlingoGrid", Read("chat.txt"))
        ' Exit disposes the form and writes stop to dapi.log.
        Answer(AddressOf form.MI_Exit.PerformClick)
        Assert.True(form.IsDisposed)
        Assert.EndsWith("stop" & vbLf, Read("dapi.log"))
    End Sub

    ' ---- Settings menu ----

    <Fact>
    Public Sub SettingsMenuTogglesTakeEffectAndAreSaved()
        Dim form = Registered(Spins("SlingoSpins|" & Code(1, 17, 1, 1, 1) & "x", round:=3, points:=3000))
        Wavs()
        ' Each toggle rewrites SlingoCard.hsf, and earlier settings survive the later saves.
        Answer(AddressOf form.MI_AlwaysOnTop.PerformClick)
        Assert.True(form.TopMost)
        Assert.Contains(vbLf & "Always On Top = True" & vbLf, Read("SlingoCard.hsf"))
        Answer(AddressOf form.MI_Animation.PerformClick)
        Assert.Contains(vbLf & "Devil Animation = False" & vbLf, Read("SlingoCard.hsf"))
        Answer(AddressOf form.MI_PlaySounds.PerformClick)
        Assert.Contains(vbLf & "All Sounds = False" & vbLf, Read("SlingoCard.hsf"))
        Assert.Contains(vbLf & "Always On Top = True" & vbLf, Read("SlingoCard.hsf"))
        ' Without the animation a cherub shows at once and leaves the points alone; no sound plays.
        Click(form.Button_GetSpins)
        Assert.Same(form.PB_GamePics2.Image, SlingoCardBRILEVIO.Form1.PictureSpins(2).Image)
        Assert.Equal("3000", form.TB_Points.Text)
        Assert.Equal("", Read("sounds.txt"))
    End Sub

    <Fact>
    Public Sub EditSoundsBrowsesTestsResetsAndSaves()
        NewWorld()
        Wavs()
        Write("boo.wav")
        Dim form = Start(Of SlingoCardBRILEVIO.Form1)()
        Answer(AddressOf form.MI_EditSounds.PerformClick)
        Assert.True(form.GB_SoundSettings.Visible)
        ' Browsing puts the full path in the super joker's box; test 0 is then expected to leave
        ' that path and devil.wav in sounds.txt.
        Click(form.Button_Sound2, Path.GetFullPath("boo.wav"))
        Assert.Equal(Path.GetFullPath("boo.wav"), form.TB_SuperSound.Text)
        Click(form.Button_Test0)
        Assert.Equal(Path.GetFullPath("boo.wav") & vbLf & Path.GetFullPath("devil.wav") & vbLf, Read("sounds.txt"))
        ' Leaving the panel saves the full path as Wav 2; resetting afterwards restores the bare
        ' default name.
        Click(form.Button_ExitSounds)
        Assert.False(form.GB_SoundSettings.Visible)
        Assert.Contains(vbLf & "Wav 2 = " & Path.GetFullPath("boo.wav") & vbLf, Read("SlingoCard.hsf"))
        Assert.Equal({"Are you sure you want to reset the sounds?"}, Click(form.Button_DefaultSounds, DialogResult.Yes))
        Assert.Equal("super.wav", form.TB_SuperSound.Text)
    End Sub

    ' ---- Pictures ----

    <Fact>
    Public Sub HidingAndShowingPicturesSetsTheWidthAndIsSaved()
        NewWorld()
        Dim form = Start(Of SlingoCardBRILEVIO.Form1)()
        ' The small size ends the form at the full-size group's left edge and the full size at its
        ' right edge; each toggle is saved.
        Answer(AddressOf form.MI_Pictures.PerformClick)
        Assert.Equal(form.GB_FullSize.Left, form.Width)
        Assert.Contains(vbLf & "Size = Small" & vbLf, Read("SlingoCard.hsf"))
        Answer(AddressOf form.MI_Pictures.PerformClick)
        Assert.Equal(form.GB_FullSize.Right, form.Width)
        Assert.Contains(vbLf & "Size = Full" & vbLf, Read("SlingoCard.hsf"))
    End Sub

    <Fact>
    Public Sub DoubleClickingAPictureTakesAnImageOrTheDefault()
        NewWorld()
        Dim form = Start(Of SlingoCardBRILEVIO.Form1)()
        ' Answering No to the default question leads to the file choice; an invalid file gives the
        ' error, and no SlingoPic3.jpg is written.
        Assert.Equal({"Do you want to use the default image ?", "Error, Invalid Picture File"}, DoubleClick(form.PB_GamePics3, DialogResult.No, Picture("bad.png", False)))
        Assert.False(File.Exists("SlingoPic3.jpg"))
        ' A valid file is stored as SlingoPic3.jpg and replaces the default image.
        DoubleClick(form.PB_GamePics3, DialogResult.No, Picture("new.png"))
        Assert.True(File.Exists("SlingoPic3.jpg"))
        Assert.NotSame(form.PB_Default3.Image, form.PB_GamePics3.Image)
        DoubleClick(form.PB_GamePics3, DialogResult.Yes)
        Assert.False(File.Exists("SlingoPic3.jpg"))
        Assert.Same(form.PB_Default3.Image, form.PB_GamePics3.Image)
    End Sub

    <Fact>
    Public Sub TheBigPictureMenuChangesShowsAndResetsPictures()
        NewWorld()
        Dim form = Start(Of SlingoCardBRILEVIO.Form1)()
        Dim shown As New List(Of Boolean)
        ' Records every visibility change of the large cherub, so its flashing can be checked in
        ' order.
        AddHandler form.PB_CherubbeatsDevil.VisibleChanged, Sub() shown.Add(form.PB_CherubbeatsDevil.Visible)
        ' A custom gold coin picture as well, so resetting all pictures can be seen to clear both
        ' files.
        DoubleClick(form.PB_GamePics5, DialogResult.No, Picture("coin.png"))
        Answer(AddressOf form.MI_ChangeBigPic.PerformClick, DialogResult.No, Picture("big.png"))
        Assert.True(File.Exists("SlingoPic0.jpg"))
        Assert.NotSame(form.PB_Default0.Image, form.PB_CherubbeatsDevil.Image)
        ' The menu call is timed: it is expected to block for two to four seconds while the cherub
        ' shows and hides twice.
        Dim started As Date = Now
        Answer(AddressOf form.MI_LargeCherub.PerformClick)
        Assert.InRange((Now - started).TotalSeconds, 2, 4)
        Assert.Equal({True, False, True, False}, shown)
        Answer(AddressOf form.MI_DefaultPics.PerformClick, DialogResult.Yes)
        Assert.False(File.Exists("SlingoPic0.jpg") OrElse File.Exists("SlingoPic5.jpg"))
        Assert.Same(form.PB_Default0.Image, form.PB_CherubbeatsDevil.Image)
        Assert.Same(form.PB_Default5.Image, form.PB_GamePics5.Image)
    End Sub

    <Fact>
    Public Sub DoubleClickingTheLargeCherubAsksAndTheCardGoesOn()
        NewWorld()
        ' A PNG saved under the .jpg name serves as a custom large cherub.
        Picture("SlingoPic0.jpg")
        Dim form = Start(Of SlingoCardBRILEVIO.Form1)()
        Assert.Equal({"Do you want to use the default image ?"}, DoubleClick(form.PB_CherubbeatsDevil, DialogResult.Yes))
        Assert.False(File.Exists("SlingoPic0.jpg"))
        Assert.Contains(form, Application.OpenForms.Cast(Of Form)())
    End Sub

    ' ---- Settings file, ReName check box ----

    <Fact>
    Public Sub SettingsAndCustomPicturesAreReadAtStart()
        NewWorld()
        ' A header line, then the settings; Play Sound 4 and Wav 4 are the gold coin sound.
        File.WriteAllText("SlingoCard.hsf", " * Slingo Player Card Settings File * " & vbLf & "Always On Top = True" & vbLf & "ReName Windows = True" & vbLf &
                          "Devil Animation = False" & vbLf & "Size = Small" & vbLf & "Play Sound 4 = False" & vbLf & "Wav 4 = coins.wav" & vbLf)
        Picture("SlingoPic4.jpg")
        Picture("SlingoPic5.jpg", False)
        Dim form As New SlingoCardBRILEVIO.Form1()
        ' Only the invalid gold coin picture raises a question; Yes deletes it, while the valid
        ' joker picture (4) is used.
        Dim shown = Answer(AddressOf form.Show, DialogResult.Yes)
        Assert.Equal({"The custom picture for the Gold Coins Is invalid" & vbCrLf & "Using default image instead" & vbCrLf & vbCrLf & "Would you like to delete the file?"}, shown)
        Assert.False(File.Exists("SlingoPic5.jpg"))
        Assert.Same(form.PB_Default5.Image, form.PB_GamePics5.Image)
        Assert.NotSame(form.PB_Default4.Image, form.PB_GamePics4.Image)
        Assert.True(form.MI_AlwaysOnTop.Checked AndAlso form.TopMost AndAlso form.CB_RenameWindows.Checked AndAlso form.MI_PlaySounds.Checked)
        Assert.False(form.MI_Animation.Checked)
        ' The small size from the file sets the width to the full-size group's left edge.
        Assert.Equal(form.GB_FullSize.Left, form.Width)
        Assert.False(form.CB_GoldSound.Checked)
        Assert.Equal("coins.wav", form.TB_GoldSound.Text)
    End Sub

    <Fact>
    Public Sub TheReNameCheckBoxSavesTheOption()
        NewWorld()
        Dim form = Start(Of SlingoCardBRILEVIO.Form1)()
        Click(form.CB_RenameWindows)
        Assert.Contains(vbLf & "ReName Windows = True" & vbLf, Read("SlingoCard.hsf"))
    End Sub

    <Fact>
    Public Sub SettingsSavedAreReadBack()
        NewWorld()
        Dim form = Start(Of SlingoCardBRILEVIO.Form1)()
        ' Toggles always on top and sounds and hides the pictures, then edits two sound settings
        ' directly before leaving the panel saves them.
        Answer(AddressOf form.MI_AlwaysOnTop.PerformClick)
        Answer(AddressOf form.MI_PlaySounds.PerformClick)
        Answer(AddressOf form.MI_Pictures.PerformClick)
        form.CB_GoldSound.Checked = False
        form.TB_FreeSound.Text = "C:\sounds\fanfare.wav"
        Click(form.Button_ExitSounds)
        form.Close()
        ' A new form reads back what was saved, and settings never changed keep their defaults,
        ' such as the animation on and the plain slingo sound name.
        form = Start(Of SlingoCardBRILEVIO.Form1)()
        Assert.True(form.MI_AlwaysOnTop.Checked AndAlso form.MI_Animation.Checked)
        Assert.False(form.MI_PlaySounds.Checked OrElse form.CB_RenameWindows.Checked OrElse form.CB_GoldSound.Checked)
        Assert.Equal("Show Pictures", form.MI_Pictures.Text)
        Assert.Equal("C:\sounds\fanfare.wav", form.TB_FreeSound.Text)
        Assert.Equal("slingo.wav", form.TB_SlingoSound.Text)
    End Sub

End Class
