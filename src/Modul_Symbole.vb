''' <summary>
''' Draws small line-art icons onto a Graphics surface. Each routine takes a point (x, y) in
''' unscaled units, a scale factor f and a pen, and multiplies every coordinate by f, so the same
''' shape renders at any zoom. The results are stored in Short variables or passed as Single.
''' </summary>
Module Modul_Symbole
    ''' <summary>
    ''' Light symbol: a circle of radius 2 around the point plus rays from radius 2 to 4 every 45
    ''' degrees; the loop includes 360, so the 0-degree ray is drawn twice.
    ''' </summary>
    Sub Lichtsymbol(ByVal graph As Graphics, ByVal x As Short, ByVal y As Short, ByVal f As Single, ByVal mypen As Pen)
        Dim i, j As Short
        graph.DrawEllipse(mypen, f * (x - 2), f * (y - 2), f * 4, f * 4)
        For i = 0 To 360 Step 45
            j = f * Math.Cos(i / 360 * 2 * Math.PI) * 2 + f * x
            Dim l As Short = f * Math.Sin(i / 360 * 2 * Math.PI) * 2 + f * y
            Dim k As Short = f * Math.Cos(i / 360 * 2 * Math.PI) * 4 + f * x
            Dim m As Short = f * Math.Sin(i / 360 * 2 * Math.PI) * 4 + f * y
            graph.DrawLine(mypen, j, l, k, m)
        Next
    End Sub

    Sub Schluesselsymbol(ByVal graph As Graphics, ByVal x As Short, ByVal y As Short, ByVal f As Single, ByVal mypen As Pen)
        graph.DrawEllipse(mypen, f * (x - 4), f * (y - 2), f * 4, f * 4)
        graph.DrawLine(mypen, f * x, f * y, f * (x + 4), f * y)
        graph.DrawLine(mypen, f * (x + 2), f * (y + 1), f * (x + 4), f * (y + 1))
    End Sub

    ''' <summary>
    ''' Speaker: a trapezoid body whose wide edge lies at x, with three fanned sound lines from x+1
    ''' to x+3.
    ''' </summary>
    Sub Lautsprechersymbol(ByVal graph As Graphics, ByVal x As Short, ByVal y As Short, ByVal f As Single, ByVal mypen As Pen)
        graph.DrawLine(mypen, f * (x - 3), (y - 1) * f, f * (x - 3), f * (y + 1))
        graph.DrawLine(mypen, f * x, (y - 3) * f, f * x, f * (y + 3))
        graph.DrawLine(mypen, f * (x - 3), (y - 1) * f, f * x, f * (y - 3))
        graph.DrawLine(mypen, f * (x - 3), (y + 1) * f, f * x, f * (y + 3))
        graph.DrawLine(mypen, f * (x + 1), (y) * f, f * (x + 3), f * y)
        graph.DrawLine(mypen, f * (x + 1), (y - 1) * f, f * (x + 3), f * (y - 2))
        graph.DrawLine(mypen, f * (x + 1), (y + 1) * f, f * (x + 3), f * (y + 2))

    End Sub

End Module
