<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetupNewTour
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetupNewTour))
    Me.lbMachines = New System.Windows.Forms.ListBox
    Me.txtMachineName = New System.Windows.Forms.TextBox
    Me.btAddMachine = New System.Windows.Forms.Button
    Me.btRemoveMachine = New System.Windows.Forms.Button
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.btRemovePlayer = New System.Windows.Forms.Button
    Me.btAddPlayer = New System.Windows.Forms.Button
    Me.txtPlayerName = New System.Windows.Forms.TextBox
    Me.lbPlayers = New System.Windows.Forms.ListBox
    Me.GroupBox2 = New System.Windows.Forms.GroupBox
    Me.bExportMachineList = New System.Windows.Forms.Button
    Me.llLowScore = New System.Windows.Forms.LinkLabel
    Me.bImportMachineList = New System.Windows.Forms.Button
    Me.cbLowScore = New System.Windows.Forms.ComboBox
    Me.Label4 = New System.Windows.Forms.Label
    Me.cbRounds = New System.Windows.Forms.ComboBox
    Me.Label3 = New System.Windows.Forms.Label
    Me.Button1 = New System.Windows.Forms.Button
    Me.GroupBox3 = New System.Windows.Forms.GroupBox
    Me.dtpTourDate = New System.Windows.Forms.DateTimePicker
    Me.Label2 = New System.Windows.Forms.Label
    Me.Label1 = New System.Windows.Forms.Label
    Me.txtTourName = New System.Windows.Forms.TextBox
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.Panel2 = New System.Windows.Forms.Panel
    Me.ofdPlayers = New System.Windows.Forms.OpenFileDialog
    Me.ofdMachines = New System.Windows.Forms.OpenFileDialog
    Me.sfdMachines = New System.Windows.Forms.SaveFileDialog
    Me.bExportPlayerList = New System.Windows.Forms.Button
    Me.bImportPlayerList = New System.Windows.Forms.Button
    Me.sfdPlayers = New System.Windows.Forms.SaveFileDialog
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    Me.SuspendLayout()
    '
    'lbMachines
    '
    Me.lbMachines.FormattingEnabled = True
    Me.lbMachines.Location = New System.Drawing.Point(162, 19)
    Me.lbMachines.Name = "lbMachines"
    Me.lbMachines.Size = New System.Drawing.Size(136, 225)
    Me.lbMachines.TabIndex = 4
    Me.lbMachines.TabStop = False
    Me.lbMachines.UseTabStops = False
    '
    'txtMachineName
    '
    Me.txtMachineName.Location = New System.Drawing.Point(9, 19)
    Me.txtMachineName.Name = "txtMachineName"
    Me.txtMachineName.Size = New System.Drawing.Size(147, 20)
    Me.txtMachineName.TabIndex = 2
    '
    'btAddMachine
    '
    Me.btAddMachine.Location = New System.Drawing.Point(9, 117)
    Me.btAddMachine.Name = "btAddMachine"
    Me.btAddMachine.Size = New System.Drawing.Size(147, 23)
    Me.btAddMachine.TabIndex = 6
    Me.btAddMachine.TabStop = False
    Me.btAddMachine.Text = "Add Machine"
    Me.btAddMachine.UseVisualStyleBackColor = True
    '
    'btRemoveMachine
    '
    Me.btRemoveMachine.Location = New System.Drawing.Point(9, 146)
    Me.btRemoveMachine.Name = "btRemoveMachine"
    Me.btRemoveMachine.Size = New System.Drawing.Size(147, 23)
    Me.btRemoveMachine.TabIndex = 7
    Me.btRemoveMachine.TabStop = False
    Me.btRemoveMachine.Text = "Remove Selected Machine"
    Me.btRemoveMachine.UseVisualStyleBackColor = True
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.bExportPlayerList)
    Me.GroupBox1.Controls.Add(Me.bImportPlayerList)
    Me.GroupBox1.Controls.Add(Me.btRemovePlayer)
    Me.GroupBox1.Controls.Add(Me.btAddPlayer)
    Me.GroupBox1.Controls.Add(Me.txtPlayerName)
    Me.GroupBox1.Controls.Add(Me.lbPlayers)
    Me.GroupBox1.Location = New System.Drawing.Point(13, 95)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(304, 253)
    Me.GroupBox1.TabIndex = 8
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Tournament Players"
    '
    'btRemovePlayer
    '
    Me.btRemovePlayer.Location = New System.Drawing.Point(6, 74)
    Me.btRemovePlayer.Name = "btRemovePlayer"
    Me.btRemovePlayer.Size = New System.Drawing.Size(147, 23)
    Me.btRemovePlayer.TabIndex = 7
    Me.btRemovePlayer.TabStop = False
    Me.btRemovePlayer.Text = "Remove Selected Player"
    Me.btRemovePlayer.UseVisualStyleBackColor = True
    '
    'btAddPlayer
    '
    Me.btAddPlayer.Location = New System.Drawing.Point(6, 45)
    Me.btAddPlayer.Name = "btAddPlayer"
    Me.btAddPlayer.Size = New System.Drawing.Size(147, 23)
    Me.btAddPlayer.TabIndex = 6
    Me.btAddPlayer.TabStop = False
    Me.btAddPlayer.Text = "Add Player"
    Me.btAddPlayer.UseVisualStyleBackColor = True
    '
    'txtPlayerName
    '
    Me.txtPlayerName.Location = New System.Drawing.Point(6, 19)
    Me.txtPlayerName.Name = "txtPlayerName"
    Me.txtPlayerName.Size = New System.Drawing.Size(147, 20)
    Me.txtPlayerName.TabIndex = 1
    '
    'lbPlayers
    '
    Me.lbPlayers.FormattingEnabled = True
    Me.lbPlayers.Location = New System.Drawing.Point(159, 19)
    Me.lbPlayers.Name = "lbPlayers"
    Me.lbPlayers.Size = New System.Drawing.Size(136, 225)
    Me.lbPlayers.TabIndex = 4
    Me.lbPlayers.TabStop = False
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.bExportMachineList)
    Me.GroupBox2.Controls.Add(Me.llLowScore)
    Me.GroupBox2.Controls.Add(Me.bImportMachineList)
    Me.GroupBox2.Controls.Add(Me.cbLowScore)
    Me.GroupBox2.Controls.Add(Me.Label4)
    Me.GroupBox2.Controls.Add(Me.cbRounds)
    Me.GroupBox2.Controls.Add(Me.Label3)
    Me.GroupBox2.Controls.Add(Me.btRemoveMachine)
    Me.GroupBox2.Controls.Add(Me.lbMachines)
    Me.GroupBox2.Controls.Add(Me.txtMachineName)
    Me.GroupBox2.Controls.Add(Me.btAddMachine)
    Me.GroupBox2.Location = New System.Drawing.Point(323, 95)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(304, 253)
    Me.GroupBox2.TabIndex = 9
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Tournament Machines / Events"
    '
    'bExportMachineList
    '
    Me.bExportMachineList.Location = New System.Drawing.Point(9, 221)
    Me.bExportMachineList.Name = "bExportMachineList"
    Me.bExportMachineList.Size = New System.Drawing.Size(147, 23)
    Me.bExportMachineList.TabIndex = 11
    Me.bExportMachineList.TabStop = False
    Me.bExportMachineList.Text = "Export to Text File"
    Me.bExportMachineList.UseVisualStyleBackColor = True
    '
    'llLowScore
    '
    Me.llLowScore.AutoSize = True
    Me.llLowScore.Location = New System.Drawing.Point(6, 98)
    Me.llLowScore.Name = "llLowScore"
    Me.llLowScore.Size = New System.Drawing.Size(118, 13)
    Me.llLowScore.TabIndex = 12
    Me.llLowScore.TabStop = True
    Me.llLowScore.Text = "Low Scoring Game Info"
    '
    'bImportMachineList
    '
    Me.bImportMachineList.Location = New System.Drawing.Point(9, 192)
    Me.bImportMachineList.Name = "bImportMachineList"
    Me.bImportMachineList.Size = New System.Drawing.Size(147, 23)
    Me.bImportMachineList.TabIndex = 10
    Me.bImportMachineList.TabStop = False
    Me.bImportMachineList.Text = "Import From Text File"
    Me.bImportMachineList.UseVisualStyleBackColor = True
    '
    'cbLowScore
    '
    Me.cbLowScore.FormattingEnabled = True
    Me.cbLowScore.Items.AddRange(New Object() {"No", "Yes"})
    Me.cbLowScore.Location = New System.Drawing.Point(112, 74)
    Me.cbLowScore.Name = "cbLowScore"
    Me.cbLowScore.Size = New System.Drawing.Size(44, 21)
    Me.cbLowScore.TabIndex = 12
    Me.cbLowScore.Text = "No"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(6, 77)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(61, 13)
    Me.Label4.TabIndex = 11
    Me.Label4.Text = "Low Score:"
    '
    'cbRounds
    '
    Me.cbRounds.FormattingEnabled = True
    Me.cbRounds.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
    Me.cbRounds.Location = New System.Drawing.Point(112, 47)
    Me.cbRounds.Name = "cbRounds"
    Me.cbRounds.Size = New System.Drawing.Size(44, 21)
    Me.cbRounds.TabIndex = 10
    Me.cbRounds.Text = "1"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(6, 50)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(99, 13)
    Me.Label3.TabIndex = 9
    Me.Label3.Text = "Number of Rounds:"
    '
    'Button1
    '
    Me.Button1.Location = New System.Drawing.Point(505, 354)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(122, 23)
    Me.Button1.TabIndex = 3
    Me.Button1.Text = "Start Tournament"
    Me.Button1.UseVisualStyleBackColor = True
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.dtpTourDate)
    Me.GroupBox3.Controls.Add(Me.Label2)
    Me.GroupBox3.Controls.Add(Me.Label1)
    Me.GroupBox3.Controls.Add(Me.txtTourName)
    Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(344, 77)
    Me.GroupBox3.TabIndex = 9
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "Tournament Information"
    '
    'dtpTourDate
    '
    Me.dtpTourDate.Location = New System.Drawing.Point(110, 45)
    Me.dtpTourDate.Name = "dtpTourDate"
    Me.dtpTourDate.Size = New System.Drawing.Size(228, 20)
    Me.dtpTourDate.TabIndex = 16
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(6, 48)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(93, 13)
    Me.Label2.TabIndex = 14
    Me.Label2.Text = "Tournament Date:"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(6, 22)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(98, 13)
    Me.Label1.TabIndex = 13
    Me.Label1.Text = "Tournament Name:"
    '
    'txtTourName
    '
    Me.txtTourName.Location = New System.Drawing.Point(110, 19)
    Me.txtTourName.Name = "txtTourName"
    Me.txtTourName.Size = New System.Drawing.Size(228, 20)
    Me.txtTourName.TabIndex = 0
    '
    'Panel1
    '
    Me.Panel1.BackColor = System.Drawing.Color.Navy
    Me.Panel1.Location = New System.Drawing.Point(362, 20)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(258, 29)
    Me.Panel1.TabIndex = 10
    '
    'Panel2
    '
    Me.Panel2.BackColor = System.Drawing.Color.Purple
    Me.Panel2.Location = New System.Drawing.Point(362, 60)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(258, 29)
    Me.Panel2.TabIndex = 11
    '
    'ofdPlayers
    '
    Me.ofdPlayers.DefaultExt = "txt"
    Me.ofdPlayers.FileName = "*.txt"
    '
    'ofdMachines
    '
    Me.ofdMachines.DefaultExt = "txt"
    Me.ofdMachines.FileName = "*.txt"
    Me.ofdMachines.Filter = "Text Files|*.txt|All Files|*.*"
    '
    'sfdMachines
    '
    Me.sfdMachines.DefaultExt = "txt"
    Me.sfdMachines.FileName = "*.txt"
    Me.sfdMachines.Filter = "Text Files|*.txt|All Files|*.*"
    '
    'bExportPlayerList
    '
    Me.bExportPlayerList.Location = New System.Drawing.Point(8, 221)
    Me.bExportPlayerList.Name = "bExportPlayerList"
    Me.bExportPlayerList.Size = New System.Drawing.Size(147, 23)
    Me.bExportPlayerList.TabIndex = 14
    Me.bExportPlayerList.TabStop = False
    Me.bExportPlayerList.Text = "Export to Text File"
    Me.bExportPlayerList.UseVisualStyleBackColor = True
    '
    'bImportPlayerList
    '
    Me.bImportPlayerList.Location = New System.Drawing.Point(8, 192)
    Me.bImportPlayerList.Name = "bImportPlayerList"
    Me.bImportPlayerList.Size = New System.Drawing.Size(147, 23)
    Me.bImportPlayerList.TabIndex = 13
    Me.bImportPlayerList.TabStop = False
    Me.bImportPlayerList.Text = "Import From Text File"
    Me.bImportPlayerList.UseVisualStyleBackColor = True
    '
    'sfdPlayers
    '
    '
    'frmSetupNewTour
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(639, 389)
    Me.Controls.Add(Me.Panel2)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.GroupBox3)
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.GroupBox1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "frmSetupNewTour"
    Me.Text = "Setup New Tournament"
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents lbMachines As System.Windows.Forms.ListBox
  Friend WithEvents txtMachineName As System.Windows.Forms.TextBox
  Friend WithEvents btAddMachine As System.Windows.Forms.Button
  Friend WithEvents btRemoveMachine As System.Windows.Forms.Button
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents btRemovePlayer As System.Windows.Forms.Button
  Friend WithEvents btAddPlayer As System.Windows.Forms.Button
  Friend WithEvents txtPlayerName As System.Windows.Forms.TextBox
  Friend WithEvents lbPlayers As System.Windows.Forms.ListBox
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents txtTourName As System.Windows.Forms.TextBox
  Friend WithEvents cbRounds As System.Windows.Forms.ComboBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents llLowScore As System.Windows.Forms.LinkLabel
  Friend WithEvents cbLowScore As System.Windows.Forms.ComboBox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents dtpTourDate As System.Windows.Forms.DateTimePicker
  Friend WithEvents ofdPlayers As System.Windows.Forms.OpenFileDialog
  Friend WithEvents ofdMachines As System.Windows.Forms.OpenFileDialog
  Friend WithEvents bExportMachineList As System.Windows.Forms.Button
  Friend WithEvents bImportMachineList As System.Windows.Forms.Button
  Friend WithEvents sfdMachines As System.Windows.Forms.SaveFileDialog
  Friend WithEvents bExportPlayerList As System.Windows.Forms.Button
  Friend WithEvents bImportPlayerList As System.Windows.Forms.Button
  Friend WithEvents sfdPlayers As System.Windows.Forms.SaveFileDialog
End Class
