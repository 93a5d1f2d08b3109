' Replacement for the outside control library glblControls, which cannot be had here: a TextBox
' that checks its text when the user leaves it and marks a wrong text with an error icon.
Imports System.Windows.Forms

Namespace glblControls
    Public Class TextBox
        Inherits System.Windows.Forms.TextBox

        Public Enum ValidationModes
            IsDecimal
        End Enum

        Private ReadOnly errorIcon As New ErrorProvider

        Public Property ValidationMode As ValidationModes
        Public Property Required As Boolean
        Public Property ShowErrorIcon As Boolean
        Public Property TextBox As System.Windows.Forms.TextBox

        'an empty box is only wrong when it is Required; otherwise the mode decides.
        Protected Overrides Sub OnValidated(ByVal e As System.EventArgs)
            MyBase.OnValidated(e)
            Dim message As String = ""
            Dim value As Decimal
            If Text = "" Then
                If Required Then message = "A value is required."
            ElseIf ValidationMode = ValidationModes.IsDecimal AndAlso Not Decimal.TryParse(Text, value) Then
                message = "The value must be a decimal number."
            End If
            If ShowErrorIcon Then errorIcon.SetError(Me, message)
        End Sub
    End Class
End Namespace
