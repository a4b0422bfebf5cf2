' Declares a Windows Forms form as a partial class, with its controls, PowerPacks shapes and a
' timer held as fields. The constructor calls InitializeComponent. Dispose releases the components
' container before the base form cleans up. A few private fields at the end keep per-instance
' state. Option Explicit On makes every variable need a declaration before use.
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOutput
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Any control field read before InitializeComponent assigns it is still Nothing, so code that
    ''' touches controls belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The attribute tells the debugger to step over this method by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws, so
        ' the form's own handle and child controls are still released.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects may already be finalized, so the container is left alone. The Nothing check
            ' covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Container for non-control components. Disposing it disposes everything it holds.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets Handles clauses bind event procedures to them, and
    ''' reassigning a field moves those bindings to the new object automatically.
    ''' </summary>
    Friend WithEvents cmbOutCh As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txt8 As System.Windows.Forms.TextBox
    Friend WithEvents txt7 As System.Windows.Forms.TextBox
    Friend WithEvents txt6 As System.Windows.Forms.TextBox
    Friend WithEvents txt4 As System.Windows.Forms.TextBox
    Friend WithEvents txt3 As System.Windows.Forms.TextBox
    Friend WithEvents txt2 As System.Windows.Forms.TextBox
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents txt5 As System.Windows.Forms.TextBox
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can update controls
    ''' directly without marshalling.
    ''' </summary>
    Friend WithEvents TimerOut1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' PowerPacks shapes are not controls. They draw only when placed inside a ShapeContainer such
    ''' as ShapeContainer1.
    ''' </summary>
    Friend WithEvents CompMeter As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btnSelectLeft As System.Windows.Forms.Button
    Friend WithEvents btnSelectRight As System.Windows.Forms.Button
    Friend WithEvents txtOutLevel As System.Windows.Forms.TextBox
    Friend WithEvents txtOutNetworkLevel As System.Windows.Forms.TextBox
    Friend WithEvents lbln4 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblNetLevel As System.Windows.Forms.Label
    Friend WithEvents lblAnLevel As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents SliderNet8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents SliderNet7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents SliderNet6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents cbVZ7_A As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ6_A As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ5_A As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ4_A As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ3_A As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ2_A As System.Windows.Forms.ComboBox
    Friend WithEvents cbVZ1_A As System.Windows.Forms.ComboBox
    Friend WithEvents btnSaveVzones As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblSpkr1 As System.Windows.Forms.Label
    Friend WithEvents chkVZSync As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label

#End Region

    ''' <summary>
    ''' Only ptr gets an explicit start value. The others take the language defaults: 0 for the
    ''' numeric fields, False for the Boolean, (0, 0) for the Point and an empty Color for each
    ''' Color field.
    ''' </summary>
    Private dragging As Integer
    Private iHighlighted As Integer
    Private oldShapePosition As Point
    Private mouseDownX As Integer
    Private mouseDownY As Integer
    Private fillclr As Color
    Private fillGrad As Color
    Private hlightClr As Color
    Private fillclrM As Color
    Private fillGradM As Color
    Private hlightClrM As Color
    Private booKillClick As Boolean
    Private iTimerButtonID As Integer
    Private ptr As Integer = 0
    ''' <summary>
    ''' Long is 64-bit in Visual Basic, so these two fields hold wider values than the Integer
    ''' fields above.
    ''' </summary>
    Private retVal1 As Long
    Private retVal2 As Long

End Class
