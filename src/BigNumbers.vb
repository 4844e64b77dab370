''' <summary>
''' Provides arbitrary-precision arithmetic on numbers held as strings, with a comma as the decimal
''' separator and a leading "-" for negatives, and builds roots, powers, logarithms, factorials,
''' percentages, base conversions and degree-based trigonometry on top of it. Many public functions
''' check their input with PellenoCalculator.IsNumber or IsNegativeAndNumber, remove the minus, call
''' PellenoCalculator or PellenoStrings on the magnitudes, and then put a sign back from a table of
''' sign cases. Sumar, Restar, Multiplicar and Divide are the shared core that the higher functions
''' chain together. Divide works through DivisionReal and Dividir, which hand a scale exponent
''' between them. The functions ending in Sistema use Double and Math instead, and the many On Error
''' Resume Next blocks turn a failing step into a default of "0", Nothing or False.
''' </summary>
Module BigNumbers
    ''' <summary>
    ''' Digit literals used as operands and comparison values for the string arithmetic. They are
    ''' text, so they pass through Sumar, IsEqualNumber and similar functions rather than through
    ''' integer operators.
    ''' </summary>
    Private Const StringCero As String = "0"
    Private Const StringUno As String = "1"
    Private Const StringDos As String = "2"
    Private Const StringTres As String = "3"
    Private Const StringCuatro As String = "4"
    Private Const StringCinco As String = "5"
    Private Const StringSeis As String = "6"
    Private Const StringSiete As String = "7"
    Private Const StringOcho As String = "8"
    Private Const StringNueve As String = "9"
    Private Const StringDiez As String = "10"
    Private Const StringCien As String = "100"
    Private Const StringMil As String = "1000"

    ''' <summary>
    ''' The decimal separator of every number in the module. FormatNumberDecimalsLenght rebuilds
    ''' numbers with it, and literals such as "0,5" and "11,25" and the public constants below use
    ''' it as well.
    ''' </summary>
    Private Const StringComa As String = ","
    ''' <summary>
    ''' The minus sign. Functions detect it with PellenoCalculator.IsNegative and remove it with
    ''' Right(x, Len(x) - 1), which assumes that it is the first character and appears only once.
    ''' </summary>
    Private Const StringGuion As String = "-"
    Private Const StringPunto As String = "."

    ''' <summary>
    ''' Integer counterparts used for Select Case labels, loop bounds and precision offsets such as
    ''' Reiterations + Ocho.
    ''' </summary>
    Private Const Cero As Integer = 0
    Private Const Uno As Integer = 1
    Private Const Dos As Integer = 2
    Private Const Tres As Integer = 3
    Private Const Cuatro As Integer = 4
    Private Const Cinco As Integer = 5
    Private Const Seis As Integer = 6
    Private Const Siete As Integer = 7
    Private Const Ocho As Integer = 8
    Private Const Nueve As Integer = 9
    Private Const Diez As Integer = 10
    Private Const Cien As Integer = 100

    ''' <summary>
    ''' The hexadecimal digit strings that GetNumLetterHex returns for the values 0 through 15.
    ''' </summary>
    Private Const HexCero As String = "0"
    Private Const HexUno As String = "1"
    Private Const HexDos As String = "2"
    Private Const HexTres As String = "3"
    Private Const HexCuatro As String = "4"
    Private Const HexCinco As String = "5"
    Private Const HexSeis As String = "6"
    Private Const HexSiete As String = "7"
    Private Const HexOcho As String = "8"
    Private Const HexNueve As String = "9"
    Private Const HexDiez As String = "A"
    Private Const HexOnce As String = "B"
    Private Const HexDoce As String = "C"
    Private Const HexTrece As String = "D"
    Private Const HexCatorce As String = "E"
    Private Const HexQuince As String = "F"

    ''' <summary>
    ''' 48, the iteration count passed for the squarings in the trigonometric functions.
    ''' </summary>
    Private Const CuatroOcho As Integer = 48
    Private Const CincoSiete As Integer = 57

    ''' <summary>
    ''' Constants in the module's comma format that can be passed directly as operands to Sumar,
    ''' Multiplicar and the others. GetConstantePI returns the first one as it stands.
    ''' </summary>
    Public Const ConstantePI As String = "3,14159265358979323846264338327950288419716939937510"
    Public Const ConstanteE As String = "2,71828182845904523536028747135266249775724709369995958"
    Public Const ConstanteEComplementaria As String = "0,99999999999999999999999999999999999999999999999999999"
    Public Const ConstanteAurea As String = "1,61803398874989484820458683436563811772030917980576286213544862270526046"

    ''' <summary>
    ''' Selects the base for Logaritm. Logaritm forwards the chosen member unchanged to
    ''' PellenoCalculator.Logaritm together with the NumBaseNumber2 string, and PellenoCalculator
    ''' decides how each member is read.
    ''' </summary>
    Public Enum LogaritmNumBase
        NumBase2
        NumBase3
        NumBase4
        NumBase5
        NumBase6
        NumBase8
        NumBase10
        NumBase16
        NumBase100
        NumBase1000
        NumBaseConstantE
        NumBaseNumber2
    End Enum
    'Funcion que devuelte el numero exacto de cada numero 'Ok
    Public Function GetNumLetterHex(ByVal Num1 As Byte) As String
        ' Maps a value to one hex digit through a fixed Select Case, so 12 gives "C" and 15 gives
        ' "F". Any Byte above 15 falls to Case Else and returns "0", the same text as for 0, so a
        ' caller cannot tell an out-of-range value from zero.
        Select Case Num1
            Case Cero
                Return HexCero
            Case Uno
                Return HexUno
            Case Dos
                Return HexDos
            Case Tres
                Return HexTres
            Case Cuatro
                Return HexCuatro
            Case Cinco
                Return HexCinco
            Case Seis
                Return HexSeis
            Case Siete
                Return HexSiete
            Case Ocho
                Return HexOcho
            Case Nueve
                Return HexNueve
            Case Diez
                Return HexDiez
            Case Diez + 1
                Return HexOnce
            Case Diez + 2
                Return HexDoce
            Case Diez + 3
                Return HexTrece
            Case Diez + 4
                Return HexCatorce
            Case Diez + 5
                Return HexQuince
            Case Else
                Return StringCero
        End Select
    End Function
    Public Function SenoSistema(ByVal Num1 As String) As String
        ' Degrees become radians as PI * N1 / 180, so "90" becomes PI / 2 and Math.Sin returns 1.
        ' If Num1 does not convert, On Error Resume Next skips the assignment, N1 stays 0 and the
        ' result is the text of Math.Sin(0). CType writes the Double in the current culture, so
        ' its separator may differ from the module's comma.
        On Error Resume Next : Dim Resultado As String = StringCero : Dim N1 As Double = CType(Num1, Double) : Dim Angulo As Double = (Math.PI * N1) / 180
        Resultado = CType(Math.Sin(Angulo), String)
        Return Resultado
    End Function
    Public Function CosenoSistema(ByVal Num1 As String) As String
        ' Uses the same degree-to-radian path as SenoSistema. "0" gives the text of Math.Cos(0),
        ' which is 1, and a string that fails to convert is also treated as 0 degrees.
        On Error Resume Next : Dim Resultado As String = StringCero : Dim N1 As Double = CType(Num1, Double) : Dim Angulo As Double = (Math.PI * N1) / 180
        Resultado = CType(Math.Cos(Angulo), String)
        Return Resultado
    End Function
    Public Function TangenteSistema(ByVal Num1 As String) As String
        ' Math.Tan of PI / 2 does not raise an error, so "90" returns the text of a very large
        ' finite Double rather than an error or "0".
        On Error Resume Next : Dim Resultado As String = StringCero : Dim N1 As Double = CType(Num1, Double) : Dim Angulo As Double = (Math.PI * N1) / 180
        Resultado = CType(Math.Tan(Angulo), String)
        Return Resultado
    End Function
    Public Function PotenciaSistema(ByVal Num1 As String, ByVal Num2 As String) As String
        ' A failed conversion of either argument is caught through Err.Number, which returns "0"
        ' before Math.Pow runs. The three trigonometric functions above have no such check.
        On Error Resume Next : Dim Resultado As String = StringCero : Dim N1 As Double = CType(Num1, Double) : Dim N2 As Double = CType(Num2, Double) : If Err.Number Then Return Resultado
        Resultado = CType(Math.Pow(N1, N2), String)
        Return Resultado
    End Function
    Public Function RaizSistema(ByVal Num1 As String, ByVal Num2 As String) As String
        On Error Resume Next : Dim Resultado As String = StringCero : Dim N1 As Double = CType(Num1, Double) : Dim N2 As Double = CType(Num2, Double) : If Err.Number Then Return Resultado
        ' The root is taken as N1 raised to 1 / N2, so "27" and "3" give a Double close to 3. A
        ' negative N1 with a fractional 1 / N2 makes Math.Pow return NaN, and its text is returned
        ' as it is.
        Resultado = CType(Math.Pow(N1, 1 / N2), String)
        Return Resultado
    End Function
    Public Function LogaritmoSistema(ByVal Num1 As String, ByVal Num2 As String) As String
        ' Math.Log(N1, N2) is the logarithm of N1 in base N2, so "8" and "2" return a value close
        ' to 3. Any conversion failure returns "0" through the Err.Number check below.
        On Error Resume Next : Dim Resultado As String = StringCero : Dim N1 As Double = CType(Num1, Double) : Dim N2 As Double = CType(Num2, Double)
        If Err.Number Then Return Resultado
        Resultado = CType(Math.Log(N1, N2), String)
        Return Resultado
    End Function
    'Funcion que devuelve si un Numero Real es un Numero Primo
    Public Function IsPrimeNumber(ByVal Num1 As String, Optional Reiterations As Integer = 32) As String
        ' Returns the smallest divisor it finds, as text, or "0" when it finds none. That means
        ' "0" stands for a prime and also for text that is not a number. Numbers with decimals
        ' return "1", and a leading minus is dropped first, so "-91" is treated as "91".
        On Error Resume Next
        Dim Resultado As String = "0" : Dim NumEntero As Long = 0
        If IsNegativeAndNumber(Num1) Or IsNumber(Num1) Then
            If IsNegativeAndNumber(Num1) Then Num1 = Right(Num1, Len(Num1) - 1)
            If Not IsReal(Num1) Then
                ' The values 0, 1, 2, 4 and 6 are answered by the Else branch, so the trial
                ' division below only sees other integers.
                If Not IsEqualNumber(Num1, StringCero) And Not IsEqualNumber(Num1, StringUno) And
                 Not IsEqualNumber(Num1, StringDos) And Not IsEqualNumber(Num1, StringCuatro) And
                 Not IsEqualNumber(Num1, StringSeis) Then
                    NumEntero = CType(Num1, Long)
                    ' 3, 5 and 7 are below 8, so they skip the test entirely and Resultado stays
                    ' "0".
                    If Not NumEntero < Ocho Then
                        ' Any even value from 8 upward returns "2" at once, so the loop only has
                        ' to try odd divisors.
                        If (NumEntero Mod 2) = 0 Then Return StringDos
                        Dim j As Long = 0
                        ' CType from Double to Long rounds to the nearest value. For 91, Sqrt
                        ' gives 9,54 and Raiz becomes 10, so the bound can be one above the floor
                        ' of the root, which adds one more candidate.
                        Dim Raiz As Long = CType(Math.Sqrt(NumEntero), Long)
                        ' Odd candidates start at 3. For 91 the loop tries 3, 5 and 7, and 91 Mod
                        ' 7 = 0, so "7" is returned. For 97 nothing from 3 up to 9 divides it, so
                        ' "0" stays.
                        For j = Tres To Raiz Step 2
                            If NumEntero Mod j = 0 Then
                                Resultado = CType(j, String)
                                Exit For
                            End If
                        Next
                    End If
                Else
                    ' Each of these checks compares with a different value, so at most one
                    ' matches. 2 itself returns "2", the same answer as 4 and 6.
                    If IsEqualNumber(Num1, StringCero) Then Resultado = CType(Uno, String)
                    If IsEqualNumber(Num1, StringUno) Then Resultado = CType(Uno, String)
                    If IsEqualNumber(Num1, StringDos) Then Resultado = CType(Dos, String)
                    If IsEqualNumber(Num1, StringCuatro) Then Resultado = CType(Dos, String)
                    If IsEqualNumber(Num1, StringSeis) Then Resultado = CType(Dos, String)
                End If
            Else
                'Decimal
                Resultado = CType(Uno, String)
            End If
        End If
        Return Resultado
    End Function
    Public Function GetConstantePI() As String
        On Error Resume Next : Dim Resultado As String = ConstantePI
        Return Resultado
    End Function
    'Funcion que devuelve si un Numero Real es un numero decimal fraccionada 'Ok
    Public Function IsSimetricalNumberInDivision(ByVal Num1 As String, ByVal NumBase As String, ByVal NumOperator As String, Optional ByVal ReIterations As Integer = 128) As Boolean
        ' This wrapper and the ones down to FormatNumberHiddenMiles pass their arguments and
        ' defaults, such as 128 iterations, unchanged to PellenoCalculator or PellenoStrings, with
        ' no validation or sign handling in this module.
        Return PellenoCalculator.IsSimetricalNumberInDivision(Num1, NumBase, NumOperator, ReIterations)
    End Function
    'Funcion que devuelve si un Numero Real es un numero decimal fraccionada 'Ok
    Public Function IsSimetricalNumberInRaizCuadrada(ByVal Num1 As String, ByVal NumBaseResult As String, Optional ByVal ReIterations As Integer = 128, Optional NumDecimals As Integer = 0) As Boolean
        Return PellenoCalculator.IsSimetricalNumberInRaizCuadrada(Num1, NumBaseResult, ReIterations, NumDecimals)
    End Function
    Public Function CreateNumberFinitePeriodic(ByVal PartNumInteger As String, ByVal NumRepeat As String, ByVal Longitud As Integer) As String
        Return PellenoCalculator.CreateNumberFinitePeriodic(PartNumInteger, NumRepeat, Longitud)
    End Function
    Public Function StringsFormatNumber(ByVal Num1 As String) As String
        ' Sin, Cos and Tan pass their final text through this normalisation by
        ' PellenoStrings.StringsFormatCeros.
        Return PellenoStrings.StringsFormatCeros(Num1)
    End Function
    'Funcion que verifica si es un Numero Mayor sin Formato 'Ok
    Public Function IsMayor(ByVal Num1 As String, ByVal Num2 As String) As Boolean
        ' The bands in Sec, CoSec, Sin, Cos and Tan are chosen through IsMayor against literals
        ' such as "90" and "360", so the way IsMayor orders values decides which formula an angle
        ' gets.
        Return PellenoCalculator.IsMayor(Num1, Num2)
    End Function
    'Funcion que verifica si es un Numero Mayor o igual sin Formato 'Ok
    Public Function IsMayorAndEqual(ByVal Num1 As String, ByVal Num2 As String) As Boolean
        Return PellenoCalculator.IsMayorAndEqual(Num1, Num2)
    End Function
    'Funcion que da el Formato de las Milenas
    Public Function FormatNumberViewMiles(ByVal Num1 As String) As String
        Return PellenoCalculator.FormatNumberViewMiles(Num1)
    End Function
    'Funcion que Quita el Formato de las Milenas
    Public Function FormatNumberHiddenMiles(ByVal Num1 As String) As String
        Return PellenoCalculator.FormatNumberHiddenMiles(Num1)
    End Function
    'Funcion que verifica si es el mismo Numero sin Formato 'Ok
    Public Function IsEqualNumber(ByVal Num1 As String, ByVal Num2 As String) As Boolean
        ' Both minus signs are removed before the comparison, so only magnitudes count: "-3"
        ' against "3" sends "3" and "3" down to PellenoCalculator.IsEqualNumber. Text that is not
        ' a number on either side returns False.
        Dim Resultado As Boolean = False : On Error Resume Next : Dim N1 As String = Num1
        Dim N2 As String = Num2
        If Not IsNegativeAndNumber(Num1) Then
            If Not IsNumber(Num1) Then Return Resultado
            N1 = Num1
        Else
            N1 = Right(Num1, Len(Num1) - 1)
        End If
        If Not IsNegativeAndNumber(Num2) Then
            If Not IsNumber(Num2) Then Return Resultado
            N2 = Num2
        Else
            N2 = Right(Num2, Len(Num2) - 1)
        End If
        Resultado = PellenoCalculator.IsEqualNumber(N1, N2) : Return Resultado
    End Function
    'Funcion que verifica si es 0 sin Formato 'Ok
    Public Function IsEqualCero(ByVal Num1 As String) As Boolean
        ' The minus is removed before the zero test. Text that is not a number returns False.
        Dim Resultado As Boolean = False : On Error Resume Next : Dim N1 As String = Num1
        If Not IsNegativeAndNumber(Num1) Then
            If Not IsNumber(Num1) Then Return Resultado
            N1 = Num1
        Else
            N1 = Right(Num1, Len(Num1) - 1)
        End If
        Resultado = PellenoCalculator.IsEqualCero(N1)
        Return Resultado
    End Function
    'Funcion que determina si un Numero es un numero Irracional 'Ok
    Public Function IsIrracional(ByVal Num1 As String) As Boolean
        On Error Resume Next
        ' If the PellenoCalculator call raises an error, On Error Resume Next skips the Return and
        ' the function ends with its default value, False. The same holds for the predicates that
        ' follow.
        Return PellenoCalculator.IsIrracional(Num1)
    End Function
    'Funcion que determina si un Numero es un numero Entero "NO DECIMAL" 'Ok
    Public Function IsIntegerNumber(ByVal Num1 As String) As Boolean
        On Error Resume Next
        Return PellenoCalculator.IsEntero(Num1)
    End Function
    'Funcion que determina si un Numero es un numero Hexadecimal "NO DECIMAL" 'Ok
    Public Function IsHexadecimalNumber(ByVal Num1 As String) As Boolean
        On Error Resume Next
        Return PellenoCalculator.IsHexadecimal(Num1)
    End Function
    'Funcion que determina si un Numero es un numero Octal "NO DECIMAL" 'Ok
    Public Function IsOctalNumber(ByVal Num1 As String) As Boolean
        On Error Resume Next
        Return PellenoCalculator.IsOctal(Num1)
    End Function
    ''' <summary>
    ''' IsNumber and IsNegativeAndNumber are used as a pair across the module. A value is accepted
    ''' when either one is True, and only a True from the second means there is a leading minus to
    ''' strip.
    ''' </summary>
    Public Function IsNumber(ByVal Num1 As String) As Boolean
        'Funcion que determina si un Numero Es un numero) 'Ok
        On Error Resume Next
        Return PellenoCalculator.IsNumber(Num1)
    End Function
    Public Function IsNegative(ByVal Num1 As String) As Boolean
        'Funcion que determina si un Numero Es un Negativo 'Ok
        On Error Resume Next
        Return PellenoCalculator.IsNegative(Num1)
    End Function
    Public Function IsNegativeAndNumber(ByVal Num1 As String) As Boolean
        'Funcion que determina si un Numero Es un Negativo y a su vez es un Numero 'Ok
        On Error Resume Next
        Return PellenoCalculator.IsNegativeAndNumber(Num1)
    End Function
    'Funcion que permite redondear un Numero Real para Obteber un Numero Entero 'Ok
    Public Function RoundNumberToInteger(ByVal Num1 As String) As String
        ' The rounded result goes through StringsFormatCeros, the normalisation that many
        ' functions here apply to their output.
        Return PellenoStrings.StringsFormatCeros(PellenoCalculator.RoundNumberToInteger(Num1))
    End Function
    'Funcion que permite redondear un Numero Real de forma Infinita 'Ok
    Public Function RoundToInfiniteDecimals(ByVal Num As String) As String
        Return PellenoCalculator.RoundToInfiniteDecimals(Num)
    End Function
    'Funcion que devuelve si un Numero es Binario sin Formato 'Ok
    Public Function IsBinary(ByVal Num1 As String) As Boolean
        Return PellenoCalculator.IsBinary(Num1)
    End Function
    'Funcion que convierte un Numero Binario a Numero sin Formato 'Ok
    Public Function ConvertBinaryToNumber(ByVal Num1 As String, Optional ReIterations As Integer = 128) As String
        ' Input that PellenoCalculator.IsBinary rejects leaves through Exit Function with Nothing,
        ' not "0". Accepted input is converted by CBinaryToString and then normalised.
        Dim Resultado As String = Nothing : If PellenoCalculator.IsBinary(Num1) Then Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.CBinaryToString(Num1, ReIterations)) Else Exit Function
        Return Resultado
    End Function
    'Funcion que devuelve si un Numero es Factorial 'Ok
    Public Function FactorialSumas(ByVal Num1 As String, Optional Reiterations As Integer = 32, Optional NumberDecimals As Integer = Ocho) As String
        ' For a number with decimals, this interpolates between
        ' PellenoCalculator.FactorialSumasEnteras of the integer part and of the next integer,
        ' weighted by the fractional digits. A negative input is processed on its magnitude and
        ' gets the minus back at the end. Zero and text that is not a number return "0", and
        ' Reiterations below 32 becomes 32.
        On Error Resume Next : If Reiterations < 32 Then Reiterations = 32
        ' The zero check runs on the raw text, before any minus is removed.
        If PellenoCalculator.IsEqualNumber(Num1, StringCero) Then Return StringCero
        Dim Resultado As String = StringCero : Dim NumNegative As Boolean = False
        If PellenoCalculator.IsNegativeAndNumber(Num1) Then
            ' The flag records the sign so that the minus can be restored after the work on the
            ' magnitude is done.
            NumNegative = True : Num1 = Right(Num1, Len(Num1) - 1)
        Else
            If Not PellenoCalculator.IsNumber(Num1) Then Return Resultado
        End If
        Dim FactorialNumber As String = Num1
        ' Here, as throughout the module, IsIrracional is the test for a fractional part.
        If PellenoCalculator.IsIrracional(Num1) Then
            FactorialNumber = GetIntegerPartNumber(Num1)
            ' StringFraction holds only the digits after the comma, for example "25" for "3,25".
            ' It is used below both as a digit count and as a multiplier.
            Dim StringFraction As String = PellenoStrings.StringsRight(Num1)
            Dim InferiorNumber As String = PellenoCalculator.FactorialSumasEnteras(FactorialNumber, Reiterations, NumberDecimals)
            Dim SuperiorNumber As String = PellenoCalculator.FactorialSumasEnteras(Sumar(FactorialNumber, StringUno), Reiterations, NumberDecimals)
            Dim ResultSum As String = Restar(SuperiorNumber, InferiorNumber)
            ' The result is Inferior + (Superior - Inferior) / StringNumber * StringFraction.
            ' StringNumber is built from "1" by StringsToCerosToRight with one position more than
            ' the fraction has digits.
            Dim StringNumber = PellenoStrings.StringsToCerosToRight(StringUno, Len(StringFraction) + 1)
            Dim ResultDiv = Divide(ResultSum, StringNumber, Reiterations)
            Resultado = Sumar(InferiorNumber, Multiplicar(ResultDiv, StringFraction))
        Else
            Resultado = PellenoCalculator.FactorialSumasEnteras(FactorialNumber, Reiterations, NumberDecimals)
        End If
        If NumNegative = False Then
            Return Resultado
        Else
            Return StringGuion & Resultado
        End If
    End Function
    'Obtener el Divisor Perfecto Mayor de un Numero Positivo
    Public Function PitagorasTeory(ByVal Num1 As String, ByVal Num2 As String, Optional Reiterations As Integer = 32, Optional MaxLengthDecimals As Integer = 8) As String
        ' Returns the square root of Num1 squared plus Num2 squared. For 3 and 4, Sqrt1 is "9",
        ' Sqrt2 is "16", SumResult is "25", and RaizY takes its root with index 2. The result is
        ' negative when exactly one argument was negative, and text that is not a number returns
        ' "0".
        Dim Resultado As String = StringCero : Dim Amp1 As Boolean = False : Dim Amp2 As Boolean = False
        If Not IsNegativeAndNumber(Num1) Then
            If Not IsNumber(Num1) Then Return Resultado
        Else
            Amp1 = True
        End If
        If Not IsNegativeAndNumber(Num2) Then
            If Not IsNumber(Num2) Then Return Resultado
        Else
            Amp2 = True
        End If
        On Error Resume Next
        ' Reiterations is raised to at least 32 and MaxLengthDecimals to at least 8. If the
        ' decimals are then not below the iterations, both go back to 32 and 8, so 40 and 50
        ' become 32 and 8.
        If Reiterations <= 32 Then Reiterations = 32
        If MaxLengthDecimals <= 8 Then MaxLengthDecimals = 8
        If Not MaxLengthDecimals < Reiterations Then Reiterations = 32 : MaxLengthDecimals = 8
        ' Multiplicar makes each square non-negative, so the signs only matter through Amp1 and
        ' Amp2.
        Dim Sqrt1 As String = Multiplicar(Num1, Num1)
        Dim Sqrt2 As String = Multiplicar(Num2, Num2)
        Dim SumResult As String = Sumar(Sqrt1, Sqrt2)
        ' Equal signs give a positive root and mixed signs a negative one. The last case goes
        ' through Resultado and the final Return rather than returning directly.
        If Amp1 And Amp2 Then Return RaizY(SumResult, StringDos, Reiterations, MaxLengthDecimals)
        If Not Amp1 And Not Amp2 Then Return RaizY(SumResult, StringDos, Reiterations, MaxLengthDecimals)
        If Not Amp1 And Amp2 Then Return StringGuion & RaizY(SumResult, StringDos, Reiterations, MaxLengthDecimals)
        If Amp1 And Not Amp2 Then Resultado = StringGuion & RaizY(SumResult, StringDos, Reiterations, MaxLengthDecimals)
        Return Resultado
    End Function
    ''' <summary>
    ''' Uses two formulas joined at 45 for 0 to 90 degrees: 30 gives 0,5 + 0,5 / 3, about 0,667, and
    ''' 60 gives 1 - 0,5 / 3, about 0,833. Zero returns "0". An angle above 90 leaves FormulaSinPelleno
    ''' at Nothing, which is what is returned.
    ''' </summary>
    Public Function SinPelleno(ByVal Angulo As String, Optional Reiterations As Integer = 8, Optional NumDecimals As Integer = Ocho) As String
        ' Both formulas give 0,75 at 45, since 0,5 + 0,5 / 2 and 1 - 0,5 / 2 are equal, so the two
        ' halves meet there.
        Dim Resultado As String = StringCero : Dim AnguloNegative As Boolean = False
        ' IsNegative only checks the sign, not whether the rest is a number. The magnitude is what
        ' gets compared with 90 and 45.
        If IsNegative(Angulo) Then
            AnguloNegative = True : Angulo = Right(Angulo, Len(Angulo) - 1)
        End If
        Dim FormulaSinPelleno As String = Nothing
        If Not IsMayor(Angulo, "90") Then
            If IsEqualCero(Angulo) Then
                FormulaSinPelleno = StringCero : Return Resultado
            ElseIf Not IsMayor(Angulo, "45") Then
                'FormulaSinPelleno = 0,5 + 0,5 / (90 / x)
                FormulaSinPelleno = Sumar("0,5", Divide("0,5", Divide("90", Angulo, Reiterations), Reiterations))
            Else
                'FormulaSinPelleno = 1 - 0,5 / (90 / (45 - (x - 45)))
                FormulaSinPelleno = Restar(StringUno, Divide("0,5", Divide("90", Restar("45", Restar(Angulo, "45")), Reiterations), Reiterations))
            End If
        End If
        Resultado = FormulaSinPelleno
        ' The minus is restored only when Resultado is a number, so the Nothing from an angle
        ' above 90 stays Nothing.
        If AnguloNegative And IsNumber(Resultado) Then Resultado = StringGuion & Resultado
        Return Resultado
    End Function
    Public Function MODLogPowReverso(ByVal Num1 As String, ByVal Num2 As String, ByVal Num3 As String, Optional Reiteraciones As Integer = 32) As String
        ' Runs MODLogPow with the reciprocal of Num2 as the base, giving Num1 minus the integer
        ' part of (1 / Num2) ^ Num3. With Num2 "2" and Num3 "3" the power is 0,125, its integer
        ' part is 0, and Num1 comes back unchanged.
        Dim Resultado As String = StringCero : On Error Resume Next : Resultado = MODLogPow(Num1, Divide(StringUno, Num2, Reiteraciones), Num3, Reiteraciones)
        Return Resultado
    End Function
    Public Function MODLogPow(ByVal Num1 As String, ByVal Num2 As String, ByVal Num3 As String, Optional Reiteraciones As Integer = 32) As String
        ' Subtracts the integer part of Num2 ^ Num3, computed with 16 decimals, from Num1. For
        ' 100, 2 and 5 this gives 100 - 32 = 68. An error inside the chain leaves Resultado at
        ' "0".
        Dim Resultado As String = StringCero : On Error Resume Next : Resultado = Restar(Num1, GetIntegerPartNumber(ElevarPotencia(Num2, Num3, Reiteraciones, 16)))
        Return Resultado
    End Function
    Public Function ElevarPotenciaAsimetricaReverso(ByVal Num1 As String, ByVal Num2 As String, ByVal Num3 As String, Optional Reiteraciones As Integer = 32) As String
        ' Runs ElevarPotenciaAsimetrica with 1 / Num1 as the base, with the reciprocal carried at
        ' Reiteraciones iterations.
        Dim Resultado As String = StringCero : On Error Resume Next : Resultado = ElevarPotenciaAsimetrica(Divide(StringUno, Num1, Reiteraciones), Num2, Num3, Reiteraciones)
        Return Resultado
    End Function
    Public Function ElevarPotenciaAsimetrica(ByVal Num1 As String, ByVal Num2 As String, ByVal Num3 As String, Optional Reiteraciones As Integer = 32) As String
        ' Adds Num3 to the integer part of Num1 ^ Num2, so 2, 3 and 1 give 8 + 1 = 9.
        ' GetIntegerPartNumber drops the fractional part of the power by truncating toward zero.
        Dim Resultado As String = StringCero : On Error Resume Next : Resultado = Sumar(Num3, GetIntegerPartNumber(ElevarPotencia(Num1, Num2, Reiteraciones, 16)))
        Return Resultado
    End Function
    ''' <summary>
    ''' Adds 270 to the angle and then walks the same bands as Sec, with the same clamps on
    ''' Reiterations and MaxLengthDecimals.
    ''' </summary>
    Public Function CoSec(ByVal Angulo As String, Optional Reiterations As Integer = 32, Optional MaxLengthDecimals As Integer = 8) As String
        Dim Resultado As String = StringCero : On Error Resume Next
        If Not Reiterations > 32 Then Reiterations = 32
        If Not MaxLengthDecimals > 8 Then MaxLengthDecimals = 8
        ' Both limits are raised first. If MaxLengthDecimals is then not below Reiterations, both
        ' are reset to 32 and 8, so 20 and 40 end as 32 and 8.
        If Not MaxLengthDecimals < Reiterations Then Reiterations = 32 : MaxLengthDecimals = 8
        ' After the shift, 0 becomes 270 and returns "0", 90 becomes 360 and returns "1", and 30
        ' becomes 300 and falls into the band between 270 and 315.
        Angulo = Sumar(Angulo, "270")
        ' Only one 360 is removed, so an input above 450 still exceeds 360 after the shift,
        ' matches no band and returns "0".
        If IsMayor(Angulo, "360") Or IsEqualCero(Angulo) Then Angulo = Restar(Angulo, "360")
        Dim Divisor As String = StringDiez
        Dim RaizCuadrado As String = StringDiez
        Dim RaizSuma As String = StringCero
        Dim Ciento As String = StringCien
        Dim Cuadrado As String = StringCien
        Dim Suma As String = "200"
        ' RaizSuma starts as the square root of 200. Each band reads it to build FactorPorGrado
        ' before that band overwrites it, so the order of those two steps matters.
        RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
        If IsEqualNumber(Angulo, StringCero) Then
            Resultado = StringUno
        ElseIf IsMayor(Angulo, StringCero) And IsMayor("46", Angulo) Then
            ' FactorPorGrado is sqrt(200) / 45, about 0,31427. At 45 degrees Multiply2 is about
            ' 14,142, its square is 200 and Suma is 300, so the result is sqrt(300) / 10, about
            ' 1,732.
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            ' The squaring passes a fixed 8 as LenDecimals, whatever MaxLengthDecimals the caller
            ' asked for.
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            ' Any minus on the quotient is stripped, so the band alone decides the sign of the
            ' result.
            Dim ResultSum As String = Divide(RaizSuma, Divisor, Reiterations + Ocho) : If IsNegative(ResultSum) Then ResultSum = Right(ResultSum, Len(ResultSum) - 1)
            Resultado = ResultSum
        ElseIf IsEqualNumber(Angulo, "90") Then
            ' 90 returns at once. After the shift this case comes from an input of 180, since 450
            ' minus 360 is 90.
            Return StringCero
        ElseIf IsMayor(Angulo, "45") And IsMayor("90", Angulo) Then
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim ResultSum As String = Divide(RaizSuma, Divisor, Reiterations + Ocho) : If IsNegative(ResultSum) Then ResultSum = Right(ResultSum, Len(ResultSum) - 1)
            Resultado = ResultSum
        ElseIf IsEqualNumber(Angulo, "135") Then
            'TanO*Raiz(2)
            Dim RaizTotal As String = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            ' Suma still holds "200" on this path, so the value is -sqrt(200) / 10, about -1,414.
            ' This band divides with plain Reiterations and does not strip a minus.
            Resultado = StringGuion & Divide(RaizTotal, Divisor, Reiterations)
        ElseIf IsMayor(Angulo, "90") And IsMayor("135", Angulo) Then
            'PI - Angulo -- Resultado del Sin
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            ' Mirrors the angle about 135: 100 becomes 45 - (100 - 135) = 80.
            Angulo = Restar(Angulo, "135") : Angulo = Restar("45", Angulo)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim ResultSum As String = Divide(RaizSuma, Divisor, Reiterations + Ocho) : If IsNegative(ResultSum) Then ResultSum = Right(ResultSum, Len(ResultSum) - 1)
            Resultado = StringGuion & ResultSum
        ElseIf IsEqualNumber(Angulo, "180") Then
            Resultado = StringGuion & StringUno
        ElseIf IsMayor(Angulo, "135") And IsMayor("180", Angulo) Then
            'PI - Angulo -- Resultado del Sin
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            ' 150 maps to 180 - 150 = 30 before the same steps run.
            Angulo = Restar("180", Angulo)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim ResultSum As String = Divide(RaizSuma, Divisor, Reiterations + Ocho) : If IsNegative(ResultSum) Then ResultSum = Right(ResultSum, Len(ResultSum) - 1)
            Resultado = StringGuion & ResultSum
        ElseIf IsEqualNumber(Angulo, "315") Then
            'TanO*Raiz(2)
            Dim RaizTotal As String = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            ' Unlike the 135 case, this division uses Reiterations + Ocho and strips the minus,
            ' giving about +1,414.
            Dim ResultSum As String = Divide(RaizTotal, Divisor, Reiterations + Ocho) : If IsNegative(ResultSum) Then ResultSum = Right(ResultSum, Len(ResultSum) - 1)
            Resultado = ResultSum
        ElseIf IsEqualNumber(Angulo, "360") Then
            Resultado = StringUno
        ElseIf IsMayor(Angulo, "315") And IsMayor("360", Angulo) Then
            'PI - Angulo -- Resultado del Sin
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            ' 330 maps to 360 - 330 = 30.
            Angulo = Restar("360", Angulo)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim ResultSum As String = Divide(RaizSuma, Divisor, Reiterations + Ocho) : If IsNegative(ResultSum) Then ResultSum = Right(ResultSum, Len(ResultSum) - 1)
            Resultado = ResultSum
        ElseIf IsEqualNumber(Angulo, "270") Then
            Resultado = StringCero
        ElseIf IsMayor(Angulo, "270") And IsMayor("315", Angulo) Then
            'PI - Angulo -- Resultado del Sin
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            ' 290 maps to 45 - (290 - 315) = 70.
            Angulo = Restar(Angulo, "315") : Angulo = Restar("45", Angulo)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim ResultSum As String = Divide(RaizSuma, Divisor, Reiterations + Ocho) : If IsNegative(ResultSum) Then ResultSum = Right(ResultSum, Len(ResultSum) - 1)
            Resultado = ResultSum
        ElseIf IsMayor(Angulo, "225") And IsMayor("270", Angulo) Then
            'PI - Angulo -- Resultado del Sin
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            ' 240 maps to 90 - (270 - 240) = 60.
            Angulo = Restar("270", Angulo) : Angulo = Restar("90", Angulo)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim ResultSum As String = Divide(RaizSuma, Divisor, Reiterations + Ocho) : If IsNegative(ResultSum) Then ResultSum = Right(ResultSum, Len(ResultSum) - 1)
            Resultado = StringGuion & ResultSum
        ElseIf IsMayor(Angulo, "180") And IsMayor("226", Angulo) Then
            'PI - Angulo -- Resultado del Sin
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            ' 200 maps to 45 - (225 - 200) = 20. 225 itself is not above 225, so the previous band
            ' skips it, and here it maps to 45.
            Angulo = Restar("225", Angulo) : Angulo = Restar("45", Angulo)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim ResultSum As String = Divide(RaizSuma, Divisor, Reiterations + Ocho) : If IsNegative(ResultSum) Then ResultSum = Right(ResultSum, Len(ResultSum) - 1)
            Resultado = StringGuion & ResultSum
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Angles above 45 return "0" before any work, 0 gives "1" and 45 gives "0". Between them the
    ''' common scale factor cancels and the result works out to 0,5 * (90 - Angulo) / Angulo, so 30
    ''' gives 0,5 * 60 / 30 = 1 and 10 gives 0,5 * 80 / 10 = 4.
    ''' </summary>
    Public Function CoTan(ByVal Angulo As String, Optional Reiterations As Integer = 32, Optional MaxLengthDecimals As Integer = Cero) As String
        Dim Resultado As String = StringCero
        If IsMayor(Angulo, "45") Then Return Resultado
        If IsEqualNumber(Angulo, StringCero) Then
            Resultado = StringUno
        ElseIf IsEqualNumber(Angulo, "45") Then
            Resultado = StringCero
        Else
            On Error Resume Next
            ' MaxLengthDecimals defaults to Cero and is raised to 8 here, so RaizY never receives
            ' the default 0.
            If Not Reiterations > 32 Then Reiterations = 32
            If Not MaxLengthDecimals > 8 Then MaxLengthDecimals = 8
            If Not MaxLengthDecimals < Reiterations Then Reiterations = 32 : MaxLengthDecimals = 8
            Dim Cateto1 As String = StringDiez
            Dim Cateto2 As String = StringDiez
            Dim RaizSuma As String = StringCero
            Dim Cuadrado1 As String = StringCien
            Dim Cuadrado2 As String = StringCien
            Dim Suma As String = "200"
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim Resultado2 As String
            If IsMayor(Angulo, StringCero) And IsMayor("45", Angulo) Then
                ' FactorPorGrado here is sqrt(200) / 11,25, four times the factor Sec uses.
                ' Cateto1 and Cateto2 share it, so it cancels in the final ratio.
                Dim FactorPorGrado As String = Divide(RaizSuma, "11,25", 32)
                Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
                Cuadrado1 = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
                ' The root of the square gives back the magnitude of Multiply2, cut to
                ' MaxLengthDecimals, so Cateto1 is Angulo times the factor.
                Cateto1 = RaizY(Cuadrado1, StringDos, Reiterations + Dos, MaxLengthDecimals)
            End If
            ' For any input strictly between 0 and 45, the shifted angle lies between 90 and 135,
            ' and the mirror below turns it into 90 minus the original: 30 becomes 120, and then
            ' 45 - (120 - 135) = 60.
            Angulo = Sumar(Angulo, "90")
            If IsMayor(Angulo, "90") And IsMayor("135", Angulo) Then
                Dim FactorPorGrado As String = Divide(RaizSuma, "11,25", 32)
                Angulo = Restar(Angulo, "135") : Angulo = Restar("45", Angulo)
                Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
                Cuadrado2 = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
                Cateto2 = RaizY(Cuadrado2, StringDos, Reiterations + Dos, MaxLengthDecimals)
            End If
            ' Dividing 0,5 by Cateto1 / Cateto2 leaves 0,5 * Cateto2 / Cateto1. Each division gets
            ' extra iterations.
            Resultado2 = Divide("0,5", Divide(Cateto1, Cateto2, Reiterations + Cuatro), Reiterations + Diez)
            Resultado = Resultado2
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Splits 0 to 360 degrees into bands. Each band rescales the angle by sqrt(200) / 45, squares
    ''' it, and returns sqrt(100 + square) / 10 with the sign of that band. CoSec repeats the same
    ''' bands after shifting the angle by 270, so a change to a band here has to be repeated there.
    ''' </summary>
    Public Function Sec(ByVal Angulo As String, Optional Reiterations As Integer = 32, Optional MaxLengthDecimals As Integer = Ocho) As String
        Dim Resultado As String = StringCero : On Error Resume Next
        If Not Reiterations > 32 Then Reiterations = 32
        If Not MaxLengthDecimals > 8 Then MaxLengthDecimals = 8
        ' 50 and 10 pass unchanged, since 10 is below 50. 40 and 40 fail the last test and become
        ' 32 and 8.
        If Not MaxLengthDecimals < Reiterations Then Reiterations = 32 : MaxLengthDecimals = 8
        Dim Divisor As String = StringDiez
        Dim RaizCuadrado As String = StringDiez
        Dim RaizSuma As String = StringCero
        Dim Ciento As String = StringCien
        Dim Cuadrado As String = StringCien
        Dim Suma As String = "200"
        RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
        ' 0 gives "1". The bands are tested in order with ElseIf, so an angle takes the first band
        ' that matches. 45 falls into the first band because that band's upper limit is 46.
        If IsEqualNumber(Angulo, StringCero) Then
            Resultado = StringUno
        ElseIf IsMayor(Angulo, StringCero) And IsMayor("46", Angulo) Then
            ' At 30 degrees Multiply2 is about 9,428, its square about 88,889 and Suma 188,889, so
            ' the result is about 1,374. In general the value is sqrt(1 + 2 * (Angulo / 45) ^ 2).
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim Resultado2 As String
            ' Divisor is "10", which turns sqrt(100 + square) into sqrt(1 + square / 100).
            ' Reiterations + Ocho gives this division extra digits.
            Resultado2 = Divide(RaizSuma, Divisor, Reiterations + Ocho)
            If IsNegative(Resultado2) Then Resultado2 = Right(Resultado2, Len(Resultado2) - 1)
            Resultado = Resultado2
        ElseIf IsEqualNumber(Angulo, "90") Then
            ' 90 returns "0" straight away rather than through the final Return.
            Return StringCero
        ElseIf IsMayor(Angulo, "45") And IsMayor("90", Angulo) Then
            ' 60 gives sqrt(1 + 2 * (60 / 45) ^ 2) = sqrt(4,556), about 2,134.
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim Resultado2 As String
            Resultado2 = Divide(RaizSuma, Divisor, Reiterations + Ocho)
            If IsNegative(Resultado2) Then Resultado2 = Right(Resultado2, Len(Resultado2) - 1)
            Resultado = Resultado2
        ElseIf IsEqualNumber(Angulo, "135") Then
            'TanO*Raiz(2)
            Dim RaizTotal As String = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            ' Suma is never reassigned on this path, so the result is -sqrt(200) / 10, about
            ' -1,414.
            Dim Resultado2 As String = Divide(RaizTotal, Divisor, Reiterations)
            Resultado = StringGuion & Resultado2
        ElseIf IsMayor(Angulo, "90") And IsMayor("135", Angulo) Then
            'PI - Angulo -- Resultado del Sin
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            ' 100 maps to 45 - (100 - 135) = 80, which gives about -2,706 once the minus is added.
            Angulo = Restar(Angulo, "135") : Angulo = Restar("45", Angulo)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim Resultado2 As String
            Resultado2 = Divide(RaizSuma, Divisor, Reiterations + Ocho)
            If IsNegative(Resultado2) Then Resultado2 = Right(Resultado2, Len(Resultado2) - 1)
            Resultado = StringGuion & Resultado2
        ElseIf IsEqualNumber(Angulo, "180") Then
            Resultado = StringGuion & StringUno
        ElseIf IsMayor(Angulo, "135") And IsMayor("180", Angulo) Then
            'PI - Angulo -- Resultado del Sin
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            ' 150 maps to 30, so the result is the negative of the 30 value, about -1,374.
            Angulo = Restar("180", Angulo)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim Resultado2 As String
            Resultado2 = Divide(RaizSuma, Divisor, Reiterations + Ocho)
            If IsNegative(Resultado2) Then Resultado2 = Right(Resultado2, Len(Resultado2) - 1)
            Resultado = StringGuion & Resultado2
        ElseIf IsEqualNumber(Angulo, "315") Then
            'TanO*Raiz(2)
            Dim RaizTotal As String = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            ' 315 uses Suma "200" as 135 does but keeps the positive sign, giving about 1,414.
            Dim Resultado2 As String = Divide(RaizTotal, Divisor, Reiterations + Ocho)
            If IsNegative(Resultado2) Then Resultado2 = Right(Resultado2, Len(Resultado2) - 1)
            Resultado = Resultado2
        ElseIf IsEqualNumber(Angulo, "360") Then
            Resultado = StringUno
        ElseIf IsMayor(Angulo, "315") And IsMayor("360", Angulo) Then
            'PI - Angulo -- Resultado del Sin
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            ' 330 maps to 30 and returns about 1,374.
            Angulo = Restar("360", Angulo)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim Resultado2 As String
            Resultado2 = Divide(RaizSuma, Divisor, Reiterations + Ocho)
            If IsNegative(Resultado2) Then Resultado2 = Right(Resultado2, Len(Resultado2) - 1)
            Resultado = Resultado2
        ElseIf IsEqualNumber(Angulo, "270") Then
            ' 270 returns "0", as 90 does.
            Resultado = StringCero
        ElseIf IsMayor(Angulo, "270") And IsMayor("315", Angulo) Then
            'PI - Angulo -- Resultado del Sin
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            ' 300 maps to 45 - (300 - 315) = 60.
            Angulo = Restar(Angulo, "315") : Angulo = Restar("45", Angulo)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim Resultado2 As String
            Resultado2 = Divide(RaizSuma, Divisor, Reiterations + Ocho)
            If IsNegative(Resultado2) Then Resultado2 = Right(Resultado2, Len(Resultado2) - 1)
            Resultado = Resultado2
        ElseIf IsMayor(Angulo, "225") And IsMayor("270", Angulo) Then
            'PI - Angulo -- Resultado del Sin
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            ' 240 maps to 90 - (270 - 240) = 60, so the result is about -2,134.
            Angulo = Restar("270", Angulo) : Angulo = Restar("90", Angulo)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim Resultado2 As String
            Resultado2 = Divide(RaizSuma, Divisor, Reiterations + Ocho)
            If IsNegative(Resultado2) Then Resultado2 = Right(Resultado2, Len(Resultado2) - 1)
            Resultado = StringGuion & Resultado2
        ElseIf IsMayor(Angulo, "180") And IsMayor("226", Angulo) Then
            'PI - Angulo -- Resultado del Sin
            Dim FactorPorGrado As String = Divide(RaizSuma, "45", 32)
            ' 200 maps to 45 - (225 - 200) = 20. 225 is not above 225 in the band before, so it
            ' lands here and maps to 45.
            Angulo = Restar("225", Angulo) : Angulo = Restar("45", Angulo)
            Dim Multiply2 As String = Multiplicar(Angulo, FactorPorGrado)
            Cuadrado = ElevarPotencia(Multiply2, StringDos, CuatroOcho, Ocho)
            RaizCuadrado = RaizY(Cuadrado, StringDos, Reiterations, MaxLengthDecimals)
            Suma = Sumar(Ciento, Cuadrado)
            RaizSuma = RaizY(Suma, StringDos, Reiterations, MaxLengthDecimals)
            Dim Resultado2 As String
            Resultado2 = Divide(RaizSuma, Divisor, Reiterations + Ocho)
            If IsNegative(Resultado2) Then Resultado2 = Right(Resultado2, Len(Resultado2) - 1)
            Resultado = StringGuion & Resultado2
        End If
        ' An angle that matches no band, such as one above 360, returns the initial "0".
        Return Resultado
    End Function
    ''' <summary>
    ''' Computes a degree-based sine from t / sqrt(1 + t ^ 2), where t is the angle divided by a
    ''' band constant of 60, 45 or 30. Fixed values are used at 30, 45, 60, 90, 180, 270 and 360,
    ''' and angles from 90 to 360 are reflected into the first quadrant by a recursive call. Angles
    ''' whose magnitude is above 360 return "0".
    ''' </summary>
    Public Function Sin(ByVal Angulo As String, Optional Reiterations As Integer = 32, Optional MaxLengthDecimals As Integer = Cero) As String
        Dim Resultado As String = StringCero : On Error Resume Next
        If Not Reiterations > 32 Then Reiterations = 32
        ' MaxLengthDecimals defaults to Cero and is raised to 8 here, and Reiterations is at least
        ' 32.
        If Not MaxLengthDecimals > 8 Then MaxLengthDecimals = 8

        Dim AnguloNegative As Boolean = False
        ' The sign is removed and recorded. The sign table at the end applies it to the result.
        If IsNegativeAndNumber(Angulo) Then Angulo = Right(Angulo, Len(Angulo) - 1) : AnguloNegative = True
        If IsMayor(Angulo, "360") Then
            Resultado = StringCero
        Else
            ' 0 returns "0" before any band runs.
            If IsEqualNumber(Angulo, StringCero) Then Return Resultado
            Dim Num2 As String = StringUno
            Dim Num1 As String = StringUno
            Dim Num3 As String = StringCero
            Dim Num4 As String = StringUno
            Dim Cen2 As String = StringUno
            Dim Ciento As String = StringDos
            Dim Seno As String = StringCero
            Num3 = RaizY(Ciento, StringDos, Reiterations, MaxLengthDecimals)
            ' The blocks below are separate If statements on the shared Angulo, not ElseIf, so
            ' more than one could run. The reflection blocks replace Angulo with a value below 90,
            ' which no later block matches, so only one result is kept.
            If IsEqualNumber(Angulo, "30") Then
                Seno = "0,5"
            End If
            If IsMayor(Angulo, StringCero) And IsMayor("30", Angulo) Then
                ' From 0 to 30, t = Angulo / 60 and Seno = t / sqrt(1 + t ^ 2). For 20, t is about
                ' 0,3333, the root about 1,0541 and Seno about 0,3162.
                Dim FactorPorGrado As String = Divide(StringUno, "60", Reiterations)
                Num2 = Multiplicar(Angulo, FactorPorGrado)
                Num4 = ElevarPotencia(Num2, StringDos, Reiterations + Cuatro, MaxLengthDecimals)
                Ciento = Sumar(Num4, Cen2)
                Num3 = RaizY(Ciento, StringDos, Reiterations + Ocho, MaxLengthDecimals)
                Seno = Divide(Num2, Num3, Reiterations * Dos)
            End If
            ' For 45, no earlier block has run, so Num2 and Ciento still hold their starting "1"
            ' and "2", and Seno is 1 / sqrt(2), about 0,7071.
            If IsEqualNumber(Angulo, "45") Then
                Dim Angulo45Deg As String = RaizY(Ciento, StringDos, Reiterations + Cuatro, MaxLengthDecimals)
                Seno = Divide(Num2, Angulo45Deg, Reiterations + Ocho)
            End If
            If IsMayor(Angulo, "30") And IsMayor("45", Angulo) Then
                ' From 30 to 45, t = Angulo / 45. For 40, t is about 0,8889 and Seno about 0,6644.
                Dim FactorPorGrado As String = Divide(StringUno, "45", Reiterations)
                Num2 = Multiplicar(Angulo, FactorPorGrado)
                Num4 = ElevarPotencia(Num2, StringDos, Reiterations + Cuatro, MaxLengthDecimals)
                Ciento = Sumar(Num4, Cen2)
                Num3 = RaizY(Ciento, StringDos, Reiterations + Ocho, MaxLengthDecimals)
                Seno = Divide(Num2, Num3, Reiterations * Dos)
            End If
            If IsEqualNumber(Angulo, "60") Then
                ' 60 uses fixed values: Ciento becomes 9 + 36 = 45 and Seno = 6 / sqrt(45), about
                ' 0,8944. Cen2 changes here, but no later block reads it for 60.
                Num2 = StringTres : Num1 = StringSeis : Num4 = StringNueve : Cen2 = "36"
                Ciento = Sumar(Num4, Cen2) : Num3 = RaizY(Ciento, StringDos, Reiterations + Cuatro, MaxLengthDecimals)
                Seno = Divide(Num1, Num3, Reiterations + Ocho)
            End If
            If IsMayor(Angulo, "45") And IsMayor("60", Angulo) Then
                ' From 45 to 60, t = Angulo / 30. For 50, t is about 1,6667, the root about 1,9437
                ' and Seno about 0,8575.
                Dim FactorPorGrado As String = Divide(StringUno, "30", Reiterations)
                Num2 = Multiplicar(Angulo, FactorPorGrado)
                Num4 = ElevarPotencia(Num2, StringDos, Reiterations + Cuatro, MaxLengthDecimals)
                Ciento = Sumar(Num4, Cen2)
                Num3 = RaizY(Ciento, StringDos, Reiterations + Ocho, MaxLengthDecimals)
                Seno = Divide(Num2, Num3, Reiterations * Dos)
            End If
            If IsEqualNumber(Angulo, "90") Then
                'PI/2 Del Angulo
                Seno = StringUno
            End If
            If IsMayor(Angulo, "60") And IsMayor("90", Angulo) Then
                ' From 60 to 90 the divisor is also 30. For 75, t is 2,5, the root about 2,6926
                ' and Seno about 0,9285.
                Dim FactorPorGrado As String = Divide(StringUno, "30", Reiterations)
                Num2 = Multiplicar(Angulo, FactorPorGrado)
                Num4 = ElevarPotencia(Num2, StringDos, Reiterations + Cuatro, MaxLengthDecimals)
                Ciento = Sumar(Num4, Cen2)
                Num3 = RaizY(Ciento, StringDos, Reiterations + Ocho, MaxLengthDecimals)
                Seno = Divide(Num2, Num3, Reiterations * Dos)
            End If
            If IsEqualNumber(Angulo, "180") Then
                Seno = StringCero
            End If
            If IsMayor(Angulo, "90") And IsMayor("180", Angulo) Then
                'PI - Angulo -- Resultado del Sin
                Angulo = Restar(Angulo, "180")
                ' Reflects 90 to 180 onto 0 to 90 through |Angulo - 180|, so 150 becomes 30 and
                ' the recursive call returns 0,5.
                If IsNegative(Angulo) Then Angulo = Right(Angulo, Len(Angulo) - 1)
                Seno = Sin(Angulo, Reiterations, MaxLengthDecimals)
            End If
            If IsEqualNumber(Angulo, "270") Then
                Seno = StringGuion & StringUno
            End If
            If IsMayor(Angulo, "180") And IsMayor("270", Angulo) Then
                ' From 180 to 270 the angle becomes 90 - |Angulo - 270|. For 200 this is 90 - 70 =
                ' 20, and the sine of 20 comes back with a minus.
                Angulo = Restar(Angulo, "270")
                If IsNegative(Angulo) Then Angulo = Right(Angulo, Len(Angulo) - 1)
                Angulo = Restar("90", Angulo)
                Seno = StringGuion & Sin(Angulo, Reiterations, MaxLengthDecimals)
            End If
            If IsEqualNumber(Angulo, "360") Then
                Seno = StringCero
            End If
            If IsMayor(Angulo, "270") And IsMayor("360", Angulo) Then
                ' From 270 to 360, |Angulo - 360| is used, so 300 gives 60 and the result is the
                ' sine of 60 with a minus.
                Angulo = Restar(Angulo, "360")
                If IsNegative(Angulo) Then Angulo = Right(Angulo, Len(Angulo) - 1)
                Seno = StringGuion & Sin(Angulo, Reiterations, MaxLengthDecimals)
            End If
            ' In this sign table a negative input flips the sign of Seno, and when both are
            ' negative the minus is stripped. For -200, Seno for 200 is about -0,3162 and the
            ' final value is positive.
            If AnguloNegative = False And IsNegativeAndNumber(Seno) = False Then
                Resultado = StringsFormatNumber(Seno)
            ElseIf AnguloNegative = True And IsNegativeAndNumber(Seno) = False Then
                Resultado = StringsFormatNumber(StringGuion & Seno)
            ElseIf AnguloNegative = False And IsNegativeAndNumber(Seno) = True Then
                Resultado = StringsFormatNumber(Seno)
            ElseIf AnguloNegative = True And IsNegativeAndNumber(Seno) = True Then
                Resultado = StringsFormatNumber(Right(Seno, Len(Seno) - 1))
            Else
                Resultado = StringsFormatNumber(Seno)
            End If
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Computes the cosine as Sin(Angulo + 90), wrapping once past 360. Inputs whose magnitude is
    ''' above 360 return "0", and zero returns "1".
    ''' </summary>
    Public Function Cos(ByVal Angulo As String, Optional Reiterations As Integer = 32, Optional MaxLengthDecimals As Integer = Cero) As String
        Dim Resultado As String = StringCero : On Error Resume Next
        If Not Reiterations > 32 Then Reiterations = 32
        If Not MaxLengthDecimals > 8 Then MaxLengthDecimals = 8

        Dim AnguloNegative As Boolean = False
        If IsNegativeAndNumber(Angulo) Then Angulo = Right(Angulo, Len(Angulo) - 1)
        If IsMayor(Angulo, "360") Then
            Resultado = StringCero
        Else
            Dim Cosseno As String = StringCero
            If IsEqualCero(Angulo) Then
                Resultado = StringUno
                Return Resultado
            Else
                'Cos(x) = Sin(pi/2-x)  --- Cos(x) = Sin(90-x) 
                Angulo = Sumar(Angulo, "90")
                ' Inputs are at most 360 at this point, so one subtraction is enough: 300 becomes
                ' 390, then 30, and Sin returns 0,5.
                If IsMayor(Angulo, "360") Then
                    Angulo = Restar(Angulo, "360")
                End If
                Cosseno = Sin(Angulo, Reiterations, MaxLengthDecimals)
            End If
            ' Cosine is even, so the input sign is dropped and only the sign of Cosseno counts.
            If AnguloNegative = False And IsNegativeAndNumber(Cosseno) = False Then
                Resultado = StringsFormatNumber(Cosseno)
            ElseIf AnguloNegative = True And IsNegativeAndNumber(Cosseno) = False Then
                Resultado = StringsFormatNumber(StringGuion & Cosseno)
            ElseIf AnguloNegative = False And IsNegativeAndNumber(Cosseno) = True Then
                Resultado = StringsFormatNumber(Cosseno)
            ElseIf AnguloNegative = True And IsNegativeAndNumber(Cosseno) = True Then
                Resultado = StringsFormatNumber(Right(Cosseno, Len(Cosseno) - 1))
            Else
                Resultado = StringsFormatNumber(Cosseno)
            End If
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Builds a degree-based tangent for magnitudes up to 60 from piecewise formulas. It is linear
    ''' in the angle below 45 except at 30, uses fixed values at 30, 45 and 60, and follows a
    ''' square-root curve between 45 and 60. Magnitudes above 60 and zero return "0", and a negative
    ''' angle gives a negative result.
    ''' </summary>
    Public Function Tan(ByVal Angulo As String, Optional Reiterations As Integer = Ocho, Optional MaxLengthDecimals As Integer = Cero) As String
        'Esta función solo puede aceptar hasta el ángulo de 60 grados
        Dim Resultado As String = StringCero
        ' Reiterations defaults to Ocho but is raised to 32 here, and MaxLengthDecimals is raised
        ' from Cero to 8.
        If Not Reiterations > 32 Then Reiterations = 32
        If Not MaxLengthDecimals > 8 Then MaxLengthDecimals = 8
        Dim AnguloNegative As Boolean = False
        If IsNegativeAndNumber(Angulo) Then Angulo = Right(Angulo, Len(Angulo) - 1) : AnguloNegative = True
        If IsMayor(Angulo, "60") Then
            Resultado = StringCero
        ElseIf IsEqualNumber(Angulo, StringCero) Then
            Resultado = StringCero
        Else
            On Error Resume Next
            Dim Num1 As String = StringUno
            Dim Num2 As String = StringUno
            Dim Num3 As String = StringCero
            Dim Num4 As String = StringUno
            Dim Cen2 As String = StringUno
            Dim Ciento As String = StringDos
            Dim Seno As String = StringCero
            Num3 = RaizY(Ciento, StringDos, Reiterations, MaxLengthDecimals)
            If IsEqualNumber(Angulo, "30") Then
                'Tambien es \frac{\sqrt{3}}{3}
                Num3 = Divide(StringUno, StringTres, Reiterations)
                Seno = RaizY(Num3, StringDos, Reiterations, MaxLengthDecimals)
            End If
            If IsMayor(Angulo, StringCero) And IsMayor("30", Angulo) Then
                ' Below 30 the result is linear: Angulo / 60 divided by Num1, which is "1". 20
                ' gives about 0,3333.
                Dim FactorPorGrado As String = Divide(StringUno, "60", Reiterations)
                Num2 = Multiplicar(Angulo, FactorPorGrado)
                Seno = Divide(Num2, Num1, Reiterations * Dos)
            End If
            If IsEqualNumber(Angulo, "45") Then
                Seno = StringUno
            End If
            If IsMayor(Angulo, "30") And IsMayor("45", Angulo) Then
                ' Between 30 and 45 the result is Angulo / 45, which reaches 1 at 45. 40 gives
                ' about 0,8889.
                Dim FactorPorGrado As String = Divide(StringUno, "45", Reiterations)
                Num2 = Multiplicar(Angulo, FactorPorGrado)
                Seno = Divide(Num2, Num1, Reiterations * Dos)
            End If
            If IsEqualNumber(Angulo, "60") Then
                ' 60 returns sqrt(3), about 1,732, which is also the value the 45-to-60 formula
                ' reaches at 60.
                Seno = RaizY(StringTres, StringDos, Reiterations, MaxLengthDecimals)
            End If
            If IsMayor(Angulo, "45") And IsMayor("60", Angulo) Then
                '1 + (15 - (60 - Angulo)) x 2 / 15
                Dim Angulo45Deg As String = Divide(StringDos, "15", Reiterations)
                Dim ResultSum As String = Restar("15", Restar("60", Angulo))
                Dim ResultMul As String = Multiplicar(ResultSum, Angulo45Deg)
                Num2 = Sumar(StringUno, ResultMul)
                Seno = RaizY(Num2, StringDos, Reiterations, MaxLengthDecimals)
            End If
            ' Uses the same sign table as Sin: a negative angle flips the sign of Seno.
            If AnguloNegative = False And IsNegativeAndNumber(Seno) = False Then
                Resultado = StringsFormatNumber(Seno)
            ElseIf AnguloNegative = True And IsNegativeAndNumber(Seno) = False Then
                Resultado = StringsFormatNumber(StringGuion & Seno)
            ElseIf AnguloNegative = False And IsNegativeAndNumber(Seno) = True Then
                Resultado = StringsFormatNumber(Seno)
            ElseIf AnguloNegative = True And IsNegativeAndNumber(Seno) = True Then
                Resultado = StringsFormatNumber(Right(Seno, Len(Seno) - 1))
            Else
                Resultado = StringsFormatNumber(Seno)
            End If
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Zero, text that is not a number, and a zero base return "0". Minus signs are removed from
    ''' the argument and the base before PellenoCalculator.Logaritm, and the result gets a minus when
    ''' exactly one of them had one.
    ''' </summary>
    Public Function Logaritm(ByVal NumLog As String, Optional ByVal BaseNum As LogaritmNumBase = LogaritmNumBase.NumBase10, Optional ByVal ReIterations As Integer = 32, Optional ByVal NumBaseNumber2 As String = StringDos) As String
        Dim Resultado As String = StringCero : On Error Resume Next
        ' The zero test runs on the raw argument before validation, so a zero argument returns "0"
        ' at once.
        If PellenoCalculator.IsEqualCero(NumLog) Then Return Resultado
        If ReIterations < 32 Then ReIterations = 32
        'Numeros Enteros y Decimales 3/60.5
        Dim NumLogStr As String = NumLog : Dim BaseNumStr As LogaritmNumBase = BaseNum : Dim NumBase As String = NumBaseNumber2
        Dim StatusNumLogNegative As Boolean = False : Dim StatusNumBaseNegative As Boolean = False
        If Not PellenoCalculator.IsNegativeAndNumber(NumLogStr) Then
            If Not PellenoCalculator.IsNumber(NumLogStr) Then Return Resultado
        Else
            StatusNumLogNegative = True
            NumLogStr = Right(NumLog, Len(NumLog) - 1)
        End If
        ' The magnitude must be above 0 once the minus is removed.
        If Not PellenoCalculator.IsMayor(NumLogStr, StringCero) Then Return Resultado
        If Not PellenoCalculator.IsNegativeAndNumber(NumBase) Then
            If Not PellenoCalculator.IsNumber(NumBase) Then Return Resultado
        Else
            StatusNumBaseNegative = True
            NumBase = Right(NumBaseNumber2, Len(NumBaseNumber2) - 1)
        End If
        If Not IsMayor(NumBase, StringCero) Then Return Resultado
        ' Only the normalised magnitude, the enum value, ReIterations and the unsigned base string
        ' are passed down. The signs are applied afterwards.
        Dim ResultadoStr As String = PellenoCalculator.Logaritm(PellenoStrings.StringsFormatCeros(NumLogStr), BaseNumStr, ReIterations, NumBase)
        If IsReal(ResultadoStr) Then
            ' Long results are cut, not rounded, to ReIterations - 2 decimals. With 32 iterations,
            ' a result with 30 or more decimals keeps exactly 30.
            If Not GetNumberDecimals(ResultadoStr) < ReIterations - Dos Then ResultadoStr = FormatNumberDecimalsLenght(ResultadoStr, ReIterations - 2)
        End If
        If StatusNumLogNegative = True And StatusNumBaseNegative = True Then
            Resultado = ResultadoStr
        ElseIf StatusNumLogNegative = False And StatusNumBaseNegative = True Then
            Resultado = StringGuion & ResultadoStr
        ElseIf StatusNumLogNegative = True And StatusNumBaseNegative = False Then
            Resultado = StringGuion & ResultadoStr
        Else
            Resultado = ResultadoStr
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Integers go to PellenoCalculator.Factorial on the magnitude, with the minus put back afterwards.
    ''' For a number with decimals, the result starts from the factorial of the integer part and
    ''' adds a share of the gap to the factorial of the next integer, scaled by the fractional
    ''' digits.
    ''' </summary>
    Public Function Factorial(ByVal Num1 As String, Optional Reiterations As Integer = 32) As String
        Dim Resultado As String = StringCero : On Error Resume Next
        ' Fewer than 32 iterations are raised to 32 before they are used in the divisions below.
        If Reiterations < 32 Then Reiterations = 32
        If Not PellenoCalculator.IsNegativeAndNumber(Num1) Then
            If Not PellenoCalculator.IsNumber(Num1) Then Return Resultado
        End If
        ' The input is normalised before the sign test, so the sign is read from the formatted
        ' text.
        Dim NumStr As String = PellenoStrings.StringsFormatCeros(Num1)
        Dim NumNegative As Boolean = False
        If PellenoCalculator.IsNegative(NumStr) Then
            NumNegative = True : NumStr = Right(NumStr, Len(NumStr) - 1)
        End If
        If Not IsReal(NumStr) Then
            If NumNegative = False Then
                Resultado = PellenoCalculator.Factorial(NumStr)
            Else
                Resultado = StringGuion & PellenoCalculator.Factorial(NumStr)
            End If
        Else 'Formula para la Factorial de Numero decimales
            ' For 3,5, StringNumber is "5" and IntegerNumber is "3", and the factorials of 3 and 4
            ' bound the result.
            Dim StringNumber As String = PellenoStrings.StringsRight(NumStr)
            Dim IntegerNumber As String = GetIntegerPartNumber(NumStr)
            Dim InferiorNumber As String = PellenoCalculator.Factorial(IntegerNumber)
            Dim SuperiorNumber As String = PellenoCalculator.Factorial(Sumar(StringUno, IntegerNumber))
            Dim ResultSum As String = Restar(SuperiorNumber, InferiorNumber)
            ' StringNumber2 is first "1" extended by StringsToCerosToRight to one position more
            ' than the fraction has digits, and it divides the gap between the two factorials.
            Dim StringNumber2 = PellenoStrings.StringsToCerosToRight(StringUno, Len(StringNumber) + 1)
            Dim ResultDiv = Divide(ResultSum, StringNumber2, Reiterations)
            ' StringNumber2 is then rebuilt, from the length of the integer part of ResultDiv when
            ' ResultDiv has decimals and from 1 otherwise. It divides the fractional digits before
            ' they multiply ResultDiv.
            If PellenoCalculator.IsIrracional(ResultDiv) Then
                StringNumber2 = PellenoStrings.StringsToCerosToRight(StringUno, Len(PellenoStrings.StringsLeft(ResultDiv)))
            Else
                StringNumber2 = PellenoStrings.StringsToCerosToRight(StringUno, Uno)
            End If
            Dim ResultMul As String = Multiplicar(ResultDiv, Divide(StringNumber, StringNumber2, Reiterations))
            ' The scaled share of the gap is added to the lower factorial, and the minus is put
            ' back when the input had one.
            Dim ResultSumFinally As String = Sumar(ResultMul, InferiorNumber)
            If NumNegative = False Then
                Resultado = ResultSumFinally
            Else
                Resultado = StringGuion & ResultSumFinally
            End If
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Approximates PI with the series 3 + 4 / (2*3*4) - 4 / (4*5*6) + 4 / (6*7*8) - ..., two terms
    ''' per pass, in string arithmetic with ReIterations iterations per division. Precision is
    ''' clamped to 2..40 and multiplied by 500, so the loop runs from 1 000 to 20 000 passes.
    ''' </summary>
    Public Function GetPIValue(Optional ByVal Precision As Integer = Dos, Optional ReIterations As Integer = 24) As String
        On Error Resume Next
        ' i is Static, so it keeps its value between calls, but the For loop resets it to 1 each
        ' time. The factors start at 2, 3 and 4 for the added term and at 4, 5 and 6 for the
        ' subtracted one.
        Static i As Integer = Cero : Dim n, a, b, c, d, R As Integer : n = Dos : a = Tres : b = Cuatro : c = Cuatro : d = Cinco : R = Seis : Dim Resultado As String = StringTres : Dim Resultado2 As String = StringCero
        If Precision < Dos Then
            Precision = Dos
        End If
        If Precision > 40 Then
            Precision = 40
        End If
        Precision = Precision * 500
        For i = Uno To Precision
            ' DoEvents lets the Windows Forms message loop handle pending events on each pass of
            ' this long loop. The products are built by Multiplicar on CStr values, so only the
            ' factors themselves are Integers.
            Windows.Forms.Application.DoEvents() : Resultado2 = Nothing : Resultado2 = Divide(StringCuatro, Multiplicar(CStr(n), (Multiplicar(CStr(a), CStr(b)))), ReIterations)
            Resultado = PellenoCalculator.Suma(Resultado, Resultado2) : Resultado2 = Nothing : Resultado2 = Divide(StringCuatro, Multiplicar(CStr(c), (Multiplicar(CStr(d), CStr(R)))), ReIterations)
            ' Each pass moves every factor up by 4. After the first pass n, a and b are 6, 7 and 8
            ' and c, d and R are 8, 9 and 10, and after 20 000 passes R reaches 80 006.
            Resultado = PellenoCalculator.Resta(Resultado, Resultado2) : n = R : a = n + Uno : b = a + Uno : c = b : d = c + Uno : R = d + Uno
        Next
        Return Resultado
    End Function
    ''' <summary>
    ''' Cuts off the fraction and keeps the sign, so "-12,75" gives "-12": this truncates toward
    ''' zero rather than taking a floor. Integers and text that is not a number come back unchanged.
    ''' </summary>
    Public Function GetIntegerPartNumber(ByVal Num1 As String) As String
        Dim Resultado As String = Num1
        Dim NumStr As String = Num1 : Dim NumNegative As Boolean = False
        If PellenoCalculator.IsNegative(NumStr) Then
            NumNegative = True : NumStr = Right(Num1, Len(Num1) - 1)
        End If
        If Not PellenoCalculator.IsNumber(NumStr) Then Return Resultado
        If PellenoCalculator.IsIrracional(NumStr) Then
            If NumNegative Then
                Resultado = StringGuion & PellenoStrings.StringsLeft(NumStr)
            Else
                Resultado = PellenoStrings.StringsLeft(NumStr)
            End If
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Counts the digits after the comma of the magnitude, so "-3,1416" gives 4. Integers give 0,
    ''' and text that is not a number also gives 0 through Exit Function with the Integer default.
    ''' </summary>
    Public Function GetNumberDecimals(ByVal Num1 As String) As Integer
        Dim Resultado As Integer = 0 : Dim NumStr As String = Num1 : If PellenoCalculator.IsNegative(NumStr) Then NumStr = Right(Num1, Len(Num1) - 1)
        If Not PellenoCalculator.IsNumber(NumStr) Then Exit Function
        If PellenoCalculator.IsIrracional(NumStr) Then Resultado = Len(PellenoStrings.StringsRight(NumStr))
        Return Resultado
    End Function
    ''' <summary>
    ''' Cuts the fraction to NumberDecimalsView digits with Left, so "2,71828" and 3 give "2,718"
    ''' with no rounding. A count of 0 or less becomes 1. A fraction already shorter than the count,
    ''' an integer and a non-number all come back unchanged.
    ''' </summary>
    Public Function FormatNumberDecimalsLenght(ByVal Num1 As String, ByVal NumberDecimalsView As Integer) As String
        Dim Resultado As String = Num1 : Dim NumStr As String = Num1 : Dim NumNegative As Boolean = False
        If PellenoCalculator.IsNegative(NumStr) Then
            NumNegative = True : NumStr = Right(Num1, Len(Num1) - 1)
        End If
        If Not PellenoCalculator.IsNumber(NumStr) Then Return Resultado
        If PellenoCalculator.IsIrracional(NumStr) Then
            If Not NumberDecimalsView > 0 Then NumberDecimalsView = 1
            If Not Len(PellenoStrings.StringsRight(NumStr)) >= NumberDecimalsView Then Return Resultado
            If NumNegative = False Then
                Resultado = PellenoStrings.StringsLeft(NumStr) & StringComa & Left(PellenoStrings.StringsRight(NumStr), NumberDecimalsView)
            Else
                Resultado = StringGuion & PellenoStrings.StringsLeft(NumStr) & StringComa & Left(PellenoStrings.StringsRight(NumStr), NumberDecimalsView)
            End If
        End If
        Return Resultado
    End Function
    Public Function DeletePeriodicNumber(ByVal Num1 As String) As String
        ' An error inside PellenoCalculator.DeletePeriodicNumber leaves Resultado at Nothing, and
        ' Nothing is returned.
        Dim Resultado = Nothing : On Error Resume Next : Resultado = PellenoCalculator.DeletePeriodicNumber(Num1)
        Return Resultado
    End Function
    ''' <summary>
    ''' True when the magnitude has decimals as PellenoCalculator.IsIrracional reports; text that is not
    ''' a number gives False.
    ''' </summary>
    Public Function IsReal(ByVal Num1 As String) As Boolean
        Dim Resultado As Boolean = False
        If Not IsNegativeAndNumber(Num1) Then
            If Not IsNumber(Num1) Then Exit Function
            Resultado = IsIrracional(Num1)
        Else
            Resultado = IsIrracional(Right(Num1, Len(Num1) - 1))
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Returns False for zero, for integers and for fractions of 4 digits or fewer. Longer
    ''' fractions are tested against candidate periods taken from the end of the number, longest
    ''' first, and the first match ends the search.
    ''' </summary>
    Public Function IsPeriodic(ByVal Num1 As String) As Boolean
        Dim Resultado As Boolean = False
        If IsEqualCero(Num1) Then Return Resultado
        If Not IsReal(Num1) Then Return Resultado
        On Error Resume Next : Dim Periodico As Boolean = False
        If Not Len(PellenoStrings.StringsRight(Num1)) <= 4 Then
            ' Candidate lengths run from half the fraction length down to 2, so "0,123123", with 6
            ' digits, tries 3 and then 2. ActDec is at most half the fraction, so Right(Num1,
            ' ActDec) always lies inside the fraction.
            Dim DiviDecimal As Integer = Len(PellenoStrings.StringsRight(Num1)) \ Dos : For ActDec As Integer = DiviDecimal To 2 Step -1
                Periodico = PellenoCalculator.IsPeriodicDecimals(PellenoStrings.StringsRight(Num1), PellenoStrings.StringsRight(Right(Num1, ActDec)))
                If Periodico Then Exit For
            Next
        End If
        Resultado = Periodico
        Return Resultado
    End Function
    ''' <summary>
    ''' Performs signed division. The operands are normalised and validated, DivisionReal divides
    ''' the magnitudes, and a minus is added when exactly one operand is negative. Text that is not
    ''' a number returns Nothing through Exit Function, and ReIterations defaults to 16.
    ''' </summary>
    Public Function Divide(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal ReIterations As Integer = Diez + Seis) As String
        On Error Resume Next
        Dim N1 As String = PellenoStrings.StringsFormatCeros(Num1) : Dim N2 As String = PellenoStrings.StringsFormatCeros(Num2)
        'Analisamos el Numero Para ver si es un parametro incorrecto
        If Not PellenoCalculator.IsNegativeAndNumber(N1) Then
            If Not PellenoCalculator.IsNumber(N1) Then Exit Function
        End If
        If Not PellenoCalculator.IsNegativeAndNumber(N2) Then
            If Not PellenoCalculator.IsNumber(N2) Then Exit Function
        End If
        Dim Resultado As String = Nothing
        'Caso Especial de Division 5 / 5
        If PellenoCalculator.IsEqualNumber(N1, N2) Then
            ' When PellenoCalculator.IsEqualNumber matches, the quotient is 1 with the sign taken from
            ' the operand signs, and no division runs.
            If PellenoCalculator.IsNegative(N1) And PellenoCalculator.IsNegative(N2) Then Return StringUno
            If Not PellenoCalculator.IsNegative(N1) And Not PellenoCalculator.IsNegative(N2) Then Return StringUno
            If PellenoCalculator.IsNegative(N1) And Not PellenoCalculator.IsNegative(N2) Then Return StringGuion & StringUno
            If Not PellenoCalculator.IsNegative(N1) And PellenoCalculator.IsNegative(N2) Then Return StringGuion & StringUno
        End If
        'Eliminamos el Menos de Num1 de existir y Num2 Tambien 
        If PellenoCalculator.IsNegative(N1) And PellenoCalculator.IsNegative(N2) Then Resultado = PellenoStrings.StringsFormatCeros(DivisionReal(Right(N1, Len(N1) - 1), Right(N2, Len(N2) - 1), ReIterations))
        ' Exactly one of these four conditions holds, so Resultado is set once. Each case passes
        ' only magnitudes to DivisionReal.
        If Not PellenoCalculator.IsNegative(N1) And PellenoCalculator.IsNegative(N2) Then Resultado = StringGuion & PellenoStrings.StringsFormatCeros(DivisionReal(N1, Right(N2, Len(N2) - 1), ReIterations))
        If PellenoCalculator.IsNegative(N1) And Not PellenoCalculator.IsNegative(N2) Then Resultado = StringGuion & PellenoStrings.StringsFormatCeros(DivisionReal(Right(N1, Len(N1) - 1), N2, ReIterations))
        If Not PellenoCalculator.IsNegative(N1) And Not PellenoCalculator.IsNegative(N2) Then Resultado = PellenoStrings.StringsFormatCeros(DivisionReal(N1, N2, ReIterations))
        Return Resultado
    End Function
    ''' <summary>
    ''' Divides two unsigned values through Dividir and undoes the scale that Dividir applied. Zero
    ''' on either side returns Nothing, equal values return "1", and fewer than 16 iterations become
    ''' 16.
    ''' </summary>
    Public Function DivisionReal(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal Reiterations As Integer = Diez + Seis) As String
        Dim Resultado As String = Nothing : On Error Resume Next
        If Not PellenoCalculator.IsNumber(Num1) Or PellenoCalculator.IsEqualCero(Num1) Then Exit Function
        If Not PellenoCalculator.IsNumber(Num2) Or PellenoCalculator.IsEqualCero(Num2) Then Exit Function
        If PellenoCalculator.IsEqualNumber(Num1, Num2) Then Return StringUno
        Dim ResultadoCero As String = Nothing : Dim ResultadoCoeficiente As String = Nothing : If Reiterations <= 16 Then Reiterations = 16
        ' The branch depends on whether the integer part of the dividend has more than three
        ' digits beyond that of the divisor.
        Dim DecimalQuantityDes As Integer = Len(PellenoStrings.StringsLeft(Num1)) - Len(PellenoStrings.StringsLeft(Num2))
        If DecimalQuantityDes > Tres Then
            'Division Internar y Externa
            'Para Aumentar la Precision
            ResultadoCero = Dividir(Num1, Num2, Reiterations)
            ' Dividir returns a quotient, then "E", then the exponent Punt - 1. PrecExt reads that
            ' exponent back and adds 1, so it equals Punt, the length Dividir used for the factor
            ' it multiplied into the divisor.
            Dim PrecExt As Integer = CType(PellenoStrings.StringsElevationRight(PellenoStrings.StringsRight(ResultadoCero)), Integer) + Uno
            ' The coefficient is ResultadoCero with the exponent digits and one more character,
            ' the "E", cut from the end.
            ResultadoCoeficiente = Left(ResultadoCero, Len(ResultadoCero) - (Len(PellenoStrings.StringsElevationRight(PellenoStrings.StringsRight(ResultadoCero))) + Uno))
            ' Multiplying by StringsToCerosToRight("1", PrecExt), built the same way as Dividir
            ' built its factor, turns Num1 / (Num2 * factor) back into Num1 / Num2.
            ResultadoCero = PellenoCalculator.Multiplica(PellenoStrings.StringsToCerosToRight(StringUno, PrecExt), ResultadoCoeficiente)
        Else
            'Division Externa Defectuosa
            'Para Disminuir la Precision
            ResultadoCero = Dividir(Num1, Num2, Reiterations)
            Dim PrecExt As Integer = CType(PellenoStrings.StringsElevationRight(PellenoStrings.StringsRight(ResultadoCero)), Integer) + Uno
            ResultadoCoeficiente = Left(ResultadoCero, Len(ResultadoCero) - (Len(PellenoStrings.StringsElevationRight(PellenoStrings.StringsRight(ResultadoCero))) + Uno))
            ResultadoCero = PellenoCalculator.Multiplica(PellenoStrings.StringsToCerosToRight(StringUno, PrecExt), ResultadoCoeficiente)
        End If
        Resultado = PellenoStrings.StringsFormatCeros(ResultadoCero)
        Return Resultado
    End Function
    ''' <summary>
    ''' Returns the remainder of a signed division: the magnitude of Num1 minus the magnitude of
    ''' Num2 times the integer part of their quotient, negative exactly when the signs differ. Zero,
    ''' text that is not a number and equal operands return "0".
    ''' </summary>
    Public Function MODDivision(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal Reiterations As Integer = 128) As String
        Dim Resultado As String = StringCero
        On Error Resume Next
        ' The nested single-line Ifs return "0" for zero or for text that is not a number, while
        ' negative numbers pass both tests.
        If Not IsNegativeAndNumber(Num1) Or PellenoCalculator.IsEqualCero(Num1) Then If Not IsNumber(Num1) Or PellenoCalculator.IsEqualCero(Num1) Then Return Resultado
        If Not IsNegativeAndNumber(Num2) Or PellenoCalculator.IsEqualCero(Num2) Then If Not IsNumber(Num2) Or PellenoCalculator.IsEqualCero(Num2) Then Return Resultado
        If PellenoCalculator.IsEqualNumber(Num1, Num2) Then Return StringCero
        Dim MODTotal As String = Nothing
        ' Fewer than 16 iterations become 16, and the quotients below are computed with that many.
        Dim MODMin As String = Nothing : If Reiterations <= 16 Then Reiterations = 16
        If IsNegative(Num1) And IsNegative(Num2) Then
            If IsMayor(Right(Num1, Len(Num1) - 1), Right(Num2, Len(Num2) - 1)) Then
                MODMin = Divide(Right(Num1, Len(Num1) - 1), Right(Num2, Len(Num2) - 1), Reiterations)
                ' Not IsMayor("1", MODMin) means the quotient is at least 1. A smaller quotient
                ' means the dividend is already the remainder, so the signed Num1 is kept as it
                ' is.
                If Not IsMayor(StringUno, MODMin) Then
                    MODTotal = Multiplicar(Right(Num2, Len(Num2) - 1), PellenoStrings.StringsLeft(MODMin))
                    MODTotal = Restar(Right(Num1, Len(Num1) - 1), MODTotal)
                Else
                    MODTotal = Num1
                End If
            Else
                MODMin = Divide(Right(Num1, Len(Num1) - 1), Right(Num2, Len(Num2) - 1), Reiterations)
                If Not IsMayor(StringUno, MODMin) Then
                    MODTotal = Multiplicar(Right(Num2, Len(Num2) - 1), PellenoStrings.StringsLeft(MODMin))
                    MODTotal = Restar(Right(Num1, Len(Num1) - 1), MODTotal)
                Else
                    MODTotal = Num1
                End If
            End If
        ElseIf Not IsNegative(Num1) And IsNegative(Num2) Then
            If IsMayor(Num1, Right(Num2, Len(Num2) - 1)) Then
                MODMin = Divide(Num1, Right(Num2, Len(Num2) - 1), Reiterations)
                If Not IsMayor(StringUno, MODMin) Then
                    MODTotal = Multiplicar(Right(Num2, Len(Num2) - 1), PellenoStrings.StringsLeft(MODMin))
                    MODTotal = Restar(Num1, MODTotal)
                Else
                    MODTotal = Num1
                End If
            Else
                MODMin = Divide(Num1, Right(Num2, Len(Num2) - 1), Reiterations)
                If Not IsMayor(StringUno, MODMin) Then
                    MODTotal = Multiplicar(Right(Num2, Len(Num2) - 1), PellenoStrings.StringsLeft(MODMin))
                    MODTotal = Restar(Num1, MODTotal)
                Else
                    MODTotal = Num1
                End If
            End If
        ElseIf IsNegative(Num1) And Not IsNegative(Num2) Then
            If IsMayor(Right(Num1, Len(Num1) - 1), Num2) Then
                MODMin = Divide(Right(Num1, Len(Num1) - 1), Num2, Reiterations)
                If Not IsMayor(StringUno, MODMin) Then
                    MODTotal = Multiplicar(Num2, PellenoStrings.StringsLeft(MODMin))
                    MODTotal = Restar(Right(Num1, Len(Num1) - 1), MODTotal)
                Else
                    MODTotal = Num1
                End If
            Else
                MODMin = Divide(Right(Num1, Len(Num1) - 1), Num2, Reiterations)
                If Not IsMayor(StringUno, MODMin) Then
                    MODTotal = Multiplicar(Num2, PellenoStrings.StringsLeft(MODMin))
                    MODTotal = Restar(Right(Num1, Len(Num1) - 1), MODTotal)
                Else
                    MODTotal = Num1
                End If
            End If
        ElseIf Not IsNegative(Num1) And Not IsNegative(Num2) Then
            If IsMayor(Num1, Num2) Then
                ' With a quotient of 1 or more, its integer part from StringsLeft scales the
                ' divisor: 17 and 5 give 3,4, so the remainder is 17 - 5 * 3 = 2.
                MODMin = Divide(Num1, Num2, Reiterations)
                If Not IsMayor(StringUno, MODMin) Then
                    MODTotal = Multiplicar(Num2, PellenoStrings.StringsLeft(MODMin))
                    MODTotal = Restar(Num1, MODTotal)
                Else
                    MODTotal = Num1
                End If
            Else
                MODMin = Divide(Num1, Num2, Reiterations)
                If Not IsMayor(StringUno, MODMin) Then
                    MODTotal = Multiplicar(Num2, PellenoStrings.StringsLeft(MODMin))
                    MODTotal = Restar(Num1, MODTotal)
                Else
                    MODTotal = Num1
                End If
            End If
        End If
        'Eliminamos el Menos de Num1 de existir y Num2 Tambien 
        If IsNegative(Num1) And IsNegative(Num2) Then
            ' In this sign table, -17 and 5, or 17 and -5, give "-2", and -17 and -5 give "2".
            ' When MODTotal is the signed Num1, -3 and 5 keep "-3", 3 and -5 become "-3", and -3
            ' and -5 become "3".
            If IsNegative(MODTotal) Then Resultado = PellenoStrings.StringsFormatCeros(Right(MODTotal, Len(MODTotal) - 1)) Else Resultado = PellenoStrings.StringsFormatCeros(MODTotal)
        ElseIf Not IsNegative(Num1) And IsNegative(Num2) Then
            If IsNegative(MODTotal) Then Resultado = PellenoStrings.StringsFormatCeros(MODTotal) Else Resultado = PellenoStrings.StringsFormatCeros(StringGuion & MODTotal)
        ElseIf IsNegative(Num1) And Not IsNegative(Num2) Then
            If IsNegative(MODTotal) Then Resultado = PellenoStrings.StringsFormatCeros(MODTotal) Else Resultado = PellenoStrings.StringsFormatCeros(StringGuion & MODTotal)
        ElseIf Not IsNegative(Num1) And Not IsNegative(Num2) Then
            If IsNegative(MODTotal) Then Resultado = PellenoStrings.StringsFormatCeros(Right(MODTotal, Len(MODTotal) - 1)) Else Resultado = PellenoStrings.StringsFormatCeros(MODTotal)
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Applies the rule of three, Num2 * Num3 / Num1, so 4, 10 and 6 give 60 / 4 = 15. Fewer than 8
    ''' iterations become 8.
    ''' </summary>
    Public Function Porunidaje(ByVal Num1 As String, ByVal Num2 As String, ByVal Num3 As String, Optional ByVal ReIterations As Integer = 8) As String
        On Error Resume Next
        Dim Resultado As String = Nothing : Dim Resultado2 As String = Nothing
        If ReIterations < 8 Then ReIterations = 8
        Resultado = Divide(Multiplicar(Num2, Num3), Num1, ReIterations)
        Return PellenoStrings.StringsFormatCeros(Resultado)
    End Function
    ''' <summary>
    ''' Gives Num2 as a percentage of Num1, computed as Num2 * 100 / Num1, so 200 and 50 give 25.
    ''' </summary>
    Public Function Porcentaje(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal ReIterations As Integer = 8) As String
        On Error Resume Next
        Dim Resultado As String = Nothing : Dim Resultado2 As String = Nothing
        If ReIterations < 8 Then ReIterations = 8
        Resultado = Divide(Multiplicar(Num2, StringCien), Num1, ReIterations)
        Return PellenoStrings.StringsFormatCeros(Resultado)
    End Function
    ''' <summary>
    ''' Works like Porcentaje but with 1000 instead of 100, so 200 and 50 give 250.
    ''' </summary>
    Public Function Milentaje(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal ReIterations As Integer = 8) As String
        On Error Resume Next
        Dim Resultado As String = Nothing : Dim Resultado2 As String = Nothing
        If ReIterations < 8 Then ReIterations = 8
        Resultado = Divide(Multiplicar(Num2, StringMil), Num1, ReIterations)
        Return PellenoStrings.StringsFormatCeros(Resultado)
    End Function
    ''' <summary>
    ''' Raises the reciprocal of Num1 to Num2, so 4 and 2 give 0,25 and then 0,0625. The reciprocal
    ''' is divided with Reiterations - 16 iterations, which DivisionReal lifts to at least 16, and
    ''' it is cut to Reiterations - 8 decimals before the power is taken.
    ''' </summary>
    Public Function ElevarPotenciaReverso(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal Reiterations As Integer = 32, Optional ByVal LenDecimals As Integer = 16) As String
        Dim Resultado As String = StringCero : On Error Resume Next
        Dim Ensegunda As String = Divide(StringUno, Num1, Reiterations - 16)
        Ensegunda = FormatNumberDecimalsLenght(Ensegunda, Reiterations - Ocho)
        Resultado = ElevarPotencia(Ensegunda, Num2, Reiterations, LenDecimals)
        Return Resultado
    End Function
    ''' <summary>
    ''' Signs are removed from both operands, so PellenoCalculator.ElevarAPotencia sees magnitudes only.
    ''' A negative base keeps its minus unless the exponent is an even integer, and a negative exponent
    ''' gives the reciprocal. A zero exponent returns "1"; a zero base or text that is not a number
    ''' returns "0".
    ''' </summary>
    Public Function ElevarPotencia(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal Reiterations As Integer = 128, Optional ByVal LenDecimals As Integer = 16) As String
        Dim Resultado As String = StringCero : On Error Resume Next
        ' Both operands are normalised first, so the sign and zero tests below see formatted text.
        Num1 = PellenoStrings.StringsFormatCeros(Num1) : Num2 = PellenoStrings.StringsFormatCeros(Num2)
        Dim NumNegative As Boolean = False : Dim NumIsNegative As Boolean = False
        If Not PellenoCalculator.IsNegativeAndNumber(Num1) Then
            If Not PellenoCalculator.IsNumber(Num1) Then Return Resultado
        Else
            Num1 = Right(Num1, Len(Num1) - 1) : NumNegative = True
        End If
        If Not PellenoCalculator.IsMayor(Num1, StringCero) Then Return Resultado
        If Not PellenoCalculator.IsNegativeAndNumber(Num2) Then
            If Not PellenoCalculator.IsNumber(Num2) Then Return Resultado
        Else
            Num2 = Right(Num2, Len(Num2) - 1) : NumIsNegative = True
        End If
        ' An even integer exponent cancels a negative base, so (-2) ^ 2 is positive while (-2) ^ 3
        ' keeps the minus. An exponent with decimals never clears the minus.
        If NumNegative And PellenoCalculator.IsParNumber(Num2) And Not PellenoCalculator.IsIrracional(Num2) Then NumNegative = False
        If Not PellenoCalculator.IsMayor(Num2, StringCero) Then
            Resultado = StringUno
        Else
            ' A base of magnitude 1 and, below, an exponent of 1 return without calling
            ' PellenoCalculator.ElevarAPotencia; the sign rule still applies to them.
            If NumNegative = True And NumIsNegative = False Then
                If IsEqualNumber(Num1, StringUno) Then Resultado = StringGuion & Num1 : Return Resultado
            ElseIf NumNegative = False And NumIsNegative = True Then
                If IsEqualNumber(Num1, StringUno) Then Resultado = Num1 : Return Resultado
            ElseIf NumNegative = True And NumIsNegative = True Then
                If IsEqualNumber(Num1, StringUno) Then Resultado = StringGuion & Num1 : Return Resultado
            ElseIf NumNegative = False And NumIsNegative = False Then
                If IsEqualNumber(Num1, StringUno) Then Resultado = Num1 : Return Resultado
            End If
            If NumNegative = True And NumIsNegative = False Then
                If IsEqualNumber(Num2, StringUno) Then Resultado = StringGuion & Num1 : Return Resultado
            ElseIf NumNegative = False And NumIsNegative = True Then
                If IsEqualNumber(Num2, StringUno) Then Resultado = Divide(StringUno, Num1, Reiterations) : Return Resultado
            ElseIf NumNegative = True And NumIsNegative = True Then
                If IsEqualNumber(Num2, StringUno) Then Resultado = StringGuion & Divide(StringUno, Num1, Reiterations) : Return Resultado
            ElseIf NumNegative = False And NumIsNegative = False Then
                If IsEqualNumber(Num2, StringUno) Then Resultado = Num1 : Return Resultado
            End If
            ' Sign table: with base "-2" and exponent "-3", the minus stays because 3 is odd and
            ' the value is 1 over 2 ^ 3. That gives -0,125 when ElevarAPotencia returns 8.
            If NumNegative = True And NumIsNegative = True Then
                Resultado = PellenoStrings.StringsFormatCeros(StringGuion & Divide(StringUno, PellenoCalculator.ElevarAPotencia(Num1, Num2, Reiterations, LenDecimals), Reiterations))
            ElseIf NumNegative = True And NumIsNegative = False Then
                Resultado = PellenoStrings.StringsFormatCeros(StringGuion & PellenoCalculator.ElevarAPotencia(Num1, Num2, Reiterations, LenDecimals))
            ElseIf NumNegative = False And NumIsNegative = True Then
                Resultado = PellenoStrings.StringsFormatCeros(Divide(StringUno, PellenoCalculator.ElevarAPotencia(Num1, Num2, Reiterations, LenDecimals), Reiterations))
            Else
                Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.ElevarAPotencia(Num1, Num2, Reiterations, LenDecimals))
            End If
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Takes a root whose index is Num2. The sign of the index is set aside, an index above 24
    ''' returns "0", and an index of 0 returns Num1 unchanged through the assignment below. The
    ''' radicand goes to RaizCuadrada with its sign, the result is negative exactly when one of
    ''' radicand and index was negative, and a negative index only changes that sign.
    ''' </summary>
    Public Function RaizY(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal Reiterations As Integer = 128, Optional ByVal NumberDecimals As Integer = Tres) As String
        Dim Resultado As String = StringCero
        ' Fewer than 32 iterations become 32, and a negative decimal count becomes 0.
        If Reiterations < 32 Then Reiterations = 32
        If NumberDecimals < 0 Then NumberDecimals = Cero
        Dim NumNegative As Boolean = False
        On Error Resume Next
        If IsNegativeAndNumber(Num2) Then
            NumNegative = True
            Num2 = Right(Num2, Len(Num2) - 1)
        End If
        If IsMayor(Num2, "24") Then Return Resultado
        Resultado = Num1
        If IsMayor(Num2, StringCero) Then
            ' "-8" with "3" keeps the minus that RaizCuadrada adds, "8" with "-3" gets a minus
            ' added, and "-8" with "-3" loses it.
            If IsNegative(Num1) And NumNegative = True Then
                Dim Result As String = RaizCuadrada(Num1, Num2, Reiterations, NumberDecimals)
                If IsNegative(Result) Then
                    Return Right(Result, Len(Result) - 1)
                Else
                    Return Result
                End If
            ElseIf Not IsNegative(Num1) And NumNegative = False Then
                Dim Result As String = RaizCuadrada(Num1, Num2, Reiterations, NumberDecimals)
                If IsNegative(Result) Then
                    Return Right(Result, Len(Result) - 1)
                Else
                    Return Result
                End If
            ElseIf Not IsNegative(Num1) And NumNegative = True Then
                Dim Result As String = RaizCuadrada(Num1, Num2, Reiterations, NumberDecimals)
                If IsNegative(Result) Then
                    Return Result
                Else
                    Return StringGuion & Result
                End If
            ElseIf IsNegative(Num1) And NumNegative = False Then
                Dim Result As String = RaizCuadrada(Num1, Num2, Reiterations, NumberDecimals)
                If IsNegative(Result) Then Resultado = Result Else Resultado = StringGuion & Result
            End If
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Takes the root of the magnitude, and a negative radicand gets its minus back on the result.
    ''' A NumberDecimals of 0 keeps every digit PellenoCalculator.RaizCuadrada returns; any other value
    ''' cuts to that count. A zero radicand returns "0".
    ''' </summary>
    Public Function RaizCuadrada(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal ReIterations As Integer = 128, Optional NumberDecimals As Integer = Tres) As String
        Dim Resultado As String = StringCero
        If ReIterations < 32 Then ReIterations = 32
        If NumberDecimals < 0 Then NumberDecimals = Cero
        On Error Resume Next
        Dim N1 As Boolean = False
        If Not PellenoCalculator.IsNegativeAndNumber(Num1) Then
            If Not PellenoCalculator.IsNumber(Num1) Then Return Resultado
        Else
            Num1 = Right(Num1, Len(Num1) - 1) : N1 = True
        End If
        If Not PellenoCalculator.IsNegativeAndNumber(Num2) Then
            If Not PellenoCalculator.IsNumber(Num2) Then Return Resultado
        Else
            ' The sign of the index is discarded, and only the sign of the radicand is carried to
            ' the result.
            Num2 = Right(Num2, Len(Num2) - 1)
        End If
        If IsEqualCero(Num1) Then Return StringCero
        Dim Resultado2 As String = Nothing : Dim Num3 As String = Num1
        ' NumberDecimals is also passed down, and the result is cut again below when
        ' NumberDecimals is not 0.
        Resultado2 = PellenoCalculator.RaizCuadrada(Num1, Num2, ReIterations, NumberDecimals)
        If NumberDecimals = Cero Then
            If N1 = True Then Resultado = StringGuion & PellenoStrings.StringsFormatCeros(Resultado2) Else Resultado = PellenoStrings.StringsFormatCeros(Resultado2)
        Else
            If N1 = True Then Resultado = StringGuion & FormatNumberDecimalsLenght(PellenoStrings.StringsFormatCeros(Resultado2), NumberDecimals) Else Resultado = FormatNumberDecimalsLenght(PellenoStrings.StringsFormatCeros(Resultado2), NumberDecimals)
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Follows the RaizY scheme through PellenoCalculator.FuncionYRoot, with the index limited to 10.
    ''' That limit is checked on Num2 as passed, sign included. ReIterations is raised to 32 and
    ''' NumberDecimals to 8, so the default of 16 never applies.
    ''' </summary>
    Public Function yRootFunction(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal ReIterations As Integer = Diez + Seis, Optional NumberDecimals As Integer = Ocho) As String
        Dim Resultado As String = StringCero
        If ReIterations < 32 Then ReIterations = 32
        If NumberDecimals < 8 Then NumberDecimals = 8
        ' Unlike RaizY, both operands are stripped here, so FuncionYRoot receives only magnitudes
        ' and the flags decide the sign afterwards.
        Dim N1 As Boolean = False : Dim N2 As Boolean = False : Dim Numero1 As String = Num1 : Dim Numero2 As String = Num2 : On Error Resume Next
        If IsNegativeAndNumber(Num1) Then
            N1 = True
            Numero1 = Right(Num1, Len(Num1) - 1)
        End If
        If IsNegativeAndNumber(Num2) Then
            N2 = True
            Numero2 = Right(Num2, Len(Num2) - 1)
        End If
        If IsMayor(Num2, StringDiez) Then Return Resultado
        ' An index of 0 leaves the result as Num1, sign included.
        Resultado = Num1
        If IsMayor(Numero2, StringCero) Then
            ' Uses the same sign table as RaizY: the result is negative exactly when one of
            ' radicand and index was negative.
            If IsNegative(Num1) And N2 = True Then
                Dim Result As String = PellenoCalculator.FuncionYRoot(Numero1, Numero2, ReIterations, NumberDecimals)
                If IsNegative(Result) Then
                    Return Right(Result, Len(Result) - 1)
                Else
                    Return Result
                End If
            ElseIf Not IsNegative(Num1) And N2 = False Then
                Dim Result As String = PellenoCalculator.FuncionYRoot(Numero1, Numero2, ReIterations, NumberDecimals)
                If IsNegative(Result) Then
                    Return Right(Result, Len(Result) - 1)
                Else
                    Return Result
                End If
            ElseIf Not IsNegative(Num1) And N2 = True Then
                Dim Result As String = PellenoCalculator.FuncionYRoot(Numero1, Numero2, ReIterations, NumberDecimals)
                If IsNegative(Result) Then
                    Return Result
                Else
                    Return StringGuion & Result
                End If
            ElseIf IsNegative(Num1) And N2 = False Then
                Dim Result As String = PellenoCalculator.FuncionYRoot(Numero1, Numero2, ReIterations, NumberDecimals)
                If IsNegative(Result) Then Resultado = Result Else Resultado = StringGuion & Result
            End If
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Takes the square root through PellenoCalculator.Raiz for non-negative input. Any minus
    ''' returns "0" before validation, so "-4" gives "0".
    ''' </summary>
    Public Function Raiz(ByVal Num1 As String, Optional ByVal ReIterations As Integer = 16, Optional ByVal NumberDecimals As Integer = Ocho) As String
        Dim Resultado As String = StringCero : On Error Resume Next
        If PellenoCalculator.IsNegative(Num1) Then Return Resultado
        If Not PellenoCalculator.IsNumber(Num1) Then Return Resultado
        Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Raiz(Num1, ReIterations, NumberDecimals))
        Return Resultado
    End Function
    ''' <summary>
    ''' Converts hexadecimal text to binary and then to a decimal string through CBinaryToString.
    ''' Input that PellenoCalculator.IsHexadecimal rejects returns Nothing.
    ''' </summary>
    Public Function ConvertHexadecimalToInteger(ByVal Num1 As String, Optional ByVal NumReiterations As Integer = 128) As String
        Dim Resultado = Nothing : On Error Resume Next
        If Not PellenoCalculator.IsHexadecimal(Num1) Then Exit Function
        Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.CBinaryToString(PellenoCalculator.ConvertHexadecimalToBinary(Num1), NumReiterations))
        Return Resultado
    End Function
    ''' <summary>
    ''' Follows the same path for octal text, and input that PellenoCalculator.IsOctal rejects
    ''' returns Nothing.
    ''' </summary>
    Public Function ConvertOctalToInteger(ByVal Num1 As String, Optional ByVal NumReiterations As Integer = 128) As String
        Dim Resultado = Nothing : On Error Resume Next
        If Not PellenoCalculator.IsOctal(Num1) Then Exit Function
        Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.CBinaryToString(PellenoCalculator.ConvertOctalToBinary(Num1), NumReiterations))
        Return Resultado
    End Function
    ''' <summary>
    ''' Accepts integers only. Zero, numbers with decimals and text that is not a number all return
    ''' "0", so "0" is also the answer for refused input.
    ''' </summary>
    Public Function ConvertIntegerToHexadecimal(ByVal Num1 As String, Optional ByVal NumReiterations As Integer = 128) As String
        Dim Resultado As String = StringCero
        On Error Resume Next
        If Not PellenoCalculator.IsNumber(Num1) Or Not PellenoCalculator.IsEntero(Num1) Or PellenoCalculator.IsEqualCero(Num1) Then Return Resultado
        Resultado = PellenoCalculator.ConvertIntegerToHexadecimal(Num1, NumReiterations)
        Return Resultado
    End Function
    ''' <summary>
    ''' Uses the same integer-only guard as ConvertIntegerToHexadecimal, returning "0" for any
    ''' refused input.
    ''' </summary>
    Public Function ConvertIntegerToOctal(ByVal Num1 As String, Optional ByVal NumReiterations As Integer = 128) As String
        Dim Resultado As String = StringCero : On Error Resume Next
        If Not PellenoCalculator.IsNumber(Num1) Or Not PellenoCalculator.IsEntero(Num1) Or PellenoCalculator.IsEqualCero(Num1) Then Return Resultado
        Resultado = PellenoCalculator.ConvertIntegerToOctal(Num1, NumReiterations)
        Return Resultado
    End Function
    ''' <summary>
    ''' Uses the same guard again, with PellenoCalculator.ConvertBinaryInteger producing the binary
    ''' digits.
    ''' </summary>
    Public Function ConvertIntegerToBinary(ByVal Num1 As String, Optional ByVal NumReiterations As Integer = 128) As String
        Dim Resultado As String = StringCero : On Error Resume Next
        If Not PellenoCalculator.IsNumber(Num1) Or Not PellenoCalculator.IsEntero(Num1) Or PellenoCalculator.IsEqualCero(Num1) Then Return Resultado
        Resultado = PellenoCalculator.ConvertBinaryInteger(Num1, NumReiterations)
        Return Resultado
    End Function
    'Funcion que Permite la Suma de 2 numeros de cualquier tipo 'Ok
    Public Function Sumar(ByVal Num1 As String, ByVal Num2 As String) As String
        On Error Resume Next
        ' Text that is not a number leaves through Exit Function with Nothing. The minus stays in
        ' place here, and each sign case below removes it where needed.
        Dim N1 As String = Num1 : Dim N2 As String = Num2
        'Analisamos el Numero Para ver si es un parametro incorrecto
        If Not PellenoCalculator.IsNegativeAndNumber(N1) Then
            If Not PellenoCalculator.IsNumber(N1) Then Exit Function
        End If
        If Not PellenoCalculator.IsNegativeAndNumber(N2) Then
            If Not PellenoCalculator.IsNumber(N2) Then Exit Function
        End If
        Dim Resultado As String = Nothing
        'Sumas Puras de Numeros Enteros -+ 5 + -55 = -55 + 5 
        If PellenoCalculator.IsNegative(N1) And PellenoCalculator.IsNegative(N2) Then
            'Num2 es mayor
            If PellenoCalculator.IsMayor(Right(N1, Len(N1) - 1), Right(N2, Len(N2) - 1)) Then
                ' When both are negative, the magnitudes are added and the sign is flipped, so -5
                ' + -3 gives "8" and then "-8".
                Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Suma(Right(N1, Len(N1) - 1), Right(N2, Len(N2) - 1)))
                If Not PellenoCalculator.IsNegative(Resultado) Then Resultado = StringGuion & Resultado Else Resultado = Right(Resultado, Len(Resultado) - 1)
            Else
                Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Suma(Right(N1, Len(N1) - 1), Right(N2, Len(N2) - 1)))
                If Not PellenoCalculator.IsNegative(Resultado) Then Resultado = StringGuion & Resultado Else Resultado = Right(Resultado, Len(Resultado) - 1)
            End If
        End If
        'Restas +- 5 + -3 = 5 - 3 
        If Not PellenoCalculator.IsNegative(N1) And PellenoCalculator.IsNegative(N2) Then
            If PellenoCalculator.IsMayor(N1, Right(N2, Len(N2) - 1)) Then
                Dim NumNegative As String = Right(N2, Len(N2) - 1)
                ' The sign of a mixed-sign sum comes from PellenoCalculator.Resta, which has to mark a
                ' negative difference with a leading minus.
                Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Resta(N1, NumNegative))
            Else
                Dim NumNegative As String = Right(N2, Len(N2) - 1)
                Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Resta(N1, NumNegative))
            End If
        End If
        'Restas -+ -5 + 3 = -3 + 3 
        If PellenoCalculator.IsNegative(N1) And Not PellenoCalculator.IsNegative(N2) Then
            ' Negative plus positive is worked as |N1| - N2 with the sign flipped. -5 + 3 gives
            ' "2" and then "-2", while -3 + 5 gives a negative difference that loses its minus and
            ' ends as "2".
            If PellenoCalculator.IsMayor(Right(N1, Len(N1) - 1), N2) Then
                Dim NumNegative As String = Right(N1, Len(N1) - 1)
                Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Resta(NumNegative, N2))
                If Not PellenoCalculator.IsNegative(Resultado) Then Resultado = StringGuion & Resultado Else Resultado = Right(Resultado, Len(Resultado) - 1)
            Else
                Dim NumNegative As String = Right(N1, Len(N1) - 1)
                Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Resta(NumNegative, N2))
                If Not PellenoCalculator.IsNegative(Resultado) Then Resultado = StringGuion & Resultado Else Resultado = Right(Resultado, Len(Resultado) - 1)
            End If
        End If
        If Not PellenoCalculator.IsNegative(N1) And Not PellenoCalculator.IsNegative(N2) Then
            Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Suma(N1, N2))
        End If
        Return PellenoStrings.StringsFormatCeros(Resultado)
    End Function
    'Funcion que Permite la Resta de 2 numeros de cualquier tipo 'Ok
    Public Function Restar(ByVal Num1 As String, ByVal Num2 As String) As String
        ' Uses the same validation as Sumar. Only two non-negative operands reduce to a single
        ' PellenoCalculator.Resta; the other sign combinations are rewritten on magnitudes.
        On Error Resume Next
        Dim N1 As String = Num1 : Dim N2 As String = Num2
        'Analisamos el Numero Para ver si es un parametro incorrecto
        If Not PellenoCalculator.IsNegativeAndNumber(N1) Then
            If Not PellenoCalculator.IsNumber(N1) Then Exit Function
        End If
        If Not PellenoCalculator.IsNegativeAndNumber(N2) Then
            If Not PellenoCalculator.IsNumber(N2) Then Exit Function
        End If
        Dim Resultado As String = Nothing
        'Resta +- -5 - 3 <> -3 - 3 
        If PellenoCalculator.IsNegative(N1) And PellenoCalculator.IsNegative(N2) Then
            ' When both are negative, -5 - -3 is worked as -(5 - 3) = "-2". -3 - -5 gives a
            ' negative difference whose minus is stripped, so it ends as "2".
            If PellenoCalculator.IsMayor(N1, N2) Then
                Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Resta(Right(N1, Len(N1) - 1), Right(N2, Len(N2) - 1)))
                If Not PellenoCalculator.IsNegative(Resultado) Then Resultado = StringGuion & Resultado Else Resultado = Right(Resultado, Len(Resultado) - 1)
            Else
                Dim NumNegative As String = Right(N1, Len(N1) - 1)
                Dim NumNegative2 As String = Right(N2, Len(N2) - 1)
                Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Resta(NumNegative, NumNegative2))
                If Not PellenoCalculator.IsNegative(Resultado) Then Resultado = StringGuion & Resultado Else Resultado = Right(Resultado, Len(Resultado) - 1)
            End If
        End If
        'Sumas +- -5 - -3 = -5 + 3
        If Not PellenoCalculator.IsNegative(N1) And PellenoCalculator.IsNegative(N2) Then
            ' Positive minus negative adds the magnitudes, so 5 - -3 is Suma("5", "3") = "8". The
            ' sign lines only act if Suma returns a minus.
            If PellenoCalculator.IsMayor(N1, Right(N2, Len(N2) - 1)) Then
                Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Suma(N1, Right(N2, Len(N2) - 1)))
                If PellenoCalculator.IsNegative(Resultado) Then Resultado = StringGuion & Resultado
            Else
                Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Suma(N1, Right(N2, Len(N2) - 1)))
                If PellenoCalculator.IsNegative(Resultado) Then Resultado = Right(Resultado, Len(Resultado) - 1)
            End If
        End If
        'Restas +- 5 - -3 <> 5 + 3
        If PellenoCalculator.IsNegative(N1) And Not PellenoCalculator.IsNegative(N2) Then
            ' Negative minus positive adds the magnitudes and flips the sign, so -5 - 3 gives "8"
            ' and then "-8".
            If PellenoCalculator.IsMayor(Right(N1, Len(N1) - 1), N2) Then
                Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Suma(Right(N1, Len(N1) - 1), N2))
                If Not PellenoCalculator.IsNegative(Resultado) Then Resultado = StringGuion & Resultado Else Resultado = Right(Resultado, Len(Resultado) - 1)
            Else
                Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Suma(Right(N1, Len(N1) - 1), N2))
                If Not PellenoCalculator.IsNegative(Resultado) Then Resultado = StringGuion & Resultado Else Resultado = Right(Resultado, Len(Resultado) - 1)
            End If
        End If
        If Not PellenoCalculator.IsNegative(N1) And Not PellenoCalculator.IsNegative(N2) Then
            Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Resta(N1, N2))
        End If
        Return PellenoStrings.StringsFormatCeros(Resultado)
    End Function
    'Funcion que Permite la Multiplicacion de 2 numeros de cualquier tipo y a su misma vez tambien eleva 'Ok
    Public Function MultiplyRepeats(ByVal Num1 As String, ByVal Num2 As String, ByVal Num3 As String)
        'Operador Por Cantidad de Veces Indicada
        On Error Resume Next
        ' Multiplies the magnitude of Num1 by the magnitude of Num2 as many times as the integer
        ' part of |Num3|, so 2, 3 and 4 give 2 * 3 ^ 4 = 162. The result is negative exactly when
        ' one of Num1 and Num2 was negative, whatever the count, and text that is not a number
        ' returns "0".
        Dim Resultado As String = Nothing : Dim NumNegative As Boolean = False : Dim NumIsNegative As Boolean = False
        If Not IsNegativeAndNumber(Num1) Then
            If Not IsNumber(Num1) Then Resultado = StringCero : Return Resultado
        Else
            NumNegative = True : Num1 = Right(Num1, Len(Num1) - 1)
        End If
        If Not IsNegativeAndNumber(Num2) Then
            If Not IsNumber(Num2) Then Resultado = StringCero : Return Resultado
        Else
            NumIsNegative = True : Num2 = Right(Num2, Len(Num2) - 1)
        End If
        Dim Num3IsIrracional As String = Nothing
        If Not IsNegativeAndNumber(Num3) Then
            If Not IsNumber(Num3) Then Resultado = StringCero : Return Resultado
            Num3IsIrracional = GetIntegerPartNumber(Num3)
        Else
            Num3IsIrracional = GetIntegerPartNumber(Right(Num3, Len(Num3) - 1))
        End If
        ' A zero count returns the magnitude of Num1, because its minus has already been removed.
        If IsEqualNumber(Num3, StringCero) Then Return Num1
        ' CInt turns the integer part into the loop bound. Each repetition costs one Multiplicar,
        ' so the work grows linearly with Num3.
        For IterMul As Integer = 1 To CInt(Num3IsIrracional)
            Num1 = Multiplicar(Num1, Num2)
        Next
        If NumNegative = True And NumIsNegative = True Then Return Num1
        If NumNegative = False And NumIsNegative = False Then Return Num1
        If NumNegative = True And NumIsNegative = False Then Return StringGuion & Num1
        If NumNegative = False And NumIsNegative = True Then Resultado = StringGuion & Num1
        Return Resultado
    End Function
    'Funcion que Permite la Multiplicacion de 2 numeros de cualquier tipo 'Ok
    Public Function Multiplicar(ByVal Num1 As String, ByVal Num2 As String) As String
        On Error Resume Next
        ' Text that is not a number returns Nothing, and a zero on either side returns "0" before
        ' any sign handling.
        Dim N1 As String = Num1
        Dim N2 As String = Num2
        'Analisamos el Numero Para ver si es un parametro incorrecto
        If Not PellenoCalculator.IsNegativeAndNumber(N1) Then
            If Not PellenoCalculator.IsNumber(N1) Then Exit Function
        End If
        If Not PellenoCalculator.IsNegativeAndNumber(N2) Then
            If Not PellenoCalculator.IsNumber(N2) Then Exit Function
        End If
        If PellenoCalculator.IsEqualCero(Num1) Then
            Return StringCero
        ElseIf PellenoCalculator.IsEqualCero(Num2) Then
            Return StringCero
        End If
        Dim Resultado As String = Nothing
        'Multiplicar -+ -5 * -3 <> 5 * 3 
        If PellenoCalculator.IsNegative(N1) And PellenoCalculator.IsNegative(N2) Then
            Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Multiplica(Right(N1, Len(N1) - 1), Right(N2, Len(N2) - 1)))
        End If
        'Multiplicar +- 5 * -3 <> - ( 5 * 3 )
        If Not PellenoCalculator.IsNegative(N1) And PellenoCalculator.IsNegative(N2) Then
            ' Exactly one of the four sign cases runs. Mixed signs multiply the magnitudes and add
            ' a minus, so 5 * -3 gives "-15".
            Resultado = StringGuion & PellenoStrings.StringsFormatCeros(PellenoCalculator.Multiplica(N1, Right(N2, Len(N2) - 1)))
        End If
        'Multiplicar -+ -5 * 3  <> - ( 5 * 3 )
        If PellenoCalculator.IsNegative(N1) And Not PellenoCalculator.IsNegative(N2) Then
            Resultado = StringGuion & PellenoStrings.StringsFormatCeros(PellenoCalculator.Multiplica(Right(N1, Len(N1) - 1), N2))
        End If
        'Multiplicar + 5 * + 3 <> 5 * 3
        If Not PellenoCalculator.IsNegative(N1) And Not PellenoCalculator.IsNegative(N2) Then
            Resultado = PellenoStrings.StringsFormatCeros(PellenoCalculator.Multiplica(N1, N2))
        End If
        Return PellenoStrings.StringsFormatCeros(Resultado)
    End Function
    'Funcion que Permite la Multiplicacion de 2 numeros de cualquier tipo y al arrastre de un tercero 'Ok
    Public Function MultiplicarAsimetrico(ByVal Num1 As String, ByVal Num2 As String, ByVal Num3 As String) As String
        'Multiplica la parte Entera de un Numero e irracional y al resultado se suma la parte racional
        On Error Resume Next
        ' Adds Num3 to the truncated Num1 times Num2, so "2,7", "3" and "0,5" give 2 * 3 + 0,5 =
        ' 6,5. Any argument that is not a number returns Nothing.
        If Not IsNegativeAndNumber(Num1) Then
            If Not IsNumber(Num1) Then Return Nothing
        End If
        If Not IsNegativeAndNumber(Num2) Then
            If Not IsNumber(Num2) Then Return Nothing
        End If
        If Not IsNegativeAndNumber(Num3) Then
            If Not IsNumber(Num3) Then Return Nothing
        End If
        'F1 = A(Parte Entera) * B + C( parte Racional )
        Return Sumar(Multiplicar(GetIntegerPartNumber(Num1), Num2), Num3)
    End Function
    'Funcion que Permite la Division de 2 numeros de cualquier tipo 'Ok
    Public Function Dividir(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal ReIterations As Integer = 2) As String
        ' Works on unsigned values only: PellenoCalculator.IsNumber must accept both operands, so
        ' Divide removes minus signs before calling down here. A zero dividend, a zero divisor or
        ' a zero iteration count returns Nothing. The result is a quotient followed by "E" and an
        ' exponent, which DivisionReal strips off and undoes.
        On Error Resume Next
        If Not PellenoCalculator.IsNumber(Num1) Or PellenoCalculator.IsEqualCero(Num1) Then Exit Function
        If Not PellenoCalculator.IsNumber(Num2) Or PellenoCalculator.IsEqualCero(Num2) Then Exit Function
        If Not PellenoCalculator.IsNumber(ReIterations) Or PellenoCalculator.IsEqualCero(ReIterations) Then Exit Function
        Dim AjustPtoDecInicial As Integer = 0 : Dim Punt As Integer = 0 : Dim AjustDec As String = Nothing : Dim LenEntera1 As Integer = 0 : Dim LenEntera2 As Integer = 0
        Dim DiviNumPar1 As String = Num1 : Dim DiviNumPar2 As String = Num2 : Dim Enteramul1 As String = Nothing : Dim Decimalesmul1 As String = Nothing : Dim Enteramul2 As String = Nothing : Dim Decimalesmul2 As String = Nothing : Dim AuxStr As Boolean = False
        ' Aligns the decimals: both fraction strings are brought to the length of the longer one
        ' with StringsToCerosToRight and joined to their integer digits, so the comma is removed
        ' from both at the same scale.
        If PellenoCalculator.IsIrracional(DiviNumPar1) And PellenoCalculator.IsIrracional(DiviNumPar2) Then
            Enteramul1 = PellenoStrings.StringsLeft(DiviNumPar1) : Decimalesmul1 = PellenoStrings.StringsRight(DiviNumPar1)
            Enteramul2 = PellenoStrings.StringsLeft(DiviNumPar2) : Decimalesmul2 = PellenoStrings.StringsRight(DiviNumPar2)
            If Not Len(Decimalesmul1) < Len(Decimalesmul2) Then
                Decimalesmul2 = PellenoStrings.StringsToCerosToRight(Decimalesmul2, Len(Decimalesmul1)) : Decimalesmul1 = PellenoStrings.StringsToCerosToRight(Decimalesmul1, Len(Decimalesmul1))
            ElseIf Len(Decimalesmul1) < Len(Decimalesmul2) Then
                Decimalesmul1 = PellenoStrings.StringsToCerosToRight(Decimalesmul1, Len(Decimalesmul2)) : Decimalesmul2 = PellenoStrings.StringsToCerosToRight(Decimalesmul2, Len(Decimalesmul2))
            End If
            DiviNumPar2 = Enteramul2 & Decimalesmul2 : DiviNumPar1 = Enteramul1 & Decimalesmul1
        Else
            If PellenoCalculator.IsIrracional(DiviNumPar1) And Not PellenoCalculator.IsIrracional(DiviNumPar2) Then
                Enteramul1 = PellenoStrings.StringsLeft(DiviNumPar1) : Decimalesmul1 = PellenoStrings.StringsRight(DiviNumPar1)
                Enteramul2 = PellenoStrings.StringsLeft(DiviNumPar2) : Decimalesmul2 = StringCero
                If Not Len(Decimalesmul1) < Len(Decimalesmul2) Then
                    Decimalesmul2 = PellenoStrings.StringsToCerosToRight(Decimalesmul2, Len(Decimalesmul1)) : Decimalesmul1 = PellenoStrings.StringsToCerosToRight(Decimalesmul1, Len(Decimalesmul1))
                Else
                    Decimalesmul1 = PellenoStrings.StringsToCerosToRight(Decimalesmul1, Len(Decimalesmul2)) : Decimalesmul2 = PellenoStrings.StringsToCerosToRight(Decimalesmul2, Len(Decimalesmul2))
                End If
                DiviNumPar2 = Enteramul2 & Decimalesmul2 : DiviNumPar1 = Enteramul1 & Decimalesmul1
            ElseIf Not PellenoCalculator.IsIrracional(DiviNumPar1) And PellenoCalculator.IsIrracional(DiviNumPar2) Then
                Enteramul1 = PellenoStrings.StringsLeft(DiviNumPar1) : Decimalesmul1 = StringCero
                Enteramul2 = PellenoStrings.StringsLeft(DiviNumPar2) : Decimalesmul2 = PellenoStrings.StringsRight(DiviNumPar2)
                If Not Len(Decimalesmul1) < Len(Decimalesmul2) Then
                    Decimalesmul2 = PellenoStrings.StringsToCerosToRight(Decimalesmul2, Len(Decimalesmul1)) : Decimalesmul1 = PellenoStrings.StringsToCerosToRight(Decimalesmul1, Len(Decimalesmul1))
                ElseIf Len(Decimalesmul1) < Len(Decimalesmul2) Then
                    Decimalesmul1 = PellenoStrings.StringsToCerosToRight(Decimalesmul1, Len(Decimalesmul2)) : Decimalesmul2 = PellenoStrings.StringsToCerosToRight(Decimalesmul2, Len(Decimalesmul2))
                End If
                DiviNumPar1 = Enteramul1 & Decimalesmul1 : DiviNumPar2 = Enteramul2 & Decimalesmul2
            Else
                If Not PellenoCalculator.IsIrracional(DiviNumPar1) And Not PellenoCalculator.IsIrracional(DiviNumPar2) Then
                    ' With two integers the fraction strings are set to "0" and padded, but
                    ' DiviNumPar1 and DiviNumPar2 keep only the integer digits.
                    Enteramul1 = PellenoStrings.StringsLeft(DiviNumPar1) : Decimalesmul1 = StringCero
                    Enteramul2 = PellenoStrings.StringsLeft(DiviNumPar2) : Decimalesmul2 = StringCero
                    If Not Len(Decimalesmul1) < Len(Decimalesmul2) Then
                        Decimalesmul2 = PellenoStrings.StringsToCerosToRight(Decimalesmul2, Len(Decimalesmul1)) : Decimalesmul1 = PellenoStrings.StringsToCerosToRight(Decimalesmul1, Len(Decimalesmul1))
                        AjustDec = Len(Enteramul1) + Len(Decimalesmul1)
                    ElseIf Len(Decimalesmul1) < Len(Decimalesmul2) Then
                        Decimalesmul1 = PellenoStrings.StringsToCerosToRight(Decimalesmul1, Len(Decimalesmul2)) : Decimalesmul2 = PellenoStrings.StringsToCerosToRight(Decimalesmul2, Len(Decimalesmul2))
                        AjustDec = Len(Enteramul2) + Len(Decimalesmul2)
                    End If
                    DiviNumPar2 = Enteramul2 : DiviNumPar1 = Enteramul1
                End If
            End If
        End If
        ' These scaled values only set Punt. The division at the end uses the original Num1 and
        ' Num2.
        Enteramul1 = DiviNumPar1 : Enteramul2 = DiviNumPar2 : Dim Results As String = Nothing
        ' Whichever value comes first, the difference is taken as the larger one minus the smaller
        ' one.
        If IsMayor(DiviNumPar1, DiviNumPar2) Then
            Results = PellenoCalculator.RestaIntegers(DiviNumPar1, DiviNumPar2)
        Else
            Results = PellenoCalculator.RestaIntegers(DiviNumPar2, DiviNumPar1)
        End If
        ' When RestaIntegers gives "997" for 1000 and 3, Punt is 2, so the divisor is multiplied
        ' by a CoefExt built from "1" and 2, and the suffix is "E1".
        Punt = Len(Results) - 1
        Dim CoefExt As String = PellenoStrings.StringsToCerosToRight(StringUno, Punt)
        ' The exponent text is Punt - 1, which DivisionReal reads back and increases by one to
        ' rebuild the same factor.
        Return PellenoCalculator.Divide(Num1, PellenoCalculator.Multiplica(Num2, CoefExt), ReIterations) & "E" & CStr(Punt - Uno)
    End Function
End Module
