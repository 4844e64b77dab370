' Handles the form's button and menu clicks for number-base conversions, secant, cosecant and
' cotangent, plain and reverse powers with an offset, prime tests and a few related operations.
' The calculation handlers read their operands as text from Numero1, Numero2 and Numero3, plus the
' settings boxes MaxLenghtDecimals and LongitudEnDecimales. They validate each value with the
' Is... helpers, show a message box and exit at the first failure, and otherwise pass the strings
' to a calculation routine. The returned string normally goes to Resultado, and a line describing
' the formula is appended to Listado, which keeps the running history. Every non-empty handler
' starts with On Error Resume Next, so runtime errors are skipped instead of escaping; the base
' conversions clear Err first and then test Err.Number to catch a failed integer conversion.
Partial Public Class TextoDescriptivo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Converts the integer in Numero1 through ConvertIntegerToHexadecimal, passing
    ''' MaxLenghtDecimals as the limit; the result is shown and logged only when the converter
    ''' returns text.
    ''' </summary>
    Private Sub BtnDecToHex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDecToHex.Click
        On Error Resume Next

        Dim SNumero1 As String = Numero1.Text
        Dim SMaxDecimales As String = MaxLenghtDecimals.Text
        Dim NMaxDecimales As Integer = 0
        Dim ResConvHex As String

        ' Or does not short-circuit, so both helpers run even when the first fails; either failure
        ' rejects the input.
        If Not IsNumber(SNumero1) Or Not IsIntegerNumber(SNumero1) Then
            MsgBox("Not a Positive Integer Number 1", MsgBoxStyle.Exclamation, "No Positive Integer Number 1")
            Exit Sub
        End If
        ' The decimals setting must be numeric and must not be zero, so "0" stops here before any
        ' conversion.
        If Not IsNumber(SMaxDecimales) Or IsEqualCero(SMaxDecimales) = True Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        Err.Clear()
        ' Implicit string-to-Integer conversion; text that is out of Integer range raises an
        ' error, which On Error Resume Next skips, leaving NMaxDecimales at 0 and Err.Number set
        ' for the next test.
        NMaxDecimales = SMaxDecimales

        ' Because Err was cleared just before the assignment, a non-zero Err.Number here can only
        ' come from that conversion.
        If Err.Number <> 0 Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        ' Zero is answered directly as "0" without calling the converter, so the converter never
        ' sees a zero input from this handler.
        If IsEqualCero(SNumero1) = True Then
            Resultado.Text = "0"
            Listado.Items.Add("0 = " & FormatNumberViewMiles(SNumero1) & " in Hexadecimal")
            Exit Sub
        End If

        ResConvHex = ConvertIntegerToHexadecimal(SNumero1, NMaxDecimales)
        ' In Visual Basic string comparison an empty result also equals vbNullString, so an empty
        ' return leaves Resultado and Listado unchanged.
        If ResConvHex <> vbNullString Then
            Resultado.Text = ResConvHex
            Listado.Items.Add(ResConvHex & " = " & FormatNumberViewMiles(SNumero1) & " in Hexadecimal")
        End If

    End Sub

    ''' <summary>
    ''' Reads a hexadecimal string from Numero1 and converts it with ConvertHexadecimalToInteger,
    ''' using LongitudEnDecimales as the length setting.
    ''' </summary>
    Private Sub BtnHexToDec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnHexToDec.Click
        On Error Resume Next

        Dim SNumeroHex As String = Numero1.Text
        Dim SLongitudDecimales As String = LongitudEnDecimales.Text

        Dim ResConvNumDec As String
        Dim NLonDec As Integer = 0


        ' Only the hexadecimal check applies to the input; it is not checked with IsNumber,
        ' because hex digits such as A to F are not decimal.
        If Not IsHexadecimalNumber(SNumeroHex) Then
            MsgBox("Not Number Hexadecimal For Convert To Number Decimal", MsgBoxStyle.Exclamation, "No Hexadecimal Number")
            Exit Sub
        End If
        Err.Clear()
        ' Unlike the decimal-to-hex path, this setting is not first checked with IsNumber or for
        ' zero; empty or non-numeric text fails the conversion and is caught by the Err test
        ' below, while "0" is accepted.
        NLonDec = SLongitudDecimales


        If Err.Number <> 0 Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        ' The result is written without an empty-result test, so whatever the converter returns
        ' replaces Resultado and is logged.
        ResConvNumDec = ConvertHexadecimalToInteger(SNumeroHex, NLonDec)
        Resultado.Text = ResConvNumDec
        Listado.Items.Add(FormatNumberViewMiles(ResConvNumDec) & " = Of Hexadecimal " & SNumeroHex)

    End Sub

    ''' <summary>
    ''' Same flow as the hexadecimal conversion, but it calls ConvertIntegerToOctal and labels the
    ''' log entry as octal; the validation, zero shortcut and empty-result rule are identical.
    ''' </summary>
    Private Sub BtnDecToOct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDecToOct.Click
        On Error Resume Next

        Dim SNumero1 As String = Numero1.Text
        Dim SMaxDecimales As String = MaxLenghtDecimals.Text
        Dim NMaxDecimales As Integer = 0
        Dim ResConvOct As String

        If Not IsNumber(SNumero1) Or Not IsIntegerNumber(SNumero1) Then
            MsgBox("Not a Positive Integer Number 1", MsgBoxStyle.Exclamation, "No Positive Integer Number 1")
            Exit Sub
        End If
        If Not IsNumber(SMaxDecimales) Or IsEqualCero(SMaxDecimales) = True Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        Err.Clear()
        NMaxDecimales = SMaxDecimales

        If Err.Number <> 0 Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        ' A zero input logs "0 = 0 in Octal" and skips the converter, as in the hexadecimal
        ' handler.
        If IsEqualCero(SNumero1) = True Then
            Resultado.Text = "0"
            Listado.Items.Add("0 = " & FormatNumberViewMiles(SNumero1) & " in Octal")
            Exit Sub
        End If


        ResConvOct = ConvertIntegerToOctal(SNumero1, NMaxDecimales)
        If ResConvOct <> vbNullString Then
            Resultado.Text = ResConvOct
            Listado.Items.Add(ResConvOct & " = " & FormatNumberViewMiles(SNumero1) & " in Octal")
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the hex-to-decimal handler with IsOctalNumber and ConvertOctalToInteger;
    ''' LongitudEnDecimales is validated only through the Err check after the Integer conversion.
    ''' </summary>
    Private Sub BtnOctToDec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOctToDec.Click
        On Error Resume Next

        Dim SNumeroOct As String = Numero1.Text
        Dim SLongitudDecimales As String = LongitudEnDecimales.Text

        Dim ResConvNumDec As String
        Dim NLonDec As Integer = 0


        If Not IsOctalNumber(SNumeroOct) Then
            MsgBox("Not Number Hexadecimal For Convert To Number Decimal", MsgBoxStyle.Exclamation, "No Hexadecimal Number")
            Exit Sub
        End If
        Err.Clear()
        ' Failure to convert the text to Integer sets Err.Number and leaves NLonDec at 0, and the
        ' check that follows then stops the handler.
        NLonDec = SLongitudDecimales


        If Err.Number <> 0 Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        ResConvNumDec = ConvertOctalToInteger(SNumeroOct, NLonDec)
        Resultado.Text = ResConvNumDec
        Listado.Items.Add(FormatNumberViewMiles(ResConvNumDec) & " = Of Octal " & SNumeroOct)

    End Sub

    ''' <summary>
    ''' The six Import menu items copy the raw text of one operand box into another without
    ''' validation, so the copied text is checked only when a calculation button is pressed.
    ''' </summary>
    Private Sub MenuNumber1ImportNumber2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuNumber1ImportNumber2.Click
        On Error Resume Next
        Numero1.Text = Numero2.Text
    End Sub

    Private Sub MenuNumber1ImportNumber3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuNumber1ImportNumber3.Click
        On Error Resume Next
        Numero1.Text = Numero3.Text
    End Sub

    Private Sub MenuNumber2ImportNumber1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuNumber2ImportNumber1.Click
        On Error Resume Next
        Numero2.Text = Numero1.Text
    End Sub

    Private Sub MenuNumber2ImportNumber3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuNumber2ImportNumber3.Click
        On Error Resume Next
        Numero2.Text = Numero3.Text
    End Sub

    Private Sub MenuNumber3ImportNumber1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuNumber3ImportNumber1.Click
        On Error Resume Next
        Numero3.Text = Numero1.Text
    End Sub

    Private Sub MenuNumber3ImportNumber2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuNumber3ImportNumber2.Click
        On Error Resume Next
        Numero3.Text = Numero2.Text
    End Sub

    ''' <summary>
    ''' The ConvertToInteger menu items replace a box's text with whatever GetIntegerPartNumber
    ''' returns for it, done in place on the same box.
    ''' </summary>
    Private Sub MenuResultadoConvertToInteger_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuResultadoConvertToInteger.Click
        On Error Resume Next
        Resultado.Text = GetIntegerPartNumber(Resultado.Text)
    End Sub

    Private Sub MenuNumber1ConvertToInteger_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuNumber1ConvertToInteger.Click
        On Error Resume Next
        Numero1.Text = GetIntegerPartNumber(Numero1.Text)
    End Sub

    Private Sub MenuNumber2ConvertToInteger_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuNumber2ConvertToInteger.Click
        On Error Resume Next
        Numero2.Text = GetIntegerPartNumber(Numero2.Text)
    End Sub

    Private Sub MenuNumber3ConvertToInteger_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuNumber3ConvertToInteger.Click
        On Error Resume Next
        Numero3.Text = GetIntegerPartNumber(Numero3.Text)
    End Sub

    ''' <summary>
    ''' Reuses the clear button's handler, forwarding the same sender and event arguments.
    ''' </summary>
    Private Sub ClearAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearAllToolStripMenuItem.Click
        On Error Resume Next
        BtnClear_Click(sender, e)
    End Sub

    Private Sub Numero2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Numero2.TextChanged

    End Sub

    ''' <summary>
    ''' Validates three operands and the decimals setting, then calls Porunidaje; the log describes
    ''' the result as (Numero1 · Numero3) / Numero2.
    ''' </summary>
    Private Sub BtnPorUnidaje_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPorUnidaje.Click
        On Error Resume Next

        Dim SNumero1 As String = Numero1.Text
        Dim SNumero2 As String = Numero2.Text
        Dim SNumero3 As String = Numero3.Text
        Dim SMaxDecimales As String = MaxLenghtDecimals.Text
        Dim NMaxDecimales As Integer = 0
        Dim ResPorUnidaje As String = vbNullString

        ' The decimals setting is rejected when it is non-numeric or zero; it is then passed on as
        ' text, and NMaxDecimales is not assigned.
        If Not IsNumber(SMaxDecimales) Or IsEqualCero(SMaxDecimales) = True Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        ' An operand passes if IsNegativeAndNumber accepts it; only otherwise must IsNumber accept
        ' it, so the two helpers together allow both signs.
        If IsNegativeAndNumber(SNumero1) = False Then
            If IsNumber(SNumero1) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If IsNegativeAndNumber(SNumero2) = False Then
            If IsNumber(SNumero2) = False Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If
        If IsNegativeAndNumber(SNumero3) = False Then
            If IsNumber(SNumero3) = False Then
                MsgBox("Not a Number 3", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If

        ' Numero2 is the first argument and Numero1 the second, which matches the divisor-first
        ' reading of the logged formula.
        ResPorUnidaje = Porunidaje(SNumero2, SNumero1, SNumero3, SMaxDecimales)
        Resultado.Text = ResPorUnidaje
        Listado.Items.Add(FormatNumberViewMiles(ResPorUnidaje) & " = (( " & FormatNumberViewMiles(SNumero1) & " · " & FormatNumberViewMiles(SNumero3) & " ) / " & FormatNumberViewMiles(SNumero2) & " )")

    End Sub

    ''' <summary>
    ''' Takes two operands and calls PitagorasTeory; the log shows the result as the square root of
    ''' Numero1 squared plus Numero2 squared.
    ''' </summary>
    Private Sub BtnTeoriaPitagoras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTeoriaPitagoras.Click
        On Error Resume Next

        Dim SNumero1 As String = Numero1.Text
        Dim SNumero2 As String = Numero2.Text
        Dim SLongitudDecimales As String = LongitudEnDecimales.Text
        Dim SMaxDecimales As String = MaxLenghtDecimals.Text
        Dim ResTeoriaPitagoras As String = vbNullString

        If IsNegativeAndNumber(SNumero1) = False Then
            If IsNumber(SNumero1) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If IsNegativeAndNumber(SNumero2) = False Then
            If IsNumber(SNumero2) = False Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If

        ' Both settings boxes are passed as raw text; only the two operands are validated in this
        ' handler.
        ResTeoriaPitagoras = PitagorasTeory(SNumero1, SNumero2, SMaxDecimales, SLongitudDecimales)
        Resultado.Text = ResTeoriaPitagoras
        Listado.Items.Add(FormatNumberViewMiles(ResTeoriaPitagoras) & " = RootSquare( (" & FormatNumberViewMiles(SNumero1) & "^2 ) + (" & FormatNumberViewMiles(SNumero2) & "^2 ) )")


    End Sub

    ''' <summary>
    ''' The angle in Numero1 must pass IsNumber and must not be greater than "360" according to
    ''' IsMayor, so 360 itself is accepted; the comparison is delegated to the string helper instead
    ''' of a numeric conversion.
    ''' </summary>
    Private Sub BtnSecante_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSecante.Click
        On Error Resume Next

        Dim SAngulo As String = Numero1.Text
        Dim SLongitudDecimales As String = LongitudEnDecimales.Text
        Dim SMaxDecimales As String = MaxLenghtDecimals.Text
        Dim ResSec As String = vbNullString

        If Not IsNumber(SAngulo) Or IsMayor(SAngulo, "360") Then
            MsgBox("No Valid Number 1, Select Number in Range 0 to 360 And Positive", MsgBoxStyle.Exclamation, "No Number 1")
            Exit Sub
        End If
        ' Here MaxLenghtDecimals is treated as an iteration count and must be non-zero, while
        ' LongitudEnDecimales only has to be numeric, so zero decimals are allowed.
        If Not IsNumber(SMaxDecimales) Or IsEqualCero(SMaxDecimales) = True Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If
        If Not IsNumber(SLongitudDecimales) Then
            MsgBox("Not a Number of Decimals Count", MsgBoxStyle.Exclamation, "No Max Length Decimals Count Number")
            Exit Sub
        End If

        ' All three values reach Sec as strings in the order angle, iteration count, decimal
        ' length.
        ResSec = Sec(SAngulo, SMaxDecimales, SLongitudDecimales)

        Resultado.Text = ResSec
        Listado.Items.Add(FormatNumberViewMiles(ResSec) & " = SEC " & SAngulo)

    End Sub

    ''' <summary>
    ''' Same validation as the secant handler, with the same 360 upper bound, but it calls CoSec and
    ''' logs "COSEC".
    ''' </summary>
    Private Sub BtnCosecante_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCosecante.Click
        On Error Resume Next

        Dim SAngulo As String = Numero1.Text
        Dim SLongitudDecimales As String = LongitudEnDecimales.Text
        Dim SMaxDecimales As String = MaxLenghtDecimals.Text
        Dim ResCoSec As String = vbNullString

        If Not IsNumber(SAngulo) Or IsMayor(SAngulo, "360") Then
            MsgBox("No Valid Number 1, Select Number in Range 0 to 360 And Positive", MsgBoxStyle.Exclamation, "No Number 1")
            Exit Sub
        End If
        If Not IsNumber(SMaxDecimales) Or IsEqualCero(SMaxDecimales) = True Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If
        If Not IsNumber(SLongitudDecimales) Then
            MsgBox("Not a Number of Decimals Count", MsgBoxStyle.Exclamation, "No Max Length Decimals Count Number")
            Exit Sub
        End If

        ResCoSec = CoSec(SAngulo, SMaxDecimales, SLongitudDecimales)

        Resultado.Text = ResCoSec
        Listado.Items.Add(FormatNumberViewMiles(ResCoSec) & " = COSEC " & SAngulo)

    End Sub

    ''' <summary>
    ''' Differs from the secant and cosecant handlers only in its upper bound: IsMayor against "45"
    ''' rejects angles above 45, so 45 passes.
    ''' </summary>
    Private Sub BtnCotangente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCotangente.Click
        On Error Resume Next

        Dim SAngulo As String = Numero1.Text
        Dim SLongitudDecimales As String = LongitudEnDecimales.Text
        Dim SMaxDecimales As String = MaxLenghtDecimals.Text
        Dim ResCoTan As String = vbNullString

        If Not IsNumber(SAngulo) Or IsMayor(SAngulo, "45") Then
            MsgBox("No Valid Number 1, Select Number in Range 0 to 45 And Positive", MsgBoxStyle.Exclamation, "No Number 1")
            Exit Sub
        End If
        If Not IsNumber(SMaxDecimales) Or IsEqualCero(SMaxDecimales) = True Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If
        If Not IsNumber(SLongitudDecimales) Then
            MsgBox("Not a Number of Decimals Count", MsgBoxStyle.Exclamation, "No Max Length Decimals Count Number")
            Exit Sub
        End If

        ResCoTan = CoTan(SAngulo, SMaxDecimales, SLongitudDecimales)

        Resultado.Text = ResCoTan
        Listado.Items.Add(FormatNumberViewMiles(ResCoTan) & " = COTAN " & SAngulo)

    End Sub

    ''' <summary>
    ''' Validates base, exponent and offset in Numero1 to Numero3, plus a non-zero iteration count,
    ''' then calls ElevarPotenciaAsimetrica; the log describes the result as CInt(Numero1 ^ Numero2)
    ''' + Numero3.
    ''' </summary>
    Private Sub BtnElevacionesPorAsimetrico_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnElevacionesPorAsimetrico.Click
        On Error Resume Next

        Dim SNumero1 As String = Numero1.Text
        Dim SNumero2 As String = Numero2.Text
        Dim SNumero3 As String = Numero3.Text
        Dim SMaxDecimals As String = MaxLenghtDecimals.Text
        Dim ResPotAtreves As String = vbNullString

        If IsNegativeAndNumber(SNumero1) = False Then
            If IsNumber(SNumero1) = False Then
                MsgBox("Not a Number 1 or NumBase", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        If IsNegativeAndNumber(SNumero2) = False Then
            If IsNumber(SNumero2) = False Then
                MsgBox("Not a Number 2 or NumExponent", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If

        If IsNegativeAndNumber(SNumero3) = False Then
            If IsNumber(SNumero3) = False Then
                MsgBox("Not a Number 3 or Number MOD.LOG.POW.", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If

        ' The iteration count is checked last, after the three operands, so an operand message
        ' takes precedence when several inputs are bad.
        If Not IsNumber(SMaxDecimals) Or IsEqualCero(SMaxDecimals) = True Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If

        ResPotAtreves = ElevarPotenciaAsimetrica(SNumero1, SNumero2, SNumero3, SMaxDecimals)

        Resultado.Text = ResPotAtreves
        Listado.Items.Add(FormatNumberViewMiles(ResPotAtreves) & " = CInt( " & FormatNumberViewMiles(SNumero1) & " ^ " & FormatNumberViewMiles(SNumero2) & " ) +  " & FormatNumberViewMiles(SNumero3))

    End Sub
    ''' <summary>
    ''' Numero1 holds the value to reduce, Numero2 the base and Numero3 the exponent; the log
    ''' describes the MODLogPow result as Numero1 - CInt(Numero2 ^ Numero3).
    ''' </summary>
    Private Sub BtnMODLOGPow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMODLOGPow.Click
        On Error Resume Next

        Dim SNumeroLog As String = Numero1.Text
        Dim SNumeroBase As String = Numero2.Text
        Dim SNumeroExponent As String = Numero3.Text
        Dim SMaxDecimals As String = MaxLenghtDecimals.Text
        Dim ResMODLOGPow As String = vbNullString

        If IsNegativeAndNumber(SNumeroLog) = False Then
            If IsNumber(SNumeroLog) = False Then
                MsgBox("Not a Number 1 or NumLog", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        If IsNegativeAndNumber(SNumeroBase) = False Then
            If IsNumber(SNumeroBase) = False Then
                MsgBox("Not a Number 2 or NumBase", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If

        If IsNegativeAndNumber(SNumeroExponent) = False Then
            If IsNumber(SNumeroExponent) = False Then
                MsgBox("Not a Number 3 or NumExponent", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If

        If Not IsNumber(SMaxDecimals) Or IsEqualCero(SMaxDecimals) = True Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If

        ResMODLOGPow = MODLogPow(SNumeroLog, SNumeroBase, SNumeroExponent, SMaxDecimals)

        Resultado.Text = ResMODLOGPow
        Listado.Items.Add(FormatNumberViewMiles(ResMODLOGPow) & " = " & FormatNumberViewMiles(SNumeroLog) & " - CInt( " & FormatNumberViewMiles(SNumeroBase) & " ^ " & FormatNumberViewMiles(SNumeroExponent) & " )")

    End Sub

    ''' <summary>
    ''' Computes a reverse power through ElevarPotenciaReverso, logged as (1 / Numero1) ^ Numero2;
    ''' the exponent's size is capped before the call.
    ''' </summary>
    Private Sub ReversePowSimetric_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReversePowSimetric.Click
        On Error Resume Next

        Dim SNumero1 As String = Numero1.Text
        Dim SNumero2 As String = Numero2.Text
        Dim SNumExpon As String = vbNullString

        If IsNegativeAndNumber(SNumero1) = False Then
            If IsNumber(SNumero1) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        ' For a non-negative exponent, the magnitude is the text itself; for a negative one, the
        ' else branch strips the first character and re-checks the remainder with IsNumber.
        If IsNegativeAndNumber(SNumero2) = False Then
            If IsNumber(SNumero2) = False Then
                MsgBox("Not a Number 2 Exponent Elevations", MsgBoxStyle.Exclamation, "No Number 2 Or No Exponent Number")
                Exit Sub
            End If
            SNumExpon = SNumero2
        Else
            ' Drops the leading character, the sign accepted by IsNegativeAndNumber, so for
            ' example "-12.5" yields "12.5" for the size check that follows.
            SNumExpon = Strings.Right(SNumero2, Len(SNumero2) - 1)
            If IsNumber(SNumExpon) = False Then
                MsgBox("Not a Number 2 Or No Exponent Elevations", MsgBoxStyle.Exclamation, "No Number 2 Or No Exponent Number")
                Exit Sub
            End If
        End If


        ' Rejects the exponent when GetIntegerPartNumber returns more than five characters for its
        ' magnitude; for example "-123456.7" gives "123456.7" and is refused, while "99999"
        ' passes.
        If Len(GetIntegerPartNumber(SNumExpon)) > 5 Then
            MsgBox("Error Desbording, Max Lenght Digits Integer Part Number 2 = 6" & vbCrLf & "Max Number < 99999", MsgBoxStyle.Exclamation, "Error Desbording")
            Exit Sub
        End If

        Err.Clear()

        ' Starts from Treintaidos so that, if the text conversion below fails, the error is
        ' skipped, the assignment does not happen, and this default remains.
        Dim SMaxDecimales As Integer = Treintaidos

        SMaxDecimales = MaxLenghtDecimals.Text

        ' Enforces Treintaidos as a floor: smaller entered values are raised to it, and larger
        ' ones are kept.
        If SMaxDecimales < Treintaidos Then
            SMaxDecimales = Treintaidos
        End If


        Dim ResElevPotAtreves As String = vbNullString

        ' The original Numero2, sign included, is passed instead of the stripped magnitude; the
        ' stripped copy is used only for the size check.
        ResElevPotAtreves = ElevarPotenciaReverso(SNumero1, SNumero2, SMaxDecimales, 16)

        Listado.Items.Add(FormatNumberViewMiles(ResElevPotAtreves) & " = ( 1 / " & FormatNumberViewMiles(SNumero1) & ") ^ " & FormatNumberViewMiles(SNumero2))
        Resultado.Text = ResElevPotAtreves

    End Sub

    ''' <summary>
    ''' Same validation as the offset power handler, but it calls ElevarPotenciaAsimetricaReverso;
    ''' the log describes CInt((1 / Numero1) ^ Numero2) + Numero3.
    ''' </summary>
    Private Sub ReversePowAsimetric_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReversePowAsimetric.Click
        On Error Resume Next

        Dim SNumero1 As String = Numero1.Text
        Dim SNumero2 As String = Numero2.Text
        Dim SNumero3 As String = Numero3.Text
        Dim SMaxDecimals As String = MaxLenghtDecimals.Text
        Dim ResPotAtreves As String = vbNullString

        If IsNegativeAndNumber(SNumero1) = False Then
            If IsNumber(SNumero1) = False Then
                MsgBox("Not a Number 1 or NumBase", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        If IsNegativeAndNumber(SNumero2) = False Then
            If IsNumber(SNumero2) = False Then
                MsgBox("Not a Number 2 or NumExponent", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If

        If IsNegativeAndNumber(SNumero3) = False Then
            If IsNumber(SNumero3) = False Then
                MsgBox("Not a Number 3 or Number MOD.LOG.POW.", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If

        If Not IsNumber(SMaxDecimals) Or IsEqualCero(SMaxDecimals) = True Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If

        ResPotAtreves = ElevarPotenciaAsimetricaReverso(SNumero1, SNumero2, SNumero3, SMaxDecimals)

        Resultado.Text = ResPotAtreves
        Listado.Items.Add(FormatNumberViewMiles(ResPotAtreves) & " = CInt(( 1 / " & FormatNumberViewMiles(SNumero1) & ") ^ " & FormatNumberViewMiles(SNumero2) & " ) +  " & FormatNumberViewMiles(SNumero3))

    End Sub

    ''' <summary>
    ''' Same inputs and validation as the MOD.LOG.POW handler; it calls MODLogPowReverso, logged as
    ''' Numero1 - CInt((1 / Numero2) ^ Numero3).
    ''' </summary>
    Private Sub ModLogPowReverse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModLogPowReverse.Click
        On Error Resume Next


        Dim SNumeroLog As String = Numero1.Text
        Dim SNumeroBase As String = Numero2.Text
        Dim SNumeroExponent As String = Numero3.Text
        Dim SMaxDecimals As String = MaxLenghtDecimals.Text
        Dim ResMODLOGPow As String = vbNullString

        If IsNegativeAndNumber(SNumeroLog) = False Then
            If IsNumber(SNumeroLog) = False Then
                MsgBox("Not a Number 1 or NumLog", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        If IsNegativeAndNumber(SNumeroBase) = False Then
            If IsNumber(SNumeroBase) = False Then
                MsgBox("Not a Number 2 or NumBase", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If

        If IsNegativeAndNumber(SNumeroExponent) = False Then
            If IsNumber(SNumeroExponent) = False Then
                MsgBox("Not a Number 3 or NumExponent", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If

        If Not IsNumber(SMaxDecimals) Or IsEqualCero(SMaxDecimals) = True Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If

        ResMODLOGPow = MODLogPowReverso(SNumeroLog, SNumeroBase, SNumeroExponent, SMaxDecimals)

        Resultado.Text = ResMODLOGPow
        Listado.Items.Add(FormatNumberViewMiles(ResMODLOGPow) & " = " & FormatNumberViewMiles(SNumeroLog) & " - CInt(( 1 / " & FormatNumberViewMiles(SNumeroBase) & " ) ^ " & FormatNumberViewMiles(SNumeroExponent) & " )")


    End Sub

    ''' <summary>
    ''' Tests Numero1 with IsPrimeNumber, using MaxLenghtDecimals as the divisor limit, and shows
    ''' the helper's returned text unformatted.
    ''' </summary>
    Private Sub BtnEsUnPrimo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEsUnPrimo.Click
        On Error Resume Next

        Dim Numero As String = Numero1.Text
        ' Implicit conversion at declaration; if the text is not a valid Integer, the error is
        ' skipped and the limit stays 0.
        Dim NumMaxDivisorFact As Integer = MaxLenghtDecimals.Text
        Dim NumeroAbsoluto As String = Numero
        Dim Ret As String

        If IsNegativeAndNumber(Numero) = False Then
            If IsNumber(Numero) = False Then
                MsgBox("No Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        Else
            ' For a negative input, the first character is removed to get the magnitude used only
            ' by the range check below.
            NumeroAbsoluto = Strings.Right(NumeroAbsoluto, Len(NumeroAbsoluto) - 1)
        End If

        ' Rejects magnitudes greater than fifteen nines, as decided by the IsMayor string
        ' comparison.
        If IsMayor(NumeroAbsoluto, "999999999999999") Then
            MsgBox("Max 99.999.999.999.999 Integer into Box Number 1", MsgBoxStyle.Exclamation, "Max 999999999 Integer into Box Number 1")
            Exit Sub
        End If

        ' The signed text, not the stripped magnitude, is what IsPrimeNumber receives.
        Ret = IsPrimeNumber(Numero, NumMaxDivisorFact)

        Resultado.Text = Ret
        Listado.Items.Add(Ret & " = Is Prime Number " & Numero)

    End Sub

    ''' <summary>
    ''' Validates Numero1 and passes it with both settings boxes, unvalidated, to FactorialSumas;
    ''' the log writes the result as Numero1 followed by "!S".
    ''' </summary>
    Private Sub BtnFactorialSumas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnFactorialSumas.Click
        On Error Resume Next

        Dim SNumero As String = Numero1.Text
        Dim Distributive As Boolean = False
        Dim NumMaxLongDecimals As String = LongitudEnDecimales.Text
        Dim NumMaxDecimals As String = MaxLenghtDecimals.Text

        If IsNegativeAndNumber(SNumero) = False Then
            If IsNumber(SNumero) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        ' Argument order is number, then MaxLenghtDecimals, then LongitudEnDecimales, the reverse
        ' of the order in which the two settings were read.
        Dim Resultado1 As String = FactorialSumas(SNumero, NumMaxDecimals, NumMaxLongDecimals)

        Resultado.Text = Resultado1
        Listado.Items.Add(FormatNumberViewMiles(Resultado1) & " = " & FormatNumberViewMiles(SNumero) & "!S")

    End Sub

    ''' <summary>
    ''' Numero1 and Numero2 are the factors and Numero3 is the repeat count; all three pass the same
    ''' sign-or-number check before MultiplyRepeats is called.
    ''' </summary>
    Private Sub BtnMultiplyRepeat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMultiplyRepeat.Click
        On Error Resume Next

        Dim SNumero1 As String = Numero1.Text
        Dim SNumero2 As String = Numero2.Text
        Dim SNumRepeats As String = Numero3.Text

        If IsNegativeAndNumber(SNumero1) = False Then
            If IsNumber(SNumero1) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        If IsNegativeAndNumber(SNumero2) = False Then
            If IsNumber(SNumero2) = False Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If

        If IsNegativeAndNumber(SNumRepeats) = False Then
            If IsNumber(SNumRepeats) = False Then
                MsgBox("Not a Integer Number 3 ( Number of Repeats )", MsgBoxStyle.Exclamation, "No Number 3 or Number Repeats")
                Exit Sub
            End If
        End If

        Dim ResMultiplyRepeat As String = vbNullString

        ' The repeat count is passed as text exactly as typed; this handler does not check that it
        ' is an integer.
        ResMultiplyRepeat = MultiplyRepeats(SNumero1, SNumero2, SNumRepeats)

        Resultado.Text = ResMultiplyRepeat
        Listado.Items.Add(FormatNumberViewMiles(ResMultiplyRepeat) & " = ( " & FormatNumberViewMiles(SNumero1) & " · " & FormatNumberViewMiles(SNumero2) & " ) Multiply " & FormatNumberViewMiles(SNumRepeats) & " Repeats ")

    End Sub

End Class
