''' <summary>
''' Holds shared game settings and a 24-row score table, looks up piece shapes, and moves that table
''' between a binary file and labels on Form1. PiezaM is a pure lookup from a piece number and a
''' rotation to a flat array of small signed integers read in pairs. Callers must check the array's
''' Length, because it can hold 1, 4, 6 or 8 entries. The score table lives in four parallel public
''' arrays indexed 0 to 23. Leer_ArchivoScore fills them from CreaTetri2.dat, Asignar_ArrayEtiquetas
''' shows them in LblPos1 to LblPos24, and Crear_ArchivoScore writes them back, so the reader and
''' the writer must keep the same field order and types.
''' </summary>
Module Module1
    Public MC As Byte
    Public COLU As Integer = 10
    Public FILA As Integer = 23
    Public TAM As Integer = 30
    Public TipJ As Byte = 2
    Public Fondo As Byte = 1
    Public Inc As Short = 0
    Public SoFX As Boolean = True
    Public SoMU As Boolean = True
    Public Music As Short = 0
    ''' <summary>
    ''' Parallel arrays, each with 24 slots (indices 0 to 23). Index i across all four arrays forms
    ''' row i of the score table. Every Ini slot starts as Nothing until it is loaded or assigned.
    ''' </summary>
    Public APuntos(23) As Integer
    Public ALineas(23) As Integer
    ''' <summary>
    ''' Vel is Short, so it is stored in the file as a 2-byte Int16, unlike the 4-byte Int32 fields
    ''' for APuntos and ALineas.
    ''' </summary>
    Public Vel(23) As Short
    Public Ini(23) As String

    ''' <summary>
    ''' Finds a shape by piece number Num and rotation R through a chain of If blocks, each
    ''' returning a fresh array as soon as it matches. Values are read as consecutive pairs: indices
    ''' 0/1, 2/3 and so on. For example, PiezaM(2, 3) returns {1, -1, 0, -1, 0, 1}, which is the
    ''' pairs (1,-1), (0,-1), (0,1).
    ''' </summary>
    Public Function PiezaM(ByVal Num As Short, ByVal R As Byte) As Array
        Dim PC(5) As Integer
        ' Pieces 1 and 8 share one shape, and rotations 1/3 and 2/4 give identical results, so
        ' only two arrays exist here: (0,-2),(0,-1),(0,1) and (-2,0),(-1,0),(1,0). This is the
        ' only shape that uses -2.
        If Num = 1 Or Num = 8 Then
            If R = 1 Or R = 3 Then
                PC(0) = 0 : PC(1) = -2 : PC(2) = 0 : PC(3) = -1 : PC(4) = 0 : PC(5) = 1
                Return PC
            ElseIf R = 2 Or R = 4 Then
                PC(0) = -2 : PC(1) = 0 : PC(2) = -1 : PC(3) = 0 : PC(4) = 1 : PC(5) = 0
                Return PC
            End If
        End If

        If Num = 2 Then
            If R = 1 Then
                PC(0) = 0 : PC(1) = -1 : PC(2) = -1 : PC(3) = 1 : PC(4) = 0 : PC(5) = 1
                Return PC
            ElseIf R = 2 Then
                PC(0) = -1 : PC(1) = -1 : PC(2) = -1 : PC(3) = 0 : PC(4) = 1 : PC(5) = 0
                Return PC
            ElseIf R = 3 Then
                PC(0) = 1 : PC(1) = -1 : PC(2) = 0 : PC(3) = -1 : PC(4) = 0 : PC(5) = 1
                Return PC
            ElseIf R = 4 Then
                PC(0) = -1 : PC(1) = 0 : PC(2) = 1 : PC(3) = 0 : PC(4) = 1 : PC(5) = 1
                Return PC
            End If
        End If

        If Num = 3 Then
            If R = 1 Then
                PC(0) = 0 : PC(1) = -1 : PC(2) = 0 : PC(3) = 1 : PC(4) = 1 : PC(5) = 1
                Return PC
            ElseIf R = 2 Then
                PC(0) = -1 : PC(1) = 0 : PC(2) = 1 : PC(3) = 0 : PC(4) = -1 : PC(5) = 1
                Return PC
            ElseIf R = 3 Then
                PC(0) = -1 : PC(1) = -1 : PC(2) = 0 : PC(3) = -1 : PC(4) = 0 : PC(5) = 1
                Return PC
            ElseIf R = 4 Then
                PC(0) = -1 : PC(1) = 0 : PC(2) = 1 : PC(3) = 0 : PC(4) = 1 : PC(5) = -1
                Return PC
            End If
        End If

        ' Piece 4 ignores R, so it returns the same three pairs for every rotation, including
        ' values outside 1 to 4.
        If Num = 4 Then
            PC(0) = -1 : PC(1) = -1 : PC(2) = 0 : PC(3) = -1 : PC(4) = -1 : PC(5) = 0
            Return PC
        ElseIf Num = 5 Then
            ' Pieces 5 and 7 alternate between two arrays: odd rotations share one array and even
            ' rotations share the other.
            If R = 1 Or R = 3 Then
                PC(0) = 1 : PC(1) = -1 : PC(2) = 0 : PC(3) = -1 : PC(4) = -1 : PC(5) = 0
                Return PC
            ElseIf R = 2 Or R = 4 Then
                PC(0) = -1 : PC(1) = -1 : PC(2) = -1 : PC(3) = 0 : PC(4) = 0 : PC(5) = 1
                Return PC
            End If
        End If

        If Num = 6 Then
            If R = 1 Then
                PC(0) = -1 : PC(1) = 0 : PC(2) = 1 : PC(3) = 0 : PC(4) = 0 : PC(5) = 1
                Return PC
            ElseIf R = 2 Then
                PC(0) = -1 : PC(1) = 0 : PC(2) = 0 : PC(3) = -1 : PC(4) = 0 : PC(5) = 1
                Return PC
            ElseIf R = 3 Then
                PC(0) = -1 : PC(1) = 0 : PC(2) = 0 : PC(3) = -1 : PC(4) = 1 : PC(5) = 0
                Return PC
            ElseIf R = 4 Then
                PC(0) = 0 : PC(1) = -1 : PC(2) = 1 : PC(3) = 0 : PC(4) = 0 : PC(5) = 1
                Return PC
            End If
        End If

        If Num = 7 Then
            If R = 1 Or R = 3 Then
                PC(0) = -1 : PC(1) = 0 : PC(2) = 0 : PC(3) = 1 : PC(4) = 1 : PC(5) = 1
                Return PC
            ElseIf R = 2 Or R = 4 Then
                PC(0) = 0 : PC(1) = -1 : PC(2) = -1 : PC(3) = 0 : PC(4) = -1 : PC(5) = 1
                Return PC
            End If
        End If

        If Num = 9 Then
            If R = 1 Then
                PC(0) = -1 : PC(1) = -1 : PC(2) = -1 : PC(3) = 0 : PC(4) = 0 : PC(5) = 1
                Return PC
            ElseIf R = 2 Then
                PC(0) = 0 : PC(1) = -1 : PC(2) = -1 : PC(3) = 0 : PC(4) = -1 : PC(5) = 1
                Return PC
            ElseIf R = 3 Then
                PC(0) = 1 : PC(1) = -1 : PC(2) = 0 : PC(3) = -1 : PC(4) = -1 : PC(5) = 0
                Return PC
            ElseIf R = 4 Then
                PC(0) = -1 : PC(1) = 0 : PC(2) = 0 : PC(3) = 1 : PC(4) = 1 : PC(5) = 1
                Return PC
            End If
        End If

        ' Piece 10 is the only case that returns four entries (two pairs) instead of six, so loops
        ' over the result must be bounded by its Length.
        If Num = 10 Then
            Dim PR(3) As Integer
            If R = 1 Then
                PR(0) = -1 : PR(1) = 0 : PR(2) = 0 : PR(3) = -1
                Return PR
            ElseIf R = 2 Then
                PR(0) = 0 : PR(1) = -1 : PR(2) = 1 : PR(3) = 0
                Return PR
            ElseIf R = 3 Then
                PR(0) = 1 : PR(1) = 0 : PR(2) = 0 : PR(3) = 1
                Return PR
            ElseIf R = 4 Then
                PR(0) = -1 : PR(1) = 0 : PR(2) = 0 : PR(3) = 1
                Return PR
            End If
        End If

        ' Piece 11 returns eight entries (four pairs) and, like piece 4, ignores R.
        If Num = 11 Then
            Dim PC2(7) As Integer
            PC2(0) = -1 : PC2(1) = 0 : PC2(2) = 0 : PC2(3) = -1 : PC2(4) = 1 : PC2(5) = 0 : PC2(6) = 0 : PC2(7) = 1
            Return PC2
        End If


        ' Pieces 12 to 14 also return eight entries, with one array for each rotation. The local
        ' name PU can be declared again in each block because each Dim is scoped to its own If
        ' block.
        If Num = 12 Then
            Dim PU(7) As Integer
            If R = 1 Then
                PU(0) = 0 : PU(1) = -1 : PU(2) = -1 : PU(3) = 1 : PU(4) = 0 : PU(5) = 1 : PU(6) = -1 : PU(7) = 0
                Return PU
            ElseIf R = 2 Then
                PU(0) = -1 : PU(1) = -1 : PU(2) = -1 : PU(3) = 0 : PU(4) = 1 : PU(5) = 0 : PU(6) = 0 : PU(7) = -1
                Return PU
            ElseIf R = 3 Then
                PU(0) = 1 : PU(1) = -1 : PU(2) = 0 : PU(3) = -1 : PU(4) = 0 : PU(5) = 1 : PU(6) = 1 : PU(7) = 0
                Return PU
            ElseIf R = 4 Then
                PU(0) = -1 : PU(1) = 0 : PU(2) = 1 : PU(3) = 0 : PU(4) = 1 : PU(5) = 1 : PU(6) = 0 : PU(7) = 1
                Return PU
            End If
        End If

        If Num = 13 Then
            Dim PU(7) As Integer
            If R = 1 Then
                PU(0) = 0 : PU(1) = -1 : PU(2) = 0 : PU(3) = 1 : PU(4) = 1 : PU(5) = 1 : PU(6) = 1 : PU(7) = 0
                Return PU
            ElseIf R = 2 Then
                PU(0) = -1 : PU(1) = 0 : PU(2) = 1 : PU(3) = 0 : PU(4) = -1 : PU(5) = 1 : PU(6) = 0 : PU(7) = 1
                Return PU
            ElseIf R = 3 Then
                PU(0) = -1 : PU(1) = -1 : PU(2) = 0 : PU(3) = -1 : PU(4) = 0 : PU(5) = 1 : PU(6) = -1 : PU(7) = 0
                Return PU
            ElseIf R = 4 Then
                PU(0) = -1 : PU(1) = 0 : PU(2) = 1 : PU(3) = 0 : PU(4) = 1 : PU(5) = -1 : PU(6) = 0 : PU(7) = -1
                Return PU
            End If
        End If

        If Num = 14 Then
            Dim PU(7) As Integer
            If R = 1 Then
                PU(0) = -1 : PU(1) = 1 : PU(2) = -1 : PU(3) = 0 : PU(4) = 1 : PU(5) = 0 : PU(6) = 1 : PU(7) = 1
                Return PU
            ElseIf R = 2 Then
                PU(0) = -1 : PU(1) = -1 : PU(2) = 0 : PU(3) = -1 : PU(4) = 0 : PU(5) = 1 : PU(6) = -1 : PU(7) = 1
                Return PU
            ElseIf R = 3 Then
                PU(0) = -1 : PU(1) = -1 : PU(2) = -1 : PU(3) = 0 : PU(4) = 1 : PU(5) = 0 : PU(6) = 1 : PU(7) = -1
                Return PU
            ElseIf R = 4 Then
                PU(0) = 1 : PU(1) = -1 : PU(2) = 0 : PU(3) = -1 : PU(4) = 0 : PU(5) = 1 : PU(6) = 1 : PU(7) = 1
                Return PU
            End If
        End If
        ' Fallback for any unmatched Num, or for an R outside 1 to 4 on a piece that depends on
        ' rotation. It returns a single zero, so the result is one entry long and holds no
        ' complete pair.
        Dim PX(0) As Integer
        PX(0) = 0 : Return PX
    End Function

    ''' <summary>
    ''' Saves the whole score table to CreaTetri2.dat in the executable's folder, replacing any
    ''' existing file. Each of the 24 rows is written as Int32 points, Int32 lines, Int16 Vel, then
    ''' Ini as a length-prefixed string, the same sequence Leer_ArchivoScore reads back. There is no
    ''' Try here, so I/O errors reach the caller.
    ''' </summary>
    Public Sub Crear_ArchivoScore()
        Dim Archivo As IO.Stream
        Archivo = IO.File.Open(Application.StartupPath + "\CreaTetri2.dat", IO.FileMode.Create, IO.FileAccess.Write)
        Using wr As New IO.BinaryWriter(Archivo)
            For i As Int16 = 0 To 23
                wr.Write(APuntos(i)) : wr.Write(ALineas(i))
                ' BinaryWriter.Write(String) throws on Nothing, so every Ini entry must hold a
                ' string before saving. Otherwise writing stops partway, and because
                ' FileMode.Create has already emptied the file, only the rows written so far
                ' remain.
                wr.Write(Vel(i)) : wr.Write(Ini(i))
            Next i
            wr.Close() : Archivo.Close()
        End Using
    End Sub
    Public Sub Asignar_ArrayEtiquetas()
        Form1.LblPos1.Text = " " + Format(APuntos(0), "0000") + "       " + Format(ALineas(0), "00") + "        " + Format(Vel(0), "00") + "       " + Ini(0)
        Form1.LblPos2.Text = " " + Format(APuntos(1), "0000") + "       " + Format(ALineas(1), "00") + "        " + Format(Vel(1), "00") + "       " + Ini(1)
        Form1.LblPos3.Text = " " + Format(APuntos(2), "0000") + "       " + Format(ALineas(2), "00") + "        " + Format(Vel(2), "00") + "       " + Ini(2)
        Form1.LblPos4.Text = " " + Format(APuntos(3), "0000") + "       " + Format(ALineas(3), "00") + "        " + Format(Vel(3), "00") + "       " + Ini(3)
        Form1.LblPos5.Text = " " + Format(APuntos(4), "0000") + "       " + Format(ALineas(4), "00") + "        " + Format(Vel(4), "00") + "       " + Ini(4)
        Form1.LblPos6.Text = " " + Format(APuntos(5), "0000") + "       " + Format(ALineas(5), "00") + "        " + Format(Vel(5), "00") + "       " + Ini(5)
        Form1.LblPos7.Text = " " + Format(APuntos(6), "0000") + "       " + Format(ALineas(6), "00") + "        " + Format(Vel(6), "00") + "       " + Ini(6)
        Form1.LblPos8.Text = " " + Format(APuntos(7), "0000") + "       " + Format(ALineas(7), "00") + "        " + Format(Vel(7), "00") + "       " + Ini(7)
        Form1.LblPos9.Text = " " + Format(APuntos(8), "0000") + "      " + Format(ALineas(8), "0000") + "       " + Format(Vel(8), "00") + "       " + Ini(8)
        Form1.LblPos10.Text = " " + Format(APuntos(9), "0000") + "      " + Format(ALineas(9), "0000") + "       " + Format(Vel(9), "00") + "       " + Ini(9)
        Form1.LblPos11.Text = " " + Format(APuntos(10), "0000") + "      " + Format(ALineas(10), "0000") + "       " + Format(Vel(10), "00") + "       " + Ini(10)
        Form1.LblPos12.Text = " " + Format(APuntos(11), "0000") + "      " + Format(ALineas(11), "0000") + "       " + Format(Vel(11), "00") + "       " + Ini(11)
        Form1.LblPos13.Text = " " + Format(APuntos(12), "0000") + "      " + Format(ALineas(12), "0000") + "       " + Format(Vel(12), "00") + "       " + Ini(12)
        Form1.LblPos14.Text = " " + Format(APuntos(13), "0000") + "      " + Format(ALineas(13), "0000") + "       " + Format(Vel(13), "00") + "       " + Ini(13)
        Form1.LblPos15.Text = " " + Format(APuntos(14), "0000") + "      " + Format(ALineas(14), "0000") + "       " + Format(Vel(14), "00") + "       " + Ini(14)
        Form1.LblPos16.Text = " " + Format(APuntos(15), "0000") + "      " + Format(ALineas(15), "0000") + "       " + Format(Vel(15), "00") + "       " + Ini(15)
        Form1.LblPos17.Text = " " + Format(APuntos(16), "0000") + "      " + Format(ALineas(16), "0000") + "       " + Format(Vel(16), "00") + "       " + Ini(16)
        Form1.LblPos18.Text = " " + Format(APuntos(17), "0000") + "      " + Format(ALineas(17), "0000") + "       " + Format(Vel(17), "00") + "       " + Ini(17)
        Form1.LblPos19.Text = " " + Format(APuntos(18), "0000") + "      " + Format(ALineas(18), "0000") + "       " + Format(Vel(18), "00") + "       " + Ini(18)
        Form1.LblPos20.Text = " " + Format(APuntos(19), "0000") + "      " + Format(ALineas(19), "0000") + "       " + Format(Vel(19), "00") + "       " + Ini(19)
        Form1.LblPos21.Text = " " + Format(APuntos(20), "0000") + "      " + Format(ALineas(20), "0000") + "       " + Format(Vel(20), "00") + "       " + Ini(20)
        Form1.LblPos22.Text = " " + Format(APuntos(21), "0000") + "      " + Format(ALineas(21), "0000") + "       " + Format(Vel(21), "00") + "       " + Ini(21)
        Form1.LblPos23.Text = " " + Format(APuntos(22), "0000") + "      " + Format(ALineas(22), "0000") + "       " + Format(Vel(22), "00") + "       " + Ini(22)
        Form1.LblPos24.Text = " " + Format(APuntos(23), "0000") + "      " + Format(ALineas(23), "0000") + "       " + Format(Vel(23), "00") + "       " + Ini(23)
    End Sub
    ''' <summary>
    ''' Loads the score table from CreaTetri2.dat, overwriting all four arrays row by row in the
    ''' layout Crear_ArchivoScore writes.
    ''' </summary>
    Public Sub Leer_ArchivoScore()
        Try
            Dim Archivo As IO.Stream
            ' FileMode.Open fails when the file is absent. The Catch then reports the error and
            ' the arrays keep their previous contents.
            Archivo = IO.File.Open(Application.StartupPath + "\CreaTetri2.dat", IO.FileMode.Open, IO.FileAccess.Read)
            Using rd As New IO.BinaryReader(Archivo)
                For i As Int16 = 0 To 23
                    APuntos(i) = rd.ReadInt32() : ALineas(i) = rd.ReadInt32()
                    ' ReadString expects the length prefix that BinaryWriter.Write(String) writes.
                    ' A file shorter than 24 rows throws at the first missing field, so earlier
                    ' rows are updated and later ones stay unchanged.
                    Vel(i) = rd.ReadInt16() : Ini(i) = rd.ReadString()
                Next i
                rd.Close() : Archivo.Close()
            End Using
        Catch ex As Exception
            ' Every exception, whether from a missing file or a truncated one, is shown in a
            ' critical message box and not rethrown, so callers cannot tell a failed load from a
            ' successful one.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CreaTetris 2. ERROR")
        End Try
    End Sub

End Module
