' Sums the trapezoids over points 0 to count+1, so both arrays need count+2 elements. The total is
' returned as an absolute value.
Imports System.Math
Module calculate_area

    Public Function area_calculation(ByVal x() As Double, ByVal y() As Double, ByVal count As Integer)
        Dim area As Double = 0

        For i = 0 To count
            area = area + (0.5 * (x(i + 1) - x(i)) * (y(i + 1) + y(i)))
        Next i

        area = Abs(area)

        Return area

    End Function

End Module
