' Stand-in for DevComponents.DotNetBar.Validator: validators that check a control's text, and a
' SuperValidator that runs them, marks the failing controls and reports their messages.
Imports System.Text.RegularExpressions

Namespace DevComponents.DotNetBar.Validator

    Public Enum eHighlightColor
        None
        Red
    End Enum

    Public MustInherit Class ValidatorBase
        Public Property ErrorMessage As String
        Public Property HighlightColor As eHighlightColor = eHighlightColor.Red
        Public MustOverride Function Validate(ByVal input As Control) As Boolean
    End Class

    Public Class RequiredFieldValidator
        Inherits ValidatorBase

        Public Overrides Function Validate(ByVal input As Control) As Boolean
            Return input.Text.Trim() <> ""
        End Function
    End Class

    Public Class RegularExpressionValidator
        Inherits ValidatorBase
        Public Property ValidationExpression As String

        Public Overrides Function Validate(ByVal input As Control) As Boolean
            Return Regex.IsMatch(input.Text, Me.ValidationExpression)
        End Function
    End Class

    Public Class Highlighter
        Inherits Component
        Public Property ContainerControl As Control
        Private ReadOnly _colors As New Dictionary(Of Control, Color)

        ''' <summary>
        ''' Marks a failing control by tinting its background MistyRose and, for None, puts back the
        ''' colour saved on the first call; DotNetBar's Highlighter draws a coloured border around
        ''' the control instead.
        ''' </summary>
        Public Sub SetHighlightColor(ByVal c As Control, ByVal color As eHighlightColor)
            If Not _colors.ContainsKey(c) Then _colors(c) = c.BackColor
            c.BackColor = If(color = eHighlightColor.Red, Drawing.Color.MistyRose, _colors(c))
        End Sub
    End Class

    Public Class SuperValidator
        Inherits Component
        Public Property ContainerControl As Control
        Public Property ErrorProvider As ErrorProvider
        Public Property Highlighter As Highlighter
        Private ReadOnly _rules As New List(Of KeyValuePair(Of Control, ValidatorBase))

        Public Sub SetValidator1(ByVal c As Control, ByVal validator As ValidatorBase)
            _rules.Add(New KeyValuePair(Of Control, ValidatorBase)(c, validator))
        End Sub

        ''' <summary>Runs every validator, marks each control by its first failure; True when all pass.</summary>
        Public Function Validate() As Boolean
            Dim failed As New Dictionary(Of Control, ValidatorBase)
            For Each rule As KeyValuePair(Of Control, ValidatorBase) In _rules
                If Not failed.ContainsKey(rule.Key) AndAlso Not rule.Value.Validate(rule.Key) Then failed(rule.Key) = rule.Value
            Next
            For Each rule As KeyValuePair(Of Control, ValidatorBase) In _rules
                Dim failure As ValidatorBase = Nothing
                failed.TryGetValue(rule.Key, failure)
                If Me.ErrorProvider IsNot Nothing Then Me.ErrorProvider.SetError(rule.Key, If(failure Is Nothing, "", failure.ErrorMessage))
                If Me.Highlighter IsNot Nothing Then Me.Highlighter.SetHighlightColor(rule.Key, If(failure Is Nothing, eHighlightColor.None, failure.HighlightColor))
            Next
            Return failed.Count = 0
        End Function
    End Class

End Namespace
