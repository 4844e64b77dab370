Partial Class TextoDescriptivo
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Numero1 = New System.Windows.Forms.TextBox()
        Me.Numero2 = New System.Windows.Forms.TextBox()
        Me.Listado = New System.Windows.Forms.ListBox()
        Me.MaxLenghtDecimals = New System.Windows.Forms.TextBox()
        Me.Resultado = New System.Windows.Forms.TextBox()
        Me.LongitudEnDecimales = New System.Windows.Forms.TextBox()
        Me.Numero3 = New System.Windows.Forms.TextBox()
        Me.Sumar = New System.Windows.Forms.Button()
        Me.Restar = New System.Windows.Forms.Button()
        Me.Multiplicar = New System.Windows.Forms.Button()
        Me.Dividir = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnLimpiar = New System.Windows.Forms.Button()
        Me.BtnLimpiar2 = New System.Windows.Forms.Button()
        Me.LargadaNumero1 = New System.Windows.Forms.Label()
        Me.LargadaNumero2 = New System.Windows.Forms.Label()
        Me.BtnClear = New System.Windows.Forms.Button()
        Me.LargadaResultado = New System.Windows.Forms.Label()
        Me.BtnClearList = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnFactorialSumas = New System.Windows.Forms.Button()
        Me.BtnElevacionesPor = New System.Windows.Forms.Button()
        Me.BtnResiduoDivision = New System.Windows.Forms.Button()
        Me.BtnPI1 = New System.Windows.Forms.Button()
        Me.BtnPI2 = New System.Windows.Forms.Button()
        Me.ButtonPI2 = New System.Windows.Forms.Button()
        Me.Tiempo = New System.Windows.Forms.Timer(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BtnPorciento = New System.Windows.Forms.Button()
        Me.BtnMultiplyRepeat = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FirstNumberToolStripMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MilesPointViewFirstNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MilesPointHiddenFirstNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperatorNumberToolStripMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MilesPointViewOperatorNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MilesPointHiddenOperatorNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResultNumberToolStripMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MilesPointViewResultNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MilesPointHiddenResultNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneralOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnViewTextList = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BtnBinario = New System.Windows.Forms.Button()
        Me.SimetricoLabel = New System.Windows.Forms.Label()
        Me.BtnVerTextoenHTML = New System.Windows.Forms.Button()
        Me.AboutMeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnDivisionNotacion = New System.Windows.Forms.Button()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuResultadoTruncatePeriodicNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuNumero1TruncatePeriodicNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuNumero2TruncatePeriodicNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyToFirstNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToOperatorNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.BtnFormatoDecimales = New System.Windows.Forms.Button()
        Me.BtnSetToFirstNumber = New System.Windows.Forms.Button()
        Me.BtnSetToOperatorNumber = New System.Windows.Forms.Button()
        Me.BtnPasteNumero1 = New System.Windows.Forms.Button()
        Me.BtnPasteNumero2 = New System.Windows.Forms.Button()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnResultadoRoundToInteger = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnNumero1RoundToInteger = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnNumero2RoundToInteger = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.BtnRaizCuadrada = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.BtnRaizAproximada = New System.Windows.Forms.Button()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.BtnSeno = New System.Windows.Forms.Button()
        Me.BtnCoseno = New System.Windows.Forms.Button()
        Me.BtnTangente = New System.Windows.Forms.Button()
        Me.BtnFactorial = New System.Windows.Forms.Button()
        Me.BtnLogaritmo = New System.Windows.Forms.Button()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.BtnSenoPelleno = New System.Windows.Forms.Button()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.BtnBinarioANum = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BtnElevacionEspecial = New System.Windows.Forms.Button()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.CalculatePIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BtnNumero1RoundToInfiniteDecimals = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnNumero2RoundToInfiniteDecimals = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnResultadoRoundToInfiniteDecimals = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnNumero2ConstantPI = New System.Windows.Forms.ToolStripMenuItem()
        Me.LargadaNumero3 = New System.Windows.Forms.Label()
        Me.MultiplicarAsimetria = New System.Windows.Forms.Button()
        Me.MenuNumero3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MilesPointViewNumber3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MilesPointHiddenNumber3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripSeparator()
        Me.RoundToIntegerNumber3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator()
        Me.RoundToIncrementDecimalsNumber3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.BtnSetTo3Number = New System.Windows.Forms.Button()
        Me.CopyToNumber3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ConstantENumber1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConstantENumber2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConstantAureaNumber1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConstantAureaNumber2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaseNumList = New System.Windows.Forms.ComboBox()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripSeparator()
        Me.DateOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnFechas = New System.Windows.Forms.Button()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearBox1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearBox2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearBox3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripSeparator()
        Me.ApplyCorrectFormat1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ApplyCorrectFormat2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripSeparator()
        Me.ApplyCorrectFormat3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnDecToHex = New System.Windows.Forms.Button()
        Me.BtnHexToDec = New System.Windows.Forms.Button()
        Me.BtnOctToDec = New System.Windows.Forms.Button()
        Me.BtnDecToOct = New System.Windows.Forms.Button()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuNumber1ImportNumber2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNumber1ImportNumber3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuNumber2ImportNumber1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNumber2ImportNumber3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuNumber3ImportNumber1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNumber3ImportNumber2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuNumber1ConvertToInteger = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuNumber2ConvertToInteger = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuNumber3ConvertToInteger = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuResultadoConvertToInteger = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnPorUnidaje = New System.Windows.Forms.Button()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.BtnTeoriaPitagoras = New System.Windows.Forms.Button()
        Me.BtnCotangente = New System.Windows.Forms.Button()
        Me.BtnCosecante = New System.Windows.Forms.Button()
        Me.BtnSecante = New System.Windows.Forms.Button()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.BtnElevacionesPorAsimetrico = New System.Windows.Forms.Button()
        Me.BtnMODLOGPow = New System.Windows.Forms.Button()
        Me.ReversePowAsimetric = New System.Windows.Forms.Button()
        Me.ReversePowSimetric = New System.Windows.Forms.Button()
        Me.ModLogPowReverse = New System.Windows.Forms.Button()
        Me.BtnEsUnPrimo = New System.Windows.Forms.Button()
        Me.PotenciaSistema = New System.Windows.Forms.Button()
        Me.RaizSistema = New System.Windows.Forms.Button()
        Me.LogaritmoSistema = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SenoSistema = New System.Windows.Forms.Button()
        Me.CosenoSistema = New System.Windows.Forms.Button()
        Me.TangenteSistema = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FirstNumberToolStripMenu, Me.OperatorNumberToolStripMenu, Me.MenuNumero3, Me.ResultNumberToolStripMenu, Me.GeneralOptionsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1220, 24)
        Me.MenuStrip1.TabIndex = 101
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FirstNumberToolStripMenu
        '
        Me.FirstNumberToolStripMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MilesPointViewFirstNumber, Me.ToolStripMenuItem1, Me.MilesPointHiddenFirstNumber, Me.ToolStripMenuItem6, Me.MenuNumero1TruncatePeriodicNumber, Me.ToolStripMenuItem9, Me.BtnNumero1RoundToInteger, Me.ToolStripMenuItem11, Me.BtnNumero1RoundToInfiniteDecimals, Me.ToolStripMenuItem20, Me.CalculatePIToolStripMenuItem, Me.ConstantENumber1, Me.ConstantAureaNumber1, Me.ToolStripMenuItem23, Me.ClearBox1ToolStripMenuItem, Me.ToolStripMenuItem24, Me.ApplyCorrectFormat1ToolStripMenuItem, Me.ToolStripMenuItem26, Me.MenuNumber1ImportNumber2, Me.MenuNumber1ImportNumber3, Me.ToolStripMenuItem29, Me.MenuNumber1ConvertToInteger})
        Me.FirstNumberToolStripMenu.Name = "FirstNumberToolStripMenu"
        Me.FirstNumberToolStripMenu.Size = New System.Drawing.Size(70, 20)
        Me.FirstNumberToolStripMenu.Text = "Number 1"
        '
        'MilesPointViewFirstNumber
        '
        Me.MilesPointViewFirstNumber.Name = "MilesPointViewFirstNumber"
        Me.MilesPointViewFirstNumber.Size = New System.Drawing.Size(216, 22)
        Me.MilesPointViewFirstNumber.Text = "View Thousands Points"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(213, 6)
        '
        'MilesPointHiddenFirstNumber
        '
        Me.MilesPointHiddenFirstNumber.Name = "MilesPointHiddenFirstNumber"
        Me.MilesPointHiddenFirstNumber.Size = New System.Drawing.Size(216, 22)
        Me.MilesPointHiddenFirstNumber.Text = "Hide Thousands Points"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(213, 6)
        '
        'MenuNumero1TruncatePeriodicNumber
        '
        Me.MenuNumero1TruncatePeriodicNumber.Name = "MenuNumero1TruncatePeriodicNumber"
        Me.MenuNumero1TruncatePeriodicNumber.Size = New System.Drawing.Size(216, 22)
        Me.MenuNumero1TruncatePeriodicNumber.Text = "Truncate Periodic Number"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(213, 6)
        '
        'BtnNumero1RoundToInteger
        '
        Me.BtnNumero1RoundToInteger.Name = "BtnNumero1RoundToInteger"
        Me.BtnNumero1RoundToInteger.Size = New System.Drawing.Size(216, 22)
        Me.BtnNumero1RoundToInteger.Text = "Round To Integer"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(213, 6)
        '
        'BtnNumero1RoundToInfiniteDecimals
        '
        Me.BtnNumero1RoundToInfiniteDecimals.Name = "BtnNumero1RoundToInfiniteDecimals"
        Me.BtnNumero1RoundToInfiniteDecimals.Size = New System.Drawing.Size(216, 22)
        Me.BtnNumero1RoundToInfiniteDecimals.Text = "Round To Infinite Decimals"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(213, 6)
        '
        'CalculatePIToolStripMenuItem
        '
        Me.CalculatePIToolStripMenuItem.Name = "CalculatePIToolStripMenuItem"
        Me.CalculatePIToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.CalculatePIToolStripMenuItem.Text = "Constant PI"
        '
        'ConstantENumber1
        '
        Me.ConstantENumber1.Name = "ConstantENumber1"
        Me.ConstantENumber1.Size = New System.Drawing.Size(216, 22)
        Me.ConstantENumber1.Text = "Constant E"
        '
        'ConstantAureaNumber1
        '
        Me.ConstantAureaNumber1.Name = "ConstantAureaNumber1"
        Me.ConstantAureaNumber1.Size = New System.Drawing.Size(216, 22)
        Me.ConstantAureaNumber1.Text = "Constant Golden Ratio"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(213, 6)
        '
        'ClearBox1ToolStripMenuItem
        '
        Me.ClearBox1ToolStripMenuItem.Name = "ClearBox1ToolStripMenuItem"
        Me.ClearBox1ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ClearBox1ToolStripMenuItem.Text = "Clear Box 1"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(213, 6)
        '
        'ApplyCorrectFormat1ToolStripMenuItem
        '
        Me.ApplyCorrectFormat1ToolStripMenuItem.Name = "ApplyCorrectFormat1ToolStripMenuItem"
        Me.ApplyCorrectFormat1ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ApplyCorrectFormat1ToolStripMenuItem.Text = "Apply Correct Format"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(213, 6)
        '
        'MenuNumber1ImportNumber2
        '
        Me.MenuNumber1ImportNumber2.Name = "MenuNumber1ImportNumber2"
        Me.MenuNumber1ImportNumber2.Size = New System.Drawing.Size(216, 22)
        Me.MenuNumber1ImportNumber2.Text = "Import Number 2"
        '
        'MenuNumber1ImportNumber3
        '
        Me.MenuNumber1ImportNumber3.Name = "MenuNumber1ImportNumber3"
        Me.MenuNumber1ImportNumber3.Size = New System.Drawing.Size(216, 22)
        Me.MenuNumber1ImportNumber3.Text = "Import Number 3"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(213, 6)
        '
        'MenuNumber1ConvertToInteger
        '
        Me.MenuNumber1ConvertToInteger.Name = "MenuNumber1ConvertToInteger"
        Me.MenuNumber1ConvertToInteger.Size = New System.Drawing.Size(216, 22)
        Me.MenuNumber1ConvertToInteger.Text = "Convert To Integer"
        '
        'OperatorNumberToolStripMenu
        '
        Me.OperatorNumberToolStripMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MilesPointViewOperatorNumber, Me.ToolStripMenuItem2, Me.MilesPointHiddenOperatorNumber, Me.ToolStripMenuItem5, Me.MenuNumero2TruncatePeriodicNumber, Me.ToolStripMenuItem10, Me.BtnNumero2RoundToInteger, Me.ToolStripMenuItem13, Me.BtnNumero2RoundToInfiniteDecimals, Me.ToolStripMenuItem14, Me.BtnNumero2ConstantPI, Me.ConstantENumber2, Me.ConstantAureaNumber2, Me.ToolStripMenuItem21, Me.ClearBox2ToolStripMenuItem, Me.ToolStripMenuItem25, Me.ApplyCorrectFormat2ToolStripMenuItem, Me.ToolStripMenuItem27, Me.MenuNumber2ImportNumber1, Me.MenuNumber2ImportNumber3, Me.ToolStripMenuItem30, Me.MenuNumber2ConvertToInteger})
        Me.OperatorNumberToolStripMenu.Name = "OperatorNumberToolStripMenu"
        Me.OperatorNumberToolStripMenu.Size = New System.Drawing.Size(70, 20)
        Me.OperatorNumberToolStripMenu.Text = "Number 2"
        '
        'MilesPointViewOperatorNumber
        '
        Me.MilesPointViewOperatorNumber.Name = "MilesPointViewOperatorNumber"
        Me.MilesPointViewOperatorNumber.Size = New System.Drawing.Size(216, 22)
        Me.MilesPointViewOperatorNumber.Text = "View Thousands Points"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(213, 6)
        '
        'MilesPointHiddenOperatorNumber
        '
        Me.MilesPointHiddenOperatorNumber.Name = "MilesPointHiddenOperatorNumber"
        Me.MilesPointHiddenOperatorNumber.Size = New System.Drawing.Size(216, 22)
        Me.MilesPointHiddenOperatorNumber.Text = "Hide Thousands Points"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(213, 6)
        '
        'MenuNumero2TruncatePeriodicNumber
        '
        Me.MenuNumero2TruncatePeriodicNumber.Name = "MenuNumero2TruncatePeriodicNumber"
        Me.MenuNumero2TruncatePeriodicNumber.Size = New System.Drawing.Size(216, 22)
        Me.MenuNumero2TruncatePeriodicNumber.Text = "Truncate Periodic Number"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(213, 6)
        '
        'BtnNumero2RoundToInteger
        '
        Me.BtnNumero2RoundToInteger.Name = "BtnNumero2RoundToInteger"
        Me.BtnNumero2RoundToInteger.Size = New System.Drawing.Size(216, 22)
        Me.BtnNumero2RoundToInteger.Text = "Round To Integer"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(213, 6)
        '
        'BtnNumero2RoundToInfiniteDecimals
        '
        Me.BtnNumero2RoundToInfiniteDecimals.Name = "BtnNumero2RoundToInfiniteDecimals"
        Me.BtnNumero2RoundToInfiniteDecimals.Size = New System.Drawing.Size(216, 22)
        Me.BtnNumero2RoundToInfiniteDecimals.Text = "Round To Infinite Decimals"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(213, 6)
        '
        'BtnNumero2ConstantPI
        '
        Me.BtnNumero2ConstantPI.Name = "BtnNumero2ConstantPI"
        Me.BtnNumero2ConstantPI.Size = New System.Drawing.Size(216, 22)
        Me.BtnNumero2ConstantPI.Text = "Constant PI"
        '
        'ConstantENumber2
        '
        Me.ConstantENumber2.Name = "ConstantENumber2"
        Me.ConstantENumber2.Size = New System.Drawing.Size(216, 22)
        Me.ConstantENumber2.Text = "Constant E"
        '
        'ConstantAureaNumber2
        '
        Me.ConstantAureaNumber2.Name = "ConstantAureaNumber2"
        Me.ConstantAureaNumber2.Size = New System.Drawing.Size(216, 22)
        Me.ConstantAureaNumber2.Text = "Constant Golden Ratio"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(213, 6)
        '
        'ClearBox2ToolStripMenuItem
        '
        Me.ClearBox2ToolStripMenuItem.Name = "ClearBox2ToolStripMenuItem"
        Me.ClearBox2ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ClearBox2ToolStripMenuItem.Text = "Clear Box 2"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(213, 6)
        '
        'ApplyCorrectFormat2ToolStripMenuItem
        '
        Me.ApplyCorrectFormat2ToolStripMenuItem.Name = "ApplyCorrectFormat2ToolStripMenuItem"
        Me.ApplyCorrectFormat2ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ApplyCorrectFormat2ToolStripMenuItem.Text = "Apply Correct Format"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(213, 6)
        '
        'MenuNumber2ImportNumber1
        '
        Me.MenuNumber2ImportNumber1.Name = "MenuNumber2ImportNumber1"
        Me.MenuNumber2ImportNumber1.Size = New System.Drawing.Size(216, 22)
        Me.MenuNumber2ImportNumber1.Text = "Import Number 1"
        '
        'MenuNumber2ImportNumber3
        '
        Me.MenuNumber2ImportNumber3.Name = "MenuNumber2ImportNumber3"
        Me.MenuNumber2ImportNumber3.Size = New System.Drawing.Size(216, 22)
        Me.MenuNumber2ImportNumber3.Text = "Import Number 3"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(213, 6)
        '
        'MenuNumber2ConvertToInteger
        '
        Me.MenuNumber2ConvertToInteger.Name = "MenuNumber2ConvertToInteger"
        Me.MenuNumber2ConvertToInteger.Size = New System.Drawing.Size(216, 22)
        Me.MenuNumber2ConvertToInteger.Text = "Convert To Integer"
        '
        'MenuNumero3
        '
        Me.MenuNumero3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MilesPointViewNumber3, Me.ToolStripMenuItem16, Me.MilesPointHiddenNumber3, Me.ToolStripMenuItem17, Me.RoundToIntegerNumber3, Me.ToolStripMenuItem18, Me.RoundToIncrementDecimalsNumber3, Me.ToolStripMenuItem22, Me.ClearBox3ToolStripMenuItem, Me.ToolStripMenuItem34, Me.ApplyCorrectFormat3ToolStripMenuItem, Me.ToolStripMenuItem28, Me.MenuNumber3ImportNumber1, Me.MenuNumber3ImportNumber2, Me.ToolStripMenuItem31, Me.MenuNumber3ConvertToInteger})
        Me.MenuNumero3.Name = "MenuNumero3"
        Me.MenuNumero3.Size = New System.Drawing.Size(70, 20)
        Me.MenuNumero3.Text = "Number 3"
        '
        'MilesPointViewNumber3
        '
        Me.MilesPointViewNumber3.Name = "MilesPointViewNumber3"
        Me.MilesPointViewNumber3.Size = New System.Drawing.Size(216, 22)
        Me.MilesPointViewNumber3.Text = "View Thousands Points"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(213, 6)
        '
        'MilesPointHiddenNumber3
        '
        Me.MilesPointHiddenNumber3.Name = "MilesPointHiddenNumber3"
        Me.MilesPointHiddenNumber3.Size = New System.Drawing.Size(216, 22)
        Me.MilesPointHiddenNumber3.Text = "Hide Thousands Points"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(213, 6)
        '
        'RoundToIntegerNumber3
        '
        Me.RoundToIntegerNumber3.Name = "RoundToIntegerNumber3"
        Me.RoundToIntegerNumber3.Size = New System.Drawing.Size(216, 22)
        Me.RoundToIntegerNumber3.Text = "Round To Integer"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(213, 6)
        '
        'RoundToIncrementDecimalsNumber3
        '
        Me.RoundToIncrementDecimalsNumber3.Name = "RoundToIncrementDecimalsNumber3"
        Me.RoundToIncrementDecimalsNumber3.Size = New System.Drawing.Size(216, 22)
        Me.RoundToIncrementDecimalsNumber3.Text = "Round To Infinite Decimals"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(213, 6)
        '
        'ClearBox3ToolStripMenuItem
        '
        Me.ClearBox3ToolStripMenuItem.Name = "ClearBox3ToolStripMenuItem"
        Me.ClearBox3ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ClearBox3ToolStripMenuItem.Text = "Clear Box 3"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(213, 6)
        '
        'ApplyCorrectFormat3ToolStripMenuItem
        '
        Me.ApplyCorrectFormat3ToolStripMenuItem.Name = "ApplyCorrectFormat3ToolStripMenuItem"
        Me.ApplyCorrectFormat3ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ApplyCorrectFormat3ToolStripMenuItem.Text = "Apply Correct Format"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(213, 6)
        '
        'MenuNumber3ImportNumber1
        '
        Me.MenuNumber3ImportNumber1.Name = "MenuNumber3ImportNumber1"
        Me.MenuNumber3ImportNumber1.Size = New System.Drawing.Size(216, 22)
        Me.MenuNumber3ImportNumber1.Text = "Import Number 1"
        '
        'MenuNumber3ImportNumber2
        '
        Me.MenuNumber3ImportNumber2.Name = "MenuNumber3ImportNumber2"
        Me.MenuNumber3ImportNumber2.Size = New System.Drawing.Size(216, 22)
        Me.MenuNumber3ImportNumber2.Text = "Import Number 2"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(213, 6)
        '
        'MenuNumber3ConvertToInteger
        '
        Me.MenuNumber3ConvertToInteger.Name = "MenuNumber3ConvertToInteger"
        Me.MenuNumber3ConvertToInteger.Size = New System.Drawing.Size(216, 22)
        Me.MenuNumber3ConvertToInteger.Text = "Convert To Integer"
        '
        'ResultNumberToolStripMenu
        '
        Me.ResultNumberToolStripMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MilesPointViewResultNumber, Me.ToolStripMenuItem3, Me.MilesPointHiddenResultNumber, Me.ToolStripMenuItem15, Me.MenuResultadoTruncatePeriodicNumber, Me.ToolStripMenuItem8, Me.BtnResultadoRoundToInteger, Me.ToolStripMenuItem12, Me.BtnResultadoRoundToInfiniteDecimals, Me.ToolStripMenuItem32, Me.MenuResultadoConvertToInteger, Me.ToolStripMenuItem7, Me.CopyToFirstNumberToolStripMenuItem, Me.CopyToOperatorNumberToolStripMenuItem, Me.ToolStripMenuItem4, Me.CopyToNumber3})
        Me.ResultNumberToolStripMenu.Name = "ResultNumberToolStripMenu"
        Me.ResultNumberToolStripMenu.Size = New System.Drawing.Size(70, 20)
        Me.ResultNumberToolStripMenu.Text = "Result"
        '
        'MilesPointViewResultNumber
        '
        Me.MilesPointViewResultNumber.Name = "MilesPointViewResultNumber"
        Me.MilesPointViewResultNumber.Size = New System.Drawing.Size(216, 22)
        Me.MilesPointViewResultNumber.Text = "View Thousands Points"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(213, 6)
        '
        'MilesPointHiddenResultNumber
        '
        Me.MilesPointHiddenResultNumber.Name = "MilesPointHiddenResultNumber"
        Me.MilesPointHiddenResultNumber.Size = New System.Drawing.Size(216, 22)
        Me.MilesPointHiddenResultNumber.Text = "Hide Thousands Points"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(213, 6)
        '
        'MenuResultadoTruncatePeriodicNumber
        '
        Me.MenuResultadoTruncatePeriodicNumber.Name = "MenuResultadoTruncatePeriodicNumber"
        Me.MenuResultadoTruncatePeriodicNumber.Size = New System.Drawing.Size(216, 22)
        Me.MenuResultadoTruncatePeriodicNumber.Text = "Truncate Periodic Number"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(213, 6)
        '
        'BtnResultadoRoundToInteger
        '
        Me.BtnResultadoRoundToInteger.Name = "BtnResultadoRoundToInteger"
        Me.BtnResultadoRoundToInteger.Size = New System.Drawing.Size(216, 22)
        Me.BtnResultadoRoundToInteger.Text = "Round To Integer"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(213, 6)
        '
        'BtnResultadoRoundToInfiniteDecimals
        '
        Me.BtnResultadoRoundToInfiniteDecimals.Name = "BtnResultadoRoundToInfiniteDecimals"
        Me.BtnResultadoRoundToInfiniteDecimals.Size = New System.Drawing.Size(216, 22)
        Me.BtnResultadoRoundToInfiniteDecimals.Text = "Round To Infinite Decimals"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(213, 6)
        '
        'MenuResultadoConvertToInteger
        '
        Me.MenuResultadoConvertToInteger.Name = "MenuResultadoConvertToInteger"
        Me.MenuResultadoConvertToInteger.Size = New System.Drawing.Size(216, 22)
        Me.MenuResultadoConvertToInteger.Text = "Convert To Integer"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(213, 6)
        '
        'CopyToFirstNumberToolStripMenuItem
        '
        Me.CopyToFirstNumberToolStripMenuItem.Name = "CopyToFirstNumberToolStripMenuItem"
        Me.CopyToFirstNumberToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.CopyToFirstNumberToolStripMenuItem.Text = "Copy To Number 1"
        '
        'CopyToOperatorNumberToolStripMenuItem
        '
        Me.CopyToOperatorNumberToolStripMenuItem.Name = "CopyToOperatorNumberToolStripMenuItem"
        Me.CopyToOperatorNumberToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.CopyToOperatorNumberToolStripMenuItem.Text = "Copy To Number 2"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(213, 6)
        '
        'CopyToNumber3
        '
        Me.CopyToNumber3.Name = "CopyToNumber3"
        Me.CopyToNumber3.Size = New System.Drawing.Size(216, 22)
        Me.CopyToNumber3.Text = "Copy To Number 3"
        '
        'GeneralOptionsToolStripMenuItem
        '
        Me.GeneralOptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateOptionsToolStripMenuItem, Me.ToolStripMenuItem19, Me.ClearAllToolStripMenuItem, Me.ToolStripMenuItem33, Me.AboutMeToolStripMenuItem})
        Me.GeneralOptionsToolStripMenuItem.Name = "GeneralOptionsToolStripMenuItem"
        Me.GeneralOptionsToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.GeneralOptionsToolStripMenuItem.Text = "Options"
        '
        'DateOptionsToolStripMenuItem
        '
        Me.DateOptionsToolStripMenuItem.Name = "DateOptionsToolStripMenuItem"
        Me.DateOptionsToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.DateOptionsToolStripMenuItem.Text = "Dates"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(213, 6)
        '
        'ClearAllToolStripMenuItem
        '
        Me.ClearAllToolStripMenuItem.Name = "ClearAllToolStripMenuItem"
        Me.ClearAllToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ClearAllToolStripMenuItem.Text = "Clear All"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(213, 6)
        '
        'AboutMeToolStripMenuItem
        '
        Me.AboutMeToolStripMenuItem.Name = "AboutMeToolStripMenuItem"
        Me.AboutMeToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.AboutMeToolStripMenuItem.Text = "About"
        '
        'Numero1
        '
        Me.Numero1.Location = New System.Drawing.Point(12, 47)
        Me.Numero1.Name = "Numero1"
        Me.Numero1.Size = New System.Drawing.Size(470, 20)
        Me.Numero1.TabIndex = 1
        '
        'Numero2
        '
        Me.Numero2.Location = New System.Drawing.Point(12, 107)
        Me.Numero2.Name = "Numero2"
        Me.Numero2.Size = New System.Drawing.Size(470, 20)
        Me.Numero2.TabIndex = 4
        '
        'Listado
        '
        Me.Listado.Location = New System.Drawing.Point(12, 318)
        Me.Listado.Name = "Listado"
        Me.Listado.Size = New System.Drawing.Size(470, 290)
        Me.Listado.TabIndex = 29
        Me.Listado.HorizontalScrollbar = True
        Me.Listado.FormattingEnabled = True
        '
        'MaxLenghtDecimals
        '
        Me.MaxLenghtDecimals.Location = New System.Drawing.Point(236, 270)
        Me.MaxLenghtDecimals.Name = "MaxLenghtDecimals"
        Me.MaxLenghtDecimals.Size = New System.Drawing.Size(60, 20)
        Me.MaxLenghtDecimals.TabIndex = 23
        Me.MaxLenghtDecimals.Text = "32"
        '
        'Resultado
        '
        Me.Resultado.Location = New System.Drawing.Point(12, 227)
        Me.Resultado.Name = "Resultado"
        Me.Resultado.Size = New System.Drawing.Size(470, 20)
        Me.Resultado.TabIndex = 10
        '
        'LongitudEnDecimales
        '
        Me.LongitudEnDecimales.Location = New System.Drawing.Point(426, 270)
        Me.LongitudEnDecimales.Name = "LongitudEnDecimales"
        Me.LongitudEnDecimales.Size = New System.Drawing.Size(56, 20)
        Me.LongitudEnDecimales.TabIndex = 25
        Me.LongitudEnDecimales.Text = "8"
        '
        'Numero3
        '
        Me.Numero3.Location = New System.Drawing.Point(12, 167)
        Me.Numero3.Name = "Numero3"
        Me.Numero3.Size = New System.Drawing.Size(470, 20)
        Me.Numero3.TabIndex = 7
        '
        'Sumar
        '
        Me.Sumar.Location = New System.Drawing.Point(716, 54)
        Me.Sumar.Name = "Sumar"
        Me.Sumar.Size = New System.Drawing.Size(122, 28)
        Me.Sumar.TabIndex = 37
        Me.Sumar.Text = "+ Sum"
        Me.Sumar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sumar.UseVisualStyleBackColor = True
        '
        'Restar
        '
        Me.Restar.Location = New System.Drawing.Point(840, 54)
        Me.Restar.Name = "Restar"
        Me.Restar.Size = New System.Drawing.Size(122, 28)
        Me.Restar.TabIndex = 38
        Me.Restar.Text = "- Subtract"
        Me.Restar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Restar.UseVisualStyleBackColor = True
        '
        'Multiplicar
        '
        Me.Multiplicar.Location = New System.Drawing.Point(964, 54)
        Me.Multiplicar.Name = "Multiplicar"
        Me.Multiplicar.Size = New System.Drawing.Size(122, 28)
        Me.Multiplicar.TabIndex = 39
        Me.Multiplicar.Text = "· Multiply"
        Me.Multiplicar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Multiplicar.UseVisualStyleBackColor = True
        '
        'Dividir
        '
        Me.Dividir.Location = New System.Drawing.Point(1088, 54)
        Me.Dividir.Name = "Dividir"
        Me.Dividir.Size = New System.Drawing.Size(122, 28)
        Me.Dividir.TabIndex = 40
        Me.Dividir.Text = "/ Divide"
        Me.Dividir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Dividir.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Number 1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Number 2 (Operator)"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 210)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(300, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Result"
        '
        'BtnLimpiar
        '
        Me.BtnLimpiar.Location = New System.Drawing.Point(488, 46)
        Me.BtnLimpiar.Name = "BtnLimpiar"
        Me.BtnLimpiar.Size = New System.Drawing.Size(70, 22)
        Me.BtnLimpiar.TabIndex = 13
        Me.BtnLimpiar.Text = "Clear 1"
        Me.BtnLimpiar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnLimpiar.UseVisualStyleBackColor = True
        '
        'BtnLimpiar2
        '
        Me.BtnLimpiar2.Location = New System.Drawing.Point(488, 106)
        Me.BtnLimpiar2.Name = "BtnLimpiar2"
        Me.BtnLimpiar2.Size = New System.Drawing.Size(70, 22)
        Me.BtnLimpiar2.TabIndex = 16
        Me.BtnLimpiar2.Text = "Clear 2"
        Me.BtnLimpiar2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnLimpiar2.UseVisualStyleBackColor = True
        '
        'LargadaNumero1
        '
        Me.LargadaNumero1.Location = New System.Drawing.Point(12, 69)
        Me.LargadaNumero1.Name = "LargadaNumero1"
        Me.LargadaNumero1.Size = New System.Drawing.Size(470, 16)
        Me.LargadaNumero1.TabIndex = 2
        Me.LargadaNumero1.Text = "0"
        Me.LargadaNumero1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LargadaNumero1.BackColor = System.Drawing.Color.White
        '
        'LargadaNumero2
        '
        Me.LargadaNumero2.Location = New System.Drawing.Point(12, 129)
        Me.LargadaNumero2.Name = "LargadaNumero2"
        Me.LargadaNumero2.Size = New System.Drawing.Size(470, 16)
        Me.LargadaNumero2.TabIndex = 5
        Me.LargadaNumero2.Text = "0"
        Me.LargadaNumero2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LargadaNumero2.BackColor = System.Drawing.Color.White
        '
        'BtnClear
        '
        Me.BtnClear.Location = New System.Drawing.Point(488, 414)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(150, 28)
        Me.BtnClear.TabIndex = 33
        Me.BtnClear.Text = "Clear All"
        Me.BtnClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnClear.UseVisualStyleBackColor = True
        '
        'LargadaResultado
        '
        Me.LargadaResultado.Location = New System.Drawing.Point(12, 249)
        Me.LargadaResultado.Name = "LargadaResultado"
        Me.LargadaResultado.Size = New System.Drawing.Size(470, 16)
        Me.LargadaResultado.TabIndex = 11
        Me.LargadaResultado.Text = "0"
        Me.LargadaResultado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LargadaResultado.BackColor = System.Drawing.Color.White
        '
        'BtnClearList
        '
        Me.BtnClearList.Location = New System.Drawing.Point(488, 318)
        Me.BtnClearList.Name = "BtnClearList"
        Me.BtnClearList.Size = New System.Drawing.Size(150, 28)
        Me.BtnClearList.TabIndex = 30
        Me.BtnClearList.Text = "Clear History"
        Me.BtnClearList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnClearList.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 300)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 16)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "History"
        '
        'BtnFactorialSumas
        '
        Me.BtnFactorialSumas.Location = New System.Drawing.Point(840, 354)
        Me.BtnFactorialSumas.Name = "BtnFactorialSumas"
        Me.BtnFactorialSumas.Size = New System.Drawing.Size(122, 28)
        Me.BtnFactorialSumas.TabIndex = 70
        Me.BtnFactorialSumas.Text = "n!S Factorial Sums"
        Me.BtnFactorialSumas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnFactorialSumas.UseVisualStyleBackColor = True
        '
        'BtnElevacionesPor
        '
        Me.BtnElevacionesPor.Location = New System.Drawing.Point(716, 174)
        Me.BtnElevacionesPor.Name = "BtnElevacionesPor"
        Me.BtnElevacionesPor.Size = New System.Drawing.Size(122, 28)
        Me.BtnElevacionesPor.TabIndex = 49
        Me.BtnElevacionesPor.Text = "x ^ y Power"
        Me.BtnElevacionesPor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnElevacionesPor.UseVisualStyleBackColor = True
        '
        'BtnResiduoDivision
        '
        Me.BtnResiduoDivision.Location = New System.Drawing.Point(716, 84)
        Me.BtnResiduoDivision.Name = "BtnResiduoDivision"
        Me.BtnResiduoDivision.Size = New System.Drawing.Size(122, 28)
        Me.BtnResiduoDivision.TabIndex = 41
        Me.BtnResiduoDivision.Text = "MOD Residue"
        Me.BtnResiduoDivision.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnResiduoDivision.UseVisualStyleBackColor = True
        '
        'BtnPI1
        '
        Me.BtnPI1.Location = New System.Drawing.Point(716, 594)
        Me.BtnPI1.Name = "BtnPI1"
        Me.BtnPI1.Size = New System.Drawing.Size(122, 28)
        Me.BtnPI1.TabIndex = 90
        Me.BtnPI1.Text = "Calculate PI in 1"
        Me.BtnPI1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnPI1.UseVisualStyleBackColor = True
        '
        'BtnPI2
        '
        Me.BtnPI2.Location = New System.Drawing.Point(840, 594)
        Me.BtnPI2.Name = "BtnPI2"
        Me.BtnPI2.Size = New System.Drawing.Size(122, 28)
        Me.BtnPI2.TabIndex = 91
        Me.BtnPI2.Text = "Calculate PI in 2"
        Me.BtnPI2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnPI2.UseVisualStyleBackColor = True
        '
        'ButtonPI2
        '
        Me.ButtonPI2.Location = New System.Drawing.Point(964, 594)
        Me.ButtonPI2.Name = "ButtonPI2"
        Me.ButtonPI2.Size = New System.Drawing.Size(122, 28)
        Me.ButtonPI2.TabIndex = 92
        Me.ButtonPI2.Text = "PI in 2"
        Me.ButtonPI2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPI2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 272)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(220, 16)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Max Length Decimals / Reiterations"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(304, 272)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 16)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Length in Decimals"
        '
        'BtnPorciento
        '
        Me.BtnPorciento.Location = New System.Drawing.Point(840, 84)
        Me.BtnPorciento.Name = "BtnPorciento"
        Me.BtnPorciento.Size = New System.Drawing.Size(122, 28)
        Me.BtnPorciento.TabIndex = 42
        Me.BtnPorciento.Text = "% Percent"
        Me.BtnPorciento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnPorciento.UseVisualStyleBackColor = True
        '
        'BtnMultiplyRepeat
        '
        Me.BtnMultiplyRepeat.Location = New System.Drawing.Point(1088, 84)
        Me.BtnMultiplyRepeat.Name = "BtnMultiplyRepeat"
        Me.BtnMultiplyRepeat.Size = New System.Drawing.Size(122, 28)
        Me.BtnMultiplyRepeat.TabIndex = 44
        Me.BtnMultiplyRepeat.Text = "Multiply Repeat"
        Me.BtnMultiplyRepeat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnMultiplyRepeat.UseVisualStyleBackColor = True
        '
        'BtnViewTextList
        '
        Me.BtnViewTextList.Location = New System.Drawing.Point(488, 350)
        Me.BtnViewTextList.Name = "BtnViewTextList"
        Me.BtnViewTextList.Size = New System.Drawing.Size(150, 28)
        Me.BtnViewTextList.TabIndex = 31
        Me.BtnViewTextList.Text = "History as Text"
        Me.BtnViewTextList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnViewTextList.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(716, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox1.TabIndex = 36
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.TabStop = False
        '
        'BtnBinario
        '
        Me.BtnBinario.Location = New System.Drawing.Point(716, 504)
        Me.BtnBinario.Name = "BtnBinario"
        Me.BtnBinario.Size = New System.Drawing.Size(122, 28)
        Me.BtnBinario.TabIndex = 82
        Me.BtnBinario.Text = "Dec to Bin"
        Me.BtnBinario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBinario.UseVisualStyleBackColor = True
        '
        'SimetricoLabel
        '
        Me.SimetricoLabel.Location = New System.Drawing.Point(320, 210)
        Me.SimetricoLabel.Name = "SimetricoLabel"
        Me.SimetricoLabel.Size = New System.Drawing.Size(162, 16)
        Me.SimetricoLabel.TabIndex = 12
        Me.SimetricoLabel.Text = ""
        '
        'BtnVerTextoenHTML
        '
        Me.BtnVerTextoenHTML.Location = New System.Drawing.Point(488, 382)
        Me.BtnVerTextoenHTML.Name = "BtnVerTextoenHTML"
        Me.BtnVerTextoenHTML.Size = New System.Drawing.Size(150, 28)
        Me.BtnVerTextoenHTML.TabIndex = 32
        Me.BtnVerTextoenHTML.Text = "History as HTML"
        Me.BtnVerTextoenHTML.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnVerTextoenHTML.UseVisualStyleBackColor = True
        '
        'BtnDivisionNotacion
        '
        Me.BtnDivisionNotacion.Location = New System.Drawing.Point(840, 114)
        Me.BtnDivisionNotacion.Name = "BtnDivisionNotacion"
        Me.BtnDivisionNotacion.Size = New System.Drawing.Size(122, 28)
        Me.BtnDivisionNotacion.TabIndex = 46
        Me.BtnDivisionNotacion.Text = "Division Notation"
        Me.BtnDivisionNotacion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDivisionNotacion.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(488, 226)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox3.TabIndex = 20
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.TabStop = False
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(514, 229)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(180, 16)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Copy Result (click the box)"
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(12, 616)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox4.TabIndex = 94
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.TabStop = False
        '
        'BtnFormatoDecimales
        '
        Me.BtnFormatoDecimales.Location = New System.Drawing.Point(964, 534)
        Me.BtnFormatoDecimales.Name = "BtnFormatoDecimales"
        Me.BtnFormatoDecimales.Size = New System.Drawing.Size(122, 28)
        Me.BtnFormatoDecimales.TabIndex = 88
        Me.BtnFormatoDecimales.Text = "Decimals Format"
        Me.BtnFormatoDecimales.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnFormatoDecimales.UseVisualStyleBackColor = True
        '
        'BtnSetToFirstNumber
        '
        Me.BtnSetToFirstNumber.Location = New System.Drawing.Point(632, 46)
        Me.BtnSetToFirstNumber.Name = "BtnSetToFirstNumber"
        Me.BtnSetToFirstNumber.Size = New System.Drawing.Size(70, 22)
        Me.BtnSetToFirstNumber.TabIndex = 15
        Me.BtnSetToFirstNumber.Text = "Result to 1"
        Me.BtnSetToFirstNumber.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSetToFirstNumber.UseVisualStyleBackColor = True
        '
        'BtnSetToOperatorNumber
        '
        Me.BtnSetToOperatorNumber.Location = New System.Drawing.Point(632, 106)
        Me.BtnSetToOperatorNumber.Name = "BtnSetToOperatorNumber"
        Me.BtnSetToOperatorNumber.Size = New System.Drawing.Size(70, 22)
        Me.BtnSetToOperatorNumber.TabIndex = 18
        Me.BtnSetToOperatorNumber.Text = "Result to 2"
        Me.BtnSetToOperatorNumber.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSetToOperatorNumber.UseVisualStyleBackColor = True
        '
        'BtnPasteNumero1
        '
        Me.BtnPasteNumero1.Location = New System.Drawing.Point(560, 46)
        Me.BtnPasteNumero1.Name = "BtnPasteNumero1"
        Me.BtnPasteNumero1.Size = New System.Drawing.Size(70, 22)
        Me.BtnPasteNumero1.TabIndex = 14
        Me.BtnPasteNumero1.Text = "Paste 1"
        Me.BtnPasteNumero1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnPasteNumero1.UseVisualStyleBackColor = True
        '
        'BtnPasteNumero2
        '
        Me.BtnPasteNumero2.Location = New System.Drawing.Point(560, 106)
        Me.BtnPasteNumero2.Name = "BtnPasteNumero2"
        Me.BtnPasteNumero2.Size = New System.Drawing.Size(70, 22)
        Me.BtnPasteNumero2.TabIndex = 17
        Me.BtnPasteNumero2.Text = "Paste 2"
        Me.BtnPasteNumero2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnPasteNumero2.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(38, 616)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox5.TabIndex = 95
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.TabStop = False
        '
        'BtnRaizCuadrada
        '
        Me.BtnRaizCuadrada.Location = New System.Drawing.Point(1088, 204)
        Me.BtnRaizCuadrada.Name = "BtnRaizCuadrada"
        Me.BtnRaizCuadrada.Size = New System.Drawing.Size(122, 28)
        Me.BtnRaizCuadrada.TabIndex = 56
        Me.BtnRaizCuadrada.Text = "y Root (Square)"
        Me.BtnRaizCuadrada.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnRaizCuadrada.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(716, 150)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox2.TabIndex = 48
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.TabStop = False
        '
        'BtnRaizAproximada
        '
        Me.BtnRaizAproximada.Location = New System.Drawing.Point(716, 234)
        Me.BtnRaizAproximada.Name = "BtnRaizAproximada"
        Me.BtnRaizAproximada.Size = New System.Drawing.Size(122, 28)
        Me.BtnRaizAproximada.TabIndex = 57
        Me.BtnRaizAproximada.Text = "Approximate Root"
        Me.BtnRaizAproximada.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnRaizAproximada.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(716, 270)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox6.TabIndex = 60
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(716, 390)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox7.TabIndex = 73
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.TabStop = False
        '
        'BtnSeno
        '
        Me.BtnSeno.Location = New System.Drawing.Point(716, 294)
        Me.BtnSeno.Name = "BtnSeno"
        Me.BtnSeno.Size = New System.Drawing.Size(122, 28)
        Me.BtnSeno.TabIndex = 61
        Me.BtnSeno.Text = "SIN"
        Me.BtnSeno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSeno.UseVisualStyleBackColor = True
        '
        'BtnCoseno
        '
        Me.BtnCoseno.Location = New System.Drawing.Point(840, 294)
        Me.BtnCoseno.Name = "BtnCoseno"
        Me.BtnCoseno.Size = New System.Drawing.Size(122, 28)
        Me.BtnCoseno.TabIndex = 62
        Me.BtnCoseno.Text = "COS"
        Me.BtnCoseno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCoseno.UseVisualStyleBackColor = True
        '
        'BtnTangente
        '
        Me.BtnTangente.Location = New System.Drawing.Point(964, 294)
        Me.BtnTangente.Name = "BtnTangente"
        Me.BtnTangente.Size = New System.Drawing.Size(122, 28)
        Me.BtnTangente.TabIndex = 63
        Me.BtnTangente.Text = "TAN"
        Me.BtnTangente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnTangente.UseVisualStyleBackColor = True
        '
        'BtnFactorial
        '
        Me.BtnFactorial.Location = New System.Drawing.Point(716, 354)
        Me.BtnFactorial.Name = "BtnFactorial"
        Me.BtnFactorial.Size = New System.Drawing.Size(122, 28)
        Me.BtnFactorial.TabIndex = 69
        Me.BtnFactorial.Text = "n! Factorial"
        Me.BtnFactorial.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnFactorial.UseVisualStyleBackColor = True
        '
        'BtnLogaritmo
        '
        Me.BtnLogaritmo.Location = New System.Drawing.Point(1088, 324)
        Me.BtnLogaritmo.Name = "BtnLogaritmo"
        Me.BtnLogaritmo.Size = New System.Drawing.Size(122, 28)
        Me.BtnLogaritmo.TabIndex = 68
        Me.BtnLogaritmo.Text = "LOG (Base List)"
        Me.BtnLogaritmo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnLogaritmo.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(716, 480)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox8.TabIndex = 81
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.TabStop = False
        '
        'BtnSenoPelleno
        '
        Me.BtnSenoPelleno.Location = New System.Drawing.Point(1088, 294)
        Me.BtnSenoPelleno.Name = "BtnSenoPelleno"
        Me.BtnSenoPelleno.Size = New System.Drawing.Size(122, 28)
        Me.BtnSenoPelleno.TabIndex = 64
        Me.BtnSenoPelleno.Text = "SIN Pelleno"
        Me.BtnSenoPelleno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSenoPelleno.UseVisualStyleBackColor = True
        '
        'PictureBox9
        '
        Me.PictureBox9.Location = New System.Drawing.Point(716, 570)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox9.TabIndex = 89
        Me.PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox9.TabStop = False
        '
        'BtnBinarioANum
        '
        Me.BtnBinarioANum.Location = New System.Drawing.Point(840, 504)
        Me.BtnBinarioANum.Name = "BtnBinarioANum"
        Me.BtnBinarioANum.Size = New System.Drawing.Size(122, 28)
        Me.BtnBinarioANum.TabIndex = 83
        Me.BtnBinarioANum.Text = "Bin to Dec"
        Me.BtnBinarioANum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBinarioANum.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(742, 273)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(300, 16)
        Me.Label9.TabIndex = 59
        Me.Label9.Text = "Functions"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(742, 153)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(300, 16)
        Me.Label14.TabIndex = 47
        Me.Label14.Text = "Powers and Roots"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(742, 483)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(300, 16)
        Me.Label15.TabIndex = 80
        Me.Label15.Text = "Conversions and Format"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(742, 33)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(300, 16)
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "Arithmetic"
        '
        'BtnElevacionEspecial
        '
        Me.BtnElevacionEspecial.Location = New System.Drawing.Point(964, 204)
        Me.BtnElevacionEspecial.Name = "BtnElevacionEspecial"
        Me.BtnElevacionEspecial.Size = New System.Drawing.Size(122, 28)
        Me.BtnElevacionEspecial.TabIndex = 55
        Me.BtnElevacionEspecial.Text = "Special Elevation"
        Me.BtnElevacionEspecial.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnElevacionEspecial.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1088, 594)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(122, 28)
        Me.Button1.TabIndex = 93
        Me.Button1.Text = "Unused"
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LargadaNumero3
        '
        Me.LargadaNumero3.Location = New System.Drawing.Point(12, 189)
        Me.LargadaNumero3.Name = "LargadaNumero3"
        Me.LargadaNumero3.Size = New System.Drawing.Size(470, 16)
        Me.LargadaNumero3.TabIndex = 8
        Me.LargadaNumero3.Text = "0"
        Me.LargadaNumero3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LargadaNumero3.BackColor = System.Drawing.Color.White
        '
        'MultiplicarAsimetria
        '
        Me.MultiplicarAsimetria.Location = New System.Drawing.Point(716, 114)
        Me.MultiplicarAsimetria.Name = "MultiplicarAsimetria"
        Me.MultiplicarAsimetria.Size = New System.Drawing.Size(122, 28)
        Me.MultiplicarAsimetria.TabIndex = 45
        Me.MultiplicarAsimetria.Text = "Asymmetric Multiply"
        Me.MultiplicarAsimetria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MultiplicarAsimetria.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(12, 150)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(300, 16)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Number 3"
        '
        'BtnSetTo3Number
        '
        Me.BtnSetTo3Number.Location = New System.Drawing.Point(632, 166)
        Me.BtnSetTo3Number.Name = "BtnSetTo3Number"
        Me.BtnSetTo3Number.Size = New System.Drawing.Size(70, 22)
        Me.BtnSetTo3Number.TabIndex = 19
        Me.BtnSetTo3Number.Text = "Result to 3"
        Me.BtnSetTo3Number.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSetTo3Number.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(488, 272)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 16)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "Log Base"
        '
        'BaseNumList
        '
        Me.BaseNumList.Items.AddRange(New Object() {"NumBase2", "NumBase3", "NumBase4", "NumBase5", "NumBase6", "NumBase8", "NumBase10", "NumBase16", "NumBase100", "NumBase1000", "NumBaseConstantE", "NumBaseNumber2"})
        Me.BaseNumList.Location = New System.Drawing.Point(550, 270)
        Me.BaseNumList.Name = "BaseNumList"
        Me.BaseNumList.Size = New System.Drawing.Size(150, 21)
        Me.BaseNumList.TabIndex = 27
        '
        'BtnFechas
        '
        Me.BtnFechas.Location = New System.Drawing.Point(488, 446)
        Me.BtnFechas.Name = "BtnFechas"
        Me.BtnFechas.Size = New System.Drawing.Size(150, 28)
        Me.BtnFechas.TabIndex = 34
        Me.BtnFechas.Text = "Dates"
        Me.BtnFechas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnFechas.UseVisualStyleBackColor = True
        '
        'BtnDecToHex
        '
        Me.BtnDecToHex.Location = New System.Drawing.Point(964, 504)
        Me.BtnDecToHex.Name = "BtnDecToHex"
        Me.BtnDecToHex.Size = New System.Drawing.Size(122, 28)
        Me.BtnDecToHex.TabIndex = 84
        Me.BtnDecToHex.Text = "Dec to Hex"
        Me.BtnDecToHex.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDecToHex.UseVisualStyleBackColor = True
        '
        'BtnHexToDec
        '
        Me.BtnHexToDec.Location = New System.Drawing.Point(1088, 504)
        Me.BtnHexToDec.Name = "BtnHexToDec"
        Me.BtnHexToDec.Size = New System.Drawing.Size(122, 28)
        Me.BtnHexToDec.TabIndex = 85
        Me.BtnHexToDec.Text = "Hex to Dec"
        Me.BtnHexToDec.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnHexToDec.UseVisualStyleBackColor = True
        '
        'BtnOctToDec
        '
        Me.BtnOctToDec.Location = New System.Drawing.Point(840, 534)
        Me.BtnOctToDec.Name = "BtnOctToDec"
        Me.BtnOctToDec.Size = New System.Drawing.Size(122, 28)
        Me.BtnOctToDec.TabIndex = 87
        Me.BtnOctToDec.Text = "Oct to Dec"
        Me.BtnOctToDec.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnOctToDec.UseVisualStyleBackColor = True
        '
        'BtnDecToOct
        '
        Me.BtnDecToOct.Location = New System.Drawing.Point(716, 534)
        Me.BtnDecToOct.Name = "BtnDecToOct"
        Me.BtnDecToOct.Size = New System.Drawing.Size(122, 28)
        Me.BtnDecToOct.TabIndex = 86
        Me.BtnDecToOct.Text = "Dec to Oct"
        Me.BtnDecToOct.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDecToOct.UseVisualStyleBackColor = True
        '
        'BtnPorUnidaje
        '
        Me.BtnPorUnidaje.Location = New System.Drawing.Point(964, 84)
        Me.BtnPorUnidaje.Name = "BtnPorUnidaje"
        Me.BtnPorUnidaje.Size = New System.Drawing.Size(122, 28)
        Me.BtnPorUnidaje.TabIndex = 43
        Me.BtnPorUnidaje.Text = "(1·3)/2 Per Unit"
        Me.BtnPorUnidaje.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnPorUnidaje.UseVisualStyleBackColor = True
        '
        'PictureBox10
        '
        Me.PictureBox10.Location = New System.Drawing.Point(64, 616)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox10.TabIndex = 96
        Me.PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(90, 616)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox11.TabIndex = 97
        Me.PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Location = New System.Drawing.Point(116, 616)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox12.TabIndex = 98
        Me.PictureBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox12.TabStop = False
        '
        'BtnTeoriaPitagoras
        '
        Me.BtnTeoriaPitagoras.Location = New System.Drawing.Point(840, 234)
        Me.BtnTeoriaPitagoras.Name = "BtnTeoriaPitagoras"
        Me.BtnTeoriaPitagoras.Size = New System.Drawing.Size(122, 28)
        Me.BtnTeoriaPitagoras.TabIndex = 58
        Me.BtnTeoriaPitagoras.Text = "Pythagoras"
        Me.BtnTeoriaPitagoras.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnTeoriaPitagoras.UseVisualStyleBackColor = True
        '
        'BtnCotangente
        '
        Me.BtnCotangente.Location = New System.Drawing.Point(964, 324)
        Me.BtnCotangente.Name = "BtnCotangente"
        Me.BtnCotangente.Size = New System.Drawing.Size(122, 28)
        Me.BtnCotangente.TabIndex = 67
        Me.BtnCotangente.Text = "COTAN"
        Me.BtnCotangente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCotangente.UseVisualStyleBackColor = True
        '
        'BtnCosecante
        '
        Me.BtnCosecante.Location = New System.Drawing.Point(840, 324)
        Me.BtnCosecante.Name = "BtnCosecante"
        Me.BtnCosecante.Size = New System.Drawing.Size(122, 28)
        Me.BtnCosecante.TabIndex = 66
        Me.BtnCosecante.Text = "COSEC"
        Me.BtnCosecante.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCosecante.UseVisualStyleBackColor = True
        '
        'BtnSecante
        '
        Me.BtnSecante.Location = New System.Drawing.Point(716, 324)
        Me.BtnSecante.Name = "BtnSecante"
        Me.BtnSecante.Size = New System.Drawing.Size(122, 28)
        Me.BtnSecante.TabIndex = 65
        Me.BtnSecante.Text = "SEC"
        Me.BtnSecante.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSecante.UseVisualStyleBackColor = True
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(142, 616)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox13.TabIndex = 99
        Me.PictureBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Location = New System.Drawing.Point(168, 616)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox14.TabIndex = 100
        Me.PictureBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox14.TabStop = False
        '
        'BtnElevacionesPorAsimetrico
        '
        Me.BtnElevacionesPorAsimetrico.Location = New System.Drawing.Point(964, 174)
        Me.BtnElevacionesPorAsimetrico.Name = "BtnElevacionesPorAsimetrico"
        Me.BtnElevacionesPorAsimetrico.Size = New System.Drawing.Size(122, 28)
        Me.BtnElevacionesPorAsimetrico.TabIndex = 51
        Me.BtnElevacionesPorAsimetrico.Text = "Asymmetric Power"
        Me.BtnElevacionesPorAsimetrico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnElevacionesPorAsimetrico.UseVisualStyleBackColor = True
        '
        'BtnMODLOGPow
        '
        Me.BtnMODLOGPow.Location = New System.Drawing.Point(716, 204)
        Me.BtnMODLOGPow.Name = "BtnMODLOGPow"
        Me.BtnMODLOGPow.Size = New System.Drawing.Size(122, 28)
        Me.BtnMODLOGPow.TabIndex = 53
        Me.BtnMODLOGPow.Text = "MOD.LOG.POW"
        Me.BtnMODLOGPow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnMODLOGPow.UseVisualStyleBackColor = True
        '
        'ReversePowAsimetric
        '
        Me.ReversePowAsimetric.Location = New System.Drawing.Point(1088, 174)
        Me.ReversePowAsimetric.Name = "ReversePowAsimetric"
        Me.ReversePowAsimetric.Size = New System.Drawing.Size(122, 28)
        Me.ReversePowAsimetric.TabIndex = 52
        Me.ReversePowAsimetric.Text = "Asymmetric Reverse"
        Me.ReversePowAsimetric.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ReversePowAsimetric.UseVisualStyleBackColor = True
        '
        'ReversePowSimetric
        '
        Me.ReversePowSimetric.Location = New System.Drawing.Point(840, 174)
        Me.ReversePowSimetric.Name = "ReversePowSimetric"
        Me.ReversePowSimetric.Size = New System.Drawing.Size(122, 28)
        Me.ReversePowSimetric.TabIndex = 50
        Me.ReversePowSimetric.Text = "(1/x) ^ y Reverse"
        Me.ReversePowSimetric.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ReversePowSimetric.UseVisualStyleBackColor = True
        '
        'ModLogPowReverse
        '
        Me.ModLogPowReverse.Location = New System.Drawing.Point(840, 204)
        Me.ModLogPowReverse.Name = "ModLogPowReverse"
        Me.ModLogPowReverse.Size = New System.Drawing.Size(122, 28)
        Me.ModLogPowReverse.TabIndex = 54
        Me.ModLogPowReverse.Text = "MOD.LOG.POW Reverse"
        Me.ModLogPowReverse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ModLogPowReverse.UseVisualStyleBackColor = True
        '
        'BtnEsUnPrimo
        '
        Me.BtnEsUnPrimo.Location = New System.Drawing.Point(964, 354)
        Me.BtnEsUnPrimo.Name = "BtnEsUnPrimo"
        Me.BtnEsUnPrimo.Size = New System.Drawing.Size(122, 28)
        Me.BtnEsUnPrimo.TabIndex = 71
        Me.BtnEsUnPrimo.Text = "Is Prime?"
        Me.BtnEsUnPrimo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnEsUnPrimo.UseVisualStyleBackColor = True
        '
        'PotenciaSistema
        '
        Me.PotenciaSistema.Location = New System.Drawing.Point(716, 414)
        Me.PotenciaSistema.Name = "PotenciaSistema"
        Me.PotenciaSistema.Size = New System.Drawing.Size(122, 28)
        Me.PotenciaSistema.TabIndex = 74
        Me.PotenciaSistema.Text = "System x ^ y"
        Me.PotenciaSistema.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PotenciaSistema.UseVisualStyleBackColor = True
        '
        'RaizSistema
        '
        Me.RaizSistema.Location = New System.Drawing.Point(840, 414)
        Me.RaizSistema.Name = "RaizSistema"
        Me.RaizSistema.Size = New System.Drawing.Size(122, 28)
        Me.RaizSistema.TabIndex = 75
        Me.RaizSistema.Text = "System yRoot"
        Me.RaizSistema.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RaizSistema.UseVisualStyleBackColor = True
        '
        'LogaritmoSistema
        '
        Me.LogaritmoSistema.Location = New System.Drawing.Point(964, 414)
        Me.LogaritmoSistema.Name = "LogaritmoSistema"
        Me.LogaritmoSistema.Size = New System.Drawing.Size(122, 28)
        Me.LogaritmoSistema.TabIndex = 76
        Me.LogaritmoSistema.Text = "System LOG"
        Me.LogaritmoSistema.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LogaritmoSistema.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(742, 393)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(300, 16)
        Me.Label5.TabIndex = 72
        Me.Label5.Text = "System Operators"
        '
        'SenoSistema
        '
        Me.SenoSistema.Location = New System.Drawing.Point(1088, 414)
        Me.SenoSistema.Name = "SenoSistema"
        Me.SenoSistema.Size = New System.Drawing.Size(122, 28)
        Me.SenoSistema.TabIndex = 77
        Me.SenoSistema.Text = "System SIN"
        Me.SenoSistema.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SenoSistema.UseVisualStyleBackColor = True
        '
        'CosenoSistema
        '
        Me.CosenoSistema.Location = New System.Drawing.Point(716, 444)
        Me.CosenoSistema.Name = "CosenoSistema"
        Me.CosenoSistema.Size = New System.Drawing.Size(122, 28)
        Me.CosenoSistema.TabIndex = 78
        Me.CosenoSistema.Text = "System COS"
        Me.CosenoSistema.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CosenoSistema.UseVisualStyleBackColor = True
        '
        'TangenteSistema
        '
        Me.TangenteSistema.Location = New System.Drawing.Point(840, 444)
        Me.TangenteSistema.Name = "TangenteSistema"
        Me.TangenteSistema.Size = New System.Drawing.Size(122, 28)
        Me.TangenteSistema.TabIndex = 79
        Me.TangenteSistema.Text = "System TAN"
        Me.TangenteSistema.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TangenteSistema.UseVisualStyleBackColor = True
        '
        'Tiempo
        '
        Me.Tiempo.Enabled = True
        Me.Tiempo.Interval = 1000
        '
        'TextoDescriptivo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1220, 646)
        Me.Controls.Add(Me.TangenteSistema)
        Me.Controls.Add(Me.CosenoSistema)
        Me.Controls.Add(Me.SenoSistema)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LogaritmoSistema)
        Me.Controls.Add(Me.RaizSistema)
        Me.Controls.Add(Me.PotenciaSistema)
        Me.Controls.Add(Me.BtnEsUnPrimo)
        Me.Controls.Add(Me.ModLogPowReverse)
        Me.Controls.Add(Me.ReversePowSimetric)
        Me.Controls.Add(Me.ReversePowAsimetric)
        Me.Controls.Add(Me.BtnMODLOGPow)
        Me.Controls.Add(Me.BtnElevacionesPorAsimetrico)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.BtnSecante)
        Me.Controls.Add(Me.BtnCosecante)
        Me.Controls.Add(Me.BtnCotangente)
        Me.Controls.Add(Me.BtnTeoriaPitagoras)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.BtnPorUnidaje)
        Me.Controls.Add(Me.BtnDecToOct)
        Me.Controls.Add(Me.BtnOctToDec)
        Me.Controls.Add(Me.BtnHexToDec)
        Me.Controls.Add(Me.BtnDecToHex)
        Me.Controls.Add(Me.BtnFechas)
        Me.Controls.Add(Me.BaseNumList)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.BtnSetTo3Number)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.MultiplicarAsimetria)
        Me.Controls.Add(Me.LargadaNumero3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BtnElevacionEspecial)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.BtnBinarioANum)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.BtnSenoPelleno)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.BtnLogaritmo)
        Me.Controls.Add(Me.BtnFactorial)
        Me.Controls.Add(Me.BtnTangente)
        Me.Controls.Add(Me.BtnCoseno)
        Me.Controls.Add(Me.BtnSeno)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.BtnRaizAproximada)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.BtnRaizCuadrada)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.BtnPasteNumero2)
        Me.Controls.Add(Me.BtnPasteNumero1)
        Me.Controls.Add(Me.BtnSetToOperatorNumber)
        Me.Controls.Add(Me.BtnSetToFirstNumber)
        Me.Controls.Add(Me.BtnFormatoDecimales)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.BtnDivisionNotacion)
        Me.Controls.Add(Me.BtnVerTextoenHTML)
        Me.Controls.Add(Me.SimetricoLabel)
        Me.Controls.Add(Me.BtnBinario)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.BtnViewTextList)
        Me.Controls.Add(Me.BtnMultiplyRepeat)
        Me.Controls.Add(Me.BtnPorciento)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ButtonPI2)
        Me.Controls.Add(Me.BtnPI2)
        Me.Controls.Add(Me.BtnPI1)
        Me.Controls.Add(Me.BtnResiduoDivision)
        Me.Controls.Add(Me.BtnElevacionesPor)
        Me.Controls.Add(Me.BtnFactorialSumas)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BtnClearList)
        Me.Controls.Add(Me.LargadaResultado)
        Me.Controls.Add(Me.BtnClear)
        Me.Controls.Add(Me.LargadaNumero2)
        Me.Controls.Add(Me.LargadaNumero1)
        Me.Controls.Add(Me.BtnLimpiar2)
        Me.Controls.Add(Me.BtnLimpiar)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Dividir)
        Me.Controls.Add(Me.Multiplicar)
        Me.Controls.Add(Me.Restar)
        Me.Controls.Add(Me.Sumar)
        Me.Controls.Add(Me.Numero3)
        Me.Controls.Add(Me.LongitudEnDecimales)
        Me.Controls.Add(Me.Resultado)
        Me.Controls.Add(Me.MaxLenghtDecimals)
        Me.Controls.Add(Me.Listado)
        Me.Controls.Add(Me.Numero2)
        Me.Controls.Add(Me.Numero1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "TextoDescriptivo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pelleno Power Calculator"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents Sumar As Button
    Friend WithEvents Restar As Button
    Friend WithEvents Multiplicar As Button
    Friend WithEvents Dividir As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents BtnLimpiar As Button
    Friend WithEvents BtnLimpiar2 As Button
    Friend WithEvents LargadaNumero1 As Label
    Friend WithEvents LargadaNumero2 As Label
    Friend WithEvents BtnClear As Button
    Friend WithEvents LargadaResultado As Label
    Friend WithEvents BtnClearList As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents BtnFactorialSumas As Button
    Friend WithEvents BtnElevacionesPor As Button
    Friend WithEvents BtnResiduoDivision As Button
    Friend WithEvents BtnPI1 As Button
    Friend WithEvents BtnPI2 As Button
    Friend WithEvents ButtonPI2 As Button
    Friend WithEvents Tiempo As Timer
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents BtnPorciento As Button
    Friend WithEvents BtnMultiplyRepeat As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FirstNumberToolStripMenu As ToolStripMenuItem
    Friend WithEvents MilesPointViewFirstNumber As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents MilesPointHiddenFirstNumber As ToolStripMenuItem
    Friend WithEvents OperatorNumberToolStripMenu As ToolStripMenuItem
    Friend WithEvents MilesPointViewOperatorNumber As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents MilesPointHiddenOperatorNumber As ToolStripMenuItem
    Friend WithEvents ResultNumberToolStripMenu As ToolStripMenuItem
    Friend WithEvents MilesPointViewResultNumber As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents MilesPointHiddenResultNumber As ToolStripMenuItem
    Friend WithEvents GeneralOptionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BtnViewTextList As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents BtnBinario As Button
    Friend WithEvents SimetricoLabel As Label
    Friend WithEvents BtnVerTextoenHTML As Button
    Friend WithEvents AboutMeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BtnDivisionNotacion As Button
    Friend WithEvents ToolStripMenuItem4 As ToolStripSeparator
End Class
