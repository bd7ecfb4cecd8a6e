Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Form and menu designer code"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MetresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YardsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BowTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompoundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecurveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SightTapeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableToFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableToPrinterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GaugingTapeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LongTableToPrinterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyTagSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GaugingDiagramsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NarrowSightTapeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SampleDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompoundToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecurveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbArrowMassGrains = New System.Windows.Forms.ComboBox()
        Me.cmbArrowDiametermm = New System.Windows.Forms.ComboBox()
        Me.cmbArrowLengthmm = New System.Windows.Forms.ComboBox()
        Me.txtArrowMassGrams = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtArrowLengthinch = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbEyeArrowmm = New System.Windows.Forms.ComboBox()
        Me.cmbEyeSightmm = New System.Windows.Forms.ComboBox()
        Me.btnGeometry = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblPeepArrow = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblPeepSight = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmbLongDistance = New System.Windows.Forms.ComboBox()
        Me.cmbShortDistance = New System.Windows.Forms.ComboBox()
        Me.btnAccuracy = New System.Windows.Forms.Button()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.btnSightGap = New System.Windows.Forms.Button()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.btnThreadsPerInch = New System.Windows.Forms.Button()
        Me.cmbThreadPerInch = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmbSightGap = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.updownSightGap = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmbLongSetting = New System.Windows.Forms.ComboBox()
        Me.cmbShortSetting = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnTurnover = New System.Windows.Forms.Button()
        Me.btnArrowSpeed = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtSightTurnOver = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtArrowSpeedft = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtArrowSpeedm = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnPrintTape = New System.Windows.Forms.Button()
        Me.btnSightTape = New System.Windows.Forms.Button()
        Me.pbxSightTape = New System.Windows.Forms.PictureBox()
        Me.btnPeepArrow = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnKeyRing = New System.Windows.Forms.Button()
        Me.btnmmPerDivision = New System.Windows.Forms.Button()
        Me.btnPrintSettingList = New System.Windows.Forms.Button()
        Me.btnSettingList = New System.Windows.Forms.Button()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtmmdiv100 = New System.Windows.Forms.TextBox()
        Me.txtmmdiv90 = New System.Windows.Forms.TextBox()
        Me.txtmmdiv80 = New System.Windows.Forms.TextBox()
        Me.txtmmdiv70 = New System.Windows.Forms.TextBox()
        Me.txtmmdiv60 = New System.Windows.Forms.TextBox()
        Me.txtmmdiv50 = New System.Windows.Forms.TextBox()
        Me.txtmmdiv40 = New System.Windows.Forms.TextBox()
        Me.txtmmdiv10 = New System.Windows.Forms.TextBox()
        Me.txtmmdiv30 = New System.Windows.Forms.TextBox()
        Me.txtmmdiv20 = New System.Windows.Forms.TextBox()
        Me.txtSetting100 = New System.Windows.Forms.TextBox()
        Me.txtSetting90 = New System.Windows.Forms.TextBox()
        Me.txtSetting80 = New System.Windows.Forms.TextBox()
        Me.txtSetting70 = New System.Windows.Forms.TextBox()
        Me.txtSetting60 = New System.Windows.Forms.TextBox()
        Me.txtSetting50 = New System.Windows.Forms.TextBox()
        Me.txtSetting40 = New System.Windows.Forms.TextBox()
        Me.txtSetting30 = New System.Windows.Forms.TextBox()
        Me.txtSetting20 = New System.Windows.Forms.TextBox()
        Me.txtSetting10 = New System.Windows.Forms.TextBox()
        Me.lblSetting100Unit = New System.Windows.Forms.Label()
        Me.lblSetting90Unit = New System.Windows.Forms.Label()
        Me.lblSetting80Unit = New System.Windows.Forms.Label()
        Me.lblSetting70Unit = New System.Windows.Forms.Label()
        Me.lblSetting60Unit = New System.Windows.Forms.Label()
        Me.lblSetting50Unit = New System.Windows.Forms.Label()
        Me.lblSetting40Unit = New System.Windows.Forms.Label()
        Me.lblSetting30Unit = New System.Windows.Forms.Label()
        Me.lblSetting20Unit = New System.Windows.Forms.Label()
        Me.lblSetting10Unit = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.cmbSlope = New System.Windows.Forms.ComboBox()
        Me.btnPrintSlopeSettings = New System.Windows.Forms.Button()
        Me.btnSlopeSettings = New System.Windows.Forms.Button()
        Me.txtSlope80 = New System.Windows.Forms.TextBox()
        Me.txtSlope70 = New System.Windows.Forms.TextBox()
        Me.txtSlope60 = New System.Windows.Forms.TextBox()
        Me.txtSlope50 = New System.Windows.Forms.TextBox()
        Me.txtSlope40 = New System.Windows.Forms.TextBox()
        Me.txtSlope30 = New System.Windows.Forms.TextBox()
        Me.txtSlope20 = New System.Windows.Forms.TextBox()
        Me.txtSlope10 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.lblSlope80Unit = New System.Windows.Forms.Label()
        Me.lblSlope70Unit = New System.Windows.Forms.Label()
        Me.lblSlope60Unit = New System.Windows.Forms.Label()
        Me.lblSlope50Unit = New System.Windows.Forms.Label()
        Me.lblSlope40Unit = New System.Windows.Forms.Label()
        Me.lblSlope30Unit = New System.Windows.Forms.Label()
        Me.lblSlope20Unit = New System.Windows.Forms.Label()
        Me.lblSlope10Unit = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.cbxAddInfoToTape = New System.Windows.Forms.CheckBox()
        Me.cmbSightDiam = New System.Windows.Forms.ComboBox()
        Me.btnShowShortSettings = New System.Windows.Forms.Button()
        Me.cbxShortSettings = New System.Windows.Forms.CheckBox()
        Me.btnShowSlopesetting = New System.Windows.Forms.Button()
        Me.cbxSlopesettings = New System.Windows.Forms.CheckBox()
        Me.btnSightDiameter = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmbLabelSide = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.cmbRingsvisible = New System.Windows.Forms.ComboBox()
        Me.cmbFaceSize = New System.Windows.Forms.ComboBox()
        Me.cmbGauging = New System.Windows.Forms.ComboBox()
        Me.btnScope = New System.Windows.Forms.Button()
        Me.pbxGauging = New System.Windows.Forms.PictureBox()
        Me.btnGaugedDistance = New System.Windows.Forms.Button()
        Me.btnFaceSize = New System.Windows.Forms.Button()
        Me.btnGaugingFullFace = New System.Windows.Forms.Button()
        Me.btnGaugingRingsVisible = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtFieldTargetdistance = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.lblFullFaceDistance = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.dlgPrintPreview = New System.Windows.Forms.PrintPreviewDialog()
        Me.dlgPrint = New System.Windows.Forms.PrintDialog()
        Me.dlgPageSetup = New System.Windows.Forms.PageSetupDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.updownSightGap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.pbxSightTape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.pbxGauging, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.UnitsToolStripMenuItem, Me.BowTypeToolStripMenuItem, Me.PrintToolStripMenuItem, Me.SampleDataToolStripMenuItem, Me.HelpToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(884, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.LoadToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.LoadToolStripMenuItem.Text = "Load"
        '
        'UnitsToolStripMenuItem
        '
        Me.UnitsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MetresToolStripMenuItem, Me.YardsToolStripMenuItem})
        Me.UnitsToolStripMenuItem.Name = "UnitsToolStripMenuItem"
        Me.UnitsToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.UnitsToolStripMenuItem.Text = "Units"
        '
        'MetresToolStripMenuItem
        '
        Me.MetresToolStripMenuItem.Checked = True
        Me.MetresToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MetresToolStripMenuItem.Name = "MetresToolStripMenuItem"
        Me.MetresToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.MetresToolStripMenuItem.Text = "Metres"
        '
        'YardsToolStripMenuItem
        '
        Me.YardsToolStripMenuItem.Name = "YardsToolStripMenuItem"
        Me.YardsToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.YardsToolStripMenuItem.Text = "Yards"
        '
        'BowTypeToolStripMenuItem
        '
        Me.BowTypeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompoundToolStripMenuItem, Me.RecurveToolStripMenuItem})
        Me.BowTypeToolStripMenuItem.Name = "BowTypeToolStripMenuItem"
        Me.BowTypeToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.BowTypeToolStripMenuItem.Text = "Bow type"
        '
        'CompoundToolStripMenuItem
        '
        Me.CompoundToolStripMenuItem.Checked = True
        Me.CompoundToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CompoundToolStripMenuItem.Name = "CompoundToolStripMenuItem"
        Me.CompoundToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.CompoundToolStripMenuItem.Text = "Compound"
        '
        'RecurveToolStripMenuItem
        '
        Me.RecurveToolStripMenuItem.Name = "RecurveToolStripMenuItem"
        Me.RecurveToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.RecurveToolStripMenuItem.Text = "Recurve"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SightTapeToolStripMenuItem, Me.TableToFileToolStripMenuItem, Me.TableToPrinterToolStripMenuItem, Me.GaugingTapeToolStripMenuItem, Me.LongTableToPrinterToolStripMenuItem, Me.KeyTagSettingsToolStripMenuItem, Me.GaugingDiagramsToolStripMenuItem, Me.NarrowSightTapeToolStripMenuItem})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'SightTapeToolStripMenuItem
        '
        Me.SightTapeToolStripMenuItem.Name = "SightTapeToolStripMenuItem"
        Me.SightTapeToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SightTapeToolStripMenuItem.Text = "Sight tape"
        '
        'TableToFileToolStripMenuItem
        '
        Me.TableToFileToolStripMenuItem.Name = "TableToFileToolStripMenuItem"
        Me.TableToFileToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.TableToFileToolStripMenuItem.Text = "Table to file"
        '
        'TableToPrinterToolStripMenuItem
        '
        Me.TableToPrinterToolStripMenuItem.Name = "TableToPrinterToolStripMenuItem"
        Me.TableToPrinterToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.TableToPrinterToolStripMenuItem.Text = "Table to printer"
        '
        'GaugingTapeToolStripMenuItem
        '
        Me.GaugingTapeToolStripMenuItem.Name = "GaugingTapeToolStripMenuItem"
        Me.GaugingTapeToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.GaugingTapeToolStripMenuItem.Text = "Gauging tape"
        '
        'LongTableToPrinterToolStripMenuItem
        '
        Me.LongTableToPrinterToolStripMenuItem.Name = "LongTableToPrinterToolStripMenuItem"
        Me.LongTableToPrinterToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.LongTableToPrinterToolStripMenuItem.Text = "2-90 table to printer"
        '
        'KeyTagSettingsToolStripMenuItem
        '
        Me.KeyTagSettingsToolStripMenuItem.Name = "KeyTagSettingsToolStripMenuItem"
        Me.KeyTagSettingsToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.KeyTagSettingsToolStripMenuItem.Text = "Key tag settings"
        '
        'GaugingDiagramsToolStripMenuItem
        '
        Me.GaugingDiagramsToolStripMenuItem.Name = "GaugingDiagramsToolStripMenuItem"
        Me.GaugingDiagramsToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.GaugingDiagramsToolStripMenuItem.Text = "Gauging diagrams"
        '
        'NarrowSightTapeToolStripMenuItem
        '
        Me.NarrowSightTapeToolStripMenuItem.Name = "NarrowSightTapeToolStripMenuItem"
        Me.NarrowSightTapeToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.NarrowSightTapeToolStripMenuItem.Text = "Narrow sight tape"
        '
        'SampleDataToolStripMenuItem
        '
        Me.SampleDataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompoundToolStripMenuItem1, Me.RecurveToolStripMenuItem1})
        Me.SampleDataToolStripMenuItem.Name = "SampleDataToolStripMenuItem"
        Me.SampleDataToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.SampleDataToolStripMenuItem.Text = "Sample data"
        '
        'CompoundToolStripMenuItem1
        '
        Me.CompoundToolStripMenuItem1.Name = "CompoundToolStripMenuItem1"
        Me.CompoundToolStripMenuItem1.Size = New System.Drawing.Size(135, 22)
        Me.CompoundToolStripMenuItem1.Text = "Compound"
        '
        'RecurveToolStripMenuItem1
        '
        Me.RecurveToolStripMenuItem1.Name = "RecurveToolStripMenuItem1"
        Me.RecurveToolStripMenuItem1.Size = New System.Drawing.Size(135, 22)
        Me.RecurveToolStripMenuItem1.Text = "Recurve"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbArrowMassGrains)
        Me.GroupBox1.Controls.Add(Me.cmbArrowDiametermm)
        Me.GroupBox1.Controls.Add(Me.cmbArrowLengthmm)
        Me.GroupBox1.Controls.Add(Me.txtArrowMassGrams)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtArrowLengthinch)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(250, 175)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Arrows"
        '
        'cmbArrowMassGrains
        '
        Me.cmbArrowMassGrains.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbArrowMassGrains.FormattingEnabled = True
        Me.cmbArrowMassGrains.Location = New System.Drawing.Point(100, 125)
        Me.cmbArrowMassGrains.Name = "cmbArrowMassGrains"
        Me.cmbArrowMassGrains.Size = New System.Drawing.Size(45, 21)
        Me.cmbArrowMassGrains.TabIndex = 16
        '
        'cmbArrowDiametermm
        '
        Me.cmbArrowDiametermm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbArrowDiametermm.FormattingEnabled = True
        Me.cmbArrowDiametermm.Location = New System.Drawing.Point(100, 100)
        Me.cmbArrowDiametermm.Name = "cmbArrowDiametermm"
        Me.cmbArrowDiametermm.Size = New System.Drawing.Size(45, 21)
        Me.cmbArrowDiametermm.TabIndex = 15
        '
        'cmbArrowLengthmm
        '
        Me.cmbArrowLengthmm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbArrowLengthmm.FormattingEnabled = True
        Me.cmbArrowLengthmm.Location = New System.Drawing.Point(100, 50)
        Me.cmbArrowLengthmm.Name = "cmbArrowLengthmm"
        Me.cmbArrowLengthmm.Size = New System.Drawing.Size(45, 21)
        Me.cmbArrowLengthmm.TabIndex = 14
        '
        'txtArrowMassGrams
        '
        Me.txtArrowMassGrams.Location = New System.Drawing.Point(100, 150)
        Me.txtArrowMassGrams.Name = "txtArrowMassGrams"
        Me.txtArrowMassGrams.ReadOnly = True
        Me.txtArrowMassGrams.Size = New System.Drawing.Size(45, 20)
        Me.txtArrowMassGrams.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(150, 150)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "grams"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(150, 125)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "grains"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(150, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "mm"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(150, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "inches"
        '
        'txtArrowLengthinch
        '
        Me.txtArrowLengthinch.Location = New System.Drawing.Point(100, 75)
        Me.txtArrowLengthinch.Name = "txtArrowLengthinch"
        Me.txtArrowLengthinch.ReadOnly = True
        Me.txtArrowLengthinch.Size = New System.Drawing.Size(45, 20)
        Me.txtArrowLengthinch.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(150, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "mm"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Mass"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Diameter"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "These parameters need only be approximate"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Shaft length"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbEyeArrowmm)
        Me.GroupBox2.Controls.Add(Me.cmbEyeSightmm)
        Me.GroupBox2.Controls.Add(Me.btnGeometry)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.lblPeepArrow)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.lblPeepSight)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 200)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(250, 100)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Geometry"
        '
        'cmbEyeArrowmm
        '
        Me.cmbEyeArrowmm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEyeArrowmm.FormattingEnabled = True
        Me.cmbEyeArrowmm.Location = New System.Drawing.Point(100, 75)
        Me.cmbEyeArrowmm.Name = "cmbEyeArrowmm"
        Me.cmbEyeArrowmm.Size = New System.Drawing.Size(45, 21)
        Me.cmbEyeArrowmm.TabIndex = 9
        '
        'cmbEyeSightmm
        '
        Me.cmbEyeSightmm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEyeSightmm.FormattingEnabled = True
        Me.cmbEyeSightmm.Location = New System.Drawing.Point(100, 50)
        Me.cmbEyeSightmm.Name = "cmbEyeSightmm"
        Me.cmbEyeSightmm.Size = New System.Drawing.Size(45, 21)
        Me.cmbEyeSightmm.TabIndex = 8
        '
        'btnGeometry
        '
        Me.btnGeometry.Location = New System.Drawing.Point(225, 20)
        Me.btnGeometry.Name = "btnGeometry"
        Me.btnGeometry.Size = New System.Drawing.Size(20, 20)
        Me.btnGeometry.TabIndex = 7
        Me.btnGeometry.Text = "?"
        Me.btnGeometry.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(150, 75)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "mm"
        '
        'lblPeepArrow
        '
        Me.lblPeepArrow.AutoSize = True
        Me.lblPeepArrow.Location = New System.Drawing.Point(20, 75)
        Me.lblPeepArrow.Name = "lblPeepArrow"
        Me.lblPeepArrow.Size = New System.Drawing.Size(61, 13)
        Me.lblPeepArrow.TabIndex = 4
        Me.lblPeepArrow.Text = "Peep-arrow"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(150, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 13)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "mm"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(144, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Measure to the nearest 5 mm"
        '
        'lblPeepSight
        '
        Me.lblPeepSight.AutoSize = True
        Me.lblPeepSight.Location = New System.Drawing.Point(20, 50)
        Me.lblPeepSight.Name = "lblPeepSight"
        Me.lblPeepSight.Size = New System.Drawing.Size(59, 13)
        Me.lblPeepSight.TabIndex = 0
        Me.lblPeepSight.Text = "Peep-Sight"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmbLongDistance)
        Me.GroupBox3.Controls.Add(Me.cmbShortDistance)
        Me.GroupBox3.Controls.Add(Me.btnAccuracy)
        Me.GroupBox3.Controls.Add(Me.btnGo)
        Me.GroupBox3.Controls.Add(Me.btnSightGap)
        Me.GroupBox3.Controls.Add(Me.btnSettings)
        Me.GroupBox3.Controls.Add(Me.btnThreadsPerInch)
        Me.GroupBox3.Controls.Add(Me.cmbThreadPerInch)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.cmbSightGap)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.updownSightGap)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.cmbLongSetting)
        Me.GroupBox3.Controls.Add(Me.cmbShortSetting)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 305)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(250, 255)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Measured sight settings"
        '
        'cmbLongDistance
        '
        Me.cmbLongDistance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLongDistance.FormattingEnabled = True
        Me.cmbLongDistance.Location = New System.Drawing.Point(100, 200)
        Me.cmbLongDistance.Name = "cmbLongDistance"
        Me.cmbLongDistance.Size = New System.Drawing.Size(45, 21)
        Me.cmbLongDistance.TabIndex = 27
        '
        'cmbShortDistance
        '
        Me.cmbShortDistance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShortDistance.FormattingEnabled = True
        Me.cmbShortDistance.Location = New System.Drawing.Point(100, 175)
        Me.cmbShortDistance.Name = "cmbShortDistance"
        Me.cmbShortDistance.Size = New System.Drawing.Size(45, 21)
        Me.cmbShortDistance.TabIndex = 26
        '
        'btnAccuracy
        '
        Me.btnAccuracy.Location = New System.Drawing.Point(225, 25)
        Me.btnAccuracy.Name = "btnAccuracy"
        Me.btnAccuracy.Size = New System.Drawing.Size(20, 20)
        Me.btnAccuracy.TabIndex = 25
        Me.btnAccuracy.Text = "?"
        Me.btnAccuracy.UseVisualStyleBackColor = True
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(180, 225)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(40, 23)
        Me.btnGo.TabIndex = 24
        Me.btnGo.Text = "Go"
        Me.btnGo.UseVisualStyleBackColor = True
        '
        'btnSightGap
        '
        Me.btnSightGap.Location = New System.Drawing.Point(225, 225)
        Me.btnSightGap.Name = "btnSightGap"
        Me.btnSightGap.Size = New System.Drawing.Size(20, 20)
        Me.btnSightGap.TabIndex = 23
        Me.btnSightGap.Text = "?"
        Me.btnSightGap.UseVisualStyleBackColor = True
        '
        'btnSettings
        '
        Me.btnSettings.Location = New System.Drawing.Point(225, 150)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(20, 20)
        Me.btnSettings.TabIndex = 22
        Me.btnSettings.Text = "?"
        Me.btnSettings.UseVisualStyleBackColor = True
        '
        'btnThreadsPerInch
        '
        Me.btnThreadsPerInch.Location = New System.Drawing.Point(225, 125)
        Me.btnThreadsPerInch.Name = "btnThreadsPerInch"
        Me.btnThreadsPerInch.Size = New System.Drawing.Size(20, 20)
        Me.btnThreadsPerInch.TabIndex = 21
        Me.btnThreadsPerInch.Text = "?"
        Me.btnThreadsPerInch.UseVisualStyleBackColor = True
        '
        'cmbThreadPerInch
        '
        Me.cmbThreadPerInch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbThreadPerInch.FormattingEnabled = True
        Me.cmbThreadPerInch.Location = New System.Drawing.Point(100, 150)
        Me.cmbThreadPerInch.Name = "cmbThreadPerInch"
        Me.cmbThreadPerInch.Size = New System.Drawing.Size(45, 21)
        Me.cmbThreadPerInch.TabIndex = 20
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(20, 150)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(71, 13)
        Me.Label28.TabIndex = 19
        Me.Label28.Text = "Threads/inch"
        '
        'cmbSightGap
        '
        Me.cmbSightGap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSightGap.FormattingEnabled = True
        Me.cmbSightGap.Location = New System.Drawing.Point(100, 225)
        Me.cmbSightGap.Name = "cmbSightGap"
        Me.cmbSightGap.Size = New System.Drawing.Size(50, 21)
        Me.cmbSightGap.TabIndex = 18
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(150, 225)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 13)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "mm"
        '
        'updownSightGap
        '
        Me.updownSightGap.DecimalPlaces = 1
        Me.updownSightGap.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.updownSightGap.Location = New System.Drawing.Point(100, 225)
        Me.updownSightGap.Minimum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.updownSightGap.Name = "updownSightGap"
        Me.updownSightGap.Size = New System.Drawing.Size(0, 20)
        Me.updownSightGap.TabIndex = 16
        Me.updownSightGap.Value = New Decimal(New Integer() {275, 0, 0, 65536})
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 225)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 13)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "Sight gap"
        '
        'cmbLongSetting
        '
        Me.cmbLongSetting.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLongSetting.FormattingEnabled = True
        Me.cmbLongSetting.Location = New System.Drawing.Point(180, 200)
        Me.cmbLongSetting.Name = "cmbLongSetting"
        Me.cmbLongSetting.Size = New System.Drawing.Size(50, 21)
        Me.cmbLongSetting.TabIndex = 14
        '
        'cmbShortSetting
        '
        Me.cmbShortSetting.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShortSetting.FormattingEnabled = True
        Me.cmbShortSetting.Location = New System.Drawing.Point(180, 175)
        Me.cmbShortSetting.Name = "cmbShortSetting"
        Me.cmbShortSetting.Size = New System.Drawing.Size(50, 21)
        Me.cmbShortSetting.TabIndex = 13
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(180, 150)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 13)
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "Setting"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(150, 200)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(15, 13)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "m"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(150, 175)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(15, 13)
        Me.Label23.TabIndex = 10
        Me.Label23.Text = "m"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(40, 130)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(141, 13)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "threads per inch for the sight"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(20, 200)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(74, 13)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Long distance"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(20, 175)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 13)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "Short distance"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(40, 110)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(187, 13)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "for the two selected distances and the"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(20, 90)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(210, 13)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Measure either the sight gap or the settings"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(20, 65)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(206, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "It is best to use 15 m for the short distance"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(20, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(197, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "to the nearest 0.1 mm (that is: accurate!)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(20, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(200, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "The sight settings or sight gap should be "
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnTurnover)
        Me.GroupBox4.Controls.Add(Me.btnArrowSpeed)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.txtSightTurnOver)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.txtArrowSpeedft)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.txtArrowSpeedm)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Location = New System.Drawing.Point(260, 25)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(230, 100)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Calculated parameters"
        '
        'btnTurnover
        '
        Me.btnTurnover.Location = New System.Drawing.Point(200, 75)
        Me.btnTurnover.Name = "btnTurnover"
        Me.btnTurnover.Size = New System.Drawing.Size(20, 20)
        Me.btnTurnover.TabIndex = 13
        Me.btnTurnover.Text = "?"
        Me.btnTurnover.UseVisualStyleBackColor = True
        '
        'btnArrowSpeed
        '
        Me.btnArrowSpeed.Location = New System.Drawing.Point(200, 25)
        Me.btnArrowSpeed.Name = "btnArrowSpeed"
        Me.btnArrowSpeed.Size = New System.Drawing.Size(20, 20)
        Me.btnArrowSpeed.TabIndex = 12
        Me.btnArrowSpeed.Text = "?"
        Me.btnArrowSpeed.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(150, 75)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(15, 13)
        Me.Label33.TabIndex = 11
        Me.Label33.Text = "m"
        '
        'txtSightTurnOver
        '
        Me.txtSightTurnOver.Location = New System.Drawing.Point(100, 75)
        Me.txtSightTurnOver.Name = "txtSightTurnOver"
        Me.txtSightTurnOver.ReadOnly = True
        Me.txtSightTurnOver.Size = New System.Drawing.Size(40, 20)
        Me.txtSightTurnOver.TabIndex = 10
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(20, 75)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 13)
        Me.Label32.TabIndex = 9
        Me.Label32.Text = "Turn-over"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(150, 50)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(23, 13)
        Me.Label31.TabIndex = 8
        Me.Label31.Text = "ft/s"
        '
        'txtArrowSpeedft
        '
        Me.txtArrowSpeedft.Location = New System.Drawing.Point(100, 50)
        Me.txtArrowSpeedft.Name = "txtArrowSpeedft"
        Me.txtArrowSpeedft.ReadOnly = True
        Me.txtArrowSpeedft.Size = New System.Drawing.Size(40, 20)
        Me.txtArrowSpeedft.TabIndex = 7
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(150, 25)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(25, 13)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "m/s"
        '
        'txtArrowSpeedm
        '
        Me.txtArrowSpeedm.Location = New System.Drawing.Point(100, 25)
        Me.txtArrowSpeedm.Name = "txtArrowSpeedm"
        Me.txtArrowSpeedm.ReadOnly = True
        Me.txtArrowSpeedm.Size = New System.Drawing.Size(40, 20)
        Me.txtArrowSpeedm.TabIndex = 5
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(20, 25)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(66, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Arrow speed"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnPrintTape)
        Me.GroupBox5.Controls.Add(Me.btnSightTape)
        Me.GroupBox5.Controls.Add(Me.pbxSightTape)
        Me.GroupBox5.Location = New System.Drawing.Point(500, 25)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(150, 525)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Sight tape"
        '
        'btnPrintTape
        '
        Me.btnPrintTape.Location = New System.Drawing.Point(110, 50)
        Me.btnPrintTape.Name = "btnPrintTape"
        Me.btnPrintTape.Size = New System.Drawing.Size(20, 20)
        Me.btnPrintTape.TabIndex = 2
        Me.btnPrintTape.Text = "?"
        Me.btnPrintTape.UseVisualStyleBackColor = True
        '
        'btnSightTape
        '
        Me.btnSightTape.Location = New System.Drawing.Point(110, 25)
        Me.btnSightTape.Name = "btnSightTape"
        Me.btnSightTape.Size = New System.Drawing.Size(20, 20)
        Me.btnSightTape.TabIndex = 1
        Me.btnSightTape.Text = "?"
        Me.btnSightTape.UseVisualStyleBackColor = True
        '
        'pbxSightTape
        '
        Me.pbxSightTape.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbxSightTape.Location = New System.Drawing.Point(10, 20)
        Me.pbxSightTape.Name = "pbxSightTape"
        Me.pbxSightTape.Size = New System.Drawing.Size(130, 505)
        Me.pbxSightTape.TabIndex = 0
        Me.pbxSightTape.TabStop = False
        Me.pbxSightTape.Visible = False
        '
        'btnPeepArrow
        '
        Me.btnPeepArrow.Location = New System.Drawing.Point(225, 270)
        Me.btnPeepArrow.Name = "btnPeepArrow"
        Me.btnPeepArrow.Size = New System.Drawing.Size(20, 20)
        Me.btnPeepArrow.TabIndex = 8
        Me.btnPeepArrow.Text = "?"
        Me.btnPeepArrow.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnKeyRing)
        Me.GroupBox6.Controls.Add(Me.btnmmPerDivision)
        Me.GroupBox6.Controls.Add(Me.btnPrintSettingList)
        Me.GroupBox6.Controls.Add(Me.btnSettingList)
        Me.GroupBox6.Controls.Add(Me.Label60)
        Me.GroupBox6.Controls.Add(Me.txtmmdiv100)
        Me.GroupBox6.Controls.Add(Me.txtmmdiv90)
        Me.GroupBox6.Controls.Add(Me.txtmmdiv80)
        Me.GroupBox6.Controls.Add(Me.txtmmdiv70)
        Me.GroupBox6.Controls.Add(Me.txtmmdiv60)
        Me.GroupBox6.Controls.Add(Me.txtmmdiv50)
        Me.GroupBox6.Controls.Add(Me.txtmmdiv40)
        Me.GroupBox6.Controls.Add(Me.txtmmdiv10)
        Me.GroupBox6.Controls.Add(Me.txtmmdiv30)
        Me.GroupBox6.Controls.Add(Me.txtmmdiv20)
        Me.GroupBox6.Controls.Add(Me.txtSetting100)
        Me.GroupBox6.Controls.Add(Me.txtSetting90)
        Me.GroupBox6.Controls.Add(Me.txtSetting80)
        Me.GroupBox6.Controls.Add(Me.txtSetting70)
        Me.GroupBox6.Controls.Add(Me.txtSetting60)
        Me.GroupBox6.Controls.Add(Me.txtSetting50)
        Me.GroupBox6.Controls.Add(Me.txtSetting40)
        Me.GroupBox6.Controls.Add(Me.txtSetting30)
        Me.GroupBox6.Controls.Add(Me.txtSetting20)
        Me.GroupBox6.Controls.Add(Me.txtSetting10)
        Me.GroupBox6.Controls.Add(Me.lblSetting100Unit)
        Me.GroupBox6.Controls.Add(Me.lblSetting90Unit)
        Me.GroupBox6.Controls.Add(Me.lblSetting80Unit)
        Me.GroupBox6.Controls.Add(Me.lblSetting70Unit)
        Me.GroupBox6.Controls.Add(Me.lblSetting60Unit)
        Me.GroupBox6.Controls.Add(Me.lblSetting50Unit)
        Me.GroupBox6.Controls.Add(Me.lblSetting40Unit)
        Me.GroupBox6.Controls.Add(Me.lblSetting30Unit)
        Me.GroupBox6.Controls.Add(Me.lblSetting20Unit)
        Me.GroupBox6.Controls.Add(Me.lblSetting10Unit)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Location = New System.Drawing.Point(660, 25)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(220, 275)
        Me.GroupBox6.TabIndex = 10
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Setting list: flat ground"
        '
        'btnKeyRing
        '
        Me.btnKeyRing.Location = New System.Drawing.Point(195, 100)
        Me.btnKeyRing.Name = "btnKeyRing"
        Me.btnKeyRing.Size = New System.Drawing.Size(20, 20)
        Me.btnKeyRing.TabIndex = 43
        Me.btnKeyRing.Text = "?"
        Me.btnKeyRing.UseVisualStyleBackColor = True
        '
        'btnmmPerDivision
        '
        Me.btnmmPerDivision.Location = New System.Drawing.Point(195, 75)
        Me.btnmmPerDivision.Name = "btnmmPerDivision"
        Me.btnmmPerDivision.Size = New System.Drawing.Size(20, 20)
        Me.btnmmPerDivision.TabIndex = 42
        Me.btnmmPerDivision.Text = "?"
        Me.btnmmPerDivision.UseVisualStyleBackColor = True
        '
        'btnPrintSettingList
        '
        Me.btnPrintSettingList.Location = New System.Drawing.Point(195, 50)
        Me.btnPrintSettingList.Name = "btnPrintSettingList"
        Me.btnPrintSettingList.Size = New System.Drawing.Size(20, 20)
        Me.btnPrintSettingList.TabIndex = 41
        Me.btnPrintSettingList.Text = "?"
        Me.btnPrintSettingList.UseVisualStyleBackColor = True
        '
        'btnSettingList
        '
        Me.btnSettingList.Location = New System.Drawing.Point(195, 25)
        Me.btnSettingList.Name = "btnSettingList"
        Me.btnSettingList.Size = New System.Drawing.Size(20, 20)
        Me.btnSettingList.TabIndex = 40
        Me.btnSettingList.Text = "?"
        Me.btnSettingList.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(145, 5)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(42, 13)
        Me.Label60.TabIndex = 39
        Me.Label60.Text = "mm/div"
        '
        'txtmmdiv100
        '
        Me.txtmmdiv100.Location = New System.Drawing.Point(145, 250)
        Me.txtmmdiv100.Name = "txtmmdiv100"
        Me.txtmmdiv100.ReadOnly = True
        Me.txtmmdiv100.Size = New System.Drawing.Size(40, 20)
        Me.txtmmdiv100.TabIndex = 38
        '
        'txtmmdiv90
        '
        Me.txtmmdiv90.Location = New System.Drawing.Point(145, 225)
        Me.txtmmdiv90.Name = "txtmmdiv90"
        Me.txtmmdiv90.ReadOnly = True
        Me.txtmmdiv90.Size = New System.Drawing.Size(40, 20)
        Me.txtmmdiv90.TabIndex = 37
        '
        'txtmmdiv80
        '
        Me.txtmmdiv80.Location = New System.Drawing.Point(145, 200)
        Me.txtmmdiv80.Name = "txtmmdiv80"
        Me.txtmmdiv80.ReadOnly = True
        Me.txtmmdiv80.Size = New System.Drawing.Size(40, 20)
        Me.txtmmdiv80.TabIndex = 36
        '
        'txtmmdiv70
        '
        Me.txtmmdiv70.Location = New System.Drawing.Point(145, 175)
        Me.txtmmdiv70.Name = "txtmmdiv70"
        Me.txtmmdiv70.ReadOnly = True
        Me.txtmmdiv70.Size = New System.Drawing.Size(40, 20)
        Me.txtmmdiv70.TabIndex = 35
        '
        'txtmmdiv60
        '
        Me.txtmmdiv60.Location = New System.Drawing.Point(145, 150)
        Me.txtmmdiv60.Name = "txtmmdiv60"
        Me.txtmmdiv60.ReadOnly = True
        Me.txtmmdiv60.Size = New System.Drawing.Size(40, 20)
        Me.txtmmdiv60.TabIndex = 34
        '
        'txtmmdiv50
        '
        Me.txtmmdiv50.Location = New System.Drawing.Point(145, 125)
        Me.txtmmdiv50.Name = "txtmmdiv50"
        Me.txtmmdiv50.ReadOnly = True
        Me.txtmmdiv50.Size = New System.Drawing.Size(40, 20)
        Me.txtmmdiv50.TabIndex = 33
        '
        'txtmmdiv40
        '
        Me.txtmmdiv40.Location = New System.Drawing.Point(145, 100)
        Me.txtmmdiv40.Name = "txtmmdiv40"
        Me.txtmmdiv40.ReadOnly = True
        Me.txtmmdiv40.Size = New System.Drawing.Size(40, 20)
        Me.txtmmdiv40.TabIndex = 32
        '
        'txtmmdiv10
        '
        Me.txtmmdiv10.Location = New System.Drawing.Point(145, 25)
        Me.txtmmdiv10.Name = "txtmmdiv10"
        Me.txtmmdiv10.ReadOnly = True
        Me.txtmmdiv10.Size = New System.Drawing.Size(40, 20)
        Me.txtmmdiv10.TabIndex = 30
        '
        'txtmmdiv30
        '
        Me.txtmmdiv30.Location = New System.Drawing.Point(145, 75)
        Me.txtmmdiv30.Name = "txtmmdiv30"
        Me.txtmmdiv30.ReadOnly = True
        Me.txtmmdiv30.Size = New System.Drawing.Size(40, 20)
        Me.txtmmdiv30.TabIndex = 31
        '
        'txtmmdiv20
        '
        Me.txtmmdiv20.Location = New System.Drawing.Point(145, 50)
        Me.txtmmdiv20.Name = "txtmmdiv20"
        Me.txtmmdiv20.ReadOnly = True
        Me.txtmmdiv20.Size = New System.Drawing.Size(40, 20)
        Me.txtmmdiv20.TabIndex = 30
        '
        'txtSetting100
        '
        Me.txtSetting100.Location = New System.Drawing.Point(90, 250)
        Me.txtSetting100.Name = "txtSetting100"
        Me.txtSetting100.ReadOnly = True
        Me.txtSetting100.Size = New System.Drawing.Size(40, 20)
        Me.txtSetting100.TabIndex = 29
        '
        'txtSetting90
        '
        Me.txtSetting90.Location = New System.Drawing.Point(90, 225)
        Me.txtSetting90.Name = "txtSetting90"
        Me.txtSetting90.ReadOnly = True
        Me.txtSetting90.Size = New System.Drawing.Size(40, 20)
        Me.txtSetting90.TabIndex = 28
        '
        'txtSetting80
        '
        Me.txtSetting80.Location = New System.Drawing.Point(90, 200)
        Me.txtSetting80.Name = "txtSetting80"
        Me.txtSetting80.ReadOnly = True
        Me.txtSetting80.Size = New System.Drawing.Size(40, 20)
        Me.txtSetting80.TabIndex = 27
        '
        'txtSetting70
        '
        Me.txtSetting70.Location = New System.Drawing.Point(90, 175)
        Me.txtSetting70.Name = "txtSetting70"
        Me.txtSetting70.ReadOnly = True
        Me.txtSetting70.Size = New System.Drawing.Size(40, 20)
        Me.txtSetting70.TabIndex = 26
        '
        'txtSetting60
        '
        Me.txtSetting60.Location = New System.Drawing.Point(90, 150)
        Me.txtSetting60.Name = "txtSetting60"
        Me.txtSetting60.ReadOnly = True
        Me.txtSetting60.Size = New System.Drawing.Size(40, 20)
        Me.txtSetting60.TabIndex = 25
        '
        'txtSetting50
        '
        Me.txtSetting50.Location = New System.Drawing.Point(90, 125)
        Me.txtSetting50.Name = "txtSetting50"
        Me.txtSetting50.ReadOnly = True
        Me.txtSetting50.Size = New System.Drawing.Size(40, 20)
        Me.txtSetting50.TabIndex = 24
        '
        'txtSetting40
        '
        Me.txtSetting40.Location = New System.Drawing.Point(90, 100)
        Me.txtSetting40.Name = "txtSetting40"
        Me.txtSetting40.ReadOnly = True
        Me.txtSetting40.Size = New System.Drawing.Size(40, 20)
        Me.txtSetting40.TabIndex = 23
        '
        'txtSetting30
        '
        Me.txtSetting30.Location = New System.Drawing.Point(90, 75)
        Me.txtSetting30.Name = "txtSetting30"
        Me.txtSetting30.ReadOnly = True
        Me.txtSetting30.Size = New System.Drawing.Size(40, 20)
        Me.txtSetting30.TabIndex = 22
        '
        'txtSetting20
        '
        Me.txtSetting20.Location = New System.Drawing.Point(90, 50)
        Me.txtSetting20.Name = "txtSetting20"
        Me.txtSetting20.ReadOnly = True
        Me.txtSetting20.Size = New System.Drawing.Size(40, 20)
        Me.txtSetting20.TabIndex = 21
        '
        'txtSetting10
        '
        Me.txtSetting10.Location = New System.Drawing.Point(90, 25)
        Me.txtSetting10.Name = "txtSetting10"
        Me.txtSetting10.ReadOnly = True
        Me.txtSetting10.Size = New System.Drawing.Size(40, 20)
        Me.txtSetting10.TabIndex = 20
        '
        'lblSetting100Unit
        '
        Me.lblSetting100Unit.AutoSize = True
        Me.lblSetting100Unit.Location = New System.Drawing.Point(50, 250)
        Me.lblSetting100Unit.Name = "lblSetting100Unit"
        Me.lblSetting100Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSetting100Unit.TabIndex = 19
        Me.lblSetting100Unit.Text = "m"
        '
        'lblSetting90Unit
        '
        Me.lblSetting90Unit.AutoSize = True
        Me.lblSetting90Unit.Location = New System.Drawing.Point(50, 225)
        Me.lblSetting90Unit.Name = "lblSetting90Unit"
        Me.lblSetting90Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSetting90Unit.TabIndex = 18
        Me.lblSetting90Unit.Text = "m"
        '
        'lblSetting80Unit
        '
        Me.lblSetting80Unit.AutoSize = True
        Me.lblSetting80Unit.Location = New System.Drawing.Point(50, 200)
        Me.lblSetting80Unit.Name = "lblSetting80Unit"
        Me.lblSetting80Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSetting80Unit.TabIndex = 17
        Me.lblSetting80Unit.Text = "m"
        '
        'lblSetting70Unit
        '
        Me.lblSetting70Unit.AutoSize = True
        Me.lblSetting70Unit.Location = New System.Drawing.Point(50, 175)
        Me.lblSetting70Unit.Name = "lblSetting70Unit"
        Me.lblSetting70Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSetting70Unit.TabIndex = 16
        Me.lblSetting70Unit.Text = "m"
        '
        'lblSetting60Unit
        '
        Me.lblSetting60Unit.AutoSize = True
        Me.lblSetting60Unit.Location = New System.Drawing.Point(50, 150)
        Me.lblSetting60Unit.Name = "lblSetting60Unit"
        Me.lblSetting60Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSetting60Unit.TabIndex = 15
        Me.lblSetting60Unit.Text = "m"
        '
        'lblSetting50Unit
        '
        Me.lblSetting50Unit.AutoSize = True
        Me.lblSetting50Unit.Location = New System.Drawing.Point(50, 125)
        Me.lblSetting50Unit.Name = "lblSetting50Unit"
        Me.lblSetting50Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSetting50Unit.TabIndex = 14
        Me.lblSetting50Unit.Text = "m"
        '
        'lblSetting40Unit
        '
        Me.lblSetting40Unit.AutoSize = True
        Me.lblSetting40Unit.Location = New System.Drawing.Point(50, 100)
        Me.lblSetting40Unit.Name = "lblSetting40Unit"
        Me.lblSetting40Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSetting40Unit.TabIndex = 13
        Me.lblSetting40Unit.Text = "m"
        '
        'lblSetting30Unit
        '
        Me.lblSetting30Unit.AutoSize = True
        Me.lblSetting30Unit.Location = New System.Drawing.Point(50, 75)
        Me.lblSetting30Unit.Name = "lblSetting30Unit"
        Me.lblSetting30Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSetting30Unit.TabIndex = 12
        Me.lblSetting30Unit.Text = "m"
        '
        'lblSetting20Unit
        '
        Me.lblSetting20Unit.AutoSize = True
        Me.lblSetting20Unit.Location = New System.Drawing.Point(50, 50)
        Me.lblSetting20Unit.Name = "lblSetting20Unit"
        Me.lblSetting20Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSetting20Unit.TabIndex = 11
        Me.lblSetting20Unit.Text = "m"
        '
        'lblSetting10Unit
        '
        Me.lblSetting10Unit.AutoSize = True
        Me.lblSetting10Unit.Location = New System.Drawing.Point(50, 25)
        Me.lblSetting10Unit.Name = "lblSetting10Unit"
        Me.lblSetting10Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSetting10Unit.TabIndex = 10
        Me.lblSetting10Unit.Text = "m"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(20, 250)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(25, 13)
        Me.Label41.TabIndex = 9
        Me.Label41.Text = "100"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(20, 225)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(19, 13)
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "90"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(20, 200)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(19, 13)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "80"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(20, 175)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(19, 13)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "70"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(20, 150)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 13)
        Me.Label37.TabIndex = 5
        Me.Label37.Text = "60"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(20, 125)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(19, 13)
        Me.Label36.TabIndex = 4
        Me.Label36.Text = "50"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(20, 100)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(19, 13)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "40"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(20, 75)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(19, 13)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "30"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(20, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "20"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "10"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cmbSlope)
        Me.GroupBox7.Controls.Add(Me.btnPrintSlopeSettings)
        Me.GroupBox7.Controls.Add(Me.btnSlopeSettings)
        Me.GroupBox7.Controls.Add(Me.txtSlope80)
        Me.GroupBox7.Controls.Add(Me.txtSlope70)
        Me.GroupBox7.Controls.Add(Me.txtSlope60)
        Me.GroupBox7.Controls.Add(Me.txtSlope50)
        Me.GroupBox7.Controls.Add(Me.txtSlope40)
        Me.GroupBox7.Controls.Add(Me.txtSlope30)
        Me.GroupBox7.Controls.Add(Me.txtSlope20)
        Me.GroupBox7.Controls.Add(Me.txtSlope10)
        Me.GroupBox7.Controls.Add(Me.Label69)
        Me.GroupBox7.Controls.Add(Me.Label68)
        Me.GroupBox7.Controls.Add(Me.lblSlope80Unit)
        Me.GroupBox7.Controls.Add(Me.lblSlope70Unit)
        Me.GroupBox7.Controls.Add(Me.lblSlope60Unit)
        Me.GroupBox7.Controls.Add(Me.lblSlope50Unit)
        Me.GroupBox7.Controls.Add(Me.lblSlope40Unit)
        Me.GroupBox7.Controls.Add(Me.lblSlope30Unit)
        Me.GroupBox7.Controls.Add(Me.lblSlope20Unit)
        Me.GroupBox7.Controls.Add(Me.lblSlope10Unit)
        Me.GroupBox7.Controls.Add(Me.Label59)
        Me.GroupBox7.Controls.Add(Me.Label58)
        Me.GroupBox7.Controls.Add(Me.Label57)
        Me.GroupBox7.Controls.Add(Me.Label56)
        Me.GroupBox7.Controls.Add(Me.Label55)
        Me.GroupBox7.Controls.Add(Me.Label54)
        Me.GroupBox7.Controls.Add(Me.Label53)
        Me.GroupBox7.Controls.Add(Me.Label52)
        Me.GroupBox7.Location = New System.Drawing.Point(660, 308)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(220, 250)
        Me.GroupBox7.TabIndex = 11
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Setting list: slopes"
        '
        'cmbSlope
        '
        Me.cmbSlope.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSlope.FormattingEnabled = True
        Me.cmbSlope.Location = New System.Drawing.Point(90, 25)
        Me.cmbSlope.Name = "cmbSlope"
        Me.cmbSlope.Size = New System.Drawing.Size(45, 21)
        Me.cmbSlope.TabIndex = 29
        '
        'btnPrintSlopeSettings
        '
        Me.btnPrintSlopeSettings.Location = New System.Drawing.Point(195, 50)
        Me.btnPrintSlopeSettings.Name = "btnPrintSlopeSettings"
        Me.btnPrintSlopeSettings.Size = New System.Drawing.Size(20, 20)
        Me.btnPrintSlopeSettings.TabIndex = 28
        Me.btnPrintSlopeSettings.Text = "?"
        Me.btnPrintSlopeSettings.UseVisualStyleBackColor = True
        '
        'btnSlopeSettings
        '
        Me.btnSlopeSettings.Location = New System.Drawing.Point(195, 25)
        Me.btnSlopeSettings.Name = "btnSlopeSettings"
        Me.btnSlopeSettings.Size = New System.Drawing.Size(20, 20)
        Me.btnSlopeSettings.TabIndex = 27
        Me.btnSlopeSettings.Text = "?"
        Me.btnSlopeSettings.UseVisualStyleBackColor = True
        '
        'txtSlope80
        '
        Me.txtSlope80.Location = New System.Drawing.Point(90, 225)
        Me.txtSlope80.Name = "txtSlope80"
        Me.txtSlope80.ReadOnly = True
        Me.txtSlope80.Size = New System.Drawing.Size(40, 20)
        Me.txtSlope80.TabIndex = 26
        '
        'txtSlope70
        '
        Me.txtSlope70.Location = New System.Drawing.Point(90, 200)
        Me.txtSlope70.Name = "txtSlope70"
        Me.txtSlope70.ReadOnly = True
        Me.txtSlope70.Size = New System.Drawing.Size(40, 20)
        Me.txtSlope70.TabIndex = 25
        '
        'txtSlope60
        '
        Me.txtSlope60.Location = New System.Drawing.Point(90, 175)
        Me.txtSlope60.Name = "txtSlope60"
        Me.txtSlope60.ReadOnly = True
        Me.txtSlope60.Size = New System.Drawing.Size(40, 20)
        Me.txtSlope60.TabIndex = 24
        '
        'txtSlope50
        '
        Me.txtSlope50.Location = New System.Drawing.Point(90, 150)
        Me.txtSlope50.Name = "txtSlope50"
        Me.txtSlope50.ReadOnly = True
        Me.txtSlope50.Size = New System.Drawing.Size(40, 20)
        Me.txtSlope50.TabIndex = 23
        '
        'txtSlope40
        '
        Me.txtSlope40.Location = New System.Drawing.Point(90, 125)
        Me.txtSlope40.Name = "txtSlope40"
        Me.txtSlope40.ReadOnly = True
        Me.txtSlope40.Size = New System.Drawing.Size(40, 20)
        Me.txtSlope40.TabIndex = 22
        '
        'txtSlope30
        '
        Me.txtSlope30.Location = New System.Drawing.Point(90, 100)
        Me.txtSlope30.Name = "txtSlope30"
        Me.txtSlope30.ReadOnly = True
        Me.txtSlope30.Size = New System.Drawing.Size(40, 20)
        Me.txtSlope30.TabIndex = 21
        '
        'txtSlope20
        '
        Me.txtSlope20.Location = New System.Drawing.Point(90, 75)
        Me.txtSlope20.Name = "txtSlope20"
        Me.txtSlope20.ReadOnly = True
        Me.txtSlope20.Size = New System.Drawing.Size(40, 20)
        Me.txtSlope20.TabIndex = 20
        '
        'txtSlope10
        '
        Me.txtSlope10.Location = New System.Drawing.Point(90, 50)
        Me.txtSlope10.Name = "txtSlope10"
        Me.txtSlope10.ReadOnly = True
        Me.txtSlope10.Size = New System.Drawing.Size(40, 20)
        Me.txtSlope10.TabIndex = 19
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(140, 25)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(45, 13)
        Me.Label69.TabIndex = 18
        Me.Label69.Text = "degrees"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(20, 25)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(34, 13)
        Me.Label68.TabIndex = 16
        Me.Label68.Text = "Slope"
        '
        'lblSlope80Unit
        '
        Me.lblSlope80Unit.AutoSize = True
        Me.lblSlope80Unit.Location = New System.Drawing.Point(50, 225)
        Me.lblSlope80Unit.Name = "lblSlope80Unit"
        Me.lblSlope80Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSlope80Unit.TabIndex = 15
        Me.lblSlope80Unit.Text = "m"
        '
        'lblSlope70Unit
        '
        Me.lblSlope70Unit.AutoSize = True
        Me.lblSlope70Unit.Location = New System.Drawing.Point(50, 200)
        Me.lblSlope70Unit.Name = "lblSlope70Unit"
        Me.lblSlope70Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSlope70Unit.TabIndex = 14
        Me.lblSlope70Unit.Text = "m"
        '
        'lblSlope60Unit
        '
        Me.lblSlope60Unit.AutoSize = True
        Me.lblSlope60Unit.Location = New System.Drawing.Point(50, 175)
        Me.lblSlope60Unit.Name = "lblSlope60Unit"
        Me.lblSlope60Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSlope60Unit.TabIndex = 13
        Me.lblSlope60Unit.Text = "m"
        '
        'lblSlope50Unit
        '
        Me.lblSlope50Unit.AutoSize = True
        Me.lblSlope50Unit.Location = New System.Drawing.Point(50, 150)
        Me.lblSlope50Unit.Name = "lblSlope50Unit"
        Me.lblSlope50Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSlope50Unit.TabIndex = 12
        Me.lblSlope50Unit.Text = "m"
        '
        'lblSlope40Unit
        '
        Me.lblSlope40Unit.AutoSize = True
        Me.lblSlope40Unit.Location = New System.Drawing.Point(50, 125)
        Me.lblSlope40Unit.Name = "lblSlope40Unit"
        Me.lblSlope40Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSlope40Unit.TabIndex = 11
        Me.lblSlope40Unit.Text = "m"
        '
        'lblSlope30Unit
        '
        Me.lblSlope30Unit.AutoSize = True
        Me.lblSlope30Unit.Location = New System.Drawing.Point(50, 100)
        Me.lblSlope30Unit.Name = "lblSlope30Unit"
        Me.lblSlope30Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSlope30Unit.TabIndex = 10
        Me.lblSlope30Unit.Text = "m"
        '
        'lblSlope20Unit
        '
        Me.lblSlope20Unit.AutoSize = True
        Me.lblSlope20Unit.Location = New System.Drawing.Point(50, 75)
        Me.lblSlope20Unit.Name = "lblSlope20Unit"
        Me.lblSlope20Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSlope20Unit.TabIndex = 9
        Me.lblSlope20Unit.Text = "m"
        '
        'lblSlope10Unit
        '
        Me.lblSlope10Unit.AutoSize = True
        Me.lblSlope10Unit.Location = New System.Drawing.Point(50, 50)
        Me.lblSlope10Unit.Name = "lblSlope10Unit"
        Me.lblSlope10Unit.Size = New System.Drawing.Size(15, 13)
        Me.lblSlope10Unit.TabIndex = 8
        Me.lblSlope10Unit.Text = "m"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(20, 225)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(19, 13)
        Me.Label59.TabIndex = 7
        Me.Label59.Text = "80"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(20, 200)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(19, 13)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "70"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(20, 175)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(19, 13)
        Me.Label57.TabIndex = 5
        Me.Label57.Text = "60"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(20, 150)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(19, 13)
        Me.Label56.TabIndex = 4
        Me.Label56.Text = "50"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(20, 125)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(19, 13)
        Me.Label55.TabIndex = 3
        Me.Label55.Text = "40"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(20, 100)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(19, 13)
        Me.Label54.TabIndex = 2
        Me.Label54.Text = "30"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(20, 75)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(19, 13)
        Me.Label53.TabIndex = 1
        Me.Label53.Text = "20"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(20, 50)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(19, 13)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "10"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox8.Controls.Add(Me.cbxAddInfoToTape)
        Me.GroupBox8.Controls.Add(Me.cmbSightDiam)
        Me.GroupBox8.Controls.Add(Me.btnShowShortSettings)
        Me.GroupBox8.Controls.Add(Me.cbxShortSettings)
        Me.GroupBox8.Controls.Add(Me.btnShowSlopesetting)
        Me.GroupBox8.Controls.Add(Me.cbxSlopesettings)
        Me.GroupBox8.Controls.Add(Me.btnSightDiameter)
        Me.GroupBox8.Controls.Add(Me.Label44)
        Me.GroupBox8.Controls.Add(Me.Label43)
        Me.GroupBox8.Controls.Add(Me.cmbLabelSide)
        Me.GroupBox8.Controls.Add(Me.Label42)
        Me.GroupBox8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox8.Location = New System.Drawing.Point(260, 120)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(230, 125)
        Me.GroupBox8.TabIndex = 12
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Sight tape format"
        '
        'cbxAddInfoToTape
        '
        Me.cbxAddInfoToTape.AutoSize = True
        Me.cbxAddInfoToTape.Location = New System.Drawing.Point(150, 25)
        Me.cbxAddInfoToTape.Name = "cbxAddInfoToTape"
        Me.cbxAddInfoToTape.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cbxAddInfoToTape.Size = New System.Drawing.Size(65, 17)
        Me.cbxAddInfoToTape.TabIndex = 12
        Me.cbxAddInfoToTape.Text = "Add info"
        Me.cbxAddInfoToTape.UseVisualStyleBackColor = True
        '
        'cmbSightDiam
        '
        Me.cmbSightDiam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSightDiam.FormattingEnabled = True
        Me.cmbSightDiam.Location = New System.Drawing.Point(100, 50)
        Me.cmbSightDiam.Name = "cmbSightDiam"
        Me.cmbSightDiam.Size = New System.Drawing.Size(40, 21)
        Me.cmbSightDiam.TabIndex = 11
        '
        'btnShowShortSettings
        '
        Me.btnShowShortSettings.Location = New System.Drawing.Point(200, 100)
        Me.btnShowShortSettings.Name = "btnShowShortSettings"
        Me.btnShowShortSettings.Size = New System.Drawing.Size(20, 23)
        Me.btnShowShortSettings.TabIndex = 10
        Me.btnShowShortSettings.Text = "?"
        Me.btnShowShortSettings.UseVisualStyleBackColor = True
        '
        'cbxShortSettings
        '
        Me.cbxShortSettings.AutoSize = True
        Me.cbxShortSettings.Location = New System.Drawing.Point(20, 100)
        Me.cbxShortSettings.Name = "cbxShortSettings"
        Me.cbxShortSettings.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cbxShortSettings.Size = New System.Drawing.Size(121, 17)
        Me.cbxShortSettings.TabIndex = 9
        Me.cbxShortSettings.Text = "Show 2-9 m settings"
        Me.cbxShortSettings.UseVisualStyleBackColor = True
        '
        'btnShowSlopesetting
        '
        Me.btnShowSlopesetting.Location = New System.Drawing.Point(200, 75)
        Me.btnShowSlopesetting.Name = "btnShowSlopesetting"
        Me.btnShowSlopesetting.Size = New System.Drawing.Size(20, 20)
        Me.btnShowSlopesetting.TabIndex = 7
        Me.btnShowSlopesetting.Text = "?"
        Me.btnShowSlopesetting.UseVisualStyleBackColor = True
        '
        'cbxSlopesettings
        '
        Me.cbxSlopesettings.AutoSize = True
        Me.cbxSlopesettings.Location = New System.Drawing.Point(20, 75)
        Me.cbxSlopesettings.Name = "cbxSlopesettings"
        Me.cbxSlopesettings.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cbxSlopesettings.Size = New System.Drawing.Size(120, 17)
        Me.cbxSlopesettings.TabIndex = 6
        Me.cbxSlopesettings.Text = "Show slope settings"
        Me.cbxSlopesettings.UseVisualStyleBackColor = True
        '
        'btnSightDiameter
        '
        Me.btnSightDiameter.Location = New System.Drawing.Point(200, 47)
        Me.btnSightDiameter.Name = "btnSightDiameter"
        Me.btnSightDiameter.Size = New System.Drawing.Size(20, 20)
        Me.btnSightDiameter.TabIndex = 5
        Me.btnSightDiameter.Text = "?"
        Me.btnSightDiameter.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(150, 50)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(23, 13)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "mm"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(20, 50)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(74, 13)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "Sight diameter"
        '
        'cmbLabelSide
        '
        Me.cmbLabelSide.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLabelSide.FormattingEnabled = True
        Me.cmbLabelSide.Location = New System.Drawing.Point(90, 25)
        Me.cmbLabelSide.Name = "cmbLabelSide"
        Me.cmbLabelSide.Size = New System.Drawing.Size(50, 21)
        Me.cmbLabelSide.TabIndex = 1
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(20, 25)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(55, 13)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "Label side"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.cmbRingsvisible)
        Me.GroupBox9.Controls.Add(Me.cmbFaceSize)
        Me.GroupBox9.Controls.Add(Me.cmbGauging)
        Me.GroupBox9.Controls.Add(Me.btnScope)
        Me.GroupBox9.Controls.Add(Me.pbxGauging)
        Me.GroupBox9.Controls.Add(Me.btnGaugedDistance)
        Me.GroupBox9.Controls.Add(Me.btnFaceSize)
        Me.GroupBox9.Controls.Add(Me.btnGaugingFullFace)
        Me.GroupBox9.Controls.Add(Me.btnGaugingRingsVisible)
        Me.GroupBox9.Controls.Add(Me.Label51)
        Me.GroupBox9.Controls.Add(Me.txtFieldTargetdistance)
        Me.GroupBox9.Controls.Add(Me.Label50)
        Me.GroupBox9.Controls.Add(Me.Label49)
        Me.GroupBox9.Controls.Add(Me.Label48)
        Me.GroupBox9.Controls.Add(Me.Label47)
        Me.GroupBox9.Controls.Add(Me.Label46)
        Me.GroupBox9.Controls.Add(Me.lblFullFaceDistance)
        Me.GroupBox9.Location = New System.Drawing.Point(260, 245)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(230, 310)
        Me.GroupBox9.TabIndex = 13
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "World Archery field gauging"
        '
        'cmbRingsvisible
        '
        Me.cmbRingsvisible.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRingsvisible.FormattingEnabled = True
        Me.cmbRingsvisible.Location = New System.Drawing.Point(100, 75)
        Me.cmbRingsvisible.Name = "cmbRingsvisible"
        Me.cmbRingsvisible.Size = New System.Drawing.Size(40, 21)
        Me.cmbRingsvisible.TabIndex = 19
        '
        'cmbFaceSize
        '
        Me.cmbFaceSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFaceSize.FormattingEnabled = True
        Me.cmbFaceSize.Location = New System.Drawing.Point(100, 50)
        Me.cmbFaceSize.Name = "cmbFaceSize"
        Me.cmbFaceSize.Size = New System.Drawing.Size(40, 21)
        Me.cmbFaceSize.TabIndex = 18
        '
        'cmbGauging
        '
        Me.cmbGauging.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGauging.FormattingEnabled = True
        Me.cmbGauging.Location = New System.Drawing.Point(100, 25)
        Me.cmbGauging.Name = "cmbGauging"
        Me.cmbGauging.Size = New System.Drawing.Size(40, 21)
        Me.cmbGauging.TabIndex = 17
        '
        'btnScope
        '
        Me.btnScope.Location = New System.Drawing.Point(200, 125)
        Me.btnScope.Name = "btnScope"
        Me.btnScope.Size = New System.Drawing.Size(20, 20)
        Me.btnScope.TabIndex = 16
        Me.btnScope.Text = "?"
        Me.btnScope.UseVisualStyleBackColor = True
        '
        'pbxGauging
        '
        Me.pbxGauging.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbxGauging.Location = New System.Drawing.Point(10, 125)
        Me.pbxGauging.Name = "pbxGauging"
        Me.pbxGauging.Size = New System.Drawing.Size(180, 180)
        Me.pbxGauging.TabIndex = 15
        Me.pbxGauging.TabStop = False
        '
        'btnGaugedDistance
        '
        Me.btnGaugedDistance.Location = New System.Drawing.Point(200, 100)
        Me.btnGaugedDistance.Name = "btnGaugedDistance"
        Me.btnGaugedDistance.Size = New System.Drawing.Size(20, 20)
        Me.btnGaugedDistance.TabIndex = 14
        Me.btnGaugedDistance.Text = "?"
        Me.btnGaugedDistance.UseVisualStyleBackColor = True
        '
        'btnFaceSize
        '
        Me.btnFaceSize.Location = New System.Drawing.Point(200, 50)
        Me.btnFaceSize.Name = "btnFaceSize"
        Me.btnFaceSize.Size = New System.Drawing.Size(20, 20)
        Me.btnFaceSize.TabIndex = 13
        Me.btnFaceSize.Text = "?"
        Me.btnFaceSize.UseVisualStyleBackColor = True
        '
        'btnGaugingFullFace
        '
        Me.btnGaugingFullFace.Location = New System.Drawing.Point(200, 25)
        Me.btnGaugingFullFace.Name = "btnGaugingFullFace"
        Me.btnGaugingFullFace.Size = New System.Drawing.Size(20, 20)
        Me.btnGaugingFullFace.TabIndex = 12
        Me.btnGaugingFullFace.Text = "?"
        Me.btnGaugingFullFace.UseVisualStyleBackColor = True
        '
        'btnGaugingRingsVisible
        '
        Me.btnGaugingRingsVisible.Location = New System.Drawing.Point(200, 75)
        Me.btnGaugingRingsVisible.Name = "btnGaugingRingsVisible"
        Me.btnGaugingRingsVisible.Size = New System.Drawing.Size(20, 20)
        Me.btnGaugingRingsVisible.TabIndex = 11
        Me.btnGaugingRingsVisible.Text = "?"
        Me.btnGaugingRingsVisible.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(150, 100)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(15, 13)
        Me.Label51.TabIndex = 10
        Me.Label51.Text = "m"
        '
        'txtFieldTargetdistance
        '
        Me.txtFieldTargetdistance.Location = New System.Drawing.Point(100, 100)
        Me.txtFieldTargetdistance.Name = "txtFieldTargetdistance"
        Me.txtFieldTargetdistance.ReadOnly = True
        Me.txtFieldTargetdistance.Size = New System.Drawing.Size(40, 20)
        Me.txtFieldTargetdistance.TabIndex = 9
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(20, 100)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(81, 13)
        Me.Label50.TabIndex = 8
        Me.Label50.Text = "Target distance"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(20, 75)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(66, 13)
        Me.Label49.TabIndex = 6
        Me.Label49.Text = "Rings visible"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(150, 50)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(21, 13)
        Me.Label48.TabIndex = 5
        Me.Label48.Text = "cm"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(20, 50)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(52, 13)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "Face size"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(150, 25)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(15, 13)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "m"
        '
        'lblFullFaceDistance
        '
        Me.lblFullFaceDistance.AutoSize = True
        Me.lblFullFaceDistance.Location = New System.Drawing.Point(20, 25)
        Me.lblFullFaceDistance.Name = "lblFullFaceDistance"
        Me.lblFullFaceDistance.Size = New System.Drawing.Size(79, 13)
        Me.lblFullFaceDistance.TabIndex = 0
        Me.lblFullFaceDistance.Text = "Full 80 cm face"
        '
        'dlgPrintPreview
        '
        Me.dlgPrintPreview.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.dlgPrintPreview.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.dlgPrintPreview.ClientSize = New System.Drawing.Size(400, 300)
        Me.dlgPrintPreview.Enabled = True
        Me.dlgPrintPreview.Icon = CType(resources.GetObject("dlgPrintPreview.Icon"), System.Drawing.Icon)
        Me.dlgPrintPreview.Name = "dlgPrintPreview"
        Me.dlgPrintPreview.Visible = False
        '
        'dlgPrint
        '
        Me.dlgPrint.UseEXDialog = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 562)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.btnPeepArrow)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accurate Sights 7.0  © Chris Doe 2014"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.updownSightGap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.pbxSightTape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.pbxGauging, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

End Class
