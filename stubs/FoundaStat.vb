' Stand-in for the FoundaStat statistics library and Stats.RegressInfo.
Namespace Global.FoundaStat

    ''' <summary>The library's main control, placed hidden on frmStatistic; nothing calls it.</summary>
    Public Class FoundaStatFreeMainWin
        Inherits System.Windows.Forms.UserControl
    End Class

    ''' <summary>
    ''' Descriptive statistics of a sample. As in a spreadsheet's descriptive statistics (the labels
    ''' frmStatistic shows): sample variance and standard deviation (n - 1), adjusted skewness and
    ''' excess kurtosis. Values that need more data than there is come out as NaN or infinity.
    ''' </summary>
    Public Class Descriptive
        Private mdblValues() As Double

        Public Property Result As New DescriptiveResult

        Public Sub New(ByVal values() As Double)
            mdblValues = values
        End Sub

        Public Sub Analyze()
            Dim n As Double = mdblValues.Length
            Dim sorted() As Double = CType(mdblValues.Clone(), Double())
            Array.Sort(sorted)
            With Result
                .Count = mdblValues.Length
                .Min = Double.NaN
                .Max = Double.NaN
                .Median = Double.NaN
                If .Count > 0 Then
                    .Min = sorted(0)
                    .Max = sorted(.Count - 1)
                    .Median = (sorted((.Count - 1) \ 2) + sorted(.Count \ 2)) / 2
                End If
                .Range = .Max - .Min
                .Sum = 0
                For Each v As Double In mdblValues
                    .Sum += v
                Next
                .Mean = .Sum / n
                Dim m2, m3, m4 As Double
                For Each v As Double In mdblValues
                    Dim dev As Double = v - .Mean
                    m2 += dev * dev
                    m3 += dev * dev * dev
                    m4 += dev * dev * dev * dev
                Next
                .Variance = m2 / (n - 1)
                .StdDev = Math.Sqrt(.Variance)
                Dim s As Double = .StdDev
                .Skewness = n / ((n - 1) * (n - 2)) * m3 / s ^ 3
                .Kurtosis = n * (n + 1) / ((n - 1) * (n - 2) * (n - 3)) * m4 / s ^ 4 _
                            - 3 * (n - 1) ^ 2 / ((n - 2) * (n - 3))
            End With
        End Sub
    End Class

    Public Class DescriptiveResult
        Public Count As Integer
        Public Min As Double
        Public Max As Double
        Public Range As Double
        Public Sum As Double
        Public Mean As Double
        Public Median As Double
        Public Variance As Double
        Public StdDev As Double
        Public Skewness As Double
        Public Kurtosis As Double
    End Class

End Namespace

Namespace Global.Stats

    ''' <summary>Least-squares straight line y = regYInt + regSlope * x with Pearson's r.</summary>
    Public Class RegressInfo
        Public regSlope As Double
        Public regYInt As Double
        Public PearsonsR As Double
        ''' <summary>Residual standard error: sqrt(sum of squared residuals / (n - 2)).</summary>
        Public ResidualErr As Double

        ''' <summary>
        ''' Fits y on x over the first y.Length pairs. order is the polynomial degree; the program
        ''' asks only for 1, a straight line.
        ''' </summary>
        Public Shared Function Regression(ByVal order As Integer, ByVal x() As Double, ByVal y() As Double) As RegressInfo
            Dim info As New RegressInfo
            Dim n As Integer = y.Length
            Dim sx, sy, sxx, syy, sxy As Double
            For i As Integer = 0 To n - 1
                sx += x(i)
                sy += y(i)
                sxx += x(i) * x(i)
                syy += y(i) * y(i)
                sxy += x(i) * y(i)
            Next
            Dim ssx As Double = sxx - sx * sx / n
            Dim ssy As Double = syy - sy * sy / n
            Dim spxy As Double = sxy - sx * sy / n
            info.regSlope = spxy / ssx
            info.regYInt = (sy - info.regSlope * sx) / n
            info.PearsonsR = spxy / Math.Sqrt(ssx * ssy)
            Dim sse As Double
            For i As Integer = 0 To n - 1
                Dim r As Double = y(i) - (info.regYInt + info.regSlope * x(i))
                sse += r * r
            Next
            info.ResidualErr = Math.Sqrt(sse / (n - 2))
            Return info
        End Function
    End Class

End Namespace
