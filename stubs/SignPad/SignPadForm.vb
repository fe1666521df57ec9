' Stand-in for the signature devices: the sign tablet (서명패드) and the signer's page of the web-sign service (원격 서명).
' A window where the signer draws with the mouse; the drawing comes back as an image (transparent background, black ink).
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace SignPad
    Public Class SignPadForm
        Inherits Form

        ''' <summary>Web-sign mode: the signer pressed 확인 on a drawn signature.</summary>
        Public Event Signed(img As Image)
        ''' <summary>Web-sign mode: the signer's page is open (True) or was closed (False).</summary>
        Public Event JoinStateChanged(join As Boolean)

        Private ReadOnly _screen As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom, .BackColor = Color.WhiteSmoke}
        Private ReadOnly _pad As New Panel With {.Dock = DockStyle.Bottom, .Height = 170, .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
        Private ReadOnly _ok As New Button With {.Text = "확인", .Width = 80}
        Private ReadOnly _clear As New Button With {.Text = "지우기", .Width = 80}
        Private ReadOnly _cancel As New Button With {.Text = "취소", .Width = 80}
        Private ReadOnly _remote As Boolean
        Private _ink As Bitmap
        Private _drawn As Boolean
        Private _last As Point?

        ''' <summary>remote: the web-sign page (shows the shared screen, signs only when asked); else the tablet.</summary>
        Public Sub New(remote As Boolean)
            _remote = remote
            Text = If(remote, "원격 서명 (서명자 화면)", "서명패드")
            ClientSize = New Size(460, If(remote, 560, 206))
            StartPosition = FormStartPosition.CenterScreen
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
            buttons.Controls.AddRange({_cancel, _ok, _clear})
            If remote Then Controls.Add(_screen) Else _cancel.DialogResult = DialogResult.Cancel
            Controls.Add(_pad)
            Controls.Add(buttons)
            _ink = New Bitmap(460, 170, Imaging.PixelFormat.Format32bppArgb)
            SignEnabled = Not remote
            AddHandler _pad.MouseDown, Sub(s, e) If SignEnabled AndAlso e.Button = MouseButtons.Left Then _last = e.Location
            AddHandler _pad.MouseUp, Sub(s, e) _last = Nothing
            AddHandler _pad.MouseMove, AddressOf PadMouseMove
            AddHandler _pad.Paint, Sub(s, e) e.Graphics.DrawImageUnscaled(_ink, 0, 0)
            AddHandler _clear.Click, Sub(s, e) ClearInk()
            AddHandler _ok.Click, AddressOf OkClick
            AddHandler _cancel.Click, Sub(s, e) If _remote Then Close()
            AddHandler Shown, Sub(s, e) RaiseEvent JoinStateChanged(True)
            AddHandler FormClosed, Sub(s, e) RaiseEvent JoinStateChanged(False)
        End Sub

        ''' <summary>Whether the pad takes ink; the web-sign page waits until the clinic asks for a signature.</summary>
        Public Property SignEnabled As Boolean
            Get
                Return _pad.Enabled
            End Get
            Set(value As Boolean)
                _pad.Enabled = value : _ok.Enabled = value : _clear.Enabled = value
                _pad.BackColor = If(value, Color.White, Color.Gainsboro)
            End Set
        End Property

        ''' <summary>Web-sign mode: the clinic's shared screen, or Nothing while sharing is on hold.</summary>
        Public Sub ShowScreen(img As Image)
            Dim old = _screen.Image
            _screen.Image = img
            old?.Dispose()
        End Sub

        Public Sub ClearInk()
            Using g = Graphics.FromImage(_ink)
                g.Clear(Color.Transparent)
            End Using
            _drawn = False
            _pad.Invalidate()
        End Sub

        Private Sub PadMouseMove(sender As Object, e As MouseEventArgs)
            If _last Is Nothing Then Return
            Using g = Graphics.FromImage(_ink), pen As New Pen(Color.Black, 3) With {.StartCap = LineCap.Round, .EndCap = LineCap.Round}
                g.SmoothingMode = SmoothingMode.AntiAlias
                g.DrawLine(pen, _last.Value, e.Location)
            End Using
            _last = e.Location
            _drawn = True
            _pad.Invalidate()
        End Sub

        Private Sub OkClick(sender As Object, e As EventArgs)
            If Not _drawn Then
                MessageBox.Show(Me, "서명을 해 주세요.", Text)
                Return
            End If
            If _remote Then
                Dim img As Image = New Bitmap(_ink)
                ClearInk()
                SignEnabled = False
                RaiseEvent Signed(img)
            Else
                DialogResult = DialogResult.OK
            End If
        End Sub

        ''' <summary>Tablet mode: asks for a signature; the drawing, or Nothing when cancelled.</summary>
        Public Shared Function AskSign(Optional owner As IWin32Window = Nothing) As Bitmap
            Using f As New SignPadForm(False)
                If f.ShowDialog(owner) <> DialogResult.OK Then Return Nothing
                Return New Bitmap(f._ink)
            End Using
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _ink?.Dispose() : _screen.Image?.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
