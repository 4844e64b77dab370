''' <summary>
''' Each job of the main window through its own controls, with the default settings boxes (32 and 8).
''' </summary>
Public Class MainWindowTests
    Implements IClassFixture(Of VentanaPrincipal)

    ''' <summary>
    ''' Holds the class fixture, which xUnit shares across all tests of this class, so box contents,
    ''' settings and history carry over from one test to the next.
    ''' </summary>
    Private ReadOnly V As VentanaPrincipal

    ''' <summary>
    ''' Runs before every test because xUnit creates a new test-class instance each time; resetting
    ''' the decimals boxes and the base list undoes changes made by earlier tests, such as the
    ''' logarithm and decimals-format ones.
    ''' </summary>
    Public Sub New(Fixture As VentanaPrincipal)
        V = Fixture
        V.Ventana.MaxLenghtDecimals.Text = "32"
        V.Ventana.LongitudEnDecimales.Text = "8"
        V.Ventana.BaseNumList.Text = "NumBaseNumber2"
    End Sub

    ''' <summary>
    ''' Each row gives a button name, the texts typed into Numero1 to Numero3 (an empty string
    ''' leaves the box empty), the expected result box and the expected history line. The history
    ''' line shows the result with thousands points (1024 is logged as 1.024, 3628800 as 3.628.800)
    ''' while the result box has none. Divisions add Simetric or Asimetric, but 0 / 3 carries
    ''' neither.
    ''' </summary>
    <Theory>
    <InlineData("Sumar", "12,5", "-3", "", "9,5", "9,5 = 12,5 + -3")>
    <InlineData("Restar", "10", "25", "", "-15", "-15 = 10 - 25")>
    <InlineData("Multiplicar", "12,5", "-3", "", "-37,5", "-37,5 = 12,5 · -3")>
    <InlineData("Dividir", "10", "4", "", "2,5", "2,5 Simetric = 10 / 4")>
    <InlineData("Dividir", "1", "3", "", "0,33333333333333333333333333333333", "0,33333333333333333333333333333333 Asimetric = 1 / 3")>
    <InlineData("Dividir", "0", "3", "", "0", "0 = 0 / 3")>
    <InlineData("BtnResiduoDivision", "17", "5", "", "2", "2 = 17 MOD 5")>
    <InlineData("BtnResiduoDivision", "5", "5", "", "0", "0 = 5 MOD 5")>
    <InlineData("BtnPorciento", "25", "200", "", "12,5", "12,5 = (( 25 · 100 ) / 200 )")>
    <InlineData("BtnPorUnidaje", "6", "4", "8", "12", "12 = (( 6 · 8 ) / 4 )")>
    <InlineData("BtnMultiplyRepeat", "2", "3", "3", "54", "54 = ( 2 · 3 ) Multiply 3 Repeats ")>
    <InlineData("MultiplicarAsimetria", "2,5", "4", "1", "9", "9 = ( CInt(2,5) · 4 ) +  1")>
    <InlineData("BtnDivisionNotacion", "1", "8", "", "0,125E-1", "0,125E-1 = 1 / 8")>
    <InlineData("BtnElevacionesPor", "2", "10", "", "1024", "1.024 = 2 ^ 10")>
    <InlineData("BtnElevacionesPor", "5", "0", "", "1", "1 = 5 ^ 0")>
    <InlineData("BtnElevacionesPor", "-2", "2", "", "4", "4 = -2 ^ 2")>
    <InlineData("BtnElevacionesPor", "2", "-1", "", "0,5", "0,5 = 2 ^ -1")>
    <InlineData("BtnElevacionesPor", "9", "0,5", "", "3", "3 = 9 ^ 0,5")>
    <InlineData("ReversePowSimetric", "2", "3", "", "0,125", "0,125 = ( 1 / 2) ^ 3")>
    <InlineData("BtnElevacionesPorAsimetrico", "2", "3", "1", "9", "9 = CInt( 2 ^ 3 ) +  1")>
    <InlineData("ReversePowAsimetric", "2", "3", "1", "1", "1 = CInt(( 1 / 2) ^ 3 ) +  1")>
    <InlineData("BtnMODLOGPow", "100", "2", "3", "92", "92 = 100 - CInt( 2 ^ 3 )")>
    <InlineData("ModLogPowReverse", "100", "2", "3", "100", "100 = 100 - CInt(( 1 / 2 ) ^ 3 )")>
    <InlineData("BtnRaizCuadrada", "8", "0,5", "", "16", "16 = 8 yRoot 0,5")>
    <InlineData("BtnRaizCuadrada", "27", "3", "", "3", "3 = 27 yRoot 3")>
    <InlineData("BtnRaizAproximada", "16", "2", "", "4", "4 = 16 yRoot 2")>
    <InlineData("BtnTeoriaPitagoras", "3", "4", "", "5", "5 = RootSquare( (3^2 ) + (4^2 ) )")>
    <InlineData("BtnSeno", "30", "", "", "0,5", "0,5 = SIN 30")>
    <InlineData("BtnCoseno", "60", "", "", "0,5", "0,5 = COS 60")>
    <InlineData("BtnCoseno", "-60", "", "", "0,5", "0,5 = COS -60")>
    <InlineData("BtnTangente", "45", "", "", "1", "1 = TAN 45")>
    <InlineData("BtnSenoPelleno", "30", "", "", "0,66666666666666666666666666666666", "0,66666666666666666666666666666666 = SIN 30")>
    <InlineData("BtnSecante", "0", "", "", "1", "1 = SEC 0")>
    <InlineData("BtnSecante", "300", "", "", "2,134374745", "2,134374745 = SEC 300")>
    <InlineData("BtnSecante", "270", "", "", "0", "0 = SEC 270")>
    <InlineData("BtnCosecante", "90", "", "", "1", "1 = COSEC 90")>
    <InlineData("BtnCotangente", "30", "", "", "1", "1 = COTAN 30")>
    <InlineData("BtnLogaritmo", "81", "3", "", "4", "4 = 81 LOG 3")>
    <InlineData("BtnFactorial", "10", "", "", "3628800", "3.628.800 = 10!")>
    <InlineData("BtnFactorialSumas", "5", "", "", "15", "15 = 5!S")>
    <InlineData("BtnEsUnPrimo", "91", "", "", "7", "7 = Is Prime Number 91")>
    <InlineData("PotenciaSistema", "2", "0,5", "", "1,4142135623731", "1,4142135623731 = 2 ^ 0,5 System Operator")>
    <InlineData("RaizSistema", "27", "3", "", "3", "3 = 27 yRoot 3 System Operator")>
    <InlineData("LogaritmoSistema", "100", "10", "", "2", "2 = 100 LOG 10 System Operator")>
    <InlineData("SenoSistema", "30", "", "", "0,5", "0,5 = Sin 30 System Operator")>
    <InlineData("CosenoSistema", "60", "", "", "0,5", "0,5 = Cos 60 System Operator")>
    <InlineData("TangenteSistema", "45", "", "", "1", "1 = Tan 45 System Operator")>
    <InlineData("BtnBinario", "10", "", "", "1010", "1010 = 10 in Binary")>
    <InlineData("BtnBinarioANum", "1010", "", "", "10", "10 = Of Binary 1010")>
    <InlineData("BtnDecToHex", "255", "", "", "FF", "FF = 255 in Hexadecimal")>
    <InlineData("BtnHexToDec", "FF", "", "", "255", "255 = Of Hexadecimal FF")>
    <InlineData("BtnDecToOct", "64", "", "", "100", "100 = 64 in Octal")>
    <InlineData("BtnOctToDec", "777", "", "", "511", "511 = Of Octal 777")>
    Public Sub ButtonGivesItsResultAndAHistoryLine(Boton As String, Numero1 As String, Numero2 As String, Numero3 As String, Resultado As String, Linea As String)
        ' Pulsar must return the result text and the history line, in that order. In the
        ' asymmetric rows Numero3 is added after an integer conversion: CInt(2,5) rounds half to
        ' even, so 2 · 4 + 1 = 9, and CInt(0,125) is 0, so 0 + 1 = 1.
        Assert.Equal({Resultado, Linea}, V.Pulsar(Boton, Numero1, Numero2, Numero3))
    End Sub

    <Theory>
    <InlineData("Sumar", "12a", "1", "No Number 1")>
    <InlineData("Dividir", "5", "0", "No Number 2")>
    <InlineData("BtnResiduoDivision", "5", "0", "No Number 2")>
    Public Sub NotANumberIsRefusedWithAMessageAndNoResult(Boton As String, Numero1 As String, Numero2 As String, Titulo As String)
        ' A non-numeric box and a zero divisor are both refused; the title of the window that
        ' opens tells which box, 1 or 2, was rejected.
        Dim Aviso As String = Nothing
        ' The seeded result and the saved history count show that a refused operation writes to
        ' neither.
        V.Ventana.Resultado.Text = "7"
        Dim Lineas = V.Ventana.Listado.Items.Count
        ' The handler records the title of the window that opens and then closes it, so the
        ' message does not stay open.
        V.AlAbrirse(Of Form)(Sub(Mensaje)
                                 Aviso = Mensaje.Text
                                 Mensaje.Close()
                             End Sub)
        V.Ventana.Numero1.Text = Numero1
        V.Ventana.Numero2.Text = Numero2
        V.Miembro(Of Button)(Boton).PerformClick()
        Assert.Equal(Titulo, Aviso)
        Assert.Equal("7", V.Ventana.Resultado.Text)
        Assert.Equal(Lineas, V.Ventana.Listado.Items.Count)
    End Sub

    <Fact>
    Public Sub DivisionLabelTellsSymmetry()
        ' 10 / 4 = 2,5 ends, so it is Simetric; 1 / 3 repeats forever, so it is Asimetric.
        V.Pulsar("Dividir", "10", "4", "")
        Assert.Equal("Simetric", V.Ventana.SimetricoLabel.Text)
        V.Pulsar("Dividir", "1", "3", "")
        Assert.Equal("Asimetric", V.Ventana.SimetricoLabel.Text)
    End Sub

    <Fact>
    Public Sub LogarithmTakesTheBaseFromTheList()
        ' With a named base the second box is not used, and the history line shows the base name
        ' instead of a number.
        V.Ventana.BaseNumList.Text = "NumBase10"
        Assert.Equal({"2", "2 = 100 LOG NumBase10"}, V.Pulsar("BtnLogaritmo", "100", "", ""))
    End Sub

    <Fact>
    Public Sub DecimalsFormatCutsTheResult()
        V.Ventana.Resultado.Text = "3,14159"
        ' The decimals-length box sets how many decimals remain; the constructor puts it back to 8
        ' for later tests.
        V.Ventana.LongitudEnDecimales.Text = "2"
        V.Ventana.BtnFormatoDecimales.PerformClick()
        Assert.Equal("3,14", V.Ventana.Resultado.Text)
    End Sub

    ''' <summary>
    ''' Columns are the item name, the box to fill, its text, the box to read and the expected text.
    ''' The rounding items move the last decimal away from zero (2,46 and -2,46 become 2,47 and
    ''' -2,47), while converting to integer drops the decimals toward zero (-12,75 becomes -12).
    ''' </summary>
    <Theory>
    <InlineData("MilesPointViewFirstNumber", "Numero1", "1234567", "Numero1", "1.234.567")>
    <InlineData("MilesPointHiddenOperatorNumber", "Numero2", "1.234.567", "Numero2", "1234567")>
    <InlineData("BtnResultadoRoundToInteger", "Resultado", "2,6", "Resultado", "3")>
    <InlineData("BtnNumero1RoundToInfiniteDecimals", "Numero1", "2,46", "Numero1", "2,47")>
    <InlineData("BtnNumero1RoundToInfiniteDecimals", "Numero1", "-2,46", "Numero1", "-2,47")>
    <InlineData("BtnNumero2RoundToInfiniteDecimals", "Numero2", "-2,46", "Numero2", "-2,47")>
    <InlineData("RoundToIncrementDecimalsNumber3", "Numero3", "-2,46", "Numero3", "-2,47")>
    <InlineData("MenuResultadoTruncatePeriodicNumber", "Resultado", "0,33333333", "Resultado", "0,333")>
    <InlineData("MenuNumber2ConvertToInteger", "Numero2", "-12,75", "Numero2", "-12")>
    <InlineData("MenuNumber3ImportNumber1", "Numero1", "42", "Numero3", "42")>
    <InlineData("CopyToOperatorNumberToolStripMenuItem", "Resultado", "5", "Numero2", "5")>
    <InlineData("ClearBox3ToolStripMenuItem", "Numero3", "9", "Numero3", "")>
    <InlineData("ApplyCorrectFormat1ToolStripMenuItem", "Numero1", "007,50", "Numero1", "7,5")>
    <InlineData("CalculatePIToolStripMenuItem", "Numero1", "", "Numero1", "3,14159265358979323846264338327950288419716939937510")>
    <InlineData("ConstantENumber2", "Numero2", "", "Numero2", "2,71828182845904523536028747135266249775724709369995958")>
    <InlineData("ConstantAureaNumber1", "Numero1", "", "Numero1", "1,61803398874989484820458683436563811772030917980576286213544862270526046")>
    Public Sub MenuItemChangesItsBox(Elemento As String, Origen As String, Antes As String, Destino As String, Despues As String)
        V.Miembro(Of TextBox)(Origen).Text = Antes
        V.Menu(Elemento)
        Assert.Equal(Despues, V.Miembro(Of TextBox)(Destino).Text)
    End Sub

    <Fact>
    Public Sub ClearAllEmptiesBoxesAndHistoryAndRestoresSettings()
        V.Pulsar("Sumar", "1", "2", "3")
        ' Changing a setting first proves that Clear All writes the defaults 32 and 8 back.
        V.Ventana.MaxLenghtDecimals.Text = "5"
        V.Menu("ClearAllToolStripMenuItem")
        Assert.Equal({"", "", "", "", "32", "8"}, {V.Ventana.Numero1.Text, V.Ventana.Numero2.Text, V.Ventana.Numero3.Text, V.Ventana.Resultado.Text, V.Ventana.MaxLenghtDecimals.Text, V.Ventana.LongitudEnDecimales.Text})
        Assert.Equal(0, V.Ventana.Listado.Items.Count)
    End Sub

    <Fact>
    Public Sub ClearHistoryButtonEmptiesTheList()
        V.Pulsar("Sumar", "1", "2", "")
        V.Ventana.BtnClearList.PerformClick()
        Assert.Equal(0, V.Ventana.Listado.Items.Count)
    End Sub

    <Fact>
    Public Sub ResultIsCopiedAndPastedThroughTheClipboard()
        ' OnClick is protected on Control, so the picture box is clicked through reflection. The
        ' first click runs with an empty result box and the second with 123,45, and the paste must
        ' bring back 123,45.
        Dim Clic = Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(V.Ventana.PictureBox3, {EventArgs.Empty})
        V.Ventana.Resultado.Text = ""
        Clic()
        V.Ventana.Resultado.Text = "123,45"
        Clic()
        V.Ventana.Numero1.Text = ""
        V.Ventana.BtnPasteNumero1.PerformClick()
        Assert.Equal("123,45", V.Ventana.Numero1.Text)
    End Sub

    <Fact>
    Public Sub HistoryOpensAsTextAndAsHtml()
        ' Emptying the history first leaves the addition as its only line, which the exact
        ' comparison needs.
        V.Ventana.BtnClearList.PerformClick()
        V.Pulsar("Sumar", "1", "2", "")
        V.Ventana.BtnViewTextList.PerformClick()
        Using Texto = V.Abierta(Of FormTexto)()
            ' Each history line is followed by a blank line.
            Assert.Equal("3 = 1 + 2" & vbCrLf & vbCrLf, Texto.Texto.Text)
            Assert.True(Texto.Texto.ReadOnly)
        End Using
        V.Ventana.BtnVerTextoenHTML.PerformClick()
        Using Html = V.Abierta(Of FormTexto)()
            ' Each history line becomes an li element before the closing list tag; End Using
            ' disposes each window so it does not linger into later tests.
            Assert.Contains("<li>3 = 1 + 2</li>" & vbCrLf & "</ul>", Html.Texto.Text)
            Assert.Equal("Historial in Text HTML For Reading and Coping", Html.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DatesWindowOpensFromItsButton()
        V.Ventana.BtnFechas.PerformClick()
        Using Fechas = V.Abierta(Of FormFechas)()
            Assert.True(Fechas.Visible)
            ' The dates window already shows a difference when it opens.
            Assert.StartsWith("Years = 0", Fechas.Resultado.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsThePresentationWindowUntilClosed()
        Dim Visto As String = Nothing
        ' The handler reads the title label and presses Aceptar, so after the menu click no
        ' presentation window may remain open.
        V.AlAbrirse(Of FormPresentacion)(Sub(Presentacion)
                                             Visto = Presentacion.LabelTitulo.Text
                                             Presentacion.Aceptar.PerformClick()
                                         End Sub)
        V.Menu("AboutMeToolStripMenuItem")
        Assert.Equal("Pelleno Power Calculator", Visto)
        Assert.Empty(Application.OpenForms.OfType(Of FormPresentacion)())
    End Sub

    <Fact>
    Public Sub TimerRefreshesTheStatusLabelsAndTitle()
        V.Ventana.Numero1.Text = "-12,5"
        V.Ventana.Numero2.Text = "abc"
        ' The status labels update on the window's timer, so the loop pumps messages with DoEvents
        ' for up to three seconds and stops early once Numero1's label reports the sign.
        Dim Fin = Now.AddSeconds(3)
        Do While Now < Fin AndAlso Not V.Ventana.LargadaNumero1.Text.Contains("Negative -> True")
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        ' For -12,5 the integer part has 2 digits (12) and the decimal part 1 digit (5); the text
        ' abc in Numero2 turns its label yellow.
        Assert.Equal("- Is Periodic -> False - Is Binary -> False - Negative -> True - Integer Part -> 2 - Decimal Part -> 1", V.Ventana.LargadaNumero1.Text)
        Assert.Equal(Drawing.Color.Yellow, V.Ventana.LargadaNumero2.BackColor)
        Assert.Contains("Pelleno Power Calculator", V.Ventana.Text)
    End Sub

End Class

Public Class StartTests

    <Fact>
    Public Sub TheProgramStartsOnTheMainWindow()
        ' The application class that the Visual Basic application framework generates is loaded by
        ' name from the program's assembly; passing True lets CreateInstance use a non-public
        ' constructor.
        Dim Tipo = GetType(TextoDescriptivo).Assembly.GetType("My_Calculator.My.MyApplication")
        Dim Aplicacion = Activator.CreateInstance(Tipo, True)
        Dim Protegido = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        ' OnCreateMainForm is protected and sets MainForm, which must be the TextoDescriptivo
        ' window.
        Tipo.GetMethod("OnCreateMainForm", Protegido).Invoke(Aplicacion, Nothing)
        Using Principal = CType(Tipo.GetProperty("MainForm", Protegido).GetValue(Aplicacion), Form)
            Assert.IsType(Of TextoDescriptivo)(Principal)
        End Using
    End Sub

End Class
