''' <summary>
''' Drives the TV window through its list, menus, number box, favourites switch and focus events,
''' and checks its title, status text, list state and position. Every test opens TV from the main
''' window with TVAc, so TV starts on the channel that was selected there. Titles follow the pattern
''' "&lt;name&gt; seyrediyorsunuz.", with the names coming from the main window's tables.
''' </summary>
Public Class TVTests
    Inherits Pencereler

    ''' <summary>
    ''' This is the bottom-right corner of the primary screen's working area for a window of T's
    ''' current size, where TV is expected to sit.
    ''' </summary>
    Private Function SAGALT(ByVal T As TV) As Point
        Return New Point(Screen.PrimaryScreen.WorkingArea.Width - T.Width, Screen.PrimaryScreen.WorkingArea.Height - T.Height)
    End Function

    <Fact>
    Public Sub OpensOnTheActiveChannelWithTitleStatusAndTooltipAndCutsLongLinks()
        Dim T As TV = TVAc(0)
        ' All five channels from the main window are listed, and the selected index matches the
        ' one chosen there.
        Assert.Equal(5, T.LbxKanallar.Items.Count)
        Assert.Equal(0, T.LbxKanallar.SelectedIndex)
        Assert.Equal("Yerel Haber seyrediyorsunuz.", T.Text)
        Assert.Equal("mms://localhost/haber", T.mmsbilgi.Text)
        Assert.Equal(SAGALT(T), T.Location)

        T.LbxKanallar.SelectedIndex = 3
        ' The Müzik link is longer than the status strip allows, so it is cut to its first 39
        ' characters plus "...", 42 characters in all, while the tooltip keeps the full link.
        Assert.Equal(Strings.Left(MUZIK, 39) & "...", T.mmsbilgi.Text)
        Assert.Equal(42, T.mmsbilgi.Text.Length)
        Assert.Equal(MUZIK, T.TTMMSBilgi.GetToolTip(T.StatusStrip1))
    End Sub

    <Fact>
    Public Sub SonrakiAndOncekiStepTheFullListAndWrapAround()
        ' Opening TV on index 4, the last of five channels, makes both wrap-arounds reachable in
        ' one step.
        Dim T As TV = TVAc(4)
        T.SonrakiToolStripMenuItem.PerformClick()
        Assert.Equal(0, T.LbxKanallar.SelectedIndex)
        Assert.Equal("Yerel Haber seyrediyorsunuz.", T.Text)
        T.ÖncekiToolStripMenuItem.PerformClick()
        Assert.Equal(4, T.LbxKanallar.SelectedIndex)
        T.ÖncekiToolStripMenuItem.PerformClick()
        Assert.Equal(3, T.LbxKanallar.SelectedIndex)
        T.SonrakiToolStripMenuItem.PerformClick()
        Assert.Equal(4, T.LbxKanallar.SelectedIndex)
    End Sub

    Private Sub NUMARA(ByVal T As TV, ByVal METIN As String)
        T.TxtKanalNo.Text = METIN
        ' OLAY passes Enter to the number box's KeyDown, as if the user had typed the number and
        ' pressed Enter.
        OLAY(T.TxtKanalNo, "KeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    <Fact>
    Public Sub TheNumberBoxSwitchesChannelOrStaysOpenOutOfRangeInBothModes()
        Dim T As TV = TVAc(0)
        ' F10 on the form shows the number box.
        OLAY(T, "KeyDown", New KeyEventArgs(Keys.F10))
        Assert.True(T.TxtKanalNo.Visible)
        ' Numbers are one-based against five channels, so 6, 0 and empty are all rejected: the box
        ' stays open, keeps its text and the channel does not change.
        For Each METIN As String In {"6", "0", ""}
            NUMARA(T, METIN)
            Assert.True(T.TxtKanalNo.Visible)
            Assert.Equal(METIN, T.TxtKanalNo.Text)
            Assert.Equal(0, T.LbxKanallar.SelectedIndex)
        Next
        ' Number 3 selects zero-based index 2; a valid number also hides and empties the box.
        NUMARA(T, "3")
        Assert.False(T.TxtKanalNo.Visible)
        Assert.Equal("", T.TxtKanalNo.Text)
        Assert.Equal(2, T.LbxKanallar.SelectedIndex)
        Assert.Equal("Belgesel seyrediyorsunuz.", T.Text)

        T.RbFav1.Checked = True
        T.KanalSıraNoGirToolStripMenuItem.PerformClick()
        Assert.True(T.TxtKanalNo.Visible)
        ' With favourites on, numbers count into the two favourites, so 3 is now out of range.
        For Each METIN As String In {"3", "0", ""}
            NUMARA(T, METIN)
            Assert.True(T.TxtKanalNo.Visible)
            Assert.Equal(METIN, T.TxtKanalNo.Text)
        Next
        NUMARA(T, "2")
        Assert.False(T.TxtKanalNo.Visible)
        Assert.Equal(1, T.LbxFav1.SelectedIndex)
        Assert.Equal("Müzik seyrediyorsunuz.", T.Text)
    End Sub

    <Fact>
    Public Sub TheListToggleFlipsTextAndPanelOncePerClick()
        Dim T As TV = TVAc(0)
        T.ListeAcikYazi.PerformClick()
        Assert.Equal("Listeyi gizle", T.ListeAcikYazi.Text)
        Assert.False(T.SplitContainer1.Panel1Collapsed)
        T.ListeAcikYazi.PerformClick()
        Assert.Equal("Listeyi göster", T.ListeAcikYazi.Text)
        Assert.True(T.SplitContainer1.Panel1Collapsed)
    End Sub

    <Fact>
    Public Sub FavouritesShowTheirListAndAChosenOnePlays()
        Dim T As TV = TVAc(0)
        T.ListeAcikYazi.PerformClick()
        T.RbFav1.Checked = True
        Assert.False(T.RBTumu.Checked)
        Assert.True(T.LbxFav1.Visible)
        Assert.False(T.LbxKanallar.Visible)
        T.SonrakiToolStripMenuItem.PerformClick()
        Assert.Equal("Yerel Haber seyrediyorsunuz.", T.Text)
        T.LbxFav1.SelectedIndex = 1
        Assert.Equal(MUZIK, T.tvmedia.URL)
        Assert.True(T.tvmedia.Playing)
        Assert.Equal("Müzik seyrediyorsunuz.", T.Text)
    End Sub

    <Fact>
    Public Sub WithNoFavouritesTheWindowSaysSoAndStaysOnTumu()
        ' This empties only the main window's favourites list; FAV1KANAL still holds its rows, so
        ' TV must judge by the list.
        AnaPencere().LbxFav1.Items.Clear()
        Dim T As TV = TVAc(0)
        T.ListeAcikYazi.PerformClick()
        Dim KUTU As Form = Nothing
        Dim SAAT As New Timer With {.Interval = 100}
        AddHandler SAAT.Tick, Sub()
                                  ' Any open form other than TV or W_TV is taken to be that box.
                                  KUTU = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(F) Not TypeOf F Is TV AndAlso Not TypeOf F Is W_TV)
                                  If KUTU IsNot Nothing Then SAAT.Stop() : KUTU.Close()
                              End Sub
        SAAT.Start()
        T.RbFav1.Checked = True
        Assert.NotNull(KUTU)
        Assert.True(T.RBTumu.Checked)
        Assert.False(T.RbFav1.Checked)
        Assert.True(T.LbxKanallar.Visible)
        Assert.False(T.LbxFav1.Visible)
    End Sub

    <Fact>
    Public Sub LosingFocusHidesBorderAndListAndFocusBringsThemBack()
        Dim T As TV = TVAc(0)
        T.ListeAcikYazi.PerformClick()
        ' Losing focus removes the border and collapses the list while the window stays at bottom
        ' right; activating it restores both.
        OLAY(T, "Deactivate", EventArgs.Empty)
        Assert.Equal(FormBorderStyle.None, T.FormBorderStyle)
        Assert.True(T.SplitContainer1.Panel1Collapsed)
        Assert.Equal(SAGALT(T), T.Location)
        OLAY(T, "Activated", EventArgs.Empty)
        Assert.Equal(FormBorderStyle.Sizable, T.FormBorderStyle)
        Assert.False(T.SplitContainer1.Panel1Collapsed)
        Assert.Equal(SAGALT(T), T.Location)
    End Sub
End Class
