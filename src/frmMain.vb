Imports Dart.Snmp, System.Globalization, System.IO, System.Security.Cryptography, Microsoft.VisualBasic.FileIO
Imports System.Data, System.Data.SqlClient
Imports PACNFirm.clsDB
Imports PACNFirm.clsPACNetworking

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ColumnHeaderVS As ColumnHeader
    Friend WithEvents VSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents lblZones As Label
    Friend WithEvents btnAdjustLoudspeakerZone As Button
    Friend WithEvents mnuClearLoudspeakerZone As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents mnuRemoveAllLoudspeakerZone As ToolStripMenuItem
    Friend WithEvents mnuAddControlGoupToLoudSpeakerZone As ToolStripMenuItem
    Friend WithEvents btnMuteSpkr As Button
    Friend WithEvents lblValue2Hold As Label
    Friend WithEvents lblPtr As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lblChangeResult As Label
    Friend WithEvents txtSerialReply As TextBox
    ''' <summary>
    ''' This timer also runs on the UI thread, so it cannot overlap the serial port's DataReceived
    ''' work, which arrives on a worker thread.
    ''' </summary>
    Friend WithEvents TimerWCC As System.Windows.Forms.Timer
    Friend WithEvents ExitDemoModeToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' A DateTime field starts as DateTime.MinValue. The first comparison with nowMin therefore
    ''' always sees a different minute and triggers a load.
    ''' </summary>
    Private processedMin As DateTime ' Timer time used to auto-load masking device values when the Timer1 thread reads the minute
    Private nowMin As DateTime 'Current time at start of thread
    Private iButtonPointer As Integer
    Private mCtr As Integer
    Private tmpPointer As Integer

#Region "public segment"
    ''' <summary>
    ''' A SqlConnection cannot be used from more than one thread at once. Only one command may read
    ''' through it at a time unless multiple active result sets are enabled in the connection
    ''' string.
    ''' </summary>
    Private myConnection As SqlConnection

    ''' <summary>
    ''' As a Boolean field this starts False. A new form reports no pending write until some code
    ''' sets it.
    ''' </summary>
    Private booPEPdirty As Boolean ' This is true until the db has been written with the current value(s) of the PeP and ES

#End Region

    ''' <summary>
    ''' Single holds whole numbers exactly only up to 16,777,216. Fractional steps such as 0.1
    ''' accumulate rounding error when added repeatedly.
    ''' </summary>
    Private demoPointer As Single
    ''' <summary>
    ''' Long is 64-bit in Visual Basic. An Integer result assigned here widens without loss.
    ''' </summary>
    Private retVal1 As Long
    Private retVal2 As Long

    ''' <summary>
    ''' Winmm's MCI command call, bound to its ANSI entry point. Command text and file paths are
    ''' converted to the system code page, so characters outside that code page are lost. A result
    ''' is only written back when lpstrReturnString is a buffer already padded to uReturnLength
    ''' characters (for example Space(128) with 128). Otherwise pass Nothing and 0. Zero means
    ''' success, and any other value is an MCI error code. Pass IntPtr.Zero as hwndCallback when no
    ''' notify message is wanted.
    ''' </summary>
    Private Declare Ansi Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As IntPtr) As Integer

End Class
