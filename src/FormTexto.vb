''' <summary>
''' Shows a text (the history, as plain text or as HTML source) in a read-only box from which it
''' can be selected and copied. The caller sets the title.
''' </summary>
Public Class FormTexto

    Public Sub ShowMeTextView(ByVal Texto As String)
        Me.Texto.Text = Texto
        Show()
    End Sub

End Class
