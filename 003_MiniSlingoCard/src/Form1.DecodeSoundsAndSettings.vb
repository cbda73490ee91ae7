' Decodes the game's bar-separated spin records into the card display, settles how each round is
' paid, awards symbol bonuses and plays sounds, and keeps the player's display and sound choices
' in a plain-text settings file. WorkOutSpins splits the record, charges the round, writes the
' free-spin and point boxes, then hands the first six characters to DecodeSpins, which reads those
' boxes back and adjusts them for each symbol found. A cherub shown with animation is finished
' later by two timers that share CherubNumber and DevilPoints with DecodeSpins. Each menu or
' checkbox toggle calls SaveSettings, and LoadSettings restores the same keys by searching for the
' exact lines SaveSettings writes.
Imports System.IO

Partial Public Class Form1
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Reads five fields split by bars: the spin characters, the filled-card text, free spins, round
  ''' number and points. Rounds below 17 cost nothing; from 17 on, each round is paid either with a
  ''' free spin or with RoundPaid points.
  ''' </summary>
  Private Function WorkOutSpins(ByVal SpinCode As String)
    'Decode for normal Game.
    Dim FreeSpins As Integer
    Dim BarPos1 As Integer = InStr(SpinCode, "|")
    Dim BarPos2 As Integer = InStr(BarPos1 + 1, SpinCode, "|")
    Dim BarPos3 As Integer = InStr(BarPos2 + 1, SpinCode, "|")
    Dim BarPos4 As Integer = InStr(BarPos3 + 1, SpinCode, "|")
    ' Mid takes the gap between two bars as its length, so each middle field must be bracketed by
    ' bars, while the points field runs to the end. Example: a record ending in "|2|18|5000" gives
    ' FreeSpins 2, RoundNumber 18 and Points 5000.
    FreeSpins = CInt(Mid(SpinCode, BarPos2 + 1, BarPos3 - BarPos2 - 1))
    RoundNumber = CInt(Mid(SpinCode, BarPos3 + 1, BarPos4 - BarPos3 - 1))
    Dim Points As Integer = CInt(Mid(SpinCode, BarPos4 + 1))


    If RoundNumber < 17 Then
      DapiESP(TB_HostName.Text, "Slingo|Spin Taken", 5000)
    Else
      ' A free spin is forced when the free spins left would carry past round 20. Round 19 with 2
      ' free spins gives 21 > 20, so one is used and 1 remains; round 18 with 2 gives exactly 20,
      ' so the player is asked.
      If RoundNumber + FreeSpins > 20 Then
        'They have to spin but they can not buy the spin
        'So we have to use free spins only
        DapiESP(TB_HostName.Text, "Slingo|FreeSpin Used", 5000)
        FreeSpins = FreeSpins - 1

      Else
        'We can either use a free spin or buy
        If FreeSpins = 1 Then
          'We only have 1 free spin so use it
          If MsgBox("You Currently have 1 FreeSpin" & vbNewLine & "Do you wish to use it for this round ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            DapiESP(TB_HostName.Text, "Slingo|FreeSpin Used", 5000)
            FreeSpins = FreeSpins - 1
          Else
            DapiESP(TB_HostName.Text, "Slingo|Paid For Round", 5000)
            ' Round 18 costs 1000, so 5000 points become 4000 before DecodeSpins halves or adds
            ' anything.
            Points = Points - RoundPaid(RoundNumber)
          End If

        ElseIf FreeSpins > 0 Then
          'We have more than 1 free spin, we can choose
          If MsgBox("You Currently have " & FreeSpins.ToString & " FreeSpins" & vbNewLine & "Do you wish to use one for this round ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            DapiESP(TB_HostName.Text, "Slingo|FreeSpin Used", 5000)
            FreeSpins = FreeSpins - 1
          Else
            DapiESP(TB_HostName.Text, "Slingo|Paid For Round", 5000)
            Points = Points - RoundPaid(RoundNumber)
          End If
        Else
          'Not a lot we can do if we get here, we have to pay
          DapiESP(TB_HostName.Text, "Slingo|Paid For Round", 5000)
          Points = Points - RoundPaid(RoundNumber)
        End If
      End If
    End If

    ' SetFilled gets the second field, the text between the first and second bars.
    SetFilled(Mid(SpinCode, BarPos1 + 1, BarPos2 - BarPos1 - 1))

    ' These boxes are the running totals that DecodeSpins reads and adjusts, so they must be
    ' written before the call below.
    TB_FreeSpins.Text = CStr(FreeSpins)

    TB_Points.Text = CStr(Points)

    'This should sort out the rest.
    DecodeSpins(Mid(SpinCode, 1, 6))
    Label_RoundNumber.Text = "Round " & RoundNumber.ToString

  End Function


  ''' <summary>
  ''' Only rounds 17 to 20 carry a price, rising by 500 per round; any other round, including those
  ''' above 20, costs 0.
  ''' </summary>
  Private Function RoundPaid(ByVal Round As Integer) As Integer
    'This will return the number of points a round is worth.
    Select Case Round
      Case 17
        Return 500
      Case 18
        Return 1000
      Case 19
        Return 1500
      Case 20
        Return 2000
      Case Else
        Return 0
    End Select
  End Function

  ''' <summary>
  ''' Turns six spin characters into five column results. The first character sets the offset, and
  ''' each of the next five gives a value relative to it: below 16 a card number, 16 to 21 a symbol,
  ''' and anything higher leaves the column's text unchanged.
  ''' </summary>
  Private Function DecodeSpins(ByVal SpinCode As String)
    ' Each listed punctuation mark is swapped for another character before any Asc arithmetic, so
    ' the codes are read from the substituted characters.
    SpinCode = Replace(SpinCode, "!", "°")
    SpinCode = Replace(SpinCode, "+", "±")
    SpinCode = Replace(SpinCode, "#", "²")
    SpinCode = Replace(SpinCode, "$", "³")
    SpinCode = Replace(SpinCode, "%", "´")
    SpinCode = Replace(SpinCode, "&", "µ")
    SpinCode = Replace(SpinCode, "'", "¶")
    SpinCode = Replace(SpinCode, "(", "·")
    SpinCode = Replace(SpinCode, ")", "¸")
    SpinCode = Replace(SpinCode, "*", "¹")
    SpinCode = Replace(SpinCode, "-", "|")


    ' A character equal to the first one decodes to 5. Example: a first character of code 70 gives
    ' Offset 65, so a following character of code 72 decodes to 7.
    Dim Offset As Integer = Asc(Mid(SpinCode, 1, 1)) - 5
    Dim Spin As Integer

    Dim Devil As Boolean = False
    Dim FreeSpins As Integer = 0
    Dim GoldCoins As Integer = 0
    Dim Jokers As Integer = 0
    Dim SomethingGood(0 To 5) As Boolean
    ' Reset on every decode so indexes from an earlier spin are not reused; if two columns hold
    ' the same symbol, the later column's index is kept.
    CherubNumber = 0
    SuperJoker = 0
    For i As Integer = 1 To 5
      Spin = Asc(Mid(SpinCode, 1 + i, 1)) - Offset
      ' Colours are restored from Label_Default for every column, undoing the swapped colours that
      ' WorkOutSpinsFull sets.
      LabelSpins(i).ForeColor = Label_Default.ForeColor
      LabelSpins(i).BackColor = Label_Default.BackColor
      If Spin < 16 Then
        LabelSpins(i).BringToFront()
        ' Each column holds 15 numbers: value 7 in column 3 shows 7 + 15 * 2 = 37.
        LabelSpins(i).Text = CStr(Spin + 15 * (i - 1))
      Else
        Select Case Spin
          Case 16
            LabelSpins(i).Text = "D"
            PictureSpins(i).BringToFront()
            PictureSpins(i).Image = PB_GamePics1.Image
            PictureSpins(i).SizeMode = PB_GamePics1.SizeMode
            ToolTip1.SetToolTip(PictureSpins(i), "Devil")
            Devil = True
            SomethingGood(0) = True

          Case 17
            LabelSpins(i).Text = "C"
            PictureSpins(i).BringToFront()
            ' With animation on, a cherub is first shown and counted as a devil, so points are
            ' halved below; the cherub timers later swap in the cherub picture and give
            ' DevilPoints back. With animation off, the cherub itself causes no halving.
            If MI_Animation.Checked Then
              PictureSpins(i).Image = PB_GamePics1.Image
              PictureSpins(i).SizeMode = PB_GamePics1.SizeMode
              ToolTip1.SetToolTip(PictureSpins(i), "Devil")
              CherubNumber = i
              Cherub_TimerOn.Enabled = True
              SomethingGood(0) = True
            Else
              PictureSpins(i).Image = PB_GamePics2.Image
              PictureSpins(i).SizeMode = PB_GamePics2.SizeMode
              ToolTip1.SetToolTip(PictureSpins(i), "Cherub")
              SomethingGood(1) = True
            End If

          Case 18
            SuperJoker = i
            LabelSpins(i).Text = "S"
            PictureSpins(i).BringToFront()
            PictureSpins(i).Image = PB_GamePics3.Image
            PictureSpins(i).SizeMode = PB_GamePics3.SizeMode
            ToolTip1.SetToolTip(PictureSpins(i), "Super Joker")
            ' Super jokers count toward the joker bonus as well as being recorded in SuperJoker.
            Jokers = Jokers + 1
            SomethingGood(2) = True

          Case 19
            LabelSpins(i).Text = "J"
            PictureSpins(i).BringToFront()
            PictureSpins(i).Image = PB_GamePics4.Image
            PictureSpins(i).SizeMode = PB_GamePics4.SizeMode
            ToolTip1.SetToolTip(PictureSpins(i), "Joker")
            Jokers = Jokers + 1
            SomethingGood(3) = True

          Case 20
            LabelSpins(i).Text = "G"
            PictureSpins(i).BringToFront()
            PictureSpins(i).Image = PB_GamePics5.Image
            PictureSpins(i).SizeMode = PB_GamePics5.SizeMode
            ToolTip1.SetToolTip(PictureSpins(i), "Gold Coin")
            GoldCoins = GoldCoins + 1
            SomethingGood(4) = True

          Case 21
            LabelSpins(i).Text = "F"
            PictureSpins(i).BringToFront()
            PictureSpins(i).Image = PB_GamePics6.Image
            PictureSpins(i).SizeMode = PB_GamePics6.SizeMode
            ToolTip1.SetToolTip(PictureSpins(i), "Free Spin")
            FreeSpins = FreeSpins + 1
            SomethingGood(5) = True


        End Select
      End If
    Next

    ' Halving runs before the gold coin and joker bonuses, so those are not halved. CInt rounds
    ' halves to even: 5001 points give 2500.5, stored as 2500, and DevilPoints keeps 2500 for the
    ' cherub to return.
    If Devil Or CherubNumber > 0 Then
      Dim Temp As Integer = CInt(TB_Points.Text)
      Temp = CInt(Temp / 2)
      DevilPoints = Temp
      TB_Points.Text = CStr(Temp)
    End If

    If GoldCoins > 0 Then
      Dim Temp As Integer = CInt(TB_Points.Text)
      ' Each coin adds 1000: two coins on 4000 points give 6000.
      Temp = Temp + (GoldCoins * 1000)
      TB_Points.Text = CStr(Temp)
    End If

    If FreeSpins > 0 Then
      Dim Temp As Integer = CInt(TB_FreeSpins.Text)
      Temp = Temp + FreeSpins
      TB_FreeSpins.Text = CStr(Temp)
    End If

    ' Jokers and super jokers are counted together: 3 add 1000, 4 add 2500, 5 add 10000, and fewer
    ' than 3 add nothing.
    If Jokers > 2 Then
      Dim Temp As Integer = CInt(TB_Points.Text)
      If Jokers = 3 Then
        Temp = Temp + 1000
      ElseIf Jokers = 4 Then
        Temp = Temp + 2500
      ElseIf Jokers = 5 Then
        Temp = Temp + 10000
      End If
      TB_Points.Text = CStr(Temp)
    End If


    If MI_PlaySounds.Checked Then
      ' Slots follow SomethingGood: devil, cherub, super joker, joker, gold coin, free spin. Only
      ' the first slot that is both set and enabled plays, because setting i to 10 ends the loop,
      ' so at most one sound starts per spin.
      For i As Integer = 0 To 5
        If PlaySoundsYN(i).Checked Then
          If SomethingGood(i) Then
            PlayWav(TB_Sounds(i).Text)
            i = 10
          End If
        End If
      Next
    End If


  End Function


  ''' <summary>
  ''' Fills the display from a record with the same five fields but does not decode the spin: each
  ''' column shows "00" with the default colours swapped, and the points field is copied as text
  ''' rather than parsed. No payment, bonus or sound is applied.
  ''' </summary>
  Private Function WorkOutSpinsFull(ByVal SpinCode As String)
    'This is for the full view where we have spaces instead of dashes
    'That also means we can not check if "D" "C" "S" "J" "G" or "F"
    'This is mainly login into a hosted game.
    Dim FreeSpins As Integer
    Dim BarPos1 As Integer = InStr(SpinCode, "|")
    Dim BarPos2 As Integer = InStr(BarPos1 + 1, SpinCode, "|")
    Dim BarPos3 As Integer = InStr(BarPos2 + 1, SpinCode, "|")
    Dim BarPos4 As Integer = InStr(BarPos3 + 1, SpinCode, "|")
    FreeSpins = CInt(Mid(SpinCode, BarPos2 + 1, BarPos3 - BarPos2 - 1))
    RoundNumber = CInt(Mid(SpinCode, BarPos3 + 1, BarPos4 - BarPos3 - 1))

    For i As Integer = 1 To 5
      LabelSpins(i).ForeColor = Label_Default.BackColor
      LabelSpins(i).BackColor = Label_Default.ForeColor
      LabelSpins(i).BringToFront()
      LabelSpins(i).Text = "00"
    Next

    SetFilled(Mid(SpinCode, BarPos1 + 1, BarPos2 - BarPos1 - 1))

    TB_FreeSpins.Text = CStr(FreeSpins)

    TB_Points.Text = Mid(SpinCode, BarPos4 + 1)
    Label_RoundNumber.Text = "Round " & RoundNumber.ToString

  End Function

  ''' <summary>
  ''' Runs once per cherub: it disables itself, shows the overlay picture and plays sound 1, then
  ''' starts the off timer, which finishes the swap.
  ''' </summary>
  Private Sub Cherub_TimerOn_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cherub_TimerOn.Tick
    'Make The Cherub area visible.
    Cherub_TimerOn.Enabled = False
    PB_CherubbeatsDevil.BringToFront()
    PB_CherubbeatsDevil.Visible = True
    If MI_PlaySounds.Checked Then
      If PlaySoundsYN(1).Checked Then
        PlayWav(TB_Sounds(1).Text)
      End If
    End If
    Cherub_TimerOff.Enabled = True

  End Sub
  Private Sub Cherub_TimerOff_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cherub_TimerOff.Tick
    'Make The Cherub area invisible.
    Cherub_TimerOff.Enabled = False
    PB_CherubbeatsDevil.SendToBack()
    PB_CherubbeatsDevil.Visible = False
    ' Uses CherubNumber and DevilPoints as DecodeSpins left them, so a decode between the two
    ' ticks changes which column and amount are used.
    PictureSpins(CherubNumber).BringToFront()
    PictureSpins(CherubNumber).Image = PB_GamePics2.Image
    PictureSpins(CherubNumber).SizeMode = PB_GamePics2.SizeMode
    ToolTip1.SetToolTip(PictureSpins(CherubNumber), "Cherub")
    Dim Temp As Integer = CInt(TB_Points.Text)
    ' Gives back what the halving took: 2500 on a balance of 2500 restores 5000, plus any bonuses
    ' added since.
    Temp = Temp + DevilPoints
    TB_Points.Text = CStr(Temp)
  End Sub

  ''' <summary>
  ''' Each toggle is saved at once, so the file follows the menu state after every click.
  ''' </summary>
  Private Sub MI_Animation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Animation.Click
    If MI_Animation.Checked = True Then
      MI_Animation.Checked = False
    Else
      MI_Animation.Checked = True
    End If
    SaveSettings()

  End Sub

  Private Sub MI_PlaySounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_PlaySounds.Click
    If MI_PlaySounds.Checked = True Then
      MI_PlaySounds.Checked = False
    Else
      MI_PlaySounds.Checked = True
    End If
    SaveSettings()

  End Sub

  ''' <summary>
  ''' Returns True when PlaySound reports success; with SND_ASYNC the call returns without waiting
  ''' for the sound to end. Any exception is swallowed and reported as False.
  ''' </summary>
  Private Function PlayWav(ByVal fileFullPath As String) As Boolean
    'This will play the sound file.
    ' A bare name is taken from the default path; "/" marks a full path too.
    If InStr(fileFullPath, "\") = 0 And InStr(fileFullPath, "/") = 0 Then
      fileFullPath = DefaultPath & "\" & fileFullPath
    End If
    Dim Return_Value As Integer = 0
    Try
      Return_Value = PlaySound(fileFullPath, 0, SND_ASYNC Or SND_FILENAME)
    Catch

    End Try
    Return Return_Value <> 0
  End Function

  ''' <summary>
  ''' Widens the form to full width so the sound settings group can be seen even when pictures are
  ''' hidden.
  ''' </summary>
  Private Sub MI_EditSounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_EditSounds.Click
    Me.Size = New Size(GB_FullSize.Location.X + GB_FullSize.Width, Me.Size.Height)
    Me.GB_SoundSettings.BringToFront()
    Me.GB_SoundSettings.Enabled = True
    Me.GB_SoundSettings.Visible = True

  End Sub

  Private Sub Button_ExitSounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ExitSounds.Click
    Me.GB_SoundSettings.SendToBack()
    Me.GB_SoundSettings.Enabled = False
    Me.GB_SoundSettings.Visible = False
    ' The menu text doubles as the size state: "Show Pictures" means the form should be narrow, so
    ' it is shrunk back only then.
    If MI_Pictures.Text = "Show Pictures" Then
      Me.Size = New Size(GB_FullSize.Location.X, Me.Size.Height)
    End If
    SaveSettings()
  End Sub

  ''' <summary>
  ''' Only the text boxes change here; the defaults reach the file at the next SaveSettings, such as
  ''' when the sound panel is closed.
  ''' </summary>
  Private Sub Button_DefaultSounds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DefaultSounds.Click
    If MsgBox("Are you sure you want to reset the sounds?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
      TB_DevilSound.Text = "devil.wav"
      TB_CherubSound.Text = "cherub.wav"
      TB_GoldSound.Text = "gold.wav"
      TB_SuperSound.Text = "super.wav"
      TB_JokerSound.Text = "joker.wav"
      TB_FreeSound.Text = "free.wav"
      TB_SlingoSound.Text = "slingo.wav"
    End If

  End Sub
  Private Sub FindFile_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    ' The sound index is the rest of the button's name from its 13th character, so these buttons
    ' need a 12-character prefix followed by the index digits.
    Dim SoundNumber As Integer = CInt(Mid(CType(sender, Button).Name, 13))
    Dim SoundFile As New OpenFileDialog
    If InStr(TB_Sounds(SoundNumber).Text, "\") = 0 Then
      SoundFile.FileName = DefaultPath & "\" & TB_Sounds(SoundNumber).Text
    Else
      SoundFile.FileName = TB_Sounds(SoundNumber).Text
    End If

    SoundFile.DefaultExt = "*.wav"
    SoundFile.Filter = "Wav Files|*.wav"
    If (SoundFile.ShowDialog = DialogResult.OK) And SoundFile.FileName.Length > 0 Then
      TB_Sounds(SoundNumber).Text = SoundFile.FileName
      PlayWav(TB_Sounds(SoundNumber).Text)
    End If

  End Sub

  Private Sub TestSound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Dim TestButton As Button = CType(sender, Button)
    ' Same rule as FindFile_Click, but with an 11-character prefix before the index.
    Dim SoundNumber As Integer = CInt(Mid(TestButton.Name, 12))
    PlayWav(TB_Sounds(SoundNumber).Text)
  End Sub

  ''' <summary>
  ''' Writes one "key = value" line per setting, each ended by vbLf, and the header line means every
  ''' key line is also preceded by vbLf; LoadSettings needs both ends to match whole lines. Seven
  ''' sound slots, 0 to 6, are written.
  ''' </summary>
  Private Function SaveSettings()
    RichTextBox1.Clear()
    RichTextBox1.Text = " * Slingo Player Card Settings File * " & vbLf
    RichTextBox1.AppendText("Always On Top = " & MI_AlwaysOnTop.Checked.ToString & vbLf)
    RichTextBox1.AppendText("ReName Windows = " & CB_RenameWindows.Checked.ToString & vbLf)
    RichTextBox1.AppendText("Devil Animation = " & MI_Animation.Checked.ToString & vbLf)
    RichTextBox1.AppendText("All Sounds = " & MI_PlaySounds.Checked.ToString & vbLf)

    If MI_Pictures.Text = "Hide Pictures" Then
      RichTextBox1.AppendText("Size = Full" & vbLf)
    Else
      RichTextBox1.AppendText("Size = Small" & vbLf)
    End If

    For i As Integer = 0 To 6
      RichTextBox1.AppendText("Play Sound " & i.ToString & " = " & PlaySoundsYN(i).Checked.ToString & vbLf)
      RichTextBox1.AppendText("Wav " & i.ToString & " = " & TB_Sounds(i).Text & vbLf)
    Next

    ' Written and read as plain text: Mono's RichTextBox.SaveFile wraps lines and LoadFile drops
    ' the last line end.
    File.WriteAllText(DefaultPath & "\" & "MiniSlingoCard" & ".hsf", RichTextBox1.Text)

  End Function

  ''' <summary>
  ''' Each flag has a default when its line is missing: always-on-top and renaming are on only if
  ''' "True" is found, while animation, all sounds and each Play Sound are on unless "False" is
  ''' found. The size defaults to full.
  ''' </summary>
  Private Function LoadSettings()
    RichTextBox1.Text = File.ReadAllText(DefaultPath & "\" & "MiniSlingoCard" & ".hsf")
    If InStr(RichTextBox1.Text, vbLf & "Always On Top = " & True.ToString & vbLf) > 0 Then
      MI_AlwaysOnTop.Checked = True
      Me.TopMost = True
    Else
      MI_AlwaysOnTop.Checked = False
      Me.TopMost = False
    End If

    If InStr(RichTextBox1.Text, vbLf & "ReName Windows = " & True.ToString & vbLf) > 0 Then
      CB_RenameWindows.Checked = True
    Else
      CB_RenameWindows.Checked = False
    End If

    If InStr(RichTextBox1.Text, vbLf & "Devil Animation = " & False.ToString & vbLf) > 0 Then
      MI_Animation.Checked = False
    Else
      MI_Animation.Checked = True
    End If

    If InStr(RichTextBox1.Text, vbLf & "All Sounds = " & False.ToString & vbLf) > 0 Then
      MI_PlaySounds.Checked = False
    Else
      MI_PlaySounds.Checked = True
    End If

    If InStr(RichTextBox1.Text, vbLf & "Size = Small" & vbLf) > 0 Then
      MI_Pictures.Text = "Show Pictures"
      Me.Size = New Size(GB_FullSize.Location.X, Me.Size.Height)
    Else
      MI_Pictures.Text = "Hide Pictures"
      Me.Size = New Size(GB_FullSize.Location.X + GB_FullSize.Width, Me.Size.Height)
    End If


    For i As Integer = 0 To 6
      If InStr(RichTextBox1.Text, vbLf & "Play Sound " & i.ToString & " = " & False.ToString & vbLf) > 0 Then
        PlaySoundsYN(i).Checked = False
      Else
        PlaySoundsYN(i).Checked = True
      End If
      ' Start lands on the vbLf; adding 9 skips it, "Wav ", one digit and " = ", so the value
      ' begins right after. This holds only for single-digit slots. Finish is the next vbLf, which
      ' SaveSettings writes after every line.
      Dim Start As Integer = InStr(RichTextBox1.Text, vbLf & "Wav " & i.ToString & " = ")
      If Start > 0 Then
        Start = Start + 9
        Dim Finish As Integer = InStr(Start, RichTextBox1.Text, vbLf)
        TB_Sounds(i).Text = Mid(RichTextBox1.Text, Start, Finish - Start)
      End If

    Next


  End Function

  ''' <summary>
  ''' The menu text toggles between the two states; the width changes only while the sound panel is
  ''' hidden, because that panel needs the full width.
  ''' </summary>
  Private Sub MI_Pictures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Pictures.Click
    If MI_Pictures.Text = "Hide Pictures" Then
      MI_Pictures.Text = "Show Pictures"
      If Not Me.GB_SoundSettings.Visible Then
        Me.Size = New Size(GB_FullSize.Location.X, Me.Size.Height)
      End If
    Else
      MI_Pictures.Text = "Hide Pictures"
      If Not Me.GB_SoundSettings.Visible Then
        Me.Size = New Size(GB_FullSize.Location.X + GB_FullSize.Width, Me.Size.Height)
      End If
    End If
    SaveSettings()

  End Sub

  Private Function SetLabels()
    Label_Devil.Text = "DEVIL: This mean creature will steal half of your points"
    Label_Cherub.Text = "CHERUB: Randomly appears to scare away a Devil"
    Label_Super.Text = "SUPER JOKER: This is used to fill any spot anywhere on the card, It is always used 1st"
    Label_Joker.Text = "JOKER: This can be used to fill any spot in that column"
    Label_Gold.Text = "GOLD COIN: Each of these earns you 1,000 Points"
    Label_Free.Text = "FREE SPIN: These are saved for rounds 17 to 20 so you do not have to pay"
  End Function

  ''' <summary>
  ''' Bound to Click rather than CheckedChanged, so only user clicks save; setting Checked in
  ''' LoadSettings does not start a save.
  ''' </summary>
  Private Sub CB_RenameWindows_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_RenameWindows.Click
    SaveSettings()
  End Sub
  ''' <summary>
  ''' The picture index is the sender's place in GamePics, which also names its file
  ''' MiniSlingoPic&lt;index&gt;.jpg under DefaultPath. Yes deletes that file and restores the
  ''' default picture, No imports a new one, and Cancel leaves everything as it is.
  ''' </summary>
  Private Sub GamePics_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    'This will get called if you double click a Picture
    Dim PictureNumber As Integer = Array.IndexOf(GamePics, sender)
    Select Case MsgBox("Do you want to use the default image ?", MsgBoxStyle.YesNoCancel)
      Case MsgBoxResult.Yes
        'User wants default image.
        If File.Exists(DefaultPath & "\" & "MiniSlingoPic" & PictureNumber.ToString & ".jpg") Then
          File.Delete(DefaultPath & "\" & "MiniSlingoPic" & PictureNumber.ToString & ".jpg")
        End If
        GamePics(PictureNumber).Image = DefaultPictures(PictureNumber).Image
        GamePics(PictureNumber).SizeMode = DefaultPictures(PictureNumber).SizeMode


      Case MsgBoxResult.No
        Dim PictureFile As New OpenFileDialog
        PictureFile.Filter = "Image Files(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF|All files (*.*)|*.*"
        PictureFile.FilterIndex = 1
        If (PictureFile.ShowDialog = DialogResult.OK) And PictureFile.FileName.Length > 0 Then
          Dim streamImage As System.IO.FileStream = Nothing
          Try
            streamImage = New System.IO.FileStream(PictureFile.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim newImage As Image = Image.FromStream(streamImage)
            ' Whatever the source format, the picture is stored re-encoded as JPEG and overwrites
            ' any earlier custom picture for that slot.
            newImage.Save(Path.Combine(DefaultPath, "MiniSlingoPic" & PictureNumber.ToString & ".jpg"), System.Drawing.Imaging.ImageFormat.Jpeg)
            streamImage.Close()
            newImage.Dispose()
            ' Reloads from the saved JPEG so the card shows what is stored, whatever the source
            ' format was. A copy is kept: an image read from a stream needs that stream open.
            streamImage = New System.IO.FileStream(DefaultPath & "\" & "MiniSlingoPic" & PictureNumber.ToString & ".jpg", System.IO.FileMode.Open)
            Using savedImage As Image = Image.FromStream(streamImage)
              newImage = New Bitmap(savedImage)
            End Using
            streamImage.Close()
            GamePics(PictureNumber).Image = newImage
            GamePics(PictureNumber).SizeMode = PictureBoxSizeMode.StretchImage
          Catch ex As Exception
            If Not streamImage Is Nothing Then
              streamImage.Close()
            End If
            MsgBox("Error, Invalid Picture File")
          End Try
        End If
      Case MsgBoxResult.Cancel

    End Select

  End Sub

End Class
