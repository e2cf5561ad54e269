''' <summary>
''' The company connection string and registration number of this run, set by the start from
''' the command line.
''' </summary>
Module MailModule
    Public ConnectionString As String
    Public RegistrationNo As String
End Module
