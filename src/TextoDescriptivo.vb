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
    ''' Default block length for the reverse symmetric power. It survives only when
    ''' MaxLenghtDecimals cannot be converted; otherwise the typed value, raised to at least 16,
    ''' replaces it.
    ''' </summary>
    Private Const Treintaidos As Integer = 32

End Class
