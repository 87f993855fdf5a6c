' Stand-in for the Krypton Toolkit: the plain controls (label, button, text box, combo box,
' radio button), each a WinForms control of its kind, with the Krypton members the forms set.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace ComponentFactory.Krypton.Toolkit

    Public Enum LabelStyle
        NormalControl
        NormalPanel
        BoldPanel
        AlternatePanel
    End Enum

    Public Enum PaletteMode
        [Global]
        Office2007Silver
    End Enum

    Public Enum VisualOrientation
        Top
        Bottom
        Left
        Right
    End Enum

    ''' <summary>The Values of a label, button or radio button: its Text is the control's Text.</summary>
    Public Class ContentValues
        Private ReadOnly _owner As Control

        Friend Sub New(ByVal owner As Control)
            _owner = owner
        End Sub

        Public Property Text As String
            Get
                Return _owner.Text
            End Get
            Set(ByVal value As String)
                _owner.Text = value
            End Set
        End Property
    End Class

    Public Class KryptonLabel
        Inherits Label

        Private _style As LabelStyle = LabelStyle.NormalControl

        Public Sub New()
            AutoSize = True
            Values = New ContentValues(Me)
        End Sub

        Public ReadOnly Property Values As ContentValues

        ''' <summary>Bold styles draw the text bold; the alternate style also draws it dark blue.</summary>
        Public Property LabelStyle As LabelStyle
            Get
                Return _style
            End Get
            Set(ByVal value As LabelStyle)
                _style = value
                Dim bold = value = LabelStyle.BoldPanel OrElse value = LabelStyle.AlternatePanel
                Font = New Font(Font, If(bold, FontStyle.Bold, FontStyle.Regular))
                If value = LabelStyle.AlternatePanel Then ForeColor = Color.FromArgb(21, 66, 139) Else ResetForeColor()
            End Set
        End Property
    End Class

    Public Class KryptonButton
        Inherits Button

        Private _palette As PaletteMode = PaletteMode.Global

        Public Sub New()
            Values = New ContentValues(Me)
        End Sub

        Public ReadOnly Property Values As ContentValues

        ''' <summary>Executed whenever the button is clicked.</summary>
        Public Property KryptonCommand As KryptonCommand

        ''' <summary>Office2007Silver gives the button a silver face; Global keeps the system look.</summary>
        Public Property PaletteMode As PaletteMode
            Get
                Return _palette
            End Get
            Set(ByVal value As PaletteMode)
                _palette = value
                If value = PaletteMode.Office2007Silver Then
                    BackColor = Color.FromArgb(221, 225, 231)
                Else
                    ResetBackColor()
                    UseVisualStyleBackColor = True
                End If
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If KryptonCommand IsNot Nothing Then KryptonCommand.PerformExecute()
        End Sub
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

    Public Class KryptonRadioButton
        Inherits RadioButton

        Public Sub New()
            AutoSize = True
            Values = New ContentValues(Me)
        End Sub

        Public ReadOnly Property Values As ContentValues
    End Class

End Namespace
