' Stand-in for the Krypton Toolkit: KryptonHeader (a painted heading bar) and KryptonHeaderGroup
' (a primary header above a panel that hosts the child controls, and an optional secondary header below).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace ComponentFactory.Krypton.Toolkit

    ''' <summary>Heading and description of a header; any change repaints the header.</summary>
    Public Class HeaderValues
        Private ReadOnly _changed As Action
        Private _heading, _description As String

        Friend Sub New(ByVal changed As Action, ByVal heading As String, ByVal description As String)
            _changed = changed
            _heading = heading
            _description = description
        End Sub

        Public Property Heading As String
            Get
                Return _heading
            End Get
            Set(ByVal value As String)
                _heading = value
                _changed()
            End Set
        End Property

        Public Property Description As String
            Get
                Return _description
            End Get
            Set(ByVal value As String)
                _description = value
                _changed()
            End Set
        End Property
    End Class

    ''' <summary>A bar that shows its heading (bold, at the left) and description (at the right).</summary>
    Public Class KryptonHeader
        Inherits Control

        Public Sub New()
            Me.New("Description")
        End Sub

        Friend Sub New(ByVal description As String)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Values = New HeaderValues(AddressOf Invalidate, "Heading", description)
            Size = New Size(200, 29)
        End Sub

        Public ReadOnly Property Values As HeaderValues

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim r = ClientRectangle
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Using b As New LinearGradientBrush(r, Color.FromArgb(227, 239, 255), Color.FromArgb(175, 210, 255), LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(b, r)
            End Using
            Using p As New Pen(Color.FromArgb(101, 147, 207))
                e.Graphics.DrawRectangle(p, 0, 0, r.Width - 1, r.Height - 1)
            End Using
            Dim text = Rectangle.Inflate(r, -6, 0)
            Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis
            Using bold As New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, Values.Heading, bold, text, Color.FromArgb(21, 66, 139), flags)
            End Using
            TextRenderer.DrawText(e.Graphics, Values.Description, Font, text, Color.FromArgb(21, 66, 139), flags Or TextFormatFlags.Right)
        End Sub
    End Class

    ''' <summary>The panel of a KryptonHeaderGroup, which hosts its child controls.</summary>
    Public Class KryptonGroupPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A bordered group: primary header on top, Panel filling the middle, secondary header at the bottom.</summary>
    Public Class KryptonHeaderGroup
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _primary As New KryptonHeader(""), _secondary As New KryptonHeader("")
        Private _showSecondary As Boolean = True

        Public Sub New()
            Panel = New KryptonGroupPanel With {.BackColor = Color.FromArgb(239, 245, 253)}
            _primary.Height = 27
            _secondary.Height = 23
            _secondary.Values.Heading = ""
            Controls.AddRange(New Control() {Panel, _primary, _secondary})
            BackColor = Color.FromArgb(101, 147, 207)
            Size = New Size(200, 150)
        End Sub

        Public ReadOnly Property Panel As KryptonGroupPanel

        Public ReadOnly Property ValuesPrimary As HeaderValues
            Get
                Return _primary.Values
            End Get
        End Property

        Public ReadOnly Property ValuesSecondary As HeaderValues
            Get
                Return _secondary.Values
            End Get
        End Property

        Public Property HeaderVisibleSecondary As Boolean
            Get
                Return _showSecondary
            End Get
            Set(ByVal value As Boolean)
                _showSecondary = value
                _secondary.Visible = value
                Arrange()
            End Set
        End Property

        ''' <summary>
        ''' Places the headers and the panel inside the one-pixel border. This is done on every
        ''' resize, not through docking, so that it holds while the designer has layout suspended.
        ''' </summary>
        Private Sub Arrange()
            If Panel Is Nothing Then Return
            Dim w = Math.Max(0, Width - 2), bottom = Height - 1
            _primary.SetBounds(1, 1, w, _primary.Height)
            If _showSecondary Then
                bottom -= _secondary.Height
                _secondary.SetBounds(1, bottom, w, _secondary.Height)
            End If
            Panel.SetBounds(1, _primary.Bottom, w, Math.Max(0, bottom - _primary.Bottom))
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            Arrange()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
