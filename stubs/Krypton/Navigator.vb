' Stand-in for the Krypton Navigator: KryptonNavigator shows its pages as the tabs of a TabControl,
' the selected page in front.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace ComponentFactory.Krypton.Navigator

    Public Class KryptonPage
        Inherits TabPage
    End Class

    Public Class KryptonNavigator
        Inherits TabControl
        Implements ISupportInitialize

        Public ReadOnly Property Pages As TabPageCollection
            Get
                Return TabPages
            End Get
        End Property

        Public Property SelectedPage As KryptonPage
            Get
                Return TryCast(SelectedTab, KryptonPage)
            End Get
            Set(ByVal value As KryptonPage)
                SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
