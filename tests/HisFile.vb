Imports evleRia.Module1

''' <summary>
''' The data of a HIS file for the tests, written as the README lays it out, with FilePut and
''' Module1's 次数逆変換 helpers. Every value follows from its indexes, so a test can tell one from
''' another.
''' </summary>
Friend Class HisFile
    Public LdMax, NodDtDimMax, ScDtDimMax, ThyNodMax, NdMax, BeamMax, BeamNODMax, BeamDataCnt As Short
    Public Kizami As Single
    Public ElMaxNo(,), NodNo(,), ThyNodNo(), Dt(,,,) As Integer
    Public Zahyo(,,), SyokiKaiten(,) As Single
    Public ThyDt(,), BeamDt(,,), BeamDataName(,), BeamData(,) As Short

    ''' <summary>
    ''' Lines of Nodes nodes each along x (5 m apart), one beam node joined by a beam to the middle
    ''' node of the first and the last line, a tension node at the start of each line and a beam
    ''' force at the beam node.
    ''' </summary>
    Public Sub New(ByVal Lines As Short, ByVal Nodes As Short, ByVal Steps As Short, Optional ByVal Step_ As Single = 0.1F)
        Dim Ld, nd, t, i As Short
        LdMax = Lines - 1
        NodDtDimMax = Nodes - 1
        ScDtDimMax = Steps
        Kizami = Step_
        ThyNodMax = LdMax
        NdMax = Lines * Nodes
        BeamMax = 1
        BeamNODMax = 0
        BeamDataCnt = 1
        ReDim ElMaxNo(1, LdMax), NodNo(2, NdMax), ThyNodNo(ThyNodMax)
        ReDim Zahyo(LdMax + 1, 2, NodDtDimMax), SyokiKaiten(LdMax + 1, NodDtDimMax)
        ReDim Dt(LdMax + 1, 3, NodDtDimMax, ScDtDimMax - 1), ThyDt(ScDtDimMax - 1, ThyNodMax)
        ReDim BeamDt(1, 1, BeamMax), BeamDataName(1, 0), BeamData(ScDtDimMax - 1, 0)
        For Ld = 0 To LdMax + 1
            If Ld <= LdMax Then ElMaxNo(1, Ld) = NodDtDimMax
            For nd = 0 To If(Ld <= LdMax, NodDtDimMax, BeamNODMax)
                NodNo(0, i) = (Ld + 1) * 100 + nd
                NodNo(1, i) = Ld
                NodNo(2, i) = nd
                i += 1
                Zahyo(Ld, 0, nd) = 5 * nd + 1
                Zahyo(Ld, 1, nd) = 8 * Ld - 4
                Zahyo(Ld, 2, nd) = -nd
                SyokiKaiten(Ld, nd) = 10 * nd
                For t = 0 To ScDtDimMax - 1
                    Dt(Ld, 0, nd, t) = 7 * t
                    Dt(Ld, 1, nd, t) = 100 * t + nd
                    Dt(Ld, 2, nd, t) = -50 * t + Ld
                    Dt(Ld, 3, nd, t) = 20 * t - nd
                Next
            Next
        Next
        For Ld = 0 To ThyNodMax
            ThyNodNo(Ld) = (Ld + 1) * 100
            For t = 0 To ScDtDimMax - 1
                ThyDt(t, Ld) = 500 + 10 * t + Ld
            Next
        Next
        BeamDt(0, 0, 0) = 0 : BeamDt(0, 1, 0) = NodDtDimMax \ 2 : BeamDt(1, 0, 0) = LdMax + 1
        BeamDt(0, 0, 1) = LdMax + 1 : BeamDt(1, 0, 1) = LdMax : BeamDt(1, 1, 1) = NodDtDimMax \ 2
        BeamDataName(0, 0) = NodNo(0, NdMax)
        BeamDataName(1, 0) = 3
        For t = 0 To ScDtDimMax - 1
            BeamData(t, 0) = 40 - t
        Next
    End Sub

    Public Sub Write(ByVal FileName As String)
        Dim InZahyo(Zahyo.Length - 1) As Single
        Dim InDt(Dt.Length - 1) As Integer
        Dim InBeamDt(BeamDt.Length - 1) As Short
        次数逆変換Single3(Zahyo, LdMax + 1, 2, NodDtDimMax, InZahyo)
        次数逆変換int4(Dt, LdMax + 1, 3, NodDtDimMax, ScDtDimMax - 1, InDt)
        次数逆変換Short3(BeamDt, 1, 1, BeamMax, InBeamDt)
        IO.File.Delete(FileName)
        FileOpen(1, FileName, OpenMode.Binary)
        FilePut(1, LdMax)
        FilePut(1, NodDtDimMax)
        FilePut(1, ScDtDimMax)
        FilePut(1, Kizami)
        FilePut(1, ThyNodMax)
        FilePut(1, NdMax)
        FilePut(1, BeamMax)
        FilePut(1, BeamNODMax)
        FilePut(1, BeamDataCnt)
        FilePut(1, ElMaxNo)
        FilePut(1, NodNo)
        FilePut(1, ThyNodNo)
        FilePut(1, InZahyo)
        FilePut(1, SyokiKaiten)
        FilePut(1, InDt)
        FilePut(1, ThyDt)
        FilePut(1, InBeamDt)
        FilePut(1, BeamDataName)
        FilePut(1, BeamData)
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Writes the file to a new temporary path and loads it through Form1, shown as at the
    ''' program's start, as its 読込 button does.
    ''' </summary>
    Public Function Load() As String
        Dim FileName As String = IO.Path.Combine(IO.Path.GetTempPath(), "evleRia-" & Guid.NewGuid().ToString("N") & ".his")
        Write(FileName)
        evleRia.My.MyProject.Forms.Form1.Show()
        evleRia.My.MyProject.Forms.Form1.HisLoad(FileName)
        Return FileName
    End Function
End Class
