' Stand-in for the Windows Media Player ActiveX control (AxWMPLib / WMPLib), which needs COM and
' is not on this machine. It plays nothing: it keeps the link it is given and whether it plays,
' and shows both as text so that a person sees which link plays where.
Namespace Global.WMPLib
    Public Enum WMPPlayState
        wmppsReady = 10
    End Enum
End Namespace

Namespace Global.AxWMPLib
    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer
        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Class _WMPOCXEvents_DoubleClickEvent
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits Label
        Implements System.ComponentModel.ISupportInitialize

        Public Event PlayStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)
        Public Event DoubleClickEvent(ByVal sender As Object, ByVal e As _WMPOCXEvents_DoubleClickEvent)

        Private LINK As String = ""
        Public Playing As Boolean
        Public Property OcxState As AxHost.State
        Public Property fullScreen As Boolean
        Public Property volume As Integer = 50

        ' Links hold "&", which a label would take for a mnemonic.
        Public Sub New()
            UseMnemonic = False
        End Sub

        ''' <summary>Given a link, the player reports Ready; it plays once play() is called.</summary>
        Public Property URL As String
            Get
                Return LINK
            End Get
            Set(ByVal value As String)
                LINK = value
                Playing = False
                GOSTER()
                If LINK <> "" Then RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(WMPLib.WMPPlayState.wmppsReady))
            End Set
        End Property

        ' The control's settings and Ctlcontrols objects are the player itself here.
        Public ReadOnly Property settings As AxWindowsMediaPlayer
            Get
                Return Me
            End Get
        End Property
        Public ReadOnly Property Ctlcontrols As AxWindowsMediaPlayer
            Get
                Return Me
            End Get
        End Property

        Public Sub play()
            Playing = LINK <> ""
            GOSTER()
        End Sub
        Public Sub [stop]()
            Playing = False
            GOSTER()
        End Sub

        Private Sub GOSTER()
            Me.Text = LINK & If(Playing, " (oynatılıyor)", " (durdu)")
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DoubleClickEvent(Me, New _WMPOCXEvents_DoubleClickEvent())
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
