Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Form Settings"

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' This must come first: ResetCard and the loops below index CardGrid, LabelSpins, GamePics
        ' and the other arrays, which stay empty until SetControlArray fills them.
        SetControlArray()
        SetLabels()
        ResetCard()
        Me.Text = Me.Text & VersionNo
        ' The current directory at start-up becomes DefaultPath, where the SlingoPicN.jpg files
        ' and SlingoCard.hsf are looked for.
        DefaultPath = CurDir()

        Dim Fs As FileStream
        Dim ImageA As Image
        Dim e1 As Exception
        Dim MyMSG As String

        ' DapiStart here is paired with DapiStop in Form1_Closed.
        Call DapiStart("SlingoPlayerCard")

        ' CardGrid is filled from index 1, so slot 0 is skipped. All 25 cells share one click
        ' handler, which works out the cell number from the control's name.
        For q = 1 To CardGrid.Length - 1
            Me.Controls.Add(CardGrid(q))
            AddHandler CardGrid(q).Click, AddressOf LabelArray_Click
        Next q

        ' Index N ties GamePics(N) to DefaultPictures(N) and to the name InvalidPic gives for N. A
        ' readable SlingoPicN.jpg replaces picture N, otherwise the default box's image and size
        ' mode are copied.
        For CP As Integer = 0 To 6

            If System.IO.File.Exists(DefaultPath & "\SlingoPic" & CP.ToString & ".jpg") = True Then
                Try
                    Fs = New FileStream(DefaultPath & "\SlingoPic" & CP.ToString & ".jpg", FileMode.Open, FileAccess.Read)
                    ' A copy is kept: an image read from a stream needs that stream open while it is used.
                    Using SavedImage As Image = Image.FromStream(Fs)
                        ImageA = New Bitmap(SavedImage)
                    End Using
                    Fs.Close()
                    GamePics(CP).Image = ImageA
                    GamePics(CP).SizeMode = PictureBoxSizeMode.StretchImage
                Catch e1
                    ' Fs is still Nothing if no picture file has been opened yet.
                    If Fs IsNot Nothing Then Fs.Close()
                    ' When a file exists but cannot be read as an image, the user may delete it,
                    ' and the default picture is used either way, so the load still finishes.
                    MyMSG = "The custom picture for the " & InvalidPic(CP) & " Is invalid" & vbCrLf & _
                            "Using default image instead" & vbCrLf & vbCrLf & _
                            "Would you like to delete the file?"

                    If MsgBox(MyMSG, vbYesNo) = vbYes Then
                        System.IO.File.Delete(DefaultPath & "\SlingoPic" & CP.ToString & ".jpg")
                    End If
                    GamePics(CP).Image = DefaultPictures(CP).Image
                    GamePics(CP).SizeMode = DefaultPictures(CP).SizeMode
                End Try
            Else
                GamePics(CP).Image = DefaultPictures(CP).Image
                GamePics(CP).SizeMode = DefaultPictures(CP).SizeMode
            End If

            ' A control has only one parent, so the later Add into GB_SoundSettings moves each
            ' TestSound button out of GB_PictureValues again.
            GB_PictureValues.Controls.Add(TestSound(CP))
            AddHandler GamePics(CP).DoubleClick, AddressOf GamePics_DoubleClick

        Next CP

        For I As Integer = 0 To 6
            GB_SoundSettings.Controls.Add(FindFile(I))
            AddHandler FindFile(I).Click, AddressOf FindFile_Click
            GB_SoundSettings.Controls.Add(TestSound(I))
            AddHandler TestSound(I).Click, AddressOf TestSound_Click
        Next I

        PB_CherubbeatsDevil.SendToBack()

        ' If SlingoCard.hsf is missing, the form's height is kept but its width is cut to end at
        ' the right edge of GB_FullSize.
        If System.IO.File.Exists(DefaultPath & "\SlingoCard.hsf") = True Then
            LoadSettings()
        Else
            Me.Size = New Size(GB_FullSize.Location.X + GB_FullSize.Width, Me.Size.Height)
        End If

    End Sub

    ''' <summary>
    ''' Returns the picture name used in the load error message. A number outside 0 to 6 matches no
    ''' case, so the function returns Nothing.
    ''' </summary>
    Private Function InvalidPic(ByVal PicNo As Integer) As String

        Select Case PicNo
            Case 0
                InvalidPic = "Large Cherub"
            Case 1
                InvalidPic = "Devil"
            Case 2
                InvalidPic = "Cherub"
            Case 3
                InvalidPic = "Super Joker"
            Case 4
                InvalidPic = "Joker"
            Case 5
                InvalidPic = "Gold Coins"
            Case 6
                InvalidPic = "Free Spins"
        End Select

    End Function

    ''' <summary>
    ''' CardGrid, LabelSpins and PictureSpins are indexed from 1, to match cell and section numbers.
    ''' The sound and picture arrays are indexed from 0. Index 6 of PlaySoundsYN and TB_Sounds is
    ''' the Slingo sound that LabelArray_Click plays.
    ''' </summary>
    Sub SetControlArray()

        CardGrid(1) = CardLabel1
        CardGrid(2) = CardLabel2
        CardGrid(3) = CardLabel3
        CardGrid(4) = CardLabel4
        CardGrid(5) = CardLabel5
        CardGrid(6) = CardLabel6
        CardGrid(7) = CardLabel7
        CardGrid(8) = CardLabel8
        CardGrid(9) = CardLabel9
        CardGrid(10) = CardLabel10
        CardGrid(11) = CardLabel11
        CardGrid(12) = CardLabel12
        CardGrid(13) = CardLabel13
        CardGrid(14) = CardLabel14
        CardGrid(15) = CardLabel15
        CardGrid(16) = CardLabel16
        CardGrid(17) = CardLabel17
        CardGrid(18) = CardLabel18
        CardGrid(19) = CardLabel19
        CardGrid(20) = CardLabel20
        CardGrid(21) = CardLabel21
        CardGrid(22) = CardLabel22
        CardGrid(23) = CardLabel23
        CardGrid(24) = CardLabel24
        CardGrid(25) = CardLabel25

        LabelSpins(1) = Lable_Spin1
        LabelSpins(2) = Lable_Spin2
        LabelSpins(3) = Lable_Spin3
        LabelSpins(4) = Lable_Spin4
        LabelSpins(5) = Lable_Spin5

        PictureSpins(1) = PictureBox1
        PictureSpins(2) = PictureBox2
        PictureSpins(3) = PictureBox3
        PictureSpins(4) = PictureBox4
        PictureSpins(5) = PictureBox5


        PlaySoundsYN(0) = CB_DevilSound
        PlaySoundsYN(1) = CB_CherubSound
        PlaySoundsYN(2) = CB_SuperSound
        PlaySoundsYN(3) = CB_JokerSound
        PlaySoundsYN(4) = CB_GoldSound
        PlaySoundsYN(5) = CB_FreeSound
        PlaySoundsYN(6) = CB_SlingoSound

        TB_Sounds(0) = TB_DevilSound
        TB_Sounds(1) = TB_CherubSound
        TB_Sounds(2) = TB_SuperSound
        TB_Sounds(3) = TB_JokerSound
        TB_Sounds(4) = TB_GoldSound
        TB_Sounds(5) = TB_FreeSound
        TB_Sounds(6) = TB_SlingoSound

        FindFile(0) = Button_Sound0
        FindFile(1) = Button_Sound1
        FindFile(2) = Button_Sound2
        FindFile(3) = Button_Sound3
        FindFile(4) = Button_Sound4
        FindFile(5) = Button_Sound5
        FindFile(6) = Button_Sound6

        TestSound(0) = Button_Test0
        TestSound(1) = Button_Test1
        TestSound(2) = Button_Test2
        TestSound(3) = Button_Test3
        TestSound(4) = Button_Test4
        TestSound(5) = Button_Test5
        TestSound(6) = Button_Test6

        GamePics(0) = PB_CherubbeatsDevil
        GamePics(1) = PB_GamePics1
        GamePics(2) = PB_GamePics2
        GamePics(3) = PB_GamePics3
        GamePics(4) = PB_GamePics4
        GamePics(5) = PB_GamePics5
        GamePics(6) = PB_GamePics6

        DefaultPictures(0) = PB_Default0
        DefaultPictures(1) = PB_Default1
        DefaultPictures(2) = PB_Default2
        DefaultPictures(3) = PB_Default3
        DefaultPictures(4) = PB_Default4
        DefaultPictures(5) = PB_Default5
        DefaultPictures(6) = PB_Default6

    End Sub

    Private Sub Form1_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed

        Call DapiStop()

    End Sub

    ''' <summary>
    ''' Finds a top-level window by class name, reads its title into RichTextBox1, and writes it
    ''' back with an ordinal and the name added. Nothing is returned.
    ''' </summary>
    Private Function NameWindow(ByVal Name As String, ByVal whichnumber As Integer)
        Dim NameHandle As Integer
        Dim TextString As String
        Dim retval As Long

        NameHandle = FindWindow(Name, vbNullString)
        If NameHandle > 0 Then
            ' The buffer is one character longer than the reported title length, which leaves room
            ' for the terminating character that WM_GETTEXT writes.
            retval = SendMessageByNum(NameHandle, WM_GETTEXTLENGTH, 0, 0)
            TextString = Space(retval + 1)
            retval = SendMessageByString(NameHandle, WM_GETTEXT, retval + 1, TextString)
            RichTextBox1.Text = TextString
            ' Anything from an earlier " |-| " suffix onward is cut off first, so calling this
            ' again replaces the suffix instead of adding a second one.
            retval = InStr(RichTextBox1.Text, " |-| ")
            If retval > 0 Then RichTextBox1.Text = Mid$(RichTextBox1.Text, 1, retval - 1)
            ' 1, 2 and 3 get "1st", "2nd" and "3rd". Every other number gets "th", so 4 gives
            ' "4th".
            If whichnumber = 1 Then
                retval = SetWindowText(NameHandle, RichTextBox1.Text & " |-| 1st Logged in - " & Name)
            ElseIf whichnumber = 2 Then
                retval = SetWindowText(NameHandle, RichTextBox1.Text & " |-| 2nd Logged in - " & Name)
            ElseIf whichnumber = 3 Then
                retval = SetWindowText(NameHandle, RichTextBox1.Text & " |-| 3rd Logged in - " & Name)
            Else
                retval = SetWindowText(NameHandle, RichTextBox1.Text & " |-| " & whichnumber.ToString & "th Logged in - " & Name)
            End If
        End If



    End Function
#End Region

#Region " Dapi Buttons"

    Private StartWTG As Date
    Private EndWTG As Date
    Private Sub Button_WTG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_WTG.Click

        ' The button stays disabled until the speak call and the wait below have finished, so a
        ' quick second click cannot send the message twice.
        Button_WTG.Enabled = False

        If DapiIsButtonActive(10) Then

            StartWTG = Now()
            Call DapiSpeak("WTG ´", 5000)
            EndWTG = Now
            Dim Waittime = EndWTG.Subtract(StartWTG)
            ' Busy-waits until at least 300 ms have passed since StartWTG, counting the time
            ' DapiSpeak took. If the call took longer than that, the loop ends at once.
            Do Until Waittime.TotalMilliseconds >= 300
                EndWTG = Now
                Waittime = EndWTG.Subtract(StartWTG)
            Loop
        End If

        Button_WTG.Enabled = True

    End Sub

    Private StartGoodLuck As Date
    Private EndGoodLuck As Date
    Private Sub Button_GoodLuck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GoodLuck.Click

        Button_GoodLuck.Enabled = False

        If DapiIsButtonActive(10) Then

            StartGoodLuck = Now()
            Call DapiSpeak("Good Luck Everyone ´", 5000)
            EndGoodLuck = Now
            Dim Waittime = EndGoodLuck.Subtract(StartGoodLuck)
            Do Until Waittime.TotalMilliseconds >= 300
                EndGoodLuck = Now
                Waittime = EndGoodLuck.Subtract(StartGoodLuck)
            Loop
        End If

        Button_GoodLuck.Enabled = True

    End Sub

    Private StartTYHosting As Date
    Private EndTYHosting As Date
    Private Sub Button_TY4Hosting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_TY4Hosting.Click

        Button_TY4Hosting.Enabled = False

        ' With no host name there is nobody to thank, so no message is sent and the pause is
        ' skipped.
        If TB_HostName.Text <> "" Then

            StartTYHosting = Now()

            ' When button 10 is active the thanks is spoken. Otherwise it goes through DapiESP
            ' addressed to the host name.
            If DapiIsButtonActive(10) Then
                Call DapiSpeak("Thank you for hosting " & TB_HostName.Text & "·", 5000)
            Else
                Call DapiESP(TB_HostName.Text, "Thank you for hosting ·", 5000)
            End If

            EndTYHosting = Now
            Dim Waittime = EndTYHosting.Subtract(StartTYHosting)
            Do Until Waittime.TotalMilliseconds >= 300
                EndTYHosting = Now
                Waittime = EndTYHosting.Subtract(StartTYHosting)
            Loop
        Else
            MsgBox("Error, No Host Name")
        End If

        Button_TY4Hosting.Enabled = True

    End Sub

#End Region

#Region " Main Menu "

    Private Sub MI_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Exit.Click

        Me.Close()

    End Sub

    Private Sub MI_AlwaysOnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_AlwaysOnTop.Click

        If MI_AlwaysOnTop.Checked = False Then
            MI_AlwaysOnTop.Checked = True
            Me.TopMost = True
        Else
            MI_AlwaysOnTop.Checked = False
            Me.TopMost = False
        End If
        ' The new TopMost choice is saved at once, so it survives a restart.
        SaveSettings()

    End Sub

    ''' <summary>
    ''' Adds a bonus only when all 12 lines (five of each direction plus two diagonals) are
    ''' complete. For any other count the function ends without a Return and gives 0.
    ''' </summary>
    Private Function AddFullCard(ByVal Slingos As Integer) As Integer


        If Slingos = 12 Then
            Select Case RoundNumber
                Case 13
                    Return 10000

                Case 14
                    Return 9000

                Case 15
                    Return 8500

                Case 16
                    Return 8000

                Case 17
                    Return 7500

                Case 18
                    Return 7000

                Case 19
                    Return 6500

                Case 20
                    Return 6000

                ' A full card in any round outside 13 to 20, for example round 12, earns 11000.
                Case Else
                    Return 11000

            End Select

        End If

    End Function

    Private Sub MI_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Reset.Click

        If MsgBox("Are you sure you want to reset ?", vbYesNo) = vbYes Then ResetCard()

    End Sub
#End Region

#Region " Card Manipulation"

    ''' <summary>
    ''' Clears the card, the spins (an unused super joker too), the points and JackpotCode, and
    ''' brings back the Register button for a new card.
    ''' </summary>
    Private Function ResetCard()

        TB_HostName.Clear()
        Button_GetSpins.Enabled = False
        Button_Register.Enabled = True
        Button_Register.Visible = True
        Label_RoundNumber.SendToBack()
        JackpotCode = ""
        SuperJoker = 0
        TB_FreeSpins.Text = "0"
        TB_Points.Text = "0"

        ' Putting back Label_Default's colours leaves every cell clickable again and counted as
        ' unmarked by CountSlingos.
        For CP As Integer = 1 To 25
            CardGrid(CP).Text = ""
            CardGrid(CP).ForeColor = Label_Default.ForeColor
            CardGrid(CP).BackColor = Label_Default.BackColor
        Next CP

        For CP As Integer = 1 To 5
            LabelSpins(CP).Text = ""
            PictureSpins(CP).SendToBack()
            LabelSpins(CP).ForeColor = Label_Default.ForeColor
            LabelSpins(CP).BackColor = Label_Default.BackColor
        Next CP

    End Function

    ''' <summary>
    ''' A cell counts as marked when its BackColor equals Label_Default.ForeColor, since marking
    ''' swaps the default colours. The result is the number of complete lines, from 0 to 12.
    ''' </summary>
    Private Function CountSlingos() As Integer

        Dim PlayerSlingos As Integer = 0


        ' Blue marks a jackpot cell that has been hit. These cells are turned back to the marked
        ' colour for a moment so that the line tests below count them.
        For CP As Integer = 1 To 25
            If CardGrid(CP).BackColor.Equals(Color.Blue) Then CardGrid(CP).BackColor = Label_Default.ForeColor
        Next CP


        ' Each group of five consecutive cells, CP*5+1 to CP*5+5, is one line. CP = 2 tests cells
        ' 11 to 15.
        For CP As Integer = 0 To 4
            If CardGrid(CP * 5 + 1).BackColor.Equals(Label_Default.ForeColor) And _
                CardGrid(CP * 5 + 2).BackColor.Equals(Label_Default.ForeColor) And _
                CardGrid(CP * 5 + 3).BackColor.Equals(Label_Default.ForeColor) And _
                CardGrid(CP * 5 + 4).BackColor.Equals(Label_Default.ForeColor) And _
                CardGrid(CP * 5 + 5).BackColor.Equals(Label_Default.ForeColor) Then _
                    PlayerSlingos = PlayerSlingos + 1
        Next CP

        ' Cells cp, cp+5, cp+10, cp+15 and cp+20 make the lines that cross the groups. cp = 3
        ' tests cells 3, 8, 13, 18 and 23.
        For cp As Integer = 1 To 5
            If CardGrid(cp).BackColor.Equals(Label_Default.ForeColor) And _
                CardGrid(cp + 5).BackColor.Equals(Label_Default.ForeColor) And _
                CardGrid(cp + 10).BackColor.Equals(Label_Default.ForeColor) And _
                CardGrid(cp + 15).BackColor.Equals(Label_Default.ForeColor) And _
                CardGrid(cp + 20).BackColor.Equals(Label_Default.ForeColor) Then _
                    PlayerSlingos = PlayerSlingos + 1
        Next cp

        ' Cells 1, 7, 13, 19 and 25 form one diagonal. Cells 5, 9, 13, 17 and 21 form the other.
        If CardGrid(1).BackColor.Equals(Label_Default.ForeColor) And _
            CardGrid(7).BackColor.Equals(Label_Default.ForeColor) And _
            CardGrid(13).BackColor.Equals(Label_Default.ForeColor) And _
            CardGrid(19).BackColor.Equals(Label_Default.ForeColor) And _
            CardGrid(25).BackColor.Equals(Label_Default.ForeColor) Then PlayerSlingos = PlayerSlingos + 1

        If CardGrid(5).BackColor.Equals(Label_Default.ForeColor) And _
            CardGrid(9).BackColor.Equals(Label_Default.ForeColor) And _
            CardGrid(13).BackColor.Equals(Label_Default.ForeColor) And _
            CardGrid(17).BackColor.Equals(Label_Default.ForeColor) And _
            CardGrid(21).BackColor.Equals(Label_Default.ForeColor) Then PlayerSlingos = PlayerSlingos + 1

        ' Jackpot cells that are marked turn blue again, so their colour is back as before once
        ' counting is done. JackpotCode is empty after ShowCard, so in that case none turn blue.
        For CP As Integer = 1 To 25
            If CardGrid(CP).BackColor.Equals(Label_Default.ForeColor) AndAlso Mid$(JackpotCode, CP, 1) = "1" Then _
                    CardGrid(CP).BackColor = Color.Blue
        Next

        Return PlayerSlingos

    End Function

    Private Sub LabelArray_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Slingos As Integer
        Dim SlingosBefore As Integer
        Dim PlayerPoints As Integer
        Dim CardClicked As Integer
        Dim SectionClicked As Integer

        ' LabelClicked blocks a second click from being handled while this one is still running.
        ' It is set back to False at the end.
        If LabelClicked = False Then
            LabelClicked = True

            ' The control name is CardLabel plus a number, so the text from character 10 onward is
            ' the cell number. For CardLabel17 this gives 17, which is converted implicitly to
            ' Integer.
            CardClicked = Mid$(CType(sender, Control).Name, 10)
            PlayerPoints = CInt(TB_Points.Text)

            ' Only unmarked cells are accepted: default background or dark grey (an unhit
            ' jackpot). Marked and blue cells are ignored.
            If CardGrid(CardClicked).BackColor.Equals(Label_Default.BackColor) OrElse _
                    CardGrid(CardClicked).BackColor.Equals(Color.DarkGray) Then

                If CardGrid(CardClicked).Text <> "" Then

                    ' A held super joker (SuperJoker is the index of its spin label) marks any
                    ' numbered cell without any number match, and using it clears the hold.
                    If SuperJoker > 0 Then

                        Call DapiESP(TB_HostName.Text, "SlingoGrid:" & CardClicked.ToString, 5000)

                        PlayerPoints = PlayerPoints + 200
                        ' The line count is taken before the cell is marked, so taking it from the
                        ' count after gives only the lines this one mark completed.
                        SlingosBefore = CountSlingos()

                        ' A dark grey jackpot cell turns blue when hit. Any other cell gets the
                        ' swapped default colours that CountSlingos tests for.
                        If CardGrid(CardClicked).BackColor.Equals(Color.DarkGray) Then
                            CardGrid(CardClicked).ForeColor = Label_Default.BackColor
                            CardGrid(CardClicked).BackColor = Color.Blue
                        Else
                            CardGrid(CardClicked).ForeColor = Label_Default.BackColor
                            CardGrid(CardClicked).BackColor = Label_Default.ForeColor
                        End If

                        LabelSpins(SuperJoker).ForeColor = Label_Used.ForeColor
                        LabelSpins(SuperJoker).BackColor = Label_Used.BackColor
                        LabelSpins(SuperJoker).BringToFront()
                        SuperJoker = 0
                        Slingos = CountSlingos - SlingosBefore
                        If Slingos > 0 Then
                            If MI_PlaySounds.Checked AndAlso CB_SlingoSound.Checked Then _
                                PlayWav(TB_Sounds(6).Text)
                        End If

                        PlayerPoints = PlayerPoints + (Slingos * 1000)
                        ' The bonus depends on the total, so completing the 12th line scores it
                        ' once. In round 14, a mark that completes one new line gives 200 + 1000 +
                        ' 9000.
                        PlayerPoints = PlayerPoints + AddFullCard(Slingos + SlingosBefore)
                        TB_Points.Text = PlayerPoints

                    Else

                        ' Cells 1 to 5 make section 1, 6 to 10 section 2, and so on. Cell 13 falls
                        ' in section 3 and can only be matched by LabelSpins(3).
                        If CardClicked < 6 Then
                            SectionClicked = 1
                        ElseIf CardClicked < 11 Then
                            SectionClicked = 2
                        ElseIf CardClicked < 16 Then
                            SectionClicked = 3
                        ElseIf CardClicked < 21 Then
                            SectionClicked = 4
                        Else : SectionClicked = 5
                        End If

                        ' The spin label for the section must still be unused. Its text must equal
                        ' the cell's number or be "J", which matches any cell in that section.
                        If LabelSpins(SectionClicked).BackColor.Equals(Label_Default.BackColor) AndAlso _
                                (CardGrid(CardClicked).Text = LabelSpins(SectionClicked).Text _
                                Or LabelSpins(SectionClicked).Text = "J") Then

                            SlingosBefore = CountSlingos()

                            If CardGrid(CardClicked).BackColor.Equals(Color.DarkGray) Then
                                CardGrid(CardClicked).ForeColor = Label_Default.BackColor
                                CardGrid(CardClicked).BackColor = Color.Blue
                            Else
                                CardGrid(CardClicked).ForeColor = Label_Default.BackColor
                                CardGrid(CardClicked).BackColor = Label_Default.ForeColor
                            End If

                            ' The spin label is given the used colours, so the same spin cannot
                            ' mark a second cell.
                            LabelSpins(SectionClicked).ForeColor = Label_Used.ForeColor
                            LabelSpins(SectionClicked).BackColor = Label_Used.BackColor
                            LabelSpins(SectionClicked).BringToFront()

                            Call DapiESP(TB_HostName.Text, "SlingoGrid:" & CardClicked.ToString, 5000)

                            PlayerPoints = PlayerPoints + 200

                            Slingos = CountSlingos - SlingosBefore

                            If Slingos > 0 Then
                                If MI_PlaySounds.Checked = True AndAlso CB_SlingoSound.Checked = True Then _
                                PlayWav(TB_Sounds(6).Text)
                            End If

                            ' Same scoring as the super joker path: 200 for the mark, 1000 per new
                            ' line, and the full-card bonus once the total reaches 12.
                            PlayerPoints = PlayerPoints + AddFullCard(Slingos + SlingosBefore)
                            PlayerPoints = PlayerPoints + (Slingos * 1000)
                            TB_Points.Text = PlayerPoints

                        End If

                    End If

                End If

            End If
            LabelClicked = False
        End If
    End Sub

#End Region

#Region " Get New Card"

    Private Sub Button_Register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Register.Click
        Dim Buffer As Object
        Dim RetVal1 As Integer
        Dim RetVal2 As Integer
        Dim RetVal3 As Integer
        Dim SearchBegin As Integer


        ' The whole form is disabled while the text is fetched and parsed, and enabled again at
        ' the end on every path.
        Me.Enabled = False
        RichTextBox1.Clear()
        Buffer = New String(ChrW(0), 32678)

        ' DapiGetText is given a buffer filled with zero characters, and its length. The text it
        ' returns is parsed through RichTextBox1.
        RichTextBox1.Text = DapiGetText(Buffer, Len(Buffer), 5000)

        SearchBegin = 0
        RetVal1 = 1
        RetVal3 = 25

        ' Each match moves SearchBegin forward, so when the loop ends it points at the last ":
        ' Todays Slingo Card is |". RetVal3 = 25 is that marker's length.
        Do While RetVal1 > 0
            RetVal1 = (InStr(SearchBegin + 1, RichTextBox1.Text, ": Todays Slingo Card is |"))
            If RetVal1 > 0 Then SearchBegin = RetVal1
        Loop

        '---------------------------------------------------
        RetVal1 = 1

        ' The search goes on from the last old-style marker. A ": The Slingo Card for Today is |"
        ' is found only after it, and it then wins with marker length 32.
        Do While RetVal1 > 0
            RetVal1 = (InStr(SearchBegin + 1, RichTextBox1.Text, ": The Slingo Card for Today is |"))
            If RetVal1 > 0 Then
                SearchBegin = RetVal1
                RetVal3 = 32
            End If
        Loop

        '-----------------------------------------------

        If SearchBegin > 0 Then
            ' The card code starts right after the marker. The next "|" must lie exactly 25
            ' characters later, so the code is exactly 25 characters long. If not, nothing changes
            ' and no message is shown.
            RetVal1 = InStr(SearchBegin + RetVal3, RichTextBox1.Text, "|")
            If RetVal1 - SearchBegin = RetVal3 + 25 Then
                ' The host name is the text from the line feed before the marker up to the marker
                ' itself, that is, the start of the announcing line.
                RetVal2 = InStrRev(RichTextBox1.Text, Chr(10), SearchBegin)
                TB_HostName.Text = Mid$(RichTextBox1.Text, RetVal2 + 1, SearchBegin - RetVal2 - 1)
                ' RetVal3 still 25 means only the old-style marker was found, so the card goes to
                ' ShowCard. A length of 32 sends it to ShowCardNew.
                If RetVal3 = 25 Then
                    'Super Slingo
                    Call ShowCard(Mid$(RichTextBox1.Text, SearchBegin + RetVal3, RetVal1 - SearchBegin - RetVal3))
                    Call DapiESP(TB_HostName.Text, "** Slingo Initialized **", 5000)
                Else
                    'Std Slingo
                    Call ShowCardNew(Mid$(RichTextBox1.Text, SearchBegin + RetVal3, RetVal1 - SearchBegin - RetVal3))
                    Call DapiESP(TB_HostName.Text, "** Slingo Card Initialized **", 5000)
                End If

                ' Register is hidden and Get Spins enabled until ResetCard reverses this.
                Button_Register.Enabled = False
                Button_GetSpins.Enabled = True
                Button_Register.SendToBack()
                Button_Register.Visible = False
                Label_RoundNumber.Text = "Round" & vbCrLf & "0"
            End If

        Else
            MsgBox("Error - No Host Found")
        End If

        Me.Enabled = True

    End Sub

    ''' <summary>
    ''' Each cell shows its code character's value minus 50. JackpotCode is left empty, so this card
    ''' has no jackpot cells.
    ''' </summary>
    Private Function ShowCard(ByVal CardCode As String)
        Dim CodeChar As Integer
        Dim Indexline As Integer

        ' Hyphens are turned into bars before decoding, so a hyphen in the code decodes as a bar's
        ' value.
        CardCode = Replace(CardCode, "-", "|")
        JackpotCode = ""

        For Indexline = 1 To 25
            CodeChar = Asc(Mid$(CardCode, Indexline, 1)) - 50
            CardGrid(Indexline).Text = CodeChar.ToString
        Next Indexline

    End Function

    ''' <summary>
    ''' Decodes five groups of five characters. A value above 100 marks a jackpot cell and has 100
    ''' taken off; any other value, 100 included, has 50 taken off. Each group then adds 15 times
    ''' its group index.
    ''' </summary>
    Private Function ShowCardNew(ByVal CardCode As String)
        Dim CodeChar As Integer
        Dim Indexline As Integer
        Dim Indexrow As Integer

        CardCode = Replace(CardCode, "-", "|")
        JackpotCode = ""

        For Indexrow = 0 To 4
            For Indexline = 1 To 5
                CodeChar = Asc(Mid$(CardCode, Indexline + Indexrow * 5, 1))
                If CodeChar > 100 Then
                    CodeChar = CodeChar - 100
                    JackpotCode = JackpotCode + "1"
                Else
                    CodeChar = CodeChar - 50
                    JackpotCode = JackpotCode + "0"
                End If
                ' For example, value 57 in group index 2 gives 7 + 30 = 37 with jackpot "0". Value
                ' 112 in group index 0 gives 12 with jackpot "1".
                CardGrid(Indexline + Indexrow * 5).Text = (CodeChar + Indexrow * 15).ToString
            Next Indexline
        Next Indexrow

        ' Jackpot cells start dark grey. LabelArray_Click accepts them as unmarked and turns them
        ' blue when hit.
        For I As Integer = 1 To 25
            CardGrid(I).ForeColor = Color.Black
            If Mid$(JackpotCode, I, 1) = "1" Then CardGrid(I).BackColor = Color.DarkGray
        Next I
    End Function


#End Region
End Class
