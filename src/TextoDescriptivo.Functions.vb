' Handles the clicks of a calculator form whose inputs are the text boxes Numero1, Numero2 and
' Numero3, plus LongitudEnDecimales and MaxLenghtDecimals for the decimal and iteration counts.
' Each operation handler reads the boxes as strings and checks them with the IsNumber-style
' helpers. It then passes the strings to a routine such as yRootFunction, Sin or Logaritm, writes
' the returned string into Resultado and appends a readable line to Listado. Other handlers fill a
' box with a BigNumbers constant, reformat or round a box's text in place, copy Resultado into
' Numero3, clear a box or open a FormFechas window. Most handlers begin with On Error Resume Next,
' so a runtime error, including a failed text-to-Integer conversion, is skipped and the handler
' carries on at the next statement.
Partial Public Class TextoDescriptivo
    Inherits System.Windows.Forms.Form

    Private Sub BtnRaizCuadrada_Click(sender As Object, e As EventArgs) Handles BtnRaizCuadrada.Click
        On Error Resume Next
        Dim Num1 As String = Numero1.Text
        Dim Num2 As String = Numero2.Text
        Dim NumListDecimales As String = LongitudEnDecimales.Text
        Dim NumReiterationList As String = MaxLenghtDecimals.Text
        Dim ResultNum As Integer = 0

        ' Validation pattern used throughout this file: the text is accepted when
        ' IsNegativeAndNumber returns True, or else when IsNumber returns True. Only when both
        ' return False is a message shown and the handler left.
        If IsNegativeAndNumber(Num1) = False Then
            If IsNumber(Num1) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If IsNegativeAndNumber(Num2) = False Then
            If IsNumber(Num2) = False Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If

        ' Both counts are converted from text here without a number test. Under On Error Resume
        ' Next a failed conversion leaves the Integer at 0, so the CantIter = 0 check below also
        ' rejects a non-numeric iteration box, e.g. "abc" gives 0 and the message. yRootFunction
        ' itself receives the original strings, not these Integers.
        Dim NumTrunc2 As Integer = NumListDecimales
        Dim CantIter As Integer = NumReiterationList

        If CantIter = 0 Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If

        Dim N As String = yRootFunction(Num1, Num2, NumReiterationList, NumListDecimales)

        Resultado.Text = N
        ' The log entry reads "result = radicand yRoot index", with thousands separators applied
        ' to the first two parts only.
        Listado.Items.Add(FormatNumberViewMiles(N) & " = " & FormatNumberViewMiles(Num1) & " yRoot " & Num2)

    End Sub

    Private Sub BtnRaizAproximada_Click(sender As Object, e As EventArgs) Handles BtnRaizAproximada.Click
        On Error Resume Next
        Dim Num1 As String = Numero1.Text
        Dim Num2 As String = Numero2.Text
        Dim NumListDecimales As String = LongitudEnDecimales.Text
        Dim NumReiterationList As String = MaxLenghtDecimals.Text
        ' CantIter is converted before the text is validated. If the conversion fails, the error
        ' is skipped and the value stays 0, and the IsNumber/IsEqualCero test below then rejects
        ' the same text.
        Dim CantIter As Integer = MaxLenghtDecimals.Text

        If IsNegativeAndNumber(Num1) = False Then
            If IsNumber(Num1) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If IsNegativeAndNumber(Num2) = False Then
            If IsNumber(Num2) = False Then
                MsgBox("Not a Number 2 Case 1 To 10", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If

        If IsNumber(NumReiterationList) = False Or IsEqualCero(NumReiterationList) Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If

        If IsNumber(NumListDecimales) = False Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        ' NumTrunc2 is converted only after the decimals text has passed IsNumber, so a failed
        ' conversion cannot reach RaizY through this path.
        Dim NumTrunc2 As Integer = NumListDecimales
        Dim N As String

        ' A zero radicand is answered directly with "0" without calling RaizY. That log line shows
        ' Num2 reduced to its integer part by GetIntegerPartNumber, while the other branch logs
        ' Num2 exactly as typed.
        If IsEqualCero(Num1) Then
            Resultado.Text = "0"
            Listado.Items.Add("0 = " & FormatNumberViewMiles(Num1) & " yRoot " & GetIntegerPartNumber(Num2))
        Else
            N = RaizY(Num1, Num2, CantIter, NumTrunc2)
            Resultado.Text = N
            Listado.Items.Add(FormatNumberViewMiles(N) & " = " & FormatNumberViewMiles(Num1) & " yRoot " & Num2)
        End If
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

    End Sub

    Private Sub BtnSeno_Click(sender As Object, e As EventArgs) Handles BtnSeno.Click
        On Error Resume Next
        Dim Num1 As String = Numero1.Text
        Dim NumListDecimales As String = LongitudEnDecimales.Text
        Dim NumReiterationList As String = MaxLenghtDecimals.Text

        ' Joining the two tests with And gives the same acceptance as the nested Ifs elsewhere:
        ' the message appears only when both helpers return False. No range is checked, so any
        ' accepted value reaches Sin as typed.
        If IsNumber(Num1) = False And IsNegativeAndNumber(Num1) = False Then
            MsgBox("No Valid Number 1, Select Number in Range 0 to 360 And Positive", MsgBoxStyle.Exclamation, "No Number 1")
            Exit Sub
        End If

        ' Converted before the check below; unconvertible text leaves 0 here and is then rejected
        ' by IsNumber.
        Dim CantIter As Integer = NumReiterationList

        If IsNumber(NumReiterationList) = False Or IsEqualCero(NumReiterationList) Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If

        ' As with CantIter, the conversion runs before IsNumber is consulted, so a bad decimals
        ' box is caught by the test that follows rather than by the conversion.
        Dim NumTrunc2 As Integer = NumListDecimales
        If IsNumber(NumListDecimales) = False Then
            MsgBox("Not a Number of Decimals Count", MsgBoxStyle.Exclamation, "No Max Length Decimals Count Number")
            Exit Sub
        End If

        Dim N As String = Sin(Num1, CantIter, NumTrunc2)

        Resultado.Text = N
        Listado.Items.Add(FormatNumberViewMiles(N) & " = SIN " & Num1)

    End Sub

    ''' <summary>
    ''' Same validation order and flow as BtnSeno_Click, with Cos as the routine and "COS" in the
    ''' log entry.
    ''' </summary>
    Private Sub BtnCoseno_Click(sender As Object, e As EventArgs) Handles BtnCoseno.Click
        On Error Resume Next
        Dim Num1 As String = Numero1.Text
        Dim NumListDecimales As String = LongitudEnDecimales.Text
        Dim NumReiterationList As String = MaxLenghtDecimals.Text

        If IsNumber(Num1) = False And IsNegativeAndNumber(Num1) = False Then
            MsgBox("No Valid Number 1, Select Number in Range 0 to 360 And Positive", MsgBoxStyle.Exclamation, "No Number 1")
            Exit Sub
        End If

        Dim CantIter As Integer = NumReiterationList

        If IsNumber(NumReiterationList) = False Or IsEqualCero(NumReiterationList) Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If

        Dim NumTrunc2 As Integer = NumListDecimales
        If IsNumber(NumListDecimales) = False Then
            MsgBox("Not a Number of Decimals Count", MsgBoxStyle.Exclamation, "No Max Length Decimals Count Number")
            Exit Sub
        End If

        Dim N As String = Cos(Num1, CantIter, NumTrunc2)

        Resultado.Text = N
        Listado.Items.Add(FormatNumberViewMiles(N) & " = COS " & Num1)

    End Sub

    ''' <summary>
    ''' Same validation order and flow as BtnSeno_Click, with Tan as the routine and "TAN" in the
    ''' log entry.
    ''' </summary>
    Private Sub BtnTangente_Click(sender As Object, e As EventArgs) Handles BtnTangente.Click
        On Error Resume Next
        Dim Num1 As String = Numero1.Text
        Dim NumListDecimales As String = LongitudEnDecimales.Text
        Dim NumReiterationList As String = MaxLenghtDecimals.Text

        If IsNumber(Num1) = False And IsNegativeAndNumber(Num1) = False Then
            MsgBox("No Valid Number 1, Select Number in Range 0 to 60 And Positive", MsgBoxStyle.Exclamation, "No Number 1")
            Exit Sub
        End If

        Dim CantIter As Integer = NumReiterationList

        If IsNumber(NumReiterationList) = False Or IsEqualCero(NumReiterationList) Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If

        Dim NumTrunc2 As Integer = NumListDecimales
        If IsNumber(NumListDecimales) = False Then
            MsgBox("Not a Number of Decimals Count", MsgBoxStyle.Exclamation, "No Max Length Decimals Count Number")
            Exit Sub
        End If

        Dim N As String = Tan(Num1, CantIter, NumTrunc2)

        Resultado.Text = N
        Listado.Items.Add(FormatNumberViewMiles(N) & " = TAN " & Num1)

    End Sub

    Private Sub BtnFactorial_Click(sender As Object, e As EventArgs) Handles BtnFactorial.Click
        On Error Resume Next
        Dim Num1 As String = Numero1.Text
        Dim NegativeSign As Boolean = False
        ' The iteration count is taken straight from MaxLenghtDecimals with no number test; text
        ' that fails to convert leaves 0.
        Dim CantIterations As Integer = MaxLenghtDecimals.Text

        If IsNegativeAndNumber(Num1) = False Then
            If IsNumber(Num1) = False Then
                MsgBox("Not a Positive Number 1", MsgBoxStyle.Exclamation, "No Positive Number 1")
                Exit Sub
            End If
        Else
            ' The leading minus is dropped from the local copy only, so that the range test
            ' compares digits.
            Num1 = Microsoft.VisualBasic.Right(Num1, Len(Num1) - 1)
            NegativeSign = True
        End If
        ' The 1000 limit is applied to the unsigned digits, so "-1500" is refused just like
        ' "1500". Factorial and the log still receive Numero1.Text, sign included.
        If IsMayor(Num1, "1000") Then
            MsgBox("Not a Real Number 1 to 1000", MsgBoxStyle.Exclamation, "No Real Number 1 to 1000")
            Exit Sub
        End If
        Dim N As String = Factorial(Numero1.Text, CantIterations)

        Resultado.Text = N
        Listado.Items.Add(FormatNumberViewMiles(N) & " = " & FormatNumberViewMiles(Numero1.Text) & "!")
    End Sub

    Private Sub BtnLogaritmo_Click(sender As Object, e As EventArgs) Handles BtnLogaritmo.Click
        On Error Resume Next
        Dim Num1 As String = Numero1.Text

        Dim Num2 As String = Numero2.Text
        ' Declared as Integer, so the box text is converted here; a failed conversion leaves 0,
        ' which the IsEqualCero test below then rejects.
        Dim NumReiterationList As Integer = MaxLenghtDecimals.Text
        Dim NumBase As LogaritmNumBase

        If IsNegativeAndNumber(Num1) = False Then
            If IsNumber(Num1) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        ' A zero argument is answered with "0" before the count is even validated, and Logaritm is
        ' not called.
        If IsEqualCero(Num1) Then
            Resultado.Text = "0"
            Listado.Items.Add("0 = " & BaseNumList.Text & " of NumLOG: " & FormatNumberViewMiles("0"))
            Exit Sub
        End If

        If IsNumber(NumReiterationList) = False Or IsEqualCero(NumReiterationList) Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If


        Dim NumListDecimales As Integer

        NumListDecimales = NumReiterationList

        ' Default base text. It is replaced only in the NumBaseNumber2 case; for every other
        ' choice Logaritm receives "2" here alongside the selected enum member.
        Dim BaseNumber As String = "2"
        Dim N As String

        ' The list's text picks the enum member. Text matching no Case leaves NumBase at the
        ' enum's zero value and BaseNumber at "2".
        Select Case BaseNumList.Text
            Case "NumBase2"
                NumBase = LogaritmNumBase.NumBase2
            Case "NumBase3"
                NumBase = LogaritmNumBase.NumBase3
            Case "NumBase4"
                NumBase = LogaritmNumBase.NumBase4
            Case "NumBase5"
                NumBase = LogaritmNumBase.NumBase5
            Case "NumBase6"
                NumBase = LogaritmNumBase.NumBase6
            Case "NumBase8"
                NumBase = LogaritmNumBase.NumBase8
            Case "NumBase10"
                NumBase = LogaritmNumBase.NumBase10
            Case "NumBase16"
                NumBase = LogaritmNumBase.NumBase16
            Case "NumBase100"
                NumBase = LogaritmNumBase.NumBase100
            Case "NumBase1000"
                NumBase = LogaritmNumBase.NumBase1000
            Case "NumBaseConstantE"
                NumBase = LogaritmNumBase.NumBaseConstantE
            Case "NumBaseNumber2"
                NumBase = LogaritmNumBase.NumBaseNumber2
                ' Only this case reads Numero2, validating it with the same two helpers before
                ' use.
                BaseNumber = Numero2.Text

                If IsNegativeAndNumber(BaseNumber) = False Then
                    If IsNumber(BaseNumber) = False Then
                        MsgBox("Not a Number 2 Base Number", MsgBoxStyle.Exclamation, "No Base Number 2")
                        Exit Sub
                    End If
                End If
                BaseNumber = Numero2.Text

        End Select

        N = Logaritm(Num1, NumBase, NumReiterationList, BaseNumber)

        Resultado.Text = N
        ' A custom base is logged by the Numero2 text; every other base is logged by the list's
        ' option text.
        If NumBase = LogaritmNumBase.NumBaseNumber2 Then
            Listado.Items.Add(FormatNumberViewMiles(N) & " = " & FormatNumberViewMiles(Numero1.Text) & " LOG " & Numero2.Text)
        Else
            Listado.Items.Add(FormatNumberViewMiles(N) & " = " & FormatNumberViewMiles(Numero1.Text) & " LOG " & BaseNumList.Text)
        End If

    End Sub

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
    End Sub

    Private Sub BtnSenoPelleno_Click(sender As Object, e As EventArgs) Handles BtnSenoPelleno.Click
        On Error Resume Next
        Dim Num1 As String = Numero1.Text
        Dim NumListDecimales As String = LongitudEnDecimales.Text
        Dim NumReiterationList As String = MaxLenghtDecimals.Text

        If IsNegativeAndNumber(Num1) = False Then
            If IsNumber(Num1) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        ' The decimals count is converted but not tested in this handler; unconvertible text
        ' leaves NumTrunc2 at 0 and SinPelleno is still called.
        Dim NumTrunc2 As Integer = NumListDecimales
        If IsNumber(NumReiterationList) = False Or IsEqualCero(NumReiterationList) Then
            MsgBox("Not a Number of Reiterations Count", MsgBoxStyle.Exclamation, "No Reiterations Count Number")
            Exit Sub
        End If

        Dim CantIter As Integer = NumReiterationList
        Dim N As String = SinPelleno(Num1, CantIter, NumTrunc2)

        Resultado.Text = N
        ' This handler uses the same "SIN" label as BtnSeno_Click, so Listado entries from the two
        ' cannot be told apart by label.
        Listado.Items.Add(FormatNumberViewMiles(N) & " = SIN " & Num1)
    End Sub

    Private Sub BtnBinarioANum_Click(sender As Object, e As EventArgs) Handles BtnBinarioANum.Click
        On Error Resume Next
        Dim NumBinario As String = Numero1.Text
        Dim NumListDecimales As String = LongitudEnDecimales.Text

        Dim NumTrunc2 As Integer = 0

        If IsBinary(NumBinario) = False Then
            MsgBox("Not Number Binary For Convert To Number", MsgBoxStyle.Exclamation, "No Binary Number")
            Exit Sub
        Else
            ' Clearing Err just before the conversion means a non-zero Err.Number afterwards can
            ' only come from converting NumListDecimales. This lets a non-numeric decimals box be
            ' reported even though On Error Resume Next suppresses the error itself.
            Err.Clear()
            NumTrunc2 = NumListDecimales
            If Err.Number <> 0 Then
                MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
                Exit Sub
            End If
        End If

        Dim Num As String = ConvertBinaryToNumber(NumBinario, NumTrunc2)

        Resultado.Text = Num
        Listado.Items.Add(FormatNumberViewMiles(Num) & " = Of Binary " & NumBinario)


    End Sub

    Private Sub Numero1_TextChanged(sender As Object, e As EventArgs) Handles Numero1.TextChanged

    End Sub

    Private Sub BtnElevacionEspecial_Click(sender As Object, e As EventArgs) Handles BtnElevacionEspecial.Click
        On Error Resume Next
        Dim Num1 As String = Numero1.Text
        Dim Num2 As String = Numero2.Text

        If IsNegativeAndNumber(Num1) = False Then
            If IsNumber(Num1) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If IsNegativeAndNumber(Num2) = False Then
            If IsNumber(Num2) = False Then
                MsgBox("Not a Number 2 Or No Integer To Num Elevations", MsgBoxStyle.Exclamation, "No Number 2 Or No Integer")
                Exit Sub
            End If
        Else
            ' A leading minus is removed so the remaining digits can be checked with IsNumber.
            ' Num2 is reloaded from Numero2.Text right after, so the sign is kept for later use.
            Num2 = Microsoft.VisualBasic.Right(Num2, Len(Num2) - 1)
            If IsNumber(Num2) = False Then
                MsgBox("Not a Number 2 Or No Integer To Num Elevations", MsgBoxStyle.Exclamation, "No Number 2 Or No Integer")
                Exit Sub
            End If
        End If

        Num2 = Numero2.Text

        ' Err is not cleared anywhere in this handler, so this test reacts to any error skipped
        ' since On Error Resume Next took effect.
        If Err.Number <> 0 Then
            MsgBox("Error Desbording: Max Number Elevations", MsgBoxStyle.Exclamation, "Max Number Elevations 100")
            Exit Sub
        End If

        ' This local Resultado hides the form's Resultado control for the rest of the handler, so
        ' assigning it changes no text box.
        Dim Resultado As String = Nothing

        If CInt(Num2) = 0 Then
            Resultado = "1"
        End If


    End Sub

    Private Sub CalculatePIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculatePIToolStripMenuItem.Click

        On Error Resume Next
        ' Replaces whatever Numero1 held with the BigNumbers.ConstantePI text.
        Numero1.Text = BigNumbers.ConstantePI
    End Sub

    Private Sub BtnResultadoRoundToInfiniteDecimals_Click(sender As Object, e As EventArgs) Handles BtnResultadoRoundToInfiniteDecimals.Click

        On Error Resume Next

        ' Comparing a String to Nothing is also True for an empty string, so an empty Resultado
        ' box exits here too.
        If Resultado.Text = Nothing Then
            Exit Sub
        End If

        If IsNegativeAndNumber(Resultado.Text) = False Then
            If IsNumber(Resultado.Text) = False Then
                Exit Sub
            End If
        End If

        Dim N As String = RoundToInfiniteDecimals(Resultado.Text)
        ' The log line is added before Resultado is overwritten, so it reads "rounded = original".
        Listado.Items.Add(N & " = " & Resultado.Text & " Rounded To Increment Decimals")

        Resultado.Text = N

    End Sub

    Private Sub BtnNumero2RoundToInfiniteDecimals_Click(sender As Object, e As EventArgs) Handles BtnNumero2RoundToInfiniteDecimals.Click
        On Error Resume Next
        ' Exits on an empty box, for the same reason as the Resultado check above.
        If Numero2.Text = Nothing Then
            Exit Sub
        End If

        If IsNegativeAndNumber(Numero2.Text) = False Then
            If IsNumber(Numero2.Text) = False Then
                Exit Sub
            End If
        End If

        Dim Num As String = Numero2.Text

        ' IsIrracional is given the digits after a leading minus sign, and RoundToInfiniteDecimals
        ' the signed text. Text that fails IsIrracional is written back unchanged.
        If IsNegative(Num) = False Then
            If IsIrracional(Numero2.Text) Then
                Num = RoundToInfiniteDecimals(Numero2.Text)
            End If
        Else
            If IsIrracional(Microsoft.VisualBasic.Right(Numero2.Text, Len(Numero2.Text) - 1)) Then
                Num = RoundToInfiniteDecimals(Numero2.Text)
            End If
        End If


        Numero2.Text = Num
    End Sub

    ''' <summary>
    ''' Same steps as the Numero2 handler, but without On Error Resume Next, so an error raised by
    ''' any helper called here is not skipped and leaves the handler.
    ''' </summary>
    Private Sub BtnNumero1RoundToInfiniteDecimals_Click(sender As Object, e As EventArgs) Handles BtnNumero1RoundToInfiniteDecimals.Click
        If Numero1.Text = Nothing Then Exit Sub
        If IsNegativeAndNumber(Numero1.Text) = False Then
            If IsNumber(Numero1.Text) = False Then Exit Sub
        End If
        Dim Num As String = Numero1.Text
        If IsNegative(Num) = False Then
            If IsIrracional(Numero1.Text) Then Num = RoundToInfiniteDecimals(Numero1.Text)
        Else
            If IsIrracional(Microsoft.VisualBasic.Right(Numero1.Text, Len(Numero1.Text) - 1)) Then Num = RoundToInfiniteDecimals(Numero1.Text)
        End If
        Numero1.Text = Num
    End Sub

    Private Sub BtnNumero2ConstantPI_Click(sender As Object, e As EventArgs) Handles BtnNumero2ConstantPI.Click
        On Error Resume Next
        Numero2.Text = BigNumbers.ConstantePI
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    End Sub

    Private Sub MultiplicarAsimetria_Click(sender As Object, e As EventArgs) Handles MultiplicarAsimetria.Click
        On Error Resume Next
        Dim Num1 As String = Numero1.Text
        Dim Num2 As String = Numero2.Text
        Dim Num3 As String = Numero3.Text

        If IsNegativeAndNumber(Num1) = False Then
            If IsNumber(Num1) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If
        If IsNegativeAndNumber(Num2) = False Then
            If IsNumber(Num2) = False Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If
        If IsNegativeAndNumber(Num3) = False Then
            If IsNumber(Num3) = False Then
                MsgBox("Not a Number 3", MsgBoxStyle.Exclamation, "No Number 3")
                Exit Sub
            End If
        End If


        ' This local Resultado shadows the form control, which is why the next line must reach the
        ' text box through Me.Resultado.
        Dim Resultado As String = MultiplicarAsimetrico(Num1, Num2, Num3)

        Me.Resultado.Text = Resultado
        Listado.Items.Add(FormatNumberViewMiles(Resultado) & " = ( CInt(" & FormatNumberViewMiles(Num1) & ") · " & FormatNumberViewMiles(Num2) & " ) +  " & FormatNumberViewMiles(Num3))
    End Sub

    Private Sub MilesPointViewNumber3_Click(sender As Object, e As EventArgs) Handles MilesPointViewNumber3.Click
        On Error Resume Next
        ' Rewrites Numero3 in place with thousands separators added; the next handler reverses
        ' this with FormatNumberHiddenMiles.
        Numero3.Text = FormatNumberViewMiles(Numero3.Text)
    End Sub

    Private Sub MilesPointHiddenNumber3_Click(sender As Object, e As EventArgs) Handles MilesPointHiddenNumber3.Click
        On Error Resume Next
        Numero3.Text = FormatNumberHiddenMiles(Numero3.Text)
    End Sub

    Private Sub RoundToIntegerNumber3_Click(sender As Object, e As EventArgs) Handles RoundToIntegerNumber3.Click
        On Error Resume Next
        ' RoundNumberToInteger is applied after only an emptiness check; no number test is made
        ' first.
        If Numero3.Text = Nothing Then
            Exit Sub
        End If
        Numero3.Text = RoundNumberToInteger(Numero3.Text)
    End Sub

    Private Sub RoundToIncrementDecimalsNumber3_Click(sender As Object, e As EventArgs) Handles RoundToIncrementDecimalsNumber3.Click
        On Error Resume Next
        If Numero3.Text = Nothing Then
            Exit Sub
        End If

        If IsNegativeAndNumber(Numero3.Text) = False Then
            If IsNumber(Numero3.Text) = False Then
                Exit Sub
            End If
        End If

        ' Same rounding rule as the Numero2 handler: IsIrracional is given the unsigned digits,
        ' RoundToInfiniteDecimals the signed text, and text that fails IsIrracional is written
        ' back unchanged.
        Dim Num As String = Numero3.Text

        If IsNegative(Num) = False Then
            If IsIrracional(Numero3.Text) = True Then
                Num = RoundToInfiniteDecimals(Numero3.Text)
            End If
        Else
            If IsIrracional(Microsoft.VisualBasic.Right(Numero3.Text, Len(Numero3.Text) - 1)) = True Then
                Num = RoundToInfiniteDecimals(Numero3.Text)
            End If
        End If


        Numero3.Text = Num
    End Sub

    Private Sub BtnSetTo3Number_Click(sender As Object, e As EventArgs) Handles BtnSetTo3Number.Click
        On Error Resume Next
        Dim N As String
        ' Copies Resultado into Numero3, the same effect as CopyToNumber3_Click below.
        N = Resultado.Text

        Numero3.Text = N
    End Sub

    Private Sub CopyToNumber3_Click(sender As Object, e As EventArgs) Handles CopyToNumber3.Click
        On Error Resume Next
        Numero3.Text = Resultado.Text
    End Sub

    Private Sub ConstantENumber1_Click(sender As Object, e As EventArgs) Handles ConstantENumber1.Click
        On Error Resume Next
        ' Fills Numero1 with the BigNumbers.ConstanteE text, replacing its contents; the following
        ' handlers do the same for the other constant and box.
        Numero1.Text = BigNumbers.ConstanteE
    End Sub

    Private Sub ConstantENumber2_Click(sender As Object, e As EventArgs) Handles ConstantENumber2.Click
        On Error Resume Next
        Numero2.Text = BigNumbers.ConstanteE
    End Sub

    Private Sub ConstantAureaNumber1_Click(sender As Object, e As EventArgs) Handles ConstantAureaNumber1.Click
        On Error Resume Next
        Numero1.Text = BigNumbers.ConstanteAurea
    End Sub

    Private Sub ConstantAureaNumber2_Click(sender As Object, e As EventArgs) Handles ConstantAureaNumber2.Click
        On Error Resume Next
        Numero2.Text = BigNumbers.ConstanteAurea
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
    End Sub

    Private Sub BtnFechas_Click(sender As Object, e As EventArgs) Handles BtnFechas.Click
        On Error Resume Next

        ' Each click creates a new FormFechas and shows it modelessly, so repeated clicks open
        ' several independent windows and this form stays usable.
        Dim FormFechas As New FormFechas

        FormFechas.Show()

    End Sub

    Private Sub DateOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DateOptionsToolStripMenuItem.Click
        On Error Resume Next

        ' Same behaviour as BtnFechas_Click, reached from the menu.
        Dim FormFechas As New FormFechas

        FormFechas.Show()
    End Sub

    Private Sub ClearBox1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearBox1ToolStripMenuItem.Click
        On Error Resume Next
        ' Assigning Nothing to Text empties the box.
        Numero1.Text = Nothing
    End Sub

    Private Sub ClearBox2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearBox2ToolStripMenuItem.Click
        On Error Resume Next
        Numero2.Text = Nothing
    End Sub

    Private Sub ClearBox3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearBox3ToolStripMenuItem.Click
        On Error Resume Next
        Numero3.Text = Nothing
    End Sub

    Private Sub ApplyCorrectFormat1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ApplyCorrectFormat1ToolStripMenuItem.Click
        On Error Resume Next
        Dim Num As String = Numero1.Text

        ' StringsFormatCeros is applied only to text that passes one of the two number tests;
        ' anything else leaves Numero1 untouched.
        If IsNegativeAndNumber(Num) = False Then
            If IsNumber(Num) = False Then
                Exit Sub
            End If
        End If

        Numero1.Text = StringsFormatCeros(Num)
    End Sub

    Private Sub ApplyCorrectFormat2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ApplyCorrectFormat2ToolStripMenuItem.Click
        On Error Resume Next
        Dim Num As String = Numero2.Text

        ' Same rule as for Numero1: non-numeric text in Numero2 is left as it is.
        If IsNegativeAndNumber(Num) = False Then
            If IsNumber(Num) = False Then
                Exit Sub
            End If
        End If

        Numero2.Text = StringsFormatCeros(Num)
    End Sub

    Private Sub ApplyCorrectFormat3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ApplyCorrectFormat3ToolStripMenuItem.Click
        On Error Resume Next
        Dim Num As String = Numero3.Text

        ' Same rule as for Numero1: non-numeric text in Numero3 is left as it is.
        If IsNegativeAndNumber(Num) = False Then
            If IsNumber(Num) = False Then
                Exit Sub
            End If
        End If

        Numero3.Text = StringsFormatCeros(Num)
    End Sub

End Class
