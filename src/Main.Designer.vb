<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ScheduleButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BackupButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RestoreButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonBorderEdge1 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge()
        Me.KryptonPanel3 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLinkLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.BackupPanel = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBox1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.KryptonRadioButton2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.WorkingPanel = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.SchedulePanel = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KryptonButton8 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.backloc = New System.Windows.Forms.TextBox()
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.OneTimePanel = New System.Windows.Forms.TableLayoutPanel()
        Me.monthlypick = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.KryptonLabel15 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.weeklypick = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonDateTimePicker2 = New ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker()
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonDateTimePicker1 = New ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.KryptonRadioButton7 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton6 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton5 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton4 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton3 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.RestorePanel = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KryptonButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Office2010BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Office2010BlackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Office2010SilverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Office2007BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Office2007BlackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Office2007SilverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SparkleOrangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SparklePurpleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SparkleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Office2003ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfessionalSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel3.SuspendLayout()
        CType(Me.BackupPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackupPanel.Panel.SuspendLayout()
        Me.BackupPanel.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.WorkingPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WorkingPanel.Panel.SuspendLayout()
        Me.WorkingPanel.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.SchedulePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SchedulePanel.Panel.SuspendLayout()
        Me.SchedulePanel.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.OneTimePanel.SuspendLayout()
        CType(Me.weeklypick, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.RestorePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RestorePanel.Panel.SuspendLayout()
        Me.RestorePanel.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.ScheduleButton, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BackupButton, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.RestoreButton, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonButton1, 3, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 61)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(605, 37)
        Me.TableLayoutPanel1.TabIndex = 17
        '
        'ScheduleButton
        '
        Me.ScheduleButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ScheduleButton.AutoSize = True
        Me.ScheduleButton.Location = New System.Drawing.Point(397, 3)
        Me.ScheduleButton.Name = "ScheduleButton"
        Me.ScheduleButton.Size = New System.Drawing.Size(163, 31)
        Me.ScheduleButton.TabIndex = 8
        Me.ScheduleButton.Values.Image = CType(resources.GetObject("ScheduleButton.Values.Image"), System.Drawing.Image)
        Me.ScheduleButton.Values.Text = "Schedule Backup"
        '
        'BackupButton
        '
        Me.BackupButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackupButton.AutoSize = True
        Me.BackupButton.Checked = True
        Me.BackupButton.Location = New System.Drawing.Point(3, 3)
        Me.BackupButton.Name = "BackupButton"
        Me.BackupButton.Size = New System.Drawing.Size(191, 31)
        Me.BackupButton.TabIndex = 6
        Me.BackupButton.Values.Image = CType(resources.GetObject("BackupButton.Values.Image"), System.Drawing.Image)
        Me.BackupButton.Values.Text = "Backup Registry"
        '
        'RestoreButton
        '
        Me.RestoreButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RestoreButton.AutoSize = True
        Me.RestoreButton.Location = New System.Drawing.Point(200, 3)
        Me.RestoreButton.Name = "RestoreButton"
        Me.RestoreButton.Size = New System.Drawing.Size(191, 31)
        Me.RestoreButton.TabIndex = 7
        Me.RestoreButton.Values.Image = CType(resources.GetObject("RestoreButton.Values.Image"), System.Drawing.Image)
        Me.RestoreButton.Values.Text = " Restore Registry"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton1.Location = New System.Drawing.Point(566, 3)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(35, 31)
        Me.KryptonButton1.TabIndex = 9
        Me.KryptonButton1.Values.Image = CType(resources.GetObject("KryptonButton1.Values.Image"), System.Drawing.Image)
        Me.KryptonButton1.Values.Text = ""
        '
        'KryptonBorderEdge1
        '
        Me.KryptonBorderEdge1.AutoSize = False
        Me.KryptonBorderEdge1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.KryptonBorderEdge1.Location = New System.Drawing.Point(0, 59)
        Me.KryptonBorderEdge1.Name = "KryptonBorderEdge1"
        Me.KryptonBorderEdge1.Size = New System.Drawing.Size(616, 1)
        Me.KryptonBorderEdge1.Text = "KryptonBorderEdge1"
        '
        'KryptonPanel3
        '
        Me.KryptonPanel3.Controls.Add(Me.KryptonLinkLabel1)
        Me.KryptonPanel3.Controls.Add(Me.KryptonBorderEdge1)
        Me.KryptonPanel3.Controls.Add(Me.KryptonLabel2)
        Me.KryptonPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel3.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel3.Name = "KryptonPanel3"
        Me.KryptonPanel3.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundList
        Me.KryptonPanel3.Size = New System.Drawing.Size(616, 60)
        Me.KryptonPanel3.TabIndex = 16
        '
        'KryptonLinkLabel1
        '
        Me.KryptonLinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonLinkLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicControl
        Me.KryptonLinkLabel1.Location = New System.Drawing.Point(509, 14)
        Me.KryptonLinkLabel1.Name = "KryptonLinkLabel1"
        Me.KryptonLinkLabel1.Size = New System.Drawing.Size(77, 34)
        Me.KryptonLinkLabel1.TabIndex = 2
        Me.KryptonLinkLabel1.Values.Image = CType(resources.GetObject("KryptonLinkLabel1.Values.Image"), System.Drawing.Image)
        Me.KryptonLinkLabel1.Values.Text = "About"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel2.Location = New System.Drawing.Point(11, 4)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(356, 50)
        Me.KryptonLabel2.TabIndex = 1
        Me.KryptonLabel2.Values.ExtraText = "Gartalin Ultimate Tools"
        Me.KryptonLabel2.Values.Image = CType(resources.GetObject("KryptonLabel2.Values.Image"), System.Drawing.Image)
        Me.KryptonLabel2.Values.Text = "Gartalin Registry Backup"
        '
        'BackupPanel
        '
        Me.BackupPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackupPanel.HeaderVisiblePrimary = False
        Me.BackupPanel.HeaderVisibleSecondary = False
        Me.BackupPanel.Location = New System.Drawing.Point(5, 101)
        Me.BackupPanel.Name = "BackupPanel"
        '
        'BackupPanel.Panel
        '
        Me.BackupPanel.Panel.Controls.Add(Me.TableLayoutPanel3)
        Me.BackupPanel.Panel.Controls.Add(Me.KryptonButton4)
        Me.BackupPanel.Panel.Controls.Add(Me.LV)
        Me.BackupPanel.Panel.Controls.Add(Me.KryptonRadioButton2)
        Me.BackupPanel.Panel.Controls.Add(Me.KryptonRadioButton1)
        Me.BackupPanel.Size = New System.Drawing.Size(605, 337)
        Me.BackupPanel.TabIndex = 19
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonLabel4, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonLabel9, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonTextBox1, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox1, 1, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(14, 216)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(575, 67)
        Me.TableLayoutPanel3.TabIndex = 21
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel4.Location = New System.Drawing.Point(3, 6)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(94, 20)
        Me.KryptonLabel4.TabIndex = 17
        Me.KryptonLabel4.Values.Image = CType(resources.GetObject("KryptonLabel4.Values.Image"), System.Drawing.Image)
        Me.KryptonLabel4.Values.Text = "Description:"
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel9.Location = New System.Drawing.Point(3, 40)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(120, 20)
        Me.KryptonLabel9.TabIndex = 18
        Me.KryptonLabel9.Values.Image = CType(resources.GetObject("KryptonLabel9.Values.Image"), System.Drawing.Image)
        Me.KryptonLabel9.Values.Text = "Backup Location:"
        '
        'KryptonTextBox1
        '
        Me.KryptonTextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonTextBox1.Location = New System.Drawing.Point(129, 6)
        Me.KryptonTextBox1.Name = "KryptonTextBox1"
        Me.KryptonTextBox1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.KryptonTextBox1.Size = New System.Drawing.Size(443, 20)
        Me.KryptonTextBox1.TabIndex = 16
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(129, 40)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(443, 20)
        Me.TextBox1.TabIndex = 19
        '
        'KryptonButton4
        '
        Me.KryptonButton4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.KryptonButton4.Location = New System.Drawing.Point(204, 291)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.Size = New System.Drawing.Size(194, 35)
        Me.KryptonButton4.TabIndex = 20
        Me.KryptonButton4.Values.Image = CType(resources.GetObject("KryptonButton4.Values.Image"), System.Drawing.Image)
        Me.KryptonButton4.Values.Text = "Create Backup Now"
        '
        'LV
        '
        Me.LV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV.CheckBoxes = True
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.LV.FullRowSelect = True
        Me.LV.Location = New System.Drawing.Point(14, 72)
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(575, 136)
        Me.LV.TabIndex = 15
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Name"
        Me.ColumnHeader4.Width = 230
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Path"
        Me.ColumnHeader5.Width = 200
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Size (KB)"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 90
        '
        'KryptonRadioButton2
        '
        Me.KryptonRadioButton2.Location = New System.Drawing.Point(17, 41)
        Me.KryptonRadioButton2.Name = "KryptonRadioButton2"
        Me.KryptonRadioButton2.Size = New System.Drawing.Size(207, 20)
        Me.KryptonRadioButton2.TabIndex = 14
        Me.KryptonRadioButton2.Values.Image = CType(resources.GetObject("KryptonRadioButton2.Values.Image"), System.Drawing.Image)
        Me.KryptonRadioButton2.Values.Text = "Create custom registry backup"
        '
        'KryptonRadioButton1
        '
        Me.KryptonRadioButton1.Checked = True
        Me.KryptonRadioButton1.Location = New System.Drawing.Point(17, 11)
        Me.KryptonRadioButton1.Name = "KryptonRadioButton1"
        Me.KryptonRadioButton1.Size = New System.Drawing.Size(218, 20)
        Me.KryptonRadioButton1.TabIndex = 13
        Me.KryptonRadioButton1.Values.Image = CType(resources.GetObject("KryptonRadioButton1.Values.Image"), System.Drawing.Image)
        Me.KryptonRadioButton1.Values.Text = "Create complete registry backup"
        '
        'WorkingPanel
        '
        Me.WorkingPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WorkingPanel.Location = New System.Drawing.Point(5, 105)
        Me.WorkingPanel.Name = "WorkingPanel"
        '
        'WorkingPanel.Panel
        '
        Me.WorkingPanel.Panel.Controls.Add(Me.TableLayoutPanel2)
        Me.WorkingPanel.Size = New System.Drawing.Size(605, 329)
        Me.WorkingPanel.TabIndex = 20
        Me.WorkingPanel.ValuesPrimary.Heading = "Creating backup, please wait..."
        Me.WorkingPanel.ValuesPrimary.Image = CType(resources.GetObject("WorkingPanel.ValuesPrimary.Image"), System.Drawing.Image)
        Me.WorkingPanel.ValuesSecondary.Heading = "Registry backup will compressed to save space!"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel7, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel6, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel5, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel8, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PB, 0, 5)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(603, 276)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KryptonLabel7.Location = New System.Drawing.Point(247, 212)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(108, 20)
        Me.KryptonLabel7.TabIndex = 4
        Me.KryptonLabel7.Values.Image = CType(resources.GetObject("KryptonLabel7.Values.Image"), System.Drawing.Image)
        Me.KryptonLabel7.Values.Text = "Total Progress:"
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel6.Location = New System.Drawing.Point(3, 167)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(197, 20)
        Me.KryptonLabel6.TabIndex = 3
        Me.KryptonLabel6.Values.Image = CType(resources.GetObject("KryptonLabel6.Values.Image"), System.Drawing.Image)
        Me.KryptonLabel6.Values.Text = "Current Registry Backup Path: -"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel5.Location = New System.Drawing.Point(3, 115)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(190, 20)
        Me.KryptonLabel5.TabIndex = 2
        Me.KryptonLabel5.Values.Image = CType(resources.GetObject("KryptonLabel5.Values.Image"), System.Drawing.Image)
        Me.KryptonLabel5.Values.Text = "Current Backup Description: -"
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel8.Location = New System.Drawing.Point(3, 63)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(188, 20)
        Me.KryptonLabel8.TabIndex = 1
        Me.KryptonLabel8.Values.Image = CType(resources.GetObject("KryptonLabel8.Values.Image"), System.Drawing.Image)
        Me.KryptonLabel8.Values.Text = "Current Registry Entry Path: -"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel1.Location = New System.Drawing.Point(3, 14)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(99, 20)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Values.Image = CType(resources.GetObject("KryptonLabel1.Values.Image"), System.Drawing.Image)
        Me.KryptonLabel1.Values.Text = "Backing up: -"
        '
        'PB
        '
        Me.PB.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB.Location = New System.Drawing.Point(3, 248)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(597, 22)
        Me.PB.TabIndex = 5
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.TableLayoutPanel1)
        Me.KryptonPanel1.Controls.Add(Me.BackupPanel)
        Me.KryptonPanel1.Controls.Add(Me.SchedulePanel)
        Me.KryptonPanel1.Controls.Add(Me.WorkingPanel)
        Me.KryptonPanel1.Controls.Add(Me.RestorePanel)
        Me.KryptonPanel1.Controls.Add(Me.KryptonPanel3)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(616, 442)
        Me.KryptonPanel1.TabIndex = 21
        '
        'SchedulePanel
        '
        Me.SchedulePanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SchedulePanel.HeaderVisibleSecondary = False
        Me.SchedulePanel.Location = New System.Drawing.Point(5, 102)
        Me.SchedulePanel.Name = "SchedulePanel"
        '
        'SchedulePanel.Panel
        '
        Me.SchedulePanel.Panel.Controls.Add(Me.KryptonButton8)
        Me.SchedulePanel.Panel.Controls.Add(Me.GroupBox4)
        Me.SchedulePanel.Panel.Controls.Add(Me.KryptonButton3)
        Me.SchedulePanel.Panel.Controls.Add(Me.KryptonButton2)
        Me.SchedulePanel.Panel.Controls.Add(Me.GroupBox2)
        Me.SchedulePanel.Panel.Controls.Add(Me.GroupBox1)
        Me.SchedulePanel.Size = New System.Drawing.Size(605, 336)
        Me.SchedulePanel.TabIndex = 21
        Me.SchedulePanel.ValuesPrimary.Heading = "Schedule a registry backup"
        Me.SchedulePanel.ValuesPrimary.Image = CType(resources.GetObject("SchedulePanel.ValuesPrimary.Image"), System.Drawing.Image)
        '
        'KryptonButton8
        '
        Me.KryptonButton8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonButton8.Location = New System.Drawing.Point(392, 264)
        Me.KryptonButton8.Name = "KryptonButton8"
        Me.KryptonButton8.Size = New System.Drawing.Size(156, 31)
        Me.KryptonButton8.TabIndex = 19
        Me.KryptonButton8.Values.Image = Global.MzRegistryBackup.My.Resources.Resources._Error
        Me.KryptonButton8.Values.Text = "Delete Schedule"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 190)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(576, 61)
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Registry backup path:"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.Controls.Add(Me.backloc, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.KryptonLabel11, 0, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(10, 18)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(560, 38)
        Me.TableLayoutPanel5.TabIndex = 22
        '
        'backloc
        '
        Me.backloc.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.backloc.BackColor = System.Drawing.SystemColors.Window
        Me.backloc.Location = New System.Drawing.Point(129, 9)
        Me.backloc.Name = "backloc"
        Me.backloc.ReadOnly = True
        Me.backloc.Size = New System.Drawing.Size(428, 20)
        Me.backloc.TabIndex = 1
        '
        'KryptonLabel11
        '
        Me.KryptonLabel11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel11.Location = New System.Drawing.Point(3, 9)
        Me.KryptonLabel11.Name = "KryptonLabel11"
        Me.KryptonLabel11.Size = New System.Drawing.Size(120, 20)
        Me.KryptonLabel11.TabIndex = 0
        Me.KryptonLabel11.Values.Image = CType(resources.GetObject("KryptonLabel11.Values.Image"), System.Drawing.Image)
        Me.KryptonLabel11.Values.Text = "Backup Location:"
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonButton3.Location = New System.Drawing.Point(57, 264)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(156, 31)
        Me.KryptonButton3.TabIndex = 17
        Me.KryptonButton3.Values.Image = CType(resources.GetObject("KryptonButton3.Values.Image"), System.Drawing.Image)
        Me.KryptonButton3.Values.Text = "Explore Schedules"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonButton2.Location = New System.Drawing.Point(225, 262)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(155, 35)
        Me.KryptonButton2.TabIndex = 16
        Me.KryptonButton2.Values.Image = CType(resources.GetObject("KryptonButton2.Values.Image"), System.Drawing.Image)
        Me.KryptonButton2.Values.Text = "Create Schedule"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.OneTimePanel)
        Me.GroupBox2.Location = New System.Drawing.Point(235, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(351, 175)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Task options:"
        '
        'OneTimePanel
        '
        Me.OneTimePanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OneTimePanel.ColumnCount = 2
        Me.OneTimePanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.OneTimePanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.OneTimePanel.Controls.Add(Me.monthlypick, 1, 3)
        Me.OneTimePanel.Controls.Add(Me.KryptonLabel15, 0, 3)
        Me.OneTimePanel.Controls.Add(Me.weeklypick, 1, 2)
        Me.OneTimePanel.Controls.Add(Me.KryptonLabel12, 0, 0)
        Me.OneTimePanel.Controls.Add(Me.KryptonLabel14, 0, 2)
        Me.OneTimePanel.Controls.Add(Me.KryptonDateTimePicker2, 1, 1)
        Me.OneTimePanel.Controls.Add(Me.KryptonLabel13, 0, 1)
        Me.OneTimePanel.Controls.Add(Me.KryptonDateTimePicker1, 1, 0)
        Me.OneTimePanel.Location = New System.Drawing.Point(15, 26)
        Me.OneTimePanel.Name = "OneTimePanel"
        Me.OneTimePanel.RowCount = 4
        Me.OneTimePanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.OneTimePanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.OneTimePanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.OneTimePanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.OneTimePanel.Size = New System.Drawing.Size(326, 140)
        Me.OneTimePanel.TabIndex = 22
        '
        'monthlypick
        '
        Me.monthlypick.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.monthlypick.Location = New System.Drawing.Point(113, 111)
        Me.monthlypick.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.monthlypick.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.monthlypick.Name = "monthlypick"
        Me.monthlypick.Size = New System.Drawing.Size(54, 22)
        Me.monthlypick.TabIndex = 13
        Me.monthlypick.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.monthlypick.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'KryptonLabel15
        '
        Me.KryptonLabel15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel15.Location = New System.Drawing.Point(3, 112)
        Me.KryptonLabel15.Name = "KryptonLabel15"
        Me.KryptonLabel15.Size = New System.Drawing.Size(70, 20)
        Me.KryptonLabel15.TabIndex = 13
        Me.KryptonLabel15.Values.Text = "Select Day:"
        '
        'weeklypick
        '
        Me.weeklypick.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.weeklypick.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.weeklypick.DropDownWidth = 130
        Me.weeklypick.Location = New System.Drawing.Point(113, 77)
        Me.weeklypick.Name = "weeklypick"
        Me.weeklypick.Size = New System.Drawing.Size(130, 21)
        Me.weeklypick.TabIndex = 12
        '
        'KryptonLabel12
        '
        Me.KryptonLabel12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel12.Location = New System.Drawing.Point(3, 7)
        Me.KryptonLabel12.Name = "KryptonLabel12"
        Me.KryptonLabel12.Size = New System.Drawing.Size(75, 20)
        Me.KryptonLabel12.TabIndex = 10
        Me.KryptonLabel12.Values.Text = "Select Date:"
        '
        'KryptonLabel14
        '
        Me.KryptonLabel14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel14.Location = New System.Drawing.Point(3, 77)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.Size = New System.Drawing.Size(104, 20)
        Me.KryptonLabel14.TabIndex = 13
        Me.KryptonLabel14.Values.Text = "Select Week Day:"
        '
        'KryptonDateTimePicker2
        '
        Me.KryptonDateTimePicker2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonDateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.KryptonDateTimePicker2.Location = New System.Drawing.Point(113, 42)
        Me.KryptonDateTimePicker2.Name = "KryptonDateTimePicker2"
        Me.KryptonDateTimePicker2.ShowUpDown = True
        Me.KryptonDateTimePicker2.Size = New System.Drawing.Size(119, 21)
        Me.KryptonDateTimePicker2.TabIndex = 9
        '
        'KryptonLabel13
        '
        Me.KryptonLabel13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel13.Location = New System.Drawing.Point(3, 42)
        Me.KryptonLabel13.Name = "KryptonLabel13"
        Me.KryptonLabel13.Size = New System.Drawing.Size(76, 20)
        Me.KryptonLabel13.TabIndex = 11
        Me.KryptonLabel13.Values.Text = "Select Time:"
        '
        'KryptonDateTimePicker1
        '
        Me.KryptonDateTimePicker1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonDateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.KryptonDateTimePicker1.Location = New System.Drawing.Point(113, 7)
        Me.KryptonDateTimePicker1.Name = "KryptonDateTimePicker1"
        Me.KryptonDateTimePicker1.Size = New System.Drawing.Size(119, 21)
        Me.KryptonDateTimePicker1.TabIndex = 8
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.KryptonRadioButton7)
        Me.GroupBox1.Controls.Add(Me.KryptonRadioButton6)
        Me.GroupBox1.Controls.Add(Me.KryptonRadioButton5)
        Me.GroupBox1.Controls.Add(Me.KryptonRadioButton4)
        Me.GroupBox1.Controls.Add(Me.KryptonRadioButton3)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(210, 178)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Task to perform:"
        '
        'KryptonRadioButton7
        '
        Me.KryptonRadioButton7.Location = New System.Drawing.Point(20, 144)
        Me.KryptonRadioButton7.Name = "KryptonRadioButton7"
        Me.KryptonRadioButton7.Size = New System.Drawing.Size(164, 20)
        Me.KryptonRadioButton7.TabIndex = 9
        Me.KryptonRadioButton7.Values.Text = "When my computer starts"
        '
        'KryptonRadioButton6
        '
        Me.KryptonRadioButton6.Location = New System.Drawing.Point(20, 114)
        Me.KryptonRadioButton6.Name = "KryptonRadioButton6"
        Me.KryptonRadioButton6.Size = New System.Drawing.Size(100, 20)
        Me.KryptonRadioButton6.TabIndex = 3
        Me.KryptonRadioButton6.Values.Text = "One time only"
        '
        'KryptonRadioButton5
        '
        Me.KryptonRadioButton5.Location = New System.Drawing.Point(20, 84)
        Me.KryptonRadioButton5.Name = "KryptonRadioButton5"
        Me.KryptonRadioButton5.Size = New System.Drawing.Size(68, 20)
        Me.KryptonRadioButton5.TabIndex = 2
        Me.KryptonRadioButton5.Values.Text = "Monthly"
        '
        'KryptonRadioButton4
        '
        Me.KryptonRadioButton4.Location = New System.Drawing.Point(20, 54)
        Me.KryptonRadioButton4.Name = "KryptonRadioButton4"
        Me.KryptonRadioButton4.Size = New System.Drawing.Size(62, 20)
        Me.KryptonRadioButton4.TabIndex = 1
        Me.KryptonRadioButton4.Values.Text = "Weekly"
        '
        'KryptonRadioButton3
        '
        Me.KryptonRadioButton3.Checked = True
        Me.KryptonRadioButton3.Location = New System.Drawing.Point(20, 24)
        Me.KryptonRadioButton3.Name = "KryptonRadioButton3"
        Me.KryptonRadioButton3.Size = New System.Drawing.Size(49, 20)
        Me.KryptonRadioButton3.TabIndex = 0
        Me.KryptonRadioButton3.Values.Text = "Daily"
        '
        'RestorePanel
        '
        Me.RestorePanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RestorePanel.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.RestorePanel.HeaderVisibleSecondary = False
        Me.RestorePanel.Location = New System.Drawing.Point(6, 101)
        Me.RestorePanel.Name = "RestorePanel"
        '
        'RestorePanel.Panel
        '
        Me.RestorePanel.Panel.Controls.Add(Me.KryptonButton7)
        Me.RestorePanel.Panel.Controls.Add(Me.KryptonButton6)
        Me.RestorePanel.Panel.Controls.Add(Me.KryptonButton5)
        Me.RestorePanel.Panel.Controls.Add(Me.ListView1)
        Me.RestorePanel.Panel.Controls.Add(Me.KryptonLabel3)
        Me.RestorePanel.Size = New System.Drawing.Size(603, 337)
        Me.RestorePanel.TabIndex = 22
        Me.RestorePanel.ValuesPrimary.Heading = "Restore Registry"
        Me.RestorePanel.ValuesPrimary.Image = CType(resources.GetObject("RestorePanel.ValuesPrimary.Image"), System.Drawing.Image)
        '
        'KryptonButton7
        '
        Me.KryptonButton7.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.KryptonButton7.Location = New System.Drawing.Point(213, 260)
        Me.KryptonButton7.Name = "KryptonButton7"
        Me.KryptonButton7.Size = New System.Drawing.Size(178, 41)
        Me.KryptonButton7.TabIndex = 4
        Me.KryptonButton7.Values.Image = CType(resources.GetObject("KryptonButton7.Values.Image"), System.Drawing.Image)
        Me.KryptonButton7.Values.Text = "Restore Registry Now"
        '
        'KryptonButton6
        '
        Me.KryptonButton6.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.KryptonButton6.Location = New System.Drawing.Point(110, 184)
        Me.KryptonButton6.Name = "KryptonButton6"
        Me.KryptonButton6.Size = New System.Drawing.Size(184, 30)
        Me.KryptonButton6.TabIndex = 2
        Me.KryptonButton6.Values.Image = CType(resources.GetObject("KryptonButton6.Values.Image"), System.Drawing.Image)
        Me.KryptonButton6.Values.Text = "Browse backup"
        '
        'KryptonButton5
        '
        Me.KryptonButton5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.KryptonButton5.Location = New System.Drawing.Point(309, 184)
        Me.KryptonButton5.Name = "KryptonButton5"
        Me.KryptonButton5.Size = New System.Drawing.Size(184, 30)
        Me.KryptonButton5.TabIndex = 2
        Me.KryptonButton5.Values.Image = CType(resources.GetObject("KryptonButton5.Values.Image"), System.Drawing.Image)
        Me.KryptonButton5.Values.Text = "Delete selected"
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader7})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(11, 36)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(578, 142)
        Me.ListView1.TabIndex = 1
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Backup description:"
        Me.ColumnHeader1.Width = 161
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Date created:"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 92
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Path:"
        Me.ColumnHeader3.Width = 237
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Size (KB):"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 78
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(10, 9)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(145, 20)
        Me.KryptonLabel3.TabIndex = 0
        Me.KryptonLabel3.Values.Image = CType(resources.GetObject("KryptonLabel3.Values.Image"), System.Drawing.Image)
        Me.KryptonLabel3.Values.Text = "Restore points found:"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "mzrb"
        Me.OpenFileDialog1.Title = "Searching for restore point:"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanguageToolStripMenuItem, Me.ThemeToolStripMenuItem, Me.ToolStripSeparator2, Me.CheckForUpdatesToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(169, 120)
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.Image = Global.MzRegistryBackup.My.Resources.Resources.DLL_File1
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.LanguageToolStripMenuItem.Text = "Language"
        '
        'ThemeToolStripMenuItem
        '
        Me.ThemeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Office2010BlueToolStripMenuItem, Me.Office2010BlackToolStripMenuItem, Me.Office2010SilverToolStripMenuItem, Me.ToolStripSeparator9, Me.Office2007BlueToolStripMenuItem, Me.Office2007BlackToolStripMenuItem, Me.Office2007SilverToolStripMenuItem, Me.ToolStripSeparator7, Me.SparkleOrangeToolStripMenuItem, Me.SparklePurpleToolStripMenuItem, Me.SparkleToolStripMenuItem, Me.ToolStripSeparator8, Me.Office2003ToolStripMenuItem, Me.ProfessionalSystemToolStripMenuItem})
        Me.ThemeToolStripMenuItem.Image = Global.MzRegistryBackup.My.Resources.Resources.Window_Style
        Me.ThemeToolStripMenuItem.Name = "ThemeToolStripMenuItem"
        Me.ThemeToolStripMenuItem.ShowShortcutKeys = False
        Me.ThemeToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ThemeToolStripMenuItem.Text = "Theme"
        '
        'Office2010BlueToolStripMenuItem
        '
        Me.Office2010BlueToolStripMenuItem.Name = "Office2010BlueToolStripMenuItem"
        Me.Office2010BlueToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.Office2010BlueToolStripMenuItem.Text = "Office 2010 - Blue"
        '
        'Office2010BlackToolStripMenuItem
        '
        Me.Office2010BlackToolStripMenuItem.Name = "Office2010BlackToolStripMenuItem"
        Me.Office2010BlackToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.Office2010BlackToolStripMenuItem.Text = "Office 2010 - Black"
        '
        'Office2010SilverToolStripMenuItem
        '
        Me.Office2010SilverToolStripMenuItem.Name = "Office2010SilverToolStripMenuItem"
        Me.Office2010SilverToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.Office2010SilverToolStripMenuItem.Text = "Office 2010 - Silver"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(202, 6)
        '
        'Office2007BlueToolStripMenuItem
        '
        Me.Office2007BlueToolStripMenuItem.Name = "Office2007BlueToolStripMenuItem"
        Me.Office2007BlueToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.Office2007BlueToolStripMenuItem.Text = "Office 2007 - Blue"
        '
        'Office2007BlackToolStripMenuItem
        '
        Me.Office2007BlackToolStripMenuItem.Name = "Office2007BlackToolStripMenuItem"
        Me.Office2007BlackToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.Office2007BlackToolStripMenuItem.Text = "Office 2007 - Black"
        '
        'Office2007SilverToolStripMenuItem
        '
        Me.Office2007SilverToolStripMenuItem.Name = "Office2007SilverToolStripMenuItem"
        Me.Office2007SilverToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.Office2007SilverToolStripMenuItem.Text = "Office 2007 - Silver"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(202, 6)
        '
        'SparkleOrangeToolStripMenuItem
        '
        Me.SparkleOrangeToolStripMenuItem.Name = "SparkleOrangeToolStripMenuItem"
        Me.SparkleOrangeToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.SparkleOrangeToolStripMenuItem.Text = "Sparkle - Orange"
        '
        'SparklePurpleToolStripMenuItem
        '
        Me.SparklePurpleToolStripMenuItem.Name = "SparklePurpleToolStripMenuItem"
        Me.SparklePurpleToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.SparklePurpleToolStripMenuItem.Text = "Sparkle - Purple"
        '
        'SparkleToolStripMenuItem
        '
        Me.SparkleToolStripMenuItem.Name = "SparkleToolStripMenuItem"
        Me.SparkleToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.SparkleToolStripMenuItem.Text = "Sparkle - Blue"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(202, 6)
        '
        'Office2003ToolStripMenuItem
        '
        Me.Office2003ToolStripMenuItem.Name = "Office2003ToolStripMenuItem"
        Me.Office2003ToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.Office2003ToolStripMenuItem.Text = "Professional - Office 2003"
        '
        'ProfessionalSystemToolStripMenuItem
        '
        Me.ProfessionalSystemToolStripMenuItem.Name = "ProfessionalSystemToolStripMenuItem"
        Me.ProfessionalSystemToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ProfessionalSystemToolStripMenuItem.Text = "Professional - System"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(165, 6)
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Image = Global.MzRegistryBackup.My.Resources.Resources.Update1
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for updates"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = Global.MzRegistryBackup.My.Resources.Resources.Technical_Support
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = Global.MzRegistryBackup.My.Resources.Resources._Error
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(616, 442)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(632, 480)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gartalin Registry Backup"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel3.ResumeLayout(False)
        Me.KryptonPanel3.PerformLayout()
        Me.BackupPanel.Panel.ResumeLayout(False)
        Me.BackupPanel.Panel.PerformLayout()
        CType(Me.BackupPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackupPanel.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.WorkingPanel.Panel.ResumeLayout(False)
        CType(Me.WorkingPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WorkingPanel.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.SchedulePanel.Panel.ResumeLayout(False)
        CType(Me.SchedulePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SchedulePanel.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.OneTimePanel.ResumeLayout(False)
        Me.OneTimePanel.PerformLayout()
        CType(Me.weeklypick, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.RestorePanel.Panel.ResumeLayout(False)
        Me.RestorePanel.Panel.PerformLayout()
        CType(Me.RestorePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RestorePanel.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
