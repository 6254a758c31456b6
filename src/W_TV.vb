Public Class W_TV
    ''' <summary>
    ''' Channel tables, rows from 1: column 1 the channel's name, column 2 its link.
    ''' </summary>
    Public KANALLAR(,) As String
    Public FAV1KANAL(,) As String

    Private Sub W_TV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KANALLAR = LISTEYUKLE("kanallar.txt", TVChannels)
        FAV1KANAL = LISTEYUKLE("favoriler.txt", LbxFav1)
        Label1.Tag = TVChannels.Items.Count
        Label1.Text = TVChannels.Items.Count & " kanal"
        TVChannels.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Reads a data file beside the program, one channel a line as name|link, into a table whose
    ''' rows start at 1, and lists the names.
    ''' </summary>
    Private Function LISTEYUKLE(ByVal DOSYA As String, ByVal LISTE As ListBox) As String(,)
        Dim SATIRLAR() As String = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, DOSYA))
        Dim TABLO(SATIRLAR.Length, 2) As String
        LISTE.Items.Clear()
        For I As Integer = 1 To SATIRLAR.Length
            Dim PARCA() As String = SATIRLAR(I - 1).Split("|"c)
            TABLO(I, 1) = PARCA(0)
            TABLO(I, 2) = PARCA(1)
            LISTE.Items.Add(PARCA(0))
        Next
        Return TABLO
    End Function

    Private Sub TVChannels_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TVChannels.SelectedIndexChanged
        Label2.Tag = TVChannels.SelectedIndex
        Label2.Text = KANALLAR(TVChannels.SelectedIndex + 1, 1)
        TxtAktifKanalNosu.Text = TVChannels.SelectedIndex + 1
        AxWindowsMediaPlayer1.URL = KANALLAR(TVChannels.SelectedIndex + 1, 2)
    End Sub

    ' The player reports Ready once it is given a link, and the link then plays.
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        If e.newState = WMPLib.WMPPlayState.wmppsReady Then
            Me.AxWindowsMediaPlayer1.Ctlcontrols.play()
        End If
    End Sub

    ' Opens the small TV window on the active channel. TV shows this window again when it closes.
    Private Sub BtnTV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTV.Click
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        Me.Hide()
        TV.Show()
    End Sub
End Class
