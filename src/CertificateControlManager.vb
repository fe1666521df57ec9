' Manages a single lazily created UserCertificateList shown on a parent form, plus an
' IsDropDownOpened flag that a 100 ms timer clears. LoadCertificateList builds or reuses the
' control, copies record fields into it and runs its search. The control's OnHide event,
' LoadByMouseEnter and StartTick all start the timer, and its first tick resets the flag.
' SetDropDownOpened stops that timer and sets the flag after a short await. As a result, whichever
' of the timer tick and the delayed setter runs last decides the flag.
Imports System.Windows.Forms
Imports pelnodexControls
Imports pelnodexVarSetup
Imports pelnodexCalculateStructure.clsCalculateStructure

Public Class CertificateControlManager
    ''' <summary>
    ''' Set by SetDropDownOpened and SetDelayedDropDownOpened, and cleared by the timer tick.
    ''' LoadByMouseEnter reopens the list only while it is True.
    ''' </summary>
    Private _isDropDownOpened As Boolean = False
    Private _certificateListControl As UserCertificateList
    Private _certificateTimer As Timer

    Public ReadOnly Property IsDropDownOpened As Boolean
        Get
            Return _isDropDownOpened
        End Get
    End Property

    Public Sub New()
        ' With 100 ms, a started timer clears the flag about 100 ms later unless SetDropDownOpened
        ' stops it first.
        _certificateTimer = New System.Windows.Forms.Timer() With {.Interval = 100}
        AddHandler _certificateTimer.Tick, AddressOf CertificateTimerCloseTick
    End Sub

    Private Sub HandleHideCertificateControl(sender As Object, e As EventArgs)
        _certificateTimer.Start()
    End Sub

    ''' <summary>
    ''' Stopping here makes the timer a one-shot, so the flag is cleared once per Start.
    ''' </summary>
    Private Sub CertificateTimerCloseTick(sender As Object, e As EventArgs)
        _isDropDownOpened = False
        _certificateTimer.Stop()
    End Sub

    Private Sub HideCertificateList()
        If _certificateListControl IsNot Nothing Then
            _certificateListControl.Visible = False
        End If
    End Sub

    Public Sub LoadCertificateList(parentForm As Form, jr As jrRecord, mUsrR As clsVarSetup.userRecord, JS() As jsRecord)
        ' Captured before creation so the control is added to a form only on the first call. Later
        ' calls reuse that first form even if a different one is passed.
        Dim hasControl As Boolean = (Not _certificateListControl Is Nothing)

        If Not hasControl Then
            _certificateListControl = New UserCertificateList()
            ' Subscribed only when the control is created, so repeated loads never stack handlers.
            AddHandler _certificateListControl.OnHide, AddressOf HandleHideCertificateControl
        End If

        ' Fields are copied on every call, so a reused control always searches with the latest
        ' record.
        _certificateListControl.CerUsrR = mUsrR
        _certificateListControl.Chart = jr.Chart
        _certificateListControl.Jinchal = jr.Jinchal
        _certificateListControl.Yuhyung = jr.Yuhyung
        _certificateListControl.Ymd = jr.Ymd
        _certificateListControl.js = JS
        _certificateListControl.Visible = True

        If Not hasControl Then
            parentForm.Controls.Add(_certificateListControl)
        End If

        ' Focus and BringToFront run before SearchList, so the control is on top when the search
        ' runs.
        _certificateListControl.Focus()
        _certificateListControl.BringToFront()
        _certificateListControl.SearchList()
    End Sub

    Public Sub LoadByMouseEnter(parentForm As Form, jr As jrRecord, mUsrR As clsVarSetup.userRecord, js() As jsRecord)
        ' The list reopens on hover only while the drop-down flag is set.
        If Not _isDropDownOpened Then
            Return
        End If

        If _certificateListControl IsNot Nothing AndAlso _certificateListControl.Visible Then
            Return
        End If

        ' Started before loading, so the flag still clears about 100 ms after this hover.
        _certificateTimer.Start()
        LoadCertificateList(parentForm, jr, mUsrR, js)
    End Sub

    Public Sub StartTick()
        _certificateTimer.Start()
    End Sub

    Public Sub StopTickAndHide()
        ' Hides the list now. Because SetDropDownOpened awaits first, the timer stops and the flag
        ' becomes True only afterwards.
        SetDropDownOpened(True)
        HideCertificateList()
    End Sub

    Public Sub Dispose()
        If _certificateTimer IsNot Nothing Then
            ' Handlers are removed before disposing so no later tick or OnHide reaches this
            ' instance.
            RemoveHandler _certificateTimer.Tick, AddressOf CertificateTimerCloseTick
            _certificateTimer.Dispose()
            _certificateTimer = Nothing
        End If

        If _certificateListControl IsNot Nothing Then
            RemoveHandler _certificateListControl.OnHide, AddressOf HandleHideCertificateControl
            _certificateListControl.Dispose()
            _certificateListControl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' As an Async Sub, its caller cannot wait for it. The stop and assignment run after the 1 ms
    ''' await, once the caller has returned.
    ''' </summary>
    Public Async Sub SetDropDownOpened(opened As Boolean)
        Await Threading.Tasks.Task.Delay(1)

        _certificateTimer.Stop()
        _isDropDownOpened = opened
    End Sub

    ''' <summary>
    ''' Unlike SetDropDownOpened this leaves the timer running, so a pending tick can still clear
    ''' the flag after this sets it.
    ''' </summary>
    Public Async Sub SetDelayedDropDownOpened(opened As Boolean, Optional ms As Integer = 100)
        Await Threading.Tasks.Task.Delay(ms)

        _isDropDownOpened = opened
    End Sub
End Class
