''' <summary>
''' Holds module-level arrays and counters shared across the program, a reset routine that releases
''' them, a lookup over NodNo, and routines that copy between multi-dimensional arrays and flat
''' one-dimensional arrays. Every copy routine walks the first index fastest and the last slowest,
''' so a forward and reverse routine called with the same bounds are exact inverses. The bounds are
''' inclusive upper indices, not counts, and the flat array must hold at least the product of
''' (bound+1) over all dimensions.
''' </summary>
Module Module1
    ''' <summary>
    ''' Two consecutive 32-bit integers, the point layout that Polyline reads.
    ''' </summary>
    Public Structure POINTAPI
        Public X As Integer
        Public Y As Integer
    End Structure
    Public XcMax As Short
    Public Dt(,,,) As Integer
    Public Zahyo(,,) As Single
    Public KuNe As Short
    Public ThyDt(,) As Short
    Public NodNo(,) As Integer
    Public SyokiKaiten(,) As Single
    Public ThyNodMax As Short
    Public BeamMax As Short
    Public SKukan As Short
    Public LdMax As Short
    Public NdMax As Short
    Public EKukan As Short
    Public BeamNODMax As Short
    Public BeamDataCnt As Short
    Public ElMaxNo(,) As Integer
    Public BeamDt(,,) As Short
    Public NodDtDimMax As Short
    Public ScDtDimMax As Short
    Public PasName As String
    Public BeamDataName(,) As Short
    Public kx(,) As Single
    Public ky(,) As Single
    Public ThyNodNo() As Integer
    Public BeamData(,) As Short
    Public STB As Boolean
    ''' <summary>
    ''' Passing one POINTAPI ByRef hands GDI the address of that element, so nCount points are read
    ''' from there onward; LinXY must hold that many elements from the element passed.
    ''' </summary>
    Declare Function Polyline Lib "gdi32" (ByVal hdc As Integer, ByRef lpPoint As POINTAPI, ByVal nCount As Integer) As Integer
    Public LinXY() As POINTAPI
    Public TwPPx As Single
    Public TwPPy As Single
    ''' <summary>
    ''' Sets the arrays to Nothing and zeroes the counters, so indexing any released array fails
    ''' until it is reallocated. kx, ky, ThyNodNo, BeamData, BeamDataName and LinXY are left
    ''' untouched.
    ''' </summary>
    Public Sub DtCls()
        Dt = Nothing
        Zahyo = Nothing
        ThyDt = Nothing
        NodNo = Nothing
        SyokiKaiten = Nothing
        ElMaxNo = Nothing
        BeamDt = Nothing
        XcMax = 0
        KuNe = 0
        LdMax = 0
        NdMax = 0
        SKukan = 0
        EKukan = 0
        BeamMax = 0
        BeamNODMax = 0
    End Sub
    ''' <summary>
    ''' Scans columns 0 to NdMax of NodNo and returns row 0 of the first column whose row 1 equals
    ''' Ld and row 2 equals Ed. For example, with NodNo(1,3)=5, NodNo(2,3)=7, NodNo(0,3)=12 and no
    ''' earlier match, NodChk(5,7) returns 12. With no match, the function returns 0, the default
    ''' for its result.
    ''' </summary>
    Public Function NodChk(ByRef Ld As Integer, ByRef Ed As Integer) As Integer

        Dim i As Short

        For i = 0 To NdMax
            If NodNo(1, i) = Ld And NodNo(2, i) = Ed Then
                NodChk = NodNo(0, i)
                Exit For
            End If
        Next i
    End Function
    ''' <summary>
    ''' Fills Dt from the flat array, where Indt(i + (L+1)*(j + (M+1)*k)) goes to Dt(i,j,k). With
    ''' L=1 and M=2, Indt(3) lands in Dt(1,1,0).
    ''' </summary>
    Public Sub 次数変換Short3(ByRef Dt(,,) As Short, ByVal L As Short, ByVal M As Short, ByVal N As Short, ByRef Indt() As Short)
        Dim M1 As Integer
        Dim i As Short, j As Short, k As Short
        M1 = 0
        For k = 0 To N
            For j = 0 To M
                For i = 0 To L
                    Dt(i, j, k) = Indt(M1)
                    M1 = M1 + 1
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Inverse of 次数変換Short3, using the same ordering, so flattening and restoring with equal
    ''' bounds round-trips the data.
    ''' </summary>
    Public Sub 次数逆変換Short3(ByRef Dt(,,) As Short, ByVal L As Short, ByVal M As Short, ByVal N As Short, ByRef Indt() As Short)
        Dim M1 As Integer
        Dim i As Short, j As Short, k As Short
        M1 = 0
        For k = 0 To N
            For j = 0 To M
                For i = 0 To L
                    Indt(M1) = Dt(i, j, k)
                    M1 = M1 + 1
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Flattens two dimensions so that Indt(i + (L+1)*j) = Dt(i,j).
    ''' </summary>
    Public Sub 次数逆変換Short2(ByRef Dt(,) As Short, ByVal L As Short, ByVal M As Short, ByRef Indt() As Short)
        Dim M1 As Integer
        Dim i As Short, j As Short
        M1 = 0
        For j = 0 To M
            For i = 0 To L
                Indt(M1) = Dt(i, j)
                M1 = M1 + 1
            Next
        Next
    End Sub
    ''' <summary>
    ''' Same ordering as 次数逆変換Short2, for Single values.
    ''' </summary>
    Public Sub 次数逆変換Single2(ByRef Dt(,) As Single, ByVal L As Short, ByVal M As Short, ByRef Indt() As Single)
        Dim M1 As Integer
        Dim i As Short, j As Short
        M1 = 0
        For j = 0 To M
            For i = 0 To L
                Indt(M1) = Dt(i, j)
                M1 = M1 + 1
            Next
        Next
    End Sub
    ''' <summary>
    ''' Four-dimensional fill with Z slowest, so each block of (L+1)*(M+1)*(N+1) flat values fills
    ''' one Z slice.
    ''' </summary>
    Public Sub 次数変換Short4(ByRef Dt(,,,) As Short, ByVal L As Short, ByVal M As Short, ByVal N As Short, ByVal o As Short, ByRef Indt() As Short)
        Dim M1 As Integer
        Dim i As Short, j As Short, k As Short, Z As Short
        M1 = 0
        For Z = 0 To o
            For k = 0 To N
                For j = 0 To M
                    For i = 0 To L
                        Dt(i, j, k, Z) = Indt(M1)
                        M1 = M1 + 1
                    Next
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Single-valued counterpart of 次数変換Short3, with identical index ordering.
    ''' </summary>
    Public Sub 次数変換Single3(ByRef Dt(,,) As Single, ByVal L As Short, ByVal M As Short, ByVal N As Short, ByRef Indt() As Single)
        Dim M1 As Integer
        Dim i As Short, j As Short, k As Short
        M1 = 0
        For k = 0 To N
            For j = 0 To M
                For i = 0 To L
                    Dt(i, j, k) = Indt(M1)
                    M1 = M1 + 1
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Inverse of 次数変換Single3.
    ''' </summary>
    Public Sub 次数逆変換Single3(ByRef Dt(,,) As Single, ByVal L As Short, ByVal M As Short, ByVal N As Short, ByRef Indt() As Single)
        Dim M1 As Integer
        Dim i As Short, j As Short, k As Short
        M1 = 0
        For k = 0 To N
            For j = 0 To M
                For i = 0 To L
                    Indt(M1) = Dt(i, j, k)
                    M1 = M1 + 1
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Integer version of the four-dimensional fill, matching the element type of Dt.
    ''' </summary>
    Public Sub 次数変換int4(ByRef Dt(,,,) As Integer, ByVal L As Short, ByVal M As Short, ByVal N As Short, ByVal o As Short, ByRef Indt() As Integer)
        Dim M1 As Integer
        Dim i As Short, j As Short, k As Short, Z As Short
        M1 = 0
        For Z = 0 To o
            For k = 0 To N
                For j = 0 To M
                    For i = 0 To L
                        Dt(i, j, k, Z) = Indt(M1)
                        M1 = M1 + 1
                    Next
                Next
            Next
        Next
    End Sub
    ''' <summary>
    ''' Inverse of 次数変換int4, with Z slowest.
    ''' </summary>
    Public Sub 次数逆変換int4(ByRef Dt(,,,) As Integer, ByVal L As Short, ByVal M As Short, ByVal N As Short, ByVal o As Short, ByRef Indt() As Integer)
        Dim M1 As Integer
        Dim i As Short, j As Short, k As Short, Z As Short
        M1 = 0
        For Z = 0 To o
            For k = 0 To N
                For j = 0 To M
                    For i = 0 To L
                        Indt(M1) = Dt(i, j, k, Z)
                        M1 = M1 + 1
                    Next
                Next
            Next
        Next
    End Sub
End Module
