' Runs the game card window: on load it gathers the designer controls into index arrays, clears
' the card, loads custom pictures from the working folder (falling back to defaults), restores
' saved settings and refreshes the window list through the Dapi calls. The refresh splits a
' comma-separated window list, optionally retitles each window with its join order, and fills five
' name boxes whose radio buttons pass an index to DapiSetVZWindow. The card lives in
' CardGrid(1..25): ResetCard clears its texts and colours, and CountSlingos reads back colours to
' count complete lines, using JackpotCode to mark some cells blue. SetControlArray must run before
' ResetCard or any code that indexes these arrays, because the arrays are filled only there.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The order of steps matters: the control arrays are filled first because ResetCard, the
    ''' picture loop and the handler wiring all index into them.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        'Call "SetControlArray" to put all the game controls into Arrays to be able to work with them.
        SetControlArray()

        SetLabels()

        'Call ResetCard to fill the Minislingo card with the correct numbers
        ResetCard()

        'Add the version number onto the title of the game so i can see it.
        Me.Text += VersionNo

        'Display the Window Selct Group Box (pre dapiinit)
        GB_WindowSelect.BringToFront()

        'Get default path (the current folder, where the card keeps its files)
        DefaultPath = CurDir()

        'Initialise Dapi As early as possible (pre dapiinit)
        DapiStart("MiniSlingoCard")

        'Adds all the smaller CardLabels, from the array, to the Form.
        'Array element 0 is the larger label and is already on the form
        For X As Integer = 1 To CardGrid.Length - 1
            ' Each small card label gets the same click handler, so LabelArray_Click must use the
            ' sender to tell the 25 cells apart.
            Me.Controls.Add(CardGrid(X))
            AddHandler CardGrid(X).Click, AddressOf LabelArray_Click
        Next

        'Try and load the Pictures into the picture boxes. If none are found or error opening any then use the default pictures.
        Dim filestream As System.IO.FileStream
        Dim LoadedImage As Image
        ' Seven pictures, indexes 0 to 6, are looked up as MiniSlingoPic{i}.jpg in DefaultPath.
        ' For example, index 3 reads MiniSlingoPic3.jpg, which InvalidPic calls the "Super Joker"
        ' picture.
        For i As Integer = 0 To 6
            If (IO.File.Exists(DefaultPath & "\MiniSlingoPic" & i.ToString & ".jpg")) Then
                Try
                    filestream = New IO.FileStream(DefaultPath & "\MiniSlingoPic" & i.ToString & ".jpg", IO.FileMode.Open, IO.FileAccess.Read)
                    ' A copy is kept: an image read from a stream needs that stream open while it is used.
                    Using SavedImage As Image = Image.FromStream(filestream)
                        LoadedImage = New Bitmap(SavedImage)
                    End Using
                    ' The stream is closed as soon as the copy exists, so the file is not held
                    ' open and can be deleted or replaced while the program runs.
                    filestream.Close()
                    GamePics(i).Image = LoadedImage
                    GamePics(i).SizeMode = PictureBoxSizeMode.StretchImage
                Catch ex As Exception
                    ' filestream is still Nothing if no picture file has been opened yet.
                    If filestream IsNot Nothing Then filestream.Close()
                    ' A picture that fails to open or decode offers the user a chance to delete
                    ' the file. The default image is used whether or not they agree.
                    If MsgBox("The custom picture for the " & InvalidPic(i) & " Is invalid" & vbCrLf & "Using default image instead" & vbCrLf & vbCrLf & "Would you like to delete the file?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then IO.File.Delete(DefaultPath & "\MiniSlingoPic" & i.ToString & ".jpg")
                    GamePics(i).Image = DefaultPictures(i).Image
                    GamePics(i).SizeMode = DefaultPictures(i).SizeMode
                End Try
            Else
                GamePics(i).Image = DefaultPictures(i).Image
                GamePics(i).SizeMode = DefaultPictures(i).SizeMode
            End If
            GB_PictureValues.Controls.Add(TestSound(i))
            ' Every game picture, custom or default, routes its double-click to the same
            ' GamePics_DoubleClick handler.
            AddHandler GamePics(i).DoubleClick, AddressOf GamePics_DoubleClick
        Next

        For i As Integer = 0 To 6
            GB_SoundSettings.Controls.Add(FindFile(i))
            AddHandler FindFile(i).Click, AddressOf FindFile_Click
            ' Adding a control to a second container moves it there. After this loop each
            ' TestSound button sits in GB_SoundSettings, not in GB_PictureValues where the first
            ' loop placed it.
            GB_SoundSettings.Controls.Add(TestSound(i))
            AddHandler TestSound(i).Click, AddressOf TestSound_Click
        Next

        ' Sends the large picture behind the other controls so overlapping controls stay visible.
        PB_CherubbeatsDevil.SendToBack()

        'Open Settings file, if there is a file then load it otherwise set design mode to full
        If (IO.File.Exists(DefaultPath & "\MiniSlingoCard.hsf")) Then
            ' With no settings file, the window is widened to reach the right edge of GB_FullSize.
            ' For example, a group box at X=400 with width 300 gives a window 700 wide.
            LoadSettings()
        Else
            'No File, assuming first time, set the full size window up
            Me.Size = New Size(GB_FullSize.Location.X + GB_FullSize.Width, Me.Size.Height)
        End If

        'Simulate pressing dapiinit button (post dapi init)
        Button_dapiRefresh.PerformClick()

    End Sub

    ''' <summary>
    ''' Maps a picture index to the name shown in the invalid-picture message, in the same order as
    ''' GamePics and DefaultPictures. An index outside 0 to 6 matches no case and returns Nothing.
    ''' </summary>
    Private Function InvalidPic(ByVal PicNo As Integer) As String
        Select Case PicNo
            Case 0 : Return "Large Cherub"
            Case 1 : Return "Devil"
            Case 2 : Return "Cherub"
            Case 3 : Return "Super Joker"
            Case 4 : Return "Joker"
            Case 5 : Return "Gold Coins"
            Case 6 : Return "Free Spins"
        End Select
    End Function

    ''' <summary>
    ''' Card labels use indexes 1 to 25 in row order (index = row*5 + column + 1, which CountSlingos
    ''' relies on), and spin labels use 1 to 5. The sound arrays use 0 to 6, with index 0 meaning
    ''' Devil. The picture arrays also use 0 to 6, but index 0 is the large Cherub, so a sound index
    ''' and a picture index do not name the same item.
    ''' </summary>
    Public Sub SetControlArray()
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

    ''' <summary>
    ''' DapiStop pairs with the DapiStart call made during load.
    ''' </summary>
    Private Sub Form1_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        'Tidu up at exit
        DapiStop()

    End Sub

    ''' <summary>
    ''' Reads the current title of the window found by Name, strips any earlier " |-| " suffix so
    ''' repeated refreshes do not stack suffixes, and then appends the join order. For example,
    ''' "Room |-| 2nd Logged in - x" with whichnumber 1 becomes "Room |-| 1st Logged in - x".
    ''' </summary>
    Private Function NameWindow(ByVal Name As String, ByVal whichnumber As Integer)
        Dim TitleLenght As Long
        Dim tWind As Integer
        tWind = FindWindow(Name, vbNullString)
        If tWind > 0 Then
            TitleLenght = SendMessageByNum(tWind, WM_GETTEXTLENGTH, 0, 0)
            ' The buffer is one character longer than the reported title length, leaving room for
            ' the terminating character that WM_GETTEXT writes.
            Dim BuffT As String = Space(TitleLenght + 1)
            TitleLenght = SendMessageByString(tWind, WM_GETTEXT, TitleLenght + 1, BuffT)
            RichTextBox1.Text = BuffT
            ' InStr is 1-based and returns 0 when there is no match, so cutting at position - 1
            ' keeps exactly the text before the separator.
            TitleLenght = InStr(RichTextBox1.Text, " |-| ", CompareMethod.Binary)
            If TitleLenght > 0 Then RichTextBox1.Text = Mid(RichTextBox1.Text, 1, TitleLenght - 1)
            If whichnumber = 1 Then
                TitleLenght = SetWindowText(tWind, RichTextBox1.Text & " |-| 1st Logged in - " & Name)
            ElseIf whichnumber = 2 Then
                TitleLenght = SetWindowText(tWind, RichTextBox1.Text & " |-| 2nd Logged in - " & Name)
            ElseIf whichnumber = 3 Then
                TitleLenght = SetWindowText(tWind, RichTextBox1.Text & " |-| 3rd Logged in - " & Name)
            Else
                ' Numbers from 4 upward take a plain "th", so 4 gives "4th Logged in".
                TitleLenght = SetWindowText(tWind, RichTextBox1.Text & " |-| " & whichnumber.ToString & "th Logged in - " & Name)
            End If
        End If
    End Function


    Private Sub Button_dapiRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button_dapiRefresh.Click

        ' A 32678-character buffer of null characters is passed together with its length. The call
        ' returns the window names as one comma-separated string.
        Dim WindList As Object = New String(ChrW(0), 32678)
        Dim X As Integer
        WindList = DapiGetVZWindowList(WindList, Len(WindList), 1000)
        ' Retitling happens only when the checkbox is ticked and the list is longer than 7
        ' characters.
        If CB_RenameWindows.Checked And WindList.length > 7 Then
            Dim t As Integer = 1
            Dim t2 As Integer = 1
            Dim whichno As Integer = 1
            ' t2 marks the start of the current entry and t the next comma. When no comma is left,
            ' X points just past the end so the last entry is taken whole. For example, "abc,de"
            ' yields "abc" (t=4, then t2=5), then "de" (t=0, X=7), and the loop stops because t is
            ' 0.
            While t > 0 And WindList.length > 0
                t = InStr(t2, WindList, ",", CompareMethod.Binary)
                If t > 0 Then
                    X = t
                Else
                    X = WindList.length + 1
                End If
                NameWindow(Mid(WindList, t2, X - t2), whichno)
                t2 = t + 1
                whichno = whichno + 1
            End While
        End If

        ' The same comma-separated entries that the renaming takes; the padding leaves a missing
        ' entry empty.
        Dim Names() As String = (WindList & ",,,,").Split(","c)
        ' For example, the list "abc,de" gives Names = "abc", "de", "", "", "", so the last three
        ' boxes end up empty.
        TextBox11.Text = Names(0)
        TextBox12.Text = Names(1)
        TextBox13.Text = Names(2)
        TextBox14.Text = Names(3)
        TextBox15.Text = Names(4)

        ' Clicking RadioButton6 selects window 0 through its handler before the other buttons are
        ' enabled or disabled.
        RadioButton6.PerformClick()

        'Fix any error in names (empty text - this is a bug fix for no names or error in names.
        If TextBox11.Text = "" Then
            ' An empty name disables its radio button so no empty window slot can be selected.
            ' Only non-empty names get the order prefix, such as "1st in - abc".
            RadioButton1.Enabled = False
        Else
            RadioButton1.Enabled = True
            '1st in the list is the player name
            Dim Buff As Object = TextBox11.Text
            TextBox11.Text = "1st in - "
            TextBox11.AppendText(Buff)
        End If

        If TextBox12.Text = "" Then
            RadioButton2.Enabled = False
        Else
            RadioButton2.Enabled = True
            '2nd in the list is the player name
            Dim Buff As Object = TextBox12.Text
            TextBox12.Text = "2nd in - "
            TextBox12.AppendText(Buff)
        End If

        If TextBox13.Text = "" Then
            RadioButton3.Enabled = False
        Else
            RadioButton3.Enabled = True
            '3rd in the list is the player name
            Dim Buff As Object = TextBox13.Text
            TextBox13.Text = "3rd in - "
            TextBox13.AppendText(Buff)
        End If

        If TextBox14.Text = "" Then
            RadioButton4.Enabled = False
        Else
            RadioButton4.Enabled = True
            '4th in the list is the player name
            Dim Buff As Object = TextBox14.Text
            TextBox14.Text = "4th in - "
            TextBox14.AppendText(Buff)
        End If


        If TextBox15.Text = "" Then
            RadioButton5.Enabled = False
        Else
            RadioButton5.Enabled = True
            '5th in the list is the player name
            Dim Buff As Object = TextBox15.Text
            TextBox15.Text = "5th in - "
            TextBox15.AppendText(Buff)
        End If
    End Sub

    ''' <summary>
    ''' Radio buttons 1 to 5 select the window at the same position as the name boxes. RadioButton6
    ''' selects 0.
    ''' </summary>
    Private Sub RadioButton1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton1.Click
        DapiSetVZWindow(1)
    End Sub
    Private Sub RadioButton2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton2.Click
        DapiSetVZWindow(2)
    End Sub
    Private Sub RadioButton3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton3.Click
        DapiSetVZWindow(3)
    End Sub
    Private Sub RadioButton4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton4.Click
        DapiSetVZWindow(4)
    End Sub
    Private Sub RadioButton5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton5.Click
        DapiSetVZWindow(5)
    End Sub
    Private Sub RadioButton6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton6.Click
        DapiSetVZWindow(0)
    End Sub


    'Shortcut Buttons
    Private StartTime As Date 'Wheel Terrific Games
    Private EndTime As Date   'Wheel Terrific Games
    ''' <summary>
    ''' The phrase is spoken only when the sound button is active. The loop then spins until 300 ms
    ''' have passed since StartTime, so the button stays disabled for at least that long.
    ''' </summary>
    Private Sub Button_WTG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_WTG.Click
        Button_WTG.Enabled = False
        If DapiIsButtonActive(tButtons.SoundButton) Then
            StartTime = Now
            DapiSpeak("WTG ´", 5000)
            EndTime = Now
            Dim TimeSpan As TimeSpan = EndTime.Subtract(StartTime)
            While TimeSpan.TotalMilliseconds < 300
                EndTime = Now
                TimeSpan = EndTime.Subtract(StartTime)
            End While
        End If
        Button_WTG.Enabled = True
    End Sub
    Private StartTime1 As Date 'Good Luck Everyone Terrific Games
    Private EndTime1 As Date   'Good Luck Everyone Terrific Games
    ''' <summary>
    ''' Same pattern as Button_WTG, with a different phrase and its own pair of time fields.
    ''' </summary>
    Private Sub Button_GoodLuck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GoodLuck.Click
        Button_GoodLuck.Enabled = False
        If DapiIsButtonActive(tButtons.SoundButton) Then
            StartTime1 = Now
            DapiSpeak("Good Luck Everyone ´", 5000)
            EndTime1 = Now
            Dim TimeSpan As TimeSpan = EndTime1.Subtract(StartTime1)
            While TimeSpan.TotalMilliseconds < 300
                EndTime1 = Now
                TimeSpan = EndTime1.Subtract(StartTime1)
            End While
        End If
        Button_GoodLuck.Enabled = True
    End Sub
    Private StartTime2 As Date 'Thank you hosting
    Private EndTime2 As Date   'Thank you hosting
    ''' <summary>
    ''' A host name is required. It is spoken when the sound button is active and otherwise sent
    ''' through DapiESP. The 300 ms wait applies in both cases, and an empty name shows only the
    ''' error message.
    ''' </summary>
    Private Sub Button_TY4Hosting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_TY4Hosting.Click
        Button_TY4Hosting.Enabled = False
        If TB_HostName.Text <> "" Then
            StartTime2 = Now
            If DapiIsButtonActive(tButtons.SoundButton) Then
                DapiSpeak("Thank you for hosting " & TB_HostName.Text & "·", 5000)
            Else
                DapiESP(TB_HostName.Text, "Thank you for hosting ·", 5000)
            End If
            EndTime2 = Now
            Dim TimeSpan As TimeSpan = EndTime2.Subtract(StartTime2)
            While TimeSpan.TotalMilliseconds < 300
                EndTime2 = Now
                TimeSpan = EndTime2.Subtract(StartTime2)
            End While
        Else
            MsgBox("Error, No Host Name")
        End If
        Button_TY4Hosting.Enabled = True
    End Sub

    ''' <summary>
    ''' Hides the window-select panel to show the card behind it. MI_ViewWindowSelect reverses all
    ''' three steps.
    ''' </summary>
    Private Sub Button_GoToGameCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GoToGameCard.Click
        GB_WindowSelect.SendToBack()
        GB_WindowSelect.Enabled = False
        GB_WindowSelect.Visible = False
    End Sub

    Private Sub MI_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Flips the menu check and TopMost together so they stay in step, then persists the choice
    ''' with SaveSettings.
    ''' </summary>
    Private Sub MI_AlwaysOnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_AlwaysOnTop.Click
        If Not MI_AlwaysOnTop.Checked Then
            MI_AlwaysOnTop.Checked = True
            Me.TopMost = True
        Else
            MI_AlwaysOnTop.Checked = False
            Me.TopMost = False
        End If
        SaveSettings()
    End Sub

    Private Sub MI_ViewWindowSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_ViewWindowSelect.Click
        GB_WindowSelect.BringToFront()
        GB_WindowSelect.Enabled = True
        GB_WindowSelect.Visible = True
    End Sub

    ''' <summary>
    ''' A bonus is paid only for 12 slingos, the most CountSlingos can return (5 rows, 5 columns and
    ''' 2 diagonals). For example, round 15 with 12 slingos returns 8500 and with 11 returns 0. Any
    ''' round outside 13 to 20 returns 11000.
    ''' </summary>
    Private Function AddFullCard(ByVal Slingos As Integer) As Integer
        If Slingos = 12 Then
            Select Case RoundNumber
                Case 13 : Return 10000
                Case 14 : Return 9000
                Case 15 : Return 8500
                Case 16 : Return 8000
                Case 17 : Return 7500
                Case 18 : Return 7000
                Case 19 : Return 6500
                Case 20 : Return 6000
                Case Else : Return 11000
            End Select
        Else : Return 0
        End If
    End Function

    Private Sub MI_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Reset.Click
        If MsgBox("Are you sure you want to reset ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ResetCard()
        End If
    End Sub

    ''' <summary>
    ''' Puts the card back in its starting state: Register usable, GetSpins off, and JackpotCode
    ''' emptied so CountSlingos marks no cells blue until it is set again.
    ''' </summary>
    Private Function ResetCard()
        'Clear card and spins.. clears the Grey out
        TB_HostName.Clear()
        Button_GetSpins.Enabled = False
        Button_Register.Enabled = True
        Button_Register.Visible = True
        'Hide Round number and set it off
        Label_RoundNumber.SendToBack()
        JackpotCode = ""
        SuperJoker = 0
        'Empty Key Numbers
        TB_FreeSpins.Text = "0"
        TB_Points.Text = "0"

        ' Cells take their colours from Label_Default, so restyling that label changes how an
        ' empty cell looks.
        For i As Integer = 1 To 25
            CardGrid(i).Text = ""
            CardGrid(i).ForeColor = Label_Default.ForeColor
            CardGrid(i).BackColor = Label_Default.BackColor
        Next
        For i As Integer = 1 To 5
            LabelSpins(i).Text = ""
            PictureSpins(i).SendToBack()
            LabelSpins(i).ForeColor = Label_Default.ForeColor
            LabelSpins(i).BackColor = Label_Default.BackColor
        Next
    End Function

    ''' <summary>
    ''' A cell counts as covered when its BackColor equals Label_Default.ForeColor. Blue marks
    ''' covered jackpot cells, so they are first turned back to that colour; without this they would
    ''' break lines. After counting, covered cells whose position in JackpotCode holds "1" are
    ''' turned blue again.
    ''' </summary>
    Private Function CountSlingos() As Integer
        Dim TotalSlingos As Integer = 0
        For i As Integer = 1 To 25
            If CardGrid(i).BackColor.Equals(Color.Blue) Then CardGrid(i).BackColor = Label_Default.ForeColor
        Next
        For i As Integer = 0 To 4
            ' Row i covers cells 1+5i to 5+5i. For example, i=2 checks cells 11 to 15.
            If CardGrid(1 + i * 5).BackColor.Equals(Label_Default.ForeColor) And CardGrid(2 + i * 5).BackColor.Equals(Label_Default.ForeColor) And CardGrid(3 + i * 5).BackColor.Equals(Label_Default.ForeColor) And CardGrid(4 + i * 5).BackColor.Equals(Label_Default.ForeColor) And CardGrid(5 + i * 5).BackColor.Equals(Label_Default.ForeColor) Then '5 number lines
                TotalSlingos += 1
            End If
        Next
        For i As Integer = 1 To 5
            ' Column i covers cells i, i+5, i+10, i+15 and i+20. For example, i=3 checks 3, 8, 13,
            ' 18 and 23.
            If CardGrid(i).BackColor.Equals(Label_Default.ForeColor) And CardGrid(i + 5).BackColor.Equals(Label_Default.ForeColor) And CardGrid(i + 10).BackColor.Equals(Label_Default.ForeColor) And CardGrid(i + 15).BackColor.Equals(Label_Default.ForeColor) And CardGrid(i + 20).BackColor.Equals(Label_Default.ForeColor) Then 'Vertical number slingos
                TotalSlingos += 1
            End If
        Next
        ' Diagonal from top-left to bottom-right. Cell 13, the centre, is shared with the other
        ' diagonal.
        If CardGrid(1).BackColor.Equals(Label_Default.ForeColor) And CardGrid(7).BackColor.Equals(Label_Default.ForeColor) And CardGrid(13).BackColor.Equals(Label_Default.ForeColor) And CardGrid(19).BackColor.Equals(Label_Default.ForeColor) And CardGrid(25).BackColor.Equals(Label_Default.ForeColor) Then
            TotalSlingos += 1
        End If

        ' Diagonal from top-right to bottom-left: cells 5, 9, 13, 17 and 21.
        If CardGrid(5).BackColor.Equals(Label_Default.ForeColor) And CardGrid(9).BackColor.Equals(Label_Default.ForeColor) And CardGrid(13).BackColor.Equals(Label_Default.ForeColor) And CardGrid(17).BackColor.Equals(Label_Default.ForeColor) And CardGrid(21).BackColor.Equals(Label_Default.ForeColor) Then
            TotalSlingos += 1
        End If

        For i As Integer = 1 To 25
            ' Mid returns an empty string past the end of JackpotCode, so a code shorter than 25
            ' characters marks no cells beyond its length. For example, "1" alone can mark only
            ' cell 1.
            If CardGrid(i).BackColor.Equals(Label_Default.ForeColor) AndAlso Mid(JackpotCode, i, 1) = "1" Then CardGrid(i).BackColor = Color.Blue
        Next

        Return TotalSlingos
    End Function

End Class
