Imports System.Drawing

' The points of polygon must be in counterclockwise order.

Module Module_points_inside_polygon

    ''' <summary>
    ''' Returns the winding number, where 0 means outside. Edges run only from vertex j to j+1, so
    ''' the last vertex must repeat the first to close the polygon. polydatay must be at least as
    ''' long as polydatax.
    ''' </summary>
    Function wn_PnPoly(ByVal xydatapoint As PointF, ByVal polydatax() As Double, ByVal polydatay() As Double)
        Dim wn As Integer = 0
        Dim j As Integer
        Dim V0 As New PointF
        Dim V1 As New PointF

        For j = 0 To polydatax.Length - 2
            V0.X = polydatax(j)
            V0.Y = polydatay(j)
            V1.X = polydatax(j + 1)
            V1.Y = polydatay(j + 1)

            ' Half-open test (<= below, > above) counts a vertex lying exactly at P.y only once.
            If V0.Y <= xydatapoint.Y Then  ' start y <= P.y
                If V1.Y > xydatapoint.Y Then      ' an upward crossing
                    If isLeft(V0, V1, xydatapoint) > 0 Then  ' P left of  edge
                        wn += 1            ' have  a valid up intersect
                    End If
                End If
            Else                        ' start y > P.y (no test needed)
                If V1.Y <= xydatapoint.Y Then    ' a downward crossing
                    If isLeft(V0, V1, xydatapoint) < 0 Then  ' P right of  edge
                        wn -= 1            ' have  a valid down intersect
                    End If
                End If
            End If
        Next
        wn_PnPoly = wn
    End Function

    'isLeft(): tests if a point is Left|On|Right of an infinite line.
    Function isLeft(ByVal P0 As PointF, ByVal P1 As PointF, ByVal P2 As PointF)
        ' Cross product: positive when P2 is left of P0->P1, negative when it is right, zero when
        ' it is on the line. For example, P0=(0,0), P1=(1,0), P2=(0,1) gives 1.
        isLeft = (P1.X - P0.X) * (P2.Y - P0.Y) - (P2.X - P0.X) * (P1.Y - P0.Y)
    End Function

End Module
