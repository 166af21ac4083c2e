Imports OpenSWAT

Module Program
    ' Does the part of the program that opens the HRU dialog: sets the project database and shows
    ' the dialog until it hides.
    Function Main(ByVal args() As String) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: example.exe project.db")
            Return 1
        End If
        g_OSCfg.PrjDatabasePath = args(0)
        Using dialog As New frmHRUs()
            dialog.ShowDialog()
        End Using
        Console.WriteLine("HRUs defined: " & g_OSCfg.HruDefKey)
        Return 0
    End Function
End Module
