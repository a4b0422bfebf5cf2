' A small replacement for the PowerPacks shapes library, written for this program's callers: the
' shapes (a rectangle and a line) that a ShapeContainer draws. A shape is not a control; its
' coordinates are those of the container holding it, and any change to it repaints that container.

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>What a rectangle and a line share. The designers pass shapes as Shape() arrays.</summary>
    Public MustInherit Class Shape

        Private _visible As Boolean = True
        Private _borderColor As Color = SystemColors.WindowText

        ''' <summary>The container the shape was added to; Nothing until then.</summary>
        Friend Container As ShapeContainer

        Public Property Name As String

        ''' <summary>A hidden shape is neither drawn nor hit by the mouse.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        ''' <summary>Colour of a rectangle's outline or of a line.</summary>
        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(ByVal value As Color)
                _borderColor = value
                Changed()
            End Set
        End Property

        ''' <summary>Asks the container to paint again after a change that shows.</summary>
        Protected Sub Changed()
            If Container IsNot Nothing Then Container.Invalidate()
        End Sub

        ''' <summary>Draws the shape in container coordinates.</summary>
        Friend MustOverride Sub Draw(ByVal g As Graphics)

    End Class

    ''' <summary>
    ''' A rectangle at Location with Size: background (BackStyle/BackColor), then fill
    ''' (FillStyle/FillColor, vertical gradient to FillGradientColor), then a one pixel outline in
    ''' BorderColor. It raises MouseDown (X/Y relative to its top left corner) and Click.
    ''' </summary>
    Public Class RectangleShape
        Inherits Shape

        Private _location As Point
        Private _size As Size
        Private _fillColor As Color = Color.Black
        Private _fillGradientColor As Color = Color.Black
        Private _fillStyle As FillStyle = FillStyle.Transparent
        Private _fillGradientStyle As FillGradientStyle = FillGradientStyle.None
        Private _backStyle As BackStyle = BackStyle.Transparent
        Private _backColor As Color = SystemColors.Control

        Public Event MouseDown As MouseEventHandler
        Public Event Click As EventHandler

        Public Property Tag As Object

        ''' <summary>Kept for the designer; the container draws no selection.</summary>
        Public Property SelectionColor As Color = SystemColors.Highlight

        Public Property Location As Point
            Get
                Return _location
            End Get
            Set(ByVal value As Point)
                _location = value
                Changed()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return _size
            End Get
            Set(ByVal value As Size)
                _size = value
                Changed()
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return _size.Height
            End Get
            Set(ByVal value As Integer)
                Size = New Size(_size.Width, value)
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return _fillColor
            End Get
            Set(ByVal value As Color)
                _fillColor = value
                Changed()
            End Set
        End Property

        Public Property FillGradientColor As Color
            Get
                Return _fillGradientColor
            End Get
            Set(ByVal value As Color)
                _fillGradientColor = value
                Changed()
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return _fillStyle
            End Get
            Set(ByVal value As FillStyle)
                _fillStyle = value
                Changed()
            End Set
        End Property

        Public Property FillGradientStyle As FillGradientStyle
            Get
                Return _fillGradientStyle
            End Get
            Set(ByVal value As FillGradientStyle)
                _fillGradientStyle = value
                Changed()
            End Set
        End Property

        Public Property BackStyle As BackStyle
            Get
                Return _backStyle
            End Get
            Set(ByVal value As BackStyle)
                _backStyle = value
                Changed()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(ByVal value As Color)
                _backColor = value
                Changed()
            End Set
        End Property

        ''' <summary>True when the container point p falls on the rectangle, outline included.</summary>
        Friend Function Contains(ByVal p As Point) As Boolean
            Return p.X >= _location.X AndAlso p.X <= _location.X + _size.Width AndAlso
                   p.Y >= _location.Y AndAlso p.Y <= _location.Y + _size.Height
        End Function

        Friend Sub RaiseMouseDown(ByVal e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub

        Friend Sub RaiseClick(ByVal e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Friend Overrides Sub Draw(ByVal g As Graphics)
            Dim r As New Rectangle(_location, _size)
            ' A meter whose Height is set to 0 has nothing inside; its outline alone is drawn.
            If r.Width > 0 AndAlso r.Height > 0 Then
                If _backStyle = BackStyle.Opaque Then
                    Using b As New SolidBrush(_backColor)
                        g.FillRectangle(b, r)
                    End Using
                End If
                If _fillStyle = FillStyle.Solid Then
                    If _fillGradientStyle = FillGradientStyle.Vertical Then
                        Using b As New LinearGradientBrush(r, _fillColor, _fillGradientColor, LinearGradientMode.Vertical)
                            ' Without this the first row would take the end colour.
                            b.WrapMode = WrapMode.TileFlipXY
                            g.FillRectangle(b, r)
                        End Using
                    Else
                        Using b As New SolidBrush(_fillColor)
                            g.FillRectangle(b, r)
                        End Using
                    End If
                End If
            End If
            If r.Width >= 0 AndAlso r.Height >= 0 Then
                Using p As New Pen(BorderColor)
                    g.DrawRectangle(p, r)
                End Using
            End If
        End Sub

    End Class

    ''' <summary>A straight line from (X1, Y1) to (X2, Y2) in BorderColor, BorderWidth pixels wide.</summary>
    Public Class LineShape
        Inherits Shape

        Private _x1, _y1, _x2, _y2 As Integer
        Private _borderWidth As Integer = 1

        Public Property X1 As Integer
            Get
                Return _x1
            End Get
            Set(ByVal value As Integer)
                _x1 = value
                Changed()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return _y1
            End Get
            Set(ByVal value As Integer)
                _y1 = value
                Changed()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return _x2
            End Get
            Set(ByVal value As Integer)
                _x2 = value
                Changed()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return _y2
            End Get
            Set(ByVal value As Integer)
                _y2 = value
                Changed()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return _borderWidth
            End Get
            Set(ByVal value As Integer)
                _borderWidth = value
                Changed()
            End Set
        End Property

        Friend Overrides Sub Draw(ByVal g As Graphics)
            Using p As New Pen(BorderColor, Math.Max(1, _borderWidth))
                g.DrawLine(p, _x1, _y1, _x2, _y2)
            End Using
        End Sub

    End Class

End Namespace
