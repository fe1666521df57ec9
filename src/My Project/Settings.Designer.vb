Namespace My
    ''' <summary>
    ''' The reception window's user settings: DgChoiceJin, the consulting rooms whose waiting sheets are shown
    ''' (Nothing until chosen: every room).
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        <Global.System.Configuration.UserScopedSetting()>
        Public Property DgChoiceJin() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("DgChoiceJin"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(value As Global.System.Collections.Specialized.StringCollection)
                Me("DgChoiceJin") = value
            End Set
        End Property
    End Class
End Namespace
