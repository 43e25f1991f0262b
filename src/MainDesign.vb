Partial Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Each field is declared WithEvents, so any Handles clause naming a field attaches to whatever
    ''' instance that field holds. Assigning a new object to a field moves those handlers from the
    ''' old instance to the new one. Every field is Nothing until something assigns it, and a
    ''' handler never fires before then.
    ''' </summary>
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonBorderEdge1 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents KryptonPanel3 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLinkLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel9 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    ''' <summary>
    ''' These column headers are plain WinForms ColumnHeader objects, not Krypton types.
    ''' </summary>
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Declared Private, unlike the other column headers, so only code inside Main can reach it; a
    ''' reference from another type in the assembly will not compile.
    ''' </summary>
    Private WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The numbered radio buttons are declared out of order. Field order has no effect on layout or
    ''' tab order, which come from parent containers, docking and TabIndex.
    ''' </summary>
    Friend WithEvents KryptonRadioButton2 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonRadioButton1 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonRadioButton6 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonRadioButton5 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonRadioButton4 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonRadioButton3 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents KryptonRadioButton7 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents KryptonLabel11 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    ''' <summary>
    ''' FolderBrowserDialog2 and OpenFileDialog1 are components rather than controls. Nothing
    ''' appears until ShowDialog is called, and the choice comes back through the returned
    ''' DialogResult and the dialog's path properties.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog2 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents KryptonLabel13 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel12 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonDateTimePicker2 As ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
    ''' <summary>
    ''' weeklypick and monthlypick are different control types. The combo box chooses from a list of
    ''' items, while the numeric up-down holds a number kept between its Minimum and Maximum.
    ''' </summary>
    Friend WithEvents weeklypick As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents monthlypick As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' OneTimePanel is a TableLayoutPanel, so its children sit in row and column cells rather than
    ''' at absolute positions.
    ''' </summary>
    Friend WithEvents OneTimePanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonLabel14 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel15 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents KryptonButton5 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents KryptonButton6 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton7 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' ContextMenuStrip1 appears only when a control's ContextMenuStrip property points at it or it
    ''' is shown directly. ThemeToolStripMenuItem raises Click, which reaches handlers through its
    ''' WithEvents field.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ThemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
