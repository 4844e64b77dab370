' Event handlers for a Windows Forms big-number calculator. Each handler reads its operands as
' strings from the three number boxes and from the two digit-count boxes, MaxLenghtDecimals and
' LongitudEnDecimales. It validates them with BigNumbers predicates, makes one BigNumbers call,
' puts the string result in the Resultado box and appends a readable equation to the Listado
' history list. Every handler runs under On Error Resume Next, so a failing statement is skipped
' and the next one runs. Where an integer conversion matters, Err.Clear and Err.Number bracket it.
' Locals that share a control's name shadow it, so those controls are reached through Me.
Imports System.Math
Partial Public Class TextoDescriptivo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Converts the integer in Numero1 to hexadecimal, with MaxLenghtDecimals as the digit-count
    ''' argument. Validation runs before any conversion, so an invalid box leaves Resultado and
    ''' Listado untouched.
    ''' </summary>
    Private Sub BtnDecToHex_Click(sender As Object, e As EventArgs)
        ' On Error Resume Next makes a throwing statement skip to the next one, so failures only
        ' surface through the explicit Err checks below.
        On Error Resume Next
        Dim Numero As String = Numero1.Text
        Dim MaxDecimals As String = MaxLenghtDecimals.Text
        Dim LenghtDecimals As Integer = 0
        Dim Resultado As String = Nothing

        ' Or evaluates both predicates and rejects the input if either fails. The number must pass
        ' IsNumber and also be an integer, so a value with a fractional part is rejected here.
        If BigNumbers.IsNumber(Numero) = False Or BigNumbers.IsIntegerNumber(Numero) = False Then
            MsgBox("Not a Positive Integer Number 1", MsgBoxStyle.Exclamation, "No Positive Integer Number 1")
            Exit Sub
        End If
        ' The digit count must be numeric and not zero. A zero count never reaches the converter.
        If BigNumbers.IsNumber(MaxDecimals) = False Or BigNumbers.IsEqualCero(MaxDecimals) = True Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        ' Clearing Err first makes Err.Number reflect only the CInt below. Without it, an error
        ' left from an earlier skipped statement would abort the handler wrongly.
        Err.Clear()
        ' CInt can fail on a value that passed IsNumber, for example one too large for Integer.
        ' Under Resume Next that failure leaves LenghtDecimals at 0 and sets Err.Number, which the
        ' next check catches.
        LenghtDecimals = CInt(MaxDecimals)
        If Err.Number <> 0 Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        ' Zero is answered directly as "0" without calling the converter. The history line still
        ' shows the formatted input.
        If BigNumbers.IsEqualCero(Numero) = True Then
            Me.Resultado.Text = "0"
            Listado.Items.Add("0" & " = " & BigNumbers.FormatNumberViewMiles(Numero) & " in Hexadecimal")
        Else
            ' The local Resultado receives the converter's string, while Me.Resultado is the text
            ' box. The local shadows the control, which is why the control needs Me.
            Resultado = BigNumbers.ConvertIntegerToHexadecimal(Numero, LenghtDecimals)
            ' String comparison with Nothing treats Nothing as an empty string, so both a Nothing
            ' and an empty result leave the box and the history unchanged.
            If Resultado <> Nothing Then
                Me.Resultado.Text = Resultado
                Listado.Items.Add(Resultado & " = " & BigNumbers.FormatNumberViewMiles(Numero) & " in Hexadecimal")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Converts the hexadecimal text in Numero1 to a decimal string. The digit count comes from
    ''' LongitudEnDecimales, not MaxLenghtDecimals, and it has no zero check.
    ''' </summary>
    Private Sub BtnHexToDec_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero As String = Numero1.Text
        Dim LenghtDecimals As String = LongitudEnDecimales.Text
        Dim MaxDecimals As Integer = 0
        Dim Resultado As String = Nothing

        ' IsHexadecimalNumber is the only check on the operand. No integer or zero test is made,
        ' unlike the decimal-to-hex direction.
        If BigNumbers.IsHexadecimalNumber(Numero) = False Then
            MsgBox("Not Number Hexadecimal For Convert To Number Decimal", MsgBoxStyle.Exclamation, "No Hexadecimal Number")
            Exit Sub
        End If

        Err.Clear()
        ' A non-numeric LongitudEnDecimales makes CInt fail. Err.Number is then non-zero and the
        ' handler stops before converting.
        MaxDecimals = CInt(LenghtDecimals)
        If Err.Number <> 0 Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        ' The result is written to the box and the history without a Nothing check.
        ' FormatNumberViewMiles formats the decimal output, while the hex input is logged as
        ' typed.
        Resultado = BigNumbers.ConvertHexadecimalToInteger(Numero, MaxDecimals)
        Me.Resultado.Text = Resultado
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Resultado) & " = Of Hexadecimal " & Numero)
    End Sub
    ''' <summary>
    ''' Same flow as the hexadecimal conversion, but it calls ConvertIntegerToOctal: integer
    ''' validation, a non-zero MaxLenghtDecimals, guarded CInt, a zero shortcut and a Nothing check
    ''' on the result.
    ''' </summary>
    Private Sub BtnDecToOct_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero As String = Numero1.Text
        Dim MaxDecimals As String = MaxLenghtDecimals.Text
        Dim LenghtDecimals As Integer = 0
        Dim Resultado As String = Nothing

        If BigNumbers.IsNumber(Numero) = False Or BigNumbers.IsIntegerNumber(Numero) = False Then
            MsgBox("Not a Positive Integer Number 1", MsgBoxStyle.Exclamation, "No Positive Integer Number 1")
            Exit Sub
        End If
        If BigNumbers.IsNumber(MaxDecimals) = False Or BigNumbers.IsEqualCero(MaxDecimals) = True Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        Err.Clear()
        LenghtDecimals = CInt(MaxDecimals)
        If Err.Number <> 0 Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        If BigNumbers.IsEqualCero(Numero) = True Then
            Me.Resultado.Text = "0"
            Listado.Items.Add("0" & " = " & BigNumbers.FormatNumberViewMiles(Numero) & " in Octal")
        Else
            Resultado = BigNumbers.ConvertIntegerToOctal(Numero, LenghtDecimals)
            If Resultado <> Nothing Then
                Me.Resultado.Text = Resultado
                Listado.Items.Add(Resultado & " = " & BigNumbers.FormatNumberViewMiles(Numero) & " in Octal")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Octal counterpart of the hexadecimal-to-decimal handler. IsOctalNumber gates the input and
    ''' LongitudEnDecimales supplies the digit count.
    ''' </summary>
    Private Sub BtnOctToDec_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero As String = Numero1.Text
        Dim LenghtDecimals As String = LongitudEnDecimales.Text
        Dim MaxDecimals As Integer = 0
        Dim Resultado As String = Nothing

        If BigNumbers.IsOctalNumber(Numero) = False Then
            MsgBox("Not Number Hexadecimal For Convert To Number Decimal", MsgBoxStyle.Exclamation, "No Hexadecimal Number")
            Exit Sub
        End If

        Err.Clear()
        MaxDecimals = CInt(LenghtDecimals)
        If Err.Number <> 0 Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        Resultado = BigNumbers.ConvertOctalToInteger(Numero, MaxDecimals)
        Me.Resultado.Text = Resultado
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Resultado) & " = Of Octal " & Numero)
    End Sub
    ''' <summary>
    ''' Each of the six menu handlers copies the whole text of one number box into another. The
    ''' source box is left as it was.
    ''' </summary>
    Private Sub MenuNumber1ImportNumber2_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Numero1.Text = Numero2.Text
    End Sub
    Private Sub MenuNumber1ImportNumber3_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Numero1.Text = Numero3.Text
    End Sub
    Private Sub MenuNumber2ImportNumber1_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Numero2.Text = Numero1.Text
    End Sub
    Private Sub MenuNumber2ImportNumber3_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Numero2.Text = Numero3.Text
    End Sub
    Private Sub MenuNumber3ImportNumber1_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Numero3.Text = Numero1.Text
    End Sub
    Private Sub MenuNumber3ImportNumber2_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Numero3.Text = Numero2.Text
    End Sub
    ''' <summary>
    ''' Each of these four handlers replaces a box's text with BigNumbers.GetIntegerPartNumber of
    ''' that same text, in place.
    ''' </summary>
    Private Sub MenuResultadoConvertToInteger_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Resultado.Text = BigNumbers.GetIntegerPartNumber(Resultado.Text)
    End Sub
    Private Sub MenuNumber1ConvertToInteger_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Numero1.Text = BigNumbers.GetIntegerPartNumber(Numero1.Text)
    End Sub
    Private Sub MenuNumber2ConvertToInteger_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Numero2.Text = BigNumbers.GetIntegerPartNumber(Numero2.Text)
    End Sub
    Private Sub MenuNumber3ConvertToInteger_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Numero3.Text = BigNumbers.GetIntegerPartNumber(Numero3.Text)
    End Sub
    ''' <summary>
    ''' Delegates to BtnClear_Click and passes its own sender and arguments through, so the menu
    ''' item and the button share one clear routine.
    ''' </summary>
    Private Sub ClearAllToolStripMenuItem_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        BtnClear_Click(sender, e)
    End Sub
    Private Sub Numero2_TextChanged(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Computes a rule-of-three style value. The history line shows it as (Number1 · Number3) /
    ''' Number2.
    ''' </summary>
    Private Sub BtnPorUnidaje_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero1 As String = Me.Numero1.Text
        Dim Numero2 As String = Me.Numero2.Text
        Dim Numero3 As String = Me.Numero3.Text
        Dim MaxDecimals As String = Me.MaxLenghtDecimals.Text
        Dim LenghtDecimals As Integer = 0

        ' MaxLenghtDecimals is validated first and must be numeric and non-zero, because it is
        ' later passed through CInt as the precision argument.
        If BigNumbers.IsNumber(MaxDecimals) = False Or BigNumbers.IsEqualCero(MaxDecimals) = True Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        ' An operand passes if IsNegativeAndNumber accepts it or, failing that, IsNumber does.
        ' IsNumber is only consulted when the value is not recognised as a negative number. The
        ' same two-step check recurs in the handlers below.
        If BigNumbers.IsNegativeAndNumber(Numero1) = False Then
            If BigNumbers.IsNumber(Numero1) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If BigNumbers.IsNegativeAndNumber(Numero2) = False Then
            If BigNumbers.IsNumber(Numero2) = False Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If
        If BigNumbers.IsNegativeAndNumber(Numero3) = False Then
            If BigNumbers.IsNumber(Numero3) = False Then
                MsgBox("Not a Number 3", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If

        Dim Por_Unidaje As String = Nothing

        ' Porunidaje takes Number2 as its first argument, then Number1 and Number3, which is not
        ' the order of the boxes. Keep this order in step with the formula written to Listado.
        Por_Unidaje = BigNumbers.Porunidaje(Numero2, Numero1, Numero3, CInt(MaxDecimals))

        Resultado.Text = Por_Unidaje
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Por_Unidaje) & " = (( " & BigNumbers.FormatNumberViewMiles(Numero1) & " · " & BigNumbers.FormatNumberViewMiles(Numero3) & " ) / " & BigNumbers.FormatNumberViewMiles(Numero2) & " )")
    End Sub
    ''' <summary>
    ''' Hypotenuse of two legs: the square root of Number1 squared plus Number2 squared, at the
    ''' precision given by both digit-count boxes.
    ''' </summary>
    Private Sub BtnTeoriaPitagoras_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero1 As String = Me.Numero1.Text
        Dim Numero2 As String = Me.Numero2.Text
        Dim LenghtDecimals As String = LongitudEnDecimales.Text
        Dim MaxDecimals As String = Me.MaxLenghtDecimals.Text
        Dim Resultado As String = Nothing

        If BigNumbers.IsNegativeAndNumber(Numero1) = False Then
            If BigNumbers.IsNumber(Numero1) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If BigNumbers.IsNegativeAndNumber(Numero2) = False Then
            If BigNumbers.IsNumber(Numero2) = False Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If
        ' Neither digit-count box is validated here. If either CInt fails, Resume Next skips this
        ' whole assignment, Resultado stays Nothing and the box is then set to Nothing.
        Resultado = BigNumbers.PitagorasTeory(Numero1, Numero2, CInt(MaxDecimals), CInt(LenghtDecimals))

        Me.Resultado.Text = Resultado
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Resultado) & " = RootSquare( (" & BigNumbers.FormatNumberViewMiles(Numero1) & "^2 ) + (" & BigNumbers.FormatNumberViewMiles(Numero2) & "^2 ) )")
    End Sub
    ''' <summary>
    ''' Secant of the angle in Number1. MaxLenghtDecimals is the iteration count and
    ''' LongitudEnDecimales the output length, matching the messages below.
    ''' </summary>
    Private Sub BtnSecante_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero1 As String = Me.Numero1.Text
        Dim LenghtDecimals As String = LongitudEnDecimales.Text
        Dim MaxDecimals As String = Me.MaxLenghtDecimals.Text
        Dim Resultado As String = Nothing

        ' The angle must be numeric and must not compare greater than 360 through IsMayor. For
        ' example, "400" is rejected.
        If BigNumbers.IsNumber(Numero1) = False Or BigNumbers.IsMayor(Numero1, "360") = True Then
            MsgBox("No Valid Number 1, Select Number in Range 0 to 360 And Positive", MsgBoxStyle.Exclamation, "No Number 1")
            Exit Sub
        End If
        ' The iteration count has to be non-zero. The length box on the next check only needs to
        ' be numeric, so zero is allowed there.
        If BigNumbers.IsNumber(MaxDecimals) = False Or BigNumbers.IsEqualCero(MaxDecimals) = True Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If
        If BigNumbers.IsNumber(LenghtDecimals) = False Then
            MsgBox("Not a Number of Decimals Count", MsgBoxStyle.Exclamation, "No Max Length Decimals Count Number")
            Exit Sub
        End If

        Resultado = BigNumbers.Sec(Numero1, CInt(MaxDecimals), CInt(LenghtDecimals))

        Me.Resultado.Text = Resultado
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Resultado) & " = SEC " & Numero1)
    End Sub
    ''' <summary>
    ''' Cosecant of the angle in Number1, validated exactly as the secant: numeric, not above 360, a
    ''' non-zero iteration count and a numeric length.
    ''' </summary>
    Private Sub BtnCosecante_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero1 As String = Me.Numero1.Text
        Dim LenghtDecimals As String = LongitudEnDecimales.Text
        Dim MaxDecimals As String = Me.MaxLenghtDecimals.Text
        Dim Resultado As String = Nothing

        If BigNumbers.IsNumber(Numero1) = False Or BigNumbers.IsMayor(Numero1, "360") = True Then
            MsgBox("No Valid Number 1, Select Number in Range 0 to 360 And Positive", MsgBoxStyle.Exclamation, "No Number 1")
            Exit Sub
        End If
        If BigNumbers.IsNumber(MaxDecimals) = False Or BigNumbers.IsEqualCero(MaxDecimals) = True Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If
        If BigNumbers.IsNumber(LenghtDecimals) = False Then
            MsgBox("Not a Number of Decimals Count", MsgBoxStyle.Exclamation, "No Max Length Decimals Count Number")
            Exit Sub
        End If

        Resultado = BigNumbers.CoSec(Numero1, CInt(MaxDecimals), CInt(LenghtDecimals))

        Me.Resultado.Text = Resultado
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Resultado) & " = COSEC " & Numero1)
    End Sub
    ''' <summary>
    ''' Cotangent of Number1, with the angle capped at 45 instead of 360. For example, "50" fails
    ''' IsMayor(Numero1, "45") and stops the handler.
    ''' </summary>
    Private Sub BtnCotangente_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero1 As String = Me.Numero1.Text
        Dim LenghtDecimals As String = LongitudEnDecimales.Text
        Dim MaxDecimals As String = Me.MaxLenghtDecimals.Text
        Dim Resultado As String = Nothing

        If BigNumbers.IsNumber(Numero1) = False Or BigNumbers.IsMayor(Numero1, "45") = True Then
            MsgBox("No Valid Number 1, Select Number in Range 0 to 45 And Positive", MsgBoxStyle.Exclamation, "No Number 1")
            Exit Sub
        End If
        If BigNumbers.IsNumber(MaxDecimals) = False Or BigNumbers.IsEqualCero(MaxDecimals) = True Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If
        If BigNumbers.IsNumber(LenghtDecimals) = False Then
            MsgBox("Not a Number of Decimals Count", MsgBoxStyle.Exclamation, "No Max Length Decimals Count Number")
            Exit Sub
        End If

        Resultado = BigNumbers.CoTan(Numero1, CInt(MaxDecimals), CInt(LenghtDecimals))

        Me.Resultado.Text = Resultado
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Resultado) & " = COTAN " & Numero1)
    End Sub
    ''' <summary>
    ''' Raises Number1 to Number2 and combines it with Number3, logged as CInt(N1 ^ N2) + N3. All
    ''' three operands use the negative-or-number check.
    ''' </summary>
    Private Sub BtnElevacionesPorAsimetrico_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero1 As String = Me.Numero1.Text
        Dim Numero2 As String = Me.Numero2.Text
        Dim Numero3 As String = Me.Numero3.Text
        Dim MaxDecimals As String = Me.MaxLenghtDecimals.Text
        Dim Resultado As String = Nothing

        If BigNumbers.IsNegativeAndNumber(Numero1) = False Then
            If BigNumbers.IsNumber(Numero1) = False Then
                MsgBox("Not a Number 1 or NumBase", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If BigNumbers.IsNegativeAndNumber(Numero2) = False Then
            If BigNumbers.IsNumber(Numero2) = False Then
                MsgBox("Not a Number 2 or NumExponent", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If
        If BigNumbers.IsNegativeAndNumber(Numero3) = False Then
            If BigNumbers.IsNumber(Numero3) = False Then
                MsgBox("Not a Number 3 or Number MOD.LOG.POW.", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If

        ' Only MaxLenghtDecimals is read as the iteration count. LongitudEnDecimales plays no part
        ' in this operation.
        If BigNumbers.IsNumber(MaxDecimals) = False Or BigNumbers.IsEqualCero(MaxDecimals) = True Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If

        Resultado = BigNumbers.ElevarPotenciaAsimetrica(Numero1, Numero2, Numero3, CInt(MaxDecimals))

        Me.Resultado.Text = Resultado
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Resultado) & " = CInt( " & BigNumbers.FormatNumberViewMiles(Numero1) & " ^ " & BigNumbers.FormatNumberViewMiles(Numero2) & " ) +  " & BigNumbers.FormatNumberViewMiles(Numero3))
    End Sub
    ''' <summary>
    ''' Combines three operands through MODLogPow, logged as N1 - CInt(N2 ^ N3). The validation
    ''' order and the single iteration-count box match the previous handler.
    ''' </summary>
    Private Sub BtnMODLOGPow_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero1 As String = Me.Numero1.Text
        Dim Numero2 As String = Me.Numero2.Text
        Dim Numero3 As String = Me.Numero3.Text
        Dim MaxDecimals As String = Me.MaxLenghtDecimals.Text
        Dim Resultado As String = Nothing

        If BigNumbers.IsNegativeAndNumber(Numero1) = False Then
            If BigNumbers.IsNumber(Numero1) = False Then
                MsgBox("Not a Number 1 or NumLog", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If BigNumbers.IsNegativeAndNumber(Numero2) = False Then
            If BigNumbers.IsNumber(Numero2) = False Then
                MsgBox("Not a Number 2 or NumBase", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If
        If BigNumbers.IsNegativeAndNumber(Numero3) = False Then
            If BigNumbers.IsNumber(Numero3) = False Then
                MsgBox("Not a Number 3 or NumExponent", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If

        If BigNumbers.IsNumber(MaxDecimals) = False Or BigNumbers.IsEqualCero(MaxDecimals) = True Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If

        Resultado = BigNumbers.MODLogPow(Numero1, Numero2, Numero3, CInt(MaxDecimals))

        Me.Resultado.Text = Resultado
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Resultado) & " = " & BigNumbers.FormatNumberViewMiles(Numero1) & " - CInt( " & BigNumbers.FormatNumberViewMiles(Numero2) & " ^ " & BigNumbers.FormatNumberViewMiles(Numero3) & " )")
    End Sub
    ''' <summary>
    ''' Computes (1 / Number1) ^ Number2. It has its own handling of the exponent sign and a cap on
    ''' the exponent's integer digits.
    ''' </summary>
    Private Sub ReversePowSimetric_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero1 As String = Me.Numero1.Text
        Dim Numero2 As String = Me.Numero2.Text
        Dim Resultado As String = Nothing
        Dim Exponente As String = Nothing
        Dim LenghtDecimals As Integer = 0

        If BigNumbers.IsNegativeAndNumber(Numero1) = False Then
            If BigNumbers.IsNumber(Numero1) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        ' A negative Number2 is accepted as it stands. Exponente is then derived by dropping its
        ' first character, so only the magnitude is checked for size. For example, "-12.5" gives
        ' Exponente "12.5".
        If BigNumbers.IsNegativeAndNumber(Numero2) = False Then
            If BigNumbers.IsNumber(Numero2) = False Then
                MsgBox("Not a Number 2 Exponent Elevations", MsgBoxStyle.Exclamation, "No Number 2 Or No Exponent Number")
                Exit Sub
            End If
            Exponente = Numero2
        Else
            ' The remainder after the first character is re-validated with IsNumber. This rejects
            ' inputs such as a lone "-" whose remainder is empty or not numeric.
            Exponente = Strings.Right(Numero2, Len(Numero2) - 1)
            If BigNumbers.IsNumber(Exponente) = False Then
                MsgBox("Not a Number 2 Or No Exponent Elevations", MsgBoxStyle.Exclamation, "No Number 2 Or No Exponent Number")
                Exit Sub
            End If
        End If
        ' The integer part of the exponent may have at most five digits. For example, "99999.9"
        ' gives "99999" (length 5) and passes, while "123456" (length 6) is refused.
        If Len(BigNumbers.GetIntegerPartNumber(Exponente)) > 5 Then
            MsgBox("Error Desbording, Max Lenght Digits Integer Part Number 2 = 6" & vbNewLine & "Max Number < 99999", MsgBoxStyle.Exclamation, "Error Desbording")
            Exit Sub
        End If


        Err.Clear()
        ' Treintaidos is assigned before the conversion. If CInt on the next line fails, Resume
        ' Next skips that assignment and this value stays. Err is cleared but never checked here.
        LenghtDecimals = Treintaidos
        LenghtDecimals = CInt(Me.MaxLenghtDecimals.Text)
        ' The precision never falls below Treintaidos. A smaller typed value, including zero, is
        ' raised to it.
        If LenghtDecimals < Treintaidos Then LenghtDecimals = Treintaidos
        ' The signed Numero2, not the stripped Exponente, is passed on. The last argument is the
        ' fixed value 16 and is not read from any box.
        Resultado = BigNumbers.ElevarPotenciaReverso(Numero1, Numero2, LenghtDecimals, 16)

        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Resultado) & " = ( 1 / " & BigNumbers.FormatNumberViewMiles(Numero1) & ") ^ " & BigNumbers.FormatNumberViewMiles(Numero2))
        Me.Resultado.Text = Resultado
    End Sub
    ''' <summary>
    ''' Reverse counterpart of the asymmetric power, logged as CInt((1 / N1) ^ N2) + N3. Its
    ''' validation is identical to BtnElevacionesPorAsimetrico.
    ''' </summary>
    Private Sub ReversePowAsimetric_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero1 As String = Me.Numero1.Text
        Dim Numero2 As String = Me.Numero2.Text
        Dim Numero3 As String = Me.Numero3.Text
        Dim MaxDecimals As String = Me.MaxLenghtDecimals.Text
        Dim Resultado As String = Nothing

        If BigNumbers.IsNegativeAndNumber(Numero1) = False Then
            If BigNumbers.IsNumber(Numero1) = False Then
                MsgBox("Not a Number 1 or NumBase", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If BigNumbers.IsNegativeAndNumber(Numero2) = False Then
            If BigNumbers.IsNumber(Numero2) = False Then
                MsgBox("Not a Number 2 or NumExponent", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If
        If BigNumbers.IsNegativeAndNumber(Numero3) = False Then
            If BigNumbers.IsNumber(Numero3) = False Then
                MsgBox("Not a Number 3 or Number MOD.LOG.POW.", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If

        If BigNumbers.IsNumber(MaxDecimals) = False Or BigNumbers.IsEqualCero(MaxDecimals) = True Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If

        Resultado = BigNumbers.ElevarPotenciaAsimetricaReverso(Numero1, Numero2, Numero3, CInt(MaxDecimals))

        Me.Resultado.Text = Resultado
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Resultado) & " = CInt(( 1 / " & BigNumbers.FormatNumberViewMiles(Numero1) & ") ^ " & BigNumbers.FormatNumberViewMiles(Numero2) & " ) +  " & BigNumbers.FormatNumberViewMiles(Numero3))
    End Sub
    ''' <summary>
    ''' Reverse counterpart of MODLogPow, logged as N1 - CInt((1 / N2) ^ N3). It validates the three
    ''' operands and the non-zero iteration count in the same order.
    ''' </summary>
    Private Sub ModLogPowReverse_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero1 As String = Me.Numero1.Text
        Dim Numero2 As String = Me.Numero2.Text
        Dim Numero3 As String = Me.Numero3.Text
        Dim MaxDecimals As String = Me.MaxLenghtDecimals.Text
        Dim Resultado As String = Nothing

        If BigNumbers.IsNegativeAndNumber(Numero1) = False Then
            If BigNumbers.IsNumber(Numero1) = False Then
                MsgBox("Not a Number 1 or NumLog", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If BigNumbers.IsNegativeAndNumber(Numero2) = False Then
            If BigNumbers.IsNumber(Numero2) = False Then
                MsgBox("Not a Number 2 or NumBase", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If
        If BigNumbers.IsNegativeAndNumber(Numero3) = False Then
            If BigNumbers.IsNumber(Numero3) = False Then
                MsgBox("Not a Number 3 or NumExponent", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If

        If BigNumbers.IsNumber(MaxDecimals) = False Or BigNumbers.IsEqualCero(MaxDecimals) = True Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If

        Resultado = BigNumbers.MODLogPowReverso(Numero1, Numero2, Numero3, CInt(MaxDecimals))

        Me.Resultado.Text = Resultado
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Resultado) & " = " & BigNumbers.FormatNumberViewMiles(Numero1) & " - CInt(( 1 / " & BigNumbers.FormatNumberViewMiles(Numero2) & " ) ^ " & BigNumbers.FormatNumberViewMiles(Numero3) & " )")
    End Sub
    ''' <summary>
    ''' Tests Number1 for primality. The size limit applies to its magnitude, and the signed text is
    ''' what is passed on.
    ''' </summary>
    Private Sub BtnEsUnPrimo_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero1 As String = Me.Numero1.Text
        ' This conversion happens at declaration, before any validation. If it fails, Resume Next
        ' leaves MaxDecimals at its default 0, which is then passed to IsPrimeNumber.
        Dim MaxDecimals As Integer = CInt(Me.MaxLenghtDecimals.Text)
        Dim NumeroPositivo As String = Numero1
        Dim Resultado As String = Nothing

        ' Validar Numero 1
        If BigNumbers.IsNegativeAndNumber(Numero1) = False Then
            If BigNumbers.IsNumber(Numero1) = False Then
                MsgBox("No Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        Else
            ' For a negative input the first character is dropped, so NumeroPositivo holds the
            ' magnitude used only for the size check.
            NumeroPositivo = Strings.Right(NumeroPositivo, Len(NumeroPositivo) - 1)
        End If

        ' Values that compare greater than fifteen nines are refused. For example,
        ' "-1000000000000000" strips to sixteen digits and is rejected.
        If BigNumbers.IsMayor(NumeroPositivo, "999999999999999") = True Then
            MsgBox("Max 99.999.999.999.999 Integer into Box Number 1", MsgBoxStyle.Exclamation, "Max 999999999 Integer into Box Number 1")
            Exit Sub
        End If
        ' IsPrimeNumber receives the original Numero1, sign included. Its string answer is logged
        ' as is, without FormatNumberViewMiles.
        Resultado = BigNumbers.IsPrimeNumber(Numero1, MaxDecimals)

        Me.Resultado.Text = Resultado
        Listado.Items.Add(Resultado & " = Is Prime Number " & Numero1)
    End Sub
    ''' <summary>
    ''' Computes the FactorialSumas value of Number1, logged with the suffix "!S". MaxLenghtDecimals
    ''' and LongitudEnDecimales are passed in that order.
    ''' </summary>
    Private Sub BtnFactorialSumas_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero1 As String = Me.Numero1.Text
        Dim IncluirCero As Boolean = False
        Dim LenghtDecimals As String = LongitudEnDecimales.Text
        Dim MaxDecimals As String = Me.MaxLenghtDecimals.Text
        Dim Resultado As String = Nothing

        ' Validar Numero 1
        If BigNumbers.IsNegativeAndNumber(Numero1) = False Then
            If BigNumbers.IsNumber(Numero1) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        ' Both digit-count boxes go through CInt without validation. If either fails, this
        ' assignment is skipped and Nothing is shown and logged.
        Resultado = BigNumbers.FactorialSumas(Numero1, CInt(MaxDecimals), CInt(LenghtDecimals))

        Me.Resultado.Text = Resultado
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Resultado) & " = " & BigNumbers.FormatNumberViewMiles(Numero1) & "!S")
    End Sub
    ''' <summary>
    ''' Multiplies Number1 by Number2, repeated the number of times given in Number3. The message
    ''' for Number3 asks for an integer, but only the negative-or-number check is applied.
    ''' </summary>
    Private Sub BtnMultiplyRepeat_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim Numero1 As String = Me.Numero1.Text
        Dim Numero2 As String = Me.Numero2.Text
        Dim Numero3 As String = Me.Numero3.Text
        Dim Resultado As String = Nothing

        ' Validar Numero 1
        If BigNumbers.IsNegativeAndNumber(Numero1) = False Then
            If BigNumbers.IsNumber(Numero1) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If BigNumbers.IsNegativeAndNumber(Numero2) = False Then
            If BigNumbers.IsNumber(Numero2) = False Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If
        If BigNumbers.IsNegativeAndNumber(Numero3) = False Then
            If BigNumbers.IsNumber(Numero3) = False Then
                MsgBox("Not a Integer Number 3 ( Number of Repeats )", MsgBoxStyle.Exclamation, "No Number 3 or Number Repeats")
                Exit Sub
            End If
        End If

        ' CStr turns whatever MultiplyRepeats returns into the string shown in the box and fed to
        ' FormatNumberViewMiles for the history line.
        Resultado = CStr(BigNumbers.MultiplyRepeats(Numero1, Numero2, Numero3))

        Me.Resultado.Text = Resultado
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(Resultado) & " = ( " & BigNumbers.FormatNumberViewMiles(Numero1) & " · " & BigNumbers.FormatNumberViewMiles(Numero2) & " ) Multiply " & BigNumbers.FormatNumberViewMiles(Numero3) & " Repeats ")
    End Sub
End Class
