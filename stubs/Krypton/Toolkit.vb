' Stand-in for the Krypton toolkit (ComponentFactory.Krypton.Toolkit), which no registry serves. It keeps
' only the types and members that MzRegistryBackup uses, built on the plain Windows Forms controls; the
' palettes are remembered but not drawn.
Namespace ComponentFactory.Krypton.Toolkit

    Public Enum PaletteModeManager
        ProfessionalSystem
        ProfessionalOffice2003
        Office2007Blue
        Office2007Silver
        Office2007Black
        Office2010Blue
        Office2010Silver
        Office2010Black
        SparkleBlue
        SparkleOrange
        SparklePurple
    End Enum

    Public Enum PaletteMode
        ProfessionalOffice2003
        Office2007Blue
        Office2010Silver
    End Enum

    ''' <summary>
    ''' In Krypton, LabelStyle sets the label's font and colours (TitleControl and ItalicControl
    ''' look different); in this stub it is only stored, and every KryptonLabel keeps the default
    ''' Label font.
    ''' </summary>
    Public Enum LabelStyle
        TitleControl
        ItalicControl
    End Enum

    Public Enum PaletteBackStyle
        GridBackgroundList
    End Enum

    Public Enum HeaderStyle
        Secondary
    End Enum

    ''' <summary>One palette for the whole program, as every KryptonManager shares it.</summary>
    Public Class KryptonManager
        Inherits Component

        Private Shared _GlobalPaletteMode As PaletteModeManager

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property GlobalPaletteMode As PaletteModeManager
            Get
                Return _GlobalPaletteMode
            End Get
            Set(ByVal value As PaletteModeManager)
                _GlobalPaletteMode = value
            End Set
        End Property
    End Class

    Public NotInheritable Class KryptonMessageBox
        ''' <summary>
        ''' Krypton draws its own themed message box. This stub shows a plain MessageBox, so the
        ''' tests find it as the platform's message box form and not as a Krypton form.
        ''' </summary>
        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    Public Class ImageStates
        ''' <summary>
        ''' Krypton's check buttons show these images while checked; in this stub they are stored
        ''' and never drawn.
        ''' </summary>
        Public Property ImageCheckedNormal As Image
        Public Property ImageCheckedPressed As Image
        Public Property ImageCheckedTracking As Image
    End Class

    ''' <summary>Text and Image are the owning control's own (late bound: each owner has an Image).</summary>
    Public Class ContentValues
        Private ReadOnly owner As Object

        Friend Sub New(ByVal owner As Control)
            Me.owner = owner
        End Sub

        Public Property Text As String
            Get
                Return owner.Text
            End Get
            Set(ByVal value As String)
                owner.Text = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return owner.Image
            End Get
            Set(ByVal value As Image)
                owner.Image = value
            End Set
        End Property

        ''' <summary>
        ''' Krypton draws ExtraText beside Text; in this stub the value is kept but never appears on
        ''' the owning control.
        ''' </summary>
        Public Property ExtraText As String
        Public ReadOnly Property ImageStates As New ImageStates
    End Class

    ''' <summary>A heading's text and image.</summary>
    Public Class HeaderValues
        Inherits ContentValues

        Friend Sub New(ByVal header As Label)
            MyBase.New(header)
        End Sub

        Public Property Heading As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property
    End Class

    Public Class KryptonForm
        Inherits Form
    End Class

    Public Class KryptonButton
        Inherits Button

        Public ReadOnly Property Values As ContentValues
        Public Property PaletteMode As PaletteMode

        Public Sub New()
            Values = New ContentValues(Me)
        End Sub
    End Class

    ''' <summary>A button that stays pressed (darker) while Checked; a click toggles it.</summary>
    Public Class KryptonCheckButton
        Inherits KryptonButton

        Private _Checked As Boolean

        Public Property Checked As Boolean
            Get
                Return _Checked
            End Get
            Set(ByVal value As Boolean)
                _Checked = value
                BackColor = If(value, SystemColors.ControlDark, SystemColors.Control)
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            Checked = Not Checked
            MyBase.OnClick(e)
        End Sub
    End Class

    Public Class KryptonRadioButton
        Inherits RadioButton

        Public ReadOnly Property Values As ContentValues

        Public Sub New()
            Values = New ContentValues(Me)
        End Sub
    End Class

    Public Class KryptonLabel
        Inherits Label

        Public ReadOnly Property Values As ContentValues
        Public Property LabelStyle As LabelStyle

        Public Sub New()
            AutoSize = True
            Values = New ContentValues(Me)
        End Sub
    End Class

    Public Class KryptonLinkLabel
        Inherits KryptonLabel

        Public Event LinkClicked As EventHandler

        Public Sub New()
            ForeColor = Color.Blue
            Cursor = Cursors.Hand
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent LinkClicked(Me, e)
        End Sub
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Property PanelBackStyle As PaletteBackStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonBorderEdge
        Inherits Control

        Public Sub New()
            BackColor = SystemColors.ControlDark
            Size = New Size(1, 1)
        End Sub
    End Class

    ''' <summary>
    ''' A primary heading on top, a secondary one at the bottom, and Panel holding the content. Panel is
    ''' sized as soon as the group is, so that its children anchor to its final size.
    ''' </summary>
    Public Class KryptonHeaderGroup
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly primary As New Label With {.Height = 28, .ImageAlign = ContentAlignment.MiddleLeft,
                                                    .TextAlign = ContentAlignment.MiddleLeft, .Padding = New Padding(24, 0, 0, 0),
                                                    .BackColor = SystemColors.ActiveCaption, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)}
        Private ReadOnly secondary As New Label With {.Height = 22, .TextAlign = ContentAlignment.MiddleLeft,
                                                      .BackColor = SystemColors.InactiveCaption}
        Private showPrimary As Boolean = True
        Private showSecondary As Boolean = True

        Public ReadOnly Property Panel As New KryptonPanel
        Public ReadOnly Property ValuesPrimary As New HeaderValues(primary)
        Public ReadOnly Property ValuesSecondary As New HeaderValues(secondary)
        ''' <summary>
        ''' Krypton restyles the primary heading from this value; in this stub it is ignored, and
        ''' the heading keeps the fixed colours and bold font set on primary.
        ''' </summary>
        Public Property HeaderStylePrimary As HeaderStyle

        Public Sub New()
            Controls.AddRange({primary, Panel, secondary})
            Arrange()
        End Sub

        Public Property HeaderVisiblePrimary As Boolean
            Get
                Return showPrimary
            End Get
            Set(ByVal value As Boolean)
                showPrimary = value
                Arrange()
            End Set
        End Property

        Public Property HeaderVisibleSecondary As Boolean
            Get
                Return showSecondary
            End Get
            Set(ByVal value As Boolean)
                showSecondary = value
                Arrange()
            End Set
        End Property

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            Arrange()
        End Sub

        Private Sub Arrange()
            Dim top As Integer = If(showPrimary, primary.Height, 0)
            Dim bottom As Integer = If(showSecondary, secondary.Height, 0)
            primary.Visible = showPrimary
            secondary.Visible = showSecondary
            primary.SetBounds(0, 0, Width, primary.Height)
            secondary.SetBounds(0, Height - bottom, Width, secondary.Height)
            Panel.SetBounds(0, top, Width, Math.Max(0, Height - top - bottom))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonTextBox
        Inherits TextBox

        Public Property PaletteMode As PaletteMode
    End Class

    Public Class KryptonDateTimePicker
        Inherits DateTimePicker
    End Class

    Public Class KryptonComboBox
        Inherits ComboBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonNumericUpDown
        Inherits NumericUpDown
    End Class

End Namespace
