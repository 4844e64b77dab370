' A Windows Forms calculator that reads two operands as text from Numero1 and Numero2, checks each
' with the BigNumbers validators, and passes them to BigNumbers routines that work on numeric
' strings. Each operation handler writes the raw result to Resultado and appends a history line
' "result = a op b" to Listado, with thousands grouping from FormatNumberViewMiles. Setting
' Resultado.Text fires Resultado_TextChanged, which classifies the value and describes it in
' LargadaResultado. Choosing a history line copies it back into Resultado, so the same
' classification runs again. Division, modulo and powers also read MaxLenghtDecimals as a
' decimal-place count, and most handlers run under On Error Resume Next, so a failing call moves
' on to the next statement instead of raising.
Partial Public Class TextoDescriptivo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every handler below reads or writes the controls
    ''' it creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub TextoDescriptivo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The window title combines fixed text with Application.ProductVersion, which is read from
        ' the assembly at run time.
        Me.Text = "Pelleno Power Calculator " + Application.ProductVersion + " - Autor: Pelleno Brarilin Evterel"

        ' The presentation form is created, given ActivateAutoHide and then closed, all inside
        ' this handler, so it does not outlive Load.
        Dim Presentacion As New FormPresentacion()

        BaseNumList.Text = "NumBaseNumber2"
        Presentacion.ActivateAutoHide()
        Presentacion.Close()
    End Sub

    Private Sub Sumar_Click(sender As Object, e As EventArgs) Handles Sumar.Click
        ' Under Resume Next, if Sumar raises, ResultadoStr stays unassigned, and the history line
        ' and Resultado are still written with whatever it holds.
        On Error Resume Next

        Dim Numero1str As String
        Dim Numero2str As String
        Dim ResultadoStr As String

        Numero1str = Numero1.Text
        Numero2str = Numero2.Text

        ' An operand is accepted if IsNegativeAndNumber holds, or failing that if IsNumber holds,
        ' so signed and unsigned forms each have their own check. For example "-12" passes the
        ' first test, while "abc" fails both and the handler exits after the message.
        If BigNumbers.IsNegativeAndNumber(Numero1str) = False Then
            If BigNumbers.IsNumber(Numero1str) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        If BigNumbers.IsNegativeAndNumber(Numero2str) = False Then
            If BigNumbers.IsNumber(Numero2str) = False Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If

        ' Both operands are normalized with StringsFormatNumber before Sumar, and these normalized
        ' strings, not the typed text, are what the history line shows.
        Numero1str = BigNumbers.StringsFormatNumber(Numero1str)
        Numero2str = BigNumbers.StringsFormatNumber(Numero2str)

        ResultadoStr = BigNumbers.Sumar(Numero1str, Numero2str)

        ' The history line puts the result first, so an entry reads like "result = first +
        ' second", each part grouped by thousands.
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(ResultadoStr) + " = " + BigNumbers.FormatNumberViewMiles(Numero1str) + " + " + BigNumbers.FormatNumberViewMiles(Numero2str))
        Resultado.Text = ResultadoStr
    End Sub

    Private Sub Restar_Click(sender As Object, e As EventArgs) Handles Restar.Click
        On Error Resume Next
        Dim Numero1str As String
        Dim Numero2str As String
        Dim ResultadoStr As String = Nothing

        Numero1str = Numero1.Text
        Numero2str = Numero2.Text

        ' Same two-stage signed/unsigned validation as in Sumar_Click, with operands normalized
        ' before Restar.
        If BigNumbers.IsNegativeAndNumber(Numero1str) = False Then
            If BigNumbers.IsNumber(Numero1str) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        If BigNumbers.IsNegativeAndNumber(Numero2str) = False Then
            If BigNumbers.IsNumber(Numero2str) = False Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If

        Numero1str = BigNumbers.StringsFormatNumber(Numero1str)
        Numero2str = BigNumbers.StringsFormatNumber(Numero2str)

        ResultadoStr = BigNumbers.Restar(Numero1str, Numero2str)

        ' Resultado is assigned before the history line is added here, the reverse of Sumar_Click,
        ' and its TextChanged handler runs at this point.
        Resultado.Text = ResultadoStr
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(ResultadoStr) + " = " + BigNumbers.FormatNumberViewMiles(Numero1str) + " - " + BigNumbers.FormatNumberViewMiles(Numero2str))
    End Sub

    Private Sub Multiplicar_Click(sender As Object, e As EventArgs) Handles Multiplicar.Click
        On Error Resume Next

        Dim Numero1str As String
        Dim Numero2str As String
        Dim ResultadoStr As String

        Numero1str = Numero1.Text
        Numero2str = Numero2.Text

        If BigNumbers.IsNegativeAndNumber(Numero1str) = False Then
            If BigNumbers.IsNumber(Numero1str) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        If BigNumbers.IsNegativeAndNumber(Numero2str) = False Then
            If BigNumbers.IsNumber(Numero2str) = False Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If

        ' Unlike Sumar and Restar, the operands go to Multiplicar as typed, without
        ' StringsFormatNumber, and the history line shows them the same way.
        ResultadoStr = BigNumbers.Multiplicar(Numero1str, Numero2str)

        Resultado.Text = ResultadoStr
        ' A middle dot marks multiplication in the history line.
        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(ResultadoStr) + " = " + BigNumbers.FormatNumberViewMiles(Numero1str) + " · " + BigNumbers.FormatNumberViewMiles(Numero2str))
    End Sub

    Private Sub BtnLimpiar_Click(sender As Object, e As EventArgs) Handles BtnLimpiar.Click
        ' Only the first operand is cleared, and focus returns to it so the user can type again at
        ' once.
        Numero1.Text = Nothing
        Numero1.Focus()
    End Sub

    Private Sub BtnLimpiar2_Click(sender As Object, e As EventArgs) Handles BtnLimpiar2.Click
        ' Mirror of BtnLimpiar_Click for the second operand.
        Numero2.Text = Nothing
        Numero2.Focus()
    End Sub

    Private Sub Dividir_Click(sender As Object, e As EventArgs) Handles Dividir.Click
        On Error Resume Next
        Dim Numero1str As String
        Dim Numero2str As String
        Dim DecimalsCountstr As String
        Dim DecimalsCountint As Integer = 0
        Dim ResultadoStr As String
        Dim Numeradoresult As String = Nothing
        Dim Denominadorresult As String = Nothing

        Numero1str = Numero1.Text
        Numero2str = Numero2.Text
        DecimalsCountstr = MaxLenghtDecimals.Text

        If BigNumbers.IsNegativeAndNumber(Numero1str) = False Then
            If BigNumbers.IsNumber(Numero1str) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            Else
                Numeradoresult = Numero1str
            End If
        Else
            ' For a signed operand, Strings.Right drops the first character, so "-45" (length 3)
            ' becomes Right("-45", 2) = "45".
            Numeradoresult = Strings.Right(Numero1str, Len(Numero1str) - 1)
        End If

        If BigNumbers.IsNegativeAndNumber(Numero2str) = False Then
            If BigNumbers.IsNumber(Numero2str) = False Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            Else
                Denominadorresult = Numero2str
            End If
        Else
            Denominadorresult = Strings.Right(Numero2str, Len(Numero2str) - 1)
        End If

        ' The decimal count must pass IsNumber and must not be zero. VB's Or evaluates both calls,
        ' so IsEqualCero also runs on text that failed IsNumber.
        If BigNumbers.IsNumber(DecimalsCountstr) = False Or BigNumbers.IsEqualCero(DecimalsCountstr) = True Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        ' A zero divisor is refused like a bad entry, and a zero dividend gives "0", both before
        ' Divide. This history line shows the operands as typed, without thousands grouping.
        If BigNumbers.IsEqualCero(Numero2str) = True Then
            MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
            Exit Sub
        End If
        If BigNumbers.IsEqualCero(Numero1str) = True Then
            ResultadoStr = "0"
            Resultado.Text = ResultadoStr

            Listado.Items.Add("0 = " + Numero1str + " / " + Numero2str)
            Exit Sub
        End If

        ' Err is cleared first so that an error left over from an earlier resumed statement cannot
        ' be mistaken for a CInt failure. A count too large for an Integer then stops the division
        ' with the same message.
        Err.Clear()
        DecimalsCountint = CInt(DecimalsCountstr)
        If Err.Number <> 0 Then
            MsgBox("Not a Number Decimals Count", MsgBoxStyle.Exclamation, "No Decimals Count Number")
            Exit Sub
        End If

        ' Divide receives the operands as typed together with the requested number of decimals.
        ResultadoStr = BigNumbers.Divide(Numero1str, Numero2str, DecimalsCountint)

        Resultado.Text = ResultadoStr

        Dim ResultIsSimetrical As Boolean
        ' IsSimetricalNumberInDivision is given the result, both operands and the decimal count.
        ' Its answer sets SimetricoLabel and the tag written into the history line.
        ResultIsSimetrical = BigNumbers.IsSimetricalNumberInDivision(ResultadoStr, Numero1str, Numero2str, DecimalsCountint)

        If ResultIsSimetrical = True Then
            SimetricoLabel.Text = "Simetric"
            Listado.Items.Add(BigNumbers.FormatNumberViewMiles(ResultadoStr) + " Simetric = " + BigNumbers.FormatNumberViewMiles(Numero1str) + " / " + BigNumbers.FormatNumberViewMiles(Numero2str))
        Else
            SimetricoLabel.Text = "Asimetric"
            Listado.Items.Add(BigNumbers.FormatNumberViewMiles(ResultadoStr) + " Asimetric = " + BigNumbers.FormatNumberViewMiles(Numero1str) + " / " + BigNumbers.FormatNumberViewMiles(Numero2str))
        End If
    End Sub

    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles BtnClear.Click
        ' Resets every input and its length label, empties the history, and restores the decimal
        ' settings: MaxLenghtDecimals to Treintaidos and LongitudEnDecimales to "8".
        On Error Resume Next

        Numero1.Text = Nothing
        LargadaNumero1.Text = "0"
        Numero2.Text = Nothing
        LargadaNumero2.Text = "0"
        Numero3.Text = Nothing
        LargadaNumero3.Text = "0"

        Listado.Items.Clear()

        MaxLenghtDecimals.Text = CStr(Treintaidos)
        LongitudEnDecimales.Text = "8"

        ' Emptying Resultado fires Resultado_TextChanged, so the result label is refreshed for the
        ' empty text.
        Resultado.Text = Nothing
        Numero1.Focus()
    End Sub

    Private Sub Resultado_TextChanged(sender As Object, e As EventArgs) Handles Resultado.TextChanged
        On Error Resume Next

        Dim NumIsNegative As Boolean = False
        Dim NumIsBinary As Boolean = False
        Dim NumIsHexadecimal As Boolean = False
        Dim NumIsOctal As Boolean = False
        Dim NumIsPeriodic As Boolean = False

        Dim PartEntera As String = Nothing
        Dim PartDecimal As String = Nothing

        Dim NumToPelleno As String = Nothing

        ' The length label is written first and counts every character, including a sign. It stays
        ' as the final text when the validity check below exits early.
        LargadaResultado.Text = "Lenght: " + CStr(Len(Resultado.Text))

        ' A leading "-" is recorded in NumIsNegative and removed for the number tests, so "-101"
        ' is tested as "101".
        If Strings.Left(Resultado.Text, 1) = "-" Then
            NumIsNegative = True
            NumToPelleno = Strings.Right(Resultado.Text, Len(Resultado.Text) - 1)
        Else
            NumToPelleno = Resultado.Text
        End If

        ' Text that is neither a number nor hexadecimal turns the label yellow and leaves only the
        ' length shown. The white background is restored only past this check.
        If BigNumbers.IsNumber(NumToPelleno) = False And BigNumbers.IsHexadecimalNumber(NumToPelleno) = False Then
            LargadaResultado.BackColor = Color.Yellow
            Exit Sub
        End If

        LargadaResultado.BackColor = Color.White

        ' The binary, hexadecimal and octal tests receive the full Resultado.Text, sign included,
        ' not the stripped NumToPelleno.
        NumIsBinary = BigNumbers.IsBinary(Resultado.Text)
        NumIsHexadecimal = BigNumbers.IsHexadecimalNumber(Resultado.Text)
        NumIsOctal = BigNumbers.IsOctalNumber(Resultado.Text)

        If BigNumbers.IsNumber(NumToPelleno) = True Then
            ' When IsIrracional holds, the value is split by PellenoStrings.StringsLeft and
            ' StringsRight, and the label reports periodicity plus the lengths of both parts.
            ' Otherwise it reports the base flags and the whole digit count.
            If BigNumbers.IsIrracional(NumToPelleno) = True Then
                PartEntera = PellenoStrings.StringsLeft(NumToPelleno)
                PartDecimal = PellenoStrings.StringsRight(NumToPelleno)
                NumIsPeriodic = BigNumbers.IsPeriodic(NumToPelleno)

                LargadaResultado.Text = "- Is Periodic -> " + CStr(NumIsPeriodic) + " - Is Binary -> " + CStr(NumIsBinary) + " - Negative -> " + CStr(NumIsNegative) + " - Integer Part -> " + CStr(Len(PartEntera)) + " - Decimal Part -> " + CStr(Len(PartDecimal))
            Else
                LargadaResultado.Text = "- Is Octal -> " + CStr(NumIsOctal) + " - Is Hexadecimal -> " + CStr(NumIsHexadecimal) + " - Is Binary -> " + CStr(NumIsBinary) + " - Negative -> " + CStr(NumIsNegative) + " - Integer Part -> " + CStr(Len(NumToPelleno))
            End If
        Else
            ' Reached only for text that passed IsHexadecimalNumber but not IsNumber, so only the
            ' hexadecimal flag and length are shown.
            LargadaResultado.Text = "- Is Hexadecimal -> " + CStr(NumIsHexadecimal) + " - Number Part -> " + CStr(Len(NumToPelleno))
        End If
    End Sub

    Private Sub BtnClearList_Click(sender As Object, e As EventArgs) Handles BtnClearList.Click
        On Error Resume Next
        ' Clears the history only; the inputs and Resultado keep their values.
        Listado.Items.Clear()
    End Sub

    Private Sub Listado_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Listado.SelectedIndexChanged
        On Error Resume Next
        ' The whole selected line, such as "result = a + b", is copied into Resultado, which
        ' triggers its classification. With nothing selected, SelectedItems(0) raises, and Resume
        ' Next skips the assignment.
        Resultado.Text = Listado.SelectedItems(0)
    End Sub

    Private Sub BtnElevar_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BtnElevacionesPor_Click(sender As Object, e As EventArgs) Handles BtnElevacionesPor.Click
        On Error Resume Next
        Dim Numero1str As String
        Dim Numero2str As String

        Dim ExponenteNumero2 As String = Nothing

        Dim Numero2Int As Integer

        Dim ResultadoStr As String = Nothing

        Numero1str = Numero1.Text
        Numero2str = Numero2.Text

        If BigNumbers.IsNegativeAndNumber(Numero1str) = False Then
            If BigNumbers.IsNumber(Numero1str) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        ' A signed exponent has its first character removed into ExponenteNumero2, and that
        ' remainder must itself pass IsNumber.
        If BigNumbers.IsNegativeAndNumber(Numero2str) = False Then
            If BigNumbers.IsNumber(Numero2str) = False Then
                MsgBox("Not a Number 2 Exponent Elevations", MsgBoxStyle.Exclamation, "No Number 2 Or No Exponent Number")
                Exit Sub
            Else
                ExponenteNumero2 = Numero2str
            End If
        Else
            ExponenteNumero2 = Strings.Right(Numero2str, Len(Numero2str) - 1)

            If BigNumbers.IsNumber(ExponenteNumero2) = False Then
                MsgBox("Not a Number 2 Or No Exponent Elevations", MsgBoxStyle.Exclamation, "No Number 2 Or No Exponent Number")
                Exit Sub
            End If
        End If

        ' The exponent's integer part may have at most five digits, so "99999" is accepted and
        ' "123456.5" (six integer digits) is refused.
        If Len(BigNumbers.GetIntegerPartNumber(ExponenteNumero2)) > 5 Then
            MsgBox("Error Desbording, Max Lenght Digits Integer Part Number 2 = 6" + vbCrLf + "Max Number < 99999", MsgBoxStyle.Exclamation, "Error Desbording")
            Exit Sub
        End If

        Err.Clear()
        ' Numero2Int is preset to Treintaidos, so if CInt fails under Resume Next it keeps that
        ' value. A smaller entry, such as a count below Treintaidos, is raised to Treintaidos.
        Numero2Int = Treintaidos

        Numero2Int = CInt(MaxLenghtDecimals.Text)
        If Numero2Int < Treintaidos Then
            Numero2Int = Treintaidos
        End If

        ' ElevarPotencia receives the original Numero2str, sign included, along with the precision
        ' and the fixed value 16.
        ResultadoStr = BigNumbers.ElevarPotencia(Numero1str, Numero2str, Numero2Int, 16)

        Listado.Items.Add(BigNumbers.FormatNumberViewMiles(ResultadoStr) + " = " + BigNumbers.FormatNumberViewMiles(Numero1str) + " ^ " + BigNumbers.FormatNumberViewMiles(Numero2str))
        Resultado.Text = ResultadoStr
    End Sub

    Private Sub BtnResiduoDivision_Click(sender As Object, e As EventArgs) Handles BtnResiduoDivision.Click
        On Error Resume Next
        Dim Numero1str As String
        Dim Numero2str As String
        Dim DecimalsCountstr As String
        Dim DecimalsCountint As Integer = 0
        Dim ResultadoStr As String = Nothing

        Numero1str = Numero1.Text
        Numero2str = Numero2.Text
        DecimalsCountstr = MaxLenghtDecimals.Text

        ' The conversion happens before any validation. If MaxLenghtDecimals is empty or not
        ' numeric, the failing assignment is skipped and DecimalsCountint stays at its initial 0.
        DecimalsCountint = CInt(DecimalsCountstr)

        If BigNumbers.IsNegativeAndNumber(Numero1str) = False Then
            ' The unsigned check for the first operand goes through PellenoCalculator.IsNumber,
            ' while every other check here uses BigNumbers.
            If PellenoCalculator.IsNumber(Numero1str) = False Then
                MsgBox("Not a Number 1", MsgBoxStyle.Exclamation, "No Number 1")
                Exit Sub
            End If
        End If

        If BigNumbers.IsNegativeAndNumber(Numero2str) = False Then
            If BigNumbers.IsNumber(Numero2str) = False Then
                MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
                Exit Sub
            End If
        End If

        ' A zero divisor is refused like a bad entry. A zero dividend or two equal operands give
        ' "0" without calling MODDivision.
        If BigNumbers.IsEqualCero(Numero2str) = True Then
            MsgBox("Not a Number 2", MsgBoxStyle.Exclamation, "No Number 2")
            Exit Sub
        End If
        If BigNumbers.IsEqualCero(Numero1str) = True Or BigNumbers.IsEqualNumber(Numero1str, Numero2str) = True Then
            ResultadoStr = "0"

            Resultado.Text = ResultadoStr
            Listado.Items.Add(BigNumbers.FormatNumberViewMiles(ResultadoStr) + " = " + BigNumbers.FormatNumberViewMiles(Numero1str) + " " + "MOD" + " " + BigNumbers.FormatNumberViewMiles(Numero2str))
        Else
            ' MODDivision receives the operands as typed and the decimal count read above.
            ResultadoStr = BigNumbers.MODDivision(Numero1str, Numero2str, DecimalsCountint)

            Resultado.Text = ResultadoStr
            Listado.Items.Add(BigNumbers.FormatNumberViewMiles(ResultadoStr) + " = " + BigNumbers.FormatNumberViewMiles(Numero1str) + " " + "MOD" + " " + BigNumbers.FormatNumberViewMiles(Numero2str))
        End If
    End Sub

    Private Sub BtnPI1_Click(sender As Object, e As EventArgs) Handles BtnPI1.Click
        On Error Resume Next
        ' InputBox returns an empty string on Cancel, and in VB an empty string compares equal to
        ' Nothing, so both Cancel and a blank entry leave the handler.
        Dim M As String = InputBox("Input Number Cases For Precision: Minimum -> 2 , Maximum -> 40", "Set The Times For Research PI Decimals", "2")

        If M = Nothing Then Exit Sub

        ' Non-integer text also exits silently, without a message.
        If BigNumbers.IsIntegerNumber(M) = False Then Exit Sub

        ' The main form is hidden and DoEvents lets the progress form paint before GetPIValue
        ' blocks the UI thread.
        Me.Visible = False
        Dim Presentacion As New FormPresentacion
        Presentacion.ActivateForProgress("Creating Number PI In " + M + " Cases Precision")
        Application.DoEvents()

        ' GetPIValue is given the entered case count and the fixed value 36. Its result replaces
        ' the first operand.
        Numero1.Text = BigNumbers.GetPIValue(CInt(M), 36)
        ' The progress form is closed and the main form is shown again. Under Resume Next this
        ' still happens if GetPIValue raises.
        Presentacion.Close()
        Me.Visible = True

    End Sub

    Private Sub BtnPI2_Click(sender As Object, e As EventArgs) Handles BtnPI2.Click
        On Error Resume Next
        Dim M As String = InputBox("Input Number Cases For Precision: Minimum -> 2 , Maximum -> 40", "Set The Times For Research PI Decimals", "2")

        If M = Nothing Then Exit Sub

        If BigNumbers.IsIntegerNumber(M) = False Then Exit Sub

        Me.Visible = False
        Dim Presentacion As New FormPresentacion
        Presentacion.ActivateForProgress("Creating Number PI In " + M + " Cases Precision")
        Application.DoEvents()

        ' Same sequence as BtnPI1_Click, except that the computed value fills the second operand.
        Numero2.Text = BigNumbers.GetPIValue(CInt(M), 36)
        Presentacion.Close()
        Me.Visible = True

    End Sub

    Private Sub ButtonPI2_Click(sender As Object, e As EventArgs) Handles ButtonPI2.Click
        ' Copies BigNumbers.ConstantePI into the second operand directly, with no computation or
        ' progress form.
        Numero2.Text = BigNumbers.ConstantePI
    End Sub

    Private Sub ButtonPI1_Click(sender As Object, e As EventArgs)
        ' Copies the same constant into the first operand.
        Numero1.Text = BigNumbers.ConstantePI
    End Sub

End Class
