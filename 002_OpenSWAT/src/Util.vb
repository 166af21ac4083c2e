Public Module Util
    ''' <summary>
    ''' The percentage of whole that part is, since the HRU thresholds are percentages. For example,
    ''' 25 of 200 gives 12.5.
    ''' </summary>
    Public Function findAvgArea(ByVal whole As Double, ByVal part As Double) As Double
        Return part / whole * 100.0
    End Function
End Module
