' Stand-in for the DotNetBar UI library (DevComponents): only the members the program's
' designers and code use, each handing on to the WinForms control it extends.

Namespace DevComponents.DotNetBar

    Public Enum eDotNetBarStyle
        Office2007
        Office2010
        Windows7
        StyleManagerControlled
    End Enum

    Public Enum eButtonColor
        BlueOrb
        BlueWithBackground
        Office2007WithBackground
        OrangeWithBackground
    End Enum

    Public Enum eStyle
        Office2007Black
    End Enum

    Public Enum eCornerType
        Square
    End Enum

    ''' <summary>A form whose title is TitleText (the window's Text).</summary>
    Public Class Office2007Form
        Inherits Form

        Public Property EnableGlass As Boolean = True

        Public Property TitleText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
    End Class

    Public Class ButtonX
        Inherits Button

        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
    End Class

    Public Class StyleManager
        Inherits System.ComponentModel.Component

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property ManagerColorTint As Color
        Public Property ManagerStyle As eStyle
    End Class

    Public Class ElementStyle
        Public Property [Class] As String
        Public Property CornerType As eCornerType
    End Class

    ''' <summary>Hands on to MessageBox.</summary>
    Public NotInheritable Class MessageBoxEx
        Public Shared Property EnableGlass As Boolean = True
        Public Shared Property MessageBoxTextColor As Color

        Public Shared Function Show(text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function

        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return MessageBox.Show(text, caption)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(text, caption, buttons)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class CheckBoxX
        Inherits CheckBox

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property CheckValue As Object
        Public Property Style As eDotNetBarStyle

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property
    End Class

    ''' <summary>A combo box that selects the item whose text is set as its Text.</summary>
    Public Class ComboBoxEx
        Inherits ComboBox

        Public Property Style As eDotNetBarStyle

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Dim index As Integer = FindStringExact(value)
                If index >= 0 Then SelectedIndex = index Else MyBase.Text = value
            End Set
        End Property

        ''' <summary>Draws each item as its text (the designers set DrawMode OwnerDrawFixed, as DotNetBar draws its own list).</summary>
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class ProgressBarX
        Inherits ProgressBar

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Shadows Property Style As eDotNetBarStyle
    End Class

End Namespace

Namespace DevComponents.Editors

    ''' <summary>An item of a ComboBoxEx, shown as its Text.</summary>
    Public Class ComboItem
        Public Property Text As String

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

End Namespace
