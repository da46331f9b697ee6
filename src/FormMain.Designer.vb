Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.TickersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FibCEDataSet = New Fibonacci.FibCEDataSet
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DecimalPlacesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TSDecimal2 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSDecimal3 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSDecimal4 = New System.Windows.Forms.ToolStripMenuItem
        Me.TSDecimal5 = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyWithMouseClickToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMouseCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMouseNoCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectUserNameTSM = New System.Windows.Forms.ToolStripMenuItem
        Me.NotesMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TSHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.TSInstructions = New System.Windows.Forms.ToolStripMenuItem
        Me.TSAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.UpgradeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FeedbackAndQuestionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DownloadAFreeTrialOfSFBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DownloadAFreeTrialOfSFXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.TSLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripConnectionStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnRecalculate = New System.Windows.Forms.Button
        Me.LabelProj236 = New System.Windows.Forms.Label
        Me.LabelProj382 = New System.Windows.Forms.Label
        Me.LabelProj1236 = New System.Windows.Forms.Label
        Me.LabelProj50 = New System.Windows.Forms.Label
        Me.LabelProj1382 = New System.Windows.Forms.Label
        Me.LabelProj618 = New System.Windows.Forms.Label
        Me.LabelProj150 = New System.Windows.Forms.Label
        Me.LabelProj786 = New System.Windows.Forms.Label
        Me.LabelProj1618 = New System.Windows.Forms.Label
        Me.LabelProj1786 = New System.Windows.Forms.Label
        Me.LabelProj100 = New System.Windows.Forms.Label
        Me.LabelProj200 = New System.Windows.Forms.Label
        Me.btnCalculate = New System.Windows.Forms.Button
        Me.btnCommunicate = New System.Windows.Forms.Button
        Me.TickersBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorModify = New System.Windows.Forms.ToolStripButton
        Me.TSBDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.BindingNavigatorCancel = New System.Windows.Forms.ToolStripButton
        Me.TSBSave = New System.Windows.Forms.ToolStripButton
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.SysSettingsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BTimer = New System.Windows.Forms.Timer(Me.components)
        Me.AdTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TickersTableAdapter = New Fibonacci.FibCEDataSetTableAdapters.TickersTableAdapter
        Me.SysSettingsTableAdapter = New Fibonacci.FibCEDataSetTableAdapters.SysSettingsTableAdapter
        Me.SysSetupBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SysSetupTableAdapter = New Fibonacci.FibCEDataSetTableAdapters.SysSetupTableAdapter
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblReversalPoint = New System.Windows.Forms.Label
        Me.lblProjectedTarget = New System.Windows.Forms.Label
        Me.lblTarget = New System.Windows.Forms.Label
        Me.lblReversal = New System.Windows.Forms.Label
        Me.lblProjTarget = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Surface = New NPlot.Windows.PlotSurface2D
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TickerSymbolTextBox = New System.Windows.Forms.TextBox
        Me.txtEndPrice = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtStartPrice = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lblProj200 = New System.Windows.Forms.Label
        Me.lblProj100 = New System.Windows.Forms.Label
        Me.lblProj1786 = New System.Windows.Forms.Label
        Me.lblProj786 = New System.Windows.Forms.Label
        Me.lblProj1618 = New System.Windows.Forms.Label
        Me.lblProj618 = New System.Windows.Forms.Label
        Me.lblProj150 = New System.Windows.Forms.Label
        Me.lblProj50 = New System.Windows.Forms.Label
        Me.lblProj1382 = New System.Windows.Forms.Label
        Me.lblProj1236 = New System.Windows.Forms.Label
        Me.lblProj382 = New System.Windows.Forms.Label
        Me.lblProj236 = New System.Windows.Forms.Label
        Me.rdioDirectionDown = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.lblActualLabel = New System.Windows.Forms.Label
        Me.txtActual = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbl786 = New System.Windows.Forms.Label
        Me.lbl618 = New System.Windows.Forms.Label
        Me.lbl50 = New System.Windows.Forms.Label
        Me.lbl382 = New System.Windows.Forms.Label
        Me.lbl236 = New System.Windows.Forms.Label
        Me.labelRet786 = New System.Windows.Forms.Label
        Me.LabelRet618 = New System.Windows.Forms.Label
        Me.LabelRet50 = New System.Windows.Forms.Label
        Me.LabelRet382 = New System.Windows.Forms.Label
        Me.labelRet236 = New System.Windows.Forms.Label
        Me.rdioDirectionUp = New System.Windows.Forms.RadioButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Dim TickerSymbolLabel As System.Windows.Forms.Label
        TickerSymbolLabel = New System.Windows.Forms.Label
        CType(Me.TickersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FibCEDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.TickersBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TickersBindingNavigator.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.SysSettingsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysSetupBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TickerSymbolLabel
        '
        TickerSymbolLabel.ForeColor = System.Drawing.Color.SteelBlue
        TickerSymbolLabel.Location = New System.Drawing.Point(9, 30)
        TickerSymbolLabel.Name = "TickerSymbolLabel"
        TickerSymbolLabel.Size = New System.Drawing.Size(48, 15)
        TickerSymbolLabel.TabIndex = 11
        TickerSymbolLabel.Text = "Symbol"
        TickerSymbolLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TickersBindingSource
        '
        Me.TickersBindingSource.DataMember = "Tickers"
        Me.TickersBindingSource.DataSource = Me.FibCEDataSet
        '
        'FibCEDataSet
        '
        Me.FibCEDataSet.DataSetName = "FibCEDataSet"
        Me.FibCEDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.NotesMenuItem, Me.PrintToolStripMenuItem, Me.TSHelp, Me.ExitToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(543, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(230, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DecimalPlacesToolStripMenuItem, Me.CopyWithMouseClickToolStripMenuItem, Me.SelectUserNameTSM})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'DecimalPlacesToolStripMenuItem
        '
        Me.DecimalPlacesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSDecimal2, Me.TSDecimal3, Me.TSDecimal4, Me.TSDecimal5})
        Me.DecimalPlacesToolStripMenuItem.Name = "DecimalPlacesToolStripMenuItem"
        Me.DecimalPlacesToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.DecimalPlacesToolStripMenuItem.Text = "Decimal Places"
        '
        'TSDecimal2
        '
        Me.TSDecimal2.Name = "TSDecimal2"
        Me.TSDecimal2.Size = New System.Drawing.Size(88, 22)
        Me.TSDecimal2.Text = "2"
        '
        'TSDecimal3
        '
        Me.TSDecimal3.Name = "TSDecimal3"
        Me.TSDecimal3.Size = New System.Drawing.Size(88, 22)
        Me.TSDecimal3.Text = "3"
        '
        'TSDecimal4
        '
        Me.TSDecimal4.Name = "TSDecimal4"
        Me.TSDecimal4.Size = New System.Drawing.Size(88, 22)
        Me.TSDecimal4.Text = "4"
        '
        'TSDecimal5
        '
        Me.TSDecimal5.Name = "TSDecimal5"
        Me.TSDecimal5.Size = New System.Drawing.Size(88, 22)
        Me.TSDecimal5.Text = "5"
        '
        'CopyWithMouseClickToolStripMenuItem
        '
        Me.CopyWithMouseClickToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMouseCopy, Me.TSMouseNoCopy})
        Me.CopyWithMouseClickToolStripMenuItem.Name = "CopyWithMouseClickToolStripMenuItem"
        Me.CopyWithMouseClickToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.CopyWithMouseClickToolStripMenuItem.Text = "Right Mouse Click"
        '
        'TSMouseCopy
        '
        Me.TSMouseCopy.Name = "TSMouseCopy"
        Me.TSMouseCopy.Size = New System.Drawing.Size(232, 22)
        Me.TSMouseCopy.Text = "Copies Numeric Values"
        '
        'TSMouseNoCopy
        '
        Me.TSMouseNoCopy.Name = "TSMouseNoCopy"
        Me.TSMouseNoCopy.Size = New System.Drawing.Size(232, 22)
        Me.TSMouseNoCopy.Text = "Does not Copy Numeric Values"
        '
        'SelectUserNameTSM
        '
        Me.SelectUserNameTSM.Name = "SelectUserNameTSM"
        Me.SelectUserNameTSM.Size = New System.Drawing.Size(166, 22)
        Me.SelectUserNameTSM.Text = "User Name"
        '
        'NotesMenuItem
        '
        Me.NotesMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.NotesMenuItem.ForeColor = System.Drawing.Color.SteelBlue
        Me.NotesMenuItem.Name = "NotesMenuItem"
        Me.NotesMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.NotesMenuItem.Text = "Notes"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'TSHelp
        '
        Me.TSHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSInstructions, Me.TSAbout, Me.UpgradeToolStripMenuItem, Me.FeedbackAndQuestionsToolStripMenuItem, Me.DownloadAFreeTrialOfSFBToolStripMenuItem, Me.DownloadAFreeTrialOfSFXToolStripMenuItem})
        Me.TSHelp.Name = "TSHelp"
        Me.TSHelp.Size = New System.Drawing.Size(40, 20)
        Me.TSHelp.Text = "Help"
        '
        'TSInstructions
        '
        Me.TSInstructions.Name = "TSInstructions"
        Me.TSInstructions.Size = New System.Drawing.Size(224, 22)
        Me.TSInstructions.Text = "Instructions"
        '
        'TSAbout
        '
        Me.TSAbout.Name = "TSAbout"
        Me.TSAbout.Size = New System.Drawing.Size(224, 22)
        Me.TSAbout.Text = "About / Add Days"
        '
        'UpgradeToolStripMenuItem
        '
        Me.UpgradeToolStripMenuItem.Name = "UpgradeToolStripMenuItem"
        Me.UpgradeToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.UpgradeToolStripMenuItem.Text = "Upgrade"
        Me.UpgradeToolStripMenuItem.Visible = False
        '
        'FeedbackAndQuestionsToolStripMenuItem
        '
        Me.FeedbackAndQuestionsToolStripMenuItem.Name = "FeedbackAndQuestionsToolStripMenuItem"
        Me.FeedbackAndQuestionsToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.FeedbackAndQuestionsToolStripMenuItem.Text = "Feedback and Questions"
        '
        'DownloadAFreeTrialOfSFBToolStripMenuItem
        '
        Me.DownloadAFreeTrialOfSFBToolStripMenuItem.Name = "DownloadAFreeTrialOfSFBToolStripMenuItem"
        Me.DownloadAFreeTrialOfSFBToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.DownloadAFreeTrialOfSFBToolStripMenuItem.Text = "Download a Free Trial of SFB"
        '
        'DownloadAFreeTrialOfSFXToolStripMenuItem
        '
        Me.DownloadAFreeTrialOfSFXToolStripMenuItem.Name = "DownloadAFreeTrialOfSFXToolStripMenuItem"
        Me.DownloadAFreeTrialOfSFXToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.DownloadAFreeTrialOfSFXToolStripMenuItem.Text = "Download a Free Trial of SFX"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(36, 20)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSLabel1, Me.ToolStripConnectionStatusLabel})
        Me.StatusStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 522)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(793, 24)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.Stretch = False
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TSLabel1
        '
        Me.TSLabel1.Name = "TSLabel1"
        Me.TSLabel1.Size = New System.Drawing.Size(0, 19)
        '
        'ToolStripConnectionStatusLabel
        '
        Me.ToolStripConnectionStatusLabel.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedInner
        Me.ToolStripConnectionStatusLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripConnectionStatusLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripConnectionStatusLabel.ForeColor = System.Drawing.Color.DarkGray
        Me.ToolStripConnectionStatusLabel.Name = "ToolStripConnectionStatusLabel"
        Me.ToolStripConnectionStatusLabel.Size = New System.Drawing.Size(125, 19)
        Me.ToolStripConnectionStatusLabel.Spring = True
        Me.ToolStripConnectionStatusLabel.Tag = "Not connected to SFB"
        Me.ToolStripConnectionStatusLabel.Text = "Not connected to SFB"
        '
        'btnRecalculate
        '
        Me.btnRecalculate.Font = New System.Drawing.Font("Wingdings", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnRecalculate.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.btnRecalculate.Location = New System.Drawing.Point(98, 34)
        Me.btnRecalculate.Name = "btnRecalculate"
        Me.btnRecalculate.Size = New System.Drawing.Size(28, 22)
        Me.btnRecalculate.TabIndex = 16
        Me.btnRecalculate.TabStop = False
        Me.btnRecalculate.Text = "o"
        Me.ToolTip1.SetToolTip(Me.btnRecalculate, "Recalculate")
        Me.btnRecalculate.UseVisualStyleBackColor = True
        '
        'LabelProj236
        '
        Me.LabelProj236.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelProj236.Location = New System.Drawing.Point(2, 34)
        Me.LabelProj236.Name = "LabelProj236"
        Me.LabelProj236.Size = New System.Drawing.Size(60, 18)
        Me.LabelProj236.TabIndex = 6
        Me.LabelProj236.Text = "23.6%"
        Me.LabelProj236.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LabelProj236, "Fibonacci Retracements")
        '
        'LabelProj382
        '
        Me.LabelProj382.BackColor = System.Drawing.Color.Transparent
        Me.LabelProj382.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelProj382.Location = New System.Drawing.Point(2, 60)
        Me.LabelProj382.Name = "LabelProj382"
        Me.LabelProj382.Size = New System.Drawing.Size(60, 18)
        Me.LabelProj382.TabIndex = 7
        Me.LabelProj382.Text = "38.2%"
        Me.LabelProj382.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LabelProj382, "Fibonacci Retracements")
        '
        'LabelProj1236
        '
        Me.LabelProj1236.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelProj1236.Location = New System.Drawing.Point(2, 190)
        Me.LabelProj1236.Name = "LabelProj1236"
        Me.LabelProj1236.Size = New System.Drawing.Size(60, 18)
        Me.LabelProj1236.TabIndex = 6
        Me.LabelProj1236.Text = "123.6%"
        Me.LabelProj1236.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LabelProj1236, "Fibonacci Retracements")
        '
        'LabelProj50
        '
        Me.LabelProj50.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelProj50.Location = New System.Drawing.Point(2, 86)
        Me.LabelProj50.Name = "LabelProj50"
        Me.LabelProj50.Size = New System.Drawing.Size(60, 18)
        Me.LabelProj50.TabIndex = 8
        Me.LabelProj50.Text = "50%"
        Me.LabelProj50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LabelProj50, "Fibonacci Retracements")
        '
        'LabelProj1382
        '
        Me.LabelProj1382.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelProj1382.Location = New System.Drawing.Point(2, 216)
        Me.LabelProj1382.Name = "LabelProj1382"
        Me.LabelProj1382.Size = New System.Drawing.Size(60, 18)
        Me.LabelProj1382.TabIndex = 7
        Me.LabelProj1382.Text = "138.2%"
        Me.LabelProj1382.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LabelProj1382, "Fibonacci Retracements")
        '
        'LabelProj618
        '
        Me.LabelProj618.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelProj618.Location = New System.Drawing.Point(2, 112)
        Me.LabelProj618.Name = "LabelProj618"
        Me.LabelProj618.Size = New System.Drawing.Size(60, 18)
        Me.LabelProj618.TabIndex = 9
        Me.LabelProj618.Text = "61.8%"
        Me.LabelProj618.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LabelProj618, "Fibonacci Retracements")
        '
        'LabelProj150
        '
        Me.LabelProj150.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelProj150.Location = New System.Drawing.Point(2, 242)
        Me.LabelProj150.Name = "LabelProj150"
        Me.LabelProj150.Size = New System.Drawing.Size(60, 18)
        Me.LabelProj150.TabIndex = 8
        Me.LabelProj150.Text = "150%"
        Me.LabelProj150.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LabelProj150, "Fibonacci Retracements")
        '
        'LabelProj786
        '
        Me.LabelProj786.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelProj786.Location = New System.Drawing.Point(2, 138)
        Me.LabelProj786.Name = "LabelProj786"
        Me.LabelProj786.Size = New System.Drawing.Size(60, 18)
        Me.LabelProj786.TabIndex = 10
        Me.LabelProj786.Text = "78.6%"
        Me.LabelProj786.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LabelProj786, "Fibonacci Retracements")
        '
        'LabelProj1618
        '
        Me.LabelProj1618.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelProj1618.Location = New System.Drawing.Point(2, 268)
        Me.LabelProj1618.Name = "LabelProj1618"
        Me.LabelProj1618.Size = New System.Drawing.Size(60, 18)
        Me.LabelProj1618.TabIndex = 9
        Me.LabelProj1618.Text = "161.8%"
        Me.LabelProj1618.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LabelProj1618, "Fibonacci Retracements")
        '
        'LabelProj1786
        '
        Me.LabelProj1786.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelProj1786.Location = New System.Drawing.Point(2, 294)
        Me.LabelProj1786.Name = "LabelProj1786"
        Me.LabelProj1786.Size = New System.Drawing.Size(60, 18)
        Me.LabelProj1786.TabIndex = 10
        Me.LabelProj1786.Text = "178.6%"
        Me.LabelProj1786.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LabelProj1786, "Fibonacci Retracements")
        '
        'LabelProj100
        '
        Me.LabelProj100.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelProj100.Location = New System.Drawing.Point(2, 164)
        Me.LabelProj100.Name = "LabelProj100"
        Me.LabelProj100.Size = New System.Drawing.Size(60, 18)
        Me.LabelProj100.TabIndex = 16
        Me.LabelProj100.Text = "100%"
        Me.LabelProj100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LabelProj100, "Fibonacci Retracements")
        '
        'LabelProj200
        '
        Me.LabelProj200.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelProj200.Location = New System.Drawing.Point(2, 320)
        Me.LabelProj200.Name = "LabelProj200"
        Me.LabelProj200.Size = New System.Drawing.Size(60, 18)
        Me.LabelProj200.TabIndex = 16
        Me.LabelProj200.Text = "200%"
        Me.LabelProj200.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.LabelProj200, "Fibonacci Retracements")
        '
        'btnCalculate
        '
        Me.btnCalculate.Font = New System.Drawing.Font("Wingdings", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnCalculate.ForeColor = System.Drawing.Color.MediumTurquoise
        Me.btnCalculate.Location = New System.Drawing.Point(71, 108)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(28, 22)
        Me.btnCalculate.TabIndex = 4
        Me.btnCalculate.TabStop = False
        Me.btnCalculate.Text = "o"
        Me.ToolTip1.SetToolTip(Me.btnCalculate, "Calculate")
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'btnCommunicate
        '
        Me.btnCommunicate.Font = New System.Drawing.Font("Wingdings", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnCommunicate.ForeColor = System.Drawing.Color.DeepPink
        Me.btnCommunicate.Location = New System.Drawing.Point(100, 108)
        Me.btnCommunicate.Name = "btnCommunicate"
        Me.btnCommunicate.Size = New System.Drawing.Size(28, 22)
        Me.btnCommunicate.TabIndex = 12
        Me.btnCommunicate.TabStop = False
        Me.btnCommunicate.Text = "o"
        Me.ToolTip1.SetToolTip(Me.btnCommunicate, "Tweak SFX trendline")
        Me.btnCommunicate.UseVisualStyleBackColor = True
        Me.btnCommunicate.Visible = False
        '
        'TickersBindingNavigator
        '
        Me.TickersBindingNavigator.AddNewItem = Nothing
        Me.TickersBindingNavigator.BindingSource = Me.TickersBindingSource
        Me.TickersBindingNavigator.CountItem = Nothing
        Me.TickersBindingNavigator.DeleteItem = Nothing
        Me.TickersBindingNavigator.Dock = System.Windows.Forms.DockStyle.None
        Me.TickersBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorAddNewItem, Me.BindingNavigatorModify, Me.TSBDeleteItem})
        Me.TickersBindingNavigator.Location = New System.Drawing.Point(3, 0)
        Me.TickersBindingNavigator.MoveFirstItem = Nothing
        Me.TickersBindingNavigator.MoveLastItem = Nothing
        Me.TickersBindingNavigator.MoveNextItem = Nothing
        Me.TickersBindingNavigator.MovePreviousItem = Nothing
        Me.TickersBindingNavigator.Name = "TickersBindingNavigator"
        Me.TickersBindingNavigator.PositionItem = Nothing
        Me.TickersBindingNavigator.Size = New System.Drawing.Size(210, 25)
        Me.TickersBindingNavigator.TabIndex = 6
        Me.TickersBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(82, 22)
        Me.BindingNavigatorAddNewItem.Text = "New Ticker"
        '
        'BindingNavigatorModify
        '
        Me.BindingNavigatorModify.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BindingNavigatorModify.Image = CType(resources.GetObject("BindingNavigatorModify.Image"), System.Drawing.Image)
        Me.BindingNavigatorModify.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BindingNavigatorModify.Name = "BindingNavigatorModify"
        Me.BindingNavigatorModify.Size = New System.Drawing.Size(59, 22)
        Me.BindingNavigatorModify.Text = "Modify"
        '
        'TSBDeleteItem
        '
        Me.TSBDeleteItem.Enabled = False
        Me.TSBDeleteItem.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBDeleteItem.Image = CType(resources.GetObject("TSBDeleteItem.Image"), System.Drawing.Image)
        Me.TSBDeleteItem.Name = "TSBDeleteItem"
        Me.TSBDeleteItem.RightToLeftAutoMirrorImage = True
        Me.TSBDeleteItem.Size = New System.Drawing.Size(57, 22)
        Me.TSBDeleteItem.Text = "Delete"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.DataSource = Me.TickersBindingSource
        Me.ComboBox1.DisplayMember = "TickerSymbol"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(336, 0)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(206, 24)
        Me.ComboBox1.TabIndex = 7
        Me.ComboBox1.TabStop = False
        Me.ComboBox1.ValueMember = "ID"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Enabled = False
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorCancel, Me.TSBSave})
        Me.ToolStrip1.Location = New System.Drawing.Point(213, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(124, 25)
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BindingNavigatorCancel
        '
        Me.BindingNavigatorCancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BindingNavigatorCancel.Image = CType(resources.GetObject("BindingNavigatorCancel.Image"), System.Drawing.Image)
        Me.BindingNavigatorCancel.ImageTransparentColor = System.Drawing.Color.White
        Me.BindingNavigatorCancel.Name = "BindingNavigatorCancel"
        Me.BindingNavigatorCancel.Size = New System.Drawing.Size(60, 22)
        Me.BindingNavigatorCancel.Text = "Cancel"
        '
        'TSBSave
        '
        Me.TSBSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSBSave.Image = CType(resources.GetObject("TSBSave.Image"), System.Drawing.Image)
        Me.TSBSave.Name = "TSBSave"
        Me.TSBSave.Size = New System.Drawing.Size(52, 22)
        Me.TSBSave.Text = "Save"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'SysSettingsBindingSource
        '
        Me.SysSettingsBindingSource.DataMember = "SysSettings"
        Me.SysSettingsBindingSource.DataSource = Me.FibCEDataSet
        '
        'BTimer
        '
        Me.BTimer.Interval = 1000
        '
        'AdTimer
        '
        Me.AdTimer.Interval = 30000
        '
        'TickersTableAdapter
        '
        Me.TickersTableAdapter.ClearBeforeFill = True
        '
        'SysSettingsTableAdapter
        '
        Me.SysSettingsTableAdapter.ClearBeforeFill = True
        '
        'SysSetupBindingSource
        '
        Me.SysSetupBindingSource.AllowNew = True
        Me.SysSetupBindingSource.DataMember = "SysSetup"
        Me.SysSetupBindingSource.DataSource = Me.FibCEDataSet
        '
        'SysSetupTableAdapter
        '
        Me.SysSetupTableAdapter.ClearBeforeFill = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.WebBrowser1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(782, 469)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Belvirio Software"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(782, 468)
        Me.WebBrowser1.TabIndex = 7
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.rdioDirectionDown)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.rdioDirectionUp)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(782, 469)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Fib Timer"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.lblReversalPoint)
        Me.Panel2.Controls.Add(Me.lblProjectedTarget)
        Me.Panel2.Controls.Add(Me.lblTarget)
        Me.Panel2.Controls.Add(Me.lblReversal)
        Me.Panel2.Controls.Add(Me.lblProjTarget)
        Me.Panel2.Location = New System.Drawing.Point(164, 386)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(454, 82)
        Me.Panel2.TabIndex = 24
        Me.Panel2.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(74, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(198, 16)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Most probable near term target >"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblReversalPoint
        '
        Me.lblReversalPoint.BackColor = System.Drawing.Color.Transparent
        Me.lblReversalPoint.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReversalPoint.ForeColor = System.Drawing.Color.Black
        Me.lblReversalPoint.Location = New System.Drawing.Point(74, 31)
        Me.lblReversalPoint.Name = "lblReversalPoint"
        Me.lblReversalPoint.Size = New System.Drawing.Size(198, 16)
        Me.lblReversalPoint.TabIndex = 17
        Me.lblReversalPoint.Text = "Possible trend reversal below >"
        Me.lblReversalPoint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProjectedTarget
        '
        Me.lblProjectedTarget.BackColor = System.Drawing.Color.Transparent
        Me.lblProjectedTarget.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectedTarget.ForeColor = System.Drawing.Color.Black
        Me.lblProjectedTarget.Location = New System.Drawing.Point(286, 53)
        Me.lblProjectedTarget.Name = "lblProjectedTarget"
        Me.lblProjectedTarget.Size = New System.Drawing.Size(72, 23)
        Me.lblProjectedTarget.TabIndex = 21
        Me.lblProjectedTarget.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTarget
        '
        Me.lblTarget.BackColor = System.Drawing.Color.Transparent
        Me.lblTarget.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTarget.ForeColor = System.Drawing.Color.Black
        Me.lblTarget.Location = New System.Drawing.Point(286, 3)
        Me.lblTarget.Name = "lblTarget"
        Me.lblTarget.Size = New System.Drawing.Size(72, 23)
        Me.lblTarget.TabIndex = 18
        Me.lblTarget.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReversal
        '
        Me.lblReversal.BackColor = System.Drawing.Color.Transparent
        Me.lblReversal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReversal.ForeColor = System.Drawing.Color.Black
        Me.lblReversal.Location = New System.Drawing.Point(286, 28)
        Me.lblReversal.Name = "lblReversal"
        Me.lblReversal.Size = New System.Drawing.Size(72, 23)
        Me.lblReversal.TabIndex = 19
        Me.lblReversal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProjTarget
        '
        Me.lblProjTarget.BackColor = System.Drawing.Color.Transparent
        Me.lblProjTarget.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjTarget.ForeColor = System.Drawing.Color.Black
        Me.lblProjTarget.Location = New System.Drawing.Point(74, 57)
        Me.lblProjTarget.Name = "lblProjTarget"
        Me.lblProjTarget.Size = New System.Drawing.Size(198, 16)
        Me.lblProjTarget.TabIndex = 20
        Me.lblProjTarget.Text = "Projected target >"
        Me.lblProjTarget.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Surface)
        Me.Panel1.Location = New System.Drawing.Point(164, 34)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(453, 352)
        Me.Panel1.TabIndex = 22
        '
        'Surface
        '
        Me.Surface.AutoScaleAutoGeneratedAxes = False
        Me.Surface.AutoScaleTitle = False
        Me.Surface.BackColor = System.Drawing.Color.White
        Me.Surface.DateTimeToolTip = False
        Me.Surface.Font = New System.Drawing.Font("Eurostile", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Surface.ForeColor = System.Drawing.Color.Navy
        Me.Surface.Legend = Nothing
        Me.Surface.LegendZOrder = -1
        Me.Surface.Location = New System.Drawing.Point(6, 8)
        Me.Surface.Name = "Surface"
        Me.Surface.RightMenu = Nothing
        Me.Surface.ShowCoordinates = False
        Me.Surface.Size = New System.Drawing.Size(442, 336)
        Me.Surface.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        Me.Surface.TabIndex = 0
        Me.Surface.Text = "PlotSurface2D1"
        Me.Surface.Title = ""
        Me.Surface.TitleFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Surface.XAxis1 = Nothing
        Me.Surface.XAxis2 = Nothing
        Me.Surface.YAxis1 = Nothing
        Me.Surface.YAxis2 = Nothing
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnCommunicate)
        Me.GroupBox2.Controls.Add(TickerSymbolLabel)
        Me.GroupBox2.Controls.Add(Me.btnCalculate)
        Me.GroupBox2.Controls.Add(Me.TickerSymbolTextBox)
        Me.GroupBox2.Controls.Add(Me.txtEndPrice)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtStartPrice)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(144, 140)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Current Ticker"
        '
        'TickerSymbolTextBox
        '
        Me.TickerSymbolTextBox.BackColor = System.Drawing.Color.White
        Me.TickerSymbolTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TickersBindingSource, "TickerSymbol", True))
        Me.TickerSymbolTextBox.Enabled = False
        Me.TickerSymbolTextBox.Location = New System.Drawing.Point(62, 27)
        Me.TickerSymbolTextBox.Name = "TickerSymbolTextBox"
        Me.TickerSymbolTextBox.Size = New System.Drawing.Size(72, 21)
        Me.TickerSymbolTextBox.TabIndex = 0
        '
        'txtEndPrice
        '
        Me.txtEndPrice.BackColor = System.Drawing.Color.White
        Me.txtEndPrice.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TickersBindingSource, "EndPrice", True))
        Me.txtEndPrice.Enabled = False
        Me.txtEndPrice.Location = New System.Drawing.Point(62, 77)
        Me.txtEndPrice.Name = "txtEndPrice"
        Me.txtEndPrice.Size = New System.Drawing.Size(72, 21)
        Me.txtEndPrice.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(9, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "End"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStartPrice
        '
        Me.txtStartPrice.BackColor = System.Drawing.Color.White
        Me.txtStartPrice.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TickersBindingSource, "StartPrice", True))
        Me.txtStartPrice.Enabled = False
        Me.txtStartPrice.Location = New System.Drawing.Point(62, 52)
        Me.txtStartPrice.Name = "txtStartPrice"
        Me.txtStartPrice.Size = New System.Drawing.Size(72, 21)
        Me.txtStartPrice.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(9, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Start"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblProj200)
        Me.GroupBox5.Controls.Add(Me.lblProj100)
        Me.GroupBox5.Controls.Add(Me.LabelProj200)
        Me.GroupBox5.Controls.Add(Me.LabelProj100)
        Me.GroupBox5.Controls.Add(Me.lblProj1786)
        Me.GroupBox5.Controls.Add(Me.lblProj786)
        Me.GroupBox5.Controls.Add(Me.lblProj1618)
        Me.GroupBox5.Controls.Add(Me.lblProj618)
        Me.GroupBox5.Controls.Add(Me.lblProj150)
        Me.GroupBox5.Controls.Add(Me.lblProj50)
        Me.GroupBox5.Controls.Add(Me.lblProj1382)
        Me.GroupBox5.Controls.Add(Me.lblProj1236)
        Me.GroupBox5.Controls.Add(Me.lblProj382)
        Me.GroupBox5.Controls.Add(Me.LabelProj1786)
        Me.GroupBox5.Controls.Add(Me.lblProj236)
        Me.GroupBox5.Controls.Add(Me.LabelProj1618)
        Me.GroupBox5.Controls.Add(Me.LabelProj786)
        Me.GroupBox5.Controls.Add(Me.LabelProj150)
        Me.GroupBox5.Controls.Add(Me.LabelProj618)
        Me.GroupBox5.Controls.Add(Me.LabelProj1382)
        Me.GroupBox5.Controls.Add(Me.LabelProj50)
        Me.GroupBox5.Controls.Add(Me.LabelProj1236)
        Me.GroupBox5.Controls.Add(Me.LabelProj382)
        Me.GroupBox5.Controls.Add(Me.LabelProj236)
        Me.GroupBox5.Location = New System.Drawing.Point(628, 28)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(144, 356)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Projections"
        '
        'lblProj200
        '
        Me.lblProj200.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProj200.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProj200.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblProj200.ForeColor = System.Drawing.Color.Navy
        Me.lblProj200.Location = New System.Drawing.Point(62, 316)
        Me.lblProj200.Name = "lblProj200"
        Me.lblProj200.Size = New System.Drawing.Size(72, 23)
        Me.lblProj200.TabIndex = 17
        Me.lblProj200.Tag = "2"
        Me.lblProj200.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProj100
        '
        Me.lblProj100.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProj100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProj100.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblProj100.ForeColor = System.Drawing.Color.Navy
        Me.lblProj100.Location = New System.Drawing.Point(62, 160)
        Me.lblProj100.Name = "lblProj100"
        Me.lblProj100.Size = New System.Drawing.Size(72, 23)
        Me.lblProj100.TabIndex = 17
        Me.lblProj100.Tag = "1"
        Me.lblProj100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProj1786
        '
        Me.lblProj1786.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProj1786.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProj1786.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblProj1786.ForeColor = System.Drawing.Color.Navy
        Me.lblProj1786.Location = New System.Drawing.Point(62, 290)
        Me.lblProj1786.Name = "lblProj1786"
        Me.lblProj1786.Size = New System.Drawing.Size(72, 23)
        Me.lblProj1786.TabIndex = 15
        Me.lblProj1786.Tag = "1.786"
        Me.lblProj1786.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProj786
        '
        Me.lblProj786.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProj786.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProj786.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblProj786.ForeColor = System.Drawing.Color.Navy
        Me.lblProj786.Location = New System.Drawing.Point(62, 134)
        Me.lblProj786.Name = "lblProj786"
        Me.lblProj786.Size = New System.Drawing.Size(72, 23)
        Me.lblProj786.TabIndex = 15
        Me.lblProj786.Tag = ".786"
        Me.lblProj786.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProj1618
        '
        Me.lblProj1618.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProj1618.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProj1618.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblProj1618.ForeColor = System.Drawing.Color.Navy
        Me.lblProj1618.Location = New System.Drawing.Point(62, 264)
        Me.lblProj1618.Name = "lblProj1618"
        Me.lblProj1618.Size = New System.Drawing.Size(72, 23)
        Me.lblProj1618.TabIndex = 14
        Me.lblProj1618.Tag = "1.618"
        Me.lblProj1618.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProj618
        '
        Me.lblProj618.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProj618.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProj618.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblProj618.ForeColor = System.Drawing.Color.Navy
        Me.lblProj618.Location = New System.Drawing.Point(62, 108)
        Me.lblProj618.Name = "lblProj618"
        Me.lblProj618.Size = New System.Drawing.Size(72, 23)
        Me.lblProj618.TabIndex = 14
        Me.lblProj618.Tag = ".618"
        Me.lblProj618.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProj150
        '
        Me.lblProj150.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProj150.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProj150.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblProj150.ForeColor = System.Drawing.Color.Navy
        Me.lblProj150.Location = New System.Drawing.Point(62, 238)
        Me.lblProj150.Name = "lblProj150"
        Me.lblProj150.Size = New System.Drawing.Size(72, 23)
        Me.lblProj150.TabIndex = 13
        Me.lblProj150.Tag = "1.5"
        Me.lblProj150.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProj50
        '
        Me.lblProj50.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProj50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProj50.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblProj50.ForeColor = System.Drawing.Color.Navy
        Me.lblProj50.Location = New System.Drawing.Point(62, 82)
        Me.lblProj50.Name = "lblProj50"
        Me.lblProj50.Size = New System.Drawing.Size(72, 23)
        Me.lblProj50.TabIndex = 13
        Me.lblProj50.Tag = ".5"
        Me.lblProj50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProj1382
        '
        Me.lblProj1382.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProj1382.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProj1382.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblProj1382.ForeColor = System.Drawing.Color.Navy
        Me.lblProj1382.Location = New System.Drawing.Point(62, 212)
        Me.lblProj1382.Name = "lblProj1382"
        Me.lblProj1382.Size = New System.Drawing.Size(72, 23)
        Me.lblProj1382.TabIndex = 12
        Me.lblProj1382.Tag = "1.382"
        Me.lblProj1382.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProj1236
        '
        Me.lblProj1236.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProj1236.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProj1236.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblProj1236.ForeColor = System.Drawing.Color.Navy
        Me.lblProj1236.Location = New System.Drawing.Point(62, 186)
        Me.lblProj1236.Name = "lblProj1236"
        Me.lblProj1236.Size = New System.Drawing.Size(72, 23)
        Me.lblProj1236.TabIndex = 11
        Me.lblProj1236.Tag = "1.236"
        Me.lblProj1236.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProj382
        '
        Me.lblProj382.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProj382.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProj382.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblProj382.ForeColor = System.Drawing.Color.Navy
        Me.lblProj382.Location = New System.Drawing.Point(62, 56)
        Me.lblProj382.Name = "lblProj382"
        Me.lblProj382.Size = New System.Drawing.Size(72, 23)
        Me.lblProj382.TabIndex = 12
        Me.lblProj382.Tag = ".382"
        Me.lblProj382.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProj236
        '
        Me.lblProj236.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblProj236.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProj236.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblProj236.ForeColor = System.Drawing.Color.Navy
        Me.lblProj236.Location = New System.Drawing.Point(62, 30)
        Me.lblProj236.Name = "lblProj236"
        Me.lblProj236.Size = New System.Drawing.Size(72, 23)
        Me.lblProj236.TabIndex = 11
        Me.lblProj236.Tag = ".236"
        Me.lblProj236.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdioDirectionDown
        '
        Me.rdioDirectionDown.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdioDirectionDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.rdioDirectionDown.Image = CType(resources.GetObject("rdioDirectionDown.Image"), System.Drawing.Image)
        Me.rdioDirectionDown.Location = New System.Drawing.Point(656, 10)
        Me.rdioDirectionDown.Name = "rdioDirectionDown"
        Me.rdioDirectionDown.Size = New System.Drawing.Size(26, 17)
        Me.rdioDirectionDown.TabIndex = 18
        Me.rdioDirectionDown.UseVisualStyleBackColor = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lblActualLabel)
        Me.GroupBox7.Controls.Add(Me.btnRecalculate)
        Me.GroupBox7.Controls.Add(Me.txtActual)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 346)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(144, 64)
        Me.GroupBox7.TabIndex = 9
        Me.GroupBox7.TabStop = False
        '
        'lblActualLabel
        '
        Me.lblActualLabel.BackColor = System.Drawing.Color.Transparent
        Me.lblActualLabel.Location = New System.Drawing.Point(9, 13)
        Me.lblActualLabel.Name = "lblActualLabel"
        Me.lblActualLabel.Size = New System.Drawing.Size(124, 16)
        Me.lblActualLabel.TabIndex = 12
        Me.lblActualLabel.Text = "Actual reversal point:"
        Me.lblActualLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtActual
        '
        Me.txtActual.BackColor = System.Drawing.Color.White
        Me.txtActual.Enabled = False
        Me.txtActual.Location = New System.Drawing.Point(22, 34)
        Me.txtActual.Name = "txtActual"
        Me.txtActual.Size = New System.Drawing.Size(72, 21)
        Me.txtActual.TabIndex = 3
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbl786)
        Me.GroupBox4.Controls.Add(Me.lbl618)
        Me.GroupBox4.Controls.Add(Me.lbl50)
        Me.GroupBox4.Controls.Add(Me.lbl382)
        Me.GroupBox4.Controls.Add(Me.lbl236)
        Me.GroupBox4.Controls.Add(Me.labelRet786)
        Me.GroupBox4.Controls.Add(Me.LabelRet618)
        Me.GroupBox4.Controls.Add(Me.LabelRet50)
        Me.GroupBox4.Controls.Add(Me.LabelRet382)
        Me.GroupBox4.Controls.Add(Me.labelRet236)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 175)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(144, 167)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Retracements"
        '
        'lbl786
        '
        Me.lbl786.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl786.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl786.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl786.ForeColor = System.Drawing.Color.Navy
        Me.lbl786.Location = New System.Drawing.Point(56, 129)
        Me.lbl786.Name = "lbl786"
        Me.lbl786.Size = New System.Drawing.Size(72, 23)
        Me.lbl786.TabIndex = 15
        Me.lbl786.Tag = ".786"
        Me.lbl786.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl618
        '
        Me.lbl618.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl618.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl618.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl618.ForeColor = System.Drawing.Color.Navy
        Me.lbl618.Location = New System.Drawing.Point(56, 103)
        Me.lbl618.Name = "lbl618"
        Me.lbl618.Size = New System.Drawing.Size(72, 23)
        Me.lbl618.TabIndex = 14
        Me.lbl618.Tag = ".618"
        Me.lbl618.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl50
        '
        Me.lbl50.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl50.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl50.ForeColor = System.Drawing.Color.Navy
        Me.lbl50.Location = New System.Drawing.Point(56, 77)
        Me.lbl50.Name = "lbl50"
        Me.lbl50.Size = New System.Drawing.Size(72, 23)
        Me.lbl50.TabIndex = 13
        Me.lbl50.Tag = ".5"
        Me.lbl50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl382
        '
        Me.lbl382.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl382.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl382.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl382.ForeColor = System.Drawing.Color.Navy
        Me.lbl382.Location = New System.Drawing.Point(56, 51)
        Me.lbl382.Name = "lbl382"
        Me.lbl382.Size = New System.Drawing.Size(72, 23)
        Me.lbl382.TabIndex = 12
        Me.lbl382.Tag = ".382"
        Me.lbl382.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl236
        '
        Me.lbl236.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl236.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl236.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl236.ForeColor = System.Drawing.Color.Navy
        Me.lbl236.Location = New System.Drawing.Point(56, 25)
        Me.lbl236.Name = "lbl236"
        Me.lbl236.Size = New System.Drawing.Size(72, 23)
        Me.lbl236.TabIndex = 11
        Me.lbl236.Tag = ".236"
        Me.lbl236.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labelRet786
        '
        Me.labelRet786.ForeColor = System.Drawing.Color.DodgerBlue
        Me.labelRet786.Location = New System.Drawing.Point(5, 133)
        Me.labelRet786.Name = "labelRet786"
        Me.labelRet786.Size = New System.Drawing.Size(51, 18)
        Me.labelRet786.TabIndex = 10
        Me.labelRet786.Text = "78.6%"
        Me.labelRet786.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelRet618
        '
        Me.LabelRet618.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelRet618.Location = New System.Drawing.Point(5, 107)
        Me.LabelRet618.Name = "LabelRet618"
        Me.LabelRet618.Size = New System.Drawing.Size(51, 18)
        Me.LabelRet618.TabIndex = 9
        Me.LabelRet618.Text = "61.8%"
        Me.LabelRet618.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelRet50
        '
        Me.LabelRet50.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelRet50.Location = New System.Drawing.Point(5, 81)
        Me.LabelRet50.Name = "LabelRet50"
        Me.LabelRet50.Size = New System.Drawing.Size(51, 18)
        Me.LabelRet50.TabIndex = 8
        Me.LabelRet50.Text = "50%"
        Me.LabelRet50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelRet382
        '
        Me.LabelRet382.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelRet382.Location = New System.Drawing.Point(5, 55)
        Me.LabelRet382.Name = "LabelRet382"
        Me.LabelRet382.Size = New System.Drawing.Size(51, 18)
        Me.LabelRet382.TabIndex = 7
        Me.LabelRet382.Text = "38.2%"
        Me.LabelRet382.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labelRet236
        '
        Me.labelRet236.ForeColor = System.Drawing.Color.DodgerBlue
        Me.labelRet236.Location = New System.Drawing.Point(5, 29)
        Me.labelRet236.Name = "labelRet236"
        Me.labelRet236.Size = New System.Drawing.Size(51, 18)
        Me.labelRet236.TabIndex = 6
        Me.labelRet236.Text = "23.6%"
        Me.labelRet236.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdioDirectionUp
        '
        Me.rdioDirectionUp.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdioDirectionUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.rdioDirectionUp.FlatAppearance.CheckedBackColor = System.Drawing.Color.GreenYellow
        Me.rdioDirectionUp.Image = CType(resources.GetObject("rdioDirectionUp.Image"), System.Drawing.Image)
        Me.rdioDirectionUp.Location = New System.Drawing.Point(628, 10)
        Me.rdioDirectionUp.Name = "rdioDirectionUp"
        Me.rdioDirectionUp.Size = New System.Drawing.Size(26, 17)
        Me.rdioDirectionUp.TabIndex = 17
        Me.rdioDirectionUp.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(4, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(790, 497)
        Me.TabControl1.TabIndex = 20
        '
        'FormMain
        '
        Me.AcceptButton = Me.btnCalculate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(793, 546)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.TickersBindingNavigator)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Belvirio Fibonacci Market Timer 3.0"
        CType(Me.TickersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FibCEDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.TickersBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TickersBindingNavigator.ResumeLayout(False)
        Me.TickersBindingNavigator.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.SysSettingsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysSetupBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
