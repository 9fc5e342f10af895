''' <summary>
''' The registered state of this copy. Only a key that the licence server accepts sets it
''' (AppRegistry's activation); until then the trial limits stay in force.
''' </summary>
Public Module DebugFlags

    Public IsRegistered As Boolean = False

    ''' <summary>The registered user's id that ReportScore posts; 0 for an unregistered copy.</summary>
    Public UserId As Integer = 0

End Module
