Imports evleRia.Module1

Public Class Form1Tests

    <Fact>
    Public Sub LoadingAHisFileFillsWhatTheScreensRead()
        Ui.Run(Sub()
                   Dim His As New HisFile(2, 6, 9, 0.25F)
                   Dim FileName = His.Load()
                   Dim Form1 = evleRia.My.MyProject.Forms.Form1
                   Assert.Equal({1S, 5S, 9S, 1S, 12S, 1S, 0S, 1S}, {LdMax, NodDtDimMax, ScDtDimMax, ThyNodMax, NdMax, BeamMax, BeamNODMax, BeamDataCnt})
                   Assert.Equal(His.Dt(1, 2, 4, 7), Dt(1, 2, 4, 7))
                   Assert.Equal(His.Dt(2, 3, 0, 8), Dt(2, 3, 0, 8))
                   Assert.Equal(His.Zahyo(1, 1, 3), Zahyo(1, 1, 3))
                   Assert.Equal(His.ThyDt(6, 1), ThyDt(6, 1))
                   Assert.Equal(His.BeamDt(1, 1, 1), BeamDt(1, 1, 1))
                   Assert.Equal(His.BeamData(8, 0), BeamData(8, 0))
                   Assert.Equal(His.NodNo(0, 12), NodChk(2, 0))
                   Assert.Equal({8S, 0S, 5S}, {XcMax, SKukan, EKukan})
                   Assert.Equal("0.25", Form1.Text1.Text)
                   Assert.Equal(IO.Path.ChangeExtension(FileName, ".csv"), Form1.Label1.Text)
                   Assert.Equal(FileName, PasName)
                   Assert.True(Form1.Command2.Enabled And Form1.Command3.Enabled And Form1.Command4.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ASecondFileReplacesTheFirst()
        Ui.Run(Sub()
                   Call New HisFile(3, 8, 12).Load()
                   Dim His As New HisFile(1, 4, 5, 0.5F)
                   His.Dt(0, 1, 3, 4) = 4321
                   His.Load()
                   Assert.Equal({0S, 3S, 5S, 4S}, {LdMax, NodDtDimMax, ScDtDimMax, XcMax})
                   Assert.Equal(4321, Dt(0, 1, 3, 4))
                   Assert.Equal(His.ThyNodNo, ThyNodNo)
                   Assert.Equal("0.5", evleRia.My.MyProject.Forms.Form1.Text1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AFileThatEndsEarlyGivesAMessageAndLeavesTheScreensClosed()
        Ui.Run(Sub()
                   Dim Form1 = evleRia.My.MyProject.Forms.Form1
                   Dim FileName = New HisFile(2, 6, 9).Load()
                   ' The last array is cut off whole: FileGet reads a missing array as zeros without a word.
                   Dim Whole = IO.File.ReadAllBytes(FileName)
                   IO.File.WriteAllBytes(FileName, Whole.Take(Whole.Length - 2 * 9).ToArray())
                   Assert.Equal(1, CloseDialogs(Sub() Form1.HisLoad(FileName)).Count)
                   Assert.False(Form1.Command2.Enabled Or Form1.Command3.Enabled Or Form1.Command4.Enabled)
                   ' The file can be read again once it is whole.
                   IO.File.WriteAllBytes(FileName, Whole)
                   Assert.Equal(0, CloseDialogs(Sub() Form1.HisLoad(FileName)).Count)
                   Assert.True(Form1.Command2.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub CancellingTheOpenDialogKeepsTheLoadedFile()
        Ui.Run(Sub()
                   Dim Form1 = evleRia.My.MyProject.Forms.Form1
                   Dim FileName = New HisFile(2, 6, 9).Load()
                   Assert.Equal({"HISファイル指定"}, CloseDialogs(Sub() Form1.Command1.PerformClick()))
                   Assert.Equal({FileName, "1", "5"}, {PasName, CStr(LdMax), CStr(NodDtDimMax)})
                   Assert.True(Form1.Command2.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub EachButtonOpensItsScreenOnTheLoadedData()
        Ui.Run(Sub()
                   Dim Forms = evleRia.My.MyProject.Forms
                   Call New HisFile(2, 6, 9).Load()
                   Forms.Form1.Command2.PerformClick()
                   Assert.True(Forms.Form2.Visible)
                   Assert.False(Forms.Form1.Visible)
                   Forms.Form2.Command1.PerformClick()
                   Assert.True(Forms.Form1.Visible)
                   Forms.Form1.Command3.PerformClick()
                   Assert.True(Forms.Form2R.Visible)
                   Forms.Form2R.Command1.PerformClick()
                   Forms.Form1.Command4.PerformClick()
                   Assert.True(Forms.Form3.Visible)
                   Assert.Equal(Forms.Form1.Label1.Text, Forms.Form3.Text4.Text)
                   Forms.Form3.Command2.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub TheProgramStartsAndStaysUp()
        Dim Program = Process.Start(New ProcessStartInfo("mono", """" & GetType(evleRia.Form1).Assembly.Location & """") With {.UseShellExecute = False})
        Try
            Assert.False(Program.WaitForExit(5000))
        Finally
            If Not Program.HasExited Then Program.Kill()
        End Try
    End Sub

    ''' <summary>
    ''' Runs During, closing each dialog or message box that comes up meanwhile; gives their captions.
    ''' </summary>
    Friend Shared Function CloseDialogs(ByVal During As Action) As List(Of String)
        Dim Messages As New List(Of String)
        Dim Closer As New Timer With {.Interval = 50, .Enabled = True}
        AddHandler Closer.Tick, Sub()
                                    For Each Dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Assembly IsNot GetType(evleRia.Form1).Assembly).ToList()
                                        Messages.Add(Dialog.Text)
                                        Dialog.Close()
                                    Next
                                End Sub
        During()
        Closer.Dispose()
        Return Messages
    End Function
End Class
