
Public Class SlingoCardBRILEVIOTests

    ''' <summary>Cell codes for the numbers 1 to 25: each character less 50.</summary>
    Private Const Numbers As String = "3456789:;<=>?@ABCDEFGHIJK"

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
        Write("chat.txt", "Old: Todays Slingo Card is |" & New String("4"c, 25) & "|", "Host: Todays Slingo Card is |" & Numbers & "|")
        Dim form = Start(Of SlingoCardBRILEVIO.Form1)()
        Click(form.Button_Register)
        Assert.Equal("Host", form.TB_HostName.Text)
        Assert.Equal(Enumerable.Range(1, 25).Select(Function(n) n.ToString()), SlingoCardBRILEVIO.Form1.CardGrid.Skip(1).Select(Function(cell) cell.Text))
        Assert.EndsWith("ESP to Host: ** Slingo Initialized **" & vbCrLf, Read("chat.txt"))
        Assert.True(form.Button_GetSpins.Enabled)
    End Sub

End Class
