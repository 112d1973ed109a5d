' Stand-in for Excel's drawing shapes (see Application.vb): a sheet's shapes are kept with their
' kind, position, size, name and visibility, and written with the workbook.
Imports Microsoft.Office.Core

Namespace Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' A shape added here keeps Name as Nothing until the caller sets one, unlike Excel, which
    ''' names each new shape by its kind and a number, so looking it up by name before a name is set
    ''' fails here.
    ''' </summary>
    Public Class Shapes
        Implements IEnumerable

        Private ReadOnly _list As New List(Of Shape)

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        ''' <summary>A shape by name (as a template names it, e.g. "円/楕円 3") or by position (1-based).</summary>
        Default Public ReadOnly Property Item(Index As Object) As Shape
            Get
                If TypeOf Index Is String Then
                    Dim found As Shape = _list.FirstOrDefault(Function(s) s.Name = CStr(Index))
                    If found Is Nothing Then Throw New ArgumentException("指定した名前のアイテムが見つかりませんでした。")
                    Return found
                End If
                Return _list(CInt(Index) - 1)
            End Get
        End Property

        Public Function AddShape(Type As MsoAutoShapeType, Left As Single, Top As Single, Width As Single, Height As Single) As Shape
            Dim shape As New Shape() With {.AutoShapeType = Type, .Left = Left, .Top = Top, .Width = Width, .Height = Height}
            _list.Add(shape)
            Return shape
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function

    End Class

    Public Class Shape
        Public Property Name As String
        Public Property AutoShapeType As MsoAutoShapeType
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Visible As MsoTriState = MsoTriState.msoTrue
        Public ReadOnly Property Fill As New FillFormat()
        Public ReadOnly Property Line As New LineFormat()
    End Class

    Public Class FillFormat
        Public Property Visible As MsoTriState = MsoTriState.msoTrue
    End Class

    Public Class LineFormat
        Public ReadOnly Property ForeColor As New ColorFormat()
        Public Property Weight As Single = 0.75
    End Class

    Public Class ColorFormat
        Public Property SchemeColor As Integer
    End Class

End Namespace
