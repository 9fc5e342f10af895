''' <summary>
''' Fixed names of the program.
''' </summary>
Public Module ConfigConstants

    ''' <summary>The program's name that the update check posts.</summary>
    Public ReadOnly Property ProgramName() As String
        Get
            Return GetType(ConfigConstants).Assembly.GetName().Name
        End Get
    End Property

End Module
