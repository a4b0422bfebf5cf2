' Declares the setup form's controls as event-bound fields, along with form-level state fields,
' and releases the form's components on disposal. The constructor builds the control tree by
' calling InitializeComponent, so the control fields stay Nothing until that call has run.
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNetSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' Managed components are released only on an explicit Dispose (disposing is True),
            ' never from the finalizer path, and only if the container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base form then releases its window handle and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles bind to these controls, and rebinds them
    ''' whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents chkEnableControlData As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPasswords As System.Windows.Forms.CheckBox
    Friend WithEvents btnSavePasswords As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAdminPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtBasicPassword As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveCC As System.Windows.Forms.Button
    Friend WithEvents btnSaveRemote As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cmbCmdInterval As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMonInterval As System.Windows.Forms.ComboBox
    Friend WithEvents chkShowDebug As System.Windows.Forms.CheckBox
    Friend WithEvents grpSetup As System.Windows.Forms.GroupBox
    Friend WithEvents chkRepeatEQ As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveSettings As System.Windows.Forms.Button
    Friend WithEvents btnAdvanced As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmbAdvanced As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents chkShowLimiter As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents chkVSZones As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowVirtualOnly As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents cbCCDevice As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level makes these private fields; the Booleans start False, the Integer 0, and
    ''' the Strings Nothing.
    ''' </summary>
    Dim strID As String
    Dim strIDas As String
    Dim booEditSoftStart As Boolean
    Dim ProfileIndex As Integer
    Dim booIPDirty As Boolean
    Dim booSavePaswords As Boolean
    Dim booSavePrefs As Boolean
    ''' <summary>
    ''' Each form instance gets its own instance, created when the field initializers run inside
    ''' New, before the constructor body's InitializeComponent call.
    ''' </summary>
    Dim myAdvancedSched As New frmAdvancedSched

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
