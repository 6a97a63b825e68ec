' Stand-in for ComponentFactory.Krypton.Toolkit (not served by any registry). Each control is a
' thin subclass of the matching Windows Forms control, so the screens show and work under Mono.
' Restyling by palette is not rebuilt: the palette mode is only kept and read back.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace ComponentFactory.Krypton.Toolkit

    Public Enum PaletteModeManager
        ProfessionalSystem
        SparkBlue
        SparkOrange
    End Enum

    Public Enum PaletteBackStyle
        ControlClient
    End Enum

    Public Class KryptonForm
        Inherits Form

        ''' <summary>
        ''' This text is only kept. The caption shows Text alone, while Krypton's form draws this
        ''' extra text in the caption after the title.
        ''' </summary>
        Public Property TextExtra() As String
    End Class

    ''' <summary>
    ''' The palette mode is global: every manager reads and sets the same one.
    ''' </summary>
    Public Class KryptonManager
        Inherits Component

        Private Shared mGlobalPaletteMode As PaletteModeManager

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property GlobalPaletteMode() As PaletteModeManager
            Get
                Return mGlobalPaletteMode
            End Get
            Set(ByVal value As PaletteModeManager)
                mGlobalPaletteMode = value
            End Set
        End Property
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A framed group whose content goes in Panel.
    ''' </summary>
    Public Class KryptonGroup
        Inherits KryptonPanel

        Private mPanel As New KryptonPanel()

        Public Sub New()
            ' The frame is a plain single-line border. GroupBackStyle below is only kept and
            ' changes no colour, while Krypton draws both the border and the background from the
            ' palette style.
            BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            mPanel.Dock = DockStyle.Fill
            Controls.Add(mPanel)
        End Sub

        Public ReadOnly Property Panel() As KryptonPanel
            Get
                Return mPanel
            End Get
        End Property

        Public Property GroupBackStyle() As PaletteBackStyle
    End Class

    ''' <summary>
    ''' Text and image of a header; the owner shows them.
    ''' </summary>
    Public Class HeaderValues
        Private mLabel As Label

        Friend Sub New(ByVal label As Label)
            mLabel = label
        End Sub

        Public Property Heading() As String
            Get
                Return mLabel.Text
            End Get
            Set(ByVal value As String)
                mLabel.Text = value
            End Set
        End Property

        Public Property Image() As Image
            Get
                Return mLabel.Image
            End Get
            Set(ByVal value As Image)
                mLabel.Image = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A group with a primary header above the content and a secondary one below; Text is the
    ''' primary heading.
    ''' </summary>
    Public Class KryptonHeaderGroup
        Inherits KryptonGroup

        Private mPrimary As New Label()
        Private mSecondary As New Label()
        Private mValuesPrimary As New HeaderValues(mPrimary)
        Private mValuesSecondary As New HeaderValues(mSecondary)

        Public Sub New()
            mPrimary.Dock = DockStyle.Top
            mPrimary.ImageAlign = ContentAlignment.MiddleLeft
            mPrimary.TextAlign = ContentAlignment.MiddleLeft
            mPrimary.Padding = New Padding(20, 0, 0, 0)
            mPrimary.Font = New Font(mPrimary.Font, FontStyle.Bold)
            mSecondary.Dock = DockStyle.Bottom
            Controls.Add(mPrimary)
            Controls.Add(mSecondary)
            Panel.BringToFront()
        End Sub

        Public ReadOnly Property ValuesPrimary() As HeaderValues
            Get
                Return mValuesPrimary
            End Get
        End Property

        Public ReadOnly Property ValuesSecondary() As HeaderValues
            Get
                Return mValuesSecondary
            End Get
        End Property

        <Browsable(True)> _
        Public Overrides Property Text() As String
            Get
                Return mValuesPrimary.Heading
            End Get
            Set(ByVal value As String)
                mValuesPrimary.Heading = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A split container whose two panels are Krypton panels laid over the Windows Forms ones.
    ''' </summary>
    Public Class KryptonSplitContainer
        Inherits SplitContainer

        Private mPanel1 As New KryptonPanel()
        Private mPanel2 As New KryptonPanel()

        Public Sub New()
            mPanel1.Dock = DockStyle.Fill
            mPanel2.Dock = DockStyle.Fill
            MyBase.Panel1.Controls.Add(mPanel1)
            MyBase.Panel2.Controls.Add(mPanel2)
        End Sub

        Public Shadows ReadOnly Property Panel1() As KryptonPanel
            Get
                Return mPanel1
            End Get
        End Property

        Public Shadows ReadOnly Property Panel2() As KryptonPanel
            Get
                Return mPanel2
            End Get
        End Property
    End Class

    ''' <summary>
    ''' These checked-state images are only kept and nothing here reads them, so a button never
    ''' swaps its image when checked, as Krypton's check buttons do.
    ''' </summary>
    Public Class ButtonImageStates
        Public Property ImageCheckedNormal() As Image
        Public Property ImageCheckedPressed() As Image
        Public Property ImageCheckedTracking() As Image
    End Class

    ''' <summary>
    ''' The texts and image of a label or button; Text and Image are the owner's own.
    ''' </summary>
    Public Class ContentValues
        Private mOwner As Control
        Private mGetImage As Func(Of Image)
        Private mSetImage As Action(Of Image)
        Private mImageStates As New ButtonImageStates()

        Friend Sub New(ByVal owner As Control, ByVal getImage As Func(Of Image), ByVal setImage As Action(Of Image))
            mOwner = owner
            mGetImage = getImage
            mSetImage = setImage
        End Sub

        Public Property Text() As String
            Get
                Return mOwner.Text
            End Get
            Set(ByVal value As String)
                mOwner.Text = value
            End Set
        End Property

        ''' <summary>
        ''' This text is only kept and the owner never shows it, while Krypton draws the extra text
        ''' beside the main text.
        ''' </summary>
        Public Property ExtraText() As String

        Public Property Image() As Image
            Get
                Return mGetImage()
            End Get
            Set(ByVal value As Image)
                mSetImage(value)
            End Set
        End Property

        Public ReadOnly Property ImageStates() As ButtonImageStates
            Get
                Return mImageStates
            End Get
        End Property
    End Class

    Public Class ShortTextState
        Private mOwner As Control

        Friend Sub New(ByVal owner As Control)
            mOwner = owner
        End Sub

        ''' <summary>
        ''' This sets the whole control's Font, so it holds when the label is disabled too. In
        ''' Krypton, StateNormal sets the font for the normal state only.
        ''' </summary>
        Public Property Font() As Font
            Get
                Return mOwner.Font
            End Get
            Set(ByVal value As Font)
                mOwner.Font = value
            End Set
        End Property
    End Class

    Public Class LabelState
        Private mShortText As ShortTextState

        Friend Sub New(ByVal owner As Control)
            mShortText = New ShortTextState(owner)
        End Sub

        Public ReadOnly Property ShortText() As ShortTextState
            Get
                Return mShortText
            End Get
        End Property
    End Class

    Public Class KryptonLabel
        Inherits Label

        Private mValues As ContentValues
        Private mStateNormal As LabelState

        Public Sub New()
            AutoSize = True
            mValues = New ContentValues(Me, Function() Image, Sub(value) Image = value)
            mStateNormal = New LabelState(Me)
        End Sub

        Public ReadOnly Property Values() As ContentValues
            Get
                Return mValues
            End Get
        End Property

        Public ReadOnly Property StateNormal() As LabelState
            Get
                Return mStateNormal
            End Get
        End Property
    End Class

    Public Class KryptonButton
        Inherits Button

        Private mValues As ContentValues

        Public Sub New()
            mValues = New ContentValues(Me, Function() Image, Sub(value) Image = value)
        End Sub

        Public ReadOnly Property Values() As ContentValues
            Get
                Return mValues
            End Get
        End Property
    End Class

    Public Class KryptonTextBox
        Inherits TextBox
    End Class

    Public Class KryptonComboBox
        Inherits ComboBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
