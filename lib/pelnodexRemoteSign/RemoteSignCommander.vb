' pelnodexRemoteSign: web signing of a consent form. The clinic's screen (the consent grid) is shared with the
' signer's page of the web-sign service, which signs on request and sends the signature back.
Imports System.Drawing
Imports System.Windows.Forms
Imports SignPad

Namespace pelnodexRemoteSign.[Lib]
    Public Class RemoteSignCommander
        ''' <summary>The signer's page joined (True) or left (False) the room.</summary>
        Public Event OnJoinRoomStateChanged(join As Boolean)
        ''' <summary>The signer signed; the image has a transparent background.</summary>
        Public Event OnSigned(img As Image)

        Private _page As SignPadForm
        Private _view As Control
        Private _signNow As Boolean

        ''' <summary>
        ''' Opens the signing room for owner and shares view (the consent grid) once the signer joins;
        ''' signNow asks for the signature as soon as the signer is in.
        ''' </summary>
        Public Sub Show(owner As Form, view As Control, signNow As Boolean)
            _view = view
            _signNow = signNow
            If _page Is Nothing Then
                _page = New SignPadForm(True)
                AddHandler _page.JoinStateChanged, AddressOf PageJoinStateChanged
                AddHandler _page.Signed, Sub(img) RaiseEvent OnSigned(img)
                AddHandler owner.FormClosed, Sub(s, e) CloseRemoteForm()
            End If
            _page.Show()
        End Sub

        Private Sub PageJoinStateChanged(join As Boolean)
            If Not join Then _page = Nothing
            RaiseEvent OnJoinRoomStateChanged(join)
            If join AndAlso _signNow Then RequestSign()
        End Sub

        ''' <summary>Closes the room and the signer's page.</summary>
        Public Sub CloseRemoteForm()
            _page?.Close()
        End Sub

        ''' <summary>Sends the current look of the shared view to the signer's page.</summary>
        Public Sub StartSharing()
            If _page Is Nothing OrElse _view Is Nothing Then Return
            Dim shot As New Bitmap(Math.Max(_view.Width, 1), Math.Max(_view.Height, 1))
            _view.DrawToBitmap(shot, New Rectangle(Point.Empty, shot.Size))
            _page.ShowScreen(shot)
        End Sub

        ''' <summary>Puts the signer's page on hold: no screen, no signing.</summary>
        Public Sub WithHold()
            If _page Is Nothing Then Return
            _page.ShowScreen(Nothing)
            _page.SignEnabled = False
        End Sub

        ''' <summary>Asks the signer to sign the form now showing.</summary>
        Public Sub RequestSign()
            If _page Is Nothing Then Return
            StartSharing()
            _page.SignEnabled = True
            _page.Activate()
        End Sub
    End Class
End Namespace
