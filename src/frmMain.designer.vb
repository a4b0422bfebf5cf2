Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadConfigurationFromFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncludeLocationIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcludeLocationIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveConfigurationToFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.RestoreSystemSettingsFromDiskFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveSystemSettingsToDiskFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePreset1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePreset2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePreset3ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePreset4ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePreset5ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePreset6ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePreset7ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePreset8ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.LoadPreset1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadPreset1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadPreset2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadPreset3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadPreset4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadPreset5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadPreset6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadPreset7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadPreset8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ViewDeviceMonitorTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetworkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MuteSoundMaskingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReleaseMuteCommandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.TurnONMaskingScheduleForSelectedDS8000sToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearSoftStartStatusForAllDevicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TurnOffSoftStartForSelectedZoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuClearLoudspeakerZone = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemoveAllLoudspeakerZone = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddControlGoupToLoudSpeakerZone = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripBundle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ActiveEmitterToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.StandardSpeakerToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip125to10k = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip100to8k = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResyncToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.SetModifiedStatusForAllDevicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearModifiedStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoundmaskingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewEQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.InputManagerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InputLimitersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InputFiltersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputManagerToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OutputManagerToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PoeLimitersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowSystemPresetsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemMuteButton = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SmallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LargeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowNotesOnDeviceListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowTransAndRecOnDeviceListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowVersionNumbersOnDeviceListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowScheduleInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripShowSoftStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowModifiedStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplayNetworkErrorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripAE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.BigDeviceListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator()
        Me.OrderByLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrderByIPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.DemoModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitDemoModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBoxHome = New System.Windows.Forms.GroupBox()
        Me.GroupBoxEasyButtons = New System.Windows.Forms.GroupBox()
        Me.btnAdjustLoudspeakerZone = New System.Windows.Forms.Button()
        Me.btnMute = New System.Windows.Forms.Button()
        Me.GrpAdjustAll = New System.Windows.Forms.GroupBox()
        Me.lblChangeResult = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblPtr = New System.Windows.Forms.Label()
        Me.lblValue2Hold = New System.Windows.Forms.Label()
        Me.btnMuteSpkr = New System.Windows.Forms.Button()
        Me.lblZones = New System.Windows.Forms.Label()
        Me.btnMuteZone = New System.Windows.Forms.Button()
        Me.chkAllEight = New System.Windows.Forms.CheckBox()
        Me.txtLoc = New System.Windows.Forms.TextBox()
        Me.lblSelect8000 = New System.Windows.Forms.Label()
        Me.lblSelectSpeaker = New System.Windows.Forms.Label()
        Me.labelLoc = New System.Windows.Forms.Label()
        Me.LabelIP = New System.Windows.Forms.Label()
        Me.lblSpeakerNo = New System.Windows.Forms.Label()
        Me.btnSpkrDown = New System.Windows.Forms.Button()
        Me.btnSpkrUp = New System.Windows.Forms.Button()
        Me.btn8000down = New System.Windows.Forms.Button()
        Me.btn8000up = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblCurrent2 = New System.Windows.Forms.Label()
        Me.lblCurrentSpeaker = New System.Windows.Forms.Label()
        Me.lblCurrent = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lbldBChange = New System.Windows.Forms.Label()
        Me.btnMaskingDOWN = New System.Windows.Forms.Button()
        Me.btnMaskingUP = New System.Windows.Forms.Button()
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.btnDone = New System.Windows.Forms.Button()
        Me.lbl8000s = New System.Windows.Forms.Label()
        Me.cmbZoneAdj = New System.Windows.Forms.ComboBox()
        Me.btnAdjustSpeaker = New System.Windows.Forms.Button()
        Me.btnAdjustZone = New System.Windows.Forms.Button()
        Me.btnProfile8 = New System.Windows.Forms.Button()
        Me.btnProfile7 = New System.Windows.Forms.Button()
        Me.btnProfile5 = New System.Windows.Forms.Button()
        Me.btnProfile6 = New System.Windows.Forms.Button()
        Me.btnProfile4 = New System.Windows.Forms.Button()
        Me.btnProfile3 = New System.Windows.Forms.Button()
        Me.btnProfile1 = New System.Windows.Forms.Button()
        Me.btnProfile2 = New System.Windows.Forms.Button()
        Me.btnAdjustAllMasking = New System.Windows.Forms.Button()
        Me.PboxAtlanta = New System.Windows.Forms.PictureBox()
        Me.GroupBoxDeviceList = New System.Windows.Forms.GroupBox()
        Me.chkMirror = New System.Windows.Forms.CheckBox()
        Me.txtSerialReply = New System.Windows.Forms.TextBox()
        Me.chkLinkZone = New System.Windows.Forms.CheckBox()
        Me.btnOutput = New System.Windows.Forms.Button()
        Me.btnInput = New System.Windows.Forms.Button()
        Me.btnMaskingGen = New System.Windows.Forms.Button()
        Me.btnSaveFirm = New System.Windows.Forms.Button()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnZoneDown = New System.Windows.Forms.Button()
        Me.btnZoneUp = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.btnRefreshNetwork = New System.Windows.Forms.Button()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.btnLock = New System.Windows.Forms.Button()
        Me.btnUnlock = New System.Windows.Forms.Button()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.btnShowMenu = New System.Windows.Forms.Button()
        Me.btnHideMenu = New System.Windows.Forms.Button()
        Me.btnShowVU = New System.Windows.Forms.Button()
        Me.btnHideMeters = New System.Windows.Forms.Button()
        Me.GroupBoxList = New System.Windows.Forms.GroupBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderVS = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderErrors = New System.Windows.Forms.ColumnHeader()
        Me.ColumnErCode = New System.Windows.Forms.ColumnHeader()
        Me.ColumnUpTime = New System.Windows.Forms.ColumnHeader()
        Me.ColumnConductor = New System.Windows.Forms.ColumnHeader()
        Me.ColumnAE = New System.Windows.Forms.ColumnHeader()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ListBox_IP = New System.Windows.Forms.ListBox()
        Me.GroupBoxOut = New System.Windows.Forms.GroupBox()
        Me.VUout8 = New System.Windows.Forms.PictureBox()
        Me.VUout7 = New System.Windows.Forms.PictureBox()
        Me.VUout6 = New System.Windows.Forms.PictureBox()
        Me.VUout5 = New System.Windows.Forms.PictureBox()
        Me.VUout4 = New System.Windows.Forms.PictureBox()
        Me.VUout3 = New System.Windows.Forms.PictureBox()
        Me.vuOut1 = New System.Windows.Forms.PictureBox()
        Me.VUout2 = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxIn = New System.Windows.Forms.GroupBox()
        Me.VUin8 = New System.Windows.Forms.PictureBox()
        Me.VUin7 = New System.Windows.Forms.PictureBox()
        Me.VUin6 = New System.Windows.Forms.PictureBox()
        Me.VUin5 = New System.Windows.Forms.PictureBox()
        Me.VUin4 = New System.Windows.Forms.PictureBox()
        Me.VUin3 = New System.Windows.Forms.PictureBox()
        Me.VUin2 = New System.Windows.Forms.PictureBox()
        Me.VUin1 = New System.Windows.Forms.PictureBox()
        Me.lblIn8 = New System.Windows.Forms.Label()
        Me.lblIn7 = New System.Windows.Forms.Label()
        Me.lblIn6 = New System.Windows.Forms.Label()
        Me.lblIn5 = New System.Windows.Forms.Label()
        Me.lblIn4 = New System.Windows.Forms.Label()
        Me.lblIn3 = New System.Windows.Forms.Label()
        Me.lblIn2 = New System.Windows.Forms.Label()
        Me.lblIn1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxMask = New System.Windows.Forms.GroupBox()
        Me.VUMskH = New System.Windows.Forms.PictureBox()
        Me.VUMskG = New System.Windows.Forms.PictureBox()
        Me.VUMskF = New System.Windows.Forms.PictureBox()
        Me.VUMskE = New System.Windows.Forms.PictureBox()
        Me.pbG = New System.Windows.Forms.PictureBox()
        Me.pbH = New System.Windows.Forms.PictureBox()
        Me.pbE = New System.Windows.Forms.PictureBox()
        Me.pbF = New System.Windows.Forms.PictureBox()
        Me.lblE = New System.Windows.Forms.Label()
        Me.lblH = New System.Windows.Forms.Label()
        Me.lblG = New System.Windows.Forms.Label()
        Me.lblF = New System.Windows.Forms.Label()
        Me.VUMskD = New System.Windows.Forms.PictureBox()
        Me.VUMskC = New System.Windows.Forms.PictureBox()
        Me.VUMskA = New System.Windows.Forms.PictureBox()
        Me.VUMskB = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtMainDemo = New System.Windows.Forms.TextBox()
        Me.txtReadTime = New System.Windows.Forms.TextBox()
        Me.txtProfileInfo = New System.Windows.Forms.TextBox()
        Me.txtScheduleBar = New System.Windows.Forms.TextBox()
        Me.txtCmdReply = New System.Windows.Forms.TextBox()
        Me.txtCommand = New System.Windows.Forms.TextBox()
        Me.txtRemoteStat6 = New System.Windows.Forms.TextBox()
        Me.txtRemoteStat5 = New System.Windows.Forms.TextBox()
        Me.txtRemoteStat4 = New System.Windows.Forms.TextBox()
        Me.txtRemoteStat3 = New System.Windows.Forms.TextBox()
        Me.txtRemoteStat2 = New System.Windows.Forms.TextBox()
        Me.txtRemoteStat1 = New System.Windows.Forms.TextBox()
        Me.lblRemote = New System.Windows.Forms.Label()
        Me.txtZoneCount = New System.Windows.Forms.TextBox()
        Me.txtErrCount = New System.Windows.Forms.TextBox()
        Me.LabelTimers = New System.Windows.Forms.Label()
        Me.txtSecLevel = New System.Windows.Forms.TextBox()
        Me.txtDirty = New System.Windows.Forms.TextBox()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.txtStatusBar = New System.Windows.Forms.TextBox()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtSlowStartInfo = New System.Windows.Forms.TextBox()
        Me.txtKey = New System.Windows.Forms.TextBox()
        Me.TimerMain1 = New System.Windows.Forms.Timer(Me.components)
        Me.Manager1 = New Dart.Snmp.Manager(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TimerDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSchedules = New System.Windows.Forms.Timer(Me.components)
        Me.TimerButtonRepeat = New System.Windows.Forms.Timer(Me.components)
        Me.TimerContactClosure = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.RemoteCmdTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RemoteMonTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TextpointerIP = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripGenerators = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripInputs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripOutputs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDeviceConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtConDevInfo = New System.Windows.Forms.TextBox()
        Me.TimerWCC = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBoxHome.SuspendLayout()
        Me.GroupBoxEasyButtons.SuspendLayout()
        Me.GrpAdjustAll.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PboxAtlanta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDeviceList.SuspendLayout()
        Me.GroupBoxList.SuspendLayout()
        Me.GroupBoxOut.SuspendLayout()
        CType(Me.VUout8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUout7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUout6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUout5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUout4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUout3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vuOut1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUout2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxIn.SuspendLayout()
        CType(Me.VUin8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUin7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUin6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUin5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUin4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUin3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUin2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUin1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxMask.SuspendLayout()
        CType(Me.VUMskH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUMskG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUMskF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUMskE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUMskD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUMskC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUMskA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VUMskB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.NetworkToolStripMenuItem, Me.SoundmaskingToolStripMenuItem, Me.ViewToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(6, 1, 0, 1)
        Me.MenuStrip1.Size = New System.Drawing.Size(884, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.TabStop = True
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadConfigurationFromFileToolStripMenuItem, Me.SaveConfigurationToFileToolStripMenuItem, Me.ToolStripMenuItem3, Me.RestoreSystemSettingsFromDiskFileToolStripMenuItem, Me.SaveSystemSettingsToDiskFileToolStripMenuItem, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripSeparator3, Me.LoadPreset1ToolStripMenuItem, Me.ToolStripMenuItem13, Me.ViewDeviceMonitorTableToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 22)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadConfigurationFromFileToolStripMenuItem
        '
        Me.LoadConfigurationFromFileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IncludeLocationIDToolStripMenuItem, Me.ExcludeLocationIDToolStripMenuItem})
        Me.LoadConfigurationFromFileToolStripMenuItem.Enabled = False
        Me.LoadConfigurationFromFileToolStripMenuItem.Name = "LoadConfigurationFromFileToolStripMenuItem"
        Me.LoadConfigurationFromFileToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.LoadConfigurationFromFileToolStripMenuItem.Text = "Load Device configuration from File"
        '
        'IncludeLocationIDToolStripMenuItem
        '
        Me.IncludeLocationIDToolStripMenuItem.Name = "IncludeLocationIDToolStripMenuItem"
        Me.IncludeLocationIDToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.IncludeLocationIDToolStripMenuItem.Text = "Include Location ID"
        '
        'ExcludeLocationIDToolStripMenuItem
        '
        Me.ExcludeLocationIDToolStripMenuItem.Name = "ExcludeLocationIDToolStripMenuItem"
        Me.ExcludeLocationIDToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ExcludeLocationIDToolStripMenuItem.Text = "Exclude Location ID"
        '
        'SaveConfigurationToFileToolStripMenuItem
        '
        Me.SaveConfigurationToFileToolStripMenuItem.Enabled = False
        Me.SaveConfigurationToFileToolStripMenuItem.Name = "SaveConfigurationToFileToolStripMenuItem"
        Me.SaveConfigurationToFileToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.SaveConfigurationToFileToolStripMenuItem.Text = "Save Device configuration to File"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(260, 6)
        '
        'RestoreSystemSettingsFromDiskFileToolStripMenuItem
        '
        Me.RestoreSystemSettingsFromDiskFileToolStripMenuItem.Enabled = False
        Me.RestoreSystemSettingsFromDiskFileToolStripMenuItem.Name = "RestoreSystemSettingsFromDiskFileToolStripMenuItem"
        Me.RestoreSystemSettingsFromDiskFileToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.RestoreSystemSettingsFromDiskFileToolStripMenuItem.Text = "Load System configuation from file"
        '
        'SaveSystemSettingsToDiskFileToolStripMenuItem
        '
        Me.SaveSystemSettingsToDiskFileToolStripMenuItem.Enabled = False
        Me.SaveSystemSettingsToDiskFileToolStripMenuItem.Name = "SaveSystemSettingsToDiskFileToolStripMenuItem"
        Me.SaveSystemSettingsToDiskFileToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.SaveSystemSettingsToDiskFileToolStripMenuItem.Text = "Save System configuration to file"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(260, 6)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SavePreset1ToolStripMenuItem1, Me.SavePreset2ToolStripMenuItem1, Me.SavePreset3ToolStripMenuItem1, Me.SavePreset4ToolStripMenuItem1, Me.SavePreset5ToolStripMenuItem1, Me.SavePreset6ToolStripMenuItem1, Me.SavePreset7ToolStripMenuItem1, Me.SavePreset8ToolStripMenuItem1})
        Me.ToolStripMenuItem7.Enabled = False
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(263, 22)
        Me.ToolStripMenuItem7.Text = "Save Profiles"
        '
        'SavePreset1ToolStripMenuItem1
        '
        Me.SavePreset1ToolStripMenuItem1.Name = "SavePreset1ToolStripMenuItem1"
        Me.SavePreset1ToolStripMenuItem1.Size = New System.Drawing.Size(144, 22)
        Me.SavePreset1ToolStripMenuItem1.Text = "Save Profile 1"
        '
        'SavePreset2ToolStripMenuItem1
        '
        Me.SavePreset2ToolStripMenuItem1.Name = "SavePreset2ToolStripMenuItem1"
        Me.SavePreset2ToolStripMenuItem1.Size = New System.Drawing.Size(144, 22)
        Me.SavePreset2ToolStripMenuItem1.Text = "Save Profile 2"
        '
        'SavePreset3ToolStripMenuItem1
        '
        Me.SavePreset3ToolStripMenuItem1.Name = "SavePreset3ToolStripMenuItem1"
        Me.SavePreset3ToolStripMenuItem1.Size = New System.Drawing.Size(144, 22)
        Me.SavePreset3ToolStripMenuItem1.Text = "Save Profile 3"
        '
        'SavePreset4ToolStripMenuItem1
        '
        Me.SavePreset4ToolStripMenuItem1.Name = "SavePreset4ToolStripMenuItem1"
        Me.SavePreset4ToolStripMenuItem1.Size = New System.Drawing.Size(144, 22)
        Me.SavePreset4ToolStripMenuItem1.Text = "Save Profile 4"
        '
        'SavePreset5ToolStripMenuItem1
        '
        Me.SavePreset5ToolStripMenuItem1.Name = "SavePreset5ToolStripMenuItem1"
        Me.SavePreset5ToolStripMenuItem1.Size = New System.Drawing.Size(144, 22)
        Me.SavePreset5ToolStripMenuItem1.Text = "Save Profile 5"
        '
        'SavePreset6ToolStripMenuItem1
        '
        Me.SavePreset6ToolStripMenuItem1.Name = "SavePreset6ToolStripMenuItem1"
        Me.SavePreset6ToolStripMenuItem1.Size = New System.Drawing.Size(144, 22)
        Me.SavePreset6ToolStripMenuItem1.Text = "Save Profile 6"
        '
        'SavePreset7ToolStripMenuItem1
        '
        Me.SavePreset7ToolStripMenuItem1.Name = "SavePreset7ToolStripMenuItem1"
        Me.SavePreset7ToolStripMenuItem1.Size = New System.Drawing.Size(144, 22)
        Me.SavePreset7ToolStripMenuItem1.Text = "Save Profile 7"
        '
        'SavePreset8ToolStripMenuItem1
        '
        Me.SavePreset8ToolStripMenuItem1.Name = "SavePreset8ToolStripMenuItem1"
        Me.SavePreset8ToolStripMenuItem1.Size = New System.Drawing.Size(144, 22)
        Me.SavePreset8ToolStripMenuItem1.Text = "Save Profile 8"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(260, 6)
        '
        'LoadPreset1ToolStripMenuItem
        '
        Me.LoadPreset1ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadPreset1ToolStripMenuItem1, Me.LoadPreset2ToolStripMenuItem, Me.LoadPreset3ToolStripMenuItem, Me.LoadPreset4ToolStripMenuItem, Me.LoadPreset5ToolStripMenuItem, Me.LoadPreset6ToolStripMenuItem, Me.LoadPreset7ToolStripMenuItem, Me.LoadPreset8ToolStripMenuItem})
        Me.LoadPreset1ToolStripMenuItem.Enabled = False
        Me.LoadPreset1ToolStripMenuItem.Name = "LoadPreset1ToolStripMenuItem"
        Me.LoadPreset1ToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.LoadPreset1ToolStripMenuItem.Text = "Load Profiles"
        '
        'LoadPreset1ToolStripMenuItem1
        '
        Me.LoadPreset1ToolStripMenuItem1.Name = "LoadPreset1ToolStripMenuItem1"
        Me.LoadPreset1ToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.LoadPreset1ToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.LoadPreset1ToolStripMenuItem1.Text = "Load Profile 1"
        '
        'LoadPreset2ToolStripMenuItem
        '
        Me.LoadPreset2ToolStripMenuItem.Name = "LoadPreset2ToolStripMenuItem"
        Me.LoadPreset2ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.LoadPreset2ToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.LoadPreset2ToolStripMenuItem.Text = "Load Profile 2"
        '
        'LoadPreset3ToolStripMenuItem
        '
        Me.LoadPreset3ToolStripMenuItem.Name = "LoadPreset3ToolStripMenuItem"
        Me.LoadPreset3ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.LoadPreset3ToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.LoadPreset3ToolStripMenuItem.Text = "Load Profile 3"
        '
        'LoadPreset4ToolStripMenuItem
        '
        Me.LoadPreset4ToolStripMenuItem.Name = "LoadPreset4ToolStripMenuItem"
        Me.LoadPreset4ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.LoadPreset4ToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.LoadPreset4ToolStripMenuItem.Text = "Load Profile 4"
        '
        'LoadPreset5ToolStripMenuItem
        '
        Me.LoadPreset5ToolStripMenuItem.Name = "LoadPreset5ToolStripMenuItem"
        Me.LoadPreset5ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D5), System.Windows.Forms.Keys)
        Me.LoadPreset5ToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.LoadPreset5ToolStripMenuItem.Text = "Load Profile 5"
        '
        'LoadPreset6ToolStripMenuItem
        '
        Me.LoadPreset6ToolStripMenuItem.Name = "LoadPreset6ToolStripMenuItem"
        Me.LoadPreset6ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D6), System.Windows.Forms.Keys)
        Me.LoadPreset6ToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.LoadPreset6ToolStripMenuItem.Text = "Load Profile 6"
        '
        'LoadPreset7ToolStripMenuItem
        '
        Me.LoadPreset7ToolStripMenuItem.Name = "LoadPreset7ToolStripMenuItem"
        Me.LoadPreset7ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D7), System.Windows.Forms.Keys)
        Me.LoadPreset7ToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.LoadPreset7ToolStripMenuItem.Text = "Load Profile 7"
        '
        'LoadPreset8ToolStripMenuItem
        '
        Me.LoadPreset8ToolStripMenuItem.Name = "LoadPreset8ToolStripMenuItem"
        Me.LoadPreset8ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D8), System.Windows.Forms.Keys)
        Me.LoadPreset8ToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.LoadPreset8ToolStripMenuItem.Text = "Load Profile 8"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(260, 6)
        '
        'ViewDeviceMonitorTableToolStripMenuItem
        '
        Me.ViewDeviceMonitorTableToolStripMenuItem.Name = "ViewDeviceMonitorTableToolStripMenuItem"
        Me.ViewDeviceMonitorTableToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.ViewDeviceMonitorTableToolStripMenuItem.Text = "View Monitor Tables"
        '
        'NetworkToolStripMenuItem
        '
        Me.NetworkToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.MuteSoundMaskingToolStripMenuItem1, Me.ReleaseMuteCommandToolStripMenuItem, Me.ToolStripMenuItem9, Me.TurnONMaskingScheduleForSelectedDS8000sToolStripMenuItem, Me.ToolStripMenuItem4, Me.ClearSoftStartStatusForAllDevicesToolStripMenuItem, Me.TurnOffSoftStartForSelectedZoneToolStripMenuItem, Me.ToolStripSeparator4, Me.mnuClearLoudspeakerZone, Me.mnuRemoveAllLoudspeakerZone, Me.mnuAddControlGoupToLoudSpeakerZone, Me.ToolStripSeparator5, Me.ToolStripBundle, Me.ToolStripSeparator1, Me.ActiveEmitterToolStrip, Me.StandardSpeakerToolStrip, Me.ToolStripSeparator2, Me.ToolStrip125to10k, Me.ToolStrip100to8k, Me.ResyncToolStripMenuItem, Me.ToolStripMenuItem8, Me.SetModifiedStatusForAllDevicesToolStripMenuItem, Me.ClearModifiedStatusToolStripMenuItem})
        Me.NetworkToolStripMenuItem.Name = "NetworkToolStripMenuItem"
        Me.NetworkToolStripMenuItem.ShortcutKeyDisplayString = """Alt N"""
        Me.NetworkToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NetworkToolStripMenuItem.Size = New System.Drawing.Size(57, 22)
        Me.NetworkToolStripMenuItem.Text = "System"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(350, 22)
        Me.ToolStripMenuItem1.Text = "System Setup"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(347, 6)
        '
        'MuteSoundMaskingToolStripMenuItem1
        '
        Me.MuteSoundMaskingToolStripMenuItem1.Name = "MuteSoundMaskingToolStripMenuItem1"
        Me.MuteSoundMaskingToolStripMenuItem1.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.MuteSoundMaskingToolStripMenuItem1.Size = New System.Drawing.Size(350, 22)
        Me.MuteSoundMaskingToolStripMenuItem1.Text = "Mute sound masking"
        '
        'ReleaseMuteCommandToolStripMenuItem
        '
        Me.ReleaseMuteCommandToolStripMenuItem.Name = "ReleaseMuteCommandToolStripMenuItem"
        Me.ReleaseMuteCommandToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReleaseMuteCommandToolStripMenuItem.Size = New System.Drawing.Size(350, 22)
        Me.ReleaseMuteCommandToolStripMenuItem.Text = "release Mute"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(347, 6)
        '
        'TurnONMaskingScheduleForSelectedDS8000sToolStripMenuItem
        '
        Me.TurnONMaskingScheduleForSelectedDS8000sToolStripMenuItem.Enabled = False
        Me.TurnONMaskingScheduleForSelectedDS8000sToolStripMenuItem.Name = "TurnONMaskingScheduleForSelectedDS8000sToolStripMenuItem"
        Me.TurnONMaskingScheduleForSelectedDS8000sToolStripMenuItem.Size = New System.Drawing.Size(350, 22)
        Me.TurnONMaskingScheduleForSelectedDS8000sToolStripMenuItem.Text = "choose masking schedule for selected control group"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(347, 6)
        '
        'ClearSoftStartStatusForAllDevicesToolStripMenuItem
        '
        Me.ClearSoftStartStatusForAllDevicesToolStripMenuItem.Enabled = False
        Me.ClearSoftStartStatusForAllDevicesToolStripMenuItem.Name = "ClearSoftStartStatusForAllDevicesToolStripMenuItem"
        Me.ClearSoftStartStatusForAllDevicesToolStripMenuItem.Size = New System.Drawing.Size(350, 22)
        Me.ClearSoftStartStatusForAllDevicesToolStripMenuItem.Text = "add selected control group to soft start"
        '
        'TurnOffSoftStartForSelectedZoneToolStripMenuItem
        '
        Me.TurnOffSoftStartForSelectedZoneToolStripMenuItem.Enabled = False
        Me.TurnOffSoftStartForSelectedZoneToolStripMenuItem.Name = "TurnOffSoftStartForSelectedZoneToolStripMenuItem"
        Me.TurnOffSoftStartForSelectedZoneToolStripMenuItem.Size = New System.Drawing.Size(350, 22)
        Me.TurnOffSoftStartForSelectedZoneToolStripMenuItem.Text = "remove selected control group from soft start"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(347, 6)
        '
        'mnuClearLoudspeakerZone
        '
        Me.mnuClearLoudspeakerZone.Enabled = False
        Me.mnuClearLoudspeakerZone.Name = "mnuClearLoudspeakerZone"
        Me.mnuClearLoudspeakerZone.Size = New System.Drawing.Size(350, 22)
        Me.mnuClearLoudspeakerZone.Text = "Remove selected Loudspeaker Zone"
        '
        'mnuRemoveAllLoudspeakerZone
        '
        Me.mnuRemoveAllLoudspeakerZone.Enabled = False
        Me.mnuRemoveAllLoudspeakerZone.Name = "mnuRemoveAllLoudspeakerZone"
        Me.mnuRemoveAllLoudspeakerZone.Size = New System.Drawing.Size(350, 22)
        Me.mnuRemoveAllLoudspeakerZone.Text = "Remove ALL Louspeaker Zones"
        '
        'mnuAddControlGoupToLoudSpeakerZone
        '
        Me.mnuAddControlGoupToLoudSpeakerZone.Enabled = False
        Me.mnuAddControlGoupToLoudSpeakerZone.Name = "mnuAddControlGoupToLoudSpeakerZone"
        Me.mnuAddControlGoupToLoudSpeakerZone.Size = New System.Drawing.Size(350, 22)
        Me.mnuAddControlGoupToLoudSpeakerZone.Text = "add selected Control Group to Loudspeaker Zone"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(347, 6)
        '
        'ToolStripBundle
        '
        Me.ToolStripBundle.Enabled = False
        Me.ToolStripBundle.Name = "ToolStripBundle"
        Me.ToolStripBundle.Size = New System.Drawing.Size(350, 22)
        Me.ToolStripBundle.Text = "set receive bundle for selected control group"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(347, 6)
        '
        'ActiveEmitterToolStrip
        '
        Me.ActiveEmitterToolStrip.Enabled = False
        Me.ActiveEmitterToolStrip.Name = "ActiveEmitterToolStrip"
        Me.ActiveEmitterToolStrip.Size = New System.Drawing.Size(350, 22)
        Me.ActiveEmitterToolStrip.Text = "set selected contol group for Active Emitters"
        '
        'StandardSpeakerToolStrip
        '
        Me.StandardSpeakerToolStrip.Enabled = False
        Me.StandardSpeakerToolStrip.Name = "StandardSpeakerToolStrip"
        Me.StandardSpeakerToolStrip.Size = New System.Drawing.Size(350, 22)
        Me.StandardSpeakerToolStrip.Text = "set selected control group for DS1356 speakers"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(347, 6)
        '
        'ToolStrip125to10k
        '
        Me.ToolStrip125to10k.Enabled = False
        Me.ToolStrip125to10k.Name = "ToolStrip125to10k"
        Me.ToolStrip125to10k.Size = New System.Drawing.Size(350, 22)
        Me.ToolStrip125to10k.Text = "set Masking EQ to 125Hz-10K"
        '
        'ToolStrip100to8k
        '
        Me.ToolStrip100to8k.Enabled = False
        Me.ToolStrip100to8k.Name = "ToolStrip100to8k"
        Me.ToolStrip100to8k.Size = New System.Drawing.Size(350, 22)
        Me.ToolStrip100to8k.Text = "set Masking EQ to 100Hz-8K"
        '
        'ResyncToolStripMenuItem
        '
        Me.ResyncToolStripMenuItem.Enabled = False
        Me.ResyncToolStripMenuItem.Name = "ResyncToolStripMenuItem"
        Me.ResyncToolStripMenuItem.Size = New System.Drawing.Size(350, 22)
        Me.ResyncToolStripMenuItem.Text = "sync Profile to current date/time"
        Me.ResyncToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(347, 6)
        Me.ToolStripMenuItem8.Visible = False
        '
        'SetModifiedStatusForAllDevicesToolStripMenuItem
        '
        Me.SetModifiedStatusForAllDevicesToolStripMenuItem.Enabled = False
        Me.SetModifiedStatusForAllDevicesToolStripMenuItem.Name = "SetModifiedStatusForAllDevicesToolStripMenuItem"
        Me.SetModifiedStatusForAllDevicesToolStripMenuItem.Size = New System.Drawing.Size(350, 22)
        Me.SetModifiedStatusForAllDevicesToolStripMenuItem.Text = "set modified status to Yes for Selected Zone(s)"
        Me.SetModifiedStatusForAllDevicesToolStripMenuItem.Visible = False
        '
        'ClearModifiedStatusToolStripMenuItem
        '
        Me.ClearModifiedStatusToolStripMenuItem.Enabled = False
        Me.ClearModifiedStatusToolStripMenuItem.Name = "ClearModifiedStatusToolStripMenuItem"
        Me.ClearModifiedStatusToolStripMenuItem.Size = New System.Drawing.Size(350, 22)
        Me.ClearModifiedStatusToolStripMenuItem.Text = "set modified status to No for Selected Zone"
        Me.ClearModifiedStatusToolStripMenuItem.Visible = False
        '
        'SoundmaskingToolStripMenuItem
        '
        Me.SoundmaskingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewEQToolStripMenuItem, Me.ToolStripMenuItem5, Me.InputManagerToolStripMenuItem1, Me.InputLimitersToolStripMenuItem1, Me.InputFiltersToolStripMenuItem1, Me.OutputManagerToolStripMenuItem1, Me.OutputManagerToolStripMenuItem2, Me.PoeLimitersToolStripMenuItem})
        Me.SoundmaskingToolStripMenuItem.Name = "SoundmaskingToolStripMenuItem"
        Me.SoundmaskingToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SoundmaskingToolStripMenuItem.Size = New System.Drawing.Size(54, 22)
        Me.SoundmaskingToolStripMenuItem.Text = "Device"
        '
        'NewEQToolStripMenuItem
        '
        Me.NewEQToolStripMenuItem.Image = CType(resources.GetObject("NewEQToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewEQToolStripMenuItem.Name = "NewEQToolStripMenuItem"
        Me.NewEQToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.NewEQToolStripMenuItem.Text = "soundmasking"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(149, 6)
        '
        'InputManagerToolStripMenuItem1
        '
        Me.InputManagerToolStripMenuItem1.Image = CType(resources.GetObject("InputManagerToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.InputManagerToolStripMenuItem1.Name = "InputManagerToolStripMenuItem1"
        Me.InputManagerToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.InputManagerToolStripMenuItem1.Text = "inputs"
        '
        'InputLimitersToolStripMenuItem1
        '
        Me.InputLimitersToolStripMenuItem1.Name = "InputLimitersToolStripMenuItem1"
        Me.InputLimitersToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.InputLimitersToolStripMenuItem1.Text = "input limiters"
        '
        'InputFiltersToolStripMenuItem1
        '
        Me.InputFiltersToolStripMenuItem1.Name = "InputFiltersToolStripMenuItem1"
        Me.InputFiltersToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.InputFiltersToolStripMenuItem1.Text = "input filters"
        '
        'OutputManagerToolStripMenuItem1
        '
        Me.OutputManagerToolStripMenuItem1.Name = "OutputManagerToolStripMenuItem1"
        Me.OutputManagerToolStripMenuItem1.Size = New System.Drawing.Size(149, 6)
        '
        'OutputManagerToolStripMenuItem2
        '
        Me.OutputManagerToolStripMenuItem2.Image = My.Resources.Resources.AudioHS
        Me.OutputManagerToolStripMenuItem2.Name = "OutputManagerToolStripMenuItem2"
        Me.OutputManagerToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.OutputManagerToolStripMenuItem2.Text = "outputs"
        '
        'PoeLimitersToolStripMenuItem
        '
        Me.PoeLimitersToolStripMenuItem.Name = "PoeLimitersToolStripMenuItem"
        Me.PoeLimitersToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PoeLimitersToolStripMenuItem.Text = "PoE limiters"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem, Me.ShowSystemPresetsToolStripMenuItem, Me.ToolStripMenuItemMuteButton, Me.ToolStripMenuItem11, Me.ToolStripMenuItem15, Me.ShowNotesOnDeviceListToolStripMenuItem, Me.ShowTransAndRecOnDeviceListToolStripMenuItem, Me.ShowVersionNumbersOnDeviceListToolStripMenuItem, Me.ShowScheduleInformationToolStripMenuItem, Me.ToolStripShowSoftStart, Me.ShowModifiedStatusToolStripMenuItem, Me.DisplayNetworkErrorsToolStripMenuItem, Me.VSToolStripMenuItem, Me.ToolStripAE, Me.ToolStripMenuItem12, Me.BigDeviceListToolStripMenuItem, Me.ToolStripMenuItem14, Me.OrderByLocationToolStripMenuItem, Me.OrderByIPToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 22)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem
        '
        Me.ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem.Checked = True
        Me.ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem.CheckOnClick = True
        Me.ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem.Name = "ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem"
        Me.ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ShowAdjustmentButtonsOnHomeScreenToolStripMenuItem.Text = "adjustment buttons on home screen"
        '
        'ShowSystemPresetsToolStripMenuItem
        '
        Me.ShowSystemPresetsToolStripMenuItem.CheckOnClick = True
        Me.ShowSystemPresetsToolStripMenuItem.Name = "ShowSystemPresetsToolStripMenuItem"
        Me.ShowSystemPresetsToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ShowSystemPresetsToolStripMenuItem.Text = "system preset buttons on home screen"
        '
        'ToolStripMenuItemMuteButton
        '
        Me.ToolStripMenuItemMuteButton.CheckOnClick = True
        Me.ToolStripMenuItemMuteButton.Name = "ToolStripMenuItemMuteButton"
        Me.ToolStripMenuItemMuteButton.Size = New System.Drawing.Size(278, 22)
        Me.ToolStripMenuItemMuteButton.Text = "mute masking button on home screen"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(275, 6)
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SmallToolStripMenuItem, Me.LargeToolStripMenuItem})
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(278, 22)
        Me.ToolStripMenuItem15.Text = "Font Size "
        '
        'SmallToolStripMenuItem
        '
        Me.SmallToolStripMenuItem.Name = "SmallToolStripMenuItem"
        Me.SmallToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.SmallToolStripMenuItem.Text = "Small"
        '
        'LargeToolStripMenuItem
        '
        Me.LargeToolStripMenuItem.Name = "LargeToolStripMenuItem"
        Me.LargeToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.LargeToolStripMenuItem.Text = "Large"
        '
        'ShowNotesOnDeviceListToolStripMenuItem
        '
        Me.ShowNotesOnDeviceListToolStripMenuItem.Checked = True
        Me.ShowNotesOnDeviceListToolStripMenuItem.CheckOnClick = True
        Me.ShowNotesOnDeviceListToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowNotesOnDeviceListToolStripMenuItem.Name = "ShowNotesOnDeviceListToolStripMenuItem"
        Me.ShowNotesOnDeviceListToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ShowNotesOnDeviceListToolStripMenuItem.Text = " notes"
        '
        'ShowTransAndRecOnDeviceListToolStripMenuItem
        '
        Me.ShowTransAndRecOnDeviceListToolStripMenuItem.Checked = True
        Me.ShowTransAndRecOnDeviceListToolStripMenuItem.CheckOnClick = True
        Me.ShowTransAndRecOnDeviceListToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowTransAndRecOnDeviceListToolStripMenuItem.Name = "ShowTransAndRecOnDeviceListToolStripMenuItem"
        Me.ShowTransAndRecOnDeviceListToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ShowTransAndRecOnDeviceListToolStripMenuItem.Text = "transmit and receive"
        '
        'ShowVersionNumbersOnDeviceListToolStripMenuItem
        '
        Me.ShowVersionNumbersOnDeviceListToolStripMenuItem.CheckOnClick = True
        Me.ShowVersionNumbersOnDeviceListToolStripMenuItem.Name = "ShowVersionNumbersOnDeviceListToolStripMenuItem"
        Me.ShowVersionNumbersOnDeviceListToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ShowVersionNumbersOnDeviceListToolStripMenuItem.Text = "firmware version"
        '
        'ShowScheduleInformationToolStripMenuItem
        '
        Me.ShowScheduleInformationToolStripMenuItem.CheckOnClick = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
