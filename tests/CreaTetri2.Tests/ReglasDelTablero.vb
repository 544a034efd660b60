''' <summary>
''' Checks board rules. PiezaM must return the right number of values for each piece number and
''' rotation. On a Lineas board, separated full rows must clear and the row between them must drop.
''' Walls must stop a moving piece, and the floor must lock it with its shape unchanged.
''' </summary>
Public Class ReglasDelTablero
    <Fact>
    Sub PiezaMDaTresCeldasMasLaDelCentroSalvoLaPieza10YLasDeCinco()
        ' Pieces 1 to 9 give 6 values in every rotation, piece 10 gives 4, and 11 to 14 give 8.
        ' Piece numbers 0 and 15, and rotation 5, give a single value.
        For n As Short = 1 To 14
            For r As Byte = 1 To 4
                Assert.Equal(If(n = 10, 4, If(n >= 11, 8, 6)), PiezaM(n, r).Length)
            Next
        Next
        Assert.Equal(1, PiezaM(0, 1).Length)
        Assert.Equal(1, PiezaM(15, 1).Length)
        Assert.Equal(1, PiezaM(2, 5).Length)
        ' The square and the cross look the same in any rotation.
        Assert.Equal(PiezaM(4, 1), PiezaM(4, 7))
        Assert.Equal(PiezaM(11, 2), PiezaM(11, 9))
    End Sub

    <Fact>
    Sub LasLineasLlenasSeparadasSeBorranYLaFilaEntreEllasBaja()
        EnHilo(Sub()
                   Jugar(Function(f1) f1.MnuJuegosLineas,
                         Sub(b)
                             ' FILA - 3 and FILA - 1 are full, with one cell at FILA - 2 between
                             ' them. Two lines score 4, and each lone cell drops by the number of
                             ' full rows below it: tag 2 drops one row, tag 5 drops two.
                             Vaciar(b, FILA - 3, FILA - 1)
                             Celdas(b)(0, FILA - 2).Tag = 2
                             Celdas(b)(1, FILA - 4).Tag = 5
                             Soltar(b)
                             Assert.Equal("0004", Formularios.Form1.LblPuntos.Text)
                             Assert.Equal("0002", Formularios.Form1.LblLineas.Text)
                             Assert.Equal(2, Celdas(b)(0, FILA - 1).Tag)
                             Assert.Equal(5, Celdas(b)(1, FILA - 2).Tag)
                         End Sub)
               End Sub)
    End Sub

    <Fact>
    Sub LasParedesDetienenLaPiezaYElSueloLaFija()
        EnHilo(Sub()
                   Jugar(Function(f1) f1.MnuJuegosLineas,
                         Sub(b)
                             Dim forma As String = Programa.Forma(Pieza(b))
                             ' COLU presses are more than enough to reach either wall, so the
                             ' piece must stop at column 0, then at COLU - 1, keeping its shape.
                             For i As Integer = 1 To COLU
                                 Tecla(b, Keys.Left)
                             Next
                             Assert.Equal(0, Pieza(b).Min(Function(c) CInt(c.Split(","c)(0))))
                             For i As Integer = 1 To COLU
                                 Tecla(b, Keys.Right)
                             Next
                             Assert.Equal(COLU - 1, Pieza(b).Max(Function(c) CInt(c.Split(","c)(0))))
                             Assert.Equal(forma, Programa.Forma(Pieza(b)))
                             Soltar(b)
                             Dim fijas = Celdas(b).Cast(Of PictureBox).Where(Function(p) p.Tag <> -1)
                             ' The locked cells must reach the last row and keep the shape the
                             ' piece had while falling.
                             Assert.Equal(FILA - 1, fijas.Max(Function(p) p.Top \ (TAM + 1)))
                             Assert.Equal(forma, Programa.Forma(fijas.Select(Function(p) p.Left \ (TAM + 1) & "," & p.Top \ (TAM + 1))))
                         End Sub)
               End Sub)
    End Sub
End Class
