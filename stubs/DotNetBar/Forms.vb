' Stand-in for DevComponents.DotNetBar (a commercial control library no registry serves): the
' form, labels, buttons and panels the project calls, as plain Windows Forms controls.
Namespace DevComponents.DotNetBar

    Public Class Office2007RibbonForm
        Inherits Form
        Public Property TextDescription As String
    End Class

    ''' <summary>Colour and border settings of a control; kept, not drawn.</summary>
    Public Class ElementStyle
        Public Property [Class] As String
        Public Property Alignment As StringAlignment
    End Class

    Public Enum eButtonColor
        OrangeWithBackground
    End Enum

    Public Class Office2007StartButton
        Public Property Name As String
        Public Property Text As String
        Public Property Visible As Boolean
        Public Property ShowSubItems As Boolean
        Public Property AutoExpandOnClick As Boolean
        Public Property CanCustomize As Boolean
        Public Property ImagePaddingHorizontal As Integer
    End Class

    Public Class LabelX
        Inherits Label
        Public ReadOnly Property BackgroundStyle As New ElementStyle
    End Class

    Public Class ButtonX
        Inherits Button
        Public Property ColorTable As eButtonColor
    End Class

    Public Class BubbleButton
        Inherits Button
    End Class

    Public Class PanelEx
        Inherits Panel
    End Class

    Public Class ExpandablePanel
        Inherits GroupBox
    End Class

    ''' <summary>
    ''' An empty component here, so no tooltip is ever shown, whereas DotNetBar's SuperTooltip shows
    ''' the tooltips set for the controls it is attached to.
    ''' </summary>
    Public Class SuperTooltip
        Inherits Component
    End Class

    Public Class StyleManager
        Inherits Component
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class TextBoxX
        Inherits TextBox
        Public ReadOnly Property Border As New ElementStyle
        Public Property WatermarkColor As Color
    End Class

    Public Class CheckBoxX
        Inherits CheckBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
    End Class

    Public Class ListViewEx
        Inherits ListView
    End Class

    Public Class ProgressBarX
        Inherits ProgressBar
    End Class

End Namespace
