Imports D4EM.Data.MetCmp

Module Program
    ' Prints count uniform draws from the seed on, then count triangular draws from the triangle T1, T2, T3.
    Function Main(ByVal args() As String) As Integer
        If args.Length < 5 Then
            Console.Error.WriteLine("usage: example.exe seed count T1 T2 T3")
            Return 1
        End If
        Dim seed As Integer = Integer.Parse(args(0))
        Dim count As Integer = Integer.Parse(args(1))
        Dim uniform As New UniformDistribution(seed)
        For i As Integer = 1 To count
            Console.WriteLine(uniform.PreviousValue)
            uniform.Generate()
        Next
        Dim triangular As New TriangularDistribution(seed)
        For i As Integer = 1 To count
            Console.WriteLine(triangular.Generate(Single.Parse(args(2)), Single.Parse(args(3)), Single.Parse(args(4))))
        Next
        Return 0
    End Function
End Module
