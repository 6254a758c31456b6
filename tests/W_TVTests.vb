''' <summary>
''' Checks the main window: loading both tables from the data files, playing the selected channel,
''' and handing the channel off to TV and back. The stub player raises Ready whenever its URL is
''' set, and the form's handler then calls play(), so Playing shows whether that chain ran.
''' </summary>
Public Class W_TVTests
    Inherits Pencereler

    <Fact>
    Public Sub LoadingFillsTablesListsAndCountAndPlaysTheFirstChannel()
        Dim W As W_TV = AnaPencere()
        Assert.Equal(5, W.Label1.Tag)
        Assert.Equal({"Yerel Haber", "Spor", "Belgesel", "Müzik", "Çocuk"}, W.TVChannels.Items.Cast(Of String)())
        ' Row 5 is the last of five because rows start at 1; column 1 holds names and column 2
        ' links.
        Assert.Equal("Çocuk", W.KANALLAR(5, 1))
        Assert.Equal("rtmp://localhost/live/spor", W.KANALLAR(2, 2))
        Assert.Equal({"Spor", "Müzik"}, W.LbxFav1.Items.Cast(Of String)())
        Assert.Equal(MUZIK, W.FAV1KANAL(2, 2))
        Assert.Equal(0, W.TVChannels.SelectedIndex)
        ' Load sets index 0, whose change handler gives row 1's link to the player.
        Assert.Equal("mms://localhost/haber", W.AxWindowsMediaPlayer1.URL)
        Assert.True(W.AxWindowsMediaPlayer1.Playing)
    End Sub

    <Fact>
    Public Sub ChoosingAChannelPlaysItAndShowsItsNumber()
        Dim W As W_TV = AnaPencere()
        W.TVChannels.SelectedIndex = 3
        Assert.Equal(MUZIK, W.AxWindowsMediaPlayer1.URL)
        Assert.True(W.AxWindowsMediaPlayer1.Playing)
        ' The number box shows the one-based channel number 4, while Label2.Tag keeps the
        ' zero-based index 3.
        Assert.Equal("4", W.TxtAktifKanalNosu.Text)
        Assert.Equal(3, W.Label2.Tag)
    End Sub

    <Fact>
    Public Sub TheButtonOpensTVOnTheActiveChannelAndHidesTheMainWindow()
        Dim T As TV = TVAc(3)
        Dim W As W_TV = My.MyProject.Forms.W_TV
        Assert.False(W.Visible)
        ' BtnTV stops the player before it hides the window.
        Assert.False(W.AxWindowsMediaPlayer1.Playing)
        Assert.Equal(3, T.LbxKanallar.SelectedIndex)
        Assert.Equal(MUZIK, T.tvmedia.URL)
        Assert.Equal("Müzik seyrediyorsunuz.", T.Text)
    End Sub

    <Fact>
    Public Sub ClosingTVShowsTheMainWindowPlayingTVsChannel()
        Dim T As TV = TVAc(0)
        T.LbxKanallar.SelectedIndex = 3
        ' In the stub, settings is the player itself, so this sets tvmedia's own volume, which
        ' must reach the main window's player when TV closes.
        T.tvmedia.settings.volume = 20
        T.Close()
        Dim W As W_TV = My.MyProject.Forms.W_TV
        Assert.True(W.Visible)
        Assert.Equal(MUZIK, W.AxWindowsMediaPlayer1.URL)
        Assert.True(W.AxWindowsMediaPlayer1.Playing)
        Assert.Equal(20, W.AxWindowsMediaPlayer1.settings.volume)
        Assert.Equal(3, W.TVChannels.SelectedIndex)
        Assert.Equal("4", W.TxtAktifKanalNosu.Text)
    End Sub
End Class
