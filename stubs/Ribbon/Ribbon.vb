' Stand-in for the third-party ribbon control library (types in namespace System.Windows.Forms).
' Only the types and members that Abjad calls; declarations first, drawing to be added.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace System.Windows.Forms

    Public Enum RibbonElementSizeMode
        None
        Compact
        Medium
        Large
    End Enum

    Public Enum RibbonArrowDirection
        Up
        Down
        Right
        Left
    End Enum

    Public Enum RibbonButtonStyle
        Normal
        DropDown
        SplitDropDown
    End Enum

    Public Enum RibbonPanelFlowDirection
        Bottom
        Right
    End Enum

    Public Delegate Sub RibbonItemEventHandler(sender As Object, e As RibbonItemEventArgs)

    Public Class RibbonItemEventArgs
        Inherits EventArgs
        Public Sub New(item As RibbonItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As RibbonItem
    End Class

    Public Class RibbonForm
        Inherits Form
    End Class

    Public Class RibbonItemCollection
        Inherits Collections.ObjectModel.Collection(Of RibbonItem)
    End Class

    Public Class RibbonTabCollection
        Inherits Collections.ObjectModel.Collection(Of RibbonTab)
    End Class

    Public Class RibbonPanelCollection
        Inherits Collections.ObjectModel.Collection(Of RibbonPanel)
    End Class

    Public MustInherit Class RibbonItem
        Inherits Component
        Public Event Click As EventHandler
        Public Event MouseEnter As MouseEventHandler
        Public Event MouseLeave As MouseEventHandler
        Public Property Text As String
        Public Property Tag As Object
        Public Property ToolTip As String
        Public Property ToolTipTitle As String
        Public Property ToolTipImage As Image
        Public Property AltKey As String
        Public Property Checked As Boolean
        Public Property MaxSizeMode As RibbonElementSizeMode
        Public Property MinSizeMode As RibbonElementSizeMode
        Public Property Image As Image
        Public ReadOnly Property Selected As Boolean
            Get
                Return IsSelected
            End Get
        End Property
        Protected Friend IsSelected As Boolean

        Protected Friend Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub
        Protected Friend Overridable Sub OnMouseEnter(e As MouseEventArgs)
            IsSelected = True
            RaiseEvent MouseEnter(Me, e)
        End Sub
        Protected Friend Overridable Sub OnMouseLeave(e As MouseEventArgs)
            IsSelected = False
            RaiseEvent MouseLeave(Me, e)
        End Sub
    End Class

    Public Class RibbonButton
        Inherits RibbonItem
        Public Sub New()
        End Sub
        Public Sub New(text As String)
            Me.Text = text
        End Sub
        Public Property SmallImage As Image
        Public Property Style As RibbonButtonStyle
        Public Property DropDownArrowDirection As RibbonArrowDirection
        Public ReadOnly Property DropDownItems As New RibbonItemCollection
        Public Property DropDownResizable As Boolean
        Public Property MaximumSize As Size
        Public Sub PerformClick()
            OnClick(New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        End Sub
    End Class

    Public Class RibbonOrbMenuItem
        Inherits RibbonButton
    End Class

    Public Class RibbonDescriptionMenuItem
        Inherits RibbonButton
        Public Property Description As String
        Public Property DescriptionBounds As Rectangle
    End Class

    Public Class RibbonOrbOptionButton
        Inherits RibbonButton
    End Class

    Public Class RibbonOrbRecentItem
        Inherits RibbonButton
        Public Sub New()
        End Sub
        Public Sub New(text As String)
            MyBase.New(text)
        End Sub
    End Class

    Public Class RibbonItemGroup
        Inherits RibbonItem
        Public ReadOnly Property Items As New RibbonItemCollection
    End Class

    Public Class RibbonSeparator
        Inherits RibbonItem
    End Class

    Public Class RibbonHost
        Inherits RibbonItem
        Public Property HostedControl As Control
    End Class

    Public Class RibbonCheckBox
        Inherits RibbonItem
    End Class

    Public Class RibbonButtonList
        Inherits RibbonItem
        Public ReadOnly Property Buttons As New RibbonItemCollection
        Public ReadOnly Property DropDownItems As New RibbonItemCollection
        Public Property ButtonsSizeMode As RibbonElementSizeMode
        Public Property FlowToBottom As Boolean
        Public Property ItemsSizeInDropwDownMode As Size
        Public Property ItemsWideInLargeMode As Integer
        Public Property ItemsWideInMediumMode As Integer
    End Class

    Public Class RibbonTextBox
        Inherits RibbonItem
        Public Property TextBoxText As String
        Public Property TextBoxWidth As Integer
    End Class

    Public Class RibbonComboBox
        Inherits RibbonTextBox
        Public Event DropDownItemClicked As RibbonItemEventHandler
        Public ReadOnly Property DropDownItems As New RibbonItemCollection
        Public Property DropDownMaxHeight As Integer
        Public Property DropDownResizable As Boolean
        Public Sub ShowDropDown()
        End Sub
        Protected Friend Sub OnDropDownItemClicked(item As RibbonItem)
            TextBoxText = item.Text
            RaiseEvent DropDownItemClicked(Me, New RibbonItemEventArgs(item))
        End Sub
    End Class

    Public Class RibbonTab
        Inherits Component
        Public Property Text As String
        Public Property ToolTipTitle As String
        Public ReadOnly Property Panels As New RibbonPanelCollection
    End Class

    Public Class RibbonPanel
        Inherits Component
        Public Event ButtonMoreClick As EventHandler
        Public Property Text As String
        Public ReadOnly Property Items As New RibbonItemCollection
        Public Property FlowsTo As RibbonPanelFlowDirection
        Protected Friend Sub OnButtonMoreClick(e As EventArgs)
            RaiseEvent ButtonMoreClick(Me, e)
        End Sub
    End Class

    Public Class RibbonQuickAccessToolbar
        Public ReadOnly Property Items As New RibbonItemCollection
    End Class

    Public Class RibbonOrbDropDown
        Inherits Control
        Public ReadOnly Property MenuItems As New RibbonItemCollection
        Public ReadOnly Property OptionItems As New RibbonItemCollection
        Public ReadOnly Property RecentItems As New RibbonItemCollection
        Public Property BorderRoundness As Integer
    End Class

    Public Class RibbonRenderer
    End Class

    Public Class RibbonProfesionalRendererColorTable
        Public Property RibbonBackground As Color = SystemColors.Control
        Public Sub ReadThemeIniFile(iniContent As String)
        End Sub
    End Class

    Public Class RibbonProfessionalRenderer
        Inherits RibbonRenderer
        Public Property ColorTable As New RibbonProfesionalRendererColorTable
        Public Shared Function RoundRectangle(r As Rectangle, radius As Integer) As GraphicsPath
            Dim path As New GraphicsPath
            path.AddRectangle(r)
            Return path
        End Function
    End Class

    Public Class Ribbon
        Inherits Control
        Public Property Minimized As Boolean
        Public ReadOnly Property OrbDropDown As New RibbonOrbDropDown
        Public Property OrbImage As Image
        Public Property OrbText As String
        Public ReadOnly Property QuickAcessToolbar As New RibbonQuickAccessToolbar
        Public Property Renderer As RibbonRenderer = New RibbonProfessionalRenderer
        Public ReadOnly Property Tabs As New RibbonTabCollection
        Public Property TabsMargin As Padding
    End Class

End Namespace
