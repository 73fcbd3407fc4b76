' Stand-in for the part of MaskedTextBox that Mono's System.Windows.Forms leaves out: it never
' raises TypeValidationCompleted, so a validated time was never read. This subclass parses the text
' with ValidatingType when the box is validated (focus leaving it) and raises the event, as .NET
' does. Where the runtime raises it itself (no such event key), it adds nothing.
Namespace Stubs

    Public Class MaskedTextBox
        Inherits System.Windows.Forms.MaskedTextBox

        Private Shared ReadOnly Cle As Object = GetType(System.Windows.Forms.MaskedTextBox).GetField("TypeValidationCompletedEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)?.GetValue(Nothing)

        Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
            MyBase.OnValidating(e)
            If Cle Is Nothing OrElse ValidatingType Is Nothing Then Exit Sub
            Dim Valeur As Object = Nothing
            Dim Valide As Boolean = True
            Try
                Valeur = ComponentModel.TypeDescriptor.GetConverter(ValidatingType).ConvertFromString(Nothing, Globalization.CultureInfo.CurrentCulture, Text)
            Catch ex As Exception
                Valide = False
            End Try
            Dim Args As New TypeValidationEventArgs(ValidatingType, Valide, Valeur, If(Valide, "", "Type validation failed"))
            CType(Events(Cle), TypeValidationEventHandler)?.Invoke(Me, Args)
            e.Cancel = e.Cancel Or Args.Cancel
        End Sub

    End Class

End Namespace
