' Stand-in for Visual Basic Power Packs line shapes, written for VALLATO from its form designers:
' a ShapeContainer draws the lines of the LineShapes it holds on its parent, under the parent's controls,
' and shows the controls put in it there.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>A shape drawn by its ShapeContainer.</summary>
    Public MustInherit Class Shape

        Private _visible As Boolean = True

        Public Property Name As String

        Public Property Cursor As Cursor = Cursors.Default

        Public Property Parent As ShapeContainer

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Parent IsNot Nothing Then Parent.Redraw()
            End Set
        End Property

        Friend MustOverride Sub Draw(g As Graphics)

    End Class

    ''' <summary>A straight line from (X1, Y1) to (X2, Y2) in its container's coordinates.</summary>
    Public Class LineShape
        Inherits Shape

        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Draw(g As Graphics)
            g.DrawLine(Pens.Black, X1, Y1, X2, Y2)
        End Sub

    End Class

    ''' <summary>The shapes of one ShapeContainer.</summary>
    Public Class ShapeCollection
        Implements IEnumerable

        Private ReadOnly _owner As ShapeContainer
        Private ReadOnly _list As New List(Of Shape)

        Friend Sub New(owner As ShapeContainer)
            _owner = owner
        End Sub

        Public Sub AddRange(shapes() As Shape)
            For Each s As Shape In shapes
                s.Parent = _owner
                _list.Add(s)
            Next
            _owner.Redraw()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function

    End Class

    ''' <summary>
    ''' Draws its visible shapes on its parent's background. It is not shown as a control of its own:
    ''' under Mono such a control, though transparent, hides the labels of the parent whose windows are
    ''' made after it (a label that starts with no text). The controls put in it go to its parent.
    ''' </summary>
    Public Class ShapeContainer
        Inherits UserControl

        Private ReadOnly _shapes As ShapeCollection
        Private _host As Control

        Public Sub New()
            _shapes = New ShapeCollection(Me)
            Visible = False
        End Sub

        Friend Sub Redraw()
            If _host IsNot Nothing Then _host.Invalidate()
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If _host IsNot Nothing Then RemoveHandler _host.Paint, AddressOf PaintOnHost
            _host = Parent
            If _host IsNot Nothing Then AddHandler _host.Paint, AddressOf PaintOnHost
            Redraw()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If _host IsNot Nothing Then _host.Controls.Add(e.Control)
        End Sub

        Private Sub PaintOnHost(sender As Object, e As PaintEventArgs)
            e.Graphics.TranslateTransform(Left, Top)
            For Each s As Shape In _shapes
                If s.Visible Then s.Draw(e.Graphics)
            Next
            e.Graphics.ResetTransform()
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return _shapes
            End Get
        End Property

    End Class

End Namespace

Namespace Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

    ''' <summary>The Visual Basic 6 colour constant VALLATO's code names (vbBlack).</summary>
    Public Module ColorConstants
        Public Const vbBlack As Integer = 0
    End Module

End Namespace
