Imports Extensions
Imports SharedCYRPT
Imports System.Drawing.Printing

Partial Public Class TextoDescriptivo
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' First operand box. Every handler reads it, and the base conversions and single-argument
    ''' functions (secant, cosecant, cotangent, prime test, factorial sums) read only this box.
    ''' </summary>
    Friend WithEvents Numero1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Second operand box. It supplies the divisor for proportions, the exponent for the power
    ''' operations, the base for the modular-power operations and the second leg for Pythagoras.
    ''' </summary>
    Friend WithEvents Numero2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' History list. Each handler that finishes appends one line of the form "result = expression",
    ''' with operands passed through FormatNumberViewMiles. Nothing shown here removes entries.
    ''' </summary>
    Friend WithEvents Listado As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Setting box whose meaning changes by handler: decimals count for base conversion and
    ''' proportion, reiteration count for trigonometric and power operations, confidence for the
    ''' prime test, and block length for the reverse symmetric power.
    ''' </summary>
    Friend WithEvents MaxLenghtDecimals As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Output box. Each handler overwrites it with the latest result, so only the history list
    ''' keeps earlier results.
    ''' </summary>
    Friend WithEvents Resultado As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Second setting box: block length for hexadecimal or octal to decimal, and the decimals count
    ''' passed to the trigonometric, Pythagorean and factorial functions.
    ''' </summary>
    Friend WithEvents LongitudEnDecimales As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Third operand box, used by proportion, asymmetric power, modular power and repeated
    ''' multiplication.
    ''' </summary>
    Friend WithEvents Numero3 As System.Windows.Forms.TextBox
#End Region

    ''' <summary>
    ''' On Error Resume Next turns any runtime error into a skipped statement, so the explicit
    ''' Err.Number checks below are the only points where a failure stops the handler.
    ''' </summary>
    Private Sub BtnDecToHex_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim lenDec As String = MaxLenghtDecimals.Text
        Dim intDecimals As Integer = 0

        ' VB's Or evaluates both sides, so IsIntegerNumber runs even when IsNumber already failed.
        ' The input is rejected when either test fails.
        If Not IsNumber(strNumero1) Or Not IsIntegerNumber(strNumero1) Then
            MsgBox("Not a Positive Integer Number 1", MsgBoxStyle.Exclamation, "No Positive Integer Number 1")
            Exit Sub
        End If

        ' A decimals count that is not a number, or that IsEqualCero reports as zero, is refused
        ' before any conversion is tried.
        If Not IsNumber(lenDec) Or IsEqualCero(lenDec) Then
            MsgBox("Not a Number Decimals Count", 48, "No Decimals Count Number")
            Exit Sub
        Else
            ' Err.Clear resets the error state so the check below reflects only the implicit
            ' String-to-Integer conversion. If that conversion throws, Resume Next leaves
            ' intDecimals at 0, Err.Number becomes nonzero and the If treats it as True.
            Err.Clear()
            intDecimals = lenDec
            If Err.Number Then
                MsgBox("Not a Number Decimals Count", 48, "No Decimals Count Number")
                Exit Sub
            End If
        End If

        ' Zero never reaches the converter; Resultado gets "0" directly and one history line is
        ' added.
        If IsEqualCero(strNumero1) Then
            Resultado.Text = "0"
            Listado.Items.Add("0 = " + FormatNumberViewMiles(strNumero1) + " in Binary")
        Else
            Dim strResultado As String = ConvertIntegerToHexadecimal(strNumero1, intDecimals)
            ' Result and history change only when the converter returns something other than
            ' Nothing. Otherwise the previous Resultado text stays and nothing is logged.
            If strResultado <> Nothing Then
                Resultado.Text = strResultado
                Listado.Items.Add(strResultado + " = " + FormatNumberViewMiles(strNumero1) + " in Hexadecimal")
            End If
        End If

    End Sub
    ''' <summary>
    ''' The only check on the operand is IsHexadecimalNumber. The block length is taken through the
    ''' Err pattern alone, without IsNumber or a zero test, so any text convertible to Integer, zero
    ''' included, goes to the converter.
    ''' </summary>
    Private Sub BtnHexToDec_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim lenBlocks As String = LongitudEnDecimales.Text
        Dim intLenBlocks As Integer = 0

        If Not IsHexadecimalNumber(strNumero1) Then
            MsgBox("Not Number Hexadecimal For Convert To Number Decimal", 48, "No Hexadecimal Number")
            Exit Sub
        Else
            Err.Clear()
            intLenBlocks = lenBlocks
            If Err.Number Then
                MsgBox("Not a Number Decimals Count", 48, "No Decimals Count Number")
                Exit Sub
            End If
        End If

        ' Unlike the decimal-to-hexadecimal path, the result is written and logged here without
        ' checking for Nothing.
        Dim strResultado As String = ConvertHexadecimalToInteger(strNumero1, intLenBlocks)

        Resultado.Text = strResultado
        Listado.Items.Add(FormatNumberViewMiles(strResultado) + " = Of Hexadecimal " + strNumero1)

    End Sub
    ''' <summary>
    ''' Same flow as BtnDecToHex_Click but calls ConvertIntegerToOctal. Validation changes made to
    ''' one handler need to be repeated in the other to keep them alike.
    ''' </summary>
    Private Sub BtnDecToOct_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim lenDec As String = MaxLenghtDecimals.Text
        Dim intDecimals As Integer = 0

        If Not IsNumber(strNumero1) Or Not IsIntegerNumber(strNumero1) Then
            MsgBox("Not a Positive Integer Number 1", MsgBoxStyle.Exclamation, "No Positive Integer Number 1")
            Exit Sub
        End If

        If Not IsNumber(lenDec) Or IsEqualCero(lenDec) Then
            MsgBox("Not a Number Decimals Count", 48, "No Decimals Count Number")
            Exit Sub
        Else
            Err.Clear()
            intDecimals = lenDec
            If Err.Number Then
                MsgBox("Not a Number Decimals Count", 48, "No Decimals Count Number")
                Exit Sub
            End If
        End If

        If IsEqualCero(strNumero1) Then
            Resultado.Text = "0"
            Listado.Items.Add("0 = " + FormatNumberViewMiles(strNumero1) + " in Binary")
        Else
            Dim strResultado As String = ConvertIntegerToOctal(strNumero1, intDecimals)
            If strResultado <> Nothing Then
                Resultado.Text = strResultado
                Listado.Items.Add(strResultado + " = " + FormatNumberViewMiles(strNumero1) + " in Octal")
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same flow as BtnHexToDec_Click; only the digit test and the converter called differ.
    ''' </summary>
    Private Sub BtnOctToDec_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim lenBlocks As String = LongitudEnDecimales.Text
        Dim intLenBlocks As Integer = 0

        If Not IsOctalNumber(strNumero1) Then
            MsgBox("Not Number Hexadecimal For Convert To Number Decimal", 48, "No Hexadecimal Number")
            Exit Sub
        Else
            Err.Clear()
            intLenBlocks = lenBlocks
            If Err.Number Then
                MsgBox("Not a Number Decimals Count", 48, "No Decimals Count Number")
                Exit Sub
            End If
        End If

        Dim strResultado As String = ConvertOctalToInteger(strNumero1, intLenBlocks)

        Resultado.Text = strResultado
        Listado.Items.Add(FormatNumberViewMiles(strResultado) + " = Of Octal " + strNumero1)

    End Sub


    ''' <summary>
    ''' The six import handlers copy text between operand boxes as is, without validation. The
    ''' target box's previous content is lost.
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
    ''' Replaces a box's text in place with what GetIntegerPartNumber returns for it. The four
    ''' handlers differ only in the box they touch.
    ''' </summary>
    Private Sub MenuResultadoConvertToInteger_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Resultado.Text = GetIntegerPartNumber(Resultado.Text)

    End Sub
    Private Sub MenuNumber1ConvertToInteger_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Numero1.Text = GetIntegerPartNumber(Numero1.Text)

    End Sub
    Private Sub MenuNumber2ConvertToInteger_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Numero2.Text = GetIntegerPartNumber(Numero2.Text)

    End Sub
    Private Sub MenuNumber3ConvertToInteger_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Numero3.Text = GetIntegerPartNumber(Numero3.Text)

    End Sub

    ''' <summary>
    ''' Delegates to BtnClear_Click with the same sender and arguments, so the menu item and the
    ''' button share one clearing path.
    ''' </summary>
    Private Sub ClearAllToolStripMenuItem_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        BtnClear_Click(sender, e)

    End Sub

    Private Sub Numero2_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Proportion handler: the decimals setting is checked first, then each of the three operands.
    ''' </summary>
    Private Sub BtnPorUnidaje_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim strNumero2 As String = Numero2.Text
        Dim strNumero3 As String = Numero3.Text
        Dim lenDec As String = MaxLenghtDecimals.Text
        Dim intDecimals As Integer = 0

        If Not IsNumber(lenDec) Or IsEqualCero(lenDec) Then
            MsgBox("Not a Number Decimals Count", 48, "No Decimals Count Number")
            Exit Sub
        End If

        ' An operand passes when either IsNegativeAndNumber or IsNumber accepts it. The nested Ifs
        ' show the message only when both reject. The same pattern repeats in the handlers below.
        If Not IsNegativeAndNumber(strNumero1) Then
            If Not IsNumber(strNumero1) Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If Not IsNegativeAndNumber(strNumero2) Then
            If Not IsNumber(strNumero2) Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If
        If Not IsNegativeAndNumber(strNumero3) Then
            If Not IsNumber(strNumero3) Then
                MsgBox("Not a Number 3", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If

        Dim Resultado2 As String = Nothing

        ' Argument order differs from box order: Numero2 goes first, and the history line records
        ' it as the divisor of Numero1 · Numero3. Boxes 4, 2 and 6 are logged as "(( 4 · 6 ) / 2
        ' )". The setting travels as its text, lenDec.
        Resultado2 = Porunidaje(strNumero2, strNumero1, strNumero3, lenDec)

        Resultado.Text = Resultado2
        Listado.Items.Add(FormatNumberViewMiles(Resultado2) + " = (( " + FormatNumberViewMiles(strNumero1) + " · " + FormatNumberViewMiles(strNumero3) + " ) / " + FormatNumberViewMiles(strNumero2) + " )")

    End Sub
    ''' <summary>
    ''' Only the two legs are validated here. Both setting strings reach PitagorasTeory as typed,
    ''' with the decimals setting ahead of the block setting.
    ''' </summary>
    Private Sub BtnTeoriaPitagoras_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim strNumero2 As String = Numero2.Text
        Dim lenBlocks As String = LongitudEnDecimales.Text
        Dim lenDec As String = MaxLenghtDecimals.Text

        If Not IsNegativeAndNumber(strNumero1) Then
            If Not IsNumber(strNumero1) Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If Not IsNegativeAndNumber(strNumero2) Then
            If Not IsNumber(strNumero2) Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If

        Dim Resultado2 As String = Nothing

        Resultado2 = PitagorasTeory(strNumero1, strNumero2, lenDec, lenBlocks)

        Resultado.Text = Resultado2
        Listado.Items.Add(FormatNumberViewMiles(Resultado2) + " = RootSquare( (" + FormatNumberViewMiles(strNumero1) + "^2 ) + (" + FormatNumberViewMiles(strNumero2) + "^2 ) )")

    End Sub


    ''' <summary>
    ''' The angle must pass IsNumber and must not be reported greater than "360" by IsMayor.
    ''' MaxLenghtDecimals must be a nonzero number used as the reiteration count.
    ''' LongitudEnDecimales only has to be a number, so zero decimals pass.
    ''' </summary>
    Private Sub BtnSecante_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim lenBlocks As String = LongitudEnDecimales.Text
        Dim lenDec As String = MaxLenghtDecimals.Text

        If Not IsNumber(strNumero1) Or IsMayor(strNumero1, "360") Then
            MsgBox("No Valid Number 1, Select Number in Range 0 to 360 And Positive", 48, "No Number 1")
            Exit Sub
        End If

        If Not IsNumber(lenDec) Or IsEqualCero(lenDec) Then
            MsgBox("Not a Number of Reiterations Count", 48, "No Reiterations Count Number")
            Exit Sub
        End If

        If Not IsNumber(lenBlocks) Then
            MsgBox("Not a Number of Decimals Count", 48, "No Max Length Decimals Count Number")
            Exit Sub
        End If

        ' Sec takes the reiteration count before the decimals count, the reverse of the order the
        ' two boxes are read above.
        Dim Resultado2 As String = Sec(strNumero1, lenDec, lenBlocks)

        Resultado.Text = Resultado2
        Listado.Items.Add(FormatNumberViewMiles(Resultado2) + " = SEC " + strNumero1)

    End Sub
    ''' <summary>
    ''' Same checks and argument order as BtnSecante_Click, calling CoSec.
    ''' </summary>
    Private Sub BtnCosecante_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim lenBlocks As String = LongitudEnDecimales.Text
        Dim lenDec As String = MaxLenghtDecimals.Text

        If Not IsNumber(strNumero1) Or IsMayor(strNumero1, "360") Then
            MsgBox("No Valid Number 1, Select Number in Range 0 to 360 And Positive", 48, "No Number 1")
            Exit Sub
        End If

        If Not IsNumber(lenDec) Or IsEqualCero(lenDec) Then
            MsgBox("Not a Number of Reiterations Count", 48, "No Reiterations Count Number")
            Exit Sub
        End If

        If Not IsNumber(lenBlocks) Then
            MsgBox("Not a Number of Decimals Count", 48, "No Max Length Decimals Count Number")
            Exit Sub
        End If

        Dim Resultado2 As String = CoSec(strNumero1, lenDec, lenBlocks)

        Resultado.Text = Resultado2
        Listado.Items.Add(FormatNumberViewMiles(Resultado2) + " = COSEC " + strNumero1)

    End Sub
    ''' <summary>
    ''' Same checks as the secant handler, except the upper bound tested by IsMayor is "45" instead
    ''' of "360".
    ''' </summary>
    Private Sub BtnCotangente_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim lenBlocks As String = LongitudEnDecimales.Text
        Dim lenDec As String = MaxLenghtDecimals.Text

        If Not IsNumber(strNumero1) Or IsMayor(strNumero1, "45") Then
            MsgBox("No Valid Number 1, Select Number in Range 0 to 45 And Positive", 48, "No Number 1")
            Exit Sub
        End If

        If Not IsNumber(lenDec) Or IsEqualCero(lenDec) Then
            MsgBox("Not a Number of Reiterations Count", 48, "No Reiterations Count Number")
            Exit Sub
        End If

        If Not IsNumber(lenBlocks) Then
            MsgBox("Not a Number of Decimals Count", 48, "No Max Length Decimals Count Number")
            Exit Sub
        End If

        Dim Resultado2 As String = CoTan(strNumero1, lenDec, lenBlocks)

        Resultado.Text = Resultado2
        Listado.Items.Add(FormatNumberViewMiles(Resultado2) + " = COTAN " + strNumero1)

    End Sub

    ''' <summary>
    ''' Asymmetric power: three operands, which the history line shows as base, exponent and an
    ''' added term, plus a nonzero reiteration count. All three operands may carry a sign.
    ''' </summary>
    Private Sub BtnElevacionesPorAsimetrico_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim strNumero2 As String = Numero2.Text
        Dim strNumero3 As String = Numero3.Text
        Dim lenDec As String = MaxLenghtDecimals.Text

        If Not IsNegativeAndNumber(strNumero1) Then
            If Not IsNumber(strNumero1) Then
                MsgBox("Not a Number 1 or NumBase", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If Not IsNegativeAndNumber(strNumero2) Then
            If Not IsNumber(strNumero2) Then
                MsgBox("Not a Number 2 or NumExponent", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If
        If Not IsNegativeAndNumber(strNumero3) Then
            If Not IsNumber(strNumero3) Then
                MsgBox("Not a Number 3 or Number MOD.LOG.POW.", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If
        If Not IsNumber(lenDec) Or IsEqualCero(lenDec) Then
            MsgBox("Not a Number of Reiterations Count", 48, "No Reiterations Count Number")
            Exit Sub
        End If

        ' The reiteration count reaches ElevarPotenciaAsimetrica as the raw text of
        ' MaxLenghtDecimals.
        Dim strResultado2 As String = ElevarPotenciaAsimetrica(strNumero1, strNumero2, strNumero3, lenDec)

        Resultado.Text = strResultado2
        Listado.Items.Add(FormatNumberViewMiles(strResultado2) + " = CInt( " + FormatNumberViewMiles(strNumero1) + " ^ " + FormatNumberViewMiles(strNumero2) + " ) +  " + FormatNumberViewMiles(strNumero3))

    End Sub
    ''' <summary>
    ''' Modular-power handler. Going by the history line, Numero1 is the value from which
    ''' CInt(Numero2 ^ Numero3) is taken away; checks match the asymmetric power handler.
    ''' </summary>
    Private Sub BtnMODLOGPow_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim strNumero2 As String = Numero2.Text
        Dim strNumero3 As String = Numero3.Text
        Dim lenDec As String = MaxLenghtDecimals.Text

        If Not IsNegativeAndNumber(strNumero1) Then
            If Not IsNumber(strNumero1) Then
                MsgBox("Not a Number 1 or NumLog", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If Not IsNegativeAndNumber(strNumero2) Then
            If Not IsNumber(strNumero2) Then
                MsgBox("Not a Number 2 or NumBase", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If
        If Not IsNegativeAndNumber(strNumero3) Then
            If Not IsNumber(strNumero3) Then
                MsgBox("Not a Number 3 or NumExponent", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If
        If Not IsNumber(lenDec) Or IsEqualCero(lenDec) Then
            MsgBox("Not a Number of Reiterations Count", 48, "No Reiterations Count Number")
            Exit Sub
        End If

        Dim strResultado2 As String = MODLogPow(strNumero1, strNumero2, strNumero3, lenDec)

        Resultado.Text = strResultado2
        Listado.Items.Add(FormatNumberViewMiles(strResultado2) + " = " + FormatNumberViewMiles(strNumero1) + " - CInt( " + FormatNumberViewMiles(strNumero2) + " ^ " + FormatNumberViewMiles(strNumero3) + " )")

    End Sub

    ''' <summary>
    ''' Reverse symmetric power, logged as (1 / Numero1) ^ Numero2. For the exponent, a form
    ''' accepted by IsNegativeAndNumber has its first character dropped so that the remainder must
    ''' also pass IsNumber.
    ''' </summary>
    Private Sub ReversePowSimetric_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim strNumero2 As String = Numero2.Text
        Dim strNumeroExp As String = Nothing

        If Not IsNegativeAndNumber(strNumero1) Then
            If Not IsNumber(strNumero1) Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        If Not IsNegativeAndNumber(strNumero2) Then
            If Not IsNumber(strNumero2) Then
                MsgBox("Not a Number 2 Exponent Elevations", MsgBoxStyle.Exclamation, "No Number 2 Or No Exponent Number")
                Exit Sub
            Else
                strNumeroExp = strNumero2
            End If
        Else
            ' Drops exactly one leading character: "-25" becomes "25". Only strNumeroExp changes;
            ' strNumero2 keeps its sign and is what reaches ElevarPotenciaReverso.
            strNumeroExp = Microsoft.VisualBasic.Right(strNumero2, Len(strNumero2) - 1)
            If Not IsNumber(strNumeroExp) Then
                MsgBox("Not a Number 2 Or No Exponent Elevations", MsgBoxStyle.Exclamation, "No Number 2 Or No Exponent Number")
                Exit Sub
            End If
        End If

        ' Size guard on the exponent: more than five characters in the text GetIntegerPartNumber
        ' returns are refused, so "99999" passes and "100000" is stopped.
        If Len(GetIntegerPartNumber(strNumeroExp)) > 5 Then
            MsgBox("Error Desbording, Max Lenght Digits Integer Part Number 2 = 6" + vbCrLf + "Max Number < 99999", MsgBoxStyle.Exclamation, "Error Desbording")
            Exit Sub
        End If

        ' The conversion below is not followed by an Err check. If MaxLenghtDecimals cannot become
        ' an Integer, Resume Next skips the assignment and intLenBlocks keeps Treintaidos, 32.
        Err.Clear()
        Dim intLenBlocks As Integer = Treintaidos
        intLenBlocks = MaxLenghtDecimals.Text
        ' Floor of 16 on the block length: "8" becomes 16 and "40" stays 40. The last argument to
        ' ElevarPotenciaReverso is always the literal 16.
        If intLenBlocks < 16 Then
            intLenBlocks = 16
        End If
        Dim strResultado As String = Nothing
        strResultado = ElevarPotenciaReverso(strNumero1, strNumero2, intLenBlocks, 16)

        Listado.Items.Add(FormatNumberViewMiles(strResultado) + " = ( 1 / " + FormatNumberViewMiles(strNumero1) + ") ^ " + FormatNumberViewMiles(strNumero2))
        Resultado.Text = strResultado

    End Sub

    ''' <summary>
    ''' Same validation as BtnElevacionesPorAsimetrico_Click; only the called function and the
    ''' history text differ.
    ''' </summary>
    Private Sub ReversePowAsimetric_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim strNumero2 As String = Numero2.Text
        Dim strNumero3 As String = Numero3.Text
        Dim lenDec As String = MaxLenghtDecimals.Text

        If Not IsNegativeAndNumber(strNumero1) Then
            If Not IsNumber(strNumero1) Then
                MsgBox("Not a Number 1 or NumBase", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If Not IsNegativeAndNumber(strNumero2) Then
            If Not IsNumber(strNumero2) Then
                MsgBox("Not a Number 2 or NumExponent", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If
        If Not IsNegativeAndNumber(strNumero3) Then
            If Not IsNumber(strNumero3) Then
                MsgBox("Not a Number 3 or Number MOD.LOG.POW.", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If
        If Not IsNumber(lenDec) Or IsEqualCero(lenDec) Then
            MsgBox("Not a Number of Reiterations Count", 48, "No Reiterations Count Number")
            Exit Sub
        End If

        Dim strResultado2 As String = ElevarPotenciaAsimetricaReverso(strNumero1, strNumero2, strNumero3, lenDec)

        Resultado.Text = strResultado2
        Listado.Items.Add(FormatNumberViewMiles(strResultado2) + " = CInt(( 1 / " + FormatNumberViewMiles(strNumero1) + ") ^ " + FormatNumberViewMiles(strNumero2) + " ) +  " + FormatNumberViewMiles(strNumero3))

    End Sub
    ''' <summary>
    ''' Same validation as BtnMODLOGPow_Click, calling MODLogPowReverso; the history shows the base
    ''' inverted as 1 / Numero2.
    ''' </summary>
    Private Sub ModLogPowReverse_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim strNumero2 As String = Numero2.Text
        Dim strNumero3 As String = Numero3.Text
        Dim lenDec As String = MaxLenghtDecimals.Text

        If Not IsNegativeAndNumber(strNumero1) Then
            If Not IsNumber(strNumero1) Then
                MsgBox("Not a Number 1 or NumLog", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If Not IsNegativeAndNumber(strNumero2) Then
            If Not IsNumber(strNumero2) Then
                MsgBox("Not a Number 2 or NumBase", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If
        If Not IsNegativeAndNumber(strNumero3) Then
            If Not IsNumber(strNumero3) Then
                MsgBox("Not a Number 3 or NumExponent", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If
        If Not IsNumber(lenDec) Or IsEqualCero(lenDec) Then
            MsgBox("Not a Number of Reiterations Count", 48, "No Reiterations Count Number")
            Exit Sub
        End If

        Dim strResultado2 As String = MODLogPowReverso(strNumero1, strNumero2, strNumero3, lenDec)

        Resultado.Text = strResultado2
        Listado.Items.Add(FormatNumberViewMiles(strResultado2) + " = " + FormatNumberViewMiles(strNumero1) + " - CInt(( 1 / " + FormatNumberViewMiles(strNumero2) + " ) ^ " + FormatNumberViewMiles(strNumero3) + " )")

    End Sub

    ''' <summary>
    ''' The confidence is converted as the variable is declared, with no IsNumber check. If the
    ''' conversion fails, Resume Next leaves intConfidence at 0 and the test still runs.
    ''' </summary>
    Private Sub BtnEsUnPrimo_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim intConfidence As Integer = MaxLenghtDecimals.Text
        Dim strNumeroPrimos As String = strNumero1

        If Not IsNegativeAndNumber(strNumero1) Then
            If Not IsNumber(strNumero1) Then
                MsgBox("No Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        Else
            ' The leading character is removed only from the copy used for the size check.
            ' IsPrimeNumber receives strNumero1 with its sign.
            strNumeroPrimos = Microsoft.VisualBasic.Right(strNumeroPrimos, Len(strNumeroPrimos) - 1)
        End If

        ' Inputs that IsMayor reports greater than fifteen nines are refused before the prime test
        ' runs.
        If IsMayor(strNumeroPrimos, "999999999999999") Then
            MsgBox("Max 99.999.999.999.999 Integer into Box Number 1", MsgBoxStyle.Exclamation, "Max 999999999 Integer into Box Number 1")
            Exit Sub
        End If

        ' The result is shown and logged as returned, without checking for Nothing.
        Dim strResultado As String = IsPrimeNumber(strNumero1, intConfidence)

        Resultado.Text = strResultado
        Listado.Items.Add(strResultado + " = Is Prime Number " + strNumero1)


    End Sub
    ''' <summary>
    ''' Factorial sums: only Numero1 is validated. Both setting strings reach FactorialSumas as
    ''' typed, decimals setting first, and the history marks the operation with "!S".
    ''' </summary>
    Private Sub BtnFactorialSumas_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim boltipo As Boolean = False
        Dim lenBlocks As String = LongitudEnDecimales.Text
        Dim lenDec As String = MaxLenghtDecimals.Text

        If Not IsNegativeAndNumber(strNumero1) Then
            If Not IsNumber(strNumero1) Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        Dim strResultado2 As String = FactorialSumas(strNumero1, lenDec, lenBlocks)

        Resultado.Text = strResultado2
        Listado.Items.Add(FormatNumberViewMiles(strResultado2) + " = " + FormatNumberViewMiles(strNumero1) + "!S")

    End Sub
    ''' <summary>
    ''' Repeated multiplication: three operands and no setting box. Each operand passes if either
    ''' IsNegativeAndNumber or IsNumber accepts it.
    ''' </summary>
    Private Sub BtnMultiplyRepeat_Click(sender As Object, e As EventArgs)
        On Error Resume Next

        Dim strNumero1 As String = Numero1.Text
        Dim strNumero2 As String = Numero2.Text
        Dim strNumero3 As String = Numero3.Text

        If Not IsNegativeAndNumber(strNumero1) Then
            If Not IsNumber(strNumero1) Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If Not IsNegativeAndNumber(strNumero2) Then
            If Not IsNumber(strNumero2) Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If
        If Not IsNegativeAndNumber(strNumero3) Then
            If Not IsNumber(strNumero3) Then
                MsgBox("Not a Integer Number 3 ( Number of Repeats )", MsgBoxStyle.Exclamation, "No Number 3 or Number Repeats")
                Exit Sub
            End If
        End If

        Dim strResultado2 As String = Nothing

        ' Numero3 is passed third and is logged as the repeat count applied to Numero1 · Numero2.
        strResultado2 = MultiplyRepeats(strNumero1, strNumero2, strNumero3)

        Resultado.Text = strResultado2
        Listado.Items.Add(FormatNumberViewMiles(strResultado2) + " = ( " + FormatNumberViewMiles(strNumero1) + " · " + FormatNumberViewMiles(strNumero2) + " ) Multiply " + FormatNumberViewMiles(strNumero3) + " Repeats ")

    End Sub
    ''' <summary>
    ''' Default block length for the reverse symmetric power. It survives only when
    ''' MaxLenghtDecimals cannot be converted; otherwise the typed value, raised to at least 16,
    ''' replaces it.
    ''' </summary>
    Private Const Treintaidos As Integer = 32

End Class
