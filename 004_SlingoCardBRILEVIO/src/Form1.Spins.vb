' Reads the chat log, finds the newest spin message the host sent, and turns it into the card
' grid, points, free spins, round number and five spin results shown on the form. The Get Spins
' click picks that message and passes it to SpinsOld or SpinsNew. Those check the round and the
' host's timer announcement, then WorkOutSpins charges for the round and calls SetFilled and
' DecodeSpins; a "00000" code goes to WorkOutSpinsFull instead. DecodeSpins adjusts the totals and
' may start the two cherub timers, which later restore halved points through the shared
' DevilPoints and CherubNumber fields. RoundNumber, DevilPoints, CherubNumber and SuperJoker are
' form-level state written here.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Get Spins "
    Private Sub Button_GetSpins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetSpins.Click
        ' The form stays disabled while the log is read and any message box is open, and is
        ' enabled again at the end of the handler.
        Me.Enabled = False
        Dim GrabbedText As String
        ' A buffer of 32678 null characters is handed to DapiGetText together with its length; the
        ' text it returns is what gets searched.
        Dim Grab32678 As Object = New String(Chr(0), 32678)

        GrabbedText = DapiGetText(Grab32678, Len(Grab32678), 5000)

        Dim NewScheme As Boolean = True
        Dim RMsgPos As Integer = 0
        Dim a As Integer = 1
        ' Walks forward through the log so RMsgPos ends at the start of the last "SlingoSpins|"
        ' message from the host named in TB_HostName; it stays 0 when there is none.
        While a > 0 ' "\r\nESP from Default: SlingoSpins|00000|1|
            a = InStr(RMsgPos + 1, GrabbedText, vbCrLf & "ESP from " & TB_HostName.Text & ": SlingoSpins|")
            If a > 0 Then RMsgPos = a
        End While
        a = 1
        ' Continues from that position looking for "SlingoSpin|" (no s), so only messages later
        ' than the last "SlingoSpins|" count. Finding one sends parsing to SpinsNew; otherwise the
        ' last "SlingoSpins|" message goes to SpinsOld.
        While a > 0
            a = InStr(RMsgPos + 1, GrabbedText, vbCrLf & "ESP from " & TB_HostName.Text & ": SlingoSpin|")
            If a > 0 Then
                RMsgPos = a
                NewScheme = False
            End If
        End While
        If RMsgPos > 0 Then
            If NewScheme Then
                SpinsOld(RMsgPos, GrabbedText)
            Else
                SpinsNew(RMsgPos, GrabbedText)
            End If
        Else
            ' Reached only when neither message form from this host is in the log.
            MsgBox("Error - NoSpins Found")
        End If
        Me.Enabled = True
    End Sub
    Private Function SpinsOld(ByVal p1 As Integer, ByVal grabbedtext As String)
        ' p1 moves just past the "|" that ends the message tag, onto the spin code. The code's
        ' length picks the path: 5 characters (only "00000" acts), 6 with round and timer checks,
        ' 7 with no checks, and any other length does nothing.
        p1 = InStr(p1, grabbedtext, "|") + 1
        Dim p2 As Integer = InStr(p1, grabbedtext, "|")
        Dim EndOfMsg As Integer = InStr(p1, grabbedtext, vbCrLf)
        If p2 - p1 = 5 Then
            If Mid(grabbedtext, p1, 5) = "00000" Then
                'All grids sent to hoster
                WorkOutSpinsFull(Mid(grabbedtext, p1, EndOfMsg - p1))
            End If
        ElseIf p2 - p1 = 6 Then
            ' Fields end in ...|round|points, so the last two "|" before the line end bracket the
            ' round number.
            Dim p6 As Integer = InStrRev(grabbedtext, "|", EndOfMsg)
            Dim p5 As Integer = InStrRev(grabbedtext, "|", p6 - 1)
            p2 = CInt(Mid(grabbedtext, p5 + 1, p6 - p5 - 1))
            ' If the label already shows this round, its spins were decoded before; answering No
            ' skips everything.
            If Label_RoundNumber.Text = "Round" & vbCrLf & p2.ToString Then
                If MsgBox("It is still the same round, Are you sure you want to re-spin ?" & vbCrLf & "(This will not affect any grids already sent to hoster)", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Else
                    GoTo Finished
                End If
            End If
            ' The timer line is searched only from the round field onward, so an announcement
            ' earlier in the log than this message does not count.
            If InStr(p5, grabbedtext, vbCrLf & TB_HostName.Text & ": ** Timer Started for Round " & p2.ToString & " - Get Your Spins Now **" & vbCrLf) > 0 Then
                'OK can start checking for spins
                WorkOutSpins(Mid(grabbedtext, p1, EndOfMsg - p1), "")
            Else
                MsgBox("Timer Hasn't started yet")
            End If
        ElseIf p2 - p1 = 7 Then
            'OK can start checking for spins

            WorkOutSpins(Mid(grabbedtext, p1, EndOfMsg - p1), "")
        End If
Finished:
    End Function
    ''' <summary>
    ''' SpinCode is "code|grid|freespins|round|points". The spins come from its first six characters
    ''' unless OldCode supplies an already unscrambled code.
    ''' </summary>
    Private Function WorkOutSpins(ByVal SpinCode As String, ByVal OldCode As String)
        Dim p1 As Integer = InStr(SpinCode, "|")
        Dim p2 As Integer = InStr(p1 + 1, SpinCode, "|")
        Dim p3 As Integer = InStr(p2 + 1, SpinCode, "|")
        Dim p4 As Integer = InStr(p3 + 1, SpinCode, "|")
        Dim FreeSpins As Integer = CInt(Mid(SpinCode, p2 + 1, p3 - p2 - 1))
        RoundNumber = CInt(Mid(SpinCode, p3 + 1, p4 - p3 - 1))
        Dim Points As Integer = CInt(Mid(SpinCode, p4 + 1))
        ' Rounds below 17 cost nothing. From round 17 on, a free spin is spent without asking when
        ' FreeSpins > 20 - RoundNumber, meaning more free spins than rounds left after this one:
        ' round 19 with 2 free spins gives 21 > 20. Otherwise the player is asked if holding any.
        ' A paid round subtracts RoundPaid, from 500 for round 17 up to 2000 for round 20.
        If RoundNumber < 17 Then
            DapiESP(TB_HostName.Text, "Slingo|Spin Taken", 5000)
        ElseIf RoundNumber + FreeSpins > 20 Then
            DapiESP(TB_HostName.Text, "Slingo|FreeSpin Used", 5000)
            FreeSpins -= 1
        ElseIf FreeSpins = 1 Then
            If MsgBox("You Currently have 1 FreeSpin" & vbCrLf & "Do you wish to use it for this round ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                DapiESP(TB_HostName.Text, "Slingo|FreeSpin Used", 5000)
                FreeSpins -= 1
            Else
                DapiESP(TB_HostName.Text, "Slingo|Paid For Round", 5000)
                Points = Points - RoundPaid(RoundNumber)
            End If
        ElseIf FreeSpins > 0 Then
            If MsgBox("You Currently have " & FreeSpins.ToString & " FreeSpins" & vbCrLf & "Do you wish to use one for this round ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                DapiESP(TB_HostName.Text, "Slingo|FreeSpin Used", 5000)
                FreeSpins -= 1
            Else
                DapiESP(TB_HostName.Text, "Slingo|Paid For Round", 5000)
                Points = Points - RoundPaid(RoundNumber)
            End If
        Else
            DapiESP(TB_HostName.Text, "Slingo|Paid For Round", 5000)
            Points = Points - RoundPaid(RoundNumber)
        End If
        'Simulates the Grid

        SetFilled(Mid(SpinCode, p1 + 1, p2 - p1 - 1))
        TB_FreeSpins.Text = FreeSpins
        TB_Points.Text = Points

        'Grab Spins

        If OldCode = "" Then
            ' The six characters are one base character followed by one character per spin column.
            DecodeSpins(Mid(SpinCode, 1, 6))
        Else
            DecodeSpins(OldCode)
        End If

        ' SpinsOld and SpinsNew compare against this label text to detect a repeated round.
        Label_RoundNumber.Text = "Round" & vbCrLf & RoundNumber.ToString
    End Function
    ''' <summary>
    ''' Handles the newer message, whose first field mixes a host check and the spin code into one
    ''' string. The host check must pass, and the timer announcement must exist unless the spin code
    ''' was stored reflected.
    ''' </summary>
    Private Function SpinsNew(ByVal p1 As Integer, ByVal grabbedtext As String)
        Dim ss As String = ""
        Dim cc As Integer
        Dim LabelS As String
        Dim chk As Integer
        Dim p2, p3, p5 As Integer
        Dim Scrambled As String = ""
        Dim EXTRASPIN As Boolean = False
        p2 = InStr(p1, grabbedtext, "|") + 1
        p3 = InStr(p2, grabbedtext, "|")
        p5 = InStr(p2, grabbedtext, vbCrLf)
        LabelS = Mid(grabbedtext, p2, p3 - p2)
        ' "00000" marks all grids sent and is handled as in SpinsOld.
        If LabelS = "00000" Then
            'AllSpinsSent
            WorkOutSpinsFull(Mid(grabbedtext, p2, p5 - p2))
            GoTo Finished
        End If

        Dim Points As Integer
        Dim p6 As Integer = InStrRev(grabbedtext, "|", p5)
        Dim p7 As Integer = InStrRev(grabbedtext, "|", p6 - 1)
        ' p1 is reused to hold the round number, read from the field before the last "|" on the
        ' line.
        p1 = CInt(Mid(grabbedtext, p7 + 1, p6 - p7 - 1))
        If Label_RoundNumber.Text = "Round" & vbCrLf & p1.ToString Then
            If MsgBox("It is still the same round, Are you sure you want to re-spin ?" & vbCrLf & "(This will not affect any grids already sent to hoster)", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Else
                GoTo Finished

            End If
        End If
        ' Maps each listed ASCII punctuation character to a Latin-1 character, and "-" to "|",
        ' before any character codes are read; DecodeSpins repeats the same mapping.
        LabelS = Replace(LabelS, "!", "°")
        LabelS = Replace(LabelS, "+", "±")
        LabelS = Replace(LabelS, "#", "²")
        LabelS = Replace(LabelS, "$", "³")
        LabelS = Replace(LabelS, "%", "´")
        LabelS = Replace(LabelS, "&", "µ")
        LabelS = Replace(LabelS, "'", "¶")
        LabelS = Replace(LabelS, "(", "·")
        LabelS = Replace(LabelS, ")", "¸")
        LabelS = Replace(LabelS, "*", "¹")
        LabelS = Replace(LabelS, "-", "|")
        ' Seven code characters are interleaved with seven equal runs of host-check characters.
        ' With a 21-character field spinbreak is 2, and the code characters fall at positions 3,
        ' 6, 9, 12, 13, 16 and 19.
        Dim spinbreak As Decimal = CType((LabelS.Length - 7) / 7, Decimal)
        Dim seriosing, SpinIntergerPos As Integer
        Dim SpinNumberPos, SpinOrderPos, RoundNumberPos As Integer
        seriosing = spinbreak + 1                               'Start of Slingo String
        SpinNumberPos = (spinbreak * 2) + 1                     'Start of Spin/Location String
        SpinOrderPos = (spinbreak * 3) + 1                      'Start of Order of Spins (Locations)
        SpinIntergerPos = (spinbreak * 4) + 1                   'Start of Interger Values of spins
        chk = (spinbreak * 5) + 1                               'Start of Extra String of First Spin code
        RoundNumberPos = (spinbreak * 6) + 1

        ' Scrambled rebuilds the six-character spin code in the order DecodeSpins expects: the
        ' base character first, then the five spin characters.
        Scrambled = Mid(LabelS, SpinIntergerPos + 3, 1)
        Scrambled += Mid(LabelS, seriosing, 1)
        Scrambled += Mid(LabelS, SpinNumberPos + 1, 1)
        Scrambled += Mid(LabelS, SpinOrderPos + 2, 1)
        Scrambled += Mid(LabelS, RoundNumberPos + 6, 1)
        Scrambled += Mid(LabelS, chk + 5, 1)
        ' cc is taken from the character right after the base character and is the shift CheckHost
        ' applies to the host name.
        cc = Asc(Mid(LabelS, SpinIntergerPos + 4, 1)) - 5
        ' Each step appends the run between two code characters. For a 21-character field these
        ' runs are 1-2, 4-5, 7-8, 10-11, 14-15, 17-18 and 20-21, giving 14 characters in ss.
        If seriosing > 1 Then ss = Mid(LabelS, 1, seriosing - 1)
        If SpinNumberPos > seriosing Then ss += Mid(LabelS, seriosing + 1, SpinNumberPos - seriosing)
        If SpinOrderPos > SpinNumberPos Then ss += Mid(LabelS, SpinNumberPos + 2, SpinOrderPos - SpinNumberPos)
        If SpinIntergerPos > SpinOrderPos Then ss += Mid(LabelS, SpinOrderPos + 3, SpinIntergerPos - SpinOrderPos)
        If chk > SpinIntergerPos Then ss += Mid(LabelS, SpinIntergerPos + 5, chk - SpinIntergerPos)
        If RoundNumberPos > chk Then ss += Mid(LabelS, chk + 6, RoundNumberPos - chk)
        If LabelS.Length - 7 >= RoundNumberPos Then ss += Mid(LabelS, RoundNumberPos + 7)
        '17/01/04 SECURITY ISSUE
        ' Additional Checking System
        'Send in Date / Day of the Round
        Points = Asc(Mid(Scrambled, 1, 1)) - 5
        ' A first spin character below the base value marks a reflected code. Each spin character
        ' c is mirrored to 2*Points - c, so with base value 65 a character code 60 becomes 70,
        ' which DecodeSpins reads as 70 - 65 = 5.
        seriosing = Asc(Mid(Scrambled, 2, 1))
        If seriosing < Points Then
            'Send of the round now
            EXTRASPIN = True
            Dim NewPoints As String = Mid(Scrambled, 1, 1)
            seriosing = 1
            Do
                SpinIntergerPos = Asc(Mid(Scrambled, seriosing + 1, 1))
                SpinIntergerPos = Points + (Points - SpinIntergerPos)
                NewPoints += Chr(SpinIntergerPos)
                seriosing += 1
            Loop Until seriosing > 5
            Scrambled = NewPoints
        End If
        '17/01/04
        'Checks Name of hoster
        'Must follow options for checking
        If CheckHost(ss, cc) Then
            ' Only an unreflected code needs the host's timer line for this round.
            If EXTRASPIN = False Then
                If InStr(p7, grabbedtext, vbCrLf & TB_HostName.Text & ": ** Timer Started for Round " & p1.ToString & " - Get Your Spins Now **" & vbCrLf) > 0 Then
                    'OK can start checking for spins
                Else
                    GoTo NoTimer
                End If
            End If
            'OK can start checking for spins
            WorkOutSpins(Mid(grabbedtext, p2, p5 - p2), Scrambled)
            GoTo Finished
NoTimer:
            MsgBox("Timer Hasn't started yet")
        Else
            MsgBox("!!! ERROR !!!" & vbCrLf & " Host name does not match ")
        End If
Finished:
    End Function
    ''' <summary>
    ''' Shifts each character code of TB_HostName by HostEncrypt, folds any result above 250 down by
    ''' 185, and compares the outcome with the host-check text. With a shift of 200, "A" (65) gives
    ''' 265, folded to 80.
    ''' </summary>
    Private Function CheckHost(ByVal HostCodein As String, ByVal HostEncrypt As Integer) As Boolean
        Dim HostName As String, hOstCodeTest As Integer
        Dim a As Integer
        HostName = ""
        For a = 1 To TB_HostName.TextLength
            hOstCodeTest = HostEncrypt + Asc(Mid(TB_HostName.Text, a, 1))
            Do While hOstCodeTest > 250
                hOstCodeTest -= 185
            Loop
            HostName += Chr(hOstCodeTest)
        Next
        If HostCodein = HostName Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Colours the 25 card cells. JackpotCode marks jackpot cells and SpinCode marks filled ones,
    ''' each by a "1" at the cell's position. Filled jackpot cells turn blue and unfilled ones dark
    ''' grey; other cells use Label_Default's colours, inverted when filled.
    ''' </summary>
    Private Function SetFilled(ByVal SpinCode As String)
        Dim w As Integer = 1
        Do
            If Mid(JackpotCode, w, 1) = "1" Then
                'Code Jackpot Yes
                If Mid(SpinCode, w, 1) = "1" Then
                    'Card Has Already been selected
                    CardGrid(w).ForeColor = Label_Default.BackColor
                    CardGrid(w).BackColor = Color.Blue
                Else
                    'No Card Selected Yet
                    CardGrid(w).ForeColor = Label_Default.ForeColor
                    CardGrid(w).BackColor = Color.DarkGray
                End If
            Else
                If Mid(SpinCode, w, 1) = "1" Then
                    'Card Has Already been selected
                    CardGrid(w).ForeColor = Label_Default.BackColor
                    CardGrid(w).BackColor = Label_Default.ForeColor
                Else
                    'No Card Selected Yet
                    CardGrid(w).ForeColor = Label_Default.ForeColor
                    CardGrid(w).BackColor = Label_Default.BackColor
                End If
            End If
            w += 1
        Loop Until w > 25
    End Function
    ''' <summary>
    ''' Rounds 17 to 20 cost 500 to 2000 points; any other round costs 0.
    ''' </summary>
    Private Function RoundPaid(ByVal Round As Integer) As Integer
        Select Case Round
            Case 17
                Return 500
            Case 18
                Return 1000
            Case 19
                Return 1500
            Case 20
                Return 2000
        End Select
        Return 0
    End Function
    Private Function DecodeSpins(ByVal SpinCode As String)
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
        ' Each of the five spin characters is read as its code minus this base value.
        Dim SpinDefaultPoint As Integer = Asc(Mid(SpinCode, 1, 1)) - 5

        Dim DevilFound As Boolean = False
        Dim FreeSpinsFound, GoldCoinFound, SuperJokerFound As Integer
        Dim ExtraPoints As Integer
        FreeSpinsFound = 0
        GoldCoinFound = 0
        SuperJokerFound = 0
        ' SpinOutComes indexes the sound slots: 0 devil, 1 cherub, 2 super joker, 3 joker, 4 gold
        ' coin, 5 free spin.
        Dim a As Integer, SpinOutComes(5) As Boolean
        ' Cleared so a previous spin's cherub or super joker position does not carry over.
        CherubNumber = 0
        SuperJoker = 0
        For a = 1 To 5
            ExtraPoints = Asc(Mid(SpinCode, 1 + a, 1)) - SpinDefaultPoint
            LabelSpins(a).ForeColor = Label_Default.ForeColor
            LabelSpins(a).BackColor = Label_Default.BackColor
            ' Values up to 15 are numbers in the column's range: ExtraPoints plus 15 per earlier
            ' column, so column 3 with value 7 shows 37. Values 16 to 21 are special results, and
            ' values above 21 leave the label text unchanged.
            If ExtraPoints < 16 Then
                LabelSpins(a).BringToFront()
                LabelSpins(a).Text = ExtraPoints + (15 * (a - 1))
            Else
                Select Case ExtraPoints
                    Case 16 ' Devil
                        LabelSpins(a).Text = "D"
                        PictureSpins(a).BringToFront()
                        PictureSpins(a).Image = PB_GamePics1.Image
                        PictureSpins(a).SizeMode = PB_GamePics1.SizeMode
                        ToolTip1.SetToolTip(PictureSpins(a), "Devil")
                        DevilFound = True
                        SpinOutComes(0) = True
                    Case 17 'Cherub - Devil Beats Pts Eaten
                        LabelSpins(a).Text = "C"
                        PictureSpins(a).BringToFront()
                        ' With animation on, a cherub is first shown as a devil and counts as one
                        ' for halving. Cherub_TimerOn then reveals it, and the off timer adds the
                        ' halved points back.
                        If MI_Animation.Checked Then
                            PictureSpins(a).Image = PB_GamePics1.Image
                            PictureSpins(a).SizeMode = PB_GamePics1.SizeMode
                            ToolTip1.SetToolTip(PictureSpins(a), "Devil")
                            CherubNumber = a
                            Cherub_TimerOn.Enabled = True
                            SpinOutComes(0) = True
                        Else
                            PictureSpins(a).Image = PB_GamePics2.Image
                            PictureSpins(a).SizeMode = PB_GamePics2.SizeMode
                            ToolTip1.SetToolTip(PictureSpins(a), "Cherub")
                            SpinOutComes(1) = True
                        End If
                    Case 18 'Super Joker
                        SuperJoker = a
                        LabelSpins(a).Text = "S"
                        PictureSpins(a).BringToFront()
                        PictureSpins(a).Image = PB_GamePics3.Image
                        PictureSpins(a).SizeMode = PB_GamePics3.SizeMode
                        ToolTip1.SetToolTip(PictureSpins(a), "Super Joker")
                        ' Jokers are counted in the same tally as super jokers for the bonus
                        ' below.
                        SuperJokerFound += 1
                        SpinOutComes(2) = True
                    Case 19 'Joker
                        LabelSpins(a).Text = "J"
                        PictureSpins(a).BringToFront()
                        PictureSpins(a).Image = PB_GamePics4.Image
                        PictureSpins(a).SizeMode = PB_GamePics4.SizeMode
                        ToolTip1.SetToolTip(PictureSpins(a), "Joker")
                        SuperJokerFound += 1
                        SpinOutComes(3) = True
                    Case 20 'GoldCoin
                        LabelSpins(a).Text = "G"
                        PictureSpins(a).BringToFront()
                        PictureSpins(a).Image = PB_GamePics5.Image
                        PictureSpins(a).SizeMode = PB_GamePics5.SizeMode
                        ToolTip1.SetToolTip(PictureSpins(a), "Gold Coin")
                        GoldCoinFound += 1
                        SpinOutComes(4) = True
                    Case 21 ' Free Spin
                        LabelSpins(a).Text = "F"
                        PictureSpins(a).BringToFront()
                        PictureSpins(a).Image = PB_GamePics6.Image
                        PictureSpins(a).SizeMode = PB_GamePics6.SizeMode
                        ToolTip1.SetToolTip(PictureSpins(a), "Free Spin")
                        FreeSpinsFound += 1
                        SpinOutComes(5) = True
                End Select
            End If
        Next
        ' Points are halved before gold coins are added. DevilPoints keeps the halved total, so
        ' 3000 becomes 1500 and, for an animated cherub, gets 1500 back later.
        If DevilFound Or (CherubNumber > 0) Then
            'Half current Points
            Dim PointsTotal As Integer = CInt(TB_Points.Text)
            PointsTotal = CInt(PointsTotal / 2)
            DevilPoints = PointsTotal
            TB_Points.Text = PointsTotal
        End If
        If GoldCoinFound > 0 Then
            Dim PointsTotal As Integer = CInt(TB_Points.Text)
            PointsTotal += (GoldCoinFound * 1000)
            TB_Points.Text = PointsTotal
        End If
        If FreeSpinsFound > 0 Then
            Dim PointsTotal As Integer = CInt(TB_FreeSpins.Text)
            PointsTotal += FreeSpinsFound
            TB_FreeSpins.Text = PointsTotal
        End If
        ' Three jokers of either kind add 1000, four add 2500, and five add 10000.
        If SuperJokerFound > 2 Then
            'Maximun number of extra joker in a slingo of 5
            Dim PointsTotal As Integer = CInt(TB_Points.Text)
            If SuperJokerFound = 3 Then
                PointsTotal += (1000)
            ElseIf SuperJokerFound = 4 Then
                PointsTotal += (2500)
            ElseIf SuperJokerFound = 5 Then
                PointsTotal += (10000)
            End If
            TB_Points.Text = PointsTotal
        End If
        'Play wavs
        If MI_PlaySounds.Checked Then
            'For all spin outcomes play sound
            For a = 0 To 5
                If PlaySoundsYN(a).Checked Then
                    If SpinOutComes(a) Then
                        PlayWav(TB_Sounds(a).Text)
                        a = 10
                    End If
                End If
            Next
        End If

    End Function
    ''' <summary>
    ''' Shows the state once every grid has been sent. It uses the same field layout as WorkOutSpins
    ''' but charges nothing and decodes no spins; the spin labels show "00" in inverted colours and
    ''' the points are copied as text.
    ''' </summary>
    Private Function WorkOutSpinsFull(ByVal SpinCode As String)
        Dim p1 As Integer = InStr(SpinCode, "|")
        Dim p2 As Integer = InStr(p1 + 1, SpinCode, "|")
        Dim p3 As Integer = InStr(p2 + 1, SpinCode, "|")
        Dim p4 As Integer = InStr(p3 + 1, SpinCode, "|")
        Dim FreeSpins As Integer = CInt(Mid(SpinCode, p2 + 1, p3 - p2 - 1))
        RoundNumber = CInt(Mid(SpinCode, p3 + 1, p4 - p3 - 1))

        Dim a As Integer
        For a = 1 To 5
            LabelSpins(a).ForeColor = Label_Default.BackColor
            LabelSpins(a).BackColor = Label_Default.ForeColor
            LabelSpins(a).BringToFront()
            LabelSpins(a).Text = "00"
        Next
        'Simulates the Grid
        SetFilled(Mid(SpinCode, p1 + 1, p2 - p1 - 1))
        TB_FreeSpins.Text = FreeSpins
        TB_Points.Text = Mid(SpinCode, p4 + 1)
        Label_RoundNumber.Text = "Round" & vbCrLf & RoundNumber.ToString

    End Function

#End Region

#Region " Cherub Beats Devil"
    Private Sub Cherub_TimerOn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cherub_TimerOn.Tick
        ' Each timer disables itself, so the reveal runs once. The on timer shows the
        ' cherub-beats-devil picture and plays its sound, then starts the off timer.
        Cherub_TimerOn.Enabled = False
        PB_CherubbeatsDevil.BringToFront()
        PB_CherubbeatsDevil.Visible = True
        If MI_PlaySounds.Checked Then
            If PlaySoundsYN(1).Checked Then PlayWav(TB_Sounds(1).Text)
        End If
        Cherub_TimerOff.Enabled = True
    End Sub

    Private Sub Cherub_TimerOff_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cherub_TimerOff.Tick
        ' Hides the picture, shows the cherub at CherubNumber, and adds DevilPoints back to the
        ' points total.
        Cherub_TimerOff.Enabled = False
        PB_CherubbeatsDevil.SendToBack()
        PB_CherubbeatsDevil.Visible = False
        PictureSpins(CherubNumber).BringToFront()
        PictureSpins(CherubNumber).Image = PB_GamePics2.Image
        PictureSpins(CherubNumber).SizeMode = PB_GamePics2.SizeMode
        ToolTip1.SetToolTip(PictureSpins(CherubNumber), "Cherub")
        Dim PointsTotal As Integer = CInt(TB_Points.Text)
        PointsTotal += DevilPoints
        TB_Points.Text = PointsTotal
    End Sub

#End Region

#Region " Options "
    ''' <summary>
    ''' Toggles whether cherubs are animated in DecodeSpins and saves the setting at once.
    ''' </summary>
    Private Sub MI_Animation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Animation.Click
        If MI_Animation.Checked Then
            MI_Animation.Checked = False
        Else
            MI_Animation.Checked = True
        End If
        SaveSettings()
    End Sub

#End Region
End Class
