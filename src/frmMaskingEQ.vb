' Declares the controls and form-level state of a Windows Forms window that draws line and
' rectangle shapes through a Microsoft.VisualBasic.PowerPacks ShapeContainer. Beside the shapes it
' holds labels, buttons, a text box, two checkboxes and two sets of eight combo boxes. Every
' control is a Friend WithEvents field, so handlers in this partial class can attach to it with
' Handles clauses. The Declarations region keeps private state for dragging shapes with the mouse,
' colors saved while the pointer hovers, a highlighted index, and a few flags and arrays that
' start at their type defaults. Imports System.Math lets members such as Abs and Round be called
' without the Math prefix.
Imports Dart.Snmp
Imports Dart.Snmp.SnmpVersion
Imports Dart.Snmp.TrapSeverity
Imports Dart.Snmp.Interop
Imports System.Math


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMaskingEQ
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' PowerPacks LineShape and RectangleShape objects are drawn only while they sit in a
    ''' ShapeContainer's Shapes collection, so the line and rectangle fields below depend on this
    ''' container being set up and added to the form.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' Labels are plain display controls; WithEvents still lets click or mouse handlers be bound to
    ''' each one by name.
    ''' </summary>
    Friend WithEvents lbl20 As System.Windows.Forms.Label
    Friend WithEvents lbl19 As System.Windows.Forms.Label
    Friend WithEvents lbl18 As System.Windows.Forms.Label
    Friend WithEvents lbl17 As System.Windows.Forms.Label
    Friend WithEvents lbl16 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lbl15 As System.Windows.Forms.Label
    Friend WithEvents lbl14 As System.Windows.Forms.Label
    Friend WithEvents lbl13 As System.Windows.Forms.Label
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents lbl11 As System.Windows.Forms.Label
    Friend WithEvents lbl10 As System.Windows.Forms.Label
    Friend WithEvents lbl9 As System.Windows.Forms.Label
    Friend WithEvents lbl8 As System.Windows.Forms.Label
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl125 As System.Windows.Forms.Label
    ''' <summary>
    ''' LineShape fields draw straight lines on the container, and their positions are set through
    ''' their endpoint coordinates rather than Location.
    ''' </summary>
    Friend WithEvents line9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents line8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents line7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents line6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lbl160 As System.Windows.Forms.Label
    Friend WithEvents lbl200 As System.Windows.Forms.Label
    Friend WithEvents line20 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents line19 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents line18 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents line17 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents line16 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents line15 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents line14 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents line13 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents line12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents line11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents line10 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' Changing which object a WithEvents field holds detaches the Handles handlers from the old
    ''' control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents btnFlat As System.Windows.Forms.Button
    ''' <summary>
    ''' These RectangleShape fields are declared WithEvents so mouse events raised by each shape,
    ''' such as MouseDown and MouseMove, can be handled like those of ordinary controls.
    ''' </summary>
    Friend WithEvents RectangleShape8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape13 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape12 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape19 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape18 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape17 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape16 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape15 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape14 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lbl250 As System.Windows.Forms.Label
    Friend WithEvents lbl315 As System.Windows.Forms.Label
    Friend WithEvents lbl400 As System.Windows.Forms.Label
    ''' <summary>
    ''' These eight buttons, btn1 through btn8, are numbered like the eight combo boxes in each of
    ''' the cbVZ sets below.
    ''' </summary>
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents txtHighLight As System.Windows.Forms.TextBox
    Friend WithEvents btnAE As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents chkUnlinkAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkVZSync As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblSpkr1 As System.Windows.Forms.Label
    Friend WithEvents btnSaveVzones As System.Windows.Forms.Button
    ''' <summary>
    ''' The _A set holds eight combo boxes, cbVZ1_A through cbVZ8_A, paired by number with cbVZ1
    ''' through cbVZ8 below.
    ''' </summary>
    Friend WithEvents cbVZ8_A As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ7_A As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ6_A As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ5_A As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ4_A As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ3_A As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ2_A As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ1_A As System.Windows.Forms.ComboBox
    Friend WithEvents lblSkrZones As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox's SelectedIndex is -1 while nothing is selected, so code reading these boxes must
    ''' handle that case before using the index.
    ''' </summary>
    Friend WithEvents cbVZ8 As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ7 As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ6 As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ1 As System.Windows.Forms.ComboBox

#Region "Declarations"

    ''' <summary>
    ''' Dim at class level declares a Private field, so every variable in this region is visible
    ''' only inside frmMaskingEQ and starts at its type default.
    ''' </summary>
    Dim dragging As Integer         'for dragging
    ''' <summary>
    ''' Starts at 0, which is also a valid index value, so the field alone cannot show that nothing
    ''' is highlighted yet.
    ''' </summary>
    Dim iHighlighted As Integer
    Dim oldShapePosition As Point   'for storing the position of the shape before moving
    Dim mouseDownX As Integer       'for moving
    Dim mouseDownY As Integer       'for moving
    Dim fillclr As Color            'storage var for start color of the rectangle on mousehover event
    Dim fillGrad As Color           'storage var for color of the 'gradient arrows' on mousehover event
    Dim hlightClr As Color          'storage var for start color of the rectangles during mousehover
    ''' <summary>
    ''' Declared without bounds, the array is Nothing until it is assigned or given a size with
    ''' ReDim, and indexing it before then throws NullReferenceException.
    ''' </summary>
    Dim LineVert() As Integer

    ''' <summary>
    ''' Holds 0 until it is assigned, so a zero value cannot tell apart "no button recorded" from a
    ''' button stored with ID 0.
    ''' </summary>
    Dim iTimerButtonID As Integer

    ''' <summary>
    ''' Boolean fields start as False, so this flag is clear until code sets it.
    ''' </summary>
    Dim booKillClick As Boolean

    ''' <summary>
    ''' Starts at 0 like the other Integer fields in this region.
    ''' </summary>
    Dim v4InputChannel As Integer
    ''' <summary>
    ''' Like LineVert, this array is Nothing until it is assigned or sized with ReDim, and reading
    ''' it earlier throws NullReferenceException.
    ''' </summary>
    Dim tmpVol() As Integer
    ''' <summary>
    ''' Starts as False until code sets it.
    ''' </summary>
    Dim boo100Hz As Boolean
#End Region

End Class
