Imports evleRia.Module1

''' <summary>
''' The CSV export (Form3), opened from Form1 on loaded data, through its own handlers.
''' </summary>
Public Class Form3Tests

    ''' <summary>
    ''' Loads a HIS file of three lines (or Lines) of five nodes (16 nodes with the beam node) over
    ''' 13 steps of 0.1 s and opens the export on it, writing to a new temporary file.
    ''' </summary>
    Private Shared Function Open(ByRef His As HisFile, Optional ByVal Lines As Short = 3) As evleRia.Form3
        Dim Forms = evleRia.My.MyProject.Forms
        His = New HisFile(Lines, 5, 13)
        His.Load()
        Forms.Form1.Command4.PerformClick()
        Forms.Form3.Text4.Text = IO.Path.Combine(IO.Path.GetTempPath(), "evleRia" & Guid.NewGuid().ToString("N") & ".csv")
        Return Forms.Form3
    End Function

    Private Shared Function Lines(ByVal FileName As String) As String()
        Return IO.File.ReadAllLines(FileName, Text.Encoding.Default)
    End Function

    ''' <summary>
    ''' A node's value as the export computes it: movement in metres, plus the initial position
    ''' where asked; θ in hundredths of a degree, floored.
    ''' </summary>
    Private Shared Function Value(ByVal His As HisFile, ByVal Node As Integer, ByVal Axis As Integer, ByVal T As Integer, ByVal Initial As Integer) As String
        Dim Ld = His.NodNo(1, Node), nd = His.NodNo(2, Node)
        If Axis < 3 Then Return CStr(His.Dt(Ld, Axis, nd, T) / 1000 + His.Zahyo(Ld, Axis, nd) * Initial)
        Return CStr(Int((His.Dt(Ld, 3, nd, T) + His.SyokiKaiten(Ld, nd) * Initial) * 18.0F / 3.14159) / 100.0F)
    End Function

    <Fact>
    Public Sub OneFileHoldsTheChosenSeries()
        Ui.Run(Sub()
                   Dim His As HisFile = Nothing
                   Dim Form3 = Open(His)
                   Form3.Check1.CheckState = CheckState.Checked
                   Form3.Check5.CheckState = CheckState.Checked
                   Form3.Check2(0).CheckState = CheckState.Checked
                   Form3.Check6(2).CheckState = CheckState.Checked
                   ' Past the tenth node the list scrolls, and each row's ticks stay with its node.
                   Assert.True(Form3.VScroll1.Enabled)
                   Scroll(Form3.VScroll1, 6)
                   Assert.Equal(CStr(His.NodNo(0, 9)), Form3.Check2(3).Text)
                   Assert.Equal(CheckState.Unchecked, Form3.Check6(0).CheckState)
                   Form3.Check4(3).CheckState = CheckState.Checked
                   Scroll(Form3.VScroll1, 0)
                   Assert.Equal({CheckState.Checked, CheckState.Checked, CheckState.Unchecked}, {Form3.Check2(0).CheckState, Form3.Check6(2).CheckState, Form3.Check4(3).CheckState})
                   Form3.Check7(0).CheckState = CheckState.Checked
                   Form3.Text1.Text = "0.2"
                   Form3.Text2.Text = "0.8"
                   Form3.Text3.Text = "0.3"
                   Dim FileName = Form3.Text4.Text
                   Form3.Command1.PerformClick()
                   Assert.True(Form3.IsDisposed)
                   Dim Expected As New List(Of String) From {"時間(s),100張力(kg),200張力(kg),300張力(kg),100X軸,102θ(ﾟ),204Z軸,Beam400-3"}
                   For T = 2 To 8 Step 3
                       Expected.Add(String.Join(",", CStr(T * 0.1), His.ThyDt(T, 0), His.ThyDt(T, 1), His.ThyDt(T, 2), Value(His, 0, 0, T, 1), Value(His, 2, 3, T, 1), Value(His, 9, 2, T, 1), His.BeamData(T, 0)))
                   Next
                   Assert.Equal(Expected, Lines(FileName))
               End Sub)
    End Sub

    <Fact>
    Public Sub SplitByAxisEveryTickedSeriesGoesToItsOwnFile()
        Ui.Run(Sub()
                   Dim His As HisFile = Nothing
                   Dim Form3 = Open(His)
                   ' Scrolled to the list's end, 全選択 keeps the rows on the nodes the scroll bar stands on.
                   Scroll(Form3.VScroll1, 6)
                   Form3.Command3.PerformClick()
                   Assert.Equal(CStr(His.NodNo(0, 6)), Form3.Check2(0).Text)
                   Assert.Equal(CheckState.Checked, Form3.Check6(9).CheckState)
                   Assert.Equal(CheckState.Checked, Form3.Check7(0).CheckState)
                   Form3.Check2(0).CheckState = CheckState.Unchecked
                   Form3.Check1.CheckState = CheckState.Checked
                   Form3.Check8.CheckState = CheckState.Checked
                   Form3.Text2.Text = "0.1"
                   ' The axis files take the name without its extension, in a folder whose name may
                   ' hold a dot.
                   Dim Folder = IO.Directory.CreateDirectory(IO.Path.ChangeExtension(Form3.Text4.Text, ".d")).FullName
                   Form3.Text4.Text = IO.Path.Combine(Folder, "run.csv")
                   Dim Stem = IO.Path.Combine(Folder, "run")
                   Form3.Command1.PerformClick()
                   Dim Axes = {"X軸", "Y軸", "Z軸", "θ"}
                   For Axis = 0 To 3
                       Dim Nodes = Enumerable.Range(0, 16).Where(Function(G) Axis > 0 Or G <> 6).ToList()
                       Dim Expected As New List(Of String) From {"時間(s)," & String.Join(",", Nodes.Select(Function(G) His.NodNo(0, G) & If(Axis = 3, "θ(ﾟ)", Axes(Axis))))}
                       For T = 0 To 1
                           Expected.Add(CStr(T * 0.1) & "," & String.Join(",", Nodes.Select(Function(G) Value(His, G, Axis, T, 0))))
                       Next
                       Assert.Equal(Expected, Lines(Stem & Axes(Axis) & ".csv"))
                   Next
                   Assert.Equal({"時間(s),100張力(kg),200張力(kg),300張力(kg),Beam400-3",
                                 String.Join(",", "0", His.ThyDt(0, 0), His.ThyDt(0, 1), His.ThyDt(0, 2), His.BeamData(0, 0)),
                                 String.Join(",", "0.1", His.ThyDt(1, 0), His.ThyDt(1, 1), His.ThyDt(1, 2), His.BeamData(1, 0))}, Lines(Stem & "他.csv"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AShortListHidesTheRowsItHasNoNodeFor()
        Ui.Run(Sub()
                   Dim His As HisFile = Nothing
                   ' One line of five nodes and the beam node fill rows 0 to 5.
                   Dim Form3 = Open(His, 1)
                   Assert.True(Form3.Check2(5).Visible And Form3.Check3(5).Visible And Form3.Check4(5).Visible And Form3.Check6(5).Visible)
                   For Row = 6 To 9
                       Assert.False(Form3.Check2(Row).Visible Or Form3.Check3(Row).Visible Or Form3.Check4(Row).Visible Or Form3.Check6(Row).Visible)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub TheIntervalSnapsToWholeStepsAndTheEndStaysOnTheLastStep()
        Ui.Run(Sub()
                   Dim His As HisFile = Nothing
                   Dim Form3 = Open(His)
                   Form3.Text3.Text = "0.26"
                   Assert.Equal("0.3", Form3.Text3.Text)
                   Form3.Text3.Text = "0"
                   Assert.Equal("0.1", Form3.Text3.Text)
                   Form3.Text2.Text = "5"
                   Assert.Equal("1.2", Form3.Text2.Text)
                   Form3.Text1.Text = "1.1"
                   Form3.Check1.CheckState = CheckState.Checked
                   Dim FileName = Form3.Text4.Text
                   Form3.Command1.PerformClick()
                   Assert.Equal("1.2," & His.ThyDt(12, 0) & "," & His.ThyDt(12, 1) & "," & His.ThyDt(12, 2), Lines(FileName).Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub BrowsingForTheFileAndCancellingItKeepsTheName()
        Ui.Run(Sub()
                   Dim His As HisFile = Nothing
                   Dim Form3 = Open(His)
                   Dim FileName = Form3.Text4.Text
                   Dim Dialogs = Form1Tests.CloseDialogs(Sub() Form3.Command4.PerformClick())
                   Assert.Equal(1, Dialogs.Count)
                   Assert.Equal("CSV保存ファイル指定", Dialogs(0))
                   Assert.Equal(FileName, Form3.Text4.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelClosesWithoutWriting()
        Ui.Run(Sub()
                   Dim His As HisFile = Nothing
                   Dim Form3 = Open(His)
                   Dim FileName = Form3.Text4.Text
                   Form3.Command2.PerformClick()
                   Assert.True(Form3.IsDisposed)
                   Assert.False(IO.File.Exists(FileName))
               End Sub)
    End Sub
End Class
