' Sets up the main form's companion forms, disposes several of them when the main form closes,
' sizes the columns of ListView1 for a large or a compact layout, and reduces a long device name
' to a short model name. Every child form is created as a field when frmMain is constructed. Both
' layout methods read the same show flags and write the same eighteen column indices. Option
' Compare Text makes the InStr searches below case-insensitive.
Option Compare Text

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These forms are created once with frmMain and last as long as it does, so other code reuses
    ''' the same instances.
    ''' </summary>
    Public myformOutputMgr As New frmOutput
    Public myformInputMgr As New frmInput
    Private myformInputLimiter As New frmInputLimiter
    Public myformPoElimiter As New frmPoElimiter
    Public myformMasking As New frmMaskingEQ
    Private mySplashScreen As New frmSplash
    Private myAdvancedSched As New frmAdvancedSched
    Private myfrmConfigDevice As New frmConfigDevice
    Private myfrmLongZoneNames As New frmLongZoneNames

    ''' <summary>
    ''' Only four of the forms created above are disposed here. The main timer is disabled before
    ''' them, so it raises no further ticks while they are torn down.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TimerMain1.Enabled = False      'disable the main timer
        'make sure that all forms are closed so they have a chance to terminate their timers
        myformOutputMgr.Dispose()
        myformInputMgr.Dispose()        'dispose of the input form
        myformMasking.Dispose()        'dispose of the masking form
        myfrmConfigDevice.Dispose()
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Hidden columns get a width of 0 rather than being removed, so indices 0 to 17 always refer
    ''' to the same columns. Any new column must be sized here and in LittleColumns.
    ''' </summary>
    Private Sub BigColumns()
        Dim maxWidth As Integer

        maxWidth = 120
        ' The zone name width is ZoneNameLength times 10, with a floor of 120. A length of 15
        ' gives 150, and a length of 10 gives 100, so 120 is kept.
        If (ZoneNameLength * 10) > maxWidth Then maxWidth = ZoneNameLength * 10


        ' Columns 0 and 1 swap widths. With booOrderByIP True, column 0 gets 130 and column 1 gets
        ' 80; otherwise the two values are reversed.
        If booOrderByIP = True Then
            ListView1.Columns(0).Width = 130
            ListView1.Columns(1).Width = 80
        Else
            ListView1.Columns(0).Width = 80
            ListView1.Columns(1).Width = 130
        End If
        ListView1.Columns.Item(2).Width = 100 'name width
        ListView1.Columns(3).Width = maxWidth 'zone name
        If booShowVirtualSpeakerZones Then      ' show virtual speaker zones
            ListView1.Columns(4).Width = 480
        Else
            ListView1.Columns(4).Width = 0
        End If
        If booShowSchedule Then
            ListView1.Columns(5).Width = 60
            ListView1.Columns(6).Width = 120
        Else
            ListView1.Columns(5).Width = 0
            ListView1.Columns(6).Width = 0
        End If
        If booShowModStatus Then
            ListView1.Columns(7).Width = 110
        Else
            ListView1.Columns(7).Width = 0
        End If
        ' Column 8 is set to 0 in both layouts whatever the flags are.
        ListView1.Columns.Item(8).Width = 0 'text model col
        If booShowNotes Then
            ListView1.Columns(9).Width = 200
        Else
            ListView1.Columns(9).Width = 0
        End If
        If booShowBundleNos Then
            ListView1.Columns(10).Width = 60
            ListView1.Columns(11).Width = 50
        Else
            ListView1.Columns(10).Width = 0
            ListView1.Columns(11).Width = 0
        End If
        If booShowSoftStart Then
            ListView1.Columns(12).Width = 60
        Else
            ListView1.Columns(12).Width = 0
        End If
        If booShowNetErrors Then
            ListView1.Columns(13).Width = 70
            ListView1.Columns(14).Width = 120
            ListView1.Columns(15).Width = 90
            ListView1.Columns(16).Width = 120
        Else
            ListView1.Columns(13).Width = 0
            ListView1.Columns(14).Width = 0
            ListView1.Columns(15).Width = 0
            ListView1.Columns(16).Width = 0
        End If
        If booShowAE Then                               'Show Automatic Equalization column
            ListView1.Columns(17).Width = 130
        Else
            ListView1.Columns(17).Width = 0
        End If
    End Sub

    ''' <summary>
    ''' Applies the same show flags as BigColumns with smaller widths. The notes column stays at 200
    ''' in both layouts.
    ''' </summary>
    Private Sub LittleColumns()

        Dim maxWidth As Integer

        maxWidth = 90
        ' Here the multiplier is 7 and the floor is 90. A length of 20 gives 140, and a length of
        ' 12 gives 84, so 90 is kept.
        If (ZoneNameLength * 7) > maxWidth Then maxWidth = ZoneNameLength * 7

        If booOrderByIP = True Then
            ListView1.Columns(0).Width = 94
            ListView1.Columns(1).Width = 70
        Else
            ListView1.Columns(0).Width = 70
            ListView1.Columns(1).Width = 94
        End If
        ListView1.Columns.Item(2).Width = 70 'name width
        ListView1.Columns(3).Width = maxWidth 'zone name
        If booShowVirtualSpeakerZones Then      ' show virtual speaker zones
            ListView1.Columns(4).Width = 320
        Else
            ListView1.Columns(4).Width = 0
        End If
        If booShowSchedule Then
            ListView1.Columns(5).Width = 48
            ListView1.Columns(6).Width = 108
        Else
            ListView1.Columns(5).Width = 0
            ListView1.Columns(6).Width = 0
        End If
        If booShowModStatus Then
            ListView1.Columns(7).Width = 60
        Else
            ListView1.Columns(7).Width = 0
        End If
        ListView1.Columns.Item(8).Width = 0 'text model col
        If booShowNotes Then
            ListView1.Columns(9).Width = 200
        Else
            ListView1.Columns(9).Width = 0
        End If
        If booShowBundleNos Then
            ListView1.Columns(10).Width = 38
            ListView1.Columns(11).Width = 34
        Else
            ListView1.Columns(10).Width = 0
            ListView1.Columns(11).Width = 0
        End If
        If booShowSoftStart Then
            ListView1.Columns(12).Width = 48
        Else
            ListView1.Columns(12).Width = 0
        End If
        If booShowNetErrors Then
            ' The four net error columns alternate 90 and 70 here, while BigColumns uses 70, 120,
            ' 90 and 120.
            ListView1.Columns(13).Width = 90
            ListView1.Columns(14).Width = 70
            ListView1.Columns(15).Width = 90
            ListView1.Columns(16).Width = 70
        Else
            ListView1.Columns(13).Width = 0
            ListView1.Columns(14).Width = 0
            ListView1.Columns(15).Width = 0
            ListView1.Columns(16).Width = 0
        End If
        If booShowAE Then                               'Show Automatic Equalization column
            ListView1.Columns(17).Width = 100
        Else
            ListView1.Columns(17).Width = 0
        End If
    End Sub
    ''' <summary>
    ''' InStr returns 0 when the text is not found, and also for an empty or Nothing name, so those
    ''' cases return "unknown". The checks run in order and the first match wins: a name containing
    ''' both DS3002 and DS8000 gives "DS3002", and "ds3008" matches regardless of case.
    ''' </summary>
    Private Function GetShortDeviceName(ByVal lngname As String) As String
        If InStr(lngname, "DS3002") <> 0 Then Return "DS3002"
        If InStr(lngname, "DS3008") <> 0 Then Return "DS3008"
        If InStr(lngname, "DS8000") <> 0 Then Return "DS8000"
        Return "unknown"
    End Function
End Class
