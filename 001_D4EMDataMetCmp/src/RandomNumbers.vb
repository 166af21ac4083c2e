''' <summary>
''' Turns an integer state in pSeed into uniform pseudo-random fractions, and shapes those draws
''' into triangular variates. TriangularDistribution reads PreviousValue before advancing its
''' generator, so the constructor's first Generate call supplies its first draw.
''' </summary>
Public Class UniformDistribution
    Private pSeed As Integer
    Public PreviousValue As Single

    Public Sub New(ByVal aSeed As Integer)
        pSeed = aSeed
        Generate()
    End Sub

    Public Function Generate() As Single
        Const a As Integer = 16807
        Const m As Integer = Integer.MaxValue
        Const q As Integer = 127773 ' m / a
        Const r As Integer = 2836 ' m Mod a
        ' Splitting the state by q and r keeps every product within Integer range while the result
        ' stays congruent to a times the state modulo m.
        Dim hi As Integer = CInt(pSeed / q)
        Dim lo As Integer = pSeed - hi * q
        pSeed = a * lo - r * hi
        If pSeed < 0 Then pSeed += m
        PreviousValue = CSng(pSeed * 0.0000000004656612875)
        Return PreviousValue
    End Function
End Class

Public Class TriangularDistribution
    Private pUniform As UniformDistribution

    Public Sub New(ByVal aSeed As Integer)
        pUniform = New UniformDistribution(aSeed)
    End Sub

    Public Function Generate(ByVal aT1 As Single, ByVal aT2 As Single, ByVal aT3 As Single) As Single
        'Generates a random number from the specified triangular distribution 'Adopted from Soong (1975)
        Dim u As Single = pUniform.PreviousValue
        ' Reading before advancing means each call uses the draw made by the previous call or the
        ' constructor.
        pUniform.Generate()

        Dim lowWidth As Single = aT2 - aT1
        Dim peakHeight As Single = CSng(2.0# / (aT3 - aT1))
        Dim highWidth As Single = aT3 - aT2

        Dim scaled As Single = u / peakHeight
        Dim peakProb As Single = CSng(peakHeight * lowWidth * 0.5)
        Dim disc, root As Single
        ' peakProb is the cumulative probability at the mode; for 0, 0.5, 1 it is 0.5, so u 0.25
        ' gives sqrt(0.125), about 0.354.
        If u <= peakProb Then
            disc = CSng(2.0# * scaled * lowWidth)
            If disc <= 0.0# Then root = 0.0# Else root = CSng(Math.Sqrt(disc))
            Generate = root + aT1
        Else
            disc = CSng(highWidth * highWidth - 2.0# * highWidth * (scaled - 0.5 * lowWidth))
            If disc <= 0.0# Then root = 0.0# Else root = CSng(Math.Sqrt(disc))
            Generate = aT3 - root
        End If

        'Normalize Factor
        ' Maps the mean onto aT2. For 0, 0.5, 1 the mean is 0.5, so the factor is 1.
        Generate = Generate * aT2 / CSng((aT3 + aT2 + aT1) / 3.0)
        ' Clamping keeps every result between 0.001 and 0.99.
        If Generate >= 1.0 Then
            Generate = 0.99
        ElseIf Generate <= 0.0 Then
            Generate = 0.001
        End If
    End Function
End Class
