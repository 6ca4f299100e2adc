Namespace My

    ''' <summary>
    ''' Gives My.Settings, the one shared instance of MySettings.
    ''' </summary>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.program3.My.MySettings
            Get
                Return Global.program3.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
