' Stand-in for the CPUFramework library: where the login box keeps the connection string.
Public Module mdSQLUtility
    ''' <summary>Set by frmCPULogin once a login succeeds; the business objects connect with it.</summary>
    Public Property ConnectionString As String
End Module
