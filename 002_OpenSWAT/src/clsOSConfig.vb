''' <summary>
''' The part's global project settings. The program that opens the dialogs sets the project
''' database's path on it first.
''' </summary>
Public Module modGlobals
    Public g_OSCfg As New clsOSConfig
End Module

Public Class clsOSConfig
    ''' <summary>The path of the project database, a SQLite file.</summary>
    Public Property PrjDatabasePath As String

    ''' <summary>Set once HRUs have been defined in the project database.</summary>
    Public Property HruDefKey As Boolean

    Public Function prjConnectionString() As String
        Return "Data Source=" & PrjDatabasePath
    End Function
End Class
