' Stand-in for DevComponents.DotNetBar's ribbon: a strip of tab buttons above their panels;
' checking a tab shows its panel and, through the radio buttons' own rule, hides the others.
Namespace DevComponents.DotNetBar

    Public Class RibbonControl
        Inherits Panel

        Private ReadOnly _strip As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30}

        Public Sub New()
            Me.Controls.Add(_strip)
        End Sub

        ''' <summary>The tabs, in the strip above the panels.</summary>
        Public ReadOnly Property Items As Control.ControlCollection
            Get
                Return _strip.Controls
            End Get
        End Property

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' Docked last, so a filling panel takes what the strip leaves.
            e.Control.BringToFront()
        End Sub
    End Class

    Public Class RibbonPanel
        Inherits Panel
        Public Property AutoOverflowEnabled As Boolean
        Public Property ButtonMoreEnabled As Boolean
        Public Property ButtonMoreVisible As Boolean
        Public ReadOnly Property Style As New ElementStyle
    End Class

    Public Class RibbonTabItem
        Inherits RadioButton

        Public Property Panel As RibbonPanel

        Public Sub New()
            Me.Appearance = Appearance.Button
            Me.AutoSize = True
        End Sub

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            MyBase.OnCheckedChanged(e)
            If Me.Panel IsNot Nothing Then Me.Panel.Visible = Me.Checked
        End Sub
    End Class

End Namespace
