' Stand-in for the Shockwave Flash ActiveX control (AxShockwaveFlashObjects), which needs COM and
' is not on this machine. It plays nothing: it keeps the movie it loaded and shows it as text, so
' that a person sees which link plays where.
Namespace Global.AxShockwaveFlashObjects
    Public Class AxShockwaveFlash
        Inherits Label
        Implements System.ComponentModel.ISupportInitialize

        Public Movie As String = ""
        Public Property OcxState As AxHost.State
        Public Property AllowFullScreen As Boolean

        ' Links hold "&", which a label would take for a mnemonic.
        Public Sub New()
            UseMnemonic = False
        End Sub

        Public Sub LoadMovie(ByVal layer As Integer, ByVal url As String)
            Movie = url
            Me.Text = Movie
        End Sub
        Public Sub [Stop]()
            Movie = ""
            Me.Text = ""
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
