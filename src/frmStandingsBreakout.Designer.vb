<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStandingsBreakout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStandingsBreakout))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.dgStandingsBreakout = New System.Windows.Forms.DataGridView
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.dgStandingsBreakoutPivot2 = New System.Windows.Forms.DataGridView
        Me.dgStandingsBreakoutPivot = New System.Windows.Forms.DataGridView
        Me.txtTicker1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgStandingsBreakout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgStandingsBreakoutPivot2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgStandingsBreakoutPivot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 123)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(759, 406)
        Me.TabControl1.TabIndex = 10
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgStandingsBreakout)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(751, 380)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Standings"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgStandingsBreakout
        '
        Me.dgStandingsBreakout.AllowUserToAddRows = False
        Me.dgStandingsBreakout.AllowUserToDeleteRows = False
        Me.dgStandingsBreakout.AllowUserToOrderColumns = True
        Me.dgStandingsBreakout.AllowUserToResizeRows = False
        DataGridViewCellStyle1.NullValue = Nothing
        Me.dgStandingsBreakout.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgStandingsBreakout.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgStandingsBreakout.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgStandingsBreakout.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgStandingsBreakout.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgStandingsBreakout.Location = New System.Drawing.Point(6, 6)
        Me.dgStandingsBreakout.Name = "dgStandingsBreakout"
        Me.dgStandingsBreakout.ReadOnly = True
        Me.dgStandingsBreakout.RowHeadersVisible = False
        Me.dgStandingsBreakout.RowHeadersWidth = 5
        Me.dgStandingsBreakout.Size = New System.Drawing.Size(739, 368)
        Me.dgStandingsBreakout.TabIndex = 10
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgStandingsBreakoutPivot2)
        Me.TabPage2.Controls.Add(Me.dgStandingsBreakoutPivot)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(751, 380)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Standings (Pivot)"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dgStandingsBreakoutPivot2
        '
        Me.dgStandingsBreakoutPivot2.AllowUserToAddRows = False
        Me.dgStandingsBreakoutPivot2.AllowUserToDeleteRows = False
        Me.dgStandingsBreakoutPivot2.AllowUserToOrderColumns = True
        Me.dgStandingsBreakoutPivot2.AllowUserToResizeRows = False
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.dgStandingsBreakoutPivot2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgStandingsBreakoutPivot2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgStandingsBreakoutPivot2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgStandingsBreakoutPivot2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgStandingsBreakoutPivot2.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgStandingsBreakoutPivot2.Location = New System.Drawing.Point(6, 6)
        Me.dgStandingsBreakoutPivot2.MultiSelect = False
        Me.dgStandingsBreakoutPivot2.Name = "dgStandingsBreakoutPivot2"
        Me.dgStandingsBreakoutPivot2.ReadOnly = True
        Me.dgStandingsBreakoutPivot2.RowHeadersVisible = False
        Me.dgStandingsBreakoutPivot2.RowHeadersWidth = 5
        Me.dgStandingsBreakoutPivot2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgStandingsBreakoutPivot2.Size = New System.Drawing.Size(739, 88)
        Me.dgStandingsBreakoutPivot2.TabIndex = 12
        '
        'dgStandingsBreakoutPivot
        '
        Me.dgStandingsBreakoutPivot.AllowUserToAddRows = False
        Me.dgStandingsBreakoutPivot.AllowUserToDeleteRows = False
        Me.dgStandingsBreakoutPivot.AllowUserToOrderColumns = True
        Me.dgStandingsBreakoutPivot.AllowUserToResizeRows = False
        DataGridViewCellStyle7.NullValue = Nothing
        Me.dgStandingsBreakoutPivot.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgStandingsBreakoutPivot.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgStandingsBreakoutPivot.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgStandingsBreakoutPivot.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.Format = "N0"
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgStandingsBreakoutPivot.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgStandingsBreakoutPivot.Location = New System.Drawing.Point(6, 100)
        Me.dgStandingsBreakoutPivot.MultiSelect = False
        Me.dgStandingsBreakoutPivot.Name = "dgStandingsBreakoutPivot"
        Me.dgStandingsBreakoutPivot.ReadOnly = True
        Me.dgStandingsBreakoutPivot.RowHeadersVisible = False
        Me.dgStandingsBreakoutPivot.RowHeadersWidth = 5
        Me.dgStandingsBreakoutPivot.Size = New System.Drawing.Size(739, 274)
        Me.dgStandingsBreakoutPivot.TabIndex = 11
        '
        'txtTicker1
        '
        Me.txtTicker1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTicker1.BackColor = System.Drawing.Color.Black
        Me.txtTicker1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTicker1.Font = New System.Drawing.Font("Pinball Data", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTicker1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTicker1.Location = New System.Drawing.Point(-1, 0)
        Me.txtTicker1.Multiline = True
        Me.txtTicker1.Name = "txtTicker1"
        Me.txtTicker1.ReadOnly = True
        Me.txtTicker1.Size = New System.Drawing.Size(784, 117)
        Me.txtTicker1.TabIndex = 12
        Me.txtTicker1.Tag = ""
        Me.txtTicker1.Text = "TOURNAMENT TICKER"
        Me.txtTicker1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Karmatic Arcade", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(464, 532)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(307, 21)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "www.pinballtourney.example"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Karmatic Arcade", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(7, 532)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(407, 21)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "ARCADE Tournament Manager"
        '
        'frmStandingsBreakout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTicker1)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmStandingsBreakout"
        Me.Text = "Tournament Standings"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgStandingsBreakout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dgStandingsBreakoutPivot2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgStandingsBreakoutPivot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents dgStandingsBreakout As System.Windows.Forms.DataGridView
    Friend WithEvents dgStandingsBreakoutPivot As System.Windows.Forms.DataGridView
    Friend WithEvents txtTicker1 As System.Windows.Forms.TextBox
    Friend WithEvents dgStandingsBreakoutPivot2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
