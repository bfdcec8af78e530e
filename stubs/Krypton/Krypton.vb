' Stand-in for the Krypton Toolkit (ComponentFactory.Krypton.Toolkit), which no package registry
' here serves. Only the types and members that the program's forms use, each control a plain
' Windows Forms control; palettes and styles are kept as values and change nothing on screen.
Imports System.ComponentModel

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
    Office2010Blue
    Office2010Silver
    Office2010Black
End Enum

Public Enum PaletteBackStyle
    GridBackgroundSheet
    GridHeaderColumnList
End Enum

Public Enum LabelStyle
    NormalPanel
    BoldPanel
    ItalicControl
    TitleControl
End Enum

''' <summary>The content of a control: Text and Image are the owner's own; a header shows Heading and Description.</summary>
Public Class ContentValues
    Private ReadOnly owner As Object
    Private _heading As String = ""
    Private _description As String = ""
    ''' <summary>
    ''' ExtraText and the images in ImageStates are only stored: nothing in this stub draws them,
    ''' whereas Krypton shows ExtraText beside a control's text and the checked-state images on its
    ''' check buttons.
    ''' </summary>
    Public Property ExtraText As String
    Public ReadOnly Property ImageStates As New ImageStates

    Public Sub New(ByVal owner As Object)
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

    Public Property Image As System.Drawing.Image
        Get
            Return owner.Image
        End Get
        Set(ByVal value As System.Drawing.Image)
            owner.Image = value
        End Set
    End Property

    Public Property Heading As String
        Get
            Return _heading
        End Get
        Set(ByVal value As String)
            _heading = value
            Text = (_heading & " " & _description).Trim()
        End Set
    End Property

    Public Property Description As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
            Text = (_heading & " " & _description).Trim()
        End Set
    End Property
End Class

Public Class ImageStates
    Public Property ImageCheckedNormal As System.Drawing.Image
    Public Property ImageCheckedPressed As System.Drawing.Image
    Public Property ImageCheckedTracking As System.Drawing.Image
End Class

Public Class KryptonForm
    Inherits Form
End Class

Public Class KryptonPanel
    Inherits Panel
    Implements ISupportInitialize
    Public Property PanelBackStyle As PaletteBackStyle
    Public Property PaletteMode As PaletteMode

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
End Class

Public Class KryptonLabel
    Inherits Label
    ' The forms set AutoSize to False where they want a fixed size, so True is the default.
    Public Sub New()
        AutoSize = True
    End Sub
    Public ReadOnly Property Values As New ContentValues(Me)
    Public Property LabelStyle As LabelStyle
End Class

Public Class KryptonHeader
    Inherits Label
    Public ReadOnly Property Values As New ContentValues(Me)
End Class

Public Class KryptonLinkLabel
    Inherits LinkLabel
    Public Sub New()
        AutoSize = True
    End Sub
    Public ReadOnly Property Values As New ContentValues(Me)
    Public Property LabelStyle As LabelStyle
End Class

Public Class KryptonBorderEdge
    Inherits Label
End Class

Public Class KryptonButton
    Inherits Button
    Public ReadOnly Property Values As New ContentValues(Me)
    Public Property PaletteMode As PaletteMode
End Class

Public Class KryptonCheckBox
    Inherits CheckBox
    Public Sub New()
        AutoSize = True
    End Sub
    Public ReadOnly Property Values As New ContentValues(Me)
End Class

Public Class KryptonRadioButton
    Inherits RadioButton
    Public Sub New()
        AutoSize = True
    End Sub
    Public ReadOnly Property Values As New ContentValues(Me)
End Class

Public Class KryptonTextBox
    Inherits TextBox
End Class

Public Class KryptonListBox
    Inherits ListBox
    Public Property PaletteMode As PaletteMode
End Class

''' <summary>GlobalPaletteMode is one value shared by every manager.</summary>
Public Class KryptonManager
    Inherits Component
    Private Shared _globalPaletteMode As PaletteModeManager = PaletteModeManager.Office2010Blue

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As IContainer)
        container.Add(Me)
    End Sub

    Public Property GlobalPaletteMode As PaletteModeManager
        Get
            Return _globalPaletteMode
        End Get
        Set(ByVal value As PaletteModeManager)
            _globalPaletteMode = value
        End Set
    End Property
End Class

Public Class KryptonMessageBox
    ''' <summary>
    ''' Shows the standard Windows Forms message box, where Krypton draws a message box of its own
    ''' in the current palette; text, caption, buttons, icon and the returned result pass through
    ''' unchanged.
    ''' </summary>
    Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(text, caption, buttons, icon)
    End Function
End Class
