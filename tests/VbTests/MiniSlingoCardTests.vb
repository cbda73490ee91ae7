''' <summary>
''' Drives the MiniSlingoCard form through a scripted world. Each test starts fresh with NewWorld,
''' writes host lines into chat.txt, opens the form and clicks its controls, then checks the form's
''' fields and the files it writes: chat.txt for messages to the host, dapi.log for start and stop,
''' sounds.txt for played sounds and MiniSlingoCard.hsf for settings. Registered builds the usual
''' start from the default sound files, a card line from HOST and a Register click. Spins then
''' supplies a round's spin line and its timer line before Get Spins is clicked. Cells, Spun and
''' Played read back the card cells, the spin labels and the played sound names through the arrays
''' kept on the form's type. Order matters: a card must be in the chat before Register, and a
''' round's spins and timer before Get Spins.
''' </summary>
Public Class MiniSlingoCardTests

    ''' <summary>Cell codes for 1 to 25 on a "Todays" card: each character less 50.</summary>
    Private Const Numbers As String = "3456789:;<=>?@ABCDEFGHIJK"
    ''' <summary>A "for Today" card adds 15 per five cells: 1-5, 16-20, 31-35, 46-50, 61-65.</summary>
    Private Const NewCard As String = "3456734567345673456734567"
    ''' <summary>
    ''' A grid field with none of the 25 cells marked, passed as the filled part of spin lines.
    ''' </summary>
    Private Shared ReadOnly Zeros As New String("0"c, 25)

    ''' <summary>
    ''' Appends the lines to chat.txt and ends the last with CRLF, so the next call starts on a new
    ''' line; the tests read the tail of this file to see what the form sent back.
    ''' </summary>
    Private Shared Sub Chat(ByVal ParamArray lines() As String)
        File.AppendAllText("chat.txt", String.Join(vbCrLf, lines) & vbCrLf)
    End Sub

    ''' <summary>
    ''' The host's spins and timer lines. A spin code's first character less 5 is the offset the
    ''' other five are read against: with "A", "=" is 1, "L" D, "M" C, "N" S, "O" J, "P" G, "Q" F.
    ''' </summary>
    Private Shared Sub Spins(ByVal code As String, ByVal filled As String, ByVal free As Integer, ByVal round As Integer, ByVal points As Integer)
        ' Writes the spin line and the timer line for the same round together, so a following Get
        ' Spins click finds the timer started; after the code come the marked grid, the free
        ' spins, the round and the points, in that order.
        Chat("ESP from HOST: SlingoSpins|" & code & "|" & filled & "|" & free & "|" & round & "|" & points,
             "HOST: ** Timer Started for Round " & round & " - Get Your Spins Now **")
    End Sub

    Private Shared Function Open() As MiniSlingoCard.Form1
        Return Start(Of MiniSlingoCard.Form1)()
    End Function

    ''' <summary>A new world with the default sound files, and a card registered with HOST.</summary>
    Private Shared Function Registered(Optional ByVal code As String = NewCard) As MiniSlingoCard.Form1
        ' Starts from a fresh world, so the card line written below is the only card in the chat.
        NewWorld()
        ' Creates an empty file for each default sound name; the sound tests expect these names in
        ' sounds.txt.
        For Each name As String In {"devil", "cherub", "super", "joker", "gold", "free", "slingo"}
            File.WriteAllText(name & ".wav", "")
        Next
        ' Posts the card in the "for Today" wording, NewCard by default, before Register is
        ' clicked, because registering reads the host and the card from the chat.
        Chat("HOST: The Slingo Card for Today is |" & code & "|")
        Dim form = Open()
        Click(form.Button_Register)
        Return form
    End Function

    Private Shared Function Cells() As IEnumerable(Of String)
        ' Skips element 0 so that the texts line up with cells 1 to 25; CardGrid is reached
        ' through the type, not through an instance.
        Return MiniSlingoCard.Form1.CardGrid.Skip(1).Select(Function(cell) cell.Text)
    End Function

    Private Shared Function Spun() As IEnumerable(Of String)
        ' Skips element 0 as Cells does, leaving the five spin labels in column order.
        Return MiniSlingoCard.Form1.LabelSpins.Skip(1).Select(Function(label) label.Text)
    End Function

    Private Shared Function Played() As String()
        ' Splits sounds.txt on LF, drops empty entries and keeps only the file names, so a bare
        ' default name and a full path compare alike.
        Return Read("sounds.txt").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(line) Path.GetFileName(line)).ToArray()
    End Function

    <Fact>
    Public Sub StartConnectsAndClosingDisconnects()
        NewWorld()
        Dim form = Open()
        ' Opening writes a single start line to dapi.log; closing adds stop after it.
        Assert.Equal("start MiniSlingoCard" & vbLf, Read("dapi.log"))
        Assert.Equal("Mini Slingo Card v1.06", form.Text)
        Assert.True(form.Button_Register.Visible)
        form.Close()
        Assert.Equal("start MiniSlingoCard" & vbLf & "stop" & vbLf, Read("dapi.log"))
    End Sub

    <Fact>
    Public Sub RegisterTakesTheHostsLatestCard()
        NewWorld()
        Dim form = Open()
        ' With no card line in the chat yet, Register is expected to report that no host was
        ' found.
        Assert.Equal({"Error - No Host Found"}, Click(form.Button_Register))
        ' Two card lines: the older one, all 4s, is passed over and the later HOST line is taken,
        ' giving both the host name and the numbers 1 to 25.
        Chat("Old: Todays Slingo Card is |" & New String("4"c, 25) & "|", "HOST: Todays Slingo Card is |" & Numbers & "|")
        Click(form.Button_Register)
        Assert.Equal("HOST", form.TB_HostName.Text)
        Assert.Equal(Enumerable.Range(1, 25).Select(Function(n) n.ToString()), Cells())
        ' A "Todays" card gets the plain Initialized answer; the "for Today" wording gets Card
        ' Initialized instead.
        Assert.EndsWith("ESP to HOST: ** Slingo Initialized **" & vbCrLf, Read("chat.txt"))
        Assert.True(form.Button_GetSpins.Enabled)
        Assert.False(form.Button_Register.Visible)
    End Sub

    <Fact>
    Public Sub JackpotCellIsGreyedWhereItStands()
        ' "f" (102) is a jackpot 2 at card position 2.
        Dim form = Registered("3f567" & NewCard.Substring(5))
        Assert.EndsWith("ESP to HOST: ** Slingo Card Initialized **" & vbCrLf, Read("chat.txt"))
        ' Cell 2 still shows 2 and cell 6 shows 16, so the 15-per-five offset applies around the
        ' jackpot code.
        Assert.Equal({"1", "2", "3", "4", "5", "16"}, Cells().Take(6))
        ' Only the jackpot cell is greyed; cell 6, which holds an ordinary code, keeps its colour.
        Assert.Equal(Color.DarkGray, MiniSlingoCard.Form1.CardGrid(2).BackColor)
        Assert.NotEqual(Color.DarkGray, MiniSlingoCard.Form1.CardGrid(6).BackColor)
    End Sub

    <Fact>
    Public Sub GetSpinsShowsTheSpinsAndAnswersTheHost()
        Dim form = Registered()
        ' Before any spin line has been posted, Get Spins reports that no spins were found.
        Assert.Equal({"Error - NoSpins Found"}, Click(form.Button_GetSpins))
        ' A round 5 spin line with no timer line yet: the click is refused until the timer line
        ' appears.
        Chat("ESP from HOST: SlingoSpins|A=LNOP|" & Zeros & "|0|5|3000")
        Assert.Equal({"Timer Hasn't started yet"}, Click(form.Button_GetSpins))
        Chat("HOST: ** Timer Started for Round 5 - Get Your Spins Now **")
        Click(form.Button_GetSpins)
        Assert.Equal({"1", "D", "S", "J", "G"}, Spun())
        Assert.Equal("2500", form.TB_Points.Text) ' halved by the devil, then 1000 for the gold coin
        Assert.Equal("Round 5", form.Label_RoundNumber.Text)
        Assert.EndsWith("ESP to HOST: Slingo|Spin Taken" & vbCrLf, Read("chat.txt"))
        ' A second click in the same round raises the re-spin question; answering No keeps the
        ' spins already shown.
        Assert.Equal({"It is still the same round, Are you sure you want to re-spin ?" & vbCrLf & "(This will not affect any grids already sent to hoster)"},
                     Click(form.Button_GetSpins, DialogResult.No))
        ' Round 17 with 1 free spin and 2500 points: declining the free spin costs 500 (2500 to
        ' 2000), and the spun F adds a free spin, taking 1 to 2.
        Spins("AQ>?@A", Zeros, 1, 17, 2500)
        Assert.Equal({"You Currently have 1 FreeSpin" & vbCrLf & "Do you wish to use it for this round ?"}, Click(form.Button_GetSpins, DialogResult.No))
        Assert.EndsWith("ESP to HOST: Slingo|Paid For Round" & vbCrLf, Read("chat.txt"))
        Assert.Equal({"F", "17", "33", "49", "65"}, Spun())
        Assert.Equal("2000", form.TB_Points.Text)
        Assert.Equal("2", form.TB_FreeSpins.Text)
    End Sub

    <Fact>
    Public Sub GetSpinsChecksTheHostOfTheNewSpinCode()
        ' For HOST: characters 1, 4, 8 and 11 are HOST each moved by 42, which "/" (7) gives;
        ' "A" (6) is the offset; 2, 3, 5, 10 and 9 are the spins of columns 1 to 5.
        Dim form = Registered()
        ' The spin field carries the host name spread among its characters; its last character
        ' does not match HOST, so the click is refused with the host error.
        Chat("ESP from HOST: SlingoSpin|r=>y?A/}A@x|" & Zeros & "|2|20|1000")
        Assert.Equal({"!!! ERROR !!!" & vbCrLf & " Host name does not match "}, Click(form.Button_GetSpins))
        ' The same code with the matching last character passes the host check and then waits for
        ' the timer line.
        Chat("ESP from HOST: SlingoSpin|r=>y?A/}A@~|" & Zeros & "|2|20|1000")
        Assert.Equal({"Timer Hasn't started yet"}, Click(form.Button_GetSpins))
        Chat("HOST: ** Timer Started for Round 20 - Get Your Spins Now **")
        ' Round 20 with 2 free spins: one is taken without any question, so no message shows and
        ' the count falls from 2 to 1.
        Assert.Empty(Click(form.Button_GetSpins))
        Assert.EndsWith("ESP to HOST: Slingo|FreeSpin Used" & vbCrLf, Read("chat.txt"))
        Assert.Equal({"1", "17", "33", "49", "65"}, Spun())
        Assert.Equal("1", form.TB_FreeSpins.Text)
        ' A "00000" code stands for a card already sent: the spins show 00, the points come from
        ' the line and cell 1, marked in the grid, takes the marked colour.
        Chat("ESP from HOST: SlingoSpin|00000|1" & Zeros.Substring(1) & "|1|20|9000")
        Click(form.Button_GetSpins)
        Assert.Equal(Enumerable.Repeat("00", 5), Spun())
        Assert.Equal("9000", form.TB_Points.Text)
        Assert.Equal(form.Label_Default.ForeColor, MiniSlingoCard.Form1.CardGrid(1).BackColor)
    End Sub

    <Fact>
    Public Sub MarkingCellsScoresLinesAndTheFullCard()
        Dim form = Registered()
        ' All cells but 1, 13 and 25 are marked; spins J, 17, S, 49, 65 in round 13.
        Spins("AO>N@A", "0" & New String("1"c, 11) & "0" & New String("1"c, 11) & "0", 0, 13, 0)
        ' Three cells are left open, and each click below completes lines.
        Click(form.Button_GetSpins)
        Click(MiniSlingoCard.Form1.CardGrid(13)) ' super joker: +200, 3 lines
        ' 200 for the cell plus 1000 for each of the three new lines gives 3200.
        Assert.Equal("3200", form.TB_Points.Text)
        Click(MiniSlingoCard.Form1.CardGrid(1)) ' joker of column 1: +200, 2 lines
        Click(MiniSlingoCard.Form1.CardGrid(25)) ' 65: +200, 3 lines, full card in round 13
        ' From 3200, the joker click adds 200 + 2000 (5400), then cell 25 adds 200 + 3000 plus the
        ' round 13 full-card bonus of 10000, giving 18600.
        Assert.Equal("18600", form.TB_Points.Text)
        ' Each mark sends the host its cell number, in click order.
        Assert.EndsWith("ESP to HOST: SlingoGrid:13" & vbCrLf & "ESP to HOST: SlingoGrid:1" & vbCrLf & "ESP to HOST: SlingoGrid:25" & vbCrLf, Read("chat.txt"))
        Assert.Equal({"super.wav", "slingo.wav", "slingo.wav", "slingo.wav"}, Played())
    End Sub

    <Fact>
    Public Sub DevilHalvesAndTheAnimatedCherubGivesThePointsBack()
        Dim form = Registered()
        ' Round 1 with 3000 points: the devil (L) halves them to 1500.
        Spins("AL>?@A", Zeros, 0, 1, 3000)
        Click(form.Button_GetSpins)
        Assert.Equal("1500", form.TB_Points.Text)
        ' Round 2 with 4000 points: the cherub (M) first counts as a devil and halves them to
        ' 2000.
        Spins("A=M?@A", Zeros, 0, 2, 4000)
        Click(form.Button_GetSpins)
        Assert.Equal("2000", form.TB_Points.Text)
        Assert.Equal("Devil", form.ToolTip1.GetToolTip(MiniSlingoCard.Form1.PictureSpins(2)))
        ' After the first wait the large cherub picture is on screen; after the second it is gone,
        ' the spin's tooltip reads Cherub and the halved points are restored to 4000.
        Pump(2500)
        Assert.True(form.PB_CherubbeatsDevil.Visible)
        Pump(2000)
        Assert.False(form.PB_CherubbeatsDevil.Visible)
        Assert.Equal("Cherub", form.ToolTip1.GetToolTip(MiniSlingoCard.Form1.PictureSpins(2)))
        Assert.Equal("4000", form.TB_Points.Text)
        ' devil.wav plays once for the round 1 devil and once when the cherub first shows as a
        ' devil; cherub.wav follows.
        Assert.Equal({"devil.wav", "devil.wav", "cherub.wav"}, Played())
    End Sub

    <Fact>
    Public Sub ShortcutButtonsSpeakOrEspTheHost()
        NewWorld()
        Dim form = Open()
        ' Before registration there is no host name to thank.
        Assert.Equal({"Error, No Host Name"}, Click(form.Button_TY4Hosting))
        Chat("HOST: Todays Slingo Card is |" & Numbers & "|")
        Click(form.Button_Register)
        ' With no buttons.txt, WTG sends nothing, while the thanks goes to the host by ESP without
        ' the host's name.
        Click(form.Button_WTG)
        Click(form.Button_TY4Hosting)
        ' Writing 10 to buttons.txt makes the shortcuts speak in the chat as Player, and the
        ' spoken thanks includes the host's name.
        File.WriteAllText("buttons.txt", "10")
        Click(form.Button_WTG)
        Click(form.Button_GoodLuck)
        Click(form.Button_TY4Hosting)
        Assert.EndsWith("ESP to HOST: ** Slingo Initialized **" & vbCrLf & "ESP to HOST: Thank you for hosting ·" & vbCrLf & "Player: WTG ´" & vbCrLf &
                        "Player: Good Luck Everyone ´" & vbCrLf & "Player: Thank you for hosting HOST·" & vbCrLf, Read("chat.txt"))
    End Sub

    <Fact>
    Public Sub FileMenuResetsAndExits()
        Dim form = Registered()
        Spins("A=N?@A", Zeros, 1, 1, 700) ' a super joker, left unused
        Click(form.Button_GetSpins)
        ' Reset asks first; answering Yes clears the host, cells, spins, points and free spins and
        ' brings Register back.
        Assert.Equal({"Are you sure you want to reset ?"}, Answer(AddressOf form.MI_Reset.PerformClick, DialogResult.Yes))
        Assert.Equal("", form.TB_HostName.Text)
        Assert.All(Cells().Concat(Spun()), Sub(text) Assert.Equal("", text))
        Assert.Equal({"0", "0"}, {form.TB_Points.Text, form.TB_FreeSpins.Text})
        Assert.True(form.Button_Register.Visible And form.Button_Register.Enabled And Not form.Button_GetSpins.Enabled)
        ' After registering again, clicking cell 1 earns nothing and sends no grid message; the
        ' super joker spun before the reset no longer marks anything.
        Click(form.Button_Register)
        Click(MiniSlingoCard.Form1.CardGrid(1))
        Assert.Equal("0", form.TB_Points.Text)
        Assert.DoesNotContain("SlingoGrid", Read("chat.txt"))
        ' Exit disposes the form and writes stop to dapi.log, as closing does.
        form.MI_Exit.PerformClick()
        Assert.True(form.IsDisposed)
        Assert.EndsWith("stop" & vbLf, Read("dapi.log"))
    End Sub

    <Fact>
    Public Sub SettingsMenuTogglesAndEditsTheSounds()
        Dim form = Registered()
        File.WriteAllText("boing.wav", "")
        ' Each toggle rewrites MiniSlingoCard.hsf at once, and the saved lines keep a fixed order,
        ' with ReName Windows between Always On Top and Devil Animation.
        form.MI_AlwaysOnTop.PerformClick()
        Assert.True(form.TopMost)
        Assert.Contains(vbLf & "Always On Top = True" & vbLf, Read("MiniSlingoCard.hsf"))
        form.MI_Animation.PerformClick()
        form.MI_PlaySounds.PerformClick()
        Dim saved As String = Read("MiniSlingoCard.hsf")
        Assert.Contains(vbLf & "Always On Top = True" & vbLf & "ReName Windows = False" & vbLf & "Devil Animation = False" & vbLf & "All Sounds = False" & vbLf, saved)
        form.MI_EditSounds.PerformClick()
        Assert.True(form.GB_SoundSettings.Visible)
        ' Browsing with a chosen file puts its full path in the super joker's sound box.
        Click(form.Button_Sound2, Path.GetFullPath("boing.wav"))
        Assert.Equal(Path.GetFullPath("boing.wav"), form.TB_SuperSound.Text)
        Click(form.Button_Test0)
        ' boing.wav and devil.wav are both expected even though All Sounds was switched off above.
        Assert.Equal({"boing.wav", "devil.wav"}, Played())
        ' Resetting restores the bare default name, and leaving the panel saves it as Wav 2.
        Assert.Equal({"Are you sure you want to reset the sounds?"}, Click(form.Button_DefaultSounds, DialogResult.Yes))
        Assert.Equal("super.wav", form.TB_SuperSound.Text)
        Click(form.Button_ExitSounds)
        Assert.False(form.GB_SoundSettings.Visible)
        Assert.Contains(vbLf & "Wav 2 = super.wav" & vbLf, Read("MiniSlingoCard.hsf"))
    End Sub

    <Fact>
    Public Sub PicturesCanBeHiddenChangedAndReset()
        NewWorld()
        ' A valid 4 by 4 PNG and a text file named as a JPEG, for the good and the bad picture
        ' choice.
        Using picture As New Bitmap(4, 4)
            picture.Save("pic.png", Imaging.ImageFormat.Png)
        End Using
        File.WriteAllText("bad.jpg", "not a picture")
        Dim form = Open()
        ' Hiding the pictures narrows the form to where the full-size group starts and saves Size
        ' = Small.
        form.MI_Pictures.PerformClick()
        Assert.Equal("Show Pictures", form.MI_Pictures.Text)
        Assert.Equal(form.GB_FullSize.Location.X, form.Width)
        Assert.Contains(vbLf & "Size = Small" & vbLf, Read("MiniSlingoCard.hsf"))
        ' Answering No to the default question leads to the file choice, and the chosen file is
        ' stored as MiniSlingoPic3.jpg.
        DoubleClick(form.PB_GamePics3, DialogResult.No, Path.GetFullPath("pic.png"))
        Assert.True(File.Exists("MiniSlingoPic3.jpg"))
        Assert.Equal("Error, Invalid Picture File", DoubleClick(form.PB_GamePics4, DialogResult.No, Path.GetFullPath("bad.jpg")).Last())
        ' Answering Yes returns the picture to its default and deletes the custom file.
        DoubleClick(form.PB_GamePics3, DialogResult.Yes)
        Assert.False(File.Exists("MiniSlingoPic3.jpg"))
        Assert.Same(form.PB_Default3.Image, form.PB_GamePics3.Image)
        ' Another program has the chosen file open for reading.
        Using viewer As New FileStream("pic.png", FileMode.Open, FileAccess.Read, FileShare.Read)
            Answer(AddressOf form.MI_ChangeBigPic.PerformClick, DialogResult.No, Path.GetFullPath("pic.png"))
        End Using
        Assert.True(File.Exists("MiniSlingoPic0.jpg"))
        Assert.NotSame(form.PB_Default0.Image, form.PB_CherubbeatsDevil.Image)
        ' After being shown from the menu, the large cherub ends hidden.
        form.MI_LargeCherub.PerformClick()
        Assert.False(form.PB_CherubbeatsDevil.Visible)
        ' Resetting all pictures deletes the custom large cherub file and restores its default
        ' image.
        Answer(AddressOf form.MI_DefaultPics.PerformClick, DialogResult.Yes)
        Assert.False(File.Exists("MiniSlingoPic0.jpg"))
        Assert.Same(form.PB_Default0.Image, form.PB_CherubbeatsDevil.Image)
    End Sub

    <Fact>
    Public Sub DoubleClickingTheLargeCherubAsksAndTheCardGoesOn()
        NewWorld()
        Using picture As New Bitmap(4, 4)
            picture.Save("MiniSlingoPic0.jpg", Imaging.ImageFormat.Jpeg)
        End Using
        Dim form = Open()
        ' Choosing the default for the large cherub deletes its custom file, and the form stays
        ' open.
        Assert.Equal({"Do you want to use the default image ?"}, DoubleClick(form.PB_CherubbeatsDevil, DialogResult.Yes))
        Assert.False(File.Exists("MiniSlingoPic0.jpg"))
        Assert.Contains(form, Application.OpenForms.Cast(Of Form)())
    End Sub

    <Fact>
    Public Sub SettingsFileAndPicturesAreReadAtStart()
        NewWorld()
        ' A leading empty line, then always on top, no devil animation, the small size, cherub
        ' sound (1) off and a super joker sound (Wav 2).
        File.WriteAllText("MiniSlingoCard.hsf", String.Join(vbLf, {"", "Always On Top = True", "Devil Animation = False", "Size = Small", "Play Sound 1 = False", "Wav 2 = boing.wav", ""}))
        Using picture As New Bitmap(4, 4)
            picture.Save("MiniSlingoPic0.jpg", Imaging.ImageFormat.Jpeg)
            picture.Save("MiniSlingoPic1.jpg", Imaging.ImageFormat.Jpeg)
        End Using
        File.WriteAllText("MiniSlingoPic2.jpg", "not a picture")
        ' The form is created but not yet shown, so the files can be held open before Show loads
        ' them.
        Dim form As New MiniSlingoCard.Form1()
        ' Another program holds picture 0 locked and has picture 1 open for reading.
        Using locker As New FileStream("MiniSlingoPic0.jpg", FileMode.Open, FileAccess.Read, FileShare.None),
              viewer As New FileStream("MiniSlingoPic1.jpg", FileMode.Open, FileAccess.Read, FileShare.Read)
            ' Two invalid-picture questions are expected, large cherub then cherub: No keeps the
            ' locked picture 0, and Yes deletes the bad picture 2; picture 1, only open for
            ' reading, still loads as a custom image.
            Assert.Equal({"Large Cherub", "Cherub"}.Select(Function(name) "The custom picture for the " & name & " Is invalid" & vbCrLf & "Using default image instead" & vbCrLf & vbCrLf & "Would you like to delete the file?"),
                         Answer(AddressOf form.Show, DialogResult.No, DialogResult.Yes))
        End Using
        Assert.True(File.Exists("MiniSlingoPic0.jpg"))
        Assert.Same(form.PB_Default0.Image, form.PB_CherubbeatsDevil.Image)
        Assert.False(File.Exists("MiniSlingoPic2.jpg"))
        Assert.Same(form.PB_Default2.Image, form.PB_GamePics2.Image)
        Assert.NotSame(form.PB_Default1.Image, form.PB_GamePics1.Image)
        Assert.True(form.TopMost)
        Assert.False(form.MI_Animation.Checked Or form.CB_CherubSound.Checked)
        Assert.Equal("Show Pictures", form.MI_Pictures.Text)
        Assert.Equal("boing.wav", form.TB_SuperSound.Text)
    End Sub

    <Fact>
    Public Sub RenameWindowsCheckBoxIsSaved()
        NewWorld()
        Dim form = Open()
        ' Ticking the box saves the option to the settings file at once.
        Click(form.CB_RenameWindows)
        Assert.True(form.CB_RenameWindows.Checked)
        Assert.Contains(vbLf & "ReName Windows = True" & vbLf, Read("MiniSlingoCard.hsf"))
    End Sub

    <Fact>
    Public Sub WorldRefreshListsAndRenamesTheAvatars()
        NewWorld()
        File.WriteAllText("MiniSlingoCard.hsf", vbLf & "ReName Windows = True" & vbLf & "Size = Full" & vbLf)
        ' Three avatars, of which only the second already has an entry in titles.txt.
        Write("avatars.txt", "Al", "PlayerOn", "Bartholomew")
        Write("titles.txt", "PlayerOn" & vbTab & "VZ |-| 9th Logged in - x")
        Dim form = Open()
        ' Each filled slot shows its ordinal and the avatar's name; the empty slots stay blank,
        ' and their radio buttons are disabled.
        Assert.Equal({"1st in - Al", "2nd in - PlayerOn", "3rd in - Bartholomew", "", ""},
                     {form.TextBox11.Text, form.TextBox12.Text, form.TextBox13.Text, form.TextBox14.Text, form.TextBox15.Text})
        Assert.False(form.RadioButton4.Enabled Or form.RadioButton5.Enabled)
        Write("avatars.txt", "Al", "PlayerOn", "Bartholomew", "Dave", "Eve")
        ' Refresh rereads avatars.txt and fills all five slots.
        Click(form.Button_dapiRefresh)
        Assert.Equal("5th in - Eve", form.TextBox15.Text)
        Assert.True(form.RadioButton1.Enabled And form.RadioButton5.Enabled)
        ' With renaming on, every avatar gets a line in titles.txt: the one that had a title keeps
        ' its prefix and gets its new ordinal (9th becomes 2nd), while the others get a title
        ' built from their name.
        Assert.Equal("Al" & vbTab & "VZones - Al |-| 1st Logged in - Al" & vbLf & "PlayerOn" & vbTab & "VZ |-| 2nd Logged in - PlayerOn" & vbLf &
                     "Bartholomew" & vbTab & "VZones - Bartholomew |-| 3rd Logged in - Bartholomew" & vbLf & "Dave" & vbTab & "VZones - Dave |-| 4th Logged in - Dave" & vbLf &
                     "Eve" & vbTab & "VZones - Eve |-| 5th Logged in - Eve" & vbLf, Read("titles.txt"))
    End Sub

    <Fact>
    Public Sub RadioButtonsChooseTheAvatarAndThePanelHides()
        NewWorld()
        Write("avatars.txt", "Alice001", "Bobby002")
        Write("buttons.txt", "10")
        Dim form = Open()
        ' The test expects RadioButton1 to make the first avatar speak the shortcut and
        ' RadioButton6 the second.
        Click(form.RadioButton1)
        Click(form.Button_WTG)
        Click(form.RadioButton6)
        Click(form.Button_WTG)
        Assert.Equal("Alice001: WTG ´" & vbCrLf & "Bobby002: WTG ´" & vbCrLf, Read("chat.txt"))
        ' Going to the game card hides the avatar panel; the menu item brings it back.
        Click(form.Button_GoToGameCard)
        Assert.False(form.GB_WindowSelect.Visible)
        form.MI_ViewWindowSelect.PerformClick()
        Assert.True(form.GB_WindowSelect.Visible)
    End Sub

End Class
