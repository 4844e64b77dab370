' Partial form code that keeps three input boxes (Numero1, Numero2, Numero3), a result box
' (Resultado) and the Listado history list in step. A timer tick re-reads the three inputs and
' rewrites the LargadaNumero1..3 labels with a classification text and a background colour: yellow
' for text that is not a number, orange when an ordering check between boxes fails, white
' otherwise. Button and menu handlers check their inputs with BigNumbers predicates and call a
' BigNumbers operation on the string values. They write the outcome to Resultado and append a line
' to Listado, which two viewer buttons render as plain text or as an HTML list in a new FormTexto.
' Most handlers begin with On Error Resume Next, so a failing statement is skipped and the next
' one runs; the binary and division buttons pair this with Err.Number to detect a failed Integer
' conversion.
Partial Public Class TextoDescriptivo
    Inherits Form

    ''' <summary>
    ''' Runs on every tick of the Tiempo timer, so labels and colours follow whatever is typed
    ''' without any change handler. The sections run in a fixed order: per-box classification for
    ''' boxes 1, 2 and 3, then the box 3 ordering check, then the box 1/2 ordering check. The later
    ''' sections overwrite the BackColor set by the earlier ones.
    ''' </summary>
    Private Sub Tiempo_Tick(sender As Object, e As EventArgs) Handles Tiempo.Tick
        ' Any exception from a BigNumbers call or string slice is skipped and the next statement
        ' runs. A label therefore keeps whatever text or colour it last received when a step
        ' fails.
        On Error Resume Next

        ' Refreshes the window title with the application version and the current date and time,
        ' so the title acts as a live clock at the timer's interval.
        Text = "Pelleno Power Calculator " & Application.ProductVersion & " - Autor: Marta Ruiz Soler ( " & FechaSolo(Now) & Space(1) & TextoHoraMinutosSegundos(Now) & " )"

        ' Default text; the numeric branches below replace it with a detailed description.
        LargadaNumero1.Text = Len(Numero1.Text) & " Numbers and Letters."

        ' True means the box does not hold a usable number. The later ordering checks are skipped
        ' when these flags are set.
        Dim NoNumberOkNumero1 As Boolean = False
        Dim NoNumberOkNumero2 As Boolean = False
        Dim NoNumberOkNumero3 As Boolean = False

        ' Text is valid when IsNegativeAndNumber accepts it, or when IsNumber accepts it on its
        ' own. Once IsNegativeAndNumber has accepted it, only an empty box is still flagged.
        If BigNumbers.IsNegativeAndNumber(Numero1.Text) = False Then
            If Not BigNumbers.IsNumber(Numero1.Text) Then
                NoNumberOkNumero1 = True
            End If
        Else
            If Len(Numero1.Text) = 0 Then
                NoNumberOkNumero1 = True
            End If
        End If

        Dim ParteEntera As String = Nothing
        Dim ParteDecimal As String = Nothing
        Dim EsNegativo As Boolean = False
        Dim EsBinario As Boolean = False
        Dim EsPeriodico As Boolean = False
        Dim Numero As String = Nothing

        ' Splits off a leading minus so the sign-free digits go to IsNumber and the other
        ' predicates. For example, "-12.5" gives Numero "12.5" and EsNegativo True.
        If Strings.Left(Numero1.Text, 1) = "-" Then
            EsNegativo = True

            Numero = Strings.Right(Numero1.Text, Len(Numero1.Text) - 1)
        Else
            Numero = Numero1.Text
        End If

        ' IsBinary is called on the raw text with any sign, unlike IsNumber, which gets the
        ' stripped text.
        EsBinario = BigNumbers.IsBinary(Numero1.Text)

        ' For box 1 only, a non-numeric entry is tested for hexadecimal before the label turns
        ' yellow. Hex text gets a white label and its length.
        If Not BigNumbers.IsNumber(Numero) Then
            If Not BigNumbers.IsHexadecimalNumber(Numero1.Text) Then
                LargadaNumero1.BackColor = Color.Yellow
                LargadaNumero1.Text = Len(Numero1.Text) & " Numbers and Letters."
            Else
                LargadaNumero1.BackColor = Color.White
                LargadaNumero1.Text = "- Lenght: " & Len(Numero1.Text) & " - Is Hexadecimal -> True."
            End If
        Else
            LargadaNumero1.BackColor = Color.White

            ' When IsIrracional accepts the number, StringsLeft and StringsRight split it into
            ' integer and decimal parts. The label reports the length of each part, along with the
            ' periodic, binary and sign flags.
            If BigNumbers.IsIrracional(Numero) Then
                ParteEntera = StringsLeft(Numero)
                ParteDecimal = StringsRight(Numero)

                EsPeriodico = BigNumbers.IsPeriodic(Numero)

                LargadaNumero1.Text = "- Is Periodic -> " & EsPeriodico & " - Is Binary -> " & EsBinario & " - Negative -> " & EsNegativo & " - Integer Part -> " & Len(ParteEntera) & " - Decimal Part -> " & Len(ParteDecimal)
            Else
                ' For other numbers, the label reports octal and hex flags plus the length of the
                ' sign-free text, shown as the integer part.
                If BigNumbers.IsOctalNumber(Numero1.Text) Then
                    If Not BigNumbers.IsHexadecimalNumber(Numero1.Text) Then
                        LargadaNumero1.Text = "- Is Octal True - Is Hexadecimal -> False" & " - Is Binary -> " & EsBinario & " - Negative -> " & EsNegativo & " - Integer Part -> " & Len(Numero)

                    Else
                        LargadaNumero1.Text = "- Is Octal True - Is Hexadecimal -> True" & " - Is Binary -> " & EsBinario & " - Negative -> " & EsNegativo & " - Integer Part -> " & Len(Numero)
                    End If
                Else
                    If Not BigNumbers.IsHexadecimalNumber(Numero1.Text) Then
                        LargadaNumero1.Text = "- Is Octal False - Is Hexadecimal -> False" & " - Is Binary -> " & EsBinario & " - Negative -> " & EsNegativo & " - Integer Part -> " & Len(Numero)
                    Else
                        LargadaNumero1.Text = "- Is Octal False - Is Hexadecimal -> True" & " - Is Binary -> " & EsBinario & " - Negative -> " & EsNegativo & " - Integer Part -> " & Len(Numero)
                    End If
                End If
            End If
        End If

        ' Box 2 reuses the locals from box 1, so the periodic flag is cleared before it can be
        ' reported again.
        NoNumberOkNumero2 = False
        EsPeriodico = False
        If Strings.Left(Numero2.Text, 1) = "-" Then
            EsNegativo = True
            Numero = Strings.Right(Numero2.Text, Len(Numero2.Text) - 1)
        Else
            Numero = Numero2.Text
        End If
        If BigNumbers.IsNegativeAndNumber(Numero2.Text) = False Then
            If Not BigNumbers.IsNumber(Numero2.Text) Then
                NoNumberOkNumero2 = True
            End If
        Else
            If Len(Numero2.Text) = 0 Then
                NoNumberOkNumero2 = True
            End If
        End If
        ' Clears every per-box flag and recomputes sign and digits from Numero2. This keeps box
        ' 1's values from leaking into the box 2 label.
        EsBinario = False
        EsNegativo = False
        Numero = Nothing
        If Strings.Left(Numero2.Text, 1) = "-" Then
            EsNegativo = True
            Numero = Strings.Right(Numero2.Text, Len(Numero2.Text) - 1)
        Else
            EsNegativo = False
            Numero = Numero2.Text
        End If

        ' Unlike box 1, box 2 has no hex or octal check: anything IsNumber rejects gets a yellow
        ' label.
        If Not BigNumbers.IsNumber(Numero) Then
            LargadaNumero2.BackColor = Color.Yellow
            LargadaNumero2.Text = Len(Numero2.Text) & " Numbers and Letters."
        Else
            LargadaNumero2.BackColor = Color.White
            EsBinario = BigNumbers.IsBinary(Numero2.Text)
            ' Cleared so a previous box's parts cannot be reported when IsIrracional rejects this
            ' number.
            ParteEntera = Nothing
            ParteDecimal = Nothing
            If BigNumbers.IsIrracional(Numero) Then
                ParteEntera = StringsLeft(Numero)
                ParteDecimal = StringsRight(Numero)

                EsPeriodico = BigNumbers.IsPeriodic(Numero)

                LargadaNumero2.Text = "- Is Periodic -> " & EsPeriodico & " - Is Binary -> " & EsBinario & " - Negative -> " & EsNegativo & " - Integer Part -> " & Len(ParteEntera) & " - Decimal Part -> " & Len(ParteDecimal)
            Else
                LargadaNumero2.Text = "- Is Binary -> " & EsBinario & " - Negative -> " & EsNegativo & " - Integer Part -> " & Len(Numero)
            End If
        End If

        ' Box 3 follows the same steps as box 2, with its own flag and a fresh reset of the shared
        ' locals below.
        NoNumberOkNumero3 = False
        EsPeriodico = False
        If Strings.Left(Numero3.Text, 1) = "-" Then
            EsNegativo = True
            Numero = Strings.Right(Numero3.Text, Len(Numero3.Text) - 1)
        Else
            Numero = Numero3.Text
        End If
        If BigNumbers.IsNegativeAndNumber(Numero3.Text) = False Then
            If Not BigNumbers.IsNumber(Numero3.Text) Then
                NoNumberOkNumero3 = True
            End If
        Else
            If Len(Numero3.Text) = 0 Then
                NoNumberOkNumero3 = True
            End If
        End If

        EsBinario = False
        EsNegativo = False
        Numero = Nothing
        If Strings.Left(Numero3.Text, 1) = "-" Then
            EsNegativo = True
            Numero = Strings.Right(Numero3.Text, Len(Numero3.Text) - 1)
        Else
            EsNegativo = False
            Numero = Numero3.Text
        End If

        If Not BigNumbers.IsNumber(Numero) Then
            LargadaNumero3.BackColor = Color.Yellow
            LargadaNumero3.Text = Len(Numero3.Text) & " Numbers and Letters."
        Else
            LargadaNumero3.BackColor = Color.White
            EsBinario = BigNumbers.IsBinary(Numero3.Text)
            ParteEntera = Nothing
            ParteDecimal = Nothing
            If BigNumbers.IsIrracional(Numero) Then
                ParteEntera = StringsLeft(Numero)
                ParteDecimal = StringsRight(Numero)

                EsPeriodico = BigNumbers.IsPeriodic(Numero)

                LargadaNumero3.Text = "- Is Periodic -> " & EsPeriodico & " - Is Binary -> " & EsBinario & " - Negative -> " & EsNegativo & " - Integer Part -> " & Len(ParteEntera) & " - Decimal Part -> " & Len(ParteDecimal)
            Else
                LargadaNumero3.Text = "- Is Binary -> " & EsBinario & " - Negative -> " & EsNegativo & " - Integer Part -> " & Len(Numero)
            End If
        End If

        ' Checks that box 2 is greater than box 3 according to IsMayor, and paints box 3 orange
        ' otherwise. The four sign combinations each strip the minus from whichever texts carry
        ' one, so IsMayor always compares sign-free magnitudes. For example, with "-8" and "-3",
        ' IsMayor("8","3") is evaluated. The guard only tests box 3's flag, not box 2's.
        If NoNumberOkNumero3 = False Then
            If BigNumbers.IsNegative(Numero2.Text) And BigNumbers.IsNegative(Numero3.Text) Then
                If BigNumbers.IsMayor(Strings.Right(Numero2.Text, Len(Numero2.Text) - 1), Strings.Right(Numero3.Text, Len(Numero3.Text) - 1)) Then
                    LargadaNumero3.BackColor = Color.White
                Else
                    LargadaNumero3.BackColor = Color.Orange
                End If
            Else
                If BigNumbers.IsNegative(Numero2.Text) = False And BigNumbers.IsNegative(Numero3.Text) Then
                    If BigNumbers.IsMayor(Numero2.Text, Strings.Right(Numero3.Text, Len(Numero3.Text) - 1)) Then
                        LargadaNumero3.BackColor = Color.White
                    Else
                        LargadaNumero3.BackColor = Color.Orange
                    End If
                Else
                    If BigNumbers.IsNegative(Numero2.Text) And BigNumbers.IsNegative(Numero3.Text) = False Then
                        If BigNumbers.IsMayor(Strings.Right(Numero2.Text, Len(Numero2.Text) - 1), Numero3.Text) Then
                            LargadaNumero3.BackColor = Color.White
                        Else
                            LargadaNumero3.BackColor = Color.Orange
                        End If
                    Else
                        If BigNumbers.IsNegative(Numero3.Text) = False And BigNumbers.IsNegative(Numero2.Text) = False Then
                            If BigNumbers.IsMayor(Numero2.Text, Numero3.Text) Then
                                LargadaNumero3.BackColor = Color.White
                            Else
                                LargadaNumero3.BackColor = Color.Orange
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Colours boxes 1 and 2 together, overriding their earlier yellow or white. Both
        ' non-negative: white only when IsMayor(box 1, box 2). Both negative: white only when
        ' IsMayor(|box 2|, |box 1|). Box 1 non-negative and box 2 negative: white in both
        ' branches. Box 1 negative and box 2 non-negative: orange in both branches.
        If NoNumberOkNumero1 = False And NoNumberOkNumero2 = False Then
            If BigNumbers.IsNegative(Numero1.Text) And BigNumbers.IsNegative(Numero2.Text) Then
                If BigNumbers.IsMayor(Strings.Right(Numero2.Text, Len(Numero2.Text) - 1), Strings.Right(Numero1.Text, Len(Numero1.Text) - 1)) = False Then
                    LargadaNumero1.BackColor = Color.Orange
                    LargadaNumero2.BackColor = Color.Orange
                Else
                    LargadaNumero1.BackColor = Color.White
                    LargadaNumero2.BackColor = Color.White
                End If
            Else
                If BigNumbers.IsNegative(Numero1.Text) = False And BigNumbers.IsNegative(Numero2.Text) Then
                    If BigNumbers.IsMayor(Numero1.Text, Strings.Right(Numero2.Text, Len(Numero2.Text) - 1)) = False Then
                        LargadaNumero1.BackColor = Color.White
                        LargadaNumero2.BackColor = Color.White
                    Else
                        LargadaNumero1.BackColor = Color.White
                        LargadaNumero2.BackColor = Color.White
                    End If
                Else
                    If BigNumbers.IsNegative(Numero1.Text) And BigNumbers.IsNegative(Numero2.Text) = False Then
                        If BigNumbers.IsMayor(Strings.Right(Numero1.Text, Len(Numero1.Text) - 1), Numero2.Text) = False Then
                            LargadaNumero1.BackColor = Color.Orange
                            LargadaNumero2.BackColor = Color.Orange
                        Else
                            LargadaNumero1.BackColor = Color.Orange
                            LargadaNumero2.BackColor = Color.Orange
                        End If
                    Else
                        If BigNumbers.IsNegative(Numero1.Text) = False And BigNumbers.IsNegative(Numero2.Text) = False Then
                            If BigNumbers.IsMayor(Numero1.Text, Numero2.Text) = False Then
                                LargadaNumero1.BackColor = Color.Orange
                                LargadaNumero2.BackColor = Color.Orange
                            Else
                                LargadaNumero1.BackColor = Color.White
                                LargadaNumero2.BackColor = Color.White
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Computes a percentage from box 1 (valor) and box 2 (divisor), with the decimal count taken
    ''' from MaxLenghtDecimals. The history line shows the formula as (valor · 100) / divisor.
    ''' </summary>
    Private Sub BtnPorciento_Click(sender As Object, e As EventArgs) Handles BtnPorciento.Click

        On Error Resume Next

        Dim valor As String = Numero1.Text
        Dim divisor As String = Numero2.Text
        Dim decimales As String = MaxLenghtDecimals.Text
        Dim maxDecimales As Integer = 0

        ' The decimal count must be a number other than zero. Otherwise only a message is shown
        ' and nothing is computed.
        If BigNumbers.IsNumber(decimales) = False Or BigNumbers.IsEqualCero(decimales) Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
        Else

            ' Each operand passes when either IsNegativeAndNumber or IsNumber accepts it. Exit Sub
            ' stops at the first bad operand, so at most one message appears.
            If BigNumbers.IsNegativeAndNumber(valor) = False Then
                If BigNumbers.IsNumber(valor) = False Then
                    MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                    Exit Sub
                End If
            End If
            If BigNumbers.IsNegativeAndNumber(divisor) = False Then
                If BigNumbers.IsNumber(divisor) = False Then
                    MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                    Exit Sub
                End If
            End If

            Dim Resul As String = Nothing

            ' Porcentaje takes the divisor first and the value second; the decimal count is passed
            ' as the raw text.
            Resul = BigNumbers.Porcentaje(divisor, valor, decimales)
            Resultado.Text = Resul
            Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Resul) & " = (( " & BigNumbers.FormatNumberViewMiles(valor) & " · 100 ) / " & BigNumbers.FormatNumberViewMiles(divisor) & " )")
        End If

    End Sub
    ''' <summary>
    ''' This handler and the five below replace a box's text with BigNumbers' thousands-grouped form
    ''' (View) or ungrouped form (Hidden). Any exception leaves the box unchanged.
    ''' </summary>
    Private Sub MilesPointViewFirstNumber_Click(sender As Object, e As EventArgs) Handles MilesPointViewFirstNumber.Click
        On Error Resume Next
        Numero1.Text = BigNumbers.FormatNumberViewMiles(Numero1.Text)
    End Sub

    Private Sub FirstNumberToolStripMenu_Click(sender As Object, e As EventArgs) Handles FirstNumberToolStripMenu.Click

    End Sub

    Private Sub MilesPointHiddenFirstNumber_Click(sender As Object, e As EventArgs) Handles MilesPointHiddenFirstNumber.Click
        On Error Resume Next
        Numero1.Text = BigNumbers.FormatNumberHiddenMiles(Numero1.Text)
    End Sub

    Private Sub MilesPointViewOperatorNumber_Click(sender As Object, e As EventArgs) Handles MilesPointViewOperatorNumber.Click
        On Error Resume Next
        Numero2.Text = BigNumbers.FormatNumberViewMiles(Numero2.Text)
    End Sub

    Private Sub MilesPointHiddenOperatorNumber_Click(sender As Object, e As EventArgs) Handles MilesPointHiddenOperatorNumber.Click
        On Error Resume Next
        Numero2.Text = BigNumbers.FormatNumberHiddenMiles(Numero2.Text)
    End Sub

    Private Sub MilesPointViewResultNumber_Click(sender As Object, e As EventArgs) Handles MilesPointViewResultNumber.Click
        On Error Resume Next
        Resultado.Text = BigNumbers.FormatNumberViewMiles(Resultado.Text)
    End Sub

    Private Sub MilesPointHiddenResultNumber_Click(sender As Object, e As EventArgs) Handles MilesPointHiddenResultNumber.Click
        On Error Resume Next
        Resultado.Text = BigNumbers.FormatNumberHiddenMiles(Resultado.Text)
    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click

    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click

    End Sub

    ''' <summary>
    ''' Joins every history entry into one string, each followed by two line breaks. Historial
    ''' starts as Nothing, which &amp; treats as an empty string. An empty list opens no window.
    ''' </summary>
    Private Sub BtnViewTextList_Click(sender As Object, e As EventArgs) Handles BtnViewTextList.Click
        On Error Resume Next

        Dim Historial As String = Nothing
        Dim Valor As Integer = 0
        If Listado.Items.Count > 0 Then
            For Valor = 0 To Listado.Items.Count - 1
                Historial = Historial & Listado.Items(Valor) & vbCrLf & vbCrLf
            Next
            ' A new FormTexto is created on each click, and the text goes to its ShowMeTextView
            ' method.
            Dim VentanaTexto As New FormTexto
            VentanaTexto.Text = "Historial in Text Plain For Reading and Coping"
            VentanaTexto.ShowMeTextView(Historial)
        End If
    End Sub

    Private Sub MaxLenghtDecimals_TextChanged(sender As Object, e As EventArgs) Handles MaxLenghtDecimals.TextChanged

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Converts box 1 to binary. It requires text that both IsNumber and IsIntegerNumber accept,
    ''' and a non-zero decimal count from MaxLenghtDecimals.
    ''' </summary>
    Private Sub BtnBinario_Click(sender As Object, e As EventArgs) Handles BtnBinario.Click
        On Error Resume Next

        Dim valor As String = Numero1.Text
        Dim decimales As String = MaxLenghtDecimals.Text
        Dim maxDecimales As Integer = 0

        If Not BigNumbers.IsNumber(valor) = True Or Not BigNumbers.IsIntegerNumber(valor) Then
            MsgBox("Not a Positive Integer Number 1", MsgBoxStyle.Exclamation, "No Positive Integer Number 1")
            Exit Sub
        End If

        If BigNumbers.IsNumber(decimales) = False Or BigNumbers.IsEqualCero(decimales) Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
        Else

            ' Under On Error Resume Next, a failed String-to-Integer conversion skips the
            ' assignment and sets Err.Number. Clearing Err first means the check only sees this
            ' conversion. For example, "12" converts to 12, while a value beyond Integer range or
            ' non-integral text raises the error and shows the message.
            Err.Clear()
            maxDecimales = decimales
            If Err.Number <> 0 Then
                MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Else
                ' Zero is answered directly as "0" without calling ConvertIntegerToBinary.
                If BigNumbers.IsEqualCero(valor) Then
                    Resultado.Text = "0"
                    Listado.Items.Add("0 = " & BigNumbers.FormatNumberViewMiles(valor) & " In Binary")
                Else
                    Dim Resul As String = Nothing

                    Resul = BigNumbers.ConvertIntegerToBinary(valor, maxDecimales)
                    ' In Visual Basic, a string compared with Nothing treats Nothing as "". An
                    ' empty or Nothing result therefore leaves Resultado and the history
                    ' untouched.
                    If Resul <> Nothing Then
                        Resultado.Text = Resul
                        Listado.Items.Add(Resul & " = " & BigNumbers.FormatNumberViewMiles(valor) & " in Binary")
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub BtnVerTextoenHTML_Click(sender As Object, e As EventArgs) Handles BtnVerTextoenHTML.Click
        On Error Resume Next

        ' The opening ul tag carries inline styles for a grey circle-bulleted list. The closing
        ' tag is only appended once items have been added.
        Dim Historial As String = "<ul style=" & Chr(34) & "list-style-type: circle; background-color: gray; color: white;" & Chr(34) & " >" & vbCrLf
        Dim Valor As Integer = 0
        If Listado.Items.Count > 0 Then
            For Valor = 0 To Listado.Items.Count - 1
                ' Each history entry becomes one li element, inserted as its text stands.
                Historial = Historial & "<li>" & Listado.Items(Valor) & "</li>" & vbCrLf
            Next
            Historial = Historial & "</ul>" & vbCrLf
            Dim VentanaTexto As New FormTexto
            VentanaTexto.Text = "Historial in Text HTML For Reading and Coping"
            VentanaTexto.ShowMeTextView(Historial)
        End If
    End Sub

    Private Sub AboutMeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutMeToolStripMenuItem.Click

        On Error Resume Next

        'Abrimos el formulario del Presentación como un formulario modal de Visual Basic
        Dim PresentacionDescriptivo As New FormPresentacion
        ' ShowDialog blocks until the form is dismissed, so Dispose runs only after the user has
        ' left it.
        PresentacionDescriptivo.ShowDialog()
        PresentacionDescriptivo.Dispose()

    End Sub

    ''' <summary>
    ''' Divides box 1 by box 2 to the decimal count in MaxLenghtDecimals. Both operands and the
    ''' count must pass IsNumber and must not be zero, and each failure shows its own message.
    ''' </summary>
    Private Sub BtnDivisionNotacion_Click(sender As Object, e As EventArgs) Handles BtnDivisionNotacion.Click
        On Error Resume Next

        Dim valor As String = Numero1.Text
        Dim divisor As String = Numero2.Text
        Dim decimales As String = MaxLenghtDecimals.Text
        Dim maxDecimales As Integer = 0

        If BigNumbers.IsNumber(valor) = False Or BigNumbers.IsEqualCero(valor) Then
            MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
        Else
            If BigNumbers.IsNumber(divisor) = False Or BigNumbers.IsEqualCero(divisor) Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
            Else
                If BigNumbers.IsNumber(decimales) = False Or BigNumbers.IsEqualCero(decimales) Then
                    MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
                Else
                    ' Equal operands short-circuit to "1". This history line uses the raw texts
                    ' without thousands grouping.
                    If BigNumbers.IsEqualNumber(valor, divisor) Then
                        Resultado.Text = "1"
                        Listado.Items.Add("1 = " & valor & " / " & divisor)
                    Else
                        Err.Clear()
                        ' Same Err-based Integer conversion check as the binary button. The count
                        ' reaches Dividir as an Integer.
                        maxDecimales = decimales
                        If Err.Number <> 0 Then
                            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
                        Else
                            Dim Resul As String = Nothing

                            Resul = BigNumbers.Dividir(valor, divisor, maxDecimales)
                            Resultado.Text = Resul
                            Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Resul) & " = " & BigNumbers.FormatNumberViewMiles(valor) & " / " & BigNumbers.FormatNumberViewMiles(divisor))
                        End If
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Only acts when IsPeriodic accepts the result. The replaced value is written to the history
    ''' next to the truncated one, so the original can be recovered from the list.
    ''' </summary>
    Private Sub MenuResultadoTruncatePeriodicNumber_Click(sender As Object, e As EventArgs) Handles MenuResultadoTruncatePeriodicNumber.Click
        On Error Resume Next
        Dim Numero As String = Resultado.Text
        If BigNumbers.IsPeriodic(Numero) Then
            Dim Nuevo As String = BigNumbers.DeletePeriodicNumber(Numero)
            Resultado.Text = Nuevo
            Listado.Items.Add(Nuevo & " Periodic = " & Numero)
        End If
    End Sub

    ''' <summary>
    ''' Same truncation for box 1. The history text puts "Periodic" before the original number,
    ''' unlike the result-box variant.
    ''' </summary>
    Private Sub MenuNumero1TruncatePeriodicNumber_Click(sender As Object, e As EventArgs) Handles MenuNumero1TruncatePeriodicNumber.Click
        On Error Resume Next
        Dim Numero As String = Numero1.Text
        If BigNumbers.IsPeriodic(Numero) Then
            Dim Nuevo As String = BigNumbers.DeletePeriodicNumber(Numero)
            Numero1.Text = Nuevo
            Listado.Items.Add(Nuevo & " = Periodic " & Numero)
        End If
    End Sub

    Private Sub MenuNumero2TruncatePeriodicNumber_Click(sender As Object, e As EventArgs) Handles MenuNumero2TruncatePeriodicNumber.Click
        On Error Resume Next
        Dim Numero As String = Numero2.Text
        If BigNumbers.IsPeriodic(Numero) Then
            Dim Nuevo As String = BigNumbers.DeletePeriodicNumber(Numero)
            Numero2.Text = Nuevo
            Listado.Items.Add(Nuevo & " = Periodic " & Numero)
        End If
    End Sub

    ''' <summary>
    ''' Copies the result into box 1 as raw text, with no validation.
    ''' </summary>
    Private Sub CopyToFirstNumberToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToFirstNumberToolStripMenuItem.Click
        On Error Resume Next
        Numero1.Text = Resultado.Text
    End Sub

    Private Sub CopyToOperatorNumberToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToOperatorNumberToolStripMenuItem.Click
        Numero2.Text = Resultado.Text
    End Sub

    Private Sub LongitudEnDecimales_TextChanged(sender As Object, e As EventArgs) Handles LongitudEnDecimales.TextChanged

    End Sub

    ''' <summary>
    ''' Trims the result to the decimal count typed in LongitudEnDecimales. Each failed precondition
    ''' exits silently, with no message.
    ''' </summary>
    Private Sub BtnFormatoDecimales_Click(sender As Object, e As EventArgs) Handles BtnFormatoDecimales.Click
        ' An empty box also equals Nothing in a Visual Basic string comparison, so blank input
        ' exits here.
        If LongitudEnDecimales.Text = Nothing Then Exit Sub
        Dim [Long] As String = LongitudEnDecimales.Text
        If BigNumbers.IsNumber([Long]) = False Then Exit Sub
        Dim Numero As String = Resultado.Text
        If BigNumbers.IsNegativeAndNumber(Numero) = False Then
            If BigNumbers.IsNumber(Numero) = False Then Exit Sub
        End If
        Dim Cadena As String = Numero
        ' Only numbers that IsIrracional accepts are trimmed; any other result is left as it is.
        If BigNumbers.IsIrracional(Numero) = False Then
            Exit Sub
        Else
            ' Zero, or a count that IsMayor rates above the result's current decimal count, leaves
            ' the result alone. CStr turns the count into text because IsMayor compares strings.
            ' If GetNumberDecimals reports 5, "7" exits and "2" proceeds.
            If (BigNumbers.IsEqualCero([Long])) Or (BigNumbers.IsMayor([Long], CStr(BigNumbers.GetNumberDecimals(Numero)))) Then Exit Sub
            ' The FormatNumberDecimalsLenght output is passed through StringsFormatCeros before it
            ' is shown and logged.
            Cadena = StringsFormatCeros(BigNumbers.FormatNumberDecimalsLenght(Numero, [Long]))
            Listado.Items.Add(Cadena & " = Retail " & [Long] & " Digits Decimals of The Number " & Numero)
            Resultado.Text = Cadena
        End If
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        On Error Resume Next
        ' Clipboard.SetText throws on an empty string; here the error is swallowed and the
        ' clipboard is left as it was.
        Clipboard.SetText(Resultado.Text)
    End Sub

    Private Sub BtnSetToFirstNumber_Click(sender As Object, e As EventArgs) Handles BtnSetToFirstNumber.Click
        On Error Resume Next
        Numero1.Text = Resultado.Text
    End Sub

    Private Sub BtnSetToOperatorNumber_Click(sender As Object, e As EventArgs) Handles BtnSetToOperatorNumber.Click
        On Error Resume Next
        Numero2.Text = Resultado.Text
    End Sub

    Private Sub BtnPasteNumero2_Click(sender As Object, e As EventArgs) Handles BtnPasteNumero2.Click
        ' Only pastes when the clipboard holds text, so an image or file list leaves box 2
        ' unchanged.
        If Clipboard.ContainsText Then Numero2.Text = Clipboard.GetText()
    End Sub

    Private Sub BtnPasteNumero1_Click(sender As Object, e As EventArgs) Handles BtnPasteNumero1.Click
        If Clipboard.ContainsText Then Numero1.Text = Clipboard.GetText()
    End Sub

    ''' <summary>
    ''' Rounds the result to an integer and records the change in the history.
    ''' </summary>
    Private Sub BtnResultadoRoundToInteger_Click(sender As Object, e As EventArgs) Handles BtnResultadoRoundToInteger.Click

        If Resultado.Text = Nothing Then Exit Sub

        Dim Numero As String = BigNumbers.RoundNumberToInteger(Resultado.Text)

        ' The history line is built before Resultado is overwritten, so it can still show the
        ' unrounded value.
        Listado.Items.Add(Numero & " = Rounded " & Resultado.Text)

        Resultado.Text = Numero

    End Sub

    ''' <summary>
    ''' Rounds box 1 in place. Unlike the result box, no history entry is written.
    ''' </summary>
    Private Sub BtnNumero1RoundToInteger_Click(sender As Object, e As EventArgs) Handles BtnNumero1RoundToInteger.Click
        If Numero1.Text = Nothing Then Exit Sub

        Numero1.Text = BigNumbers.RoundNumberToInteger(Numero1.Text)
    End Sub

    ''' <summary>
    ''' Rounds box 2 in place, also without a history entry. An empty box exits before
    ''' RoundNumberToInteger is called.
    ''' </summary>
    Private Sub BtnNumero2RoundToInteger_Click(sender As Object, e As EventArgs) Handles BtnNumero2RoundToInteger.Click
        If Numero2.Text = Nothing Then Exit Sub

        Numero2.Text = BigNumbers.RoundNumberToInteger(Numero2.Text)
    End Sub


End Class
