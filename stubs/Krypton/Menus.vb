' Stand-in for the Krypton Toolkit: KryptonCommand, the KryptonContextMenu family (shown through a
' ContextMenuStrip) and KryptonDropButton (a button whose arrow part opens its context menu).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace ComponentFactory.Krypton.Toolkit

    ''' <summary>An action shared by buttons and menu items: each click on one of them raises Execute.</summary>
    Public Class KryptonCommand
        Inherits Component

        Public Event Execute As EventHandler

        Public Property Text As String = ""

        Public Sub PerformExecute()
            RaiseEvent Execute(Me, EventArgs.Empty)
        End Sub
    End Class

    Public MustInherit Class KryptonContextMenuItemBase
        ''' <summary>Adds the strip items that show this entry.</summary>
        Friend MustOverride Sub AddTo(ByVal target As ToolStripItemCollection)
    End Class

    ''' <summary>A bold caption row, with its extra text after it.</summary>
    Public Class KryptonContextMenuHeading
        Inherits KryptonContextMenuItemBase

        Public Property Text As String = "Heading"
        Public Property ExtraText As String = ""

        Friend Overrides Sub AddTo(ByVal target As ToolStripItemCollection)
            Dim label As New ToolStripLabel((Text & "  " & ExtraText).Trim())
            label.Font = New Font(label.Font, FontStyle.Bold)
            target.Add(label)
        End Sub
    End Class

    ''' <summary>A group of entries, set apart from what comes before it by a separator.</summary>
    Public Class KryptonContextMenuItems
        Inherits KryptonContextMenuItemBase

        Public ReadOnly Property Items As New List(Of KryptonContextMenuItemBase)

        Friend Overrides Sub AddTo(ByVal target As ToolStripItemCollection)
            If target.Count > 0 AndAlso Items.Count > 0 Then target.Add(New ToolStripSeparator())
            For Each item In Items
                item.AddTo(target)
            Next
        End Sub
    End Class

    ''' <summary>A clickable entry; a click executes its command.</summary>
    Public Class KryptonContextMenuItem
        Inherits KryptonContextMenuItemBase

        Public Property Text As String = "Menu Item"
        Public Property KryptonCommand As KryptonCommand

        Public Sub PerformClick()
            If KryptonCommand IsNot Nothing Then KryptonCommand.PerformExecute()
        End Sub

        Friend Overrides Sub AddTo(ByVal target As ToolStripItemCollection)
            target.Add(Text, Nothing, Sub(s, e) PerformClick())
        End Sub
    End Class

    ''' <summary>A checkable entry, checked when clicked.</summary>
    Public Class KryptonContextMenuRadioButton
        Inherits KryptonContextMenuItemBase

        Public Property Text As String = "RadioButton"
        Public Property ExtraText As String = ""
        Public Property Checked As Boolean

        Friend Overrides Sub AddTo(ByVal target As ToolStripItemCollection)
            Dim item As New ToolStripMenuItem(Text, Nothing, Sub(s, e) Checked = True)
            item.Checked = Checked
            item.ShortcutKeyDisplayString = ExtraText
            target.Add(item)
        End Sub
    End Class

    Public Class KryptonContextMenu
        Inherits Component

        Private ReadOnly _strip As New ContextMenuStrip()

        Public ReadOnly Property Items As New List(Of KryptonContextMenuItemBase)

        ''' <summary>The strip that shows the menu, refilled from Items on each access while it is closed.</summary>
        Public ReadOnly Property ContextMenuStrip As ContextMenuStrip
            Get
                If _strip.Visible Then Return _strip
                _strip.Items.Clear()
                For Each item In Items
                    item.AddTo(_strip.Items)
                Next
                Return _strip
            End Get
        End Property

        ''' <summary>Shows the menu under the control.</summary>
        Public Sub Show(ByVal caller As Control)
            Show(caller, False)
        End Sub

        Friend Sub Show(ByVal caller As Control, ByVal above As Boolean)
            If above Then
                ContextMenuStrip.Show(caller, Point.Empty, ToolStripDropDownDirection.AboveRight)
            Else
                ContextMenuStrip.Show(caller, New Point(0, caller.Height))
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then _strip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>
    ''' A button with a drop-down part (an arrow area at the DropDownPosition edge): clicking the body
    ''' raises Click and executes the command, clicking the arrow part opens the context menu.
    ''' </summary>
    Public Class KryptonDropButton
        Inherits KryptonButton

        Private Const ArrowSize As Integer = 16
        Private _position As VisualOrientation = VisualOrientation.Right
        Private _orientation As VisualOrientation = VisualOrientation.Bottom
        Private _dropPressed As Boolean

        Public Sub New()
            Padding = New Padding(0, 0, ArrowSize, 0)
        End Sub

        Public Property KryptonContextMenu As KryptonContextMenu

        ''' <summary>The edge the arrow part sits on.</summary>
        Public Property DropDownPosition As VisualOrientation
            Get
                Return _position
            End Get
            Set(ByVal value As VisualOrientation)
                _position = value
                Dim a = ArrowSize
                Padding = New Padding(If(value = VisualOrientation.Left, a, 0), If(value = VisualOrientation.Top, a, 0),
                                      If(value = VisualOrientation.Right, a, 0), If(value = VisualOrientation.Bottom, a, 0))
                Invalidate()
            End Set
        End Property

        ''' <summary>The way the arrow points; Top opens the menu above the button, otherwise below.</summary>
        Public Property DropDownOrientation As VisualOrientation
            Get
                Return _orientation
            End Get
            Set(ByVal value As VisualOrientation)
                _orientation = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Does what a click on the arrow part does: opens the context menu.</summary>
        Public Sub PerformDropDown()
            If KryptonContextMenu IsNot Nothing Then KryptonContextMenu.Show(Me, _orientation = VisualOrientation.Top)
        End Sub

        Private Function DropRectangle() As Rectangle
            Dim r = ClientRectangle, a = ArrowSize
            Select Case _position
                Case VisualOrientation.Left : Return New Rectangle(0, 0, a, r.Height)
                Case VisualOrientation.Top : Return New Rectangle(0, 0, r.Width, a)
                Case VisualOrientation.Bottom : Return New Rectangle(0, r.Height - a, r.Width, a)
                Case Else : Return New Rectangle(r.Width - a, 0, a, r.Height)
            End Select
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            _dropPressed = e.Button = MouseButtons.Left AndAlso DropRectangle().Contains(e.Location)
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If Not ClientRectangle.Contains(e.Location) Then _dropPressed = False
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            Dim drop = _dropPressed AndAlso KryptonContextMenu IsNot Nothing
            _dropPressed = False
            If drop Then PerformDropDown() Else MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim d = DropRectangle(), c = New Point(d.X + d.Width \ 2, d.Y + d.Height \ 2)
            Dim vertical = _position = VisualOrientation.Left OrElse _position = VisualOrientation.Right
            Dim edge = If(_position = VisualOrientation.Right, d.Left, If(_position = VisualOrientation.Bottom, d.Top, If(vertical, d.Right, d.Bottom)))
            Using p As New Pen(SystemColors.ControlDark)
                If vertical Then e.Graphics.DrawLine(p, edge, d.Top + 4, edge, d.Bottom - 5) Else e.Graphics.DrawLine(p, d.Left + 4, edge, d.Right - 5, edge)
            End Using
            Dim tip As Point(), s = 3
            Select Case _orientation
                Case VisualOrientation.Top : tip = {New Point(c.X - s, c.Y + 2), New Point(c.X + s + 1, c.Y + 2), New Point(c.X, c.Y - 2)}
                Case VisualOrientation.Left : tip = {New Point(c.X + 2, c.Y - s), New Point(c.X + 2, c.Y + s + 1), New Point(c.X - 2, c.Y)}
                Case VisualOrientation.Right : tip = {New Point(c.X - 2, c.Y - s), New Point(c.X - 2, c.Y + s + 1), New Point(c.X + 2, c.Y)}
                Case Else : tip = {New Point(c.X - s, c.Y - 2), New Point(c.X + s + 1, c.Y - 2), New Point(c.X, c.Y + 2)}
            End Select
            Using b As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                e.Graphics.FillPolygon(b, tip)
            End Using
        End Sub
    End Class

End Namespace
