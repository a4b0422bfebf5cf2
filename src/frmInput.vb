Imports Dart.Snmp
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The DesignerGenerated attribute marks this part of the class as maintained by the Windows
    ''' Forms designer, which rewrites these declarations when the form is edited visually, so hand
    ''' edits here can be lost. Because the class is Partial, these fields belong to the single
    ''' frmInput class formed from all its Partial declarations in this namespace.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because these Friend fields are declared WithEvents, any method of the class can use Handles
    ''' on their events. Assigning a new object to one of them in Visual Basic unhooks those
    ''' handlers from the old object and hooks them to the new one. Friend makes each field
    ''' reachable from any code in the same assembly.
    ''' </summary>
    Friend WithEvents LineShape20 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape19 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape18 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape17 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape16 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape15 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' A TabPage shows its controls only while it is in a TabControl's TabPages collection and is
    ''' the selected page.
    ''' </summary>
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox_CLim As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtRatio As System.Windows.Forms.TextBox
    ''' <summary>
    ''' CheckedChanged is raised whenever Checked changes, including when code sets it. A handler
    ''' that sets this box itself can therefore run again inside its own call.
    ''' </summary>
    Friend WithEvents chkByPassCL As System.Windows.Forms.CheckBox
    Friend WithEvents btnDefault As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents lblBelow As System.Windows.Forms.Label
    Friend WithEvents lblKnee As System.Windows.Forms.Label
    Friend WithEvents lblAbove As System.Windows.Forms.Label
    Friend WithEvents txtSoftKnee As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Setting a TrackBar's Value outside Minimum to Maximum throws ArgumentOutOfRangeException
    ''' rather than clamping. For example, with the default range of 0 to 10, setting Value to 11
    ''' throws. Code that copies a typed number into a track bar has to check the range first.
    ''' </summary>
    Friend WithEvents trkSoftKnee As System.Windows.Forms.TrackBar
    Friend WithEvents trkAttack As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' TextChanged is raised for assignments made by code as well as for typing. Handlers that keep
    ''' a text box and a track bar in step can trigger each other in turn unless one of them stops
    ''' the loop.
    ''' </summary>
    Friend WithEvents txtAttack As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ShapeContainer is a control that hosts PowerPacks shapes. A LineShape or RectangleShape is
    ''' painted only while it is in some container's Shapes collection, and its Left and Top are
    ''' measured from that container, not from the form.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' The visible extent of a RectangleShape comes from its Integer Left, Top, Width and Height. A
    ''' bar drawn as a level is sized by changing Width or Height, whichever runs along the bar.
    ''' </summary>
    Friend WithEvents CompMeter As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRelease As System.Windows.Forms.TextBox
    Friend WithEvents txtThreshHold As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents trkRelease As System.Windows.Forms.TrackBar
    Friend WithEvents trkRatio As System.Windows.Forms.TrackBar
    Friend WithEvents TrkThreshold As System.Windows.Forms.TrackBar
    Friend WithEvents txtPointer As System.Windows.Forms.TextBox
    Friend WithEvents txtPointer2 As System.Windows.Forms.TextBox
    Friend WithEvents txtInputDemo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TabControl4 is a separate tab control from whatever control holds TabPage2. Its
    ''' SelectedIndex counts only its own pages.
    ''' </summary>
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt4EQ1 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txt4EQ8 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txt4EQ2 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txt4EQ7 As System.Windows.Forms.TextBox
    Friend WithEvents txt4EQ6 As System.Windows.Forms.TextBox
    Friend WithEvents txt4EQ5 As System.Windows.Forms.TextBox
    Friend WithEvents txt4EQ4 As System.Windows.Forms.TextBox
    Friend WithEvents txt4EQ3 As System.Windows.Forms.TextBox
    Friend WithEvents ShapeContainer5 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Rec7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Rec1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    ''' <summary>
    ''' RecSliderLvl is declared with the numbered Rec shapes, but it is a separate field. Code that
    ''' walks Rec1 to Rec8 by name does not reach it.
    ''' </summary>
    Friend WithEvents RecSliderLvl As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents LineShape26 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape25 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Rec8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Rec6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Rec5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Rec4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Rec3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Rec2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents LineShape11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape13 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape21 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape22 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape23 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape24 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents btnAE As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtAttackSroll As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The private fields below start at zero, False, Point.Empty or Color.Empty. As form fields
    ''' they keep their values across event handler calls until code changes them, and nothing in
    ''' these declarations resets them per event.
    ''' </summary>
    Private dragging As Integer
    Private iHighlighted As Integer

    ''' <summary>
    ''' Point is a value type, so storing a shape's Location here takes a copy. Moving the shape
    ''' afterwards leaves this stored position unchanged, which is what lets it be restored or
    ''' compared later.
    ''' </summary>
    Private oldShapePosition As Point
    ''' <summary>
    ''' The X and Y are kept as two Integers apart from the Point above, so they must be updated
    ''' together to stay consistent.
    ''' </summary>
    Private mouseDownX As Integer
    Private mouseDownY As Integer
    ''' <summary>
    ''' Until assigned, these colours are Color.Empty, which has alpha zero and does not compare
    ''' equal to Color.Black. Painting with them before they are set does not give an ordinary
    ''' opaque colour.
    ''' </summary>
    Private fillclr As Color
    ''' <summary>
    ''' Color equality compares the known-colour name and state as well as the ARGB value. So
    ''' Color.FromArgb(255, 0, 0, 0) is not equal to Color.Black even though both are opaque black.
    ''' Comparisons should use ToArgb when only the value matters.
    ''' </summary>
    Private fillGrad As Color
    Private hlightClr As Color
    ''' <summary>
    ''' This flag stays True after it is set until code sets it back to False. A click that arrives
    ''' in between sees the old value.
    ''' </summary>
    Private booKillClick As Boolean
    ''' <summary>
    ''' The zero this Integer starts with is the same as an ID that is explicitly zero, so a zero
    ''' here does not by itself show that no ID has been stored.
    ''' </summary>
    Private iTimerButtonID As Integer

End Class
