Partial Class CO2calcMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CO2calcMain))
        Me.hpAdvancedCHM = New System.Windows.Forms.HelpProvider
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtvarinpr4 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtvarinpr3 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtvarinpr6 = New System.Windows.Forms.TextBox
        Me.txtvarinpr7 = New System.Windows.Forms.TextBox
        Me.txtvarinpr5 = New System.Windows.Forms.TextBox
        Me.txtvarinpr1 = New System.Windows.Forms.TextBox
        Me.txtvarinpr2 = New System.Windows.Forms.TextBox
        Me.txtdatar3 = New System.Windows.Forms.TextBox
        Me.txtdatar1 = New System.Windows.Forms.TextBox
        Me.txtdatar2 = New System.Windows.Forms.TextBox
        Me.txtdatar4 = New System.Windows.Forms.TextBox
        Me.txtdatar5 = New System.Windows.Forms.TextBox
        Me.txtCO2Air = New System.Windows.Forms.TextBox
        Me.txtWindSpeed = New System.Windows.Forms.TextBox
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnu0File = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu0Quit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu50View = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu5Form = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFormInput = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFormrResultsIn = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFormResultsOut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu5Batch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu5Constants = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu2Prep = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu2Constants = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnu2WindFormat = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu2msec = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu2Knots = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu2CoordFormat = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu2DMS = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu2DD = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnu2GPSSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu4Export = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu4KML = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu4ShapeFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu5Plots = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpContents = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpIndex = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpSep1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.CDFormatOpen = New System.Windows.Forms.OpenFileDialog
        Me.CDKMLOpen = New System.Windows.Forms.OpenFileDialog
        Me.CDInOpen = New System.Windows.Forms.OpenFileDialog
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SaveFileDlg = New System.Windows.Forms.SaveFileDialog
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ZipForge1 = New ComponentAce.Compression.ZipForge.ZipForge
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmdProcess = New System.Windows.Forms.Button
        Me.tabMode = New System.Windows.Forms.TabControl
        Me.tmodeSingle = New System.Windows.Forms.TabPage
        Me.tabIO = New System.Windows.Forms.TabControl
        Me.tIOInput = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.chkRecord = New System.Windows.Forms.CheckBox
        Me.lblFileName = New System.Windows.Forms.Label
        Me.butClear = New System.Windows.Forms.Button
        Me.Frame11 = New System.Windows.Forms.GroupBox
        Me.butGetTime = New System.Windows.Forms.Button
        Me.CBGPSOnOff = New System.Windows.Forms.CheckBox
        Me.cmdGetNow = New System.Windows.Forms.Button
        Me.cboNorthSouth = New System.Windows.Forms.ComboBox
        Me.cboEastWest = New System.Windows.Forms.ComboBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtTime = New System.Windows.Forms.MaskedTextBox
        Me.txtDate = New System.Windows.Forms.MaskedTextBox
        Me.txtLongitude = New System.Windows.Forms.MaskedTextBox
        Me.txtLatitude = New System.Windows.Forms.MaskedTextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Frame12 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Frame15 = New System.Windows.Forms.GroupBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.LabelWindSpeed = New System.Windows.Forms.Label
        Me.lblRecordStatus = New System.Windows.Forms.Label
        Me.cmdFStart = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.tIOResults = New System.Windows.Forms.TabPage
        Me.tabResults = New System.Windows.Forms.TabControl
        Me.tResultsIn = New System.Windows.Forms.TabPage
        Me._txtdatac_0 = New System.Windows.Forms.TextBox
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me._txtdatac_8 = New System.Windows.Forms.TextBox
        Me._txtdatac_6 = New System.Windows.Forms.TextBox
        Me._txtdatac_7 = New System.Windows.Forms.TextBox
        Me._txtdatac_9 = New System.Windows.Forms.TextBox
        Me._txtdatac_10 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Frame13 = New System.Windows.Forms.GroupBox
        Me._txtdatac_3 = New System.Windows.Forms.TextBox
        Me._txtdatac_2 = New System.Windows.Forms.TextBox
        Me._txtdatac_1 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Frame14 = New System.Windows.Forms.GroupBox
        Me._txtdatac_5 = New System.Windows.Forms.TextBox
        Me._txtdatac_4 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me._txtdatac_16 = New System.Windows.Forms.TextBox
        Me._txtdatac_17 = New System.Windows.Forms.TextBox
        Me._txtdatac_21 = New System.Windows.Forms.TextBox
        Me._txtdatac_13 = New System.Windows.Forms.TextBox
        Me._txtdatac_14 = New System.Windows.Forms.TextBox
        Me._txtdatac_15 = New System.Windows.Forms.TextBox
        Me._txtdatac_18 = New System.Windows.Forms.TextBox
        Me._txtdatac_19 = New System.Windows.Forms.TextBox
        Me._txtdatac_20 = New System.Windows.Forms.TextBox
        Me._txtdatac_12 = New System.Windows.Forms.TextBox
        Me._txtdatac_11 = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Frame16 = New System.Windows.Forms.GroupBox
        Me.txtCO2FluxIn = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.tResultsAdj = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtCO2FluxOut = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me._txtdatac_37 = New System.Windows.Forms.TextBox
        Me._txtdatac_36 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me._txtdatac_35 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me._txtdatac_34 = New System.Windows.Forms.TextBox
        Me._txtdatac_33 = New System.Windows.Forms.TextBox
        Me._txtdatac_32 = New System.Windows.Forms.TextBox
        Me._txtdatac_31 = New System.Windows.Forms.TextBox
        Me._txtdatac_30 = New System.Windows.Forms.TextBox
        Me._txtdatac_29 = New System.Windows.Forms.TextBox
        Me._txtdatac_28 = New System.Windows.Forms.TextBox
        Me._txtdatac_27 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.txtdata1 = New System.Windows.Forms.TextBox
        Me._txtdatac_22 = New System.Windows.Forms.TextBox
        Me._txtdatac_23 = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.txtdatac10 = New System.Windows.Forms.TextBox
        Me.txtdatac9 = New System.Windows.Forms.TextBox
        Me._txtdatac_25 = New System.Windows.Forms.TextBox
        Me._txtdatac_26 = New System.Windows.Forms.TextBox
        Me._txtdatac_24 = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Frame10 = New System.Windows.Forms.GroupBox
        Me.txtdatac5 = New System.Windows.Forms.TextBox
        Me.txtdatac4 = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.cmdBStart = New System.Windows.Forms.Button
        Me.tmodeBatch = New System.Windows.Forms.TabPage
        Me.Frame9 = New System.Windows.Forms.GroupBox
        Me.CBFormatChecker = New System.Windows.Forms.CheckBox
        Me.txtBFileIn = New System.Windows.Forms.TextBox
        Me.cmdBFileIn = New System.Windows.Forms.Button
        Me.txtBFileOut = New System.Windows.Forms.TextBox
        Me.cmdBFileOut = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Parameters = New System.Windows.Forms.GroupBox
        Me.lblBoron = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.lblWSUnits = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.lblFlux = New System.Windows.Forms.Label
        Me.lblpHScale = New System.Windows.Forms.Label
        Me.lblKHSO4 = New System.Windows.Forms.Label
        Me.lblConstants = New System.Windows.Forms.Label
        Me.butSelectParams = New System.Windows.Forms.Button
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.pbarInput = New System.Windows.Forms.ProgressBar
        Me.MainMenu1.SuspendLayout()
        Me.tabMode.SuspendLayout()
        Me.tmodeSingle.SuspendLayout()
        Me.tabIO.SuspendLayout()
        Me.tIOInput.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame12.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame15.SuspendLayout()
        Me.tIOResults.SuspendLayout()
        Me.tabResults.SuspendLayout()
        Me.tResultsIn.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame13.SuspendLayout()
        Me.Frame14.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame16.SuspendLayout()
        Me.tResultsAdj.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame10.SuspendLayout()
        Me.tmodeBatch.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.Parameters.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtvarinpr4
        '
        Me.txtvarinpr4.AcceptsReturn = True
        Me.txtvarinpr4.BackColor = System.Drawing.SystemColors.Window
        Me.txtvarinpr4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtvarinpr4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvarinpr4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtvarinpr4.Location = New System.Drawing.Point(20, 32)
        Me.txtvarinpr4.MaxLength = 0
        Me.txtvarinpr4.Name = "txtvarinpr4"
        Me.txtvarinpr4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtvarinpr4.Size = New System.Drawing.Size(80, 20)
        Me.txtvarinpr4.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.txtvarinpr4, "optional")
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(18, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(109, 20)
        Me.Label8.TabIndex = 64
        Me.Label8.Text = "Total Si (µmol/kgSW)"
        Me.ToolTip1.SetToolTip(Me.Label8, "Total Silicon")
        '
        'txtvarinpr3
        '
        Me.txtvarinpr3.AcceptsReturn = True
        Me.txtvarinpr3.BackColor = System.Drawing.SystemColors.Window
        Me.txtvarinpr3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtvarinpr3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvarinpr3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtvarinpr3.Location = New System.Drawing.Point(20, 108)
        Me.txtvarinpr3.MaxLength = 0
        Me.txtvarinpr3.Name = "txtvarinpr3"
        Me.txtvarinpr3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtvarinpr3.Size = New System.Drawing.Size(80, 20)
        Me.txtvarinpr3.TabIndex = 69
        Me.ToolTip1.SetToolTip(Me.txtvarinpr3, "optional")
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(20, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 72
        Me.Label4.Text = "Salinity"
        Me.ToolTip1.SetToolTip(Me.Label4, "Salinity")
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(20, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 71
        Me.Label5.Text = "temperature (C)"
        Me.ToolTip1.SetToolTip(Me.Label5, "Temperature (C)")
        '
        'txtvarinpr6
        '
        Me.txtvarinpr6.AcceptsReturn = True
        Me.txtvarinpr6.BackColor = System.Drawing.SystemColors.Window
        Me.txtvarinpr6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtvarinpr6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvarinpr6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtvarinpr6.Location = New System.Drawing.Point(20, 32)
        Me.txtvarinpr6.MaxLength = 0
        Me.txtvarinpr6.Name = "txtvarinpr6"
        Me.txtvarinpr6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtvarinpr6.Size = New System.Drawing.Size(80, 20)
        Me.txtvarinpr6.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.txtvarinpr6, "optional")
        '
        'txtvarinpr7
        '
        Me.txtvarinpr7.AcceptsReturn = True
        Me.txtvarinpr7.BackColor = System.Drawing.SystemColors.Window
        Me.txtvarinpr7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtvarinpr7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvarinpr7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtvarinpr7.Location = New System.Drawing.Point(20, 70)
        Me.txtvarinpr7.MaxLength = 0
        Me.txtvarinpr7.Name = "txtvarinpr7"
        Me.txtvarinpr7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtvarinpr7.Size = New System.Drawing.Size(80, 20)
        Me.txtvarinpr7.TabIndex = 57
        Me.ToolTip1.SetToolTip(Me.txtvarinpr7, "optional")
        '
        'txtvarinpr5
        '
        Me.txtvarinpr5.AcceptsReturn = True
        Me.txtvarinpr5.BackColor = System.Drawing.SystemColors.Window
        Me.txtvarinpr5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtvarinpr5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvarinpr5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtvarinpr5.Location = New System.Drawing.Point(20, 70)
        Me.txtvarinpr5.MaxLength = 0
        Me.txtvarinpr5.Name = "txtvarinpr5"
        Me.txtvarinpr5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtvarinpr5.Size = New System.Drawing.Size(80, 20)
        Me.txtvarinpr5.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.txtvarinpr5, "optional")
        '
        'txtvarinpr1
        '
        Me.txtvarinpr1.AcceptsReturn = True
        Me.txtvarinpr1.BackColor = System.Drawing.SystemColors.Window
        Me.txtvarinpr1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtvarinpr1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvarinpr1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtvarinpr1.Location = New System.Drawing.Point(20, 32)
        Me.txtvarinpr1.MaxLength = 0
        Me.txtvarinpr1.Name = "txtvarinpr1"
        Me.txtvarinpr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtvarinpr1.Size = New System.Drawing.Size(80, 20)
        Me.txtvarinpr1.TabIndex = 68
        Me.ToolTip1.SetToolTip(Me.txtvarinpr1, "required")
        '
        'txtvarinpr2
        '
        Me.txtvarinpr2.AcceptsReturn = True
        Me.txtvarinpr2.BackColor = System.Drawing.SystemColors.Window
        Me.txtvarinpr2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtvarinpr2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvarinpr2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtvarinpr2.Location = New System.Drawing.Point(20, 70)
        Me.txtvarinpr2.MaxLength = 0
        Me.txtvarinpr2.Name = "txtvarinpr2"
        Me.txtvarinpr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtvarinpr2.Size = New System.Drawing.Size(80, 20)
        Me.txtvarinpr2.TabIndex = 67
        Me.ToolTip1.SetToolTip(Me.txtvarinpr2, "required")
        '
        'txtdatar3
        '
        Me.txtdatar3.AcceptsReturn = True
        Me.txtdatar3.BackColor = System.Drawing.SystemColors.Window
        Me.txtdatar3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdatar3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdatar3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdatar3.Location = New System.Drawing.Point(20, 106)
        Me.txtdatar3.MaxLength = 0
        Me.txtdatar3.Name = "txtdatar3"
        Me.txtdatar3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdatar3.Size = New System.Drawing.Size(80, 20)
        Me.txtdatar3.TabIndex = 120
        Me.ToolTip1.SetToolTip(Me.txtdatar3, "2 of 5 required")
        '
        'txtdatar1
        '
        Me.txtdatar1.AcceptsReturn = True
        Me.txtdatar1.BackColor = System.Drawing.SystemColors.Window
        Me.txtdatar1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdatar1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdatar1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdatar1.Location = New System.Drawing.Point(20, 30)
        Me.txtdatar1.MaxLength = 0
        Me.txtdatar1.Name = "txtdatar1"
        Me.txtdatar1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdatar1.Size = New System.Drawing.Size(80, 20)
        Me.txtdatar1.TabIndex = 77
        Me.ToolTip1.SetToolTip(Me.txtdatar1, "2 of 5 required")
        '
        'txtdatar2
        '
        Me.txtdatar2.AcceptsReturn = True
        Me.txtdatar2.BackColor = System.Drawing.SystemColors.Window
        Me.txtdatar2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdatar2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdatar2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdatar2.Location = New System.Drawing.Point(20, 68)
        Me.txtdatar2.MaxLength = 0
        Me.txtdatar2.Name = "txtdatar2"
        Me.txtdatar2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdatar2.Size = New System.Drawing.Size(80, 20)
        Me.txtdatar2.TabIndex = 76
        Me.ToolTip1.SetToolTip(Me.txtdatar2, "2 of 5 required")
        '
        'txtdatar4
        '
        Me.txtdatar4.AcceptsReturn = True
        Me.txtdatar4.BackColor = System.Drawing.SystemColors.Window
        Me.txtdatar4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdatar4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdatar4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdatar4.Location = New System.Drawing.Point(20, 144)
        Me.txtdatar4.MaxLength = 0
        Me.txtdatar4.Name = "txtdatar4"
        Me.txtdatar4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdatar4.Size = New System.Drawing.Size(80, 20)
        Me.txtdatar4.TabIndex = 75
        Me.ToolTip1.SetToolTip(Me.txtdatar4, "2 of 5 required")
        '
        'txtdatar5
        '
        Me.txtdatar5.AcceptsReturn = True
        Me.txtdatar5.BackColor = System.Drawing.SystemColors.Window
        Me.txtdatar5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdatar5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdatar5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdatar5.Location = New System.Drawing.Point(20, 182)
        Me.txtdatar5.MaxLength = 0
        Me.txtdatar5.Name = "txtdatar5"
        Me.txtdatar5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdatar5.Size = New System.Drawing.Size(80, 20)
        Me.txtdatar5.TabIndex = 74
        Me.ToolTip1.SetToolTip(Me.txtdatar5, "2 of 5 required")
        '
        'txtCO2Air
        '
        Me.txtCO2Air.AcceptsReturn = True
        Me.txtCO2Air.BackColor = System.Drawing.SystemColors.Window
        Me.txtCO2Air.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCO2Air.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCO2Air.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCO2Air.Location = New System.Drawing.Point(20, 30)
        Me.txtCO2Air.MaxLength = 0
        Me.txtCO2Air.Name = "txtCO2Air"
        Me.txtCO2Air.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCO2Air.Size = New System.Drawing.Size(80, 20)
        Me.txtCO2Air.TabIndex = 147
        Me.ToolTip1.SetToolTip(Me.txtCO2Air, "optional")
        '
        'txtWindSpeed
        '
        Me.txtWindSpeed.AcceptsReturn = True
        Me.txtWindSpeed.BackColor = System.Drawing.SystemColors.Window
        Me.txtWindSpeed.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWindSpeed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWindSpeed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWindSpeed.Location = New System.Drawing.Point(20, 70)
        Me.txtWindSpeed.MaxLength = 0
        Me.txtWindSpeed.Name = "txtWindSpeed"
        Me.txtWindSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWindSpeed.Size = New System.Drawing.Size(80, 20)
        Me.txtWindSpeed.TabIndex = 145
        Me.ToolTip1.SetToolTip(Me.txtWindSpeed, "optional")
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu0File, Me.mnu50View, Me.mnu2Prep, Me.mnu4Export, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(622, 24)
        Me.MainMenu1.TabIndex = 4
        '
        'mnu0File
        '
        Me.mnu0File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu0Quit})
        Me.mnu0File.Name = "mnu0File"
        Me.mnu0File.Size = New System.Drawing.Size(37, 20)
        Me.mnu0File.Text = "File"
        '
        'mnu0Quit
        '
        Me.mnu0Quit.Name = "mnu0Quit"
        Me.mnu0Quit.Size = New System.Drawing.Size(97, 22)
        Me.mnu0Quit.Text = "Quit"
        '
        'mnu50View
        '
        Me.mnu50View.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu5Form, Me.mnu5Batch, Me.mnu5Constants})
        Me.mnu50View.Name = "mnu50View"
        Me.mnu50View.Size = New System.Drawing.Size(44, 20)
        Me.mnu50View.Text = "View"
        '
        'mnu5Form
        '
        Me.mnu5Form.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFormInput, Me.mnuFormrResultsIn, Me.mnuFormResultsOut})
        Me.mnu5Form.Name = "mnu5Form"
        Me.mnu5Form.Size = New System.Drawing.Size(127, 22)
        Me.mnu5Form.Text = "Single"
        '
        'mnuFormInput
        '
        Me.mnuFormInput.Name = "mnuFormInput"
        Me.mnuFormInput.Size = New System.Drawing.Size(160, 22)
        Me.mnuFormInput.Text = "Input"
        '
        'mnuFormrResultsIn
        '
        Me.mnuFormrResultsIn.Name = "mnuFormrResultsIn"
        Me.mnuFormrResultsIn.Size = New System.Drawing.Size(160, 22)
        Me.mnuFormrResultsIn.Text = "Results (Input)"
        '
        'mnuFormResultsOut
        '
        Me.mnuFormResultsOut.Name = "mnuFormResultsOut"
        Me.mnuFormResultsOut.Size = New System.Drawing.Size(160, 22)
        Me.mnuFormResultsOut.Text = "Results (Output)"
        '
        'mnu5Batch
        '
        Me.mnu5Batch.Name = "mnu5Batch"
        Me.mnu5Batch.Size = New System.Drawing.Size(127, 22)
        Me.mnu5Batch.Text = "Batch"
        '
        'mnu5Constants
        '
        Me.mnu5Constants.Name = "mnu5Constants"
        Me.mnu5Constants.Size = New System.Drawing.Size(127, 22)
        Me.mnu5Constants.Text = "Constants"
        '
        'mnu2Prep
        '
        Me.mnu2Prep.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu2Constants, Me.ToolStripSeparator1, Me.mnu2WindFormat, Me.mnu2CoordFormat, Me.ToolStripSeparator2, Me.mnu2GPSSetup})
        Me.mnu2Prep.Name = "mnu2Prep"
        Me.mnu2Prep.Size = New System.Drawing.Size(80, 20)
        Me.mnu2Prep.Text = "Preparation"
        '
        'mnu2Constants
        '
        Me.mnu2Constants.Name = "mnu2Constants"
        Me.mnu2Constants.Size = New System.Drawing.Size(196, 22)
        Me.mnu2Constants.Text = "Constants, scales, units"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(193, 6)
        '
        'mnu2WindFormat
        '
        Me.mnu2WindFormat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu2msec, Me.mnu2Knots})
        Me.mnu2WindFormat.Name = "mnu2WindFormat"
        Me.mnu2WindFormat.Size = New System.Drawing.Size(196, 22)
        Me.mnu2WindFormat.Text = "Wind Speed Format"
        '
        'mnu2msec
        '
        Me.mnu2msec.Checked = True
        Me.mnu2msec.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnu2msec.Name = "mnu2msec"
        Me.mnu2msec.Size = New System.Drawing.Size(107, 22)
        Me.mnu2msec.Text = "m/sec"
        '
        'mnu2Knots
        '
        Me.mnu2Knots.Name = "mnu2Knots"
        Me.mnu2Knots.Size = New System.Drawing.Size(107, 22)
        Me.mnu2Knots.Text = "knots"
        '
        'mnu2CoordFormat
        '
        Me.mnu2CoordFormat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu2DMS, Me.mnu2DD})
        Me.mnu2CoordFormat.Name = "mnu2CoordFormat"
        Me.mnu2CoordFormat.Size = New System.Drawing.Size(196, 22)
        Me.mnu2CoordFormat.Text = "Coordinate Format"
        '
        'mnu2DMS
        '
        Me.mnu2DMS.Checked = True
        Me.mnu2DMS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnu2DMS.Name = "mnu2DMS"
        Me.mnu2DMS.Size = New System.Drawing.Size(162, 22)
        Me.mnu2DMS.Text = "DMS"
        '
        'mnu2DD
        '
        Me.mnu2DD.Name = "mnu2DD"
        Me.mnu2DD.Size = New System.Drawing.Size(162, 22)
        Me.mnu2DD.Text = "Decimal Degrees"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(193, 6)
        '
        'mnu2GPSSetup
        '
        Me.mnu2GPSSetup.Enabled = False
        Me.mnu2GPSSetup.Name = "mnu2GPSSetup"
        Me.mnu2GPSSetup.Size = New System.Drawing.Size(196, 22)
        Me.mnu2GPSSetup.Text = "GPS Setup"
        '
        'mnu4Export
        '
        Me.mnu4Export.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu4KML, Me.mnu4ShapeFile, Me.mnu5Plots})
        Me.mnu4Export.Name = "mnu4Export"
        Me.mnu4Export.Size = New System.Drawing.Size(52, 20)
        Me.mnu4Export.Text = "Export"
        '
        'mnu4KML
        '
        Me.mnu4KML.Name = "mnu4KML"
        Me.mnu4KML.Size = New System.Drawing.Size(142, 22)
        Me.mnu4KML.Text = "Google Earth"
        '
        'mnu4ShapeFile
        '
        Me.mnu4ShapeFile.Name = "mnu4ShapeFile"
        Me.mnu4ShapeFile.Size = New System.Drawing.Size(142, 22)
        Me.mnu4ShapeFile.Text = "ARC/Map"
        '
        'mnu5Plots
        '
        Me.mnu5Plots.Name = "mnu5Plots"
        Me.mnu5Plots.Size = New System.Drawing.Size(142, 22)
        Me.mnu5Plots.Text = "Plot Data"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpContents, Me.mnuHelpIndex, Me.mnuHelpSearch, Me.mnuHelpSep1, Me.mnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelpContents
        '
        Me.mnuHelpContents.Name = "mnuHelpContents"
        Me.mnuHelpContents.Size = New System.Drawing.Size(154, 22)
        Me.mnuHelpContents.Text = "Contents"
        '
        'mnuHelpIndex
        '
        Me.mnuHelpIndex.Name = "mnuHelpIndex"
        Me.mnuHelpIndex.Size = New System.Drawing.Size(154, 22)
        Me.mnuHelpIndex.Text = "Index"
        '
        'mnuHelpSearch
        '
        Me.mnuHelpSearch.Name = "mnuHelpSearch"
        Me.mnuHelpSearch.Size = New System.Drawing.Size(154, 22)
        Me.mnuHelpSearch.Text = "Search"
        '
        'mnuHelpSep1
        '
        Me.mnuHelpSep1.Name = "mnuHelpSep1"
        Me.mnuHelpSep1.Size = New System.Drawing.Size(151, 6)
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(154, 22)
        Me.mnuHelpAbout.Text = "About CO2calc"
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(430, 600)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(80, 30)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'ZipForge1
        '
        Me.ZipForge1.Active = False
        Me.ZipForge1.BaseDir = ""
        Me.ZipForge1.CompressionLevel = CType(1, ComponentAce.Compression.Archiver.CompressionLevel)
        Me.ZipForge1.CompressionMethod = CType(8, ComponentAce.Compression.Archiver.CompressionMethod)
        Me.ZipForge1.CompressionMode = CType(1, Byte)
        Me.ZipForge1.EncryptionAlgorithm = CType(0, ComponentAce.Compression.Archiver.EncryptionAlgorithm)
        Me.ZipForge1.ExtractCorruptedFiles = False
        Me.ZipForge1.FileName = ""
        Me.ZipForge1.InMemory = False
        Me.ZipForge1.OpenCorruptedArchives = True
        Me.ZipForge1.Password = ""
        Me.ZipForge1.SFXStub = ""
        Me.ZipForge1.SpanningMode = CType(0, ComponentAce.Compression.Archiver.SpanningMode)
        Me.ZipForge1.StoreNTFSTimeStamps = False
        Me.ZipForge1.TempDir = Nothing
        Me.ZipForge1.UnicodeFilenames = True
        Me.ZipForge1.Zip64Mode = CType(1, ComponentAce.Compression.Archiver.Zip64Mode)
        '
        'cmdProcess
        '
        Me.cmdProcess.ForeColor = System.Drawing.Color.Black
        Me.cmdProcess.Location = New System.Drawing.Point(527, 600)
        Me.cmdProcess.Name = "cmdProcess"
        Me.cmdProcess.Size = New System.Drawing.Size(80, 30)
        Me.cmdProcess.TabIndex = 26
        Me.cmdProcess.Text = "Process"
        Me.cmdProcess.UseVisualStyleBackColor = True
        '
        'tabMode
        '
        Me.tabMode.Controls.Add(Me.tmodeSingle)
        Me.tabMode.Controls.Add(Me.tmodeBatch)
        Me.tabMode.ItemSize = New System.Drawing.Size(290, 17)
        Me.tabMode.Location = New System.Drawing.Point(9, 31)
        Me.tabMode.Multiline = True
        Me.tabMode.Name = "tabMode"
        Me.tabMode.Padding = New System.Drawing.Point(0, 0)
        Me.tabMode.SelectedIndex = 0
        Me.tabMode.Size = New System.Drawing.Size(603, 450)
        Me.tabMode.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabMode.TabIndex = 120
        '
        'tmodeSingle
        '
        Me.tmodeSingle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tmodeSingle.Controls.Add(Me.tabIO)
        Me.tmodeSingle.Location = New System.Drawing.Point(4, 21)
        Me.tmodeSingle.Name = "tmodeSingle"
        Me.tmodeSingle.Padding = New System.Windows.Forms.Padding(3)
        Me.tmodeSingle.Size = New System.Drawing.Size(595, 425)
        Me.tmodeSingle.TabIndex = 0
        Me.tmodeSingle.Text = "Single"
        Me.tmodeSingle.UseVisualStyleBackColor = True
        '
        'tabIO
        '
        Me.tabIO.Controls.Add(Me.tIOInput)
        Me.tabIO.Controls.Add(Me.tIOResults)
        Me.tabIO.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabIO.ForeColor = System.Drawing.Color.Red
        Me.tabIO.ItemSize = New System.Drawing.Size(30, 20)
        Me.tabIO.Location = New System.Drawing.Point(8, 6)
        Me.tabIO.Multiline = True
        Me.tabIO.Name = "tabIO"
        Me.tabIO.Padding = New System.Drawing.Point(0, 0)
        Me.tabIO.SelectedIndex = 0
        Me.tabIO.Size = New System.Drawing.Size(577, 410)
        Me.tabIO.TabIndex = 118
        '
        'tIOInput
        '
        Me.tIOInput.Controls.Add(Me.GroupBox2)
        Me.tIOInput.Controls.Add(Me.butClear)
        Me.tIOInput.Controls.Add(Me.Frame11)
        Me.tIOInput.Controls.Add(Me.Frame2)
        Me.tIOInput.Controls.Add(Me.Frame12)
        Me.tIOInput.Controls.Add(Me.Frame8)
        Me.tIOInput.Controls.Add(Me.Frame3)
        Me.tIOInput.Controls.Add(Me.Frame15)
        Me.tIOInput.Controls.Add(Me.lblRecordStatus)
        Me.tIOInput.Controls.Add(Me.cmdFStart)
        Me.tIOInput.Controls.Add(Me.cmdClear)
        Me.tIOInput.Location = New System.Drawing.Point(4, 24)
        Me.tIOInput.Name = "tIOInput"
        Me.tIOInput.Size = New System.Drawing.Size(569, 382)
        Me.tIOInput.TabIndex = 0
        Me.tIOInput.Text = "Input"
        Me.tIOInput.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.txtFileName)
        Me.GroupBox2.Controls.Add(Me.chkRecord)
        Me.GroupBox2.Controls.Add(Me.lblFileName)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(405, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(152, 101)
        Me.GroupBox2.TabIndex = 154
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "File"
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(5, 48)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(139, 20)
        Me.txtFileName.TabIndex = 155
        '
        'chkRecord
        '
        Me.chkRecord.AutoSize = True
        Me.chkRecord.Location = New System.Drawing.Point(77, 30)
        Me.chkRecord.Name = "chkRecord"
        Me.chkRecord.Size = New System.Drawing.Size(61, 18)
        Me.chkRecord.TabIndex = 154
        Me.chkRecord.Text = "Record"
        Me.chkRecord.UseVisualStyleBackColor = True
        '
        'lblFileName
        '
        Me.lblFileName.ForeColor = System.Drawing.Color.Black
        Me.lblFileName.Location = New System.Drawing.Point(6, 32)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(100, 15)
        Me.lblFileName.TabIndex = 141
        Me.lblFileName.Text = "File Name"
        '
        'butClear
        '
        Me.butClear.Location = New System.Drawing.Point(482, 349)
        Me.butClear.Name = "butClear"
        Me.butClear.Size = New System.Drawing.Size(75, 23)
        Me.butClear.TabIndex = 151
        Me.butClear.Text = "Clear"
        Me.butClear.UseVisualStyleBackColor = True
        '
        'Frame11
        '
        Me.Frame11.BackColor = System.Drawing.SystemColors.Control
        Me.Frame11.Controls.Add(Me.butGetTime)
        Me.Frame11.Controls.Add(Me.CBGPSOnOff)
        Me.Frame11.Controls.Add(Me.cmdGetNow)
        Me.Frame11.Controls.Add(Me.cboNorthSouth)
        Me.Frame11.Controls.Add(Me.cboEastWest)
        Me.Frame11.Controls.Add(Me.txtComment)
        Me.Frame11.Controls.Add(Me.txtName)
        Me.Frame11.Controls.Add(Me.txtTime)
        Me.Frame11.Controls.Add(Me.txtDate)
        Me.Frame11.Controls.Add(Me.txtLongitude)
        Me.Frame11.Controls.Add(Me.txtLatitude)
        Me.Frame11.Controls.Add(Me.Label54)
        Me.Frame11.Controls.Add(Me.Label56)
        Me.Frame11.Controls.Add(Me.Label58)
        Me.Frame11.Controls.Add(Me.Label57)
        Me.Frame11.Controls.Add(Me.Label59)
        Me.Frame11.Controls.Add(Me.Label60)
        Me.Frame11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame11.ForeColor = System.Drawing.Color.Blue
        Me.Frame11.Location = New System.Drawing.Point(12, 10)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame11.Size = New System.Drawing.Size(386, 101)
        Me.Frame11.TabIndex = 150
        Me.Frame11.TabStop = False
        Me.Frame11.Text = "Sample Information"
        '
        'butGetTime
        '
        Me.butGetTime.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butGetTime.Location = New System.Drawing.Point(161, 54)
        Me.butGetTime.Name = "butGetTime"
        Me.butGetTime.Size = New System.Drawing.Size(40, 19)
        Me.butGetTime.TabIndex = 138
        Me.butGetTime.Text = "Get"
        Me.butGetTime.UseVisualStyleBackColor = True
        '
        'CBGPSOnOff
        '
        Me.CBGPSOnOff.AutoSize = True
        Me.CBGPSOnOff.Enabled = False
        Me.CBGPSOnOff.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CBGPSOnOff.Location = New System.Drawing.Point(289, 13)
        Me.CBGPSOnOff.Name = "CBGPSOnOff"
        Me.CBGPSOnOff.Size = New System.Drawing.Size(66, 18)
        Me.CBGPSOnOff.TabIndex = 137
        Me.CBGPSOnOff.Text = "GPS Off"
        Me.CBGPSOnOff.UseVisualStyleBackColor = True
        '
        'cmdGetNow
        '
        Me.cmdGetNow.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetNow.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGetNow.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGetNow.ForeColor = System.Drawing.Color.Blue
        Me.cmdGetNow.Location = New System.Drawing.Point(161, 13)
        Me.cmdGetNow.Name = "cmdGetNow"
        Me.cmdGetNow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGetNow.Size = New System.Drawing.Size(40, 19)
        Me.cmdGetNow.TabIndex = 135
        Me.cmdGetNow.Text = "Get"
        Me.cmdGetNow.UseVisualStyleBackColor = False
        '
        'cboNorthSouth
        '
        Me.cboNorthSouth.BackColor = System.Drawing.SystemColors.Window
        Me.cboNorthSouth.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboNorthSouth.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNorthSouth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboNorthSouth.Location = New System.Drawing.Point(333, 31)
        Me.cboNorthSouth.Name = "cboNorthSouth"
        Me.cboNorthSouth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboNorthSouth.Size = New System.Drawing.Size(39, 22)
        Me.cboNorthSouth.TabIndex = 130
        Me.cboNorthSouth.Text = "Combo1"
        '
        'cboEastWest
        '
        Me.cboEastWest.BackColor = System.Drawing.SystemColors.Window
        Me.cboEastWest.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboEastWest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEastWest.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboEastWest.Location = New System.Drawing.Point(333, 71)
        Me.cboEastWest.Name = "cboEastWest"
        Me.cboEastWest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboEastWest.Size = New System.Drawing.Size(39, 22)
        Me.cboEastWest.TabIndex = 129
        Me.cboEastWest.Text = "Combo1"
        '
        'txtComment
        '
        Me.txtComment.AcceptsReturn = True
        Me.txtComment.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.txtComment.BackColor = System.Drawing.SystemColors.Window
        Me.txtComment.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComment.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComment.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComment.Location = New System.Drawing.Point(20, 73)
        Me.txtComment.MaxLength = 0
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComment.Size = New System.Drawing.Size(82, 20)
        Me.txtComment.TabIndex = 117
        '
        'txtName
        '
        Me.txtName.AcceptsReturn = True
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.Location = New System.Drawing.Point(20, 33)
        Me.txtName.MaxLength = 0
        Me.txtName.Name = "txtName"
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtName.Size = New System.Drawing.Size(51, 20)
        Me.txtName.TabIndex = 116
        '
        'txtTime
        '
        Me.txtTime.ResetOnPrompt = False
        Me.txtTime.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTime.Location = New System.Drawing.Point(133, 73)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtTime.Size = New System.Drawing.Size(76, 20)
        Me.txtTime.TabIndex = 125
        '
        'txtDate
        '
        Me.txtDate.ResetOnPrompt = False
        Me.txtDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate.Location = New System.Drawing.Point(131, 33)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtDate.Size = New System.Drawing.Size(78, 20)
        Me.txtDate.TabIndex = 126
        '
        'txtLongitude
        '
        Me.txtLongitude.ResetOnPrompt = False
        Me.txtLongitude.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLongitude.Location = New System.Drawing.Point(240, 73)
        Me.txtLongitude.Name = "txtLongitude"
        Me.txtLongitude.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtLongitude.Size = New System.Drawing.Size(85, 20)
        Me.txtLongitude.TabIndex = 131
        '
        'txtLatitude
        '
        Me.txtLatitude.ResetOnPrompt = False
        Me.txtLatitude.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLatitude.Location = New System.Drawing.Point(240, 33)
        Me.txtLatitude.Name = "txtLatitude"
        Me.txtLatitude.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtLatitude.Size = New System.Drawing.Size(80, 20)
        Me.txtLatitude.TabIndex = 134
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.SystemColors.Control
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(240, 19)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(100, 15)
        Me.Label54.TabIndex = 133
        Me.Label54.Text = "Latitude"
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.SystemColors.Control
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(240, 59)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(100, 15)
        Me.Label56.TabIndex = 132
        Me.Label56.Text = "Longitude"
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.SystemColors.Control
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(128, 59)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label58.Size = New System.Drawing.Size(100, 15)
        Me.Label58.TabIndex = 128
        Me.Label58.Text = "Time"
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.SystemColors.Control
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(127, 19)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(100, 15)
        Me.Label57.TabIndex = 127
        Me.Label57.Text = "Date"
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.SystemColors.Control
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label59.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(20, 59)
        Me.Label59.Name = "Label59"
        Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label59.Size = New System.Drawing.Size(100, 15)
        Me.Label59.TabIndex = 119
        Me.Label59.Text = "Comment"
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.SystemColors.Control
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label60.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(20, 19)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label60.Size = New System.Drawing.Size(100, 15)
        Me.Label60.TabIndex = 118
        Me.Label60.Text = "Name (6 chars)"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.txtvarinpr6)
        Me.Frame2.Controls.Add(Me.txtvarinpr7)
        Me.Frame2.Controls.Add(Me.Label9)
        Me.Frame2.Controls.Add(Me.Label10)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.Color.Blue
        Me.Frame2.Location = New System.Drawing.Point(56, 269)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(130, 103)
        Me.Frame2.TabIndex = 145
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Adjusted  Conditions"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(20, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(100, 20)
        Me.Label9.TabIndex = 60
        Me.Label9.Text = "temperature (C)"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(20, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(107, 20)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "Pressure (dbars)"
        '
        'Frame12
        '
        Me.Frame12.BackColor = System.Drawing.SystemColors.Control
        Me.Frame12.Controls.Add(Me.txtvarinpr4)
        Me.Frame12.Controls.Add(Me.txtvarinpr5)
        Me.Frame12.Controls.Add(Me.Label7)
        Me.Frame12.Controls.Add(Me.Label8)
        Me.Frame12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame12.ForeColor = System.Drawing.Color.Blue
        Me.Frame12.Location = New System.Drawing.Point(328, 119)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame12.Size = New System.Drawing.Size(130, 105)
        Me.Frame12.TabIndex = 146
        Me.Frame12.TabStop = False
        Me.Frame12.Text = "Nutrient Data"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(17, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(107, 20)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "Total P (µmol/kgSW)"
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.txtvarinpr3)
        Me.Frame8.Controls.Add(Me.txtvarinpr1)
        Me.Frame8.Controls.Add(Me.txtvarinpr2)
        Me.Frame8.Controls.Add(Me.Label4)
        Me.Frame8.Controls.Add(Me.Label5)
        Me.Frame8.Controls.Add(Me.Label6)
        Me.Frame8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame8.ForeColor = System.Drawing.Color.Blue
        Me.Frame8.Location = New System.Drawing.Point(56, 119)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(130, 142)
        Me.Frame8.TabIndex = 147
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "Physical Data"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(20, 94)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.TabIndex = 70
        Me.Label6.Text = "Pressure (dbars)"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.txtdatar3)
        Me.Frame3.Controls.Add(Me.txtdatar1)
        Me.Frame3.Controls.Add(Me.txtdatar2)
        Me.Frame3.Controls.Add(Me.txtdatar4)
        Me.Frame3.Controls.Add(Me.txtdatar5)
        Me.Frame3.Controls.Add(Me.Label13)
        Me.Frame3.Controls.Add(Me.Label11)
        Me.Frame3.Controls.Add(Me.Label12)
        Me.Frame3.Controls.Add(Me.Label14)
        Me.Frame3.Controls.Add(Me.Label15)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.Color.Blue
        Me.Frame3.Location = New System.Drawing.Point(192, 119)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(130, 215)
        Me.Frame3.TabIndex = 148
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Carbonate Data"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(20, 92)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(100, 20)
        Me.Label13.TabIndex = 121
        Me.Label13.Text = "pH (chosen scale)"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(20, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(100, 20)
        Me.Label11.TabIndex = 81
        Me.Label11.Text = "TA (µmol/kgSW)"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(20, 54)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(100, 20)
        Me.Label12.TabIndex = 80
        Me.Label12.Text = "TCO2 (µmol/kgSW)"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(20, 130)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(100, 20)
        Me.Label14.TabIndex = 79
        Me.Label14.Text = "ƒCO2 water (µatm)"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(20, 168)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(100, 20)
        Me.Label15.TabIndex = 78
        Me.Label15.Text = "pCO2 water (µatm)"
        '
        'Frame15
        '
        Me.Frame15.BackColor = System.Drawing.SystemColors.Control
        Me.Frame15.Controls.Add(Me.txtCO2Air)
        Me.Frame15.Controls.Add(Me.txtWindSpeed)
        Me.Frame15.Controls.Add(Me.Label61)
        Me.Frame15.Controls.Add(Me.LabelWindSpeed)
        Me.Frame15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame15.ForeColor = System.Drawing.Color.Blue
        Me.Frame15.Location = New System.Drawing.Point(328, 235)
        Me.Frame15.Name = "Frame15"
        Me.Frame15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame15.Size = New System.Drawing.Size(130, 105)
        Me.Frame15.TabIndex = 149
        Me.Frame15.TabStop = False
        Me.Frame15.Text = "Air-sea CO2 Flux"
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.SystemColors.Control
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(20, 16)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label61.Size = New System.Drawing.Size(100, 20)
        Me.Label61.TabIndex = 148
        Me.Label61.Text = "pCO2 Air (µatm)"
        '
        'LabelWindSpeed
        '
        Me.LabelWindSpeed.BackColor = System.Drawing.SystemColors.Control
        Me.LabelWindSpeed.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelWindSpeed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWindSpeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelWindSpeed.Location = New System.Drawing.Point(20, 56)
        Me.LabelWindSpeed.Name = "LabelWindSpeed"
        Me.LabelWindSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelWindSpeed.Size = New System.Drawing.Size(100, 20)
        Me.LabelWindSpeed.TabIndex = 146
        Me.LabelWindSpeed.Text = "Windspeed (knots)"
        '
        'lblRecordStatus
        '
        Me.lblRecordStatus.AutoSize = True
        Me.lblRecordStatus.ForeColor = System.Drawing.Color.Black
        Me.lblRecordStatus.Location = New System.Drawing.Point(213, 858)
        Me.lblRecordStatus.Name = "lblRecordStatus"
        Me.lblRecordStatus.Size = New System.Drawing.Size(61, 14)
        Me.lblRecordStatus.TabIndex = 117
        Me.lblRecordStatus.Text = "Record Off"
        '
        'cmdFStart
        '
        Me.cmdFStart.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFStart.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFStart.Location = New System.Drawing.Point(348, 850)
        Me.cmdFStart.Name = "cmdFStart"
        Me.cmdFStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFStart.Size = New System.Drawing.Size(92, 32)
        Me.cmdFStart.TabIndex = 21
        Me.cmdFStart.Text = "Process"
        Me.cmdFStart.UseVisualStyleBackColor = False
        '
        'cmdClear
        '
        Me.cmdClear.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClear.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClear.Location = New System.Drawing.Point(461, 850)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClear.Size = New System.Drawing.Size(92, 32)
        Me.cmdClear.TabIndex = 22
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = False
        '
        'tIOResults
        '
        Me.tIOResults.Controls.Add(Me.tabResults)
        Me.tIOResults.Controls.Add(Me.cmdBStart)
        Me.tIOResults.Location = New System.Drawing.Point(4, 24)
        Me.tIOResults.Name = "tIOResults"
        Me.tIOResults.Size = New System.Drawing.Size(569, 382)
        Me.tIOResults.TabIndex = 1
        Me.tIOResults.Text = "Results"
        Me.tIOResults.UseVisualStyleBackColor = True
        '
        'tabResults
        '
        Me.tabResults.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tabResults.Controls.Add(Me.tResultsIn)
        Me.tabResults.Controls.Add(Me.tResultsAdj)
        Me.tabResults.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabResults.ItemSize = New System.Drawing.Size(42, 22)
        Me.tabResults.Location = New System.Drawing.Point(8, 13)
        Me.tabResults.Multiline = True
        Me.tabResults.Name = "tabResults"
        Me.tabResults.Padding = New System.Drawing.Point(3, 3)
        Me.tabResults.SelectedIndex = 1
        Me.tabResults.Size = New System.Drawing.Size(551, 374)
        Me.tabResults.TabIndex = 26
        '
        'tResultsIn
        '
        Me.tResultsIn.Controls.Add(Me._txtdatac_0)
        Me.tResultsIn.Controls.Add(Me.Frame4)
        Me.tResultsIn.Controls.Add(Me.Frame13)
        Me.tResultsIn.Controls.Add(Me.Frame14)
        Me.tResultsIn.Controls.Add(Me.Frame1)
        Me.tResultsIn.Controls.Add(Me.Frame16)
        Me.tResultsIn.Location = New System.Drawing.Point(4, 26)
        Me.tResultsIn.Name = "tResultsIn"
        Me.tResultsIn.Size = New System.Drawing.Size(543, 344)
        Me.tResultsIn.TabIndex = 1
        Me.tResultsIn.Text = "Results at Input Condions"
        Me.tResultsIn.UseVisualStyleBackColor = True
        '
        '_txtdatac_0
        '
        Me._txtdatac_0.AcceptsReturn = True
        Me._txtdatac_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_0.Location = New System.Drawing.Point(260, 1030)
        Me._txtdatac_0.MaxLength = 0
        Me._txtdatac_0.Name = "_txtdatac_0"
        Me._txtdatac_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_0.Size = New System.Drawing.Size(102, 20)
        Me._txtdatac_0.TabIndex = 10
        Me._txtdatac_0.Visible = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me._txtdatac_8)
        Me.Frame4.Controls.Add(Me._txtdatac_6)
        Me.Frame4.Controls.Add(Me._txtdatac_7)
        Me.Frame4.Controls.Add(Me._txtdatac_9)
        Me.Frame4.Controls.Add(Me._txtdatac_10)
        Me.Frame4.Controls.Add(Me.Label25)
        Me.Frame4.Controls.Add(Me.Label27)
        Me.Frame4.Controls.Add(Me.Label26)
        Me.Frame4.Controls.Add(Me.Label24)
        Me.Frame4.Controls.Add(Me.Label23)
        Me.Frame4.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.Color.Blue
        Me.Frame4.Location = New System.Drawing.Point(155, 15)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(130, 235)
        Me.Frame4.TabIndex = 11
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Carbonate Results"
        '
        '_txtdatac_8
        '
        Me._txtdatac_8.AcceptsReturn = True
        Me._txtdatac_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_8.Location = New System.Drawing.Point(20, 114)
        Me._txtdatac_8.MaxLength = 0
        Me._txtdatac_8.Name = "_txtdatac_8"
        Me._txtdatac_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_8.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_8.TabIndex = 122
        '
        '_txtdatac_6
        '
        Me._txtdatac_6.AcceptsReturn = True
        Me._txtdatac_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_6.Location = New System.Drawing.Point(20, 33)
        Me._txtdatac_6.MaxLength = 0
        Me._txtdatac_6.Name = "_txtdatac_6"
        Me._txtdatac_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_6.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_6.TabIndex = 15
        '
        '_txtdatac_7
        '
        Me._txtdatac_7.AcceptsReturn = True
        Me._txtdatac_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_7.Location = New System.Drawing.Point(20, 74)
        Me._txtdatac_7.MaxLength = 0
        Me._txtdatac_7.Name = "_txtdatac_7"
        Me._txtdatac_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_7.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_7.TabIndex = 14
        '
        '_txtdatac_9
        '
        Me._txtdatac_9.AcceptsReturn = True
        Me._txtdatac_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_9.Location = New System.Drawing.Point(19, 154)
        Me._txtdatac_9.MaxLength = 0
        Me._txtdatac_9.Name = "_txtdatac_9"
        Me._txtdatac_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_9.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_9.TabIndex = 13
        '
        '_txtdatac_10
        '
        Me._txtdatac_10.AcceptsReturn = True
        Me._txtdatac_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_10.Location = New System.Drawing.Point(20, 194)
        Me._txtdatac_10.MaxLength = 0
        Me._txtdatac_10.Name = "_txtdatac_10"
        Me._txtdatac_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_10.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_10.TabIndex = 12
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(20, 100)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(71, 20)
        Me.Label25.TabIndex = 123
        Me.Label25.Text = "pH"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(20, 20)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(100, 20)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "TA (µmol/kgSW)"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(20, 60)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(100, 20)
        Me.Label26.TabIndex = 18
        Me.Label26.Text = "TCO2 (µmol/kgSW)"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(20, 140)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(97, 22)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "ƒCO2 (µatm)"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(20, 180)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(97, 22)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "pCO2 (µatm)"
        '
        'Frame13
        '
        Me.Frame13.BackColor = System.Drawing.SystemColors.Control
        Me.Frame13.Controls.Add(Me._txtdatac_3)
        Me.Frame13.Controls.Add(Me._txtdatac_2)
        Me.Frame13.Controls.Add(Me._txtdatac_1)
        Me.Frame13.Controls.Add(Me.Label18)
        Me.Frame13.Controls.Add(Me.Label19)
        Me.Frame13.Controls.Add(Me.Label20)
        Me.Frame13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame13.ForeColor = System.Drawing.Color.Blue
        Me.Frame13.Location = New System.Drawing.Point(15, 15)
        Me.Frame13.Name = "Frame13"
        Me.Frame13.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame13.Size = New System.Drawing.Size(130, 155)
        Me.Frame13.TabIndex = 54
        Me.Frame13.TabStop = False
        Me.Frame13.Text = "Physical Data"
        '
        '_txtdatac_3
        '
        Me._txtdatac_3.AcceptsReturn = True
        Me._txtdatac_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_3.Location = New System.Drawing.Point(20, 114)
        Me._txtdatac_3.MaxLength = 0
        Me._txtdatac_3.Name = "_txtdatac_3"
        Me._txtdatac_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_3.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_3.TabIndex = 84
        '
        '_txtdatac_2
        '
        Me._txtdatac_2.AcceptsReturn = True
        Me._txtdatac_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_2.Location = New System.Drawing.Point(20, 74)
        Me._txtdatac_2.MaxLength = 0
        Me._txtdatac_2.Name = "_txtdatac_2"
        Me._txtdatac_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_2.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_2.TabIndex = 83
        '
        '_txtdatac_1
        '
        Me._txtdatac_1.AcceptsReturn = True
        Me._txtdatac_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_1.Location = New System.Drawing.Point(20, 34)
        Me._txtdatac_1.MaxLength = 0
        Me._txtdatac_1.Name = "_txtdatac_1"
        Me._txtdatac_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_1.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_1.TabIndex = 82
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(20, 100)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(93, 20)
        Me.Label18.TabIndex = 87
        Me.Label18.Text = "Pressure (dbars)"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(20, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(93, 20)
        Me.Label19.TabIndex = 86
        Me.Label19.Text = "temperature (C)"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(20, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(95, 20)
        Me.Label20.TabIndex = 85
        Me.Label20.Text = "Salinity"
        '
        'Frame14
        '
        Me.Frame14.BackColor = System.Drawing.SystemColors.Control
        Me.Frame14.Controls.Add(Me._txtdatac_5)
        Me.Frame14.Controls.Add(Me._txtdatac_4)
        Me.Frame14.Controls.Add(Me.Label16)
        Me.Frame14.Controls.Add(Me.Label17)
        Me.Frame14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame14.ForeColor = System.Drawing.Color.Blue
        Me.Frame14.Location = New System.Drawing.Point(15, 180)
        Me.Frame14.Name = "Frame14"
        Me.Frame14.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame14.Size = New System.Drawing.Size(130, 115)
        Me.Frame14.TabIndex = 55
        Me.Frame14.TabStop = False
        Me.Frame14.Text = "Nutrient Data"
        '
        '_txtdatac_5
        '
        Me._txtdatac_5.AcceptsReturn = True
        Me._txtdatac_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_5.Location = New System.Drawing.Point(20, 74)
        Me._txtdatac_5.MaxLength = 0
        Me._txtdatac_5.Name = "_txtdatac_5"
        Me._txtdatac_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_5.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_5.TabIndex = 89
        '
        '_txtdatac_4
        '
        Me._txtdatac_4.AcceptsReturn = True
        Me._txtdatac_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_4.Location = New System.Drawing.Point(20, 34)
        Me._txtdatac_4.MaxLength = 0
        Me._txtdatac_4.Name = "_txtdatac_4"
        Me._txtdatac_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_4.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_4.TabIndex = 88
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(16, 60)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(112, 20)
        Me.Label16.TabIndex = 91
        Me.Label16.Text = "Total Si (µmol/kgSW)"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(16, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(107, 20)
        Me.Label17.TabIndex = 90
        Me.Label17.Text = "Total P (µmol/kgSW)"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._txtdatac_16)
        Me.Frame1.Controls.Add(Me._txtdatac_17)
        Me.Frame1.Controls.Add(Me._txtdatac_21)
        Me.Frame1.Controls.Add(Me._txtdatac_13)
        Me.Frame1.Controls.Add(Me._txtdatac_14)
        Me.Frame1.Controls.Add(Me._txtdatac_15)
        Me.Frame1.Controls.Add(Me._txtdatac_18)
        Me.Frame1.Controls.Add(Me._txtdatac_19)
        Me.Frame1.Controls.Add(Me._txtdatac_20)
        Me.Frame1.Controls.Add(Me._txtdatac_12)
        Me.Frame1.Controls.Add(Me._txtdatac_11)
        Me.Frame1.Controls.Add(Me.Label51)
        Me.Frame1.Controls.Add(Me.Label50)
        Me.Frame1.Controls.Add(Me.Label21)
        Me.Frame1.Controls.Add(Me.Label55)
        Me.Frame1.Controls.Add(Me.Label53)
        Me.Frame1.Controls.Add(Me.Label52)
        Me.Frame1.Controls.Add(Me.Label49)
        Me.Frame1.Controls.Add(Me.Label48)
        Me.Frame1.Controls.Add(Me.Label47)
        Me.Frame1.Controls.Add(Me.Label46)
        Me.Frame1.Controls.Add(Me.Label41)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.Color.Blue
        Me.Frame1.Location = New System.Drawing.Point(295, 15)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(235, 275)
        Me.Frame1.TabIndex = 92
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Auxillary Results"
        '
        '_txtdatac_16
        '
        Me._txtdatac_16.AcceptsReturn = True
        Me._txtdatac_16.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_16.Location = New System.Drawing.Point(20, 234)
        Me._txtdatac_16.MaxLength = 0
        Me._txtdatac_16.Name = "_txtdatac_16"
        Me._txtdatac_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_16.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_16.TabIndex = 112
        '
        '_txtdatac_17
        '
        Me._txtdatac_17.AcceptsReturn = True
        Me._txtdatac_17.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_17.Location = New System.Drawing.Point(130, 34)
        Me._txtdatac_17.MaxLength = 0
        Me._txtdatac_17.Name = "_txtdatac_17"
        Me._txtdatac_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_17.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_17.TabIndex = 111
        '
        '_txtdatac_21
        '
        Me._txtdatac_21.AcceptsReturn = True
        Me._txtdatac_21.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_21.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_21.Location = New System.Drawing.Point(130, 208)
        Me._txtdatac_21.MaxLength = 0
        Me._txtdatac_21.Name = "_txtdatac_21"
        Me._txtdatac_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_21.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_21.TabIndex = 101
        '
        '_txtdatac_13
        '
        Me._txtdatac_13.AcceptsReturn = True
        Me._txtdatac_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_13.Location = New System.Drawing.Point(20, 114)
        Me._txtdatac_13.MaxLength = 0
        Me._txtdatac_13.Name = "_txtdatac_13"
        Me._txtdatac_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_13.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_13.TabIndex = 100
        '
        '_txtdatac_14
        '
        Me._txtdatac_14.AcceptsReturn = True
        Me._txtdatac_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_14.Location = New System.Drawing.Point(20, 154)
        Me._txtdatac_14.MaxLength = 0
        Me._txtdatac_14.Name = "_txtdatac_14"
        Me._txtdatac_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_14.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_14.TabIndex = 99
        '
        '_txtdatac_15
        '
        Me._txtdatac_15.AcceptsReturn = True
        Me._txtdatac_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_15.Location = New System.Drawing.Point(20, 194)
        Me._txtdatac_15.MaxLength = 0
        Me._txtdatac_15.Name = "_txtdatac_15"
        Me._txtdatac_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_15.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_15.TabIndex = 98
        '
        '_txtdatac_18
        '
        Me._txtdatac_18.AcceptsReturn = True
        Me._txtdatac_18.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_18.Location = New System.Drawing.Point(130, 74)
        Me._txtdatac_18.MaxLength = 0
        Me._txtdatac_18.Name = "_txtdatac_18"
        Me._txtdatac_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_18.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_18.TabIndex = 97
        '
        '_txtdatac_19
        '
        Me._txtdatac_19.AcceptsReturn = True
        Me._txtdatac_19.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_19.Location = New System.Drawing.Point(130, 114)
        Me._txtdatac_19.MaxLength = 0
        Me._txtdatac_19.Name = "_txtdatac_19"
        Me._txtdatac_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_19.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_19.TabIndex = 96
        '
        '_txtdatac_20
        '
        Me._txtdatac_20.AcceptsReturn = True
        Me._txtdatac_20.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_20.Location = New System.Drawing.Point(130, 154)
        Me._txtdatac_20.MaxLength = 0
        Me._txtdatac_20.Name = "_txtdatac_20"
        Me._txtdatac_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_20.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_20.TabIndex = 95
        '
        '_txtdatac_12
        '
        Me._txtdatac_12.AcceptsReturn = True
        Me._txtdatac_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_12.Location = New System.Drawing.Point(20, 74)
        Me._txtdatac_12.MaxLength = 0
        Me._txtdatac_12.Name = "_txtdatac_12"
        Me._txtdatac_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_12.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_12.TabIndex = 94
        '
        '_txtdatac_11
        '
        Me._txtdatac_11.AcceptsReturn = True
        Me._txtdatac_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_11.Location = New System.Drawing.Point(20, 34)
        Me._txtdatac_11.MaxLength = 0
        Me._txtdatac_11.Name = "_txtdatac_11"
        Me._txtdatac_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_11.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_11.TabIndex = 93
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.SystemColors.Control
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(130, 20)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label51.Size = New System.Drawing.Size(100, 20)
        Me.Label51.TabIndex = 114
        Me.Label51.Text = "Si Alk (µmol/kgSW) "
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.SystemColors.Control
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(20, 220)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(100, 20)
        Me.Label50.TabIndex = 113
        Me.Label50.Text = "P Alk (µmol/kgSW)"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(130, 140)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(100, 20)
        Me.Label21.TabIndex = 110
        Me.Label21.Text = "Ω Ar"
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.SystemColors.Control
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(130, 180)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(90, 34)
        Me.Label55.TabIndex = 109
        Me.Label55.Text = "xCO2 (dry @ 1 atm) (ppm)"
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.SystemColors.Control
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(130, 100)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(100, 20)
        Me.Label53.TabIndex = 108
        Me.Label53.Text = "Ω Ca"
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.SystemColors.Control
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(130, 60)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(100, 20)
        Me.Label52.TabIndex = 107
        Me.Label52.Text = "Revelle"
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.SystemColors.Control
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(20, 180)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(100, 20)
        Me.Label49.TabIndex = 106
        Me.Label49.Text = "OH (µmol/kgSW)"
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(20, 140)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(100, 20)
        Me.Label48.TabIndex = 105
        Me.Label48.Text = "B Alk (µmol/kgSW)"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(20, 100)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(100, 20)
        Me.Label47.TabIndex = 104
        Me.Label47.Text = "CO2 (µmol/kgSW)"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(20, 60)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(100, 20)
        Me.Label46.TabIndex = 103
        Me.Label46.Text = "CO3 (µmol/kgSW)"
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.SystemColors.Control
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(20, 20)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(111, 20)
        Me.Label41.TabIndex = 102
        Me.Label41.Text = "HCO3 (µmol/kgSW)"
        '
        'Frame16
        '
        Me.Frame16.BackColor = System.Drawing.SystemColors.Control
        Me.Frame16.Controls.Add(Me.txtCO2FluxIn)
        Me.Frame16.Controls.Add(Me.Label63)
        Me.Frame16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame16.ForeColor = System.Drawing.Color.Blue
        Me.Frame16.Location = New System.Drawing.Point(155, 260)
        Me.Frame16.Name = "Frame16"
        Me.Frame16.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame16.Size = New System.Drawing.Size(130, 65)
        Me.Frame16.TabIndex = 149
        Me.Frame16.TabStop = False
        Me.Frame16.Text = "Air-sea CO2 Flux"
        '
        'txtCO2FluxIn
        '
        Me.txtCO2FluxIn.AcceptsReturn = True
        Me.txtCO2FluxIn.BackColor = System.Drawing.SystemColors.Window
        Me.txtCO2FluxIn.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCO2FluxIn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCO2FluxIn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCO2FluxIn.Location = New System.Drawing.Point(20, 34)
        Me.txtCO2FluxIn.MaxLength = 0
        Me.txtCO2FluxIn.Name = "txtCO2FluxIn"
        Me.txtCO2FluxIn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCO2FluxIn.Size = New System.Drawing.Size(80, 20)
        Me.txtCO2FluxIn.TabIndex = 150
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.SystemColors.Control
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label63.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(20, 20)
        Me.Label63.Name = "Label63"
        Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label63.Size = New System.Drawing.Size(105, 20)
        Me.Label63.TabIndex = 151
        Me.Label63.Text = "Flux (mmol/m^2/d)"
        '
        'tResultsAdj
        '
        Me.tResultsAdj.Controls.Add(Me.GroupBox1)
        Me.tResultsAdj.Controls.Add(Me.Frame5)
        Me.tResultsAdj.Controls.Add(Me.Frame6)
        Me.tResultsAdj.Controls.Add(Me.Frame7)
        Me.tResultsAdj.Controls.Add(Me.Frame10)
        Me.tResultsAdj.Location = New System.Drawing.Point(4, 26)
        Me.tResultsAdj.Name = "tResultsAdj"
        Me.tResultsAdj.Size = New System.Drawing.Size(543, 344)
        Me.tResultsAdj.TabIndex = 2
        Me.tResultsAdj.Text = "Results at Adjusted Conditions"
        Me.tResultsAdj.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.txtCO2FluxOut)
        Me.GroupBox1.Controls.Add(Me.Label70)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(155, 260)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(130, 65)
        Me.GroupBox1.TabIndex = 150
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Air-sea CO2 Flux"
        '
        'txtCO2FluxOut
        '
        Me.txtCO2FluxOut.AcceptsReturn = True
        Me.txtCO2FluxOut.BackColor = System.Drawing.SystemColors.Window
        Me.txtCO2FluxOut.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCO2FluxOut.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCO2FluxOut.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCO2FluxOut.Location = New System.Drawing.Point(20, 34)
        Me.txtCO2FluxOut.MaxLength = 0
        Me.txtCO2FluxOut.Name = "txtCO2FluxOut"
        Me.txtCO2FluxOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCO2FluxOut.Size = New System.Drawing.Size(80, 20)
        Me.txtCO2FluxOut.TabIndex = 150
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.SystemColors.Control
        Me.Label70.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label70.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(20, 20)
        Me.Label70.Name = "Label70"
        Me.Label70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label70.Size = New System.Drawing.Size(107, 15)
        Me.Label70.TabIndex = 151
        Me.Label70.Text = "Flux (mmol/m^2/d)"
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me._txtdatac_37)
        Me.Frame5.Controls.Add(Me._txtdatac_36)
        Me.Frame5.Controls.Add(Me.Label2)
        Me.Frame5.Controls.Add(Me._txtdatac_35)
        Me.Frame5.Controls.Add(Me.Label1)
        Me.Frame5.Controls.Add(Me._txtdatac_34)
        Me.Frame5.Controls.Add(Me._txtdatac_33)
        Me.Frame5.Controls.Add(Me._txtdatac_32)
        Me.Frame5.Controls.Add(Me._txtdatac_31)
        Me.Frame5.Controls.Add(Me._txtdatac_30)
        Me.Frame5.Controls.Add(Me._txtdatac_29)
        Me.Frame5.Controls.Add(Me._txtdatac_28)
        Me.Frame5.Controls.Add(Me._txtdatac_27)
        Me.Frame5.Controls.Add(Me.Label45)
        Me.Frame5.Controls.Add(Me.Label44)
        Me.Frame5.Controls.Add(Me.Label43)
        Me.Frame5.Controls.Add(Me.Label42)
        Me.Frame5.Controls.Add(Me.Label40)
        Me.Frame5.Controls.Add(Me.Label39)
        Me.Frame5.Controls.Add(Me.Label38)
        Me.Frame5.Controls.Add(Me.Label37)
        Me.Frame5.Controls.Add(Me.Label36)
        Me.Frame5.Controls.Add(Me.Label35)
        Me.Frame5.Controls.Add(Me.Label33)
        Me.Frame5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.Color.Blue
        Me.Frame5.Location = New System.Drawing.Point(295, 15)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(235, 275)
        Me.Frame5.TabIndex = 31
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Auxillary Results"
        '
        '_txtdatac_37
        '
        Me._txtdatac_37.AcceptsReturn = True
        Me._txtdatac_37.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_37.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_37.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_37.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_37.Location = New System.Drawing.Point(130, 208)
        Me._txtdatac_37.MaxLength = 0
        Me._txtdatac_37.Name = "_txtdatac_37"
        Me._txtdatac_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_37.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_37.TabIndex = 42
        '
        '_txtdatac_36
        '
        Me._txtdatac_36.AcceptsReturn = True
        Me._txtdatac_36.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_36.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_36.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_36.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_36.Location = New System.Drawing.Point(130, 154)
        Me._txtdatac_36.MaxLength = 0
        Me._txtdatac_36.Name = "_txtdatac_36"
        Me._txtdatac_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_36.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_36.TabIndex = 41
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(-151, 255)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(135, 20)
        Me.Label2.TabIndex = 156
        Me.Label2.Text = "Total Si (µmol/kgSW)"
        '
        '_txtdatac_35
        '
        Me._txtdatac_35.AcceptsReturn = True
        Me._txtdatac_35.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_35.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_35.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_35.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_35.Location = New System.Drawing.Point(130, 114)
        Me._txtdatac_35.MaxLength = 0
        Me._txtdatac_35.Name = "_txtdatac_35"
        Me._txtdatac_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_35.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_35.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(-151, 205)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(135, 20)
        Me.Label1.TabIndex = 154
        Me.Label1.Text = "Total P (µmol/kgSW)"
        '
        '_txtdatac_34
        '
        Me._txtdatac_34.AcceptsReturn = True
        Me._txtdatac_34.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_34.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_34.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_34.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_34.Location = New System.Drawing.Point(130, 74)
        Me._txtdatac_34.MaxLength = 0
        Me._txtdatac_34.Name = "_txtdatac_34"
        Me._txtdatac_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_34.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_34.TabIndex = 39
        '
        '_txtdatac_33
        '
        Me._txtdatac_33.AcceptsReturn = True
        Me._txtdatac_33.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_33.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_33.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_33.Location = New System.Drawing.Point(130, 34)
        Me._txtdatac_33.MaxLength = 0
        Me._txtdatac_33.Name = "_txtdatac_33"
        Me._txtdatac_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_33.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_33.TabIndex = 38
        '
        '_txtdatac_32
        '
        Me._txtdatac_32.AcceptsReturn = True
        Me._txtdatac_32.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_32.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_32.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_32.Location = New System.Drawing.Point(20, 234)
        Me._txtdatac_32.MaxLength = 0
        Me._txtdatac_32.Name = "_txtdatac_32"
        Me._txtdatac_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_32.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_32.TabIndex = 37
        '
        '_txtdatac_31
        '
        Me._txtdatac_31.AcceptsReturn = True
        Me._txtdatac_31.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_31.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_31.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_31.Location = New System.Drawing.Point(20, 194)
        Me._txtdatac_31.MaxLength = 0
        Me._txtdatac_31.Name = "_txtdatac_31"
        Me._txtdatac_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_31.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_31.TabIndex = 36
        '
        '_txtdatac_30
        '
        Me._txtdatac_30.AcceptsReturn = True
        Me._txtdatac_30.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_30.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_30.Location = New System.Drawing.Point(20, 154)
        Me._txtdatac_30.MaxLength = 0
        Me._txtdatac_30.Name = "_txtdatac_30"
        Me._txtdatac_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_30.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_30.TabIndex = 35
        '
        '_txtdatac_29
        '
        Me._txtdatac_29.AcceptsReturn = True
        Me._txtdatac_29.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_29.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_29.Location = New System.Drawing.Point(20, 114)
        Me._txtdatac_29.MaxLength = 0
        Me._txtdatac_29.Name = "_txtdatac_29"
        Me._txtdatac_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_29.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_29.TabIndex = 34
        '
        '_txtdatac_28
        '
        Me._txtdatac_28.AcceptsReturn = True
        Me._txtdatac_28.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_28.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_28.Location = New System.Drawing.Point(20, 74)
        Me._txtdatac_28.MaxLength = 0
        Me._txtdatac_28.Name = "_txtdatac_28"
        Me._txtdatac_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_28.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_28.TabIndex = 33
        '
        '_txtdatac_27
        '
        Me._txtdatac_27.AcceptsReturn = True
        Me._txtdatac_27.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_27.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_27.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_27.Location = New System.Drawing.Point(20, 34)
        Me._txtdatac_27.MaxLength = 0
        Me._txtdatac_27.Name = "_txtdatac_27"
        Me._txtdatac_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_27.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_27.TabIndex = 32
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(130, 180)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(90, 34)
        Me.Label45.TabIndex = 53
        Me.Label45.Text = "xCO2 (dry @ 1 atm) (ppm)"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(130, 140)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(100, 20)
        Me.Label44.TabIndex = 52
        Me.Label44.Text = "Ω Ar"
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.SystemColors.Control
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(130, 100)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(100, 20)
        Me.Label43.TabIndex = 51
        Me.Label43.Text = "Ω Ca"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(130, 60)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(100, 20)
        Me.Label42.TabIndex = 50
        Me.Label42.Text = "Revelle"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(130, 20)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(100, 20)
        Me.Label40.TabIndex = 49
        Me.Label40.Text = "Si Alk (µmol/kgSW) "
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(20, 60)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(100, 20)
        Me.Label39.TabIndex = 48
        Me.Label39.Text = "CO3 (µmol/kgSW)"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.SystemColors.Control
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(20, 100)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(100, 20)
        Me.Label38.TabIndex = 47
        Me.Label38.Text = "CO2 (µmol/kgSW)"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(20, 140)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(100, 20)
        Me.Label37.TabIndex = 46
        Me.Label37.Text = "B Alk (µmol/kgSW)"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(20, 180)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(100, 20)
        Me.Label36.TabIndex = 45
        Me.Label36.Text = "OH (µmol/kgSW)"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(20, 220)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(100, 20)
        Me.Label35.TabIndex = 44
        Me.Label35.Text = "P Alk (µmol/kgSW)"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(20, 20)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(111, 20)
        Me.Label33.TabIndex = 43
        Me.Label33.Text = "HCO3 (µmol/kgSW)"
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.txtdata1)
        Me.Frame6.Controls.Add(Me._txtdatac_22)
        Me.Frame6.Controls.Add(Me._txtdatac_23)
        Me.Frame6.Controls.Add(Me.Label62)
        Me.Frame6.Controls.Add(Me.Label31)
        Me.Frame6.Controls.Add(Me.Label32)
        Me.Frame6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.Color.Blue
        Me.Frame6.Location = New System.Drawing.Point(15, 15)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(130, 155)
        Me.Frame6.TabIndex = 135
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Physical Data"
        '
        'txtdata1
        '
        Me.txtdata1.AcceptsReturn = True
        Me.txtdata1.BackColor = System.Drawing.SystemColors.Window
        Me.txtdata1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdata1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdata1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdata1.Location = New System.Drawing.Point(20, 34)
        Me.txtdata1.MaxLength = 0
        Me.txtdata1.Name = "txtdata1"
        Me.txtdata1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdata1.Size = New System.Drawing.Size(80, 20)
        Me.txtdata1.TabIndex = 153
        '
        '_txtdatac_22
        '
        Me._txtdatac_22.AcceptsReturn = True
        Me._txtdatac_22.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_22.Location = New System.Drawing.Point(20, 74)
        Me._txtdatac_22.MaxLength = 0
        Me._txtdatac_22.Name = "_txtdatac_22"
        Me._txtdatac_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_22.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_22.TabIndex = 139
        '
        '_txtdatac_23
        '
        Me._txtdatac_23.AcceptsReturn = True
        Me._txtdatac_23.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_23.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_23.Location = New System.Drawing.Point(20, 114)
        Me._txtdatac_23.MaxLength = 0
        Me._txtdatac_23.Name = "_txtdatac_23"
        Me._txtdatac_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_23.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_23.TabIndex = 138
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.SystemColors.Control
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(20, 20)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(100, 20)
        Me.Label62.TabIndex = 152
        Me.Label62.Text = "Salinity"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(20, 100)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(100, 20)
        Me.Label31.TabIndex = 141
        Me.Label31.Text = "Pressure (dbars)"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(20, 60)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(100, 20)
        Me.Label32.TabIndex = 140
        Me.Label32.Text = "temperature (C)"
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.txtdatac10)
        Me.Frame7.Controls.Add(Me.txtdatac9)
        Me.Frame7.Controls.Add(Me._txtdatac_25)
        Me.Frame7.Controls.Add(Me._txtdatac_26)
        Me.Frame7.Controls.Add(Me._txtdatac_24)
        Me.Frame7.Controls.Add(Me.Label67)
        Me.Frame7.Controls.Add(Me.Label66)
        Me.Frame7.Controls.Add(Me.Label29)
        Me.Frame7.Controls.Add(Me.Label34)
        Me.Frame7.Controls.Add(Me.Label30)
        Me.Frame7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame7.ForeColor = System.Drawing.Color.Blue
        Me.Frame7.Location = New System.Drawing.Point(155, 15)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(130, 235)
        Me.Frame7.TabIndex = 136
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Carbonate Results"
        '
        'txtdatac10
        '
        Me.txtdatac10.AcceptsReturn = True
        Me.txtdatac10.BackColor = System.Drawing.SystemColors.Window
        Me.txtdatac10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdatac10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdatac10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdatac10.Location = New System.Drawing.Point(20, 74)
        Me.txtdatac10.MaxLength = 0
        Me.txtdatac10.Name = "txtdatac10"
        Me.txtdatac10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdatac10.Size = New System.Drawing.Size(80, 20)
        Me.txtdatac10.TabIndex = 163
        '
        'txtdatac9
        '
        Me.txtdatac9.AcceptsReturn = True
        Me.txtdatac9.BackColor = System.Drawing.SystemColors.Window
        Me.txtdatac9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdatac9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdatac9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdatac9.Location = New System.Drawing.Point(20, 34)
        Me.txtdatac9.MaxLength = 0
        Me.txtdatac9.Name = "txtdatac9"
        Me.txtdatac9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdatac9.Size = New System.Drawing.Size(80, 20)
        Me.txtdatac9.TabIndex = 162
        '
        '_txtdatac_25
        '
        Me._txtdatac_25.AcceptsReturn = True
        Me._txtdatac_25.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_25.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_25.Location = New System.Drawing.Point(20, 154)
        Me._txtdatac_25.MaxLength = 0
        Me._txtdatac_25.Name = "_txtdatac_25"
        Me._txtdatac_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_25.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_25.TabIndex = 159
        '
        '_txtdatac_26
        '
        Me._txtdatac_26.AcceptsReturn = True
        Me._txtdatac_26.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_26.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_26.Location = New System.Drawing.Point(20, 194)
        Me._txtdatac_26.MaxLength = 0
        Me._txtdatac_26.Name = "_txtdatac_26"
        Me._txtdatac_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_26.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_26.TabIndex = 158
        '
        '_txtdatac_24
        '
        Me._txtdatac_24.AcceptsReturn = True
        Me._txtdatac_24.BackColor = System.Drawing.SystemColors.Window
        Me._txtdatac_24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtdatac_24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtdatac_24.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtdatac_24.Location = New System.Drawing.Point(20, 114)
        Me._txtdatac_24.MaxLength = 0
        Me._txtdatac_24.Name = "_txtdatac_24"
        Me._txtdatac_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtdatac_24.Size = New System.Drawing.Size(80, 20)
        Me._txtdatac_24.TabIndex = 142
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.SystemColors.Control
        Me.Label67.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label67.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(20, 60)
        Me.Label67.Name = "Label67"
        Me.Label67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label67.Size = New System.Drawing.Size(100, 20)
        Me.Label67.TabIndex = 165
        Me.Label67.Text = "TCO2 (µmol/kgSW)"
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.SystemColors.Control
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label66.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(20, 20)
        Me.Label66.Name = "Label66"
        Me.Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label66.Size = New System.Drawing.Size(100, 20)
        Me.Label66.TabIndex = 164
        Me.Label66.Text = "TA (µmol/kgSW)"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(20, 140)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(100, 20)
        Me.Label29.TabIndex = 161
        Me.Label29.Text = "ƒCO2 (µatm)"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(20, 180)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(100, 20)
        Me.Label34.TabIndex = 160
        Me.Label34.Text = "pCO2 (µatm)"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(20, 100)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(100, 20)
        Me.Label30.TabIndex = 143
        Me.Label30.Text = "pH"
        '
        'Frame10
        '
        Me.Frame10.BackColor = System.Drawing.SystemColors.Control
        Me.Frame10.Controls.Add(Me.txtdatac5)
        Me.Frame10.Controls.Add(Me.txtdatac4)
        Me.Frame10.Controls.Add(Me.Label65)
        Me.Frame10.Controls.Add(Me.Label64)
        Me.Frame10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame10.ForeColor = System.Drawing.Color.Blue
        Me.Frame10.Location = New System.Drawing.Point(15, 180)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame10.Size = New System.Drawing.Size(130, 115)
        Me.Frame10.TabIndex = 137
        Me.Frame10.TabStop = False
        Me.Frame10.Text = "Nutrient Data"
        '
        'txtdatac5
        '
        Me.txtdatac5.AcceptsReturn = True
        Me.txtdatac5.BackColor = System.Drawing.SystemColors.Window
        Me.txtdatac5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdatac5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdatac5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdatac5.Location = New System.Drawing.Point(20, 74)
        Me.txtdatac5.MaxLength = 0
        Me.txtdatac5.Name = "txtdatac5"
        Me.txtdatac5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdatac5.Size = New System.Drawing.Size(80, 20)
        Me.txtdatac5.TabIndex = 157
        '
        'txtdatac4
        '
        Me.txtdatac4.AcceptsReturn = True
        Me.txtdatac4.BackColor = System.Drawing.SystemColors.Window
        Me.txtdatac4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdatac4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdatac4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdatac4.Location = New System.Drawing.Point(20, 34)
        Me.txtdatac4.MaxLength = 0
        Me.txtdatac4.Name = "txtdatac4"
        Me.txtdatac4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdatac4.Size = New System.Drawing.Size(80, 20)
        Me.txtdatac4.TabIndex = 155
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.SystemColors.Control
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(16, 60)
        Me.Label65.Name = "Label65"
        Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label65.Size = New System.Drawing.Size(112, 20)
        Me.Label65.TabIndex = 156
        Me.Label65.Text = "Total Si (µmol/kgSW)"
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.SystemColors.Control
        Me.Label64.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label64.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(16, 20)
        Me.Label64.Name = "Label64"
        Me.Label64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label64.Size = New System.Drawing.Size(107, 20)
        Me.Label64.TabIndex = 154
        Me.Label64.Text = "Total P (µmol/kgSW)"
        '
        'cmdBStart
        '
        Me.cmdBStart.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBStart.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBStart.Location = New System.Drawing.Point(520, 1110)
        Me.cmdBStart.Name = "cmdBStart"
        Me.cmdBStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBStart.Size = New System.Drawing.Size(102, 32)
        Me.cmdBStart.TabIndex = 20
        Me.cmdBStart.Text = "Start"
        Me.cmdBStart.UseVisualStyleBackColor = False
        '
        'tmodeBatch
        '
        Me.tmodeBatch.Controls.Add(Me.Frame9)
        Me.tmodeBatch.Location = New System.Drawing.Point(4, 21)
        Me.tmodeBatch.Name = "tmodeBatch"
        Me.tmodeBatch.Padding = New System.Windows.Forms.Padding(3)
        Me.tmodeBatch.Size = New System.Drawing.Size(595, 425)
        Me.tmodeBatch.TabIndex = 1
        Me.tmodeBatch.Text = "Batch"
        Me.tmodeBatch.UseVisualStyleBackColor = True
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.CBFormatChecker)
        Me.Frame9.Controls.Add(Me.txtBFileIn)
        Me.Frame9.Controls.Add(Me.cmdBFileIn)
        Me.Frame9.Controls.Add(Me.txtBFileOut)
        Me.Frame9.Controls.Add(Me.cmdBFileOut)
        Me.Frame9.Controls.Add(Me.Label22)
        Me.Frame9.Controls.Add(Me.Label71)
        Me.Frame9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.Color.Blue
        Me.Frame9.Location = New System.Drawing.Point(28, 62)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame9.Size = New System.Drawing.Size(532, 166)
        Me.Frame9.TabIndex = 26
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "File"
        '
        'CBFormatChecker
        '
        Me.CBFormatChecker.AutoSize = True
        Me.CBFormatChecker.Checked = True
        Me.CBFormatChecker.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBFormatChecker.Location = New System.Drawing.Point(414, 16)
        Me.CBFormatChecker.Name = "CBFormatChecker"
        Me.CBFormatChecker.Size = New System.Drawing.Size(102, 18)
        Me.CBFormatChecker.TabIndex = 31
        Me.CBFormatChecker.Text = "Format Checker"
        Me.CBFormatChecker.UseVisualStyleBackColor = True
        '
        'txtBFileIn
        '
        Me.txtBFileIn.AcceptsReturn = True
        Me.txtBFileIn.BackColor = System.Drawing.SystemColors.Window
        Me.txtBFileIn.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBFileIn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBFileIn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBFileIn.Location = New System.Drawing.Point(20, 50)
        Me.txtBFileIn.MaxLength = 0
        Me.txtBFileIn.Name = "txtBFileIn"
        Me.txtBFileIn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBFileIn.Size = New System.Drawing.Size(442, 20)
        Me.txtBFileIn.TabIndex = 28
        '
        'cmdBFileIn
        '
        Me.cmdBFileIn.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBFileIn.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBFileIn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBFileIn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBFileIn.Image = CType(resources.GetObject("cmdBFileIn.Image"), System.Drawing.Image)
        Me.cmdBFileIn.Location = New System.Drawing.Point(470, 49)
        Me.cmdBFileIn.Name = "cmdBFileIn"
        Me.cmdBFileIn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBFileIn.Size = New System.Drawing.Size(25, 25)
        Me.cmdBFileIn.TabIndex = 27
        Me.cmdBFileIn.UseVisualStyleBackColor = False
        '
        'txtBFileOut
        '
        Me.txtBFileOut.AcceptsReturn = True
        Me.txtBFileOut.BackColor = System.Drawing.SystemColors.Window
        Me.txtBFileOut.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBFileOut.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBFileOut.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBFileOut.Location = New System.Drawing.Point(20, 109)
        Me.txtBFileOut.MaxLength = 0
        Me.txtBFileOut.Name = "txtBFileOut"
        Me.txtBFileOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBFileOut.Size = New System.Drawing.Size(442, 20)
        Me.txtBFileOut.TabIndex = 26
        '
        'cmdBFileOut
        '
        Me.cmdBFileOut.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBFileOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBFileOut.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBFileOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBFileOut.Image = CType(resources.GetObject("cmdBFileOut.Image"), System.Drawing.Image)
        Me.cmdBFileOut.Location = New System.Drawing.Point(470, 108)
        Me.cmdBFileOut.Name = "cmdBFileOut"
        Me.cmdBFileOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBFileOut.Size = New System.Drawing.Size(25, 25)
        Me.cmdBFileOut.TabIndex = 25
        Me.cmdBFileOut.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(20, 30)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(102, 22)
        Me.Label22.TabIndex = 30
        Me.Label22.Text = "Input File"
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.SystemColors.Control
        Me.Label71.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label71.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label71.Location = New System.Drawing.Point(20, 89)
        Me.Label71.Name = "Label71"
        Me.Label71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label71.Size = New System.Drawing.Size(92, 22)
        Me.Label71.TabIndex = 29
        Me.Label71.Text = "Output File"
        '
        'Parameters
        '
        Me.Parameters.Controls.Add(Me.lblBoron)
        Me.Parameters.Controls.Add(Me.Label73)
        Me.Parameters.Controls.Add(Me.lblWSUnits)
        Me.Parameters.Controls.Add(Me.Label72)
        Me.Parameters.Controls.Add(Me.lblFlux)
        Me.Parameters.Controls.Add(Me.lblpHScale)
        Me.Parameters.Controls.Add(Me.lblKHSO4)
        Me.Parameters.Controls.Add(Me.lblConstants)
        Me.Parameters.Controls.Add(Me.butSelectParams)
        Me.Parameters.Controls.Add(Me.Label69)
        Me.Parameters.Controls.Add(Me.Label68)
        Me.Parameters.Controls.Add(Me.Label28)
        Me.Parameters.Controls.Add(Me.Label3)
        Me.Parameters.ForeColor = System.Drawing.Color.Blue
        Me.Parameters.Location = New System.Drawing.Point(9, 489)
        Me.Parameters.Name = "Parameters"
        Me.Parameters.Size = New System.Drawing.Size(600, 105)
        Me.Parameters.TabIndex = 151
        Me.Parameters.TabStop = False
        Me.Parameters.Text = "Preferences"
        '
        'lblBoron
        '
        Me.lblBoron.BackColor = System.Drawing.SystemColors.Control
        Me.lblBoron.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBoron.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBoron.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblBoron.Location = New System.Drawing.Point(419, 20)
        Me.lblBoron.Name = "lblBoron"
        Me.lblBoron.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBoron.Size = New System.Drawing.Size(110, 15)
        Me.lblBoron.TabIndex = 156
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(310, 20)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(74, 15)
        Me.Label73.TabIndex = 155
        Me.Label73.Text = "Boron Total:"
        '
        'lblWSUnits
        '
        Me.lblWSUnits.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWSUnits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblWSUnits.Location = New System.Drawing.Point(419, 74)
        Me.lblWSUnits.Name = "lblWSUnits"
        Me.lblWSUnits.Size = New System.Drawing.Size(80, 15)
        Me.lblWSUnits.TabIndex = 154
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(310, 73)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(106, 15)
        Me.Label72.TabIndex = 153
        Me.Label72.Text = "Windspeed Units:"
        '
        'lblFlux
        '
        Me.lblFlux.BackColor = System.Drawing.SystemColors.Control
        Me.lblFlux.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFlux.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlux.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblFlux.Location = New System.Drawing.Point(419, 46)
        Me.lblFlux.Name = "lblFlux"
        Me.lblFlux.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFlux.Size = New System.Drawing.Size(110, 15)
        Me.lblFlux.TabIndex = 152
        Me.lblFlux.UseMnemonic = False
        '
        'lblpHScale
        '
        Me.lblpHScale.BackColor = System.Drawing.SystemColors.Control
        Me.lblpHScale.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblpHScale.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpHScale.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblpHScale.Location = New System.Drawing.Point(116, 64)
        Me.lblpHScale.Name = "lblpHScale"
        Me.lblpHScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblpHScale.Size = New System.Drawing.Size(125, 35)
        Me.lblpHScale.TabIndex = 151
        '
        'lblKHSO4
        '
        Me.lblKHSO4.BackColor = System.Drawing.SystemColors.Control
        Me.lblKHSO4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKHSO4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKHSO4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblKHSO4.Location = New System.Drawing.Point(116, 46)
        Me.lblKHSO4.Name = "lblKHSO4"
        Me.lblKHSO4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKHSO4.Size = New System.Drawing.Size(130, 20)
        Me.lblKHSO4.TabIndex = 150
        '
        'lblConstants
        '
        Me.lblConstants.BackColor = System.Drawing.SystemColors.Control
        Me.lblConstants.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConstants.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConstants.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblConstants.Location = New System.Drawing.Point(116, 11)
        Me.lblConstants.Name = "lblConstants"
        Me.lblConstants.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConstants.Size = New System.Drawing.Size(187, 35)
        Me.lblConstants.TabIndex = 149
        Me.lblConstants.UseMnemonic = False
        '
        'butSelectParams
        '
        Me.butSelectParams.ForeColor = System.Drawing.Color.Black
        Me.butSelectParams.Location = New System.Drawing.Point(527, 64)
        Me.butSelectParams.Name = "butSelectParams"
        Me.butSelectParams.Size = New System.Drawing.Size(60, 30)
        Me.butSelectParams.TabIndex = 8
        Me.butSelectParams.Text = "Select"
        Me.butSelectParams.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(310, 46)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(77, 15)
        Me.Label69.TabIndex = 4
        Me.Label69.Text = "Air-sea Flux:"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(14, 73)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(60, 15)
        Me.Label68.TabIndex = 3
        Me.Label68.Text = "pH Scale:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(15, 46)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(50, 15)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "KHSO4:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(15, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "CO2 Constants:"
        '
        'pbarInput
        '
        Me.pbarInput.Location = New System.Drawing.Point(249, 607)
        Me.pbarInput.Maximum = 1000
        Me.pbarInput.Name = "pbarInput"
        Me.pbarInput.Size = New System.Drawing.Size(100, 23)
        Me.pbarInput.Step = 1
        Me.pbarInput.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbarInput.TabIndex = 152
        Me.pbarInput.Visible = False
        '
        'CO2calcMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(622, 639)
        Me.Controls.Add(Me.pbarInput)
        Me.Controls.Add(Me.Parameters)
        Me.Controls.Add(Me.tabMode)
        Me.Controls.Add(Me.cmdProcess)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 58)
        Me.Name = "CO2calcMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "CO2calc v1.2.0"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.tabMode.ResumeLayout(False)
        Me.tmodeSingle.ResumeLayout(False)
        Me.tabIO.ResumeLayout(False)
        Me.tIOInput.ResumeLayout(False)
        Me.tIOInput.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Frame11.ResumeLayout(False)
        Me.Frame11.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame12.ResumeLayout(False)
        Me.Frame12.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame15.ResumeLayout(False)
        Me.Frame15.PerformLayout()
        Me.tIOResults.ResumeLayout(False)
        Me.tabResults.ResumeLayout(False)
        Me.tResultsIn.ResumeLayout(False)
        Me.tResultsIn.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame13.ResumeLayout(False)
        Me.Frame13.PerformLayout()
        Me.Frame14.ResumeLayout(False)
        Me.Frame14.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame16.ResumeLayout(False)
        Me.Frame16.PerformLayout()
        Me.tResultsAdj.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.Frame10.ResumeLayout(False)
        Me.Frame10.PerformLayout()
        Me.tmodeBatch.ResumeLayout(False)
        Me.Frame9.ResumeLayout(False)
        Me.Frame9.PerformLayout()
        Me.Parameters.ResumeLayout(False)
        Me.Parameters.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
