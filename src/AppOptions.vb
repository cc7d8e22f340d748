''' <summary>
''' Program-wide options.
''' </summary>
Public Class AppOptions

    ''' <summary>
    ''' The licence check: unregistered copies list at most five files. Nothing in the program
    ''' registers it, so it stays False.
    ''' </summary>
    Public Shared ReadOnly Property IsActivated As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The help link, a user setting of the project.
    ''' </summary>
    Public Shared ReadOnly Property HelpUrl As String
        Get
            Return My.Settings.HelpUrl
        End Get
    End Property

End Class
