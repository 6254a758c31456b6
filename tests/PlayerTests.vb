''' <summary>
''' Checks how TV routes a channel's link: a media link plays in tvmedia, and the links at list
''' indexes 1 and 2 load into rtmci with tvmedia emptied. A closed TV must no longer answer the
''' player's Ready report.
''' </summary>
Public Class PlayerTests
    Inherits Pencereler

    <Fact>
    Public Sub AMediaLinkPlaysInTvmediaWithTheFlashPlayerHidden()
        Dim T As TV = TVAc(0)
        Assert.Equal("mms://localhost/haber", T.tvmedia.URL)
        Assert.True(T.tvmedia.Playing)
        Assert.True(T.tvmedia.Visible)
        Assert.False(T.rtmci.Visible)
    End Sub

    <Fact>
    Public Sub RtmpAndFlvLinksGoToTheFlashPlayer()
        Dim T As TV = TVAc(0)
        For Each KANAL As Integer In {1, 2}
            T.LbxKanallar.SelectedIndex = KANAL
            ' KANALLAR rows start at 1, so list index KANAL reads row KANAL + 1.
            Dim LINK As String = My.MyProject.Forms.W_TV.KANALLAR(KANAL + 1, 2)
            ' The channel link is appended as it stands to the src parameter of the player address
            ' that rtmci keeps as its Movie.
            Assert.Equal("http://fpdownload.adobe.com/strobe/FlashMediaPlayback_101.swf?src=" & LINK & "&streamType=live&autoPlay=true", T.rtmci.Movie)
            Assert.True(T.rtmci.Visible)
            Assert.False(T.tvmedia.Visible)
            Assert.Equal("", T.tvmedia.URL)
            Assert.False(T.tvmedia.Playing)
        Next
    End Sub

    <Fact>
    Public Sub OnceClosingReadyNoLongerStartsPlay()
        Dim T As TV = TVAc(0)
        Dim PLAYER As AxWMPLib.AxWindowsMediaPlayer = T.tvmedia
        T.Close()
        ' The stub's URL setter clears Playing and raises Ready, so Playing stays False only if
        ' nothing on the closed window calls play().
        PLAYER.URL = "mms://localhost/haber"
        Assert.False(PLAYER.Playing)
    End Sub

    <Fact>
    Public Sub ADoubleClickOnTheVideoSetsFullScreen()
        Dim T As TV = TVAc(0)
        ' OLAY calls the stub's OnDoubleClick, which raises DoubleClickEvent the way a real double
        ' click would.
        OLAY(T.tvmedia, "DoubleClick", EventArgs.Empty)
        Assert.True(T.tvmedia.fullScreen)
    End Sub
End Class
