''' <summary>
''' Hands out the program's forms. GetForms().Form1 is the running main form, the same default
''' instance that the other files reach as Form1.
''' </summary>
Friend Module MyServices

    Friend Function GetForms() As My.MyProject.MyForms
        Return My.Forms
    End Function

End Module
