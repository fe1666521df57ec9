' Stand-in for DevComponents DotNetBar editors (DateTimeInput and its style holders): called members only.
Namespace DevComponents.Editors

    Public Enum eDateTimePickerFormat
        [Long]
        [Short]
        Time
        Custom
    End Enum
    Public Enum eHorizontalAlignment
        Left
        Center
        Right
    End Enum

    Public Class InputButtonSettings
        Public Property Shortcut As DevComponents.DotNetBar.eShortcut
        Public Property Visible As Boolean
    End Class

End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    Public Class MonthCalendarItem
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        ''' <summary>
        ''' Stored only: the inherited picker always drops down a single month, while the library
        ''' lays out this many months.
        ''' </summary>
        Public Property CalendarDimensions As Size
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date
    End Class

    ''' <summary>Date/time picker; Format takes the library's own enum and maps it onto the WinForms one.</summary>
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize
        Private Shared ReadOnly formats As DateTimePickerFormat() = {DateTimePickerFormat.Long, DateTimePickerFormat.Short, DateTimePickerFormat.Time, DateTimePickerFormat.Custom}

        Public ReadOnly Property MonthCalendar As New MonthCalendarItem
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        ''' <summary>
        ''' Its Visible flag is stored only, because the inherited picker always shows its own
        ''' drop-down button. The library shows or hides its calendar button by this flag.
        ''' </summary>
        Public ReadOnly Property ButtonDropDown As New InputButtonSettings
        Public Property AutoAdvance As Boolean
        Public Property AutoSelectDate As Boolean
        Public Property InputHorizontalAlignment As eHorizontalAlignment
        Public Property IsPopupCalendarOpen As Boolean
        Public Property Style As DevComponents.DotNetBar.eDotNetBarStyle

        Public Sub New()
            MyBase.Format = DateTimePickerFormat.Short
        End Sub

        ''' <summary>Text sets the value from any date text (e.g. "2026-12-15"), as the library's input does.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Dim d As Date
                If Date.TryParse(value, d) Then Me.Value = d
            End Set
        End Property

        Public Shadows Property Format As eDateTimePickerFormat
            Get
                Return CType(Array.IndexOf(formats, MyBase.Format), eDateTimePickerFormat)
            End Get
            Set(value As eDateTimePickerFormat)
                MyBase.Format = formats(value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
