Imports System.Reflection
Imports evleRia.Module1

''' <summary>
''' Helpers for the views' tests: they fire a control's own events, as a user's action does, and
''' read what a form keeps to itself.
''' </summary>
Friend Module Views
    Private Const Inside As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Public Sub Fire(ByVal Control As Object, ByVal OnEvent As String, ByVal e As EventArgs)
        Control.GetType().GetMethod(OnEvent, Inside, Nothing, {e.GetType()}, Nothing).Invoke(Control, {e})
    End Sub

    ''' <summary>
    ''' Moves a scroll bar to Value as a drag that ends there does.
    ''' </summary>
    Public Sub Scroll(ByVal Bar As ScrollBar, ByVal Value As Integer)
        Bar.Value = Value
        Fire(Bar, "OnScroll", New ScrollEventArgs(ScrollEventType.EndScroll, Value))
    End Sub

    ''' <summary>
    ''' Activates the form, as the window system does when the form gets the focus (under Xvfb
    ''' with no window manager it never does).
    ''' </summary>
    Public Function Activate(ByVal Form As Form) As Form
        Application.DoEvents()
        Fire(Form, "OnActivated", EventArgs.Empty)
        Return Form
    End Function

    Public Function Field(ByVal Form As Object, ByVal Name As String) As Object
        Dim Member = Form.GetType().GetProperty(Name, Inside)
        If Member IsNot Nothing Then Return Member.GetValue(Form)
        Return Form.GetType().GetField(Name, Inside).GetValue(Form)
    End Function

    ''' <summary>
    ''' The pixels of the picture in one colour.
    ''' </summary>
    Public Function Count(ByVal Picture As PictureBox, ByVal Colour As Drawing.Color) As Integer
        Dim Image = CType(Picture.Image, Drawing.Bitmap)
        For x = 0 To Image.Width - 1
            For y = 0 To Image.Height - 1
                If Image.GetPixel(x, y).ToArgb() = Colour.ToArgb() Then Count += 1
            Next
        Next
    End Function
End Module
