''' <summary>
''' Plays TV channels in a compact window in the bottom-right corner of the screen. The channel and
''' favourites lists are copied from W_TV when the form loads, and the current stream is handed back
''' to W_TV when it closes. AYARLA is where playback starts: it chooses the tvmedia media player or
''' the rtmci Flash control from the stream address, then updates the title, status text and
''' tooltip. Most channel changes set AKTIFKANALNO and a list selection, and the list's
''' SelectedIndexChanged handler then calls AYARLA. When the form loses focus it drops its border
''' and hides the list, and it restores them when it is activated again.
''' </summary>
Public Class TV
    ''' <summary>
    ''' Holds 1 while the channel list panel is shown and 0 while it is hidden; TV_Activated reads
    ''' it to restore the panel.
    ''' </summary>
    Dim LISTEACIK As Integer = 0
    '-----------Form Yüklendiğinde Form Sağ Altde açılsın.   
    Private Sub TV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Anchors the form to the bottom-right of the working area; with a 1920x1040 working area
        ' and a 400x300 form, the location is (1520, 740).
        Me.Location = New Point(My.Computer.Screen.WorkingArea.Width - Me.Width, My.Computer.Screen.WorkingArea.Height - Me.Height)
        rtmci.AllowFullScreen = True
        ' Adding 1 turns the tag into a row of KANALLAR, whose rows start at 1, so a tag of 0
        ' selects channel 1.
        AKTIFKANALNO = W_TV.Label2.Tag + 1
        TOPLAMKANALSAYISI = W_TV.Label1.Tag
        FAV1SAYISI = W_TV.LbxFav1.Items.Count
        SplitContainer1.Panel1Collapsed = True
        Dim I As Integer
        Me.LbxKanallar.Items.Clear()
        Me.LbxFav1.Items.Clear()
        For I = 1 To TOPLAMKANALSAYISI
            Me.LbxKanallar.Items.Add(W_TV.KANALLAR(I, 1))
        Next
        For I = 1 To FAV1SAYISI
            Me.LbxFav1.Items.Add(W_TV.FAV1KANAL(I, 1))
        Next
        ' Changing the selection raises SelectedIndexChanged, which already calls AYARLA before
        ' the explicit call below.
        Me.LbxKanallar.SelectedIndex = AKTIFKANALNO - 1
        AYARLA()
    End Sub
    ''' <summary>
    ''' Set during closing so that PlayStateChange stops restarting playback once the stream has
    ''' been handed back to W_TV.
    ''' </summary>
    Dim KAPANIRKENMIDURUYORTV As Boolean = False
    ''' <summary>
    ''' Hands playback over by copying the volume, URL and channel position into W_TV, so the stream
    ''' carries on there.
    ''' </summary>
    Private Sub TV_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        KAPANIRKENMIDURUYORTV = True
        W_TV.Tag = 1
        W_TV.Show()
        W_TV.AxWindowsMediaPlayer1.settings.volume = Me.tvmedia.settings.volume
        W_TV.AxWindowsMediaPlayer1.URL = tvmedia.URL
        W_TV.TVChannels.SelectedIndex = AKTIFKANALNO - 1
        W_TV.TxtAktifKanalNosu.Text = AKTIFKANALNO
    End Sub
    Private Sub tvmedia_PlayStateChange(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles tvmedia.PlayStateChange
        ' Starts playback as soon as a newly set URL reaches the Ready state, except while the
        ' form is closing.
        If e.newState = WMPLib.WMPPlayState.wmppsReady And KAPANIRKENMIDURUYORTV = False Then
            Me.tvmedia.Ctlcontrols.play()
        End If
    End Sub
    ''' <summary>
    ''' Number of favourites copied from W_TV at load; it bounds the channel numbers that can be
    ''' typed in favourites mode.
    ''' </summary>
    Dim FAV1SAYISI As Integer = 0
    Private Sub AYARLA()
        If Me.RBTumu.Checked = True Then
            TTMMSBilgi.SetToolTip(StatusStrip1, W_TV.KANALLAR(AKTIFKANALNO, 2))
            ' Any address that is not rtmp goes to tvmedia first, and the Flash control is stopped
            ' and emptied so that only one player is visible.
            If Not W_TV.KANALLAR(AKTIFKANALNO, 2).ToLower.StartsWith("rtmp://") Then
                rtmci.Stop()
                rtmci.LoadMovie(0, 0)
                rtmci.Visible = False
                tvmedia.Ctlcontrols.play()
                tvmedia.Visible = True
                Try
                    tvmedia.URL = W_TV.KANALLAR(AKTIFKANALNO, 2)
                Catch ex As Exception
                End Try
            End If
            If W_TV.KANALLAR(AKTIFKANALNO, 2).ToLower.StartsWith("rtmp://") Or (W_TV.KANALLAR(AKTIFKANALNO, 2).ToLower.StartsWith("http://") And W_TV.KANALLAR(AKTIFKANALNO, 2).ToLower.EndsWith(".flv")) Then
                rtmci.Visible = True
                tvmedia.URL = ""
                tvmedia.Ctlcontrols.stop()
                tvmedia.Visible = False
                Try
                    rtmci.LoadMovie(0, "http://fpdownload.adobe.com/strobe/FlashMediaPlayback_101.swf?src=" & W_TV.KANALLAR(AKTIFKANALNO, 2) & "&streamType=live&autoPlay=true")
                Catch ex As Exception
                End Try
            End If
            Me.Text = W_TV.KANALLAR(AKTIFKANALNO, 1) & " seyrediyorsunuz."
            ' Long addresses are cut to fit the status bar: a 60-character address becomes its
            ' first 39 characters plus "...", which is 42 characters. The tooltip still shows the
            ' full address.
            Dim sinir As Integer = 43
            If Len(W_TV.KANALLAR(AKTIFKANALNO, 2)) > sinir Then
                Me.mmsbilgi.Text = Strings.Left(W_TV.KANALLAR(AKTIFKANALNO, 2), sinir - 4) & "..."
            Else
                Me.mmsbilgi.Text = W_TV.KANALLAR(AKTIFKANALNO, 2)
            End If
        End If


        If Me.RbFav1.Checked = True And LbxFav1.SelectedIndex > -1 Then
            ' Favourites are looked up by the favourites list selection, not by AKTIFKANALNO.
            ' Until a favourite is chosen, Sonraki and Önceki leave the window as it is.
            TTMMSBilgi.SetToolTip(StatusStrip1, W_TV.FAV1KANAL(LbxFav1.SelectedIndex + 1, 2))
            ' Uses the same player choice as above, but takes the address from row SelectedIndex+1
            ' of FAV1KANAL.
            If Not W_TV.FAV1KANAL(LbxFav1.SelectedIndex + 1, 2).ToLower.StartsWith("rtmp://") Then
                rtmci.Stop()
                rtmci.LoadMovie(0, 0)
                rtmci.Visible = False
                tvmedia.Ctlcontrols.play()
                tvmedia.Visible = True
                Try
                    tvmedia.URL = W_TV.FAV1KANAL(LbxFav1.SelectedIndex + 1, 2)
                Catch ex As Exception
                End Try
            End If
            If W_TV.FAV1KANAL(LbxFav1.SelectedIndex + 1, 2).ToLower.StartsWith("rtmp://") Or (W_TV.FAV1KANAL(LbxFav1.SelectedIndex + 1, 2).ToLower.StartsWith("http://") And W_TV.FAV1KANAL(LbxFav1.SelectedIndex + 1, 2).ToLower.EndsWith(".flv")) Then
                rtmci.Visible = True
                tvmedia.URL = ""
                tvmedia.Ctlcontrols.stop()
                tvmedia.Visible = False
                Try
                    rtmci.LoadMovie(0, "http://fpdownload.adobe.com/strobe/FlashMediaPlayback_101.swf?src=" & W_TV.FAV1KANAL(LbxFav1.SelectedIndex + 1, 2) & "&streamType=live&autoPlay=true")
                Catch ex As Exception
                End Try
            End If
            Me.Text = W_TV.FAV1KANAL(LbxFav1.SelectedIndex + 1, 1) & " seyrediyorsunuz."
            Dim sinir As Integer = 43
            If Len(W_TV.FAV1KANAL(LbxFav1.SelectedIndex + 1, 2)) > sinir Then
                Me.mmsbilgi.Text = Strings.Left(W_TV.FAV1KANAL(LbxFav1.SelectedIndex + 1, 2), sinir - 4) & "..."
            Else
                Me.mmsbilgi.Text = W_TV.FAV1KANAL(LbxFav1.SelectedIndex + 1, 2)
            End If
        End If

    End Sub
    Private Sub TV_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F10 opens the channel number box; Enter in that box applies the number.
        If e.KeyCode = Keys.F10 Then
            Me.TxtKanalNo.Visible = True
            Me.TxtKanalNo.Focus()
        End If
        ' End stops the whole application at once, so FormClosed does not run and nothing is
        ' handed back to W_TV.
        If e.KeyCode = Keys.Q Then
            End
        End If
    End Sub
    Private Sub TxtKanalNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtKanalNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.RBTumu.Checked = True Then
                ' Val reads leading digits: "abc" gives 0 and is rejected, while "5x" gives 5. On
                ' a rejected number the box stays open so the user can retry.
                If Val(Me.TxtKanalNo.Text) > TOPLAMKANALSAYISI Or Val(Me.TxtKanalNo.Text) < 1 Then
                    Exit Sub
                Else
                    Me.AKTIFKANALNO = Val(Me.TxtKanalNo.Text)
                    Me.LbxKanallar.SelectedIndex = AKTIFKANALNO - 1
                    Me.TxtKanalNo.Visible = False
                    Me.TxtKanalNo.Text = ""
                    AYARLA()
                End If
            End If
            If Me.RbFav1.Checked = True Then
                If Val(Me.TxtKanalNo.Text) > FAV1SAYISI Or Val(Me.TxtKanalNo.Text) < 1 Then
                    Exit Sub
                Else
                    ' In favourites mode the typed number is a position in the favourites list,
                    ' and it is stored in AKTIFKANALNO as well.
                    Me.AKTIFKANALNO = Val(Me.TxtKanalNo.Text)
                    Me.LbxFav1.SelectedIndex = AKTIFKANALNO - 1
                    Me.TxtKanalNo.Visible = False
                    Me.TxtKanalNo.Text = ""
                    AYARLA()
                End If
            End If
        End If
    End Sub
    Private AKTIFKANALNO As Integer
    Private TOPLAMKANALSAYISI As Integer

    Private Sub SonrakiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SonrakiToolStripMenuItem.Click
        ' Wraps around: with 50 channels, Next from 50 goes to 1, and Previous from 1 goes to 50.
        ' Changing the selection then starts playback through SelectedIndexChanged.
        If Me.AKTIFKANALNO + 1 > TOPLAMKANALSAYISI Then
            Me.AKTIFKANALNO = 1
        Else
            Me.AKTIFKANALNO = Me.AKTIFKANALNO + 1
        End If
        LbxKanallar.SelectedIndex = AKTIFKANALNO - 1

    End Sub

    Private Sub ÖncekiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖncekiToolStripMenuItem.Click
        If Me.AKTIFKANALNO - 1 < 1 Then
            Me.AKTIFKANALNO = TOPLAMKANALSAYISI
        Else
            Me.AKTIFKANALNO = Me.AKTIFKANALNO - 1
        End If
        LbxKanallar.SelectedIndex = AKTIFKANALNO - 1

    End Sub

    Private Sub KanalSıraNoGirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KanalSıraNoGirToolStripMenuItem.Click
        Me.TxtKanalNo.Visible = True
        Me.TxtKanalNo.Focus()
    End Sub

    ''' <summary>
    ''' Restores the border and the list state saved in LISTEACIK, then re-anchors the window,
    ''' because changing the border style changes the window's outer size.
    ''' </summary>
    Private Sub TV_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If LISTEACIK = 1 Then
            SplitContainer1.Panel1Collapsed = False
        Else
            SplitContainer1.Panel1Collapsed = True
        End If
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        Me.Location = New Point(My.Computer.Screen.WorkingArea.Width - Me.Width, My.Computer.Screen.WorkingArea.Height - Me.Height)
    End Sub

    Private Sub TV_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        SplitContainer1.Panel1Collapsed = True
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Location = New Point(My.Computer.Screen.WorkingArea.Width - Me.Width, My.Computer.Screen.WorkingArea.Height - Me.Height)
    End Sub

    Private Sub tvmedia_DoubleClickEvent(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_DoubleClickEvent) Handles tvmedia.DoubleClickEvent
        ' While the form is enabled, double-clicking switches the player to full screen.
        tvmedia.fullScreen = Me.Enabled
    End Sub

    Private Sub ListeAcikYazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeAcikYazi.Click
        ' Flips between shown and hidden: 0 becomes 1 and shows the list, while 1 becomes 2, which
        ' is even, so the list is hidden and the value is reset to 0.
        LISTEACIK = LISTEACIK + 1
        If LISTEACIK Mod 2 = 1 Then
            Me.ListeAcikYazi.Text = "Listeyi gizle"
            SplitContainer1.Panel1Collapsed = False
            LISTEACIK = 1
        Else
        End If
        If LISTEACIK Mod 2 = 0 Then
            Me.ListeAcikYazi.Text = "Listeyi göster"
            SplitContainer1.Panel1Collapsed = True
            LISTEACIK = 0
        Else
        End If
    End Sub

    Private Sub LbxKanallar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbxKanallar.SelectedIndexChanged
        ' Converts the zero-based list position to the one-based row of KANALLAR.
        AKTIFKANALNO = (LbxKanallar.SelectedIndex + 1)
        AYARLA()

    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler. Choosing favourites while the list is empty shows a
    ''' message and re-checks RBTumu, which enters this handler again.
    ''' </summary>
    Private Sub RBTumu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBTumu.CheckedChanged, RbFav1.CheckedChanged
        If RBTumu.Checked = True Then
            Me.RbFav1.Checked = False
            Me.LbxFav1.Visible = False
            Me.LbxKanallar.Visible = True
        End If
        If RbFav1.Checked = True Then
            If Me.LbxFav1.Items.Count < 1 Then
                MsgBox("Favori listeniz boş")
                Me.RBTumu.Checked = True
                Exit Sub
            End If
            Me.RBTumu.Checked = False
            Me.LbxKanallar.Visible = False
            Me.LbxFav1.Visible = True
        End If

    End Sub       '' radioButton Tik
    ''' <summary>
    ''' Plays the chosen favourite through the favourites branch of AYARLA.
    ''' </summary>
    Private Sub LbxFav1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbxFav1.SelectedIndexChanged
        AYARLA()
    End Sub
End Class
