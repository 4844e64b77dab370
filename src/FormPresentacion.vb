''' <summary>
''' The presentation window: shown by itself for a moment at start, with a message while PI is
''' computed, and as the About dialog.
''' </summary>
Public Class FormPresentacion

    ''' <summary>
    ''' Shows the window until its timer ends it; the caller waits meanwhile.
    ''' </summary>
    Public Sub ActivateAutoHide()
        Aceptar.Visible = False
        TiempoOcultar.Enabled = True
        ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the window with the given text and returns; the caller closes it when its work ends.
    ''' </summary>
    Public Sub ActivateForProgress(ByVal Texto As String)
        Aceptar.Visible = False
        LabelMensaje.Text = Texto
        Show()
        Refresh()
    End Sub

    Private Sub TiempoOcultar_Tick(sender As Object, e As EventArgs) Handles TiempoOcultar.Tick
        TiempoOcultar.Enabled = False
        Close()
    End Sub

End Class
