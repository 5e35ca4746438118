<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTournament
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTournament))
        Me.txtTourFile = New System.Windows.Forms.TextBox
        Me.lblTourName = New System.Windows.Forms.Label
        Me.lblTourDate = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtScore = New System.Windows.Forms.TextBox
        Me.btSubmit = New System.Windows.Forms.Button
        Me.cbMachineName = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbPlayerName = New System.Windows.Forms.ComboBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabScores = New System.Windows.Forms.TabPage
        Me.dgScores = New System.Windows.Forms.DataGridView
        Me.tabPoints = New System.Windows.Forms.TabPage
        Me.dgPoints = New System.Windows.Forms.DataGridView
        Me.tabStandings = New System.Windows.Forms.TabPage
        Me.dgStandings = New System.Windows.Forms.DataGridView
        Me.tabOptions = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.tabScoreOptions = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtCustomScoringFilePath = New System.Windows.Forms.TextBox
        Me.rbCustomScoring = New System.Windows.Forms.RadioButton
        Me.rbProgressivePoints = New System.Windows.Forms.RadioButton
        Me.rbLinearPoints = New System.Windows.Forms.RadioButton
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cbScoreOverwiteWarning = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.cbScoreValidation = New System.Windows.Forms.CheckBox
        Me.tabMarqueeData = New System.Windows.Forms.TabPage
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtPlayerDisplayCount = New System.Windows.Forms.NumericUpDown
        Me.cbFunnyStats = New System.Windows.Forms.CheckBox
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.rbMarqueeDataMachines = New System.Windows.Forms.RadioButton
        Me.rbMarqueeDataPlayers = New System.Windows.Forms.RadioButton
        Me.tabLookAndFeel = New System.Windows.Forms.TabPage
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.cbBreakoutNameColumnWidth = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.cbBreakoutFont = New System.Windows.Forms.ComboBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.pbOlympic = New System.Windows.Forms.PictureBox
        Me.cbOlympicColoring = New System.Windows.Forms.CheckBox
        Me.cbHighlights = New System.Windows.Forms.CheckBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.cbAutoScroll = New System.Windows.Forms.CheckBox
        Me.cbScrollSpeed = New System.Windows.Forms.ComboBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.cbMarqueeColor = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.cbTickerSpeed = New System.Windows.Forms.ComboBox
        Me.cbTickerEnabled = New System.Windows.Forms.CheckBox
        Me.cbMarqueeFont = New System.Windows.Forms.ComboBox
        Me.tabBetaBrite = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.bSetBetaBriteDelay = New System.Windows.Forms.Button
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtBetaBriteDelay = New System.Windows.Forms.TextBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.txtStandbyMessage = New System.Windows.Forms.TextBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.cbTourNameTransition = New System.Windows.Forms.ComboBox
        Me.txtBetaBriteCustomMessage = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.bBetaBriteCustomMessageSet = New System.Windows.Forms.Button
        Me.cbBetaBritePSA = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.bBetaBriteSet = New System.Windows.Forms.GroupBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.cbBetaBriteEnabledSecondary = New System.Windows.Forms.CheckBox
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.bSecondaryBetaBriteHelp = New System.Windows.Forms.Button
        Me.Label41 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.cbBetaBriteEnabled = New System.Windows.Forms.CheckBox
        Me.txtBetaBritePort = New System.Windows.Forms.NumericUpDown
        Me.Label37 = New System.Windows.Forms.Label
        Me.lBetaBriteConnected = New System.Windows.Forms.Label
        Me.tabPayout = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtPayout8 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtPayout7 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtPayout6 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtPayout5 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtPayout4 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtPayout3 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtPayout2 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtPayout1 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtPayoutHouse = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtPayoutPot = New System.Windows.Forms.TextBox
        Me.tabUtilities = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.bAddMachine = New System.Windows.Forms.Button
        Me.txtNewMachine = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.cbRemovePlayer = New System.Windows.Forms.ComboBox
        Me.btRemovePlayer = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btAddPlayer = New System.Windows.Forms.Button
        Me.txtNewPlayer = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.bReplace = New System.Windows.Forms.Button
        Me.txtReplacementMachine = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbOriginalMachine = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CD1Open = New System.Windows.Forms.OpenFileDialog
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewTournamentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenExistingTournamentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.GeneratePrintableScoreSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlayerScoreSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TeamScoreSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.GenerateFinalStatsSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PublishFinalScoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.StandingsBreakoutWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TournamentPayoutResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.RuntimeUtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.menuOnlineUserGuide = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CheckForUpgradeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DONATEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CD2Open = New System.Windows.Forms.OpenFileDialog
        Me.CD3Open = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog
        Me.TickerListbox1 = New System.Windows.Forms.ListBox
        Me.TickerTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ScrollTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridScroller = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridScroller2 = New System.Windows.Forms.Timer(Me.components)
        Me.tBetaBriteDelay = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabScores.SuspendLayout()
        CType(Me.dgScores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPoints.SuspendLayout()
        CType(Me.dgPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabStandings.SuspendLayout()
        CType(Me.dgStandings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOptions.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.tabScoreOptions.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tabMarqueeData.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        CType(Me.txtPlayerDisplayCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        Me.tabLookAndFeel.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.pbOlympic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.tabBetaBrite.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.bBetaBriteSet.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        CType(Me.txtBetaBritePort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPayout.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.tabUtilities.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtTourFile
        '
        Me.txtTourFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTourFile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTourFile.Enabled = False
        Me.txtTourFile.Location = New System.Drawing.Point(17, 520)
        Me.txtTourFile.Name = "txtTourFile"
        Me.txtTourFile.Size = New System.Drawing.Size(650, 13)
        Me.txtTourFile.TabIndex = 0
        '
        'lblTourName
        '
        Me.lblTourName.AutoSize = True
        Me.lblTourName.BackColor = System.Drawing.Color.Transparent
        Me.lblTourName.Font = New System.Drawing.Font("Karmatic Arcade", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTourName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTourName.Location = New System.Drawing.Point(11, 23)
        Me.lblTourName.Name = "lblTourName"
        Me.lblTourName.Size = New System.Drawing.Size(588, 27)
        Me.lblTourName.TabIndex = 2
        Me.lblTourName.Text = "No Tournament Currently Loaded"
        '
        'lblTourDate
        '
        Me.lblTourDate.AutoSize = True
        Me.lblTourDate.Location = New System.Drawing.Point(14, 67)
        Me.lblTourDate.Name = "lblTourDate"
        Me.lblTourDate.Size = New System.Drawing.Size(331, 13)
        Me.lblTourDate.TabIndex = 3
        Me.lblTourDate.Text = "Create a new tournament or open an existing one from the File menu."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtScore)
        Me.GroupBox1.Controls.Add(Me.btSubmit)
        Me.GroupBox1.Controls.Add(Me.cbMachineName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cbPlayerName)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 83)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(589, 60)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Submit Score"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(338, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Score: (Numbers Only)"
        '
        'txtScore
        '
        Me.txtScore.Location = New System.Drawing.Point(341, 32)
        Me.txtScore.Name = "txtScore"
        Me.txtScore.Size = New System.Drawing.Size(154, 20)
        Me.txtScore.TabIndex = 5
        '
        'btSubmit
        '
        Me.btSubmit.Location = New System.Drawing.Point(501, 31)
        Me.btSubmit.Name = "btSubmit"
        Me.btSubmit.Size = New System.Drawing.Size(82, 23)
        Me.btSubmit.TabIndex = 4
        Me.btSubmit.Text = "Submit Score"
        Me.btSubmit.UseVisualStyleBackColor = True
        '
        'cbMachineName
        '
        Me.cbMachineName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMachineName.FormattingEnabled = True
        Me.cbMachineName.Location = New System.Drawing.Point(173, 32)
        Me.cbMachineName.Name = "cbMachineName"
        Me.cbMachineName.Size = New System.Drawing.Size(161, 21)
        Me.cbMachineName.Sorted = True
        Me.cbMachineName.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(170, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Machine Name:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Player Name:"
        '
        'cbPlayerName
        '
        Me.cbPlayerName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPlayerName.FormattingEnabled = True
        Me.cbPlayerName.Location = New System.Drawing.Point(6, 32)
        Me.cbPlayerName.Name = "cbPlayerName"
        Me.cbPlayerName.Size = New System.Drawing.Size(161, 21)
        Me.cbPlayerName.Sorted = True
        Me.cbPlayerName.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tabScores)
        Me.TabControl1.Controls.Add(Me.tabPoints)
        Me.TabControl1.Controls.Add(Me.tabStandings)
        Me.TabControl1.Controls.Add(Me.tabOptions)
        Me.TabControl1.Controls.Add(Me.tabUtilities)
        Me.TabControl1.Location = New System.Drawing.Point(17, 149)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(650, 365)
        Me.TabControl1.TabIndex = 7
        '
        'tabScores
        '
        Me.tabScores.Controls.Add(Me.dgScores)
        Me.tabScores.Location = New System.Drawing.Point(4, 22)
        Me.tabScores.Name = "tabScores"
        Me.tabScores.Padding = New System.Windows.Forms.Padding(3)
        Me.tabScores.Size = New System.Drawing.Size(642, 339)
        Me.tabScores.TabIndex = 0
        Me.tabScores.Text = "Score Entry"
        Me.tabScores.UseVisualStyleBackColor = True
        '
        'dgScores
        '
        Me.dgScores.AllowUserToAddRows = False
        Me.dgScores.AllowUserToDeleteRows = False
        Me.dgScores.AllowUserToResizeRows = False
        DataGridViewCellStyle5.NullValue = Nothing
        Me.dgScores.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgScores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgScores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.Format = "N0"
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgScores.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgScores.Location = New System.Drawing.Point(6, 6)
        Me.dgScores.MultiSelect = False
        Me.dgScores.Name = "dgScores"
        Me.dgScores.ReadOnly = True
        Me.dgScores.RowHeadersVisible = False
        Me.dgScores.Size = New System.Drawing.Size(630, 327)
        Me.dgScores.TabIndex = 6
        '
        'tabPoints
        '
        Me.tabPoints.Controls.Add(Me.dgPoints)
        Me.tabPoints.Location = New System.Drawing.Point(4, 22)
        Me.tabPoints.Name = "tabPoints"
        Me.tabPoints.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPoints.Size = New System.Drawing.Size(642, 339)
        Me.tabPoints.TabIndex = 1
        Me.tabPoints.Text = "Points"
        Me.tabPoints.UseVisualStyleBackColor = True
        '
        'dgPoints
        '
        Me.dgPoints.AllowUserToAddRows = False
        Me.dgPoints.AllowUserToDeleteRows = False
        Me.dgPoints.AllowUserToOrderColumns = True
        Me.dgPoints.AllowUserToResizeRows = False
        Me.dgPoints.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgPoints.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPoints.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgPoints.Location = New System.Drawing.Point(6, 6)
        Me.dgPoints.Name = "dgPoints"
        Me.dgPoints.ReadOnly = True
        Me.dgPoints.RowHeadersVisible = False
        Me.dgPoints.Size = New System.Drawing.Size(630, 327)
        Me.dgPoints.TabIndex = 7
        '
        'tabStandings
        '
        Me.tabStandings.Controls.Add(Me.dgStandings)
        Me.tabStandings.Location = New System.Drawing.Point(4, 22)
        Me.tabStandings.Name = "tabStandings"
        Me.tabStandings.Size = New System.Drawing.Size(642, 339)
        Me.tabStandings.TabIndex = 2
        Me.tabStandings.Text = "Standings"
        Me.tabStandings.UseVisualStyleBackColor = True
        '
        'dgStandings
        '
        Me.dgStandings.AllowUserToAddRows = False
        Me.dgStandings.AllowUserToDeleteRows = False
        Me.dgStandings.AllowUserToOrderColumns = True
        Me.dgStandings.AllowUserToResizeRows = False
        Me.dgStandings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgStandings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgStandings.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgStandings.Location = New System.Drawing.Point(6, 6)
        Me.dgStandings.Name = "dgStandings"
        Me.dgStandings.ReadOnly = True
        Me.dgStandings.RowHeadersVisible = False
        Me.dgStandings.Size = New System.Drawing.Size(630, 327)
        Me.dgStandings.TabIndex = 8
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.TabControl2)
        Me.tabOptions.Location = New System.Drawing.Point(4, 22)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.Size = New System.Drawing.Size(642, 339)
        Me.tabOptions.TabIndex = 3
        Me.tabOptions.Text = "Options"
        Me.tabOptions.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.tabScoreOptions)
        Me.TabControl2.Controls.Add(Me.tabMarqueeData)
        Me.TabControl2.Controls.Add(Me.tabLookAndFeel)
        Me.TabControl2.Controls.Add(Me.tabBetaBrite)
        Me.TabControl2.Controls.Add(Me.tabPayout)
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(646, 343)
        Me.TabControl2.TabIndex = 14
        '
        'tabScoreOptions
        '
        Me.tabScoreOptions.Controls.Add(Me.GroupBox4)
        Me.tabScoreOptions.Controls.Add(Me.GroupBox5)
        Me.tabScoreOptions.Location = New System.Drawing.Point(4, 22)
        Me.tabScoreOptions.Name = "tabScoreOptions"
        Me.tabScoreOptions.Padding = New System.Windows.Forms.Padding(3)
        Me.tabScoreOptions.Size = New System.Drawing.Size(638, 317)
        Me.tabScoreOptions.TabIndex = 0
        Me.tabScoreOptions.Text = "Scoring Options"
        Me.tabScoreOptions.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel2)
        Me.GroupBox4.Controls.Add(Me.rbProgressivePoints)
        Me.GroupBox4.Controls.Add(Me.rbLinearPoints)
        Me.GroupBox4.Controls.Add(Me.Button2)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(243, 173)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Scoring Type"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.txtCustomScoringFilePath)
        Me.Panel2.Controls.Add(Me.rbCustomScoring)
        Me.Panel2.Location = New System.Drawing.Point(6, 64)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(228, 68)
        Me.Panel2.TabIndex = 10
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(207, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(21, 20)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "?"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(3, 26)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(104, 13)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "Loaded Scoring File:"
        '
        'txtCustomScoringFilePath
        '
        Me.txtCustomScoringFilePath.Location = New System.Drawing.Point(6, 42)
        Me.txtCustomScoringFilePath.Name = "txtCustomScoringFilePath"
        Me.txtCustomScoringFilePath.ReadOnly = True
        Me.txtCustomScoringFilePath.Size = New System.Drawing.Size(203, 20)
        Me.txtCustomScoringFilePath.TabIndex = 12
        Me.txtCustomScoringFilePath.Text = "None Selected"
        '
        'rbCustomScoring
        '
        Me.rbCustomScoring.AutoSize = True
        Me.rbCustomScoring.Location = New System.Drawing.Point(3, 6)
        Me.rbCustomScoring.Name = "rbCustomScoring"
        Me.rbCustomScoring.Size = New System.Drawing.Size(99, 17)
        Me.rbCustomScoring.TabIndex = 10
        Me.rbCustomScoring.Text = "Custom Scoring"
        Me.rbCustomScoring.UseVisualStyleBackColor = True
        '
        'rbProgressivePoints
        '
        Me.rbProgressivePoints.AutoSize = True
        Me.rbProgressivePoints.Location = New System.Drawing.Point(6, 42)
        Me.rbProgressivePoints.Name = "rbProgressivePoints"
        Me.rbProgressivePoints.Size = New System.Drawing.Size(87, 17)
        Me.rbProgressivePoints.TabIndex = 7
        Me.rbProgressivePoints.Text = "IFPA Scoring"
        Me.rbProgressivePoints.UseVisualStyleBackColor = True
        '
        'rbLinearPoints
        '
        Me.rbLinearPoints.AutoSize = True
        Me.rbLinearPoints.Checked = True
        Me.rbLinearPoints.Location = New System.Drawing.Point(6, 19)
        Me.rbLinearPoints.Name = "rbLinearPoints"
        Me.rbLinearPoints.Size = New System.Drawing.Size(93, 17)
        Me.rbLinearPoints.TabIndex = 6
        Me.rbLinearPoints.TabStop = True
        Me.rbLinearPoints.Text = "Linear Scoring"
        Me.rbLinearPoints.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(83, 144)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(151, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Refresh Tournament Results"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cbScoreOverwiteWarning)
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Controls.Add(Me.cbScoreValidation)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 182)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(242, 64)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Score Entry Validation"
        '
        'cbScoreOverwiteWarning
        '
        Me.cbScoreOverwiteWarning.AutoSize = True
        Me.cbScoreOverwiteWarning.Checked = True
        Me.cbScoreOverwiteWarning.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbScoreOverwiteWarning.Location = New System.Drawing.Point(6, 41)
        Me.cbScoreOverwiteWarning.Name = "cbScoreOverwiteWarning"
        Me.cbScoreOverwiteWarning.Size = New System.Drawing.Size(145, 17)
        Me.cbScoreOverwiteWarning.TabIndex = 2
        Me.cbScoreOverwiteWarning.Text = "Score Overwrite Warning"
        Me.cbScoreOverwiteWarning.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(222, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(21, 20)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "?"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cbScoreValidation
        '
        Me.cbScoreValidation.AutoSize = True
        Me.cbScoreValidation.Checked = True
        Me.cbScoreValidation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbScoreValidation.Location = New System.Drawing.Point(6, 19)
        Me.cbScoreValidation.Name = "cbScoreValidation"
        Me.cbScoreValidation.Size = New System.Drawing.Size(166, 17)
        Me.cbScoreValidation.TabIndex = 0
        Me.cbScoreValidation.Text = "Enable Score Entry Validation"
        Me.cbScoreValidation.UseVisualStyleBackColor = True
        '
        'tabMarqueeData
        '
        Me.tabMarqueeData.Controls.Add(Me.GroupBox19)
        Me.tabMarqueeData.Controls.Add(Me.GroupBox18)
        Me.tabMarqueeData.Location = New System.Drawing.Point(4, 22)
        Me.tabMarqueeData.Name = "tabMarqueeData"
        Me.tabMarqueeData.Size = New System.Drawing.Size(638, 317)
        Me.tabMarqueeData.TabIndex = 5
        Me.tabMarqueeData.Text = "Marquee Data Options"
        Me.tabMarqueeData.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label44)
        Me.GroupBox19.Controls.Add(Me.txtPlayerDisplayCount)
        Me.GroupBox19.Controls.Add(Me.cbFunnyStats)
        Me.GroupBox19.Location = New System.Drawing.Point(3, 74)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(200, 68)
        Me.GroupBox19.TabIndex = 1
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Other Options"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(7, 43)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(145, 13)
        Me.Label44.TabIndex = 14
        Me.Label44.Text = "Number of Players to Display:"
        '
        'txtPlayerDisplayCount
        '
        Me.txtPlayerDisplayCount.Location = New System.Drawing.Point(158, 41)
        Me.txtPlayerDisplayCount.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.txtPlayerDisplayCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtPlayerDisplayCount.Name = "txtPlayerDisplayCount"
        Me.txtPlayerDisplayCount.Size = New System.Drawing.Size(36, 20)
        Me.txtPlayerDisplayCount.TabIndex = 13
        Me.txtPlayerDisplayCount.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'cbFunnyStats
        '
        Me.cbFunnyStats.AutoSize = True
        Me.cbFunnyStats.Location = New System.Drawing.Point(6, 19)
        Me.cbFunnyStats.Name = "cbFunnyStats"
        Me.cbFunnyStats.Size = New System.Drawing.Size(172, 17)
        Me.cbFunnyStats.TabIndex = 12
        Me.cbFunnyStats.Text = "Enable Lowest Score Statistics"
        Me.cbFunnyStats.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.rbMarqueeDataMachines)
        Me.GroupBox18.Controls.Add(Me.rbMarqueeDataPlayers)
        Me.GroupBox18.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(200, 65)
        Me.GroupBox18.TabIndex = 0
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "View By:"
        '
        'rbMarqueeDataMachines
        '
        Me.rbMarqueeDataMachines.AutoSize = True
        Me.rbMarqueeDataMachines.Location = New System.Drawing.Point(6, 42)
        Me.rbMarqueeDataMachines.Name = "rbMarqueeDataMachines"
        Me.rbMarqueeDataMachines.Size = New System.Drawing.Size(129, 17)
        Me.rbMarqueeDataMachines.TabIndex = 1
        Me.rbMarqueeDataMachines.Text = "All Machines / Events"
        Me.rbMarqueeDataMachines.UseVisualStyleBackColor = True
        '
        'rbMarqueeDataPlayers
        '
        Me.rbMarqueeDataPlayers.AutoSize = True
        Me.rbMarqueeDataPlayers.Checked = True
        Me.rbMarqueeDataPlayers.Location = New System.Drawing.Point(6, 19)
        Me.rbMarqueeDataPlayers.Name = "rbMarqueeDataPlayers"
        Me.rbMarqueeDataPlayers.Size = New System.Drawing.Size(102, 17)
        Me.rbMarqueeDataPlayers.TabIndex = 0
        Me.rbMarqueeDataPlayers.TabStop = True
        Me.rbMarqueeDataPlayers.Text = "Player Rankings"
        Me.rbMarqueeDataPlayers.UseVisualStyleBackColor = True
        '
        'tabLookAndFeel
        '
        Me.tabLookAndFeel.Controls.Add(Me.GroupBox20)
        Me.tabLookAndFeel.Controls.Add(Me.GroupBox8)
        Me.tabLookAndFeel.Controls.Add(Me.GroupBox14)
        Me.tabLookAndFeel.Controls.Add(Me.GroupBox12)
        Me.tabLookAndFeel.Location = New System.Drawing.Point(4, 22)
        Me.tabLookAndFeel.Name = "tabLookAndFeel"
        Me.tabLookAndFeel.Padding = New System.Windows.Forms.Padding(3)
        Me.tabLookAndFeel.Size = New System.Drawing.Size(638, 317)
        Me.tabLookAndFeel.TabIndex = 1
        Me.tabLookAndFeel.Text = "Breakout Window Options"
        Me.tabLookAndFeel.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label46)
        Me.GroupBox20.Controls.Add(Me.cbBreakoutNameColumnWidth)
        Me.GroupBox20.Controls.Add(Me.Label45)
        Me.GroupBox20.Controls.Add(Me.cbBreakoutFont)
        Me.GroupBox20.Location = New System.Drawing.Point(244, 78)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(223, 76)
        Me.GroupBox20.TabIndex = 10
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Breakout Window Font Settings"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(6, 49)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(107, 13)
        Me.Label46.TabIndex = 18
        Me.Label46.Text = "Name Column Width:"
        '
        'cbBreakoutNameColumnWidth
        '
        Me.cbBreakoutNameColumnWidth.AutoCompleteCustomSource.AddRange(New String() {"Small", "Medium", "Large"})
        Me.cbBreakoutNameColumnWidth.FormattingEnabled = True
        Me.cbBreakoutNameColumnWidth.Items.AddRange(New Object() {"Automatic", "Small", "Medium", "Large", "Extra Large"})
        Me.cbBreakoutNameColumnWidth.Location = New System.Drawing.Point(119, 46)
        Me.cbBreakoutNameColumnWidth.Name = "cbBreakoutNameColumnWidth"
        Me.cbBreakoutNameColumnWidth.Size = New System.Drawing.Size(98, 21)
        Me.cbBreakoutNameColumnWidth.TabIndex = 17
        Me.cbBreakoutNameColumnWidth.Text = "Automatic"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 22)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(63, 13)
        Me.Label45.TabIndex = 16
        Me.Label45.Text = "Font Profile:"
        '
        'cbBreakoutFont
        '
        Me.cbBreakoutFont.AutoCompleteCustomSource.AddRange(New String() {"Small", "Medium", "Large"})
        Me.cbBreakoutFont.FormattingEnabled = True
        Me.cbBreakoutFont.Items.AddRange(New Object() {"Small", "Medium", "Large", "Extra Large"})
        Me.cbBreakoutFont.Location = New System.Drawing.Point(119, 19)
        Me.cbBreakoutFont.Name = "cbBreakoutFont"
        Me.cbBreakoutFont.Size = New System.Drawing.Size(98, 21)
        Me.cbBreakoutFont.TabIndex = 15
        Me.cbBreakoutFont.Text = "Large"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.pbOlympic)
        Me.GroupBox8.Controls.Add(Me.cbOlympicColoring)
        Me.GroupBox8.Controls.Add(Me.cbHighlights)
        Me.GroupBox8.Location = New System.Drawing.Point(244, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(223, 69)
        Me.GroupBox8.TabIndex = 9
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Highlight Standings"
        '
        'pbOlympic
        '
        Me.pbOlympic.Image = CType(resources.GetObject("pbOlympic.Image"), System.Drawing.Image)
        Me.pbOlympic.Location = New System.Drawing.Point(133, 40)
        Me.pbOlympic.Name = "pbOlympic"
        Me.pbOlympic.Size = New System.Drawing.Size(53, 21)
        Me.pbOlympic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOlympic.TabIndex = 2
        Me.pbOlympic.TabStop = False
        '
        'cbOlympicColoring
        '
        Me.cbOlympicColoring.AutoSize = True
        Me.cbOlympicColoring.Location = New System.Drawing.Point(6, 42)
        Me.cbOlympicColoring.Name = "cbOlympicColoring"
        Me.cbOlympicColoring.Size = New System.Drawing.Size(130, 17)
        Me.cbOlympicColoring.TabIndex = 1
        Me.cbOlympicColoring.Text = "Olympic Style Coloring"
        Me.cbOlympicColoring.UseVisualStyleBackColor = True
        '
        'cbHighlights
        '
        Me.cbHighlights.AutoSize = True
        Me.cbHighlights.Checked = True
        Me.cbHighlights.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbHighlights.Location = New System.Drawing.Point(6, 19)
        Me.cbHighlights.Name = "cbHighlights"
        Me.cbHighlights.Size = New System.Drawing.Size(189, 17)
        Me.cbHighlights.TabIndex = 0
        Me.cbHighlights.Text = "Enable Cell Highlights in Standings"
        Me.cbHighlights.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label35)
        Me.GroupBox14.Controls.Add(Me.cbAutoScroll)
        Me.GroupBox14.Controls.Add(Me.cbScrollSpeed)
        Me.GroupBox14.Location = New System.Drawing.Point(3, 160)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(235, 73)
        Me.GroupBox14.TabIndex = 14
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Breakout Window Autoscroller Settings"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 45)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(70, 13)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "Scroll Speed:"
        '
        'cbAutoScroll
        '
        Me.cbAutoScroll.AutoSize = True
        Me.cbAutoScroll.Location = New System.Drawing.Point(9, 19)
        Me.cbAutoScroll.Name = "cbAutoScroll"
        Me.cbAutoScroll.Size = New System.Drawing.Size(117, 17)
        Me.cbAutoScroll.TabIndex = 2
        Me.cbAutoScroll.Text = "Enable Autoscroller"
        Me.cbAutoScroll.UseVisualStyleBackColor = True
        '
        'cbScrollSpeed
        '
        Me.cbScrollSpeed.FormattingEnabled = True
        Me.cbScrollSpeed.Items.AddRange(New Object() {"Fast", "Medium", "Slow"})
        Me.cbScrollSpeed.Location = New System.Drawing.Point(98, 45)
        Me.cbScrollSpeed.Name = "cbScrollSpeed"
        Me.cbScrollSpeed.Size = New System.Drawing.Size(131, 21)
        Me.cbScrollSpeed.TabIndex = 0
        Me.cbScrollSpeed.Text = "Medium"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label42)
        Me.GroupBox12.Controls.Add(Me.GroupBox13)
        Me.GroupBox12.Controls.Add(Me.cbMarqueeFont)
        Me.GroupBox12.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(235, 151)
        Me.GroupBox12.TabIndex = 13
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Breakout Window Marquee"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(12, 126)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(76, 13)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "Marquee Font:"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label36)
        Me.GroupBox13.Controls.Add(Me.cbMarqueeColor)
        Me.GroupBox13.Controls.Add(Me.Label34)
        Me.GroupBox13.Controls.Add(Me.cbTickerSpeed)
        Me.GroupBox13.Controls.Add(Me.cbTickerEnabled)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(223, 98)
        Me.GroupBox13.TabIndex = 11
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Marquee Settings"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 72)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(58, 13)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "Text Color:"
        '
        'cbMarqueeColor
        '
        Me.cbMarqueeColor.FormattingEnabled = True
        Me.cbMarqueeColor.Items.AddRange(New Object() {"Orange", "Red", "Green", "Blue", "Purple", "Yellow", "White", "Pink"})
        Me.cbMarqueeColor.Location = New System.Drawing.Point(98, 69)
        Me.cbMarqueeColor.Name = "cbMarqueeColor"
        Me.cbMarqueeColor.Size = New System.Drawing.Size(119, 21)
        Me.cbMarqueeColor.TabIndex = 2
        Me.cbMarqueeColor.Text = "Orange"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 45)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(86, 13)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "Marquee Speed:"
        '
        'cbTickerSpeed
        '
        Me.cbTickerSpeed.FormattingEnabled = True
        Me.cbTickerSpeed.Items.AddRange(New Object() {"Fast", "Medium", "Slow"})
        Me.cbTickerSpeed.Location = New System.Drawing.Point(98, 42)
        Me.cbTickerSpeed.Name = "cbTickerSpeed"
        Me.cbTickerSpeed.Size = New System.Drawing.Size(119, 21)
        Me.cbTickerSpeed.TabIndex = 0
        Me.cbTickerSpeed.Text = "Medium"
        '
        'cbTickerEnabled
        '
        Me.cbTickerEnabled.AutoSize = True
        Me.cbTickerEnabled.Checked = True
        Me.cbTickerEnabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTickerEnabled.Location = New System.Drawing.Point(9, 19)
        Me.cbTickerEnabled.Name = "cbTickerEnabled"
        Me.cbTickerEnabled.Size = New System.Drawing.Size(104, 17)
        Me.cbTickerEnabled.TabIndex = 0
        Me.cbTickerEnabled.Text = "Enable Marquee"
        Me.cbTickerEnabled.UseVisualStyleBackColor = True
        '
        'cbMarqueeFont
        '
        Me.cbMarqueeFont.FormattingEnabled = True
        Me.cbMarqueeFont.Items.AddRange(New Object() {"Pinball DMD", "Arcade"})
        Me.cbMarqueeFont.Location = New System.Drawing.Point(104, 123)
        Me.cbMarqueeFont.Name = "cbMarqueeFont"
        Me.cbMarqueeFont.Size = New System.Drawing.Size(125, 21)
        Me.cbMarqueeFont.TabIndex = 4
        Me.cbMarqueeFont.Text = "Pinball DMD"
        '
        'tabBetaBrite
        '
        Me.tabBetaBrite.Controls.Add(Me.GroupBox11)
        Me.tabBetaBrite.Controls.Add(Me.GroupBox17)
        Me.tabBetaBrite.Controls.Add(Me.GroupBox10)
        Me.tabBetaBrite.Controls.Add(Me.bBetaBriteSet)
        Me.tabBetaBrite.Location = New System.Drawing.Point(4, 22)
        Me.tabBetaBrite.Name = "tabBetaBrite"
        Me.tabBetaBrite.Size = New System.Drawing.Size(638, 317)
        Me.tabBetaBrite.TabIndex = 3
        Me.tabBetaBrite.Text = "Alpha / BetaBrite Options"
        Me.tabBetaBrite.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.bSetBetaBriteDelay)
        Me.GroupBox11.Controls.Add(Me.Label43)
        Me.GroupBox11.Controls.Add(Me.txtBetaBriteDelay)
        Me.GroupBox11.Location = New System.Drawing.Point(3, 184)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(271, 47)
        Me.GroupBox11.TabIndex = 16
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Display Refresh Delay After Score Entry"
        '
        'bSetBetaBriteDelay
        '
        Me.bSetBetaBriteDelay.Location = New System.Drawing.Point(202, 18)
        Me.bSetBetaBriteDelay.Name = "bSetBetaBriteDelay"
        Me.bSetBetaBriteDelay.Size = New System.Drawing.Size(63, 21)
        Me.bSetBetaBriteDelay.TabIndex = 22
        Me.bSetBetaBriteDelay.Text = "Set Delay"
        Me.bSetBetaBriteDelay.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(6, 22)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(120, 13)
        Me.Label43.TabIndex = 1
        Me.Label43.Text = "Delay Time (in seconds)"
        '
        'txtBetaBriteDelay
        '
        Me.txtBetaBriteDelay.Location = New System.Drawing.Point(132, 19)
        Me.txtBetaBriteDelay.Name = "txtBetaBriteDelay"
        Me.txtBetaBriteDelay.Size = New System.Drawing.Size(64, 20)
        Me.txtBetaBriteDelay.TabIndex = 0
        Me.txtBetaBriteDelay.Text = "0"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Button6)
        Me.GroupBox17.Controls.Add(Me.txtStandbyMessage)
        Me.GroupBox17.Location = New System.Drawing.Point(280, 3)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(237, 122)
        Me.GroupBox17.TabIndex = 15
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Inactive Tournament Standby Message"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(109, 95)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(122, 21)
        Me.Button6.TabIndex = 21
        Me.Button6.Text = "Set Standby Message"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'txtStandbyMessage
        '
        Me.txtStandbyMessage.AcceptsReturn = True
        Me.txtStandbyMessage.Location = New System.Drawing.Point(7, 20)
        Me.txtStandbyMessage.Multiline = True
        Me.txtStandbyMessage.Name = "txtStandbyMessage"
        Me.txtStandbyMessage.Size = New System.Drawing.Size(224, 69)
        Me.txtStandbyMessage.TabIndex = 0
        Me.txtStandbyMessage.Text = "Jordan's Arcade Tournament Manager - Ready For Tournament!"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label38)
        Me.GroupBox10.Controls.Add(Me.cbTourNameTransition)
        Me.GroupBox10.Controls.Add(Me.txtBetaBriteCustomMessage)
        Me.GroupBox10.Controls.Add(Me.Label39)
        Me.GroupBox10.Controls.Add(Me.bBetaBriteCustomMessageSet)
        Me.GroupBox10.Controls.Add(Me.cbBetaBritePSA)
        Me.GroupBox10.Controls.Add(Me.Label40)
        Me.GroupBox10.Location = New System.Drawing.Point(280, 131)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(237, 117)
        Me.GroupBox10.TabIndex = 14
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Active Tournament Settings"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 21)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(112, 13)
        Me.Label38.TabIndex = 15
        Me.Label38.Text = "Tour Name Transition:"
        '
        'cbTourNameTransition
        '
        Me.cbTourNameTransition.Enabled = False
        Me.cbTourNameTransition.FormattingEnabled = True
        Me.cbTourNameTransition.Items.AddRange(New Object() {"Balloon", "CherryBomb", "CycleColors", "Fireworks", "Fish", "Interlock", "NewsFlash", "SlotMachine", "Snow", "Sparkle", "Spray", "Starburst", "Switch", "Twinkle"})
        Me.cbTourNameTransition.Location = New System.Drawing.Point(124, 18)
        Me.cbTourNameTransition.Name = "cbTourNameTransition"
        Me.cbTourNameTransition.Size = New System.Drawing.Size(108, 21)
        Me.cbTourNameTransition.TabIndex = 14
        Me.cbTourNameTransition.Text = "Sparkle"
        '
        'txtBetaBriteCustomMessage
        '
        Me.txtBetaBriteCustomMessage.Enabled = False
        Me.txtBetaBriteCustomMessage.Location = New System.Drawing.Point(6, 91)
        Me.txtBetaBriteCustomMessage.Name = "txtBetaBriteCustomMessage"
        Me.txtBetaBriteCustomMessage.Size = New System.Drawing.Size(189, 20)
        Me.txtBetaBriteCustomMessage.TabIndex = 16
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(6, 75)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(91, 13)
        Me.Label39.TabIndex = 17
        Me.Label39.Text = "Custom Message:"
        '
        'bBetaBriteCustomMessageSet
        '
        Me.bBetaBriteCustomMessageSet.Enabled = False
        Me.bBetaBriteCustomMessageSet.Location = New System.Drawing.Point(202, 91)
        Me.bBetaBriteCustomMessageSet.Name = "bBetaBriteCustomMessageSet"
        Me.bBetaBriteCustomMessageSet.Size = New System.Drawing.Size(31, 20)
        Me.bBetaBriteCustomMessageSet.TabIndex = 18
        Me.bBetaBriteCustomMessageSet.Text = "Set"
        Me.bBetaBriteCustomMessageSet.UseVisualStyleBackColor = True
        '
        'cbBetaBritePSA
        '
        Me.cbBetaBritePSA.Enabled = False
        Me.cbBetaBritePSA.FormattingEnabled = True
        Me.cbBetaBritePSA.Items.AddRange(New Object() {"None", "NoSmoking", "DontDrink"})
        Me.cbBetaBritePSA.Location = New System.Drawing.Point(124, 45)
        Me.cbBetaBritePSA.Name = "cbBetaBritePSA"
        Me.cbBetaBritePSA.Size = New System.Drawing.Size(108, 21)
        Me.cbBetaBritePSA.TabIndex = 19
        Me.cbBetaBritePSA.Text = "None"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(6, 48)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(73, 13)
        Me.Label40.TabIndex = 20
        Me.Label40.Text = "Optional PSA:"
        '
        'bBetaBriteSet
        '
        Me.bBetaBriteSet.Controls.Add(Me.GroupBox16)
        Me.bBetaBriteSet.Controls.Add(Me.GroupBox15)
        Me.bBetaBriteSet.Controls.Add(Me.lBetaBriteConnected)
        Me.bBetaBriteSet.Location = New System.Drawing.Point(3, 3)
        Me.bBetaBriteSet.Name = "bBetaBriteSet"
        Me.bBetaBriteSet.Size = New System.Drawing.Size(271, 175)
        Me.bBetaBriteSet.TabIndex = 13
        Me.bBetaBriteSet.TabStop = False
        Me.bBetaBriteSet.Text = "BetaBrite Interface Settings"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.cbBetaBriteEnabledSecondary)
        Me.GroupBox16.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox16.Controls.Add(Me.bSecondaryBetaBriteHelp)
        Me.GroupBox16.Controls.Add(Me.Label41)
        Me.GroupBox16.Location = New System.Drawing.Point(6, 97)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(259, 71)
        Me.GroupBox16.TabIndex = 25
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Secondary Display Settings (Coming Soon)"
        '
        'cbBetaBriteEnabledSecondary
        '
        Me.cbBetaBriteEnabledSecondary.AutoSize = True
        Me.cbBetaBriteEnabledSecondary.Enabled = False
        Me.cbBetaBriteEnabledSecondary.Location = New System.Drawing.Point(6, 19)
        Me.cbBetaBriteEnabledSecondary.Name = "cbBetaBriteEnabledSecondary"
        Me.cbBetaBriteEnabledSecondary.Size = New System.Drawing.Size(191, 17)
        Me.cbBetaBriteEnabledSecondary.TabIndex = 21
        Me.cbBetaBriteEnabledSecondary.Text = "Secondary Display Output Enabled"
        Me.cbBetaBriteEnabledSecondary.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Enabled = False
        Me.NumericUpDown1.Location = New System.Drawing.Point(67, 42)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(43, 20)
        Me.NumericUpDown1.TabIndex = 22
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'bSecondaryBetaBriteHelp
        '
        Me.bSecondaryBetaBriteHelp.Location = New System.Drawing.Point(239, 5)
        Me.bSecondaryBetaBriteHelp.Name = "bSecondaryBetaBriteHelp"
        Me.bSecondaryBetaBriteHelp.Size = New System.Drawing.Size(21, 20)
        Me.bSecondaryBetaBriteHelp.TabIndex = 14
        Me.bSecondaryBetaBriteHelp.Text = "?"
        Me.bSecondaryBetaBriteHelp.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Enabled = False
        Me.Label41.Location = New System.Drawing.Point(5, 44)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(56, 13)
        Me.Label41.TabIndex = 23
        Me.Label41.Text = "COM Port:"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.cbBetaBriteEnabled)
        Me.GroupBox15.Controls.Add(Me.txtBetaBritePort)
        Me.GroupBox15.Controls.Add(Me.Label37)
        Me.GroupBox15.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(259, 71)
        Me.GroupBox15.TabIndex = 24
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Primary Display Settings"
        '
        'cbBetaBriteEnabled
        '
        Me.cbBetaBriteEnabled.AutoSize = True
        Me.cbBetaBriteEnabled.Location = New System.Drawing.Point(6, 19)
        Me.cbBetaBriteEnabled.Name = "cbBetaBriteEnabled"
        Me.cbBetaBriteEnabled.Size = New System.Drawing.Size(174, 17)
        Me.cbBetaBriteEnabled.TabIndex = 0
        Me.cbBetaBriteEnabled.Text = "Primary Display Output Enabled"
        Me.cbBetaBriteEnabled.UseVisualStyleBackColor = True
        '
        'txtBetaBritePort
        '
        Me.txtBetaBritePort.Location = New System.Drawing.Point(68, 44)
        Me.txtBetaBritePort.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.txtBetaBritePort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtBetaBritePort.Name = "txtBetaBritePort"
        Me.txtBetaBritePort.Size = New System.Drawing.Size(43, 20)
        Me.txtBetaBritePort.TabIndex = 1
        Me.txtBetaBritePort.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 46)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(56, 13)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "COM Port:"
        '
        'lBetaBriteConnected
        '
        Me.lBetaBriteConnected.AutoSize = True
        Me.lBetaBriteConnected.Location = New System.Drawing.Point(117, 46)
        Me.lBetaBriteConnected.Name = "lBetaBriteConnected"
        Me.lBetaBriteConnected.Size = New System.Drawing.Size(0, 13)
        Me.lBetaBriteConnected.TabIndex = 3
        '
        'tabPayout
        '
        Me.tabPayout.Controls.Add(Me.GroupBox6)
        Me.tabPayout.Location = New System.Drawing.Point(4, 22)
        Me.tabPayout.Name = "tabPayout"
        Me.tabPayout.Size = New System.Drawing.Size(638, 317)
        Me.tabPayout.TabIndex = 4
        Me.tabPayout.Text = "Payout Options"
        Me.tabPayout.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button4)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.txtPayout8)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.txtPayout7)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.txtPayout6)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.txtPayout5)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.txtPayout4)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.txtPayout3)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.txtPayout2)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.txtPayout1)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.txtPayoutHouse)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.txtPayoutPot)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(304, 308)
        Me.GroupBox6.TabIndex = 9
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Tournament Payout (Optional)"
        '
        'Button4
        '
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(182, 279)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(116, 23)
        Me.Button4.TabIndex = 11
        Me.Button4.Text = "View Payout Results"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(189, 255)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(85, 13)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "(for example .10)"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 255)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(95, 13)
        Me.Label22.TabIndex = 28
        Me.Label22.Text = "8th Place Percent:"
        '
        'txtPayout8
        '
        Me.txtPayout8.Location = New System.Drawing.Point(109, 252)
        Me.txtPayout8.Name = "txtPayout8"
        Me.txtPayout8.Size = New System.Drawing.Size(74, 20)
        Me.txtPayout8.TabIndex = 27
        Me.txtPayout8.Text = "0"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(189, 229)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(85, 13)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "(for example .10)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 229)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(95, 13)
        Me.Label24.TabIndex = 25
        Me.Label24.Text = "7th Place Percent:"
        '
        'txtPayout7
        '
        Me.txtPayout7.Location = New System.Drawing.Point(109, 226)
        Me.txtPayout7.Name = "txtPayout7"
        Me.txtPayout7.Size = New System.Drawing.Size(74, 20)
        Me.txtPayout7.TabIndex = 24
        Me.txtPayout7.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(189, 203)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(85, 13)
        Me.Label25.TabIndex = 23
        Me.Label25.Text = "(for example .10)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 203)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(95, 13)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = "6th Place Percent:"
        '
        'txtPayout6
        '
        Me.txtPayout6.Location = New System.Drawing.Point(109, 200)
        Me.txtPayout6.Name = "txtPayout6"
        Me.txtPayout6.Size = New System.Drawing.Size(74, 20)
        Me.txtPayout6.TabIndex = 21
        Me.txtPayout6.Text = "0"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(189, 177)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(85, 13)
        Me.Label27.TabIndex = 20
        Me.Label27.Text = "(for example .10)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 177)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(95, 13)
        Me.Label28.TabIndex = 19
        Me.Label28.Text = "5th Place Percent:"
        '
        'txtPayout5
        '
        Me.txtPayout5.Location = New System.Drawing.Point(109, 174)
        Me.txtPayout5.Name = "txtPayout5"
        Me.txtPayout5.Size = New System.Drawing.Size(74, 20)
        Me.txtPayout5.TabIndex = 18
        Me.txtPayout5.Text = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(189, 151)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 13)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "(for example .10)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 151)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 13)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "4th Place Percent:"
        '
        'txtPayout4
        '
        Me.txtPayout4.Location = New System.Drawing.Point(109, 148)
        Me.txtPayout4.Name = "txtPayout4"
        Me.txtPayout4.Size = New System.Drawing.Size(74, 20)
        Me.txtPayout4.TabIndex = 15
        Me.txtPayout4.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(189, 125)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(85, 13)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "(for example .10)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 125)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 13)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "3rd Place Percent:"
        '
        'txtPayout3
        '
        Me.txtPayout3.Location = New System.Drawing.Point(109, 122)
        Me.txtPayout3.Name = "txtPayout3"
        Me.txtPayout3.Size = New System.Drawing.Size(74, 20)
        Me.txtPayout3.TabIndex = 12
        Me.txtPayout3.Text = ".20"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(189, 99)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 13)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "(for example .10)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 99)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(98, 13)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "2nd Place Percent:"
        '
        'txtPayout2
        '
        Me.txtPayout2.Location = New System.Drawing.Point(109, 96)
        Me.txtPayout2.Name = "txtPayout2"
        Me.txtPayout2.Size = New System.Drawing.Size(74, 20)
        Me.txtPayout2.TabIndex = 9
        Me.txtPayout2.Text = ".30"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(189, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "(for example .10)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 13)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "1st Place Percent:"
        '
        'txtPayout1
        '
        Me.txtPayout1.Location = New System.Drawing.Point(109, 70)
        Me.txtPayout1.Name = "txtPayout1"
        Me.txtPayout1.Size = New System.Drawing.Size(74, 20)
        Me.txtPayout1.TabIndex = 6
        Me.txtPayout1.Text = ".50"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(189, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 13)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "(for example .10)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "House Percent:"
        '
        'txtPayoutHouse
        '
        Me.txtPayoutHouse.Location = New System.Drawing.Point(109, 44)
        Me.txtPayoutHouse.Name = "txtPayoutHouse"
        Me.txtPayoutHouse.Size = New System.Drawing.Size(74, 20)
        Me.txtPayoutHouse.TabIndex = 3
        Me.txtPayoutHouse.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(189, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "(in dollars)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Tournament Pot:"
        '
        'txtPayoutPot
        '
        Me.txtPayoutPot.Location = New System.Drawing.Point(109, 18)
        Me.txtPayoutPot.Name = "txtPayoutPot"
        Me.txtPayoutPot.Size = New System.Drawing.Size(74, 20)
        Me.txtPayoutPot.TabIndex = 0
        Me.txtPayoutPot.Text = "0"
        '
        'tabUtilities
        '
        Me.tabUtilities.Controls.Add(Me.GroupBox9)
        Me.tabUtilities.Controls.Add(Me.GroupBox7)
        Me.tabUtilities.Controls.Add(Me.GroupBox3)
        Me.tabUtilities.Controls.Add(Me.GroupBox2)
        Me.tabUtilities.Location = New System.Drawing.Point(4, 22)
        Me.tabUtilities.Name = "tabUtilities"
        Me.tabUtilities.Size = New System.Drawing.Size(642, 339)
        Me.tabUtilities.TabIndex = 4
        Me.tabUtilities.Text = "Runtime Utilities"
        Me.tabUtilities.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.bAddMachine)
        Me.GroupBox9.Controls.Add(Me.txtNewMachine)
        Me.GroupBox9.Controls.Add(Me.Label32)
        Me.GroupBox9.Controls.Add(Me.Label33)
        Me.GroupBox9.Location = New System.Drawing.Point(315, 3)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(319, 99)
        Me.GroupBox9.TabIndex = 9
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Add Machine / Event"
        '
        'bAddMachine
        '
        Me.bAddMachine.Location = New System.Drawing.Point(199, 67)
        Me.bAddMachine.Name = "bAddMachine"
        Me.bAddMachine.Size = New System.Drawing.Size(111, 23)
        Me.bAddMachine.TabIndex = 5
        Me.bAddMachine.Text = "Add Machine"
        Me.bAddMachine.UseVisualStyleBackColor = True
        '
        'txtNewMachine
        '
        Me.txtNewMachine.Location = New System.Drawing.Point(125, 39)
        Me.txtNewMachine.Name = "txtNewMachine"
        Me.txtNewMachine.Size = New System.Drawing.Size(185, 20)
        Me.txtNewMachine.TabIndex = 4
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 42)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(107, 13)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "New Machine Name:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 16)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(310, 13)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Use this option to add a new machine to the current tournament."
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cbRemovePlayer)
        Me.GroupBox7.Controls.Add(Me.btRemovePlayer)
        Me.GroupBox7.Controls.Add(Me.Label30)
        Me.GroupBox7.Controls.Add(Me.Label31)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 108)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(304, 99)
        Me.GroupBox7.TabIndex = 9
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Remove Player"
        '
        'cbRemovePlayer
        '
        Me.cbRemovePlayer.FormattingEnabled = True
        Me.cbRemovePlayer.Location = New System.Drawing.Point(82, 39)
        Me.cbRemovePlayer.Name = "cbRemovePlayer"
        Me.cbRemovePlayer.Size = New System.Drawing.Size(210, 21)
        Me.cbRemovePlayer.TabIndex = 6
        '
        'btRemovePlayer
        '
        Me.btRemovePlayer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btRemovePlayer.Location = New System.Drawing.Point(181, 67)
        Me.btRemovePlayer.Name = "btRemovePlayer"
        Me.btRemovePlayer.Size = New System.Drawing.Size(111, 23)
        Me.btRemovePlayer.TabIndex = 5
        Me.btRemovePlayer.Text = "Remove Player"
        Me.btRemovePlayer.UseVisualStyleBackColor = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 42)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(70, 13)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "Player Name:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(267, 13)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Use this option to remove a player from the tournament."
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btAddPlayer)
        Me.GroupBox3.Controls.Add(Me.txtNewPlayer)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(304, 99)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Add Player"
        '
        'btAddPlayer
        '
        Me.btAddPlayer.Location = New System.Drawing.Point(181, 67)
        Me.btAddPlayer.Name = "btAddPlayer"
        Me.btAddPlayer.Size = New System.Drawing.Size(111, 23)
        Me.btAddPlayer.TabIndex = 5
        Me.btAddPlayer.Text = "Add Player"
        Me.btAddPlayer.UseVisualStyleBackColor = True
        '
        'txtNewPlayer
        '
        Me.txtNewPlayer.Location = New System.Drawing.Point(107, 39)
        Me.txtNewPlayer.Name = "txtNewPlayer"
        Me.txtNewPlayer.Size = New System.Drawing.Size(185, 20)
        Me.txtNewPlayer.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "New Player Name:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(298, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Use this option to add a new player to the current tournament."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.bReplace)
        Me.GroupBox2.Controls.Add(Me.txtReplacementMachine)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.cbOriginalMachine)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(315, 108)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(319, 159)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Replace or Remove Machine / Event"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button5.Location = New System.Drawing.Point(199, 125)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(111, 23)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "Remove Machine"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'bReplace
        '
        Me.bReplace.Location = New System.Drawing.Point(82, 125)
        Me.bReplace.Name = "bReplace"
        Me.bReplace.Size = New System.Drawing.Size(111, 23)
        Me.bReplace.TabIndex = 5
        Me.bReplace.Text = "Replace Machine"
        Me.bReplace.UseVisualStyleBackColor = True
        '
        'txtReplacementMachine
        '
        Me.txtReplacementMachine.Location = New System.Drawing.Point(147, 99)
        Me.txtReplacementMachine.Name = "txtReplacementMachine"
        Me.txtReplacementMachine.Size = New System.Drawing.Size(163, 20)
        Me.txtReplacementMachine.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Replacement Machine:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Original Machine:"
        '
        'cbOriginalMachine
        '
        Me.cbOriginalMachine.FormattingEnabled = True
        Me.cbOriginalMachine.Location = New System.Drawing.Point(147, 67)
        Me.cbOriginalMachine.Name = "cbOriginalMachine"
        Me.cbOriginalMachine.Size = New System.Drawing.Size(163, 21)
        Me.cbOriginalMachine.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(286, 39)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Use this option in the event a machine were to malfunction " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and be withdrawn during th" & _
            "e tournament.  This will also " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "clear any points " & _
            "for the previous machine."
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolStripMenuItem5, Me.ToolStripMenuItem1, Me.HelpToolStripMenuItem, Me.DONATEToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(679, 24)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTournamentToolStripMenuItem, Me.OpenExistingTournamentToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripMenuItem3, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewTournamentToolStripMenuItem
        '
        Me.NewTournamentToolStripMenuItem.Image = CType(resources.GetObject("NewTournamentToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewTournamentToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NewTournamentToolStripMenuItem.Name = "NewTournamentToolStripMenuItem"
        Me.NewTournamentToolStripMenuItem.Size = New System.Drawing.Size(229, 30)
        Me.NewTournamentToolStripMenuItem.Text = "New Tournament"
        '
        'OpenExistingTournamentToolStripMenuItem
        '
        Me.OpenExistingTournamentToolStripMenuItem.Image = CType(resources.GetObject("OpenExistingTournamentToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenExistingTournamentToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenExistingTournamentToolStripMenuItem.Name = "OpenExistingTournamentToolStripMenuItem"
        Me.OpenExistingTournamentToolStripMenuItem.Size = New System.Drawing.Size(229, 30)
        Me.OpenExistingTournamentToolStripMenuItem.Text = "Open Existing Tournament"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(226, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(229, 30)
        Me.ToolStripMenuItem3.Text = "Backup Tournament Data"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(226, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(229, 30)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GeneratePrintableScoreSheetToolStripMenuItem, Me.ToolStripSeparator6, Me.GenerateFinalStatsSheetToolStripMenuItem, Me.PublishFinalScoresToolStripMenuItem})
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(48, 20)
        Me.ToolStripMenuItem5.Text = "Tools"
        '
        'GeneratePrintableScoreSheetToolStripMenuItem
        '
        Me.GeneratePrintableScoreSheetToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlayerScoreSheetToolStripMenuItem, Me.TeamScoreSheetToolStripMenuItem})
        Me.GeneratePrintableScoreSheetToolStripMenuItem.Image = CType(resources.GetObject("GeneratePrintableScoreSheetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GeneratePrintableScoreSheetToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GeneratePrintableScoreSheetToolStripMenuItem.Name = "GeneratePrintableScoreSheetToolStripMenuItem"
        Me.GeneratePrintableScoreSheetToolStripMenuItem.Size = New System.Drawing.Size(227, 34)
        Me.GeneratePrintableScoreSheetToolStripMenuItem.Text = "Generate Blank Score Sheet"
        '
        'PlayerScoreSheetToolStripMenuItem
        '
        Me.PlayerScoreSheetToolStripMenuItem.Name = "PlayerScoreSheetToolStripMenuItem"
        Me.PlayerScoreSheetToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.PlayerScoreSheetToolStripMenuItem.Text = "Player Score Sheet"
        '
        'TeamScoreSheetToolStripMenuItem
        '
        Me.TeamScoreSheetToolStripMenuItem.Name = "TeamScoreSheetToolStripMenuItem"
        Me.TeamScoreSheetToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.TeamScoreSheetToolStripMenuItem.Text = "Team Score Sheet"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(224, 6)
        '
        'GenerateFinalStatsSheetToolStripMenuItem
        '
        Me.GenerateFinalStatsSheetToolStripMenuItem.Image = CType(resources.GetObject("GenerateFinalStatsSheetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GenerateFinalStatsSheetToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GenerateFinalStatsSheetToolStripMenuItem.Name = "GenerateFinalStatsSheetToolStripMenuItem"
        Me.GenerateFinalStatsSheetToolStripMenuItem.Size = New System.Drawing.Size(227, 34)
        Me.GenerateFinalStatsSheetToolStripMenuItem.Text = "Generate Final Stats Sheet"
        '
        'PublishFinalScoresToolStripMenuItem
        '
        Me.PublishFinalScoresToolStripMenuItem.Image = CType(resources.GetObject("PublishFinalScoresToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PublishFinalScoresToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PublishFinalScoresToolStripMenuItem.Name = "PublishFinalScoresToolStripMenuItem"
        Me.PublishFinalScoresToolStripMenuItem.Size = New System.Drawing.Size(227, 34)
        Me.PublishFinalScoresToolStripMenuItem.Text = "Publish Final Scores"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripSeparator3, Me.StandingsBreakoutWindowToolStripMenuItem, Me.TournamentPayoutResultsToolStripMenuItem, Me.ToolStripSeparator4, Me.RuntimeUtilitiesToolStripMenuItem, Me.OptionsToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItem1.Text = "View"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(235, 32)
        Me.ToolStripMenuItem2.Text = "Refresh Current Tournament"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(232, 6)
        '
        'StandingsBreakoutWindowToolStripMenuItem
        '
        Me.StandingsBreakoutWindowToolStripMenuItem.Image = CType(resources.GetObject("StandingsBreakoutWindowToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StandingsBreakoutWindowToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.StandingsBreakoutWindowToolStripMenuItem.Name = "StandingsBreakoutWindowToolStripMenuItem"
        Me.StandingsBreakoutWindowToolStripMenuItem.Size = New System.Drawing.Size(235, 32)
        Me.StandingsBreakoutWindowToolStripMenuItem.Text = "Standings Breakout Window"
        '
        'TournamentPayoutResultsToolStripMenuItem
        '
        Me.TournamentPayoutResultsToolStripMenuItem.Image = CType(resources.GetObject("TournamentPayoutResultsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TournamentPayoutResultsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TournamentPayoutResultsToolStripMenuItem.Name = "TournamentPayoutResultsToolStripMenuItem"
        Me.TournamentPayoutResultsToolStripMenuItem.Size = New System.Drawing.Size(235, 32)
        Me.TournamentPayoutResultsToolStripMenuItem.Text = "Tournament Payout Results"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(232, 6)
        '
        'RuntimeUtilitiesToolStripMenuItem
        '
        Me.RuntimeUtilitiesToolStripMenuItem.Image = CType(resources.GetObject("RuntimeUtilitiesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RuntimeUtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RuntimeUtilitiesToolStripMenuItem.Name = "RuntimeUtilitiesToolStripMenuItem"
        Me.RuntimeUtilitiesToolStripMenuItem.Size = New System.Drawing.Size(235, 32)
        Me.RuntimeUtilitiesToolStripMenuItem.Text = "Runtime Utilities"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Image = CType(resources.GetObject("OptionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptionsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(235, 32)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuOnlineUserGuide, Me.AboutToolStripMenuItem, Me.ToolStripSeparator2, Me.CheckForUpgradeToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'menuOnlineUserGuide
        '
        Me.menuOnlineUserGuide.Image = CType(resources.GetObject("menuOnlineUserGuide.Image"), System.Drawing.Image)
        Me.menuOnlineUserGuide.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuOnlineUserGuide.Name = "menuOnlineUserGuide"
        Me.menuOnlineUserGuide.Size = New System.Drawing.Size(179, 32)
        Me.menuOnlineUserGuide.Text = "Online User Guide"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(176, 6)
        '
        'CheckForUpgradeToolStripMenuItem
        '
        Me.CheckForUpgradeToolStripMenuItem.Image = CType(resources.GetObject("CheckForUpgradeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CheckForUpgradeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CheckForUpgradeToolStripMenuItem.Name = "CheckForUpgradeToolStripMenuItem"
        Me.CheckForUpgradeToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.CheckForUpgradeToolStripMenuItem.Text = "Check for Update"
        '
        'DONATEToolStripMenuItem
        '
        Me.DONATEToolStripMenuItem.Image = CType(resources.GetObject("DONATEToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DONATEToolStripMenuItem.Name = "DONATEToolStripMenuItem"
        Me.DONATEToolStripMenuItem.Size = New System.Drawing.Size(109, 20)
        Me.DONATEToolStripMenuItem.Text = "Please Donate"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Location = New System.Drawing.Point(17, 54)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(644, 10)
        Me.Panel1.TabIndex = 9
        '
        'CD3Open
        '
        Me.CD3Open.FileName = "OpenFileDialog1"
        '
        'TickerListbox1
        '
        Me.TickerListbox1.FormattingEnabled = True
        Me.TickerListbox1.Location = New System.Drawing.Point(621, 87)
        Me.TickerListbox1.Name = "TickerListbox1"
        Me.TickerListbox1.Size = New System.Drawing.Size(195, 56)
        Me.TickerListbox1.TabIndex = 15
        Me.TickerListbox1.Visible = False
        '
        'TickerTimer1
        '
        Me.TickerTimer1.Interval = 2500
        '
        'ScrollTimer1
        '
        Me.ScrollTimer1.Interval = 75
        '
        'DataGridScroller
        '
        Me.DataGridScroller.Interval = 1000
        '
        'DataGridScroller2
        '
        Me.DataGridScroller2.Interval = 1000
        '
        'tBetaBriteDelay
        '
        Me.tBetaBriteDelay.Interval = 10
        '
        'frmTournament
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(679, 545)
        Me.Controls.Add(Me.TickerListbox1)
        Me.Controls.Add(Me.lblTourName)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblTourDate)
        Me.Controls.Add(Me.txtTourFile)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(695, 584)
        Me.Name = "frmTournament"
        Me.Text = "Arcade Tournament Manager"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tabScores.ResumeLayout(False)
        CType(Me.dgScores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPoints.ResumeLayout(False)
        CType(Me.dgPoints, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabStandings.ResumeLayout(False)
        CType(Me.dgStandings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOptions.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.tabScoreOptions.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tabMarqueeData.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.txtPlayerDisplayCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.tabLookAndFeel.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.pbOlympic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.tabBetaBrite.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.bBetaBriteSet.ResumeLayout(False)
        Me.bBetaBriteSet.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.txtBetaBritePort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPayout.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.tabUtilities.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
