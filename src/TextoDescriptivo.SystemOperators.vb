' Handles six buttons on a Windows Forms calculator that apply power, root, logarithm, sine,
' cosine and tangent to the text in the Numero1 and Numero2 boxes through the BigNumbers "System"
' operations. Each handler reads the box text and validates it. Input that fails both
' IsNegativeAndNumber and IsNumber is rejected with a message box. Otherwise the handler passes
' the raw strings to the matching BigNumbers method, appends a history line to Listado with every
' number formatted by FormatNumberViewMiles, and writes the unformatted result to Resultado. The
' handlers keep no state of their own beyond the form's controls.
Partial Public Class TextoDescriptivo
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Private Sub PotenciaSistema_Click(sender As Object, e As EventArgs) Handles PotenciaSistema.Click
        ' Because of On Error Resume Next, an exception in any later call does not stop the
        ' handler; execution continues at the next statement. If PotenciaSistema throws, Potencia
        ' stays Nothing and is still added to the list and shown.
        On Error Resume Next

        Dim Numero1String As String
        Dim Numero2String As String

        Numero1String = Numero1.Text
        Numero2String = Numero2.Text

        ' A value is accepted when either check passes, so the message appears only when the text
        ' is neither a negative number nor a plain number.
        If Not BigNumbers.IsNegativeAndNumber(Numero1String) Then
            If Not BigNumbers.IsNumber(Numero1String) Then
                MsgBox("Not a Number 1", vbExclamation, "No Number 1")
                Exit Sub
            End If
        End If

        ' The second operand must pass the same two-step check before any calculation runs; the
        ' first failing operand ends the handler.
        If Not BigNumbers.IsNegativeAndNumber(Numero2String) Then
            If Not BigNumbers.IsNumber(Numero2String) Then
                MsgBox("Not a Number 2", vbExclamation, "No Number 2")
                Exit Sub
            End If
        End If

        Dim Potencia As String = Nothing

        ' Both operands are passed as the unformatted box text; thousands formatting is applied
        ' only to the history line.
        Potencia = BigNumbers.PotenciaSistema(Numero1String, Numero2String)

        ' The history entry reads as result = base ^ exponent, with Numero1 as the base and
        ' Numero2 as the exponent.
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Potencia) & " = " & BigNumbers.FormatNumberViewMiles(Numero1String) & " ^ " & BigNumbers.FormatNumberViewMiles(Numero2String) & " System Operator")

        ' Resultado receives the raw result string, not the formatted text shown in Listado.
        Resultado.Text = Potencia

    End Sub

    Private Sub RaizSistema_Click(sender As Object, e As EventArgs) Handles RaizSistema.Click
        On Error Resume Next

        Dim Numero1String As String
        Dim Numero2String As String

        Numero1String = Numero1.Text
        Numero2String = Numero2.Text

        If Not BigNumbers.IsNegativeAndNumber(Numero1String) Then
            If Not BigNumbers.IsNumber(Numero1String) Then
                MsgBox("Not a Number 1", vbExclamation, "No Number 1")
                Exit Sub
            End If
        End If

        If Not BigNumbers.IsNegativeAndNumber(Numero2String) Then
            If Not BigNumbers.IsNumber(Numero2String) Then
                MsgBox("Not a Number 2", vbExclamation, "No Number 2")
                Exit Sub
            End If
        End If
        Dim Raiz As String = Nothing

        ' Numero1 and Numero2 are passed in that order, and the history line below shows them in
        ' the same order around "yRoot".
        Raiz = BigNumbers.RaizSistema(Numero1String, Numero2String)


        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Raiz) & " = " & BigNumbers.FormatNumberViewMiles(Numero1String) & " yRoot " & BigNumbers.FormatNumberViewMiles(Numero2String) & " System Operator")

        Resultado.Text = Raiz


    End Sub

    Private Sub LogaritmoSistema_Click(sender As Object, e As EventArgs) Handles LogaritmoSistema.Click
        On Error Resume Next

        Dim Numero1String As String
        Dim Numero2String As String

        Numero1String = Numero1.Text
        Numero2String = Numero2.Text


        If Not BigNumbers.IsNegativeAndNumber(Numero1String) Then
            If Not BigNumbers.IsNumber(Numero1String) Then
                MsgBox("Not a Number 1", vbExclamation, "No Number 1")
                Exit Sub
            End If
        End If

        If Not BigNumbers.IsNegativeAndNumber(Numero2String) Then
            If Not BigNumbers.IsNumber(Numero2String) Then
                MsgBox("Not a Number 2", vbExclamation, "No Number 2")
                Exit Sub
            End If
        End If


        Dim Logaritmo As String = Nothing

        ' The operands go to LogaritmoSistema in box order, and the history line below records
        ' them the same way around "LOG".
        Logaritmo = BigNumbers.LogaritmoSistema(Numero1String, Numero2String)

        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Logaritmo) & " = " & BigNumbers.FormatNumberViewMiles(Numero1String) & " LOG " & BigNumbers.FormatNumberViewMiles(Numero2String) & " System Operator")

        Resultado.Text = Logaritmo
    End Sub

    Private Sub SenoSistema_Click(sender As Object, e As EventArgs) Handles SenoSistema.Click
        On Error Resume Next

        Dim Numero1String As String

        Numero1String = Numero1.Text


        ' The trigonometric handlers read and validate only Numero1, so whatever is in Numero2 is
        ' ignored.
        If Not BigNumbers.IsNegativeAndNumber(Numero1String) Then
            If Not BigNumbers.IsNumber(Numero1String) Then
                MsgBox("Not a Number 1", vbExclamation, "No Number 1")
                Exit Sub
            End If
        End If


        Dim Seno As String = Nothing

        ' The single operand text is passed unchanged to SenoSistema, and its result goes both to
        ' the list and to Resultado.
        Seno = BigNumbers.SenoSistema(Numero1String)

        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Seno) & " = Sin " & BigNumbers.FormatNumberViewMiles(Numero1String) & " System Operator")

        Resultado.Text = Seno

    End Sub

    Private Sub CosenoSistema_Click(sender As Object, e As EventArgs) Handles CosenoSistema.Click
        On Error Resume Next

        Dim Numero1String As String

        Numero1String = Numero1.Text


        If Not BigNumbers.IsNegativeAndNumber(Numero1String) Then
            If Not BigNumbers.IsNumber(Numero1String) Then
                MsgBox("Not a Number 1", vbExclamation, "No Number 1")
                Exit Sub
            End If
        End If


        Dim Coseno As String = Nothing

        ' The flow is the same as for sine, with only the BigNumbers method and the "Cos" label
        ' differing.
        Coseno = BigNumbers.CosenoSistema(Numero1String)

        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Coseno) & " = Cos " & BigNumbers.FormatNumberViewMiles(Numero1String) & " System Operator")

        Resultado.Text = Coseno
    End Sub

    Private Sub TangenteSistema_Click(sender As Object, e As EventArgs) Handles TangenteSistema.Click
        On Error Resume Next

        Dim Numero1String As String

        Numero1String = Numero1.Text


        If Not BigNumbers.IsNegativeAndNumber(Numero1String) Then
            If Not BigNumbers.IsNumber(Numero1String) Then
                MsgBox("Not a Number 1", vbExclamation, "No Number 1")
                Exit Sub
            End If
        End If


        Dim Tangente As String = Nothing

        ' The flow is the same as for sine, with only the BigNumbers method and the "Tan" label
        ' differing.
        Tangente = BigNumbers.TangenteSistema(Numero1String)

        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Tangente) & " = Tan " & BigNumbers.FormatNumberViewMiles(Numero1String) & " System Operator")


        Resultado.Text = Tangente
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The component container is released only on an explicit dispose and only if it was
            ' ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Running in Finally means the base Form cleanup always happens, even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
