' A small replacement for the PowerPacks shapes library, written for this program's callers: the
' control that holds the shapes, paints them and passes the mouse on to them.

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' A control whose surface shows its Shapes over the parent's background. Shapes earlier in
    ''' Shapes lie above later ones: they are drawn last and hit first, so a slider listed before
    ''' its track line is drawn on the line. The container keeps itself behind its siblings, so the
    ''' parent's other controls (labels, value boxes, a note laid over hidden sliders) stay in view.
    ''' Mouse: a press on a RectangleShape raises that shape's MouseDown with X/Y relative to the
    ''' shape. The container's own MouseDown, MouseMove and MouseUp (container coordinates) are raised
    ''' as for any control, over a shape or not, and the control keeps the mouse while a button is
    ''' down, so a drag that starts on a shape is followed through the container's MouseMove and
    ''' ends with its MouseUp. A release on the shape that was pressed then raises that shape's Click.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control

        Private ReadOnly _shapes As ShapeCollection
        Private _pressed As RectangleShape
        Private _host As Control

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or
                     ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw, True)
            BackColor = Color.Transparent
            _shapes = New ShapeCollection(Me)
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return _shapes
            End Get
        End Property

        ''' <summary>The topmost visible rectangle under the container point p, or Nothing.</summary>
        Private Function RectangleAt(ByVal p As Point) As RectangleShape
            For Each s As Shape In _shapes.Items
                Dim r As RectangleShape = TryCast(s, RectangleShape)
                If r IsNot Nothing AndAlso r.Visible AndAlso r.Contains(p) Then Return r
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For i As Integer = _shapes.Items.Count - 1 To 0 Step -1
                If _shapes.Items(i).Visible Then _shapes.Items(i).Draw(e.Graphics)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            _pressed = RectangleAt(e.Location)
            If _pressed IsNot Nothing Then
                _pressed.RaiseMouseDown(New MouseEventArgs(e.Button, e.Clicks,
                    e.X - _pressed.Location.X, e.Y - _pressed.Location.Y, e.Delta))
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            Dim pressed As RectangleShape = _pressed
            _pressed = Nothing
            MyBase.OnMouseUp(e)
            If pressed IsNot Nothing AndAlso pressed Is RectangleAt(e.Location) Then
                pressed.RaiseClick(EventArgs.Empty)
            End If
        End Sub

        ''' <summary>
        ''' Goes behind the controls of its new parent, and again behind each control added there
        ''' later (the designers add some controls after the container).
        ''' </summary>
        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            If _host IsNot Nothing Then RemoveHandler _host.ControlAdded, AddressOf HostControlAdded
            _host = Parent
            If _host IsNot Nothing Then
                AddHandler _host.ControlAdded, AddressOf HostControlAdded
                SendToBack()
            End If
            MyBase.OnParentChanged(e)
        End Sub

        Private Sub HostControlAdded(ByVal sender As Object, ByVal e As ControlEventArgs)
            If e.Control IsNot Me Then SendToBack()
        End Sub

    End Class

    ''' <summary>The shapes of one container, topmost first.</summary>
    Public Class ShapeCollection

        Private ReadOnly _owner As ShapeContainer
        Friend ReadOnly Items As New List(Of Shape)

        Friend Sub New(ByVal owner As ShapeContainer)
            _owner = owner
        End Sub

        ''' <summary>Adds the shapes below those already held, in the order given.</summary>
        Public Sub AddRange(ByVal shapes As Shape())
            For Each s As Shape In shapes
                If s.Container IsNot Nothing Then
                    s.Container.Shapes.Items.Remove(s)
                    s.Container.Invalidate()
                End If
                s.Container = _owner
                Items.Add(s)
            Next
            _owner.Invalidate()
        End Sub

    End Class

End Namespace
