<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ListView4 = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.KryptonCheckButton8 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton7 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton9 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton10 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton14 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton17 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton18 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton19 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton20 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton21 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton25 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton26 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton27 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton28 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton29 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton30 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton31 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton32 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.KryptonCheckButton12 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonCheckButton11 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonPanel3 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonLinkLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonTextBox1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LV = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.KryptonRadioButton2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(399, 362)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(78, 22)
        Me.Button11.TabIndex = 21
        Me.Button11.Text = "Sellect None"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(318, 362)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(78, 22)
        Me.Button12.TabIndex = 20
        Me.Button12.Text = "Sellect All"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(399, 183)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(78, 22)
        Me.Button10.TabIndex = 19
        Me.Button10.Text = "Sellect None"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(318, 183)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(78, 22)
        Me.Button9.TabIndex = 18
        Me.Button9.Text = "Sellect All"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 365)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 13)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Number of empty folders:  0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(11, 185)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(123, 13)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Number of empty files:  0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 216)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Empty Folders:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Empty Files:"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(403, 10)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "Browse"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ListView4
        '
        Me.ListView4.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListView4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListView4.CheckBoxes = True
        Me.ListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ListView4.FullRowSelect = True
        Me.ListView4.Location = New System.Drawing.Point(6, 232)
        Me.ListView4.MultiSelect = False
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(472, 124)
        Me.ListView4.TabIndex = 11
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Name"
        Me.ColumnHeader8.Width = 240
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Size"
        Me.ColumnHeader9.Width = 118
        '
        'ListView3
        '
        Me.ListView3.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListView3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListView3.CheckBoxes = True
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7})
        Me.ListView3.FullRowSelect = True
        Me.ListView3.Location = New System.Drawing.Point(6, 53)
        Me.ListView3.MultiSelect = False
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(472, 124)
        Me.ListView3.TabIndex = 10
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Name"
        Me.ColumnHeader6.Width = 240
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Size"
        Me.ColumnHeader7.Width = 118
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(100, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(297, 20)
        Me.TextBox1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Search location:"
        '
        'KryptonCheckButton8
        '
        Me.KryptonCheckButton8.Location = New System.Drawing.Point(5, 225)
        Me.KryptonCheckButton8.Name = "KryptonCheckButton8"
        Me.KryptonCheckButton8.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton8.TabIndex = 20
        Me.KryptonCheckButton8.Text = "One Click Tweaks"
        Me.KryptonCheckButton8.Values.ExtraText = ""
        Me.KryptonCheckButton8.Values.Image = Nothing
        Me.KryptonCheckButton8.Values.Text = "One Click Tweaks"
        '
        'KryptonCheckButton7
        '
        Me.KryptonCheckButton7.Location = New System.Drawing.Point(5, 194)
        Me.KryptonCheckButton7.Name = "KryptonCheckButton7"
        Me.KryptonCheckButton7.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton7.TabIndex = 19
        Me.KryptonCheckButton7.Text = "Mozilla Firefox"
        Me.KryptonCheckButton7.Values.ExtraText = ""
        Me.KryptonCheckButton7.Values.Image = Nothing
        Me.KryptonCheckButton7.Values.Text = "Mozilla Firefox"
        '
        'KryptonCheckButton5
        '
        Me.KryptonCheckButton5.Location = New System.Drawing.Point(5, 132)
        Me.KryptonCheckButton5.Name = "KryptonCheckButton5"
        Me.KryptonCheckButton5.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton5.TabIndex = 18
        Me.KryptonCheckButton5.Text = "Internet Booster"
        Me.KryptonCheckButton5.Values.ExtraText = ""
        Me.KryptonCheckButton5.Values.Image = Nothing
        Me.KryptonCheckButton5.Values.Text = "Internet Booster"
        '
        'KryptonCheckButton3
        '
        Me.KryptonCheckButton3.Location = New System.Drawing.Point(5, 70)
        Me.KryptonCheckButton3.Name = "KryptonCheckButton3"
        Me.KryptonCheckButton3.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton3.TabIndex = 16
        Me.KryptonCheckButton3.Text = "Services Tweaks"
        Me.KryptonCheckButton3.Values.ExtraText = ""
        Me.KryptonCheckButton3.Values.Image = Nothing
        Me.KryptonCheckButton3.Values.Text = "Services Tweaks"
        '
        'KryptonCheckButton4
        '
        Me.KryptonCheckButton4.Location = New System.Drawing.Point(5, 101)
        Me.KryptonCheckButton4.Name = "KryptonCheckButton4"
        Me.KryptonCheckButton4.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton4.TabIndex = 15
        Me.KryptonCheckButton4.Text = "Visual Tweaks"
        Me.KryptonCheckButton4.Values.ExtraText = ""
        Me.KryptonCheckButton4.Values.Image = Nothing
        Me.KryptonCheckButton4.Values.Text = "Visual Tweaks"
        '
        'KryptonCheckButton6
        '
        Me.KryptonCheckButton6.Location = New System.Drawing.Point(5, 163)
        Me.KryptonCheckButton6.Name = "KryptonCheckButton6"
        Me.KryptonCheckButton6.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton6.TabIndex = 17
        Me.KryptonCheckButton6.Text = "Internet Explorer"
        Me.KryptonCheckButton6.Values.ExtraText = ""
        Me.KryptonCheckButton6.Values.Image = Nothing
        Me.KryptonCheckButton6.Values.Text = "Internet Explorer"
        '
        'KryptonCheckButton2
        '
        Me.KryptonCheckButton2.Location = New System.Drawing.Point(5, 39)
        Me.KryptonCheckButton2.Name = "KryptonCheckButton2"
        Me.KryptonCheckButton2.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton2.TabIndex = 14
        Me.KryptonCheckButton2.Text = "System Tweaks"
        Me.KryptonCheckButton2.Values.ExtraText = ""
        Me.KryptonCheckButton2.Values.Image = Nothing
        Me.KryptonCheckButton2.Values.Text = "System Tweaks"
        '
        'KryptonCheckButton1
        '
        Me.KryptonCheckButton1.Location = New System.Drawing.Point(5, 8)
        Me.KryptonCheckButton1.Name = "KryptonCheckButton1"
        Me.KryptonCheckButton1.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton1.TabIndex = 13
        Me.KryptonCheckButton1.Text = "Performance Tweaks"
        Me.KryptonCheckButton1.Values.ExtraText = ""
        Me.KryptonCheckButton1.Values.Image = Nothing
        Me.KryptonCheckButton1.Values.Text = "Performance Tweaks"
        '
        'KryptonCheckButton9
        '
        Me.KryptonCheckButton9.Location = New System.Drawing.Point(17, 16)
        Me.KryptonCheckButton9.Name = "KryptonCheckButton9"
        Me.KryptonCheckButton9.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton9.TabIndex = 13
        Me.KryptonCheckButton9.Text = "Performance Tweaks"
        Me.KryptonCheckButton9.Values.ExtraText = ""
        Me.KryptonCheckButton9.Values.Image = Nothing
        Me.KryptonCheckButton9.Values.Text = "Performance Tweaks"
        '
        'KryptonCheckButton10
        '
        Me.KryptonCheckButton10.Location = New System.Drawing.Point(17, 233)
        Me.KryptonCheckButton10.Name = "KryptonCheckButton10"
        Me.KryptonCheckButton10.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton10.TabIndex = 20
        Me.KryptonCheckButton10.Text = "One Click Tweaks"
        Me.KryptonCheckButton10.Values.ExtraText = ""
        Me.KryptonCheckButton10.Values.Image = Nothing
        Me.KryptonCheckButton10.Values.Text = "One Click Tweaks"
        '
        'KryptonCheckButton14
        '
        Me.KryptonCheckButton14.Location = New System.Drawing.Point(17, 171)
        Me.KryptonCheckButton14.Name = "KryptonCheckButton14"
        Me.KryptonCheckButton14.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton14.TabIndex = 17
        Me.KryptonCheckButton14.Text = "Internet Explorer"
        Me.KryptonCheckButton14.Values.ExtraText = ""
        Me.KryptonCheckButton14.Values.Image = Nothing
        Me.KryptonCheckButton14.Values.Text = "Internet Explorer"
        '
        'KryptonCheckButton17
        '
        Me.KryptonCheckButton17.Location = New System.Drawing.Point(17, 140)
        Me.KryptonCheckButton17.Name = "KryptonCheckButton17"
        Me.KryptonCheckButton17.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton17.TabIndex = 18
        Me.KryptonCheckButton17.Text = "Internet Booster"
        Me.KryptonCheckButton17.Values.ExtraText = ""
        Me.KryptonCheckButton17.Values.Image = Nothing
        Me.KryptonCheckButton17.Values.Text = "Internet Booster"
        '
        'KryptonCheckButton18
        '
        Me.KryptonCheckButton18.Location = New System.Drawing.Point(17, 109)
        Me.KryptonCheckButton18.Name = "KryptonCheckButton18"
        Me.KryptonCheckButton18.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton18.TabIndex = 15
        Me.KryptonCheckButton18.Text = "Visual Tweaks"
        Me.KryptonCheckButton18.Values.ExtraText = ""
        Me.KryptonCheckButton18.Values.Image = Nothing
        Me.KryptonCheckButton18.Values.Text = "Visual Tweaks"
        '
        'KryptonCheckButton19
        '
        Me.KryptonCheckButton19.Location = New System.Drawing.Point(17, 202)
        Me.KryptonCheckButton19.Name = "KryptonCheckButton19"
        Me.KryptonCheckButton19.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton19.TabIndex = 19
        Me.KryptonCheckButton19.Text = "Mozilla Firefox"
        Me.KryptonCheckButton19.Values.ExtraText = ""
        Me.KryptonCheckButton19.Values.Image = Nothing
        Me.KryptonCheckButton19.Values.Text = "Mozilla Firefox"
        '
        'KryptonCheckButton20
        '
        Me.KryptonCheckButton20.Location = New System.Drawing.Point(17, 78)
        Me.KryptonCheckButton20.Name = "KryptonCheckButton20"
        Me.KryptonCheckButton20.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton20.TabIndex = 16
        Me.KryptonCheckButton20.Text = "Services Tweaks"
        Me.KryptonCheckButton20.Values.ExtraText = ""
        Me.KryptonCheckButton20.Values.Image = Nothing
        Me.KryptonCheckButton20.Values.Text = "Services Tweaks"
        '
        'KryptonCheckButton21
        '
        Me.KryptonCheckButton21.Location = New System.Drawing.Point(17, 47)
        Me.KryptonCheckButton21.Name = "KryptonCheckButton21"
        Me.KryptonCheckButton21.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton21.TabIndex = 14
        Me.KryptonCheckButton21.Text = "System Tweaks"
        Me.KryptonCheckButton21.Values.ExtraText = ""
        Me.KryptonCheckButton21.Values.Image = Nothing
        Me.KryptonCheckButton21.Values.Text = "System Tweaks"
        '
        'KryptonCheckButton25
        '
        Me.KryptonCheckButton25.Location = New System.Drawing.Point(16, 17)
        Me.KryptonCheckButton25.Name = "KryptonCheckButton25"
        Me.KryptonCheckButton25.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton25.TabIndex = 13
        Me.KryptonCheckButton25.Text = "Performance Tweaks"
        Me.KryptonCheckButton25.Values.ExtraText = ""
        Me.KryptonCheckButton25.Values.Image = Nothing
        Me.KryptonCheckButton25.Values.Text = "Performance Tweaks"
        '
        'KryptonCheckButton26
        '
        Me.KryptonCheckButton26.Location = New System.Drawing.Point(16, 234)
        Me.KryptonCheckButton26.Name = "KryptonCheckButton26"
        Me.KryptonCheckButton26.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton26.TabIndex = 20
        Me.KryptonCheckButton26.Text = "One Click Tweaks"
        Me.KryptonCheckButton26.Values.ExtraText = ""
        Me.KryptonCheckButton26.Values.Image = Nothing
        Me.KryptonCheckButton26.Values.Text = "One Click Tweaks"
        '
        'KryptonCheckButton27
        '
        Me.KryptonCheckButton27.Location = New System.Drawing.Point(16, 172)
        Me.KryptonCheckButton27.Name = "KryptonCheckButton27"
        Me.KryptonCheckButton27.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton27.TabIndex = 17
        Me.KryptonCheckButton27.Text = "Internet Explorer"
        Me.KryptonCheckButton27.Values.ExtraText = ""
        Me.KryptonCheckButton27.Values.Image = Nothing
        Me.KryptonCheckButton27.Values.Text = "Internet Explorer"
        '
        'KryptonCheckButton28
        '
        Me.KryptonCheckButton28.Location = New System.Drawing.Point(16, 141)
        Me.KryptonCheckButton28.Name = "KryptonCheckButton28"
        Me.KryptonCheckButton28.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton28.TabIndex = 18
        Me.KryptonCheckButton28.Text = "Internet Booster"
        Me.KryptonCheckButton28.Values.ExtraText = ""
        Me.KryptonCheckButton28.Values.Image = Nothing
        Me.KryptonCheckButton28.Values.Text = "Internet Booster"
        '
        'KryptonCheckButton29
        '
        Me.KryptonCheckButton29.Location = New System.Drawing.Point(16, 110)
        Me.KryptonCheckButton29.Name = "KryptonCheckButton29"
        Me.KryptonCheckButton29.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton29.TabIndex = 15
        Me.KryptonCheckButton29.Text = "Visual Tweaks"
        Me.KryptonCheckButton29.Values.ExtraText = ""
        Me.KryptonCheckButton29.Values.Image = Nothing
        Me.KryptonCheckButton29.Values.Text = "Visual Tweaks"
        '
        'KryptonCheckButton30
        '
        Me.KryptonCheckButton30.Location = New System.Drawing.Point(16, 203)
        Me.KryptonCheckButton30.Name = "KryptonCheckButton30"
        Me.KryptonCheckButton30.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton30.TabIndex = 19
        Me.KryptonCheckButton30.Text = "Mozilla Firefox"
        Me.KryptonCheckButton30.Values.ExtraText = ""
        Me.KryptonCheckButton30.Values.Image = Nothing
        Me.KryptonCheckButton30.Values.Text = "Mozilla Firefox"
        '
        'KryptonCheckButton31
        '
        Me.KryptonCheckButton31.Location = New System.Drawing.Point(16, 79)
        Me.KryptonCheckButton31.Name = "KryptonCheckButton31"
        Me.KryptonCheckButton31.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton31.TabIndex = 16
        Me.KryptonCheckButton31.Text = "Services Tweaks"
        Me.KryptonCheckButton31.Values.ExtraText = ""
        Me.KryptonCheckButton31.Values.Image = Nothing
        Me.KryptonCheckButton31.Values.Text = "Services Tweaks"
        '
        'KryptonCheckButton32
        '
        Me.KryptonCheckButton32.Location = New System.Drawing.Point(16, 48)
        Me.KryptonCheckButton32.Name = "KryptonCheckButton32"
        Me.KryptonCheckButton32.Size = New System.Drawing.Size(160, 25)
        Me.KryptonCheckButton32.TabIndex = 14
        Me.KryptonCheckButton32.Text = "System Tweaks"
        Me.KryptonCheckButton32.Values.ExtraText = ""
        Me.KryptonCheckButton32.Values.Image = Nothing
        Me.KryptonCheckButton32.Values.Text = "System Tweaks"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.KryptonPanel2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonCheckButton12)
        Me.KryptonPanel1.Controls.Add(Me.KryptonCheckButton11)
        Me.KryptonPanel1.Controls.Add(Me.KryptonPanel3)
        Me.KryptonPanel1.Controls.Add(Me.Panel2)
        Me.KryptonPanel1.Controls.Add(Me.Panel1)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.PanelBackStyle = CType(55, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanel1.Size = New System.Drawing.Size(582, 500)
        Me.KryptonPanel1.TabIndex = 1
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonPanel2.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel2.Controls.Add(Me.PB)
        Me.KryptonPanel2.Location = New System.Drawing.Point(0, 465)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.PanelBackStyle = CType(0, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanel2.Size = New System.Drawing.Size(582, 35)
        Me.KryptonPanel2.TabIndex = 10
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonLabel1.LabelStyle = CType(2, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLabel1.Location = New System.Drawing.Point(7, 7)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(288, 20)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Text = "Registry backup, will be compressed to save space!"
        Me.KryptonLabel1.Values.ExtraText = ""
        Me.KryptonLabel1.Values.Image = Nothing
        Me.KryptonLabel1.Values.Text = "Registry backup, will be compressed to save space!"
        '
        'PB
        '
        Me.PB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB.Location = New System.Drawing.Point(387, 9)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(183, 16)
        Me.PB.Step = 1
        Me.PB.TabIndex = 1
        '
        'KryptonCheckButton12
        '
        Me.KryptonCheckButton12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonCheckButton12.AutoSize = True
        Me.KryptonCheckButton12.Location = New System.Drawing.Point(310, 63)
        Me.KryptonCheckButton12.Name = "KryptonCheckButton12"
        Me.KryptonCheckButton12.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.KryptonCheckButton12.Size = New System.Drawing.Size(175, 27)
        Me.KryptonCheckButton12.TabIndex = 5
        Me.KryptonCheckButton12.Text = " Restore section"
        Me.KryptonCheckButton12.Values.ExtraText = ""
        Me.KryptonCheckButton12.Values.Image = My.Resources.Resources.Medic
        Me.KryptonCheckButton12.Values.Text = " Restore section"
        '
        'KryptonCheckButton11
        '
        Me.KryptonCheckButton11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonCheckButton11.AutoSize = True
        Me.KryptonCheckButton11.Location = New System.Drawing.Point(115, 63)
        Me.KryptonCheckButton11.Name = "KryptonCheckButton11"
        Me.KryptonCheckButton11.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.KryptonCheckButton11.Size = New System.Drawing.Size(175, 27)
        Me.KryptonCheckButton11.TabIndex = 4
        Me.KryptonCheckButton11.Text = "Backup section"
        Me.KryptonCheckButton11.Values.ExtraText = ""
        Me.KryptonCheckButton11.Values.Image = My.Resources.Resources.Floopy_Drive
        Me.KryptonCheckButton11.Values.Text = "Backup section"
        '
        'KryptonPanel3
        '
        Me.KryptonPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonPanel3.Controls.Add(Me.KryptonLinkLabel1)
        Me.KryptonPanel3.Controls.Add(Me.Label1)
        Me.KryptonPanel3.Controls.Add(Me.KryptonLabel2)
        Me.KryptonPanel3.Controls.Add(Me.PictureBox1)
        Me.KryptonPanel3.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel3.Name = "KryptonPanel3"
        Me.KryptonPanel3.PanelBackStyle = CType(0, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanel3.Size = New System.Drawing.Size(582, 55)
        Me.KryptonPanel3.TabIndex = 3
        '
        'KryptonLinkLabel1
        '
        Me.KryptonLinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonLinkLabel1.LabelStyle = CType(2, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLinkLabel1.Location = New System.Drawing.Point(427, 29)
        Me.KryptonLinkLabel1.Name = "KryptonLinkLabel1"
        Me.KryptonLinkLabel1.Size = New System.Drawing.Size(149, 20)
        Me.KryptonLinkLabel1.TabIndex = 3
        Me.KryptonLinkLabel1.Text = "http://www.regtools.example"
        Me.KryptonLinkLabel1.Values.ExtraText = ""
        Me.KryptonLinkLabel1.Values.Image = Nothing
        Me.KryptonLinkLabel1.Values.Text = "http://www.regtools.example"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label1.Location = New System.Drawing.Point(499, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Version 1.4"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.LabelStyle = CType(3, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLabel2.Location = New System.Drawing.Point(65, 11)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(328, 29)
        Me.KryptonLabel2.TabIndex = 1
        Me.KryptonLabel2.Text = "Gartalin Registry Backup"
        Me.KryptonLabel2.Values.ExtraText = " by Alex Sample"
        Me.KryptonLabel2.Values.Image = Nothing
        Me.KryptonLabel2.Values.Text = "Gartalin Registry Backup"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.Support
        Me.PictureBox1.Location = New System.Drawing.Point(12, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.KryptonLabel8)
        Me.Panel1.Controls.Add(Me.KryptonLabel3)
        Me.Panel1.Controls.Add(Me.KryptonTextBox1)
        Me.Panel1.Controls.Add(Me.KryptonButton1)
        Me.Panel1.Controls.Add(Me.LV)
        Me.Panel1.Controls.Add(Me.KryptonRadioButton2)
        Me.Panel1.Controls.Add(Me.KryptonRadioButton1)
        Me.Panel1.Location = New System.Drawing.Point(0, 95)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(582, 371)
        Me.Panel1.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.LightYellow
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label3.Location = New System.Drawing.Point(140, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(285, 33)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Working, please wait..."
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.KryptonLabel8.Location = New System.Drawing.Point(31, 347)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(527, 20)
        Me.KryptonLabel8.TabIndex = 6
        Me.KryptonLabel8.Text = "*Registry backup, will be compressed to save space (usually a full backup takes f" & _
            "rom 5-15 MB)*"
        Me.KryptonLabel8.Values.ExtraText = ""
        Me.KryptonLabel8.Values.Image = Nothing
        Me.KryptonLabel8.Values.Text = "*Registry backup, will be compressed to save space (usually a full backup takes f" & _
            "rom 5-15 MB)*"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonLabel3.Location = New System.Drawing.Point(14, 268)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(75, 20)
        Me.KryptonLabel3.TabIndex = 5
        Me.KryptonLabel3.Text = "Description:"
        Me.KryptonLabel3.Values.ExtraText = ""
        Me.KryptonLabel3.Values.Image = Nothing
        Me.KryptonLabel3.Values.Text = "Description:"
        '
        'KryptonTextBox1
        '
        Me.KryptonTextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonTextBox1.Location = New System.Drawing.Point(95, 267)
        Me.KryptonTextBox1.Name = "KryptonTextBox1"
        Me.KryptonTextBox1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.KryptonTextBox1.Size = New System.Drawing.Size(460, 23)
        Me.KryptonTextBox1.TabIndex = 4
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.KryptonButton1.Location = New System.Drawing.Point(202, 310)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(187, 26)
        Me.KryptonButton1.TabIndex = 3
        Me.KryptonButton1.Text = "Backup Registry Now"
        Me.KryptonButton1.Values.ExtraText = ""
        Me.KryptonButton1.Values.Image = My.Resources.Resources.Download_2
        Me.KryptonButton1.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton1.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton1.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton1.Values.Text = "Backup Registry Now"
        '
        'LV
        '
        Me.LV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV.CheckBoxes = True
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.LV.FullRowSelect = True
        Me.LV.Location = New System.Drawing.Point(7, 67)
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(563, 194)
        Me.LV.TabIndex = 2
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 230
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Path"
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Size (KB)"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 90
        '
        'KryptonRadioButton2
        '
        Me.KryptonRadioButton2.Location = New System.Drawing.Point(19, 39)
        Me.KryptonRadioButton2.Name = "KryptonRadioButton2"
        Me.KryptonRadioButton2.Size = New System.Drawing.Size(152, 20)
        Me.KryptonRadioButton2.TabIndex = 1
        Me.KryptonRadioButton2.Text = "Custom registry backup"
        Me.KryptonRadioButton2.Values.ExtraText = ""
        Me.KryptonRadioButton2.Values.Image = Nothing
        Me.KryptonRadioButton2.Values.Text = "Custom registry backup"
        '
        'KryptonRadioButton1
        '
        Me.KryptonRadioButton1.Checked = True
        Me.KryptonRadioButton1.Location = New System.Drawing.Point(19, 13)
        Me.KryptonRadioButton1.Name = "KryptonRadioButton1"
        Me.KryptonRadioButton1.Size = New System.Drawing.Size(163, 20)
        Me.KryptonRadioButton1.TabIndex = 0
        Me.KryptonRadioButton1.Text = "Complete registry backup"
        Me.KryptonRadioButton1.Values.ExtraText = ""
        Me.KryptonRadioButton1.Values.Image = Nothing
        Me.KryptonRadioButton1.Values.Text = "Complete registry backup"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.KryptonButton3)
        Me.Panel2.Controls.Add(Me.ListView1)
        Me.Panel2.Controls.Add(Me.KryptonLabel4)
        Me.Panel2.Controls.Add(Me.KryptonButton2)
        Me.Panel2.Location = New System.Drawing.Point(0, 95)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(582, 371)
        Me.Panel2.TabIndex = 9
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton3.AutoSize = True
        Me.KryptonButton3.Location = New System.Drawing.Point(401, 295)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.KryptonButton3.Size = New System.Drawing.Size(169, 26)
        Me.KryptonButton3.TabIndex = 4
        Me.KryptonButton3.Text = "Delete selected backup"
        Me.KryptonButton3.Values.ExtraText = ""
        Me.KryptonButton3.Values.Image = My.Resources.Resources._Error
        Me.KryptonButton3.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton3.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton3.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton3.Values.Text = "Delete selected backup"
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(16, 39)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(554, 250)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Date - Time Created"
        Me.ColumnHeader4.Width = 188
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Description"
        Me.ColumnHeader5.Width = 323
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(18, 11)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(128, 20)
        Me.KryptonLabel4.TabIndex = 2
        Me.KryptonLabel4.Text = "Restore points found:"
        Me.KryptonLabel4.Values.ExtraText = ""
        Me.KryptonLabel4.Values.Image = Nothing
        Me.KryptonLabel4.Values.Text = "Restore points found:"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.KryptonButton2.AutoSize = True
        Me.KryptonButton2.Location = New System.Drawing.Point(202, 332)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(178, 26)
        Me.KryptonButton2.TabIndex = 1
        Me.KryptonButton2.Text = "Restore Selected Backup"
        Me.KryptonButton2.Values.ExtraText = ""
        Me.KryptonButton2.Values.Image = My.Resources.Resources.Install
        Me.KryptonButton2.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton2.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton2.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton2.Values.Text = "Restore Selected Backup"
        '
        'KryptonManager1
        '
        Me.KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(582, 500)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Opacity = 0.98R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gartalin Registry Backup"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        Me.KryptonPanel2.PerformLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel3.ResumeLayout(False)
        Me.KryptonPanel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents KryptonCheckButton8 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton7 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton5 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton3 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton4 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton6 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton2 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton1 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton9 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton10 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton14 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton17 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton18 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton19 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton20 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton21 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton25 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton26 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton27 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton28 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton29 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton30 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton31 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton32 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonManager1 As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents KryptonPanel3 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents KryptonLinkLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents KryptonCheckButton12 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonCheckButton11 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents KryptonRadioButton2 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonRadioButton1 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents KryptonPanel2 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Private WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents KryptonTextBox1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Private WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel8 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Timer1 As System.Windows.Forms.Timer

End Class
