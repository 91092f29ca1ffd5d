' Stand-in for DevComponents.DotNetBar, a commercial control suite that no package registry serves.
' It holds only the types and members that Nucleus' forms use, built on plain Windows Forms.
' Members that only style the real controls are plain properties.

Public Enum eButtonColor
    BlueWithBackground
End Enum

Public Enum eDotNetBarStyle
    StyleManagerControlled
    Windows7
End Enum

Public Enum eCornerType
    Square
End Enum

Public Enum eItemAlignment
    Near
    Center
    Far
End Enum

Public Enum eImagePosition
    Top
End Enum

Public Class Office2007Form
    Inherits Form
    Public Property EnableGlass As Boolean
End Class

Public Class ElementStyle
    Public Property [Class] As String
    Public Property CornerType As eCornerType
End Class

Public Class ButtonX
    Inherits Button
    Public Property ColorTable As eButtonColor
    Public Property ImageTextSpacing As Integer
    Public Property Style As eDotNetBarStyle

    ' Mono draws no text on a button too low for a line of its font, as the forms' buttons are.
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                              TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
    End Sub
End Class

Namespace Controls
    Public Class CheckBoxX
        Inherits CheckBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property CheckValue As Object
        Public Property FocusCuesEnabled As Boolean
        Public Property Style As eDotNetBarStyle
    End Class
End Namespace

Public NotInheritable Class MessageBoxEx
    Public Shared Function Show(ByVal text As String) As DialogResult
        Return MessageBox.Show(text)
    End Function
End Class

''' <summary>An item of a Bar or a SuperTabControl; the container shows it as a button.</summary>
Public Class BaseItem
    Inherits Component
    Public Property Name As String
    Public Property Text As String
    Public Property Visible As Boolean = True
    Public ReadOnly Property SubItems As New List(Of BaseItem)
    Public Event Click As EventHandler
    Friend Button As Button

    Friend Function CreateButton() As Button
        Button = New Button With {.Text = Text, .AutoSize = True, .FlatStyle = FlatStyle.Flat, .Visible = Visible}
        AddHandler Button.Click, Sub() RaiseClick()
        Return Button
    End Function

    Public Overridable Sub RaiseClick()
        RaiseEvent Click(Me, EventArgs.Empty)
    End Sub
End Class

Public Class LabelItem
    Inherits BaseItem
    Public Property Cursor As Cursor
    Public Property ImagePosition As eImagePosition
    Public Property ItemAlignment As eItemAlignment
    Public Property TextAlignment As StringAlignment
    Public Property TextLineAlignment As StringAlignment
End Class

''' <summary>Holds a control that its parent ButtonItem shows in its popup.</summary>
Public Class ControlContainerItem
    Inherits BaseItem
    Public Property Control As Control
End Class

''' <summary>A button; one with sub items opens a popup of their controls when clicked.</summary>
Public Class ButtonItem
    Inherits BaseItem
    Public Property Checked As Boolean
    Private popup As Form

    Public Overrides Sub RaiseClick()
        If SubItems.Count > 0 Then Expanded = Not Expanded
        MyBase.RaiseClick()
    End Sub

    Public Property Expanded As Boolean
        Get
            Return popup IsNot Nothing AndAlso popup.Visible
        End Get
        Set(ByVal value As Boolean)
            If Not value Then
                If popup IsNot Nothing Then popup.Hide()
                Return
            End If
            If popup Is Nothing Then
                popup = New Form With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False,
                                       .StartPosition = FormStartPosition.Manual}
                For Each item As ControlContainerItem In SubItems.OfType(Of ControlContainerItem)()
                    popup.ClientSize = item.Control.Size
                    popup.Controls.Add(item.Control)
                    item.Control.Show()
                Next
            End If
            If Button IsNot Nothing Then
                popup.Owner = Button.FindForm()
                popup.Location = Button.PointToScreen(New Point(0, Button.Height))
            End If
            popup.Show()
        End Set
    End Property

    Public Sub ClosePopup()
        Expanded = False
    End Sub
End Class

''' <summary>A strip of items, each shown as a button once the designer ends its initialisation.</summary>
Public Class Bar
    Inherits FlowLayoutPanel
    Implements ISupportInitialize
    Public ReadOnly Property Items As New List(Of BaseItem)

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
        For Each item As BaseItem In Items
            Controls.Add(item.CreateButton())
        Next
    End Sub
End Class

Public Class SuperTabControlBox
    Inherits BaseItem
    Public ReadOnly Property CloseBox As New BaseItem
    Public ReadOnly Property MenuBox As New BaseItem
End Class

Public Class SuperTabItem
    Inherits BaseItem
    Public Property AttachedControl As Control
    Public Property GlobalItem As Boolean
    Public Property Image As Image
    Public Property SelectedTabFont As Font
    Public Property TabFont As Font
    Public Property TabStripItem As BaseItem
    Public Property TextAlignment As Nullable(Of eItemAlignment)
End Class

Public Class SuperTabControlPanel
    Inherits Panel
    Public Property TabItem As SuperTabItem
End Class

''' <summary>Shows a header button for each SuperTabItem in Tabs; clicking one shows its AttachedControl.</summary>
Public Class SuperTabControl
    Inherits Control
    Implements ISupportInitialize
    Private ReadOnly header As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30}
    Private selected As Integer
    Public ReadOnly Property ControlBox As New SuperTabControlBox
    Public ReadOnly Property Tabs As New List(Of BaseItem)
    Public Property AntiAlias As Boolean
    Public Property ReorderTabsEnabled As Boolean
    Public Property SelectedTabFont As Font
    Public Property ShowFocusRectangle As Boolean
    Public Property TabFont As Font
    Public Property TabHorizontalSpacing As Integer
    Public Property TabVerticalSpacing As Integer

    Public Sub New()
        Controls.Add(header)
    End Sub

    Public Property SelectedTabIndex As Integer
        Get
            Return selected
        End Get
        Set(ByVal value As Integer)
            selected = value
            For Each tab As SuperTabItem In Tabs.OfType(Of SuperTabItem)()
                Dim shown As Boolean = Tabs.IndexOf(tab) = value
                tab.AttachedControl.Visible = shown
                If tab.Button IsNot Nothing Then tab.Button.BackColor = If(shown, Color.White, Color.Gainsboro)
            Next
        End Set
    End Property

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
        For Each tab As SuperTabItem In Tabs.OfType(Of SuperTabItem)()
            header.Controls.Add(tab.CreateButton())
            AddHandler tab.Click, Sub(sender, e) SelectedTabIndex = Tabs.IndexOf(CType(sender, BaseItem))
        Next
        ' Docked first, so the header keeps the top strip and the tab panels fill the rest.
        header.SendToBack()
        SelectedTabIndex = selected
    End Sub

    ' The designer resumes layout without performing it, which leaves the header unsized until shown.
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        PerformLayout()
    End Sub
End Class
