' The forms share one X display and My.Forms' default instances: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the program's windows as a user does: W_TV, the main form, then TV with its button.
''' Each test closes every form it opened.
''' </summary>
Public MustInherit Class Pencereler
    Implements IDisposable

    ' The shipped Müzik channel's link, longer than the status strip shows.
    Protected Const MUZIK As String = "http://localhost:8080/yayin/muzik/canli/yuksek-kalite/akis.asf"

    Protected Function AnaPencere() As W_TV
        Dim W As W_TV = My.MyProject.Forms.W_TV
        W.Show()
        Return W
    End Function

    Protected Function TVAc(ByVal KANAL As Integer) As TV
        Dim W As W_TV = AnaPencere()
        W.TVChannels.SelectedIndex = KANAL
        W.BtnTV.PerformClick()
        Return Application.OpenForms.OfType(Of TV)().Single()
    End Function

    ''' <summary>Raises a control's event through its protected On… method, as Windows Forms does.</summary>
    Protected Sub OLAY(ByVal KONTROL As Control, ByVal AD As String, ByVal e As EventArgs)
        KONTROL.GetType().GetMethod("On" & AD, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(KONTROL, {e})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
            F.Dispose()
        Next
    End Sub
End Class
