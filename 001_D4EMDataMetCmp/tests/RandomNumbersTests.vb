Imports D4EM.Data.MetCmp
Imports Xunit

Public Class RandomNumbersTests
    ''' <summary>
    ''' The Lehmer modulus 2^31 - 1; each expected uniform draw below is a state divided by it.
    ''' </summary>
    Private Const M As Double = 2147483647.0

    <Fact>
    Public Sub UniformFollowsTheLehmerSequenceFromTheSeed()
        Dim uniform As New UniformDistribution(1)
        ' The first draw is already in PreviousValue after construction, before any Generate;
        ' 282475249 is 16807 squared.
        Assert.Equal(CSng(16807 / M), uniform.PreviousValue, 6)
        Assert.Equal(CSng(282475249 / M), uniform.Generate(), 6)
        Assert.Equal(CSng(1622650073 / M), uniform.Generate(), 6)
    End Sub

    ' Seed 1 draws u = 16807 / m first (below the peak); seed 100000 draws u = 1680700000 / m
    ' (above the peak for a symmetric triangle).
    <Theory>
    <InlineData(1, 0.0F, 0.5F, 1.0F, "below")>
    <InlineData(100000, 0.0F, 0.5F, 1.0F, "above")>
    <InlineData(1, 0.0F, 0.1F, 0.5F, "normalised")>
    Public Sub TriangularInvertsTheSideOfThePeakAndMapsTheMeanOntoT2(ByVal seed As Integer, ByVal t1 As Single, ByVal t2 As Single, ByVal t3 As Single, ByVal which As String)
        ' Seed 1 gives u ≈ 7.83e-6, so "below" expects sqrt(3.91e-6) ≈ 0.00198; the last case
        ' scales by T2 over the mean (0 + 0.1 + 0.5) / 3 = 0.2.
        Dim u As Double = New UniformDistribution(seed).PreviousValue
        Dim expected As Double
        Select Case which
            Case "below" : expected = Math.Sqrt(u * 0.5 * 1.0)
            Case "above" : expected = 1.0 - Math.Sqrt(0.5 * 1.0 * (1.0 - u))
            Case Else : expected = Math.Sqrt(u * 0.1 * 0.5) * 0.1 / 0.2
        End Select
        Assert.Equal(expected, CDbl(New TriangularDistribution(seed).Generate(t1, t2, t3)), 5)
    End Sub

    <Fact>
    Public Sub TriangularClampsIntoTheOpenUnitInterval()
        ' The test expects a result above 1 to come back as 0.99 and one below 0 as 0.001, not as
        ' 1 and 0.
        Assert.Equal(0.99F, New TriangularDistribution(100000).Generate(0.5F, 1.0F, 2.0F))
        Assert.Equal(0.001F, New TriangularDistribution(1).Generate(-2.0F, -1.0F, 0.0F))
    End Sub
End Class
