Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.ControlChars
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds seven sound file names. Index 0 to 5 follows the order DecodeSpins uses for
    ''' PlaySoundsYN, and index 6 is the sound LabelArray_Click plays when a mark adds a slingo.
    ''' </summary>
    Public TB_Sounds(6) As TextBox
    ''' <summary>
    ''' Holds one character per card cell, where "1" marks a jackpot cell. ShowCard sets it empty,
    ''' ShowCardNew builds it, and SetFilled reads it, so after ShowCard no cell counts as a jackpot
    ''' cell.
    ''' </summary>
    Public JackpotCode As String

    ''' <summary>
    ''' Button_Register_Click and Button_GetSpins_Click both pass a buffer of 32678 nul characters,
    ''' its length and a 5000 timeout, then search the returned text for host messages.
    ''' </summary>
    Private Declare Function DapiGetText Lib "vzdapiold.dll" (ByVal Buffer As String, ByVal length As Integer, ByVal Timeout As Integer) As String
    ''' <summary>
    ''' Sends txt to the avatar named in TB_HostName as an ANSI string with a 5000 timeout. No call
    ''' here checks the returned Boolean, so a failed send goes unnoticed.
    ''' </summary>
    Private Declare Function DapiESP Lib "vzdapiold.dll" (ByVal Avatar As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal txt As String, ByVal Timeout As Integer) As Boolean
    ''' <summary>
    ''' Only indices 1 to 25 are used. Each block of five numbers (1 to 5, 6 to 10 and so on) is one
    ''' card column, which is how both ShowCardNew and LabelArray_Click index it.
    ''' </summary>
    Public Shared CardGrid(25) As Label
    ''' <summary>
    ''' Set while a click is being handled; a click arriving in that time is ignored rather than
    ''' marking a second cell.
    ''' </summary>
    Public Shared LabelClicked As Boolean
    ''' <summary>
    ''' Uses indices 1 to 5, one spin label per card column.
    ''' </summary>
    Public Shared LabelSpins(5) As Label
    ''' <summary>
    ''' The column of this spin's super joker, or 0 when there is none or it has been used.
    ''' DecodeSpins sets it and LabelArray_Click clears it after one use.
    ''' </summary>
    Public Shared SuperJoker As Integer
    Public Shared RoundNumber As Integer


    ''' <summary>
    ''' Marks a clicked cell. An unused super joker fills any cell first; otherwise the cell needs
    ''' its column's spin unused and showing the same number or "J". Each mark adds 200 points and
    ''' 1000 per slingo it adds, plus whatever AddFullCard returns.
    ''' </summary>
    Private Sub LabelArray_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If LabelClicked = False Then
            LabelClicked = True

            Dim PutPoints As Integer
            Dim SlingosBefore As Integer
            ' The cell number is the control name from its 10th character on; CInt throws if that
            ' part is not a number.
            Dim LabelNumber As Integer = CInt(Mid(CType(sender, Control).Name, 10))
            Dim SlingoBonus As Integer
            Dim SpinValue As Integer
            PutPoints = CInt(TB_Points.Text)
            ' A marked cell has the default foreground or blue as its back colour, so it jumps to
            ' the end and cannot be marked twice.
            If CardGrid(LabelNumber).BackColor.Equals(Label_Default.BackColor) = False AndAlso CardGrid(LabelNumber).BackColor.Equals(Color.DarkGray) = False Then
                GoTo AllSpinned
            End If
            ' A cell with empty text is never marked.
            If CardGrid(LabelNumber).Text = "" Then
            ElseIf SuperJoker > 0 Then
                ' The super joker is taken before any normal match and may fill a cell in any
                ' column.
                DapiESP(TB_HostName.Text, "SlingoGrid:" + LabelNumber.ToString, 5000)
                PutPoints += 200
                ' Slingos are counted before and after the cell is recoloured, so the difference
                ' is how many slingos this one mark adds.
                SlingosBefore = CountSlingos()
                ' Jackpot cells turn blue when marked and other cells take inverted default
                ' colours, matching the colours SetFilled uses.
                If CardGrid(LabelNumber).BackColor.Equals(Color.DarkGray) Then
                    CardGrid(LabelNumber).ForeColor = Label_Default.BackColor
                    CardGrid(LabelNumber).BackColor = Color.Blue
                Else
                    CardGrid(LabelNumber).ForeColor = Label_Default.BackColor
                    CardGrid(LabelNumber).BackColor = Label_Default.ForeColor
                End If
                ' Label_Used colours make the spin label fail the default-colour test, so it
                ' cannot be used again this spin.
                LabelSpins(SuperJoker).ForeColor = Label_Used.ForeColor
                LabelSpins(SuperJoker).BackColor = Label_Used.BackColor
                LabelSpins(SuperJoker).BringToFront()
                SuperJoker = 0
                SlingoBonus = CountSlingos() - SlingosBefore
                If SlingoBonus > 0 Then
                    If (MI_PlaySounds.Checked And CB_SlingoSound.Checked) Then
                        PlayWav(TB_Sounds(6).Text)
                    End If
                End If
                ' A mark that adds two slingos gives 200 + 2000 points here, plus AddFullCard's
                ' result, which is computed from the total slingo count.
                PutPoints += SlingoBonus * 1000
                PutPoints += AddFullCard(SlingoBonus + SlingosBefore)
                TB_Points.Text = CStr(PutPoints)
            Else
                ' Maps the cell to its column. For example, cell 13 falls below 16 and so uses
                ' spin column 3.
                If LabelNumber < 6 Then
                    SpinValue = 1
                ElseIf LabelNumber < 11 Then
                    SpinValue = 2
                ElseIf LabelNumber < 16 Then
                    SpinValue = 3
                ElseIf LabelNumber < 21 Then
                    SpinValue = 4
                Else : SpinValue = 5
                End If
                ' DecodeSpins resets every spin label to the default colours, so only a spin not
                ' yet used this round passes.
                If LabelSpins(SpinValue).BackColor.Equals(Label_Default.BackColor) = True Then
                    ' Picture spins show letters such as "D" or "G" that never equal a cell
                    ' number, so only a matching number or a joker marks the cell.
                    If CardGrid(LabelNumber).Text = LabelSpins(SpinValue).Text Or LabelSpins(SpinValue).Text = "J" Then
                        SlingosBefore = CountSlingos()
                        If CardGrid(LabelNumber).BackColor.Equals(Color.DarkGray) Then
                            CardGrid(LabelNumber).ForeColor = Label_Default.BackColor
                            CardGrid(LabelNumber).BackColor = Color.Blue
                        Else
                            CardGrid(LabelNumber).ForeColor = Label_Default.BackColor
                            CardGrid(LabelNumber).BackColor = Label_Default.ForeColor
                        End If
                        LabelSpins(SpinValue).ForeColor = Label_Used.ForeColor
                        LabelSpins(SpinValue).BackColor = Label_Used.BackColor
                        LabelSpins(SpinValue).BringToFront()

                        ' Reports the marked cell number to the host.
                        DapiESP(TB_HostName.Text, "SlingoGrid:" + LabelNumber.ToString, 5000)
                        PutPoints += 200
                        SlingoBonus = CountSlingos() - SlingosBefore
                        If SlingoBonus > 0 Then
                            If (MI_PlaySounds.Checked And CB_SlingoSound.Checked) Then
                                PlayWav(TB_Sounds(6).Text)
                            End If
                        End If
                        ' Same sum as the super joker branch, with AddFullCard added before the
                        ' slingo bonus; the total does not change.
                        PutPoints += AddFullCard(SlingoBonus + SlingosBefore)
                        PutPoints += SlingoBonus * 1000
                        TB_Points.Text = CStr(PutPoints)
                    End If
                End If
            End If
' Reached from every path, including already-marked cells, so LabelClicked is always cleared.
AllSpinned:
            LabelClicked = False
        End If
    End Sub


    ''' <summary>
    ''' Reads chat text, finds the latest card announcement in either wording, takes the host name
    ''' from the start of that line and shows the card. It then tells the host and swaps Register
    ''' for GetSpins.
    ''' </summary>
    Private Sub Button_Register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Register.Click
        Dim SearchBegin As Integer
        ' The form stays disabled during the blocking DLL calls and is re-enabled at the end on
        ' every path.
        Me.Enabled = False
        RichTextBox1.Clear()
        RichTextBox1.Text = DapiGetText(New String(Chr(0), 32678), Len(New String(Chr(0), 32678)), 5000)
        SearchBegin = 0
        Dim FoundAt As Integer = 1
        Dim EndHostHeader As Integer
        Dim HostHeaderLength As Integer = 25
        ' Each match moves SearchBegin forward, so the loop ends at the last announcement;
        ' SearchBegin stays 0 if none is found.
        Do While FoundAt > 0
            FoundAt = InStr(SearchBegin + 1, RichTextBox1.Text, ": Todays Slingo Card is |")
            If FoundAt > 0 Then SearchBegin = FoundAt
        Loop
        ' Starts after the last old-wording match, so the newer wording wins only if it appears
        ' later in the text. HostHeaderLength equals the marker length, 32 here and 25 for the old
        ' one.
        FoundAt = 1
        Do While FoundAt > 0
            FoundAt = InStr(SearchBegin + 1, RichTextBox1.Text, ": The Slingo Card for Today is |")
            If FoundAt > 0 Then
                SearchBegin = FoundAt
                HostHeaderLength = 32
            End If
        Loop
        If SearchBegin > 0 Then
            ' The card code must be exactly 25 characters between the marker's bar and the next
            ' bar; any other length leaves the card unchanged with no message.
            FoundAt = InStr(SearchBegin + HostHeaderLength, RichTextBox1.Text, "|")
            If (FoundAt - SearchBegin) = (HostHeaderLength + 25) Then
                ' The host name is everything between the previous line feed and the marker;
                ' InStrRev gives 0 if there is none, so the name then starts at the first
                ' character.
                EndHostHeader = InStrRev(RichTextBox1.Text, vbLf, SearchBegin)
                TB_HostName.Text = Mid(RichTextBox1.Text, EndHostHeader + 1, SearchBegin - EndHostHeader - 1)
                If HostHeaderLength = 25 Then
                    ShowCard(Mid(RichTextBox1.Text, SearchBegin + HostHeaderLength, FoundAt - SearchBegin - HostHeaderLength))
                    DapiESP(TB_HostName.Text, "** Slingo Initialized **", 5000)
                Else
                    ShowCardNew(Mid(RichTextBox1.Text, SearchBegin + HostHeaderLength, FoundAt - SearchBegin - HostHeaderLength))
                    DapiESP(TB_HostName.Text, "** Slingo Card Initialized **", 5000)
                End If
                Button_Register.Enabled = False
                Button_GetSpins.Enabled = True
                Button_Register.SendToBack()
                Button_Register.Visible = False
                Label_RoundNumber.Text = "Round 0"
            End If
        Else
            MsgBox("Error - No Host Found")
        End If
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Each of the 25 characters, minus 50, becomes a cell number, so a character with code 62
    ''' shows 12. It adds no column offset and marks no jackpot cells.
    ''' </summary>
    Private Function ShowCard(ByVal CardCode As String)
        Dim i As Integer
        Dim temp As Integer

        CardCode = Replace(CardCode, "-", "|")
        ' Leaves the code empty, so SetFilled treats every cell as a normal one.
        JackpotCode = ""

        For i = 1 To 25
            temp = Asc(Mid(CardCode, i, 1)) - 50
            CardGrid(i).Text = CType(temp, String)
        Next

    End Function

    ''' <summary>
    ''' Codes above 100 mark a jackpot cell and lose 100; others lose 50, and 15 per column is
    ''' added. In column j = 2, code 53 shows 33, and code 103 also shows 33 but as a jackpot cell.
    ''' </summary>
    Private Function ShowCardNew(ByVal CardCode As String)
        Dim i As Integer
        Dim j As Integer
        Dim temp As Integer

        CardCode = Replace(CardCode, "-", "|")
        JackpotCode = ""

        For j = 0 To 4
            For i = 1 To 5
                Temp = Asc(Mid(CardCode, i + (j * 5), 1))
                If Temp > 100 Then
                    Temp -= 100
                    JackpotCode += "1"
                Else
                    Temp -= 50
                    JackpotCode += "0"
                End If
                CardGrid(i + (j * 5)).Text = CType((Temp + (15 * j)), String)
            Next
        Next
        ' Jackpot cells turn dark gray, while every cell gets a black foreground.
        For i = 1 To 25
            CardGrid(i).ForeColor = Color.Black
            If Mid(JackpotCode, i, 1) = "1" Then
                CardGrid(i).BackColor = Color.DarkGray
            End If
        Next
    End Function

    ''' <summary>
    ''' Finds the host's latest spin message. "SlingoSpins|" is the old form handled by SpinsOld,
    ''' and "SlingoSpin|" is the new form handled by SpinsNew.
    ''' </summary>
    Private Sub Button_GetSpins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetSpins.Click
        Dim p1 As Integer
        Dim p2 As Integer

        Me.Enabled = False
        Dim gotnewcards As Boolean = True
        Dim grabbedtext As String = DapiGetText(New String(Chr(0), 32678), Len(New String(Chr(0), 32678)), 5000)

        p1 = 0
        p2 = 1
        Do While p2 > 0
            ' A match needs a preceding vbCrLf, so a message on the very first line of the text is
            ' never found.
            p2 = InStr(p1 + 1, grabbedtext, vbCrLf & "ESP from " & TB_HostName.Text & ": SlingoSpins|")
            If p2 > 0 Then p1 = p2
        Loop
        p2 = 1
        ' Starts after the last old-form match, so the new form is chosen only when it comes
        ' later.
        Do While p2 > 0
            p2 = InStr(p1 + 1, grabbedtext, vbCrLf & "ESP from " & TB_HostName.Text & ": SlingoSpin|")
            If p2 > 0 Then
                p1 = p2
                gotnewcards = False
            End If
        Loop
        ' p1 points at the vbCrLf opening the chosen message; both handlers find its first bar
        ' from there.
        If p1 > 0 Then
            If gotnewcards = True Then
                SpinsOld(p1, grabbedtext)
            Else
                SpinsNew(p1, grabbedtext)
            End If
        Else
            MsgBox("Error - NoSpins Found")
        End If
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' The first field's length selects the case: 5 and "00000" gives the full view, 6 a spin after
    ''' round and timer checks, and 7 a spin with no checks. Any other length does nothing.
    ''' </summary>
    Private Function SpinsOld(ByVal p1 As Integer, ByVal grabbedtext As String)
        Dim p2 As Integer
        Dim p3 As Integer
        ' p2 becomes the first field's start, p1 its closing bar, and p3 the end of the line.
        p2 = InStr(p1, grabbedtext, "|")
        p2 = p2 + 1
        p1 = InStr(p2, grabbedtext, "|")

        p3 = InStr(p2, grabbedtext, vbCrLf)
        If p1 - p2 = 5 Then
            If Mid(grabbedtext, p2, 5) = "00000" Then
                WorkOutSpinsFull(Mid(grabbedtext, p2, p3 - p2))
            End If
        ElseIf p1 - p2 = 6 Then
            Dim p4, p5 As Integer
            ' p4 is the line's last bar and p5 the one before it, so the round number is the field
            ' between them, just before the points.
            p4 = InStrRev(grabbedtext, "|", p3)
            p5 = InStrRev(grabbedtext, "|", p4 - 1)
            p1 = CInt(Mid(grabbedtext, p5 + 1, p4 - p5 - 1))
            ' Asks for confirmation when the card already shows this round; answering No skips the
            ' spin.
            If Label_RoundNumber.Text = ("Round " + p1.ToString) Then
                If MsgBox("It is still the same round, Are you sure you want to re-spin ?" + vbCrLf +
                          "(This will not affect any grids already sent to hoster)", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    GoTo NoAction
                End If
            End If
            ' The host's timer line for this round must appear after this spin message.
            If InStr(p5, grabbedtext, vbCrLf + TB_HostName.Text + ": ** Timer Started for Round " + p1.ToString + " - Get Your Spins Now **" + vbCrLf) > 0 Then
                ' An empty OldCode makes WorkOutSpins decode the spin line's first six characters.
                WorkOutSpins(Mid(grabbedtext, p2, p3 - p2), "")
            Else
                MsgBox("Timer Hasn't started yet")
            End If
NoAction:
        ElseIf p1 - p2 = 7 Then
            WorkOutSpins(Mid(grabbedtext, p2, p3 - p2), "")
        End If

    End Function

    ''' <summary>
    ''' Reads fill flags, free spins, round and points from the bar-separated fields. It takes the
    ''' same payment path as the one-argument version, but DecodeSpins gets OldCode when it is not
    ''' empty.
    ''' </summary>
    Private Function WorkOutSpins(ByVal SpinCode As String, ByVal OldCode As String)
        Dim sh1, sh2, sh3, sh4 As Integer
        Dim Points As Integer
        Dim PseudoFreeSpin As Integer
        sh1 = InStr(SpinCode, "|")
        sh2 = InStr(sh1 + 1, SpinCode, "|")
        sh3 = InStr(sh2 + 1, SpinCode, "|")
        sh4 = InStr(sh3 + 1, SpinCode, "|")
        PseudoFreeSpin = CInt(Mid(SpinCode, sh2 + 1, sh3 - sh2 - 1))
        RoundNumber = CInt(Mid(SpinCode, sh3 + 1, sh4 - sh3 - 1))
        Points = CInt(Mid(SpinCode, sh4 + 1))
        If RoundNumber < 17 Then
            DapiESP(TB_HostName.Text, "Slingo|Spin Taken", 5000)
        ElseIf RoundNumber + PseudoFreeSpin > 20 Then
            DapiESP(TB_HostName.Text, "Slingo|FreeSpin Used", 5000)
            PseudoFreeSpin -= 1
        ElseIf PseudoFreeSpin = 1 Then
            If MsgBox("You Currently have 1 FreeSpin" + vbCrLf + _
                    "Do you wish to use it for this round ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                DapiESP(TB_HostName.Text, "Slingo|FreeSpin Used", 5000)
                PseudoFreeSpin -= 1
            Else
                DapiESP(TB_HostName.Text, "Slingo|Paid For Round", 5000)
                Points = Points - RoundPaid(RoundNumber)
            End If
        ElseIf PseudoFreeSpin > 0 Then
            If MsgBox("You Currently have " + PseudoFreeSpin.ToString + " FreeSpins" + vbCrLf + _
                    "Do you wish to use one for this round ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                DapiESP(TB_HostName.Text, "Slingo|FreeSpin Used", 5000)
                PseudoFreeSpin -= 1
            Else
                DapiESP(TB_HostName.Text, "Slingo|Paid For Round", 5000)
                Points = Points - RoundPaid(RoundNumber)
            End If
        Else
            DapiESP(TB_HostName.Text, "Slingo|Paid For Round", 5000)
            Points = Points - RoundPaid(RoundNumber)
        End If
        ' Applies the 25 fill flags between the first two bars, using JackpotCode for colours.
        SetFilled(Mid(SpinCode, sh1 + 1, sh2 - sh1 - 1))
        TB_FreeSpins.Text = CStr(PseudoFreeSpin)
        TB_Points.Text = CStr(Points)
        If OldCode = "" Then
            DecodeSpins(Mid(SpinCode, 1, 6))
        Else
            DecodeSpins(OldCode)
        End If
        Label_RoundNumber.Text = "Round " + RoundNumber.ToString
    End Function

    ''' <summary>
    ''' Splits the spin field into a six-character spin code (JokerCode), a number and a host check
    ''' string (CardFixed). After the host check and, unless mirrored, the timer check, it passes
    ''' JokerCode to WorkOutSpins.
    ''' </summary>
    Private Function SpinsNew(ByVal p1 As Integer, ByVal grabbedtext As String)
        Dim p2 As Integer
        Dim p3 As Integer
        Dim gotjunk As Boolean = False
        Dim Ret As String
        Dim endspins As Integer
        Dim encryptnumber As Integer
        Dim SpinsCode As String
        Dim CardFixed As String = ""
        Dim JokerCode As String = ""
        p2 = InStr(p1, grabbedtext, "|")
        p2 = p2 + 1
        p1 = InStr(p2, grabbedtext, "|")

        endspins = InStr(p2, grabbedtext, vbCrLf)
        SpinsCode = Mid(grabbedtext, p2, p1 - p2)
        If SpinsCode = "00000" Then
            WorkOutSpinsFull(Mid(grabbedtext, p2, endspins - p2))
            GoTo jumpout
        End If
        gotjunk = False
        ' The round number is the field between the line's last two bars.
        p3 = InStrRev(grabbedtext, "|", endspins)
        Dim SlingoSpins As String = Mid(grabbedtext, InStrRev(grabbedtext, "|", (p3 - 1)) + 1, p3 - InStrRev(grabbedtext, "|", (p3 - 1)) - 1)
        p1 = CInt(SlingoSpins)
        If Label_RoundNumber.Text = ("Round " + p1.ToString) Then
            If MsgBox("It is still the same round, Are you sure you want to re-spin ?" + vbCrLf + _
                      "(This will not affect any grids already sent to hoster)", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                GoTo NoAction
            End If
        End If

        SpinsCode = Replace(SpinsCode, "!", "°")
        SpinsCode = Replace(SpinsCode, "+", "±")
        SpinsCode = Replace(SpinsCode, "#", "²")
        SpinsCode = Replace(SpinsCode, "$", "³")
        SpinsCode = Replace(SpinsCode, "%", "´")
        SpinsCode = Replace(SpinsCode, "&", "µ")
        SpinsCode = Replace(SpinsCode, "'", "¶")
        SpinsCode = Replace(SpinsCode, "(", "·")
        SpinsCode = Replace(SpinsCode, ")", "¸")
        SpinsCode = Replace(SpinsCode, "*", "¹")
        SpinsCode = Replace(SpinsCode, "-", "|")

        ' Seven characters are spread through the field. For a 21-character field, BobbyPin is 2
        ' and the pins are 3, 5, 7, 9, 11 and 13.
        Dim BobbyPin As Decimal = (SpinsCode.Length - 7) / 7
        Dim PinOne As Integer = Convert.ToInt32(BobbyPin + 1)
        Dim PinTwo As Integer = Convert.ToInt32((BobbyPin * 2) + 1)
        Dim PinThree As Integer = Convert.ToInt32((BobbyPin * 3) + 1)
        Dim PinFour As Integer = Convert.ToInt32((BobbyPin * 4) + 1)
        Dim PinFive As Integer = Convert.ToInt32((BobbyPin * 5) + 1)
        Dim PinSix As Integer = Convert.ToInt32((BobbyPin * 6) + 1)

        ' Picks characters at 12, 3, 6, 9, 19 and 16 in the 21-character example. DecodeSpins
        ' reads the first as its offset base and the rest as columns 1 to 5.
        JokerCode = Mid(SpinsCode, PinFour + 3, 1)
        JokerCode = JokerCode & Mid(SpinsCode, PinOne, 1)
        JokerCode = JokerCode & Mid(SpinsCode, PinTwo + 1, 1)
        JokerCode = JokerCode & Mid(SpinsCode, PinThree + 2, 1)

        JokerCode = JokerCode & Mid(SpinsCode, PinSix + 6, 1)
        JokerCode = JokerCode & Mid(SpinsCode, PinFive + 5, 1)


        ' The character after JokerCode's first, minus 5, is the amount CheckHost adds to each
        ' host-name character.
        encryptnumber = Asc(Mid(SpinsCode, PinFour + 4, 1)) - 5
        ' Joins the characters outside the seven picked positions; the 21-character example keeps
        ' 1-2, 4-5, 7-8, 10-11, 14-15, 17-18 and 20-21, which is 14 characters.
        If PinOne > 1 Then
            CardFixed = Mid(SpinsCode, 1, (PinOne - 1))
        End If
        If PinTwo > PinOne Then
            CardFixed = CardFixed + Mid(SpinsCode, PinOne + 1, PinTwo - PinOne)
        End If
        If PinThree > PinTwo Then
            CardFixed = CardFixed + Mid(SpinsCode, PinTwo + 2, PinThree - PinTwo)
        End If
        If PinFour > PinThree Then
            CardFixed = CardFixed + Mid(SpinsCode, PinThree + 3, PinFour - PinThree)
        End If
        If PinFive > PinFour Then
            CardFixed = CardFixed + Mid(SpinsCode, PinFour + 5, PinFive - PinFour)
        End If
        If PinSix > PinFive Then
            CardFixed = CardFixed + Mid(SpinsCode, PinFive + 6, PinSix - PinFive)
        End If
        If (SpinsCode.Length - 7 - PinSix) >= 0 Then
            CardFixed = CardFixed + Mid(SpinsCode, PinSix + 7)
        End If
        PinOne = Asc(Mid(JokerCode, 1, 1)) - 5
        PinTwo = Asc(Mid(JokerCode, 2, 1))
        ' When the second character is below the first minus 5, each spin character is mirrored
        ' around that value. With a first code of 70, code 60 becomes 70, which DecodeSpins reads
        ' as 5.
        If PinTwo < PinOne Then
            gotjunk = True
            Ret = Mid(JokerCode, 1, 1)
            For PinThree = 1 To 5
                PinFour = Asc(Mid(JokerCode, PinThree + 1, 1))
                PinFour = PinOne + (PinOne - PinFour)
                Ret += Chr(PinFour)
            Next
            JokerCode = Ret
        End If
        ' CheckHost builds one character per host-name character, so a match needs the field to be
        ' exactly 7 characters longer than the host name.
        If CheckHost(CardFixed, encryptnumber) Then
            If gotjunk = False Then
                ' Skipped for mirrored codes; otherwise the timer line for this round must follow
                ' the bar before the round field.
                If InStr(InStrRev(grabbedtext, "|", (p3 - 1)), grabbedtext, vbCrLf + TB_HostName.Text + ": ** Timer Started for Round " + p1.ToString + " - Get Your Spins Now **" + vbCrLf) <= 0 Then
                    GoTo notimer
                End If
            End If
            WorkOutSpins(Mid(grabbedtext, p2, endspins - p2), JokerCode)
        Else
            MsgBox("!!! ERROR !!!" + vbCrLf + " Host name does not match ")
        End If
        ' Keeps the normal path out of the timer message below, since the labels are entered only
        ' by GoTo.
        Exit Function
notimer:
        MsgBox("Timer Hasn't started yet")
NoAction:
        Exit Function
jumpout:
    End Function

    ''' <summary>
    ''' Adds HostEncrypt to each host-name character code and subtracts 185 until the result is 250
    ''' or less. For example, 100 plus 200 gives 300, which becomes 115. The final comparison is
    ''' exact and case sensitive.
    ''' </summary>
    Private Function CheckHost(ByVal HostCodein As String, ByVal HostEncrypt As Integer) As Boolean
        Dim i As Integer
        Dim temp As Integer
        Dim HostCode As String = ""
        For i = 1 To TB_HostName.TextLength
            temp = HostEncrypt + Asc(Mid(TB_HostName.Text, i, 1))
            Do While temp > 250
                temp -= 185
            Loop
            HostCode += Chr(temp)
        Next
        If HostCodein = HostCode Then Return True Else Return False
    End Function


    ''' <summary>
    ''' Each "1" flag marks a cell. Jackpot cells go blue when marked and dark gray when not; other
    ''' cells take inverted or plain default colours, which are the colours LabelArray_Click tests.
    ''' </summary>
    Private Function SetFilled(ByVal SpinCode As String)
        Dim sh1 As Integer
        For sh1 = 1 To 25
            If Mid(JackpotCode, sh1, 1) = "1" Then
                If Mid(SpinCode, sh1, 1) = "1" Then
                    CardGrid(sh1).ForeColor = Label_Default.BackColor
                    CardGrid(sh1).BackColor = Color.Blue
                Else
                    CardGrid(sh1).ForeColor = Label_Default.ForeColor
                    CardGrid(sh1).BackColor = Color.DarkGray
                End If
            Else
                If Mid(SpinCode, sh1, 1) = "1" Then
                    CardGrid(sh1).ForeColor = Label_Default.BackColor
                    CardGrid(sh1).BackColor = Label_Default.ForeColor
                Else
                    CardGrid(sh1).ForeColor = Label_Default.ForeColor
                    CardGrid(sh1).BackColor = Label_Default.BackColor
                End If
            End If
        Next
    End Function

End Class
