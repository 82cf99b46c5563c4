' Stand-in for Microsoft.VisualBasic.Compatibility (the VB6 compatibility library), which can't be
' had here. It holds only the members that evleRia's forms call, written from those callers.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' The functions that the forms call as VB6.X. A pixel is 15 twips.
    ''' </summary>
    Public Module Support
        Private Const TwipsPerPixel As Double = 15

        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            Return Strings.Format(Expression, Style)
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y / TwipsPerPixel
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * TwipsPerPixel
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * TwipsPerPixel
        End Function

        ''' <summary>
        ''' Maps a pixel position inside a control OriginalWidth pixels wide onto the user scale
        ''' that starts at ScaleLeft and spans ScaleWidth.
        ''' </summary>
        Public Function FromPixelsUserX(ByVal X As Double, ByVal ScaleLeft As Double, ByVal ScaleWidth As Double, ByVal OriginalWidth As Integer) As Double
            Return ScaleLeft + X * ScaleWidth / OriginalWidth
        End Function

        Public Function FromPixelsUserY(ByVal Y As Double, ByVal ScaleTop As Double, ByVal ScaleHeight As Double, ByVal OriginalHeight As Integer) As Double
            Return ScaleTop + Y * ScaleHeight / OriginalHeight
        End Function

        ''' <summary>
        ''' Lays the values out as VB6's Print does with commas: separated by tabs.
        ''' </summary>
        Public Function TabLayout(ByVal ParamArray Args() As Object) As String
            Return String.Join(vbTab, Args)
        End Function
    End Module

    ''' <summary>
    ''' A VB6 control array: the controls that the designer numbers with SetIndex.
    ''' </summary>
    Public MustInherit Class BaseControlArray(Of T As Component)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly Controls As New SortedList(Of Short, T)

        Protected Sub New(ByVal Container As IContainer)
            Container.Add(Me)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return Controls(Index)
            End Get
        End Property

        Public Sub SetIndex(ByVal Control As T, ByVal Index As Short)
            Controls(Index) = Control
            HookUpEvents(Control)
        End Sub

        Public Function GetIndex(ByVal Control As T) As Short
            Return Controls.Keys(Controls.IndexOfValue(Control))
        End Function

        ''' <summary>
        ''' Passes the control's events on as the array's, with the control as the sender.
        ''' </summary>
        Protected Overridable Sub HookUpEvents(ByVal Control As T)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CheckBoxArray
        Inherits BaseControlArray(Of CheckBox)
        Public Event CheckStateChanged As EventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Protected Overrides Sub HookUpEvents(ByVal Control As CheckBox)
            AddHandler Control.CheckStateChanged, Sub(sender, e) RaiseEvent CheckStateChanged(sender, e)
        End Sub
    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of Label)

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class TextBoxArray
        Inherits BaseControlArray(Of TextBox)
        Public Event TextChanged As EventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Protected Overrides Sub HookUpEvents(ByVal Control As TextBox)
            AddHandler Control.TextChanged, Sub(sender, e) RaiseEvent TextChanged(sender, e)
        End Sub
    End Class

    Public Class PictureBoxArray
        Inherits BaseControlArray(Of PictureBox)
        Public Event Click As EventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseUp As MouseEventHandler

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub

        Protected Overrides Sub HookUpEvents(ByVal Control As PictureBox)
            AddHandler Control.Click, Sub(sender, e) RaiseEvent Click(sender, e)
            AddHandler Control.MouseDown, Sub(sender, e) RaiseEvent MouseDown(sender, e)
            AddHandler Control.MouseUp, Sub(sender, e) RaiseEvent MouseUp(sender, e)
        End Sub
    End Class

    Public Class ToolStripMenuItemArray
        Inherits BaseControlArray(Of ToolStripMenuItem)

        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

End Namespace
