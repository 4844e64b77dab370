' Decimal arithmetic and number utilities over strings. A number is a run of digits with at most
' one comma as the decimal separator; a leading minus is handled by callers stripping it and
' putting it back. Validators such as IsNumber and IsIrracional gate input, and IsMayor,
' IsEqualNumber and IsMayorAndEqual pad both operands to a common width and compare characters
' from the left. Suma, Resta, Multiplica, Divide and ResiduoDivision align the decimal parts and
' drop the comma. They hand the digit strings to SumaIntegers, RestaIntegers, MultiplicaIntegers,
' DivideIntegers or ResiduoIntegers and put the comma back. Roots, powers, logarithms and base
' conversions are built on those routines and on BigNumbers calls, mostly by stepping an estimate
' and checking it with these string comparisons.
Imports System.Math
Imports My_Calculator.PellenoStrings

Namespace Pelleno
Module PellenoCalculator

#Region "Constantes de diná?mica y generales"
    ''' <summary>
    ''' Digit and punctuation strings passed as operands to the string arithmetic and used as Select
    ''' Case labels, for example in GetBinaryLetterOctal.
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
    Private Const StringDiezySeis As String = "16"
    Private Const StringCien As String = "100"
    Private Const StringMil As String = "1000"
    ''' <summary>
    ''' StringComa is the decimal separator that IsNumber, IsIrracional and the arithmetic wrappers
    ''' look for. StringPunto is used only as the thousands separator in FormatNumberViewMiles and
    ''' FormatNumberHiddenMiles.
    ''' </summary>
    Private Const StringComa As String = ","
    Private Const StringGuion As String = "-"
    Private Const StringPunto As String = "."

    ''' <summary>
    ''' Integer twins of the digit strings, used for counters, lengths and Select Case labels.
    ''' Visual Basic names are case-insensitive, so the NUEVE, DIEZ and CIEN spellings further down
    ''' refer to these same constants.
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
    ''' Character codes of '0' and '9'. The Is* validators compare Asc of each character against
    ''' this range to decide whether it is a digit.
    ''' </summary>
    Private Const CuatroOcho As Integer = 48
    Private Const CincoSiete As Integer = 57
#End Region

#Region "Constantes de Hexadecimal"
    ''' <summary>
    ''' Upper-case hexadecimal digit strings. GetNumLetterHex maps the values 0 to 15 onto them, and
    ''' GetBinaryLetterHex maps them back to four-bit patterns.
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
#End Region

    ''' <summary>
    ''' Returns the four-bit pattern of one hexadecimal digit and is used by
    ''' ConvertHexadecimalToBinary for each character. Only upper-case letters are listed as cases,
    ''' so a lower-case letter, a multi-character string or an empty string matches nothing and
    ''' falls through to the final return.
    ''' </summary>
    Public Function GetBinaryLetterHex(ByVal Num1 As String) As String
        Select Case Num1
            Case HexCero
                Return "0000"
            Case HexUno
                Return "0001"
            Case HexDos
                Return "0010"
            Case HexTres
                Return "0011"
            Case HexCuatro
                Return "0100"
            Case HexCinco
                Return "0101"
            Case HexSeis
                Return "0110"
            Case HexSiete
                Return "0111"
            Case HexOcho
                Return "1000"
            Case HexNueve
                Return "1001"
            Case HexDiez
                Return "1010"
            Case HexOnce
                Return "1011"
            Case HexDoce
                Return "1100"
            Case HexTrece
                Return "1101"
            Case HexCatorce
                Return "1110"
            Case HexQuince
                Return "1111"
        End Select
        ' Fallback for any unmatched input, so an invalid digit produces the same bits as a real
        ' zero in the binary output.
        Return "0000"
    End Function

    ''' <summary>
    ''' Octal counterpart of GetBinaryLetterHex: one octal digit becomes a three-bit pattern, so "5"
    ''' gives "101". The digits 8 and 9, and any other text, fall through to "000".
    ''' </summary>
    Public Function GetBinaryLetterOctal(ByVal Num1 As String) As String
        Select Case Num1
            Case StringCero
                Return "000"
            Case StringUno
                Return "001"
            Case StringDos
                Return "010"
            Case StringTres
                Return "011"
            Case StringCuatro
                Return "100"
            Case StringCinco
                Return "101"
            Case StringSeis
                Return "110"
            Case StringSiete
                Return "111"
        End Select
        Return "000"
    End Function

    ''' <summary>
    ''' Maps a remainder from 0 to 15 to its hexadecimal character for ConvertIntegerToHexadecimal;
    ''' 12, for example, returns "C". Values above 15 fall through to "0".
    ''' </summary>
    Public Function GetNumLetterHex(ByVal Num1 As Byte) As String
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
            Case 11
                Return HexOnce
            Case 12
                Return HexDoce
            Case 13
                Return HexTrece
            Case 14
                Return HexCatorce
            Case 15
                Return HexQuince
        End Select
        Return "0"
    End Function

    ''' <summary>
    ''' Works from two side lengths rather than from an angle: the opposite side over the
    ''' hypotenuse, computed by BigNumbers.Divide with Reiterations forwarded as its third argument.
    ''' Sides 3 and 5 give a ratio of 0,6.
    ''' </summary>
    Public Function Sin(ByVal Opposite As String, ByVal Hipotenuse As String, Optional ByVal Reiterations As Integer = 8) As String
        Dim Sinus As String = "0"
        Sinus = BigNumbers.Divide(Opposite, Hipotenuse, Reiterations)
        Return Sinus
    End Function

    ''' <summary>
    ''' Adjacent side over hypotenuse through the same division; sides 4 and 5 give a ratio of 0,8.
    ''' </summary>
    Public Function Cos(ByVal Adjacent As String, ByVal Hipotenuse As String, Optional ByVal Reiterations As Integer = 8) As String
        Dim Cosinus As String = "0"
        Cosinus = BigNumbers.Divide(Adjacent, Hipotenuse, Reiterations)
        Return Cosinus
    End Function

    ''' <summary>
    ''' Opposite over adjacent side; sides 3 and 4 give a ratio of 0,75. A zero adjacent side is
    ''' passed straight to BigNumbers.Divide, which decides what comes back.
    ''' </summary>
    Public Function Tan(ByVal Opposite As String, ByVal Adjacent As String, Optional ByVal Reiterations As Integer = 8) As String
        Dim Tangent As String = "0"
        Tangent = BigNumbers.Divide(Opposite, Adjacent, Reiterations)
        Return Tangent
    End Function

    ''' <summary>
    ''' Raises the last decimal place of a number by one unit and moves negative values away from
    ''' zero. The addend is "0," padded with zeros plus a final "1", sized to the number of decimal
    ''' digits. Integers and non-numbers are returned unchanged.
    ''' </summary>
    Public Function RoundToInfiniteDecimals(ByVal Num As String) As String
        Dim NumResult As String = Num

        ' Comparing a Boolean with Nothing compares it with False. The input therefore returns
        ' untouched when it is neither a signed number nor a plain number.
        If IsNegativeAndNumber(Num) = False AndAlso IsNumber(Num) = Nothing Then Return NumResult

        If IsNegativeAndNumber(Num) = False Then
            ' A number without a comma has no decimal place to raise and comes back as given.
            If IsIrracional(Num) = Nothing Then Return NumResult
            Dim iNumOculto As Integer = 0
            Dim NumSuma As String = Nothing
            iNumOculto = Len(StringsRight(Num))
            ' Builds the addend. With iNumOculto decimal digits, "0," is padded with zeros to
            ' iNumOculto + 1 characters and a "1" is appended. Two decimal places give the addend
            ' 0,01, so 0,99 sums to 1 in BigNumbers.Sumar.
            NumSuma = StringsToCerosToRight(StringCero & StringComa, iNumOculto + Uno) & StringUno
            NumResult = BigNumbers.Sumar(Num, NumSuma)
        Else
            ' Negative branch: the minus is stripped, the same increment is applied to the
            ' magnitude, and the minus is put back, so -0,99 becomes -1 rather than -0,98.
            Dim NumPositive As String = Right(Num, Len(Num) - Uno)
            If IsIrracional(NumPositive) = Nothing Then Return NumResult
            Dim iNumOculto As Integer = 0
            Dim NumSuma As String = Nothing
            iNumOculto = Len(StringsRight(NumPositive))
            NumSuma = StringsToCerosToRight(StringCero & StringComa, iNumOculto + Uno) & StringUno
            NumResult = StringGuion & BigNumbers.Sumar(NumPositive, NumSuma)
        End If

        Return NumResult
    End Function

    ''' <summary>
    ''' Returns Nothing when Longitud is below 1 (Exit Function leaves the default) or is shorter
    ''' than PartNumInteger. Otherwise the whole result comes from StringsToDigitToRight with the
    ''' three arguments passed through.
    ''' </summary>
    Public Function CreateNumberFinitePeriodic(ByVal PartNumInteger As String, ByVal NumRepeat As String, ByVal Longitud As Integer) As String
        Dim NumResult As String = Nothing
        If Longitud < Uno Then Exit Function
        If Longitud >= Len(PartNumInteger) Then
            NumResult = StringsToDigitToRight(PartNumInteger, NumRepeat, Longitud)
        End If
        Return NumResult
    End Function

    ''' <summary>
    ''' Tests whether NumBase divided by NumOperator, with ReIterations passed to BigNumbers.Divide,
    ''' multiplies back to exactly NumBase, comparing magnitudes only. For 1 and 4 a quotient of
    ''' 0,25 times 4 gives 1, hence True. A quotient that ends after its last computed digit, such
    ''' as 0,333... for 1 and 3, multiplies back to 0,999... and gives False.
    ''' </summary>
    Public Function IsSimetricalNumberInDivision(ByVal Num1 As String, ByVal NumBase As String, ByVal NumOperator As String, Optional ByVal ReIterations As Integer = 128) As Boolean
        Dim Result As Boolean = False
        Dim Num As String = StringsFormatCeros(Num1)
        If IsNegative(Num) = True Then
            ' A leading minus not followed by a valid number ends the test with the default False.
            If IsNegativeAndNumber(Num) = False Then Exit Function
            Num = Right(Num1, Len(Num1) - Uno)
        End If
        Dim NumSimpleResult As String = Nothing
        ' The division uses the signed operands; the signs are stripped only afterwards. The
        ' multiplication and comparison below then work on magnitudes, which IsEqualNumber needs
        ' because it rejects strings that start with a minus.
        Dim NumResult As String = BigNumbers.Divide(NumBase, NumOperator, ReIterations)
        If IsNegativeAndNumber(NumOperator) = True Then
            NumOperator = Right(NumOperator, Len(NumOperator) - Uno)
        End If
        If IsNegativeAndNumber(NumResult) = True Then
            NumSimpleResult = Right(NumResult, Len(NumResult) - Uno)
        Else
            NumSimpleResult = NumResult
        End If
        If IsNegativeAndNumber(NumBase) = True Then
            NumBase = Right(NumBase, Len(NumBase) - Uno)
        End If
        ' IsEqualNumber pads decimal and integer parts before comparing, so a product written as
        ' 1,00 still matches a base of 1.
        If IsEqualNumber(BigNumbers.Multiplicar(NumSimpleResult, NumOperator), NumBase) = True Then
            Result = True
        Else
            Result = False
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Passes the magnitude of NumBaseResult, ReIterations and NumDecimals to
    ''' BigNumbers.RaizCuadrada and squares the result with BigNumbers.Multiplicar. The check uses
    ''' plain string equality, so the product must match NumBaseResult character for character; a
    ''' square written as 4,00 would not match "4".
    ''' </summary>
    Public Function IsSimetricalNumberInRaizCuadrada(ByVal Num1 As String, ByVal NumBaseResult As String, Optional ByVal ReIterations As Integer = 128, Optional ByVal NumDecimals As Integer = Cero) As Boolean
        Dim Result As Boolean = False
        Dim Num As String = StringsFormatCeros(Num1)
        If IsNegative(Num) = True Then
            ' As in IsSimetricalNumberInDivision, a minus followed by something that is not a
            ' number ends the test with False.
            If IsNegativeAndNumber(Num) = False Then Exit Function
            Num = Right(Num1, Len(Num1) - Uno)
        End If
        If IsNegative(NumBaseResult) = True Then
            NumBaseResult = Right(NumBaseResult, Len(NumBaseResult) - Uno)
        End If
        Dim NumSimpleResult As String = Nothing
        Dim NumResult As String = BigNumbers.RaizCuadrada(NumBaseResult, ReIterations, NumDecimals)
        If BigNumbers.Multiplicar(NumResult, NumResult) = NumBaseResult Then
            Result = True
        Else
            Result = False
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Takes the integer part of the magnitude of Num1 and raises it to the power 1,5 through
    ''' BigNumbers.ElevarPotencia, then restores the minus for negative input. For example, 4 gives
    ''' 8 and 9 gives 27. Non-numbers return "0".
    ''' </summary>
    Public Function FactorialSumasEnteras(ByVal Num1 As String, Optional Reiterations As Integer = 128, Optional ByVal NumberDecimals As Integer = 32) As String

        ' From here on a failing statement is skipped and execution continues with the next one,
        ' so a failed power call leaves NumResult at its previous value.
        On Error Resume Next

        Dim NumNegative As Boolean = False
        ' Assigning the Integer Cero to a String stores "0", which is what a non-number returns.
        Dim NumResult As String = Cero

        If IsNegativeAndNumber(Num1) = True Then
            NumNegative = True
            Num1 = Right(Num1, Len(Num1) - Uno)
        Else
            If IsNumber(Num1) = False Then Return NumResult
        End If

        Dim NumInteger As String = Num1
        ' A number with a comma is cut to its integer part first, so 4,9 is treated as 4.
        If IsIrracional(Num1) = True Then
            NumInteger = BigNumbers.GetIntegerPartNumber(Num1)
        End If

        ' A value of 1 skips the power call and returns 1 directly.
        If BigNumbers.IsEqualNumber(NumInteger, Uno) = False Then
            NumResult = BigNumbers.ElevarPotencia(NumInteger, "1,5", Reiterations, NumberDecimals)
        Else
            NumResult = Uno
        End If

        If NumNegative = False Then
            Return NumResult
        Else
            Return StringGuion & NumResult
        End If

    End Function

    ''' <summary>
    ''' Approximates the logarithm of NumLog in the chosen base. Repeated division counts the whole
    ''' powers, and the fractional part comes from straight-line interpolation between the
    ''' neighbouring powers of the base, so values between exact powers are estimates: base 10 of
    ''' 2500 gives about 3,1667. ReIterations is raised to at least 32 and forwarded to every
    ''' division and power call.
    ''' </summary>
    Public Function Logaritm(ByVal NumLog As String, Optional ByVal BaseNum As BigNumbers.LogaritmNumBase = BigNumbers.LogaritmNumBase.NumBase10, Optional ByVal ReIterations As Integer = 32, Optional ByVal NumBaseNumber2 As String = "2") As String
        Dim Result As String = "0"

        ' Errors from here on are skipped statement by statement, and Result keeps "0" if nothing
        ' later assigns it.
        On Error Resume Next

        If ReIterations < 32 Then ReIterations = 32

        Dim NumPow As String = StringCero
        Dim NumLogSelected As String = NumLog
        Dim NumBase As String = Nothing
        Dim NumResult As String = Nothing
        Dim NumMul As String = StringCero
        Dim MinorNum As Boolean = False

        ' Each case sets NumBase and returns 1 at once when NumLog equals that base.
        ' NumBaseConstantE takes BigNumbers.ConstanteE, and NumBaseNumber2 takes the caller's
        ' NumBaseNumber2 string.
        Select Case BaseNum
            Case BigNumbers.LogaritmNumBase.NumBase2
                NumBase = StringDos
                If BigNumbers.IsEqualNumber(NumBase, NumLog) = True Then
                    Result = StringUno
                    Return Result
                End If
            Case BigNumbers.LogaritmNumBase.NumBase3
                NumBase = StringTres
                If BigNumbers.IsEqualNumber(NumBase, NumLog) = True Then
                    Result = StringUno
                    Return Result
                End If
            Case BigNumbers.LogaritmNumBase.NumBase4
                NumBase = StringCuatro
                If BigNumbers.IsEqualNumber(NumBase, NumLog) = True Then
                    Result = StringUno
                    Return Result
                End If
            Case BigNumbers.LogaritmNumBase.NumBase5
                NumBase = StringCinco
                If BigNumbers.IsEqualNumber(NumBase, NumLog) = True Then
                    Result = StringUno
                    Return Result
                End If
            Case BigNumbers.LogaritmNumBase.NumBase6
                NumBase = StringSeis
                If BigNumbers.IsEqualNumber(NumBase, NumLog) = True Then
                    Result = StringUno
                    Return Result
                End If
            Case BigNumbers.LogaritmNumBase.NumBase8
                NumBase = StringOcho
                If BigNumbers.IsEqualNumber(NumBase, NumLog) = True Then
                    Result = StringUno
                    Return Result
                End If
            Case BigNumbers.LogaritmNumBase.NumBase10
                NumBase = StringDiez
                If BigNumbers.IsEqualNumber(NumBase, NumLog) = True Then
                    Result = StringUno
                    Return Result
                End If
            Case BigNumbers.LogaritmNumBase.NumBase16
                NumBase = StringDiezySeis
                If BigNumbers.IsEqualNumber(NumBase, NumLog) = True Then
                    Result = StringUno
                    Return Result
                End If
            Case BigNumbers.LogaritmNumBase.NumBase100
                NumBase = StringCien
                If BigNumbers.IsEqualNumber(NumBase, NumLog) = True Then
                    Result = StringUno
                    Return Result
                End If
            Case BigNumbers.LogaritmNumBase.NumBase1000
                NumBase = StringMil
                If BigNumbers.IsEqualNumber(NumBase, NumLog) = True Then
                    Result = StringUno
                    Return Result
                End If
            Case BigNumbers.LogaritmNumBase.NumBaseConstantE
                NumBase = BigNumbers.ConstanteE
                If BigNumbers.IsEqualNumber(NumBase, NumLog) = True Then
                    Result = StringUno
                    Return Result
                End If
            Case BigNumbers.LogaritmNumBase.NumBaseNumber2
                NumBase = NumBaseNumber2
                If BigNumbers.IsEqualNumber(NumBase, NumLog) = True Then
                    Result = StringUno
                    Return Result
                End If
        End Select

        ' A base equal to 1 is answered with 1 without looking at NumLog.
        If IsEqualNumber(NumBase, StringUno) = True Then
            Result = StringUno
        Else
            'Chek availability
            Dim MayorNum As Boolean = False
            ' Base above 1: while NumLogSelected is at least the base, it is divided by the base
            ' and NumPow counts the divisions, so NumPow ends as the whole part. For 2500 in base
            ' 10 the value runs 250, 25, 2,5 and NumPow ends at 3. When NumLog is not above the
            ' base, NumPow stays 0.
            If IsMayor(NumBase, StringUno) = True Then
                If IsMayor(NumLogSelected, NumBase) Then
                    While IsMayor(NumBase, NumLogSelected) = False
                        NumLogSelected = BigNumbers.Divide(NumLogSelected, NumBase, ReIterations)
                        NumPow = BigNumbers.Sumar(NumPow, StringUno)
                    End While
                End If
            Else
                ' Base below 1: dividing by such a base makes the value grow, so the loop counts
                ' divisions until the value passes the base, and MayorNum marks this case for the
                ' interpolation below. A NumLog not below the base sets MinorNum instead and fixes
                ' NumPow at 1.
                If IsMayor(NumBase, NumLogSelected) Then
                    While IsMayor(NumLogSelected, NumBase) = False
                        NumLogSelected = BigNumbers.Divide(NumLogSelected, NumBase, ReIterations)
                        NumPow = BigNumbers.Sumar(NumPow, StringUno)
                    End While
                    MayorNum = True
                Else
                    MinorNum = True
                    NumPow = StringUno
                End If
            End If

            NumResult = NumPow
            Dim NumPower As String = StringCero
            ' NumPower is the base raised to NumPow and NumMul is the next power up: the two
            ' powers that bracket NumLog. The power call gets four extra iterations and 16 as its
            ' last argument.
            If MinorNum = False Then
                NumPower = BigNumbers.ElevarPotencia(NumBase, NumResult, ReIterations + Cuatro, 16)
                NumMul = BigNumbers.Multiplicar(NumBase, NumPower)
                If IsMayor(NumResult, StringCero) = True Then
                    ' The And evaluates both comparisons. When NumLog equals neither bracketing
                    ' power, the whole part NumResult gets a fractional part from linear
                    ' interpolation between them.
                    If BigNumbers.IsEqualNumber(NumLog, NumPower) = False And BigNumbers.IsEqualNumber(NumLog, NumMul) = False Then
                        If MayorNum = True Then 'Tomaremos valores numericos mas cercanos que la base o menores
                            ' Base below 1: fraction = 1 - (NumLog - b^(n+1)) / (b^n - b^(n+1)),
                            ' where b is the base and n is NumPow.
                            Dim Resta As String = BigNumbers.Restar(NumPower, NumMul)
                            Dim RestaLog As String = BigNumbers.Restar(NumLog, NumMul)
                            Dim NumDivide As String = BigNumbers.Divide(RestaLog, Resta, ReIterations + 8)
                            Dim NumResta As String = BigNumbers.Restar(StringUno, NumDivide)
                            NumMul = BigNumbers.Sumar(NumResult, NumResta)
                        Else 'Tomaremos valores numericos mas cercanos que la base o mayores
                            ' Base above 1: fraction = 1 - (b^(n+1) - NumLog) / (b^(n+1) - b^n).
                            ' For 2500 in base 10 this is 1 - 7500 / 9000, about 0,1667, which
                            ' added to 3 gives 3,1667.
                            Dim Resta As String = BigNumbers.Restar(NumMul, NumPower)
                            Dim RestaLog As String = BigNumbers.Restar(NumMul, NumLog)
                            Dim NumDivide As String = BigNumbers.Divide(RestaLog, Resta, ReIterations + 8)
                            ' A negative interpolation fraction is further divided by the base
                            ' when IsIrracional finds a comma in the base.
                            If BigNumbers.IsNegative(NumDivide) = True Then
                                If BigNumbers.IsIrracional(NumBase) = True Then
                                    NumDivide = BigNumbers.Divide(NumDivide, NumBase, ReIterations)
                                End If
                            End If
                            Dim NumResta As String = BigNumbers.Restar(StringUno, NumDivide)
                            NumMul = BigNumbers.Sumar(NumResult, NumResta)
                        End If
                    Else
                        ' A NumLog equal to the upper power gives NumPow + 1, and one equal to the
                        ' lower power gives NumPow itself; 1000 in base 10 reaches NumPow 3 and
                        ' answers 3.
                        If BigNumbers.IsEqualNumber(NumLog, NumMul) = True Then
                            NumMul = BigNumbers.Sumar(StringUno, NumResult)
                        Else
                            NumMul = NumResult
                        End If
                    End If
                Else
                    ' NumPow of 0 with a base above 1 means NumLog did not exceed the base. The
                    ' answer is then NumLog divided by the base through this module's Divide with
                    ' ReIterations decimals, so 5 in base 10 gives 0,5.
                    NumMul = Divide(NumLog, NumBase, ReIterations)
                End If
            Else
                'Comprobar entre 0 y la base
                NumMul = StringUno
            End If
            ' In the MinorNum case, a base below 1 with NumLog not below it, the answer is 1.
            Result = NumMul
        End If

        Return Result
    End Function

    ''' <summary>
    ''' Multiplies 1 by 2, 3 and so on up to the Int32 value of Num1 with BigNumbers.Multiplicar, so
    ''' 5 gives 120. Input that converts to a value below 1 returns "0". Because errors are skipped,
    ''' a string that fails to convert leaves Num2 at 0 and also returns "0".
    ''' </summary>
    Public Function Factorial(ByVal Num1 As String) As String
        Dim Result As String = "0"

        On Error Resume Next

        Dim Num2 As Int32 = Num1
        If Num2 < Uno Then Return Result

        Dim NumResult As String = Uno
        For i As Int32 = Dos To Num2 Step Uno
            Dim NumMul As String = BigNumbers.Multiplicar(NumResult, i)
            NumResult = NumMul
        Next

        Result = NumResult

        Return Result
    End Function

    ''' <summary>
    ''' Rounds to an integer by comparing the magnitude with a threshold built from the same integer
    ''' part, a comma and a run from StringsToFivesToRight one place longer than the decimal part.
    ''' Above the threshold the integer part is raised by 1 through SumaIntegers; otherwise the
    ''' decimal part is dropped. Integers, non-numbers and malformed negatives return Num1
    ''' unchanged.
    ''' </summary>
    Public Function RoundNumberToInteger(ByVal Num1 As String) As String
        Dim Result As String = Num1
        Dim Num As String = Num1
        Dim NumNegative As Boolean = False
        If IsNegative(Num) Then
            NumNegative = True
            Num = Right(Num1, Len(Num1) - Uno)
        End If
        If IsNumber(Num) = Nothing Then
            Return Result
        End If
        If IsIrracional(Num) = Nothing Then
            Return Result
        End If
        Dim NumCentral As String = StringsLeft(Num) & StringComa & StringsToFivesToRight(StringCinco, Len(StringsRight(Num)) + Uno)
        ' The minus is put back after rounding the magnitude, so a negative value above the
        ' threshold moves away from zero: its integer part grows by 1 and keeps the sign.
        If NumNegative = True Then
            If IsMayor(Num, NumCentral) Then
                Result = StringGuion & SumaIntegers(StringsLeft(Num), StringUno)
            Else
                Result = StringGuion & StringsLeft(Num)
            End If
        Else
            If IsMayor(Num, NumCentral) Then
                Result = SumaIntegers(StringsLeft(Num), StringUno)
            Else
                Result = StringsLeft(Num)
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' True when FrasePeriodic occurs twice in a row at the right end of NumDecimalsInteger:
    ''' "123123" with "123" is True, and "45123" with "123" is False. The first block is checked and
    ''' cut off, then the block before it is checked; a mismatch ends the loop with False.
    ''' </summary>
    Public Function IsPeriodicDecimals(ByVal NumDecimalsInteger As String, ByVal FrasePeriodic As String) As Boolean
        Dim Result As Boolean = False
        Dim i As Integer = 0
        Dim TempDecimalsComprob As String = NumDecimalsInteger
        Dim TempDecimalsEval As String = Nothing
        Dim NumRestoOperation As Integer = Uno
        Dim NumMatchedBlocks As Integer = Cero
        For i = Uno To Len(TempDecimalsComprob)
            ' A remaining string shorter than the phrase is skipped without changing Result, so
            ' the loop runs out and returns False.
            If Len(TempDecimalsComprob) >= Len(FrasePeriodic) Then
                TempDecimalsEval = Right(TempDecimalsComprob, Len(FrasePeriodic))
                If TempDecimalsEval = FrasePeriodic Then
                    NumRestoOperation = Uno
                    If NumMatchedBlocks >= Uno Then
                        Result = True
                        Exit For
                    End If
                    NumMatchedBlocks += Uno
                    NumRestoOperation = Len(FrasePeriodic) - Uno
                    ' The cut keeps the first Len - (i + Len(FrasePeriodic) - 1) characters. This
                    ' line runs only on the pass where i is 1, because the next match returns True
                    ' and a mismatch exits, so the cut removes exactly one block.
                    TempDecimalsComprob = Left(NumDecimalsInteger, Len(NumDecimalsInteger) - (i + NumRestoOperation))
                Else
                    Exit For
                End If
            End If
        Next
        IsPeriodicDecimals = Result
    End Function

    ''' <summary>
    ''' Copies Num1 from left to right while skipping each occurrence of WordToDelete. A match sets
    ''' ContadorVariable to the word length, and the following passes only count up until the rest
    ''' of the word has been passed over. The loop returns once fewer characters remain than the
    ''' word has, so that tail is not copied: "51212" with "12" returns "5". If no character is
    ''' copied, Nothing comes back.
    ''' </summary>
    Public Function StringsReplaceText(ByVal Num1 As String, ByVal WordToDelete As String) As String
        Dim NumResult As String = Nothing
        On Error Resume Next
        Dim Num As Int32 = Len(Num1)
        Dim StrVariable As String = Num1
        Dim Numcontador As Int32 = Uno
        Dim ContadorVariable As Int32 = Uno
        For i As Int32 = 1 To Num
            If Len(StrVariable) < Len(WordToDelete) Then
                Return NumResult
            Else
                If Numcontador >= ContadorVariable Then
                    If Left(StrVariable, Len(WordToDelete)) = WordToDelete Then
                        'Eliminar las ultimas dos cifras
                        Numcontador = Uno
                        ContadorVariable = Len(WordToDelete)

                    Else
                        NumResult &= Left(StrVariable, 1)
                        'Copiar la siguente cifra y eliminar la primera cifra
                        Numcontador = Uno
                        ContadorVariable = Uno
                    End If
                Else
                    Numcontador += Uno
                End If
                ' StrVariable is recut from the original each pass, so it holds the characters
                ' after the first i.
                StrVariable = Right(Num1, Len(Num1) - i)
            End If
        Next
        Return NumResult
    End Function

    ''' <summary>
    ''' Collapses a repeating tail in the decimals. For numbers with at least eight decimal digits
    ''' it tries blocks of 3, 4, 5 and more digits taken from the right end. The first block that
    ''' IsPeriodicDecimals finds twice in a row is removed by StringsReplaceText and appended once,
    ''' so "0,12345345" finds "345" and becomes "0,12345". Integers and shorter decimal parts are
    ''' returned unchanged.
    ''' </summary>
    Public Function DeletePeriodicNumber(ByVal Num1 As String) As String
        Dim NumResultadoPeriodico As String = Num1
        If IsIrracional(Num1) = Nothing Then
        Else
            Dim StringTemporal As String = StringsRight(Num1)
            If Len(StringTemporal) < Ocho Then
            Else
                Dim NumConversions As Integer = Nothing
                Dim NumMover As Integer = Tres
                Dim SearchString As String = Nothing

                ' Len / 2 is a Double converted to the Integer counter's type, which rounds halves
                ' to even (4,5 gives 4, 5,5 gives 6). The number of block sizes tried is therefore
                ' about half the decimal length.
                For NumConversions = 1 To Len(StringTemporal) / 2

                    SearchString = Right(StringTemporal, NumMover)
                    If IsPeriodicDecimals(StringsRight(Num1), SearchString) = True Then
                        Dim NumVariable As String = StringsReplaceText(StringsRight(Num1), SearchString) & SearchString
                        NumResultadoPeriodico = StringsLeft(Num1) & StringComa & NumVariable
                        Exit For
                    End If

                    NumMover += Uno

                Next

            End If

        End If
        Return NumResultadoPeriodico
    End Function

#Region "Funciones derivadas de la funcion principal de raiz cuadrada de potencias de n"
    ''' <summary>
    ''' Returns the Num2-th root of Num1. For Num2 below 1 it returns Num1 / Num2, so 8 and 0,5 give 16;
    ''' for Num2 of 1 or more it takes the root through RaizCuadrada with at least 8 decimals.
    ''' </summary>
    Public Function FuncionYRoot(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal ReIterationsForDivision As Integer = 64, Optional ByVal NumberDecimals As Integer = 0) As String
        On Error Resume Next
        If ReIterationsForDivision < 32 Then ReIterationsForDivision = 32
        Dim NumDecimals As Integer = NumberDecimals
        If NumberDecimals <= 8 Then NumDecimals = 8
        ' Resultado stays "0" if the chosen call fails, because errors are skipped from the line
        ' above on.
        Dim Resultado As String = StringCero
        ' Roots strictly below 1 go to division, so a root of exactly 1 takes the RaizCuadrada
        ' path. The unqualified RaizCuadrada is this module's own, not BigNumbers.RaizCuadrada.
        If BigNumbers.IsMayor(StringUno, Num2) Then
            Resultado = BigNumbers.Divide(Num1, Num2, ReIterationsForDivision)
        Else
            Resultado = RaizCuadrada(Num1, Num2, ReIterationsForDivision, NumDecimals)
        End If
        Return Resultado
    End Function
    ''' <summary>
    ''' Finds the Num2-th root of Num1. First it steps an integer estimate up to the smallest whole
    ''' number whose Num2-th power reaches Num1, then refines it once with an averaging step. When
    ''' NumDecimals is above 0, it finally searches digit by digit starting from the integer part of
    ''' that refined value. With NumDecimals at 0, the single refined value is the answer.
    ''' </summary>
    Public Function RaizCuadrada(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal ReIterationsForDivision As Integer = 64, Optional ByVal NumberDecimals As Integer = 0) As String
        Dim Result As String = StringUno
        ' The division depth is raised to at least 32 and a negative decimal count to 0; both go
        ' to every ElevarPotencia and Divide call below.
        If ReIterationsForDivision < 32 Then ReIterationsForDivision = 32
        Dim NumDecimals As Integer = NumberDecimals
        If NumberDecimals < Cero Then NumDecimals = Cero

        'Raices cuadradas potencia 2 a 2
        Dim NumTemp As String = Num1
        ' NumElevation is never set to True in this function, so the Do Until loops that test it
        ' end only through Exit Do.
        Dim NumElevation As Boolean = False

        'Control de Valores estimados para optimizar rapidez
        Dim NumEstimedBeforeIterations As String = Cero
        Dim NumEvaluation As String = Cero
        ' IsMayor rejects strings with a minus, so only a positive Num1 builds an estimate;
        ' anything else leaves it at 0.
        If BigNumbers.IsMayor(Num1, StringCero) Then
            'Evaluar numero para calcular la longitud de cifras necesarias para aproximar el comienzo de la iteracion
            Dim StringIntegerPartNumber As String = BigNumbers.GetIntegerPartNumber(Num1)
            Dim StringIntegerPartNumberLen As String = Len(StringIntegerPartNumber)
            'Parte numero de elevación para calcular el numero de cifras aproximadas necesarias
            Dim RaizEstimada As String = BigNumbers.GetIntegerPartNumber(BigNumbers.Divide(Num2, StringDiez, ReIterationsForDivision))
            'Numero estimado de cifras para aproximar cuales son las enteras necesarias
            Dim StringEstimedPowNumberLen As String = StringIntegerPartNumberLen
            ' RaizEstimada, the integer part of Num2 / 10, is 0 for roots below 10, which leaves
            ' StringEstimedPowNumberLen at the digit count of Num1's integer part. For larger
            ' roots, that count is divided by RaizEstimada when it exceeds it.
            If BigNumbers.IsEqualNumber(RaizEstimada, StringCero) = False And BigNumbers.IsMayor(StringIntegerPartNumberLen, RaizEstimada) = True Then
                StringEstimedPowNumberLen = BigNumbers.GetIntegerPartNumber(BigNumbers.Divide(StringIntegerPartNumberLen, RaizEstimada, ReIterationsForDivision))
            End If
            ' A negative count is clamped to 1.
            If BigNumbers.IsNegative(StringEstimedPowNumberLen) = True Then StringEstimedPowNumberLen = StringUno

            'Reiterar Tan solo las necesarias y Potencia solo las necesarias en parte entera + 1
            Dim NumLenIntegerPart As Integer = Len(StringIntegerPartNumber)
            Dim NumEvaluationInteger As Integer = Cero
            ' Coarse pass for integer parts of two or more digits. For each step from a power of
            ' ten down to 10 where the count above exceeds the digit position k, the estimate
            ' rises by that step until its power reaches Num1, then steps back once. For 10000 and
            ' root 2, the thousands and hundreds steps overshoot at once; the tens climb to 100,
            ' whose square equals 10000, and settle back at 90.
            If NumLenIntegerPart > Uno Then
                For NumEvaluationInteger = NumLenIntegerPart To Dos Step -Uno
                    ' StringTempZero is "1" padded with zeros to k characters, the step for this
                    ' digit position.
                    Dim StringTempZero As String = StringsToCerosToRight(StringUno, NumEvaluationInteger)
                    If BigNumbers.IsMayor(StringEstimedPowNumberLen, CStr(NumEvaluationInteger)) = True Then
                        Do Until NumElevation = True
                            'Multiplica el resultado por la cifra decimal entera de la iteracion
                            NumEstimedBeforeIterations = BigNumbers.Sumar(NumEstimedBeforeIterations, StringTempZero)
                            'Calcula el numero de control
                            NumEvaluation = BigNumbers.ElevarPotencia(NumEstimedBeforeIterations, Num2, ReIterationsForDivision, NumDecimals)
                            'Si el numero de control es mayor al numero del evaluacion
                            If BigNumbers.IsMayor(NumEvaluation, Num1) = True Or BigNumbers.IsEqualNumber(Num1, NumEvaluation) = True Then
                                NumEstimedBeforeIterations = BigNumbers.Restar(NumEstimedBeforeIterations, StringTempZero)
                                Exit Do
                            End If
                        Loop
                    End If
                Next NumEvaluationInteger
            End If

            ' Unit pass: adds 1 until the power reaches or passes Num1. This leaves the smallest
            ' integer whose power is at least Num1, with that power in NumEvaluation. For 10 and
            ' root 2 it ends at 4 with 16; for 10000 it continues from 90 to 100.
            Do Until NumElevation = True
                'Multiplica el resultado por la cifra decimal entera de la iteracion
                NumEstimedBeforeIterations = BigNumbers.Sumar(NumEstimedBeforeIterations, StringUno)
                'Calcula el numero de control
                NumEvaluation = BigNumbers.ElevarPotencia(NumEstimedBeforeIterations, Num2, ReIterationsForDivision, NumDecimals)
                'Si el numero de control es mayor al numero del evaluacion
                If BigNumbers.IsMayor(NumEvaluation, Num1) = True Or BigNumbers.IsEqualNumber(Num1, NumEvaluation) = True Then
                    Exit Do
                End If
            Loop

        End If

        'Crear una variable propia para cada de los calculos diferentes piena y primera raiz cuadrada
        Dim NumSaveFirstA As String = Nothing
        Dim NumSaveFirstB As String = NumEstimedBeforeIterations

        'Factor de controlo de baje de funcionamiento
        Dim IniNumControlDivide As Boolean = False

        'Raiz cuadrada de 1[numero] solo si finalmente es una raiz general y es mayor el numerador
        If BigNumbers.IsMayor(StringDos, Num2) Then
            If BigNumbers.IsMayor(Num1, Num2) = False Then
                If BigNumbers.IsEqualCero(NumEstimedBeforeIterations) = False Then
                    'Calculos iniciales diferentes como parte comun en los dos calculos para optimizar rapidez
                    NumSaveFirstA = BigNumbers.Sumar(Num1, NumEvaluation)
                    Dim NumPowIterations As String = BigNumbers.ElevarPotencia(NumEstimedBeforeIterations, Num2, ReIterationsForDivision, NumDecimals)
                    Dim NumMultZero As String = BigNumbers.Multiplicar(NumPowIterations, StringDos)
                    NumSaveFirstB = BigNumbers.Divide(NumSaveFirstA, NumMultZero, ReIterationsForDivision)
                Else
                    NumSaveFirstA = Num1
                    NumSaveFirstB = Num1
                End If
            Else
                'Control de baje de funcionamiento en raices derivadas y reiteraciones
                If BigNumbers.IsMayor(StringUno, Num2) = True Then
                    ' IniNumControlDivide makes the end of the function return this quotient as it
                    ' is, with four extra division iterations, matching FuncionYRoot's handling of
                    ' roots below 1.
                    IniNumControlDivide = True
                    NumSaveFirstB = BigNumbers.Divide(Num1, Num2, ReIterationsForDivision + 4)
                End If
            End If
        Else
            'Para numerador igual o raices negativas Menores a 1
            'Calculos iniciales diferentes como parte comun en los dos calculos para optimizar rapidez
            If BigNumbers.IsEqualCero(NumEstimedBeforeIterations) = False Then

                ' Roots of 2 or more use (Num1 + e^n) / (2·e^(n-1)). For n = 2 this is Heron's
                ' step (e + Num1/e) / 2, so 10 with estimate 4 gives 26 / 8 = 3,25.
                NumSaveFirstA = BigNumbers.Sumar(Num1, NumEvaluation)
                Dim NumRest As String = BigNumbers.Restar(Num2, StringUno)
                'Conseguimos la segunda potencia del numero controlado
                Dim NumPowIterations As String = BigNumbers.ElevarPotencia(NumEstimedBeforeIterations, NumRest, ReIterationsForDivision, NumDecimals)
                'Multiplicamos por 2 para obtener el denominador
                Dim NumMultZero As String = BigNumbers.Multiplicar(NumPowIterations, StringDos)
                NumSaveFirstB = BigNumbers.Divide(NumSaveFirstA, NumMultZero, ReIterationsForDivision)
            Else
                ' A zero estimate, which comes from a Num1 that is not positive, starts the search
                ' from Num1 itself.
                NumSaveFirstA = Num1
                NumSaveFirstB = Num1
            End If
        End If

        'Resultado final en un string "Calculos"
        Dim Calculos As String = NumSaveFirstB

        If IniNumControlDivide = False Then
            Dim NumDecimalIndex As Integer = Cero
            ' Digit search from the integer part of the refined value, with steps of 1, 0,1, 0,01
            ' and so on for NumDecimals + 1 passes. Each pass steps up until the power reaches
            ' Num1, then down until it is no longer above it. It ends on the largest value at that
            ' precision whose power does not exceed Num1, or one that matches exactly. For 10,
            ' root 2 and 2 decimals it settles on 3,16, since 3,16² is 9,9856 and 3,17² is
            ' 10,0489.
            If NumDecimals > Cero Then
                'Aproximar cifra a cifra la parte decimal de la raiz
                Calculos = BigNumbers.GetIntegerPartNumber(NumSaveFirstB)
                NumEvaluation = BigNumbers.ElevarPotencia(Calculos, Num2, ReIterationsForDivision, NumDecimals)
                Dim NumFound As Boolean = False
                For NumDecimalIndex = Cero To NumDecimals
                    Dim NumStep As String = Nothing
                    If NumDecimalIndex = Cero Then
                        NumStep = StringUno
                    Else
                        ' For index d the step is "0," padded with zeros to d + 1 characters plus
                        ' a final "1", that is 10 to the power -d: index 1 gives 0,1 and index 2
                        ' gives 0,01.
                        NumStep = StringsToCerosToRight(StringCero & StringComa, NumDecimalIndex + Uno) & StringUno
                    End If
                    NumFound = False
                    Do Until NumFound = True
                        NumEvaluation = BigNumbers.ElevarPotencia(Calculos, Num2, ReIterationsForDivision, NumDecimals)
                        If BigNumbers.IsMayor(NumEvaluation, Num1) = False And BigNumbers.IsEqualNumber(NumEvaluation, Num1) = False Then
                            Calculos = BigNumbers.Sumar(Calculos, NumStep)
                        Else
                            NumFound = True
                            Exit Do
                        End If
                    Loop
                    NumFound = False
                    Do Until NumFound = True
                        NumEvaluation = BigNumbers.ElevarPotencia(Calculos, Num2, ReIterationsForDivision, NumDecimals)
                        If BigNumbers.IsEqualNumber(NumEvaluation, Num1) = True Then
                            Exit Do
                        End If
                        If BigNumbers.IsMayor(Num1, NumEvaluation) = False And BigNumbers.IsEqualNumber(NumEvaluation, Num1) = False Then
                            Calculos = BigNumbers.Restar(Calculos, NumStep)
                        Else
                            NumFound = True
                            Exit Do
                        End If
                    Loop
                Next
            End If
            ' An empty search result is replaced by 1.
            If Calculos <> Nothing Then
                Result = Calculos
            Else
                Result = StringUno
            End If
        Else
            Result = Calculos
        End If

        Return Result
    End Function
    ''' <summary>
    ''' Long-hand square root, one result digit per pass, for ReIterations passes (at least 8). The
    ''' digits of Num1 without the comma go in NumAnterior, and the length of its integer part in
    ''' iSplitNumCentral, which decides where the comma goes in the result. Each pass asks
    ''' GetNumberRaiz for the next digit d, forms the subtrahend from the doubled root so far
    ''' followed by d, times d, and appends d to the root strings.
    ''' </summary>
    Public Function Raiz(ByVal Num1 As String, Optional ByVal ReIterations As Integer = 8, Optional ByVal NumberDecimals As Integer = 8) As String
        On Error Resume Next
        Dim NumAnterior As String = Nothing
        Dim iSplitNumCentral As Integer = Cero 'Numero de gamas necesarias para llegar a la mitad del numero
        Dim NumGama As Integer = Cero 'Numero de cifras de gamas
        ' NumCentralNum is a String that holds a length and is reused for the parity checks below.
        Dim NumCentralNum As String = Microsoft.VisualBasic.Strings.Len(Num1) 'Numero de repeticiones en el calculo
        'Parte izquierda: 2,3572324
        'Parte derecha:   1,3215743
        'Parte recuperada:  -0,5554123(inicio)  y 2,4567834(final)
        If IsIrracional(Num1) = Nothing Then
            ' For an integer, NumAnterior is the whole digit string, and both iSplitNumCentral and
            ' NumGama are its length.
            NumCentralNum = Microsoft.VisualBasic.Strings.Len(Num1)
            If IsParNumber(NumCentralNum) = True Then
                NumAnterior = Num1
                iSplitNumCentral = Microsoft.VisualBasic.Strings.Len(Num1)
            Else
                NumAnterior = Num1
                iSplitNumCentral = Microsoft.VisualBasic.Strings.Len(Num1)
            End If
            NumGama = Microsoft.VisualBasic.Strings.Len(Num1)
        Else
            ' With a comma, NumAnterior joins the integer and decimal digits and iSplitNumCentral
            ' is the integer-part length. 12,25 is processed as 1225; the first pass consumes two
            ' digits, which matches the integer length, so the comma follows the first root digit.
            NumCentralNum = Microsoft.VisualBasic.Strings.Len(StringsLeft(Num1))
            If IsParNumber(NumCentralNum) = True Then

                NumCentralNum = Microsoft.VisualBasic.Strings.Len(StringsRight(Num1))

                If IsParNumber(NumCentralNum) = True Then
                    NumAnterior = StringsLeft(Num1) & StringsRight(Num1)
                    iSplitNumCentral = Microsoft.VisualBasic.Strings.Len(StringsLeft(Num1))
                Else
                    NumAnterior = StringsLeft(Num1) & StringsRight(Num1)
                    iSplitNumCentral = Microsoft.VisualBasic.Strings.Len(StringsLeft(Num1))
                End If
            Else
                NumCentralNum = Microsoft.VisualBasic.Strings.Len(StringsRight(Num1))
                If IsParNumber(NumCentralNum) = True Then
                    NumAnterior = StringsLeft(Num1) & StringsRight(Num1)
                    iSplitNumCentral = Microsoft.VisualBasic.Strings.Len(StringsLeft(Num1))
                Else
                    NumAnterior = StringsLeft(Num1) & StringsRight(Num1)
                    iSplitNumCentral = Microsoft.VisualBasic.Strings.Len(StringsLeft(Num1))
                End If
            End If
            NumGama = Microsoft.VisualBasic.Strings.Len(StringsLeft(Num1)) + Microsoft.VisualBasic.Strings.Len(StringsRight(Num1))
        End If
        Dim StringNumKiler As String = Nothing
        Dim StringNumGeneric As String = Nothing
        Dim StringNumKiler8 As String = Nothing
        Dim NumGamaIndex As Integer = Cero 'Siguente numero de gama
        Dim StringIterations As String = "0" 'Numerador para hacer cada iteracion de la raiz cuadrada maxima = 100
        Dim StringEscalatorNumber As String = Nothing
        Dim StringEscalatorDivision As String = Nothing
        Dim StringEscalatorMulti As String = Nothing
        Dim StringEscalatorMovilMulti As String = Nothing
        Dim StringBaseNumBefore As String = Nothing
        Dim NumMoverColumn As Boolean = False
        Dim MyStringMerge As Boolean = False
        Dim numeroanterior As String = NumAnterior
        Dim NumMaxIterationsManually As Integer = Cero
        'Calculo de numero de gama tomando la raiz cuadrada del numero guardado en NumAnterior
        If ReIterations < Ocho Then ReIterations = 8
        ' Each pass adds 2 to NumMaxIterationsManually, the count of input digits consumed in
        ' pairs so far; it is compared with iSplitNumCentral below to place the comma.
        For NumGamaIndex = Uno To ReIterations
            NumMaxIterationsManually += Dos
            ' StringNumKiler takes the first two digits of NumAnterior, or its only digit. The
            ' branches below set StringNumKiler8 from the length of NumAnterior and the parity of
            ' Num1's length, and in some cases replace NumAnterior with the running remainder
            ' StringIterations.
            If Microsoft.VisualBasic.Strings.Len(NumAnterior) > Cero Then
                If Microsoft.VisualBasic.Strings.Len(NumAnterior) <> Uno Then
                    StringNumKiler = Microsoft.VisualBasic.Strings.Left(NumAnterior, Dos)
                Else
                    StringNumKiler = Microsoft.VisualBasic.Strings.Left(NumAnterior, Uno)
                End If
                If Microsoft.VisualBasic.Strings.Len(NumAnterior) > Uno Then
                    If Microsoft.VisualBasic.Strings.Len(NumAnterior) < Tres Then
                        If Microsoft.VisualBasic.Strings.Len(NumAnterior) > Uno Then
                            StringNumKiler8 = NumAnterior
                        Else

                            If IsIrracional(Num1) = Nothing And IsParNumber(Microsoft.VisualBasic.Strings.Len(Num1)) = True Then
                                NumAnterior = StringIterations
                                StringNumKiler8 = StringCero & StringCero
                            Else
                                If IsIrracional(Num1) = True And IsParNumber(Microsoft.VisualBasic.Strings.Len(Num1)) = False Then
                                    NumAnterior = StringIterations
                                    StringNumKiler8 = StringCero & StringCero
                                Else
                                    NumAnterior = StringIterations
                                    StringNumKiler8 = StringCero
                                End If
                            End If

                        End If
                    Else
                        If IsMayor(Microsoft.VisualBasic.Strings.Len(StringIterations), StringCero) Then
                            StringNumKiler8 = StringCero & StringCero
                        Else
                            NumAnterior = StringIterations
                            StringNumKiler8 = StringCero
                        End If
                    End If
                Else
                    If IsEqualNumber(StringIterations, StringCero) = False Then
                        StringNumKiler = StringsFormatCeros(StringIterations)
                        If IsParNumber(Microsoft.VisualBasic.Strings.Len(Num1)) = True Then
                            StringNumKiler8 = StringNumKiler & StringCero & StringCero
                        Else
                            StringNumKiler8 = StringNumKiler & StringCero
                        End If
                    End If
                End If
            Else
                StringNumKiler = StringsFormatCeros(NumAnterior)
                If IsParNumber(Microsoft.VisualBasic.Strings.Len(Num1)) = True Then
                    StringNumKiler8 = StringNumKiler & StringCero & StringCero
                Else
                    StringNumKiler8 = StringNumKiler & StringCero
                End If
            End If

            Dim NumResultadoEnteroTemporal As Integer = Cero 'Numero de elevaciones por cada cifra de gama - raiz cuadrada
            ' GetNumberRaiz returns the next digit through its ByRef Elevacion argument into
            ' NumResultadoEnteroTemporal, testing candidates against StringEscalatorMovilMulti,
            ' the doubled root carried from the previous pass.
            StringNumGeneric = GetNumberRaiz(StringNumKiler, StringEscalatorMovilMulti, NumResultadoEnteroTemporal)

            Dim StringCompletarLaResta As String = Nothing
            ' On the first pass the subtrahend is GetNumberRaiz's own return value. Later passes
            ' rebuild it as the doubled root with the new digit appended, times the digit; with 2r
            ' followed by d, this is (20r + d)·d.
            If NumGamaIndex = Uno Then
                StringCompletarLaResta = StringNumKiler & StringNumKiler8
                ' StringIterations is the running remainder: the brought-down group minus the
                ' subtrahend.
                StringIterations = RestaIntegers(StringCompletarLaResta, StringNumGeneric)
            Else
                'Comienzo desde segunda cifra en adelante y hasta al final
                StringNumGeneric = BigNumbers.Multiplicar(StringEscalatorMovilMulti & NumResultadoEnteroTemporal, NumResultadoEnteroTemporal)
                StringCompletarLaResta = StringNumKiler & StringNumKiler8
                StringIterations = RestaIntegers(StringCompletarLaResta, StringNumGeneric)
            End If

            'Tomamos el maximo para multiplicarlo por la raiz cuadrada y le añadimos los numeros calculados en la primera reiteración o segunda cifra
            '#Escalator, multiplied, addition 
            If StringEscalatorNumber <> Nothing Then
                StringEscalatorMovilMulti = BigNumbers.Multiplicar(StringEscalatorNumber, StringDos)
            Else
                StringEscalatorMovilMulti = StringIterations
            End If

            'Calculo de la cifra siguente de la raiz cuadrada calculada
            'Sumamos la cifra nueva de la raiz cuadrada
            If MyStringMerge = True Then
                StringEscalatorNumber &= CStr(NumResultadoEnteroTemporal)
                StringEscalatorMulti &= CStr(NumResultadoEnteroTemporal)
            Else
                If NumMaxIterationsManually < iSplitNumCentral Then
                    StringEscalatorMulti &= CStr(NumResultadoEnteroTemporal)
                    StringEscalatorNumber &= CStr(NumResultadoEnteroTemporal)
                Else
                    If NumMaxIterationsManually = iSplitNumCentral Then
                        StringEscalatorMulti &= CStr(NumResultadoEnteroTemporal) & StringComa
                        StringEscalatorNumber &= CStr(NumResultadoEnteroTemporal)
                        MyStringMerge = True
                    Else
                        If NumMaxIterationsManually - Uno > iSplitNumCentral Then
                            StringEscalatorMulti &= CStr(NumResultadoEnteroTemporal)
                            StringEscalatorNumber &= CStr(NumResultadoEnteroTemporal)
                        Else
                            If NumMaxIterationsManually = iSplitNumCentral + Uno Then
                                StringEscalatorMulti &= CStr(NumResultadoEnteroTemporal) & StringComa
                                StringEscalatorNumber &= CStr(NumResultadoEnteroTemporal)
                                MyStringMerge = True
                            Else
                                StringEscalatorMulti &= CStr(NumResultadoEnteroTemporal) & StringComa
                                StringEscalatorNumber &= CStr(NumResultadoEnteroTemporal)
                                MyStringMerge = True
                            End If
                        End If
                    End If
                End If
            End If
        Next NumGamaIndex

        ' The returned text gets a final "0" after the last computed digit.
        StringEscalatorMulti &= StringCero

        Return StringEscalatorMulti

    End Function
    ''' <summary>
    ''' Picks the next square-root digit. For i from 1 to 10 it takes the integer part of
    ''' (AnteriorNum followed by i) times i and stops at the first value not below GetNumber,
    ''' choosing i on an exact match and i - 1 otherwise. For GetNumber 152 and AnteriorNum 2, 25 ×
    ''' 5 = 125 stays below and 26 × 6 = 156 does not, so Elevacion becomes 5. The return value is
    ''' Elevacion squared.
    ''' </summary>
    Public Function GetNumberRaiz(ByVal GetNumber As String, ByVal AnteriorNum As String, ByRef Elevacion As Integer) As String
        Dim Result As String = StringCero
        On Error Resume Next
        Dim i As Integer = Cero
        Dim StringCondition As String = StringCero
        ' A zero AnteriorNum skips the search, leaving Elevacion as the caller passed it and
        ' returning "0". Elevacion is also left unchanged if no candidate up to 10 reaches
        ' GetNumber.
        If IsEqualCero(AnteriorNum) = False Then
            For i = Uno To Diez
                StringCondition = StringsLeft(Multiplica(AnteriorNum & i, i))
                If IsMayor(GetNumber, StringCondition) = False Then
                    If IsEqualNumber(GetNumber, StringCondition) = True Then
                        Elevacion = i
                        StringCondition = BigNumbers.Multiplicar(Elevacion, Elevacion)
                        Exit For
                    Else
                        Elevacion = i - 1
                        StringCondition = BigNumbers.Multiplicar(Elevacion, Elevacion)
                        Exit For
                    End If
                End If
            Next
        End If
        Return StringCondition
    End Function

    ''' <summary>
    ''' True when Num1 equals i squared for some i from 1 to 1000 (CIEN × Diez), that is, a perfect
    ''' square up to 1000000. Otherwise the function ends without assigning a value and returns
    ''' False. i is Static and survives between calls, but the For statement resets it on entry.
    ''' </summary>
    Public Function IsElevationNumber(ByVal Num1 As String) As Boolean
        On Error Resume Next
        Static i As Integer = Cero
        For i = Uno To CIEN * Diez
            Dim StringMultiplicar As String = BigNumbers.Multiplicar(i, i)
            If BigNumbers.IsEqualNumber(Num1, StringMultiplicar) = True Then
                Return True
            End If
        Next
    End Function

#End Region

    ''' <summary>
    ''' Even test on the last digit of the integer part, with any minus stripped: "10" and "-36,7"
    ''' are True, "7,2" is False. A lone "0" is False, because single digits accept only 2, 4, 6 and
    ''' 8 while longer integer parts also accept a final 0. Non-numbers return False.
    ''' </summary>
    Public Function IsParNumber(ByVal Num1 As String) As Boolean
        Dim Result As Boolean = False
        On Error Resume Next
        Dim StringTemporal As String = Nothing
        If BigNumbers.IsNegativeAndNumber(Num1) = False Then
            ' Comparing the Boolean with Nothing tests for False, so a string that is neither a
            ' signed nor a plain number returns False.
            If BigNumbers.IsNumber(Num1) = Nothing Then Exit Function
            StringTemporal = Num1
        Else
            StringTemporal = Right(Num1, Len(Num1) - Uno)
        End If
        If IsIrracional(StringTemporal) = True Then
            StringTemporal = StringsLeft(StringTemporal)
        End If
        If Len(StringTemporal) > Uno Then
            If CDbl(Right(StringTemporal, Uno)) = Cero Or CDbl(Right(StringTemporal, Uno)) = Dos Or CDbl(Right(StringTemporal, Uno)) = Cuatro Or CDbl(Right(StringTemporal, Uno)) = Seis Or CDbl(Right(StringTemporal, Uno)) = Ocho Then
                Result = True
            End If
        Else
            If CDbl(Right(StringTemporal, Uno)) = Dos Or CDbl(Right(StringTemporal, Uno)) = Cuatro Or CDbl(Right(StringTemporal, Uno)) = Seis Or CDbl(Right(StringTemporal, Uno)) = Ocho Then
                Result = True
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Raises Num1 to Num2. An exponent accepted by BigNumbers.IsReal takes the first branch. Up to
    ''' 1 it becomes a root of order 1 / Num2 through BigNumbers.RaizY; above 1 the result
    ''' interpolates linearly between the neighbouring integer powers. Other exponents are converted
    ''' to Integer: 0 gives 1, negatives give 1 over the positive power, and positives multiply Num1
    ''' by itself with decimals trimmed by FormatNumberDecimalsLenght.
    ''' </summary>
    Public Function ElevarAPotencia(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal Reiterations As Integer = 128, Optional ByVal LenDecimals As Integer = 16) As String
        Dim NumResult As String = "0"
        On Error Resume Next
        If Reiterations < 32 Then Reiterations = 32
        Dim NumBase As String = Num1
        Dim iLen As Integer = Cero
        Dim NumMul As String = Num1
        Dim NumTempMul As String = Num1
        Dim IntElevation As Integer = Cero

        If BigNumbers.IsReal(Num2) = True Then
            If IsMayor(Num2, StringUno) = False Then
                ' An exponent of 0,5 becomes a root of order 1 / 0,5 = 2.
                NumResult = BigNumbers.RaizY(Num1, BigNumbers.Divide(StringUno, Num2, Reiterations), Reiterations, LenDecimals)
            Else
                ' IntElevation takes the integer part of Num2 by implicit conversion. The loop
                ' then builds Num1 to that power, trimming each product to Reiterations \ 2
                ' decimals.
                IntElevation = StringsLeft(Num2)
                If BigNumbers.IsMayor(IntElevation, StringCero) = True Then
                    For iLen = Uno To IntElevation - Uno
                        NumMul = BigNumbers.FormatNumberDecimalsLenght(BigNumbers.Multiplicar(NumBase, NumMul), Reiterations \ Dos)
                    Next
                Else
                    ' An integer part of 0 or less returns Num1 times Num2 instead of a power.
                    NumResult = BigNumbers.Multiplicar(Num1, Num2)
                    Return NumResult
                End If
                NumMul = StringsFormatCeros(NumMul)
                ' NumTempMul is the next integer power up, and NumMove is the absolute gap between
                ' the two powers.
                NumTempMul = BigNumbers.Multiplicar(NumBase, NumMul)
                NumTempMul = BigNumbers.FormatNumberDecimalsLenght(NumTempMul, Reiterations \ Dos)
                NumTempMul = StringsFormatCeros(NumTempMul)
                Dim NumMove As String = BigNumbers.Restar(NumTempMul, NumMul)
                If IsNegative(NumMove) = True Then
                    NumMove = Microsoft.VisualBasic.Strings.Right(NumMove, Microsoft.VisualBasic.Strings.Len(NumMove) - Uno)
                End If
                ' NumStringV is first "1" padded with zeros to as many characters as Num2 has
                ' decimals, then reset to "10". The gap is divided by the first and the decimal
                ' digits by the second, giving gap × decimals / 10^d. For 4 to the power 2,5: 16 +
                ' (64 - 16) × 5 / 10 = 40, between 4² and 4³.
                Dim NumStringV As String = StringsToCerosToRight(StringUno, Len(StringsRight(Num2)))
                Dim NumDiv As String = BigNumbers.Divide(NumMove, NumStringV, Reiterations)
                NumStringV = StringsToCerosToRight(StringUno, Dos)
                ' Bases above 1 add the interpolated part; a base of 1 or less subtracts it, since
                ' powers of a base below 1 shrink.
                If IsMayor(Num1, "1") = True Then
                    NumResult = BigNumbers.FormatNumberDecimalsLenght(BigNumbers.Sumar(NumMul, BigNumbers.Multiplicar(NumDiv, BigNumbers.Divide(StringsRight(Num2), NumStringV, Reiterations))), Reiterations \ Dos)
                Else
                    NumResult = BigNumbers.FormatNumberDecimalsLenght(BigNumbers.Restar(NumMul, BigNumbers.Multiplicar(NumDiv, BigNumbers.Divide(StringsRight(Num2), NumStringV, Reiterations))), Reiterations \ Dos)
                End If
            End If
        Else
            ' Converts the exponent to Integer. With errors skipped, a failed conversion leaves
            ' Err set and the function returns "0".
            IntElevation = Num2
            If Err.Number <> Cero Then
                Return NumResult
            End If
            If IntElevation = Cero Then
                NumResult = CStr(Uno)
            ElseIf IntElevation < Cero Then
                ' Negative exponent: the function recurses with the positive exponent and takes
                ' the reciprocal, so 2 and -3 give 1 / 8 = 0,125.
                NumResult = BigNumbers.Divide(StringUno, ElevarAPotencia(Num1, CStr(-IntElevation), Reiterations, LenDecimals), Reiterations)
            Else
                ' Positive exponent: Num1 is multiplied by itself IntElevation - 1 times, trimmed
                ' to Reiterations decimals per step and to Reiterations - 2 at the end.
                For iLen = Uno To IntElevation - Uno
                    NumMul = BigNumbers.Multiplicar(NumBase, NumMul)
                    NumMul = BigNumbers.FormatNumberDecimalsLenght(NumMul, Reiterations)
                Next
                NumResult = BigNumbers.FormatNumberDecimalsLenght(StringsFormatCeros(NumMul), Reiterations - Dos)
            End If
        End If

        Return NumResult
    End Function

#Region "Gestion de TypeChar de Numeros Binarios, Hexadecimales y Octales"

    ''' <summary>
    ''' Converts a binary digit string to its decimal value. It walks the bits from the right, keeps
    ''' NumExpBits as the place value 1, 2, 4 and so on, and adds it through SumaIntegers for each 1
    ''' bit, so "1011" gives 1 + 2 + 8 = 11. A string with any non-binary character ends with
    ''' Nothing.
    ''' </summary>
    Public Function CBinaryToString(ByVal Num1 As String, Optional ByVal ReIterations As Integer = 128) As String
        On Error Resume Next

        Dim Number As String = Nothing

        'Validar el numero que sea Binario y escoger un proceso
        If IsBinary(Num1) = Nothing Then Exit Function

        'Factorizar en el escalador el numero de Bits para saber que letra es el dígito Binario
        Dim NumExpBits As String = StringUno
        Dim i As Integer = Cero 'Siguente numero de gama
        Dim NumMaskSwitch As String = Num1
        Dim iResult As String = "0"
        Dim NumBaseMask As String = Microsoft.VisualBasic.Strings.Len(Num1)
        For i = Uno To NumBaseMask
            Dim iGet As String = Microsoft.VisualBasic.Strings.Right(NumMaskSwitch, 1)
            If CInt(iGet) = Uno Then
                iResult = SumaIntegers(iResult, NumExpBits)
            Else
            End If
            NumExpBits = BigNumbers.Multiplicar(NumExpBits, StringDos)
            ' The remaining bits are recut from the original each pass, dropping the i rightmost.
            NumMaskSwitch = Microsoft.VisualBasic.Strings.Left(Num1, Microsoft.VisualBasic.Strings.Len(Num1) - i)
        Next

        Return iResult

    End Function

    ''' <summary>
    ''' Converts a non-negative integer string to hexadecimal by repeated division by 16, with a
    ''' division depth of at least 128. Each remainder, Num1 minus 16 times the integer part of the
    ''' quotient, becomes a hex character prepended to the result. 255 gives quotient 15,9375 and
    ''' remainder 15 (F), and the final 15 adds another F, making "FF".
    ''' </summary>
    Public Function ConvertIntegerToHexadecimal(ByVal Num1 As String, Optional ByVal NumReiterations As Integer = 128) As String
        Dim Number As String = "0"

        On Error Resume Next

        'Manda a que el numero de iteracion sea minimo 128
        If NumReiterations < 128 Then NumReiterations = 128

        'Tomamos por partes el numero de iteraciones
        Dim NumControl As String = Num1
        Dim NumHexCalculation As String = Nothing
        Dim NumPartNumber As String = Nothing
        Dim NumPartByte As Byte = 0
        ' IsMayor takes strings, so the literal 15 is converted. The loop stops once the value is
        ' 15 or less, and that last value becomes the leading digit.
        While IsMayor(NumControl, 15)
            NumHexCalculation = BigNumbers.Divide(NumControl, StringDiezySeis, NumReiterations)
            ' The remainder lies from 0 to 15, fits a Byte, and is turned into a character by
            ' GetNumLetterHex.
            NumPartByte = CByte(BigNumbers.Restar(NumControl, Multiplica(StringsLeft(NumHexCalculation), StringDiezySeis)))
            NumPartNumber = GetNumLetterHex(NumPartByte) & NumPartNumber
            NumControl = StringsLeft(NumHexCalculation)
        End While

        NumPartByte = CByte(NumControl)
        NumPartNumber = GetNumLetterHex(NumPartByte) & NumPartNumber

        Number = NumPartNumber

        'Construccion 
        Return Number

    End Function
    ''' <summary>
    ''' Octal counterpart with divisor 8, where digits are written as numbers: 64 gives remainder 0
    ''' twice and a final 1, so "100".
    ''' </summary>
    Public Function ConvertIntegerToOctal(ByVal Num1 As String, Optional ByVal NumReiterations As Integer = 128) As String
        Dim Number As String = "0"

        On Error Resume Next

        'Manda a que el numero de iteracion sea minimo 128
        If NumReiterations < 128 Then NumReiterations = 128

        'Tomamos por partes el numero de iteraciones
        Dim NumControl As String = Num1
        Dim NumOctalCalculation As String = Nothing
        Dim NumPartNumber As String = Nothing
        Dim NumPartByte As Byte = 0
        ' The loop stops once the value is 7 or less, and that value becomes the leading digit.
        While IsMayor(NumControl, 7)
            NumOctalCalculation = BigNumbers.Divide(NumControl, "8", NumReiterations)
            NumPartByte = CByte(BigNumbers.Restar(NumControl, Multiplica(StringsLeft(NumOctalCalculation), "8")))
            NumPartNumber = NumPartByte & NumPartNumber
            NumControl = StringsLeft(NumOctalCalculation)
        End While

        NumPartByte = CByte(NumControl)
        NumPartNumber = NumPartByte & NumPartNumber

        Number = NumPartNumber

        'Construccion 
        Return Number

    End Function

    ''' <summary>
    ''' Replaces each hexadecimal character by its four-bit pattern, working from the right and
    ''' prepending, so "2F" becomes "00101111". Leading zero bits are kept, and unrecognised
    ''' characters become "0000".
    ''' </summary>
    Public Function ConvertHexadecimalToBinary(ByVal Num1 As String) As String
        On Error Resume Next

        'Transformar cada digito hexadecimal en su mascara de cuatro bits
        Dim NumCounter As Integer = 0
        Dim TempNumber As String = Num1
        Dim TempResult As String = Nothing
        For NumCounter = 1 To Microsoft.VisualBasic.Strings.Len(Num1)
            'Obtencion del siguiente valor sin mover el valor original en index 0 
            Dim GetSelectCifra As String = Microsoft.VisualBasic.Strings.Right(TempNumber, 1)

            '[Variable Resultado Extendido] Ordenar y trasnformar cada digito de mascara letra hexadecimal
            TempResult = GetBinaryLetterHex(GetSelectCifra) & TempResult

            'Mover Number la siguente cifra y almacenar en variable 
            TempNumber = Microsoft.VisualBasic.Strings.Left(Num1, Microsoft.VisualBasic.Strings.Len(Num1) - NumCounter)
        Next

        Return TempResult
    End Function
    ''' <summary>
    ''' The same walk for octal with three-bit patterns: "17" becomes "001111".
    ''' </summary>
    Public Function ConvertOctalToBinary(ByVal Num1 As String) As String
        On Error Resume Next

        Dim NumCounter As Integer = 0
        Dim TempNumber As String = Num1
        Dim TempResult As String = Nothing
        For NumCounter = 1 To Microsoft.VisualBasic.Strings.Len(Num1)
            'Obtencion del siguiente valor sin mover el valor original en index 0 
            Dim GetSelectCifra As String = Microsoft.VisualBasic.Strings.Right(TempNumber, 1)

            '[Variable Resultado Extendido] Ordenar y trasnformar cada digito de mascara letra octal
            TempResult = GetBinaryLetterOctal(GetSelectCifra) & TempResult

            'Mover Number la siguente cifra y almacenar en variable 
            TempNumber = Microsoft.VisualBasic.Strings.Left(Num1, Microsoft.VisualBasic.Strings.Len(Num1) - NumCounter)
        Next

        Return TempResult
    End Function

    ''' <summary>
    ''' Converts a non-negative integer string to binary by repeated halving. Each pass divides by
    ''' 2, takes the bit from BigNumbers.MODDivision by 2, prepends it and keeps the integer part of
    ''' the quotient. 6 gives bits 0 and then 1, and the remaining 1 is prepended as the leading
    ''' bit, making "110". Zero never enters the loop and returns Nothing.
    ''' </summary>
    Public Function ConvertBinaryInteger(ByVal Num1 As String, Optional ByVal NumReIterations As Integer = 128) As String
        'Exponeciar Numero Binario List sobre base 2 para diferenciar si es 1 o 0

        On Error Resume Next

        'Manda a que el numero de iteracion sea minimo 128
        If NumReIterations < 128 Then NumReIterations = 128

        'Factorizar necesitando la longitud del cojunto y dividiendo en un simbolo de mascara final 
        Dim NumControl As String = Num1
        Dim NumBinaryCalculation As String = Nothing

        Dim NumPartNumber As String = Nothing

        Dim NumLenNumLeft As Int32 = Nothing

        ' For integer values, staying above 0,3 means the loop runs while the value is at least 1.
        ' Setting NumControl to "0" in the else branch ends it.
        While IsMayor(NumControl, "0,3")
            NumLenNumLeft = Microsoft.VisualBasic.Strings.Len(StringsLeft(Num1))
            'Dividir por 2
            NumBinaryCalculation = BigNumbers.Divide(NumControl, "2", NumReIterations)
            ' For integer input, a quotient above 0,5 means the value is at least 2, so a bit is
            ' produced and halving continues. Otherwise the value is 1 or less and becomes the
            ' leading bit.
            If IsMayor(NumBinaryCalculation, "0,5") = True Then
                'El residuo de la division por 2 decide si la cifra binaria es 0 o 1
                If IsEqualCero(BigNumbers.MODDivision(NumControl, "2", NumReIterations)) = True Then
                    NumPartNumber = StringCero & NumPartNumber
                    NumControl = StringsLeft(NumBinaryCalculation)
                Else
                    NumPartNumber = StringUno & NumPartNumber
                    NumControl = StringsLeft(NumBinaryCalculation)
                End If
            Else
                'Ultima cifra a la izquierda
                If CInt(NumControl) = Dos Then
                    NumPartNumber = Diez & NumPartNumber
                Else
                    NumPartNumber = StringsLeft(NumControl) & NumPartNumber
                End If

                NumControl = StringCero
            End If
        End While

        Return NumPartNumber

    End Function

#End Region

#Region "Gestion de comparacion de números y cadenas"
    ''' <summary>
    ''' True for a leading minus followed by a valid unsigned number; "-" alone and "-1,2,3" are
    ''' False.
    ''' </summary>
    Public Function IsNegativeAndNumber(ByVal Num1 As String) As Boolean
        Dim Result As Boolean = False
        If Microsoft.VisualBasic.Strings.Left(Num1, Uno) = StringGuion Then
            If IsNumber(Microsoft.VisualBasic.Strings.Right(Num1, Len(Num1) - Uno)) = True Then
                Result = True
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Looks only at the first character, so "-abc" is True; IsNegativeAndNumber is the check when
    ''' the rest must be a number.
    ''' </summary>
    Public Function IsNegative(ByVal Num1 As String) As Boolean
        Dim Result As Boolean = False
        If Microsoft.VisualBasic.Strings.Left(Num1, Uno) = StringGuion Then
            Result = True
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Numeric equality of two unsigned decimal strings that ignores leading zeros and trailing
    ''' decimal zeros. The decimal parts are padded with zeros to the longer one, each number is
    ''' joined without its comma, and both are padded on the left to one width before a
    ''' character-by-character comparison. "1,5" and "01,50" become "0150" and "0150". Any string
    ''' IsNumber rejects, including one with a minus, gives False.
    ''' </summary>
    Public Function IsEqualNumber(ByVal Num1 As String, ByVal Num2 As String) As Boolean
        'Se eliminan los 0 iniciales tanto del numero comparado como del numero 1¨
        'Ceros al inicio y al final de la coma decimal
        If IsNumber(Num1) = False Then Exit Function
        If IsNumber(Num2) = False Then Exit Function
        Dim Result As Boolean = False
        On Error Resume Next
        Dim NumTextoCenter As String = Nothing
        Dim i As Int32 = Cero
        Dim NumRest As Int32 = Cero
        Dim StringNum1 As String = Nothing
        Dim StringNum2 As String = Nothing
        Dim TempNum1Left As String = Nothing
        Dim TempNum2Left As String = Nothing
        Dim TempNum1Right As String = Nothing
        Dim TempNum2Right As String = Nothing
        Dim BoolCeros As Boolean = False

        'Presentar una suma justificada si la parte decimal es numero irracional alargarlo para el otro
        StringNum1 = Num1
        StringNum2 = Num2

        ' Both sides with decimals: the shorter decimal part is padded, integer and decimal digits
        ' are joined, and both joined strings are padded on the left to the longer total length.
        If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = True Then
            TempNum1Left = StringsLeft(StringNum1)
            TempNum1Right = StringsRight(StringNum1)
            TempNum2Left = StringsLeft(StringNum2)
            TempNum2Right = StringsRight(StringNum2)

            If Len(TempNum1Right) >= Len(TempNum2Right) Then
                TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
            Else
                If Len(TempNum1Right) < Len(TempNum2Right) Then
                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                End If
            End If


            StringNum2 = TempNum2Left & TempNum2Right
            StringNum1 = TempNum1Left & TempNum1Right

            If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                NumRest = Len(TempNum1Left) + Len(TempNum1Right)
            Else
                NumRest = Len(TempNum2Left) + Len(TempNum2Right)
            End If
            StringNum2 = StringsToCerosToLeft(StringNum2, NumRest)
            StringNum1 = StringsToCerosToLeft(StringNum1, NumRest)
        Else
            ' Mixed cases treat the integer side as having the decimal part "0", so 2 and 2,00
            ' compare as 200 and 200.
            If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = True Then
                TempNum1Left = StringsLeft(StringNum1)
                TempNum1Right = StringCero
                TempNum2Left = StringsLeft(StringNum2)
                TempNum2Right = StringsRight(StringNum2)
                If Len(TempNum1Right) >= Len(TempNum2Right) Then
                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                Else
                    If Len(TempNum1Right) < Len(TempNum2Right) Then
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                    End If
                End If


                StringNum1 = TempNum1Left & TempNum1Right
                StringNum2 = TempNum2Left & TempNum2Right

                If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                    NumRest = Len(TempNum1Left) + Len(TempNum1Right)
                Else
                    NumRest = Len(TempNum2Left) + Len(TempNum2Right)
                End If
                StringNum2 = StringsToCerosToLeft(StringNum2, NumRest)
                StringNum1 = StringsToCerosToLeft(StringNum1, NumRest)
            Else
                If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = False Then
                    TempNum1Left = StringsLeft(StringNum1)
                    TempNum1Right = StringsRight(StringNum1)
                    TempNum2Left = StringsLeft(StringNum2)
                    TempNum2Right = StringCero

                    If Len(TempNum1Right) >= Len(TempNum2Right) Then
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                    Else
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                    End If

                    StringNum2 = TempNum2Left & TempNum2Right
                    StringNum1 = TempNum1Left & TempNum1Right

                    If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                        NumRest = Len(TempNum1Left) + Len(TempNum1Right)
                    Else
                        NumRest = Len(TempNum2Left) + Len(TempNum2Right)
                    End If
                    StringNum2 = StringsToCerosToLeft(StringNum2, NumRest)
                    StringNum1 = StringsToCerosToLeft(StringNum1, NumRest)
                Else
                    ' Two integers are only left-padded to the same width.
                    If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = False Then
                        TempNum1Left = StringNum1
                        TempNum1Right = StringCero
                        TempNum2Left = StringNum2
                        TempNum2Right = StringCero
                        StringNum2 = TempNum2Left
                        StringNum1 = TempNum1Left

                        If Len(TempNum1Left) >= Len(TempNum2Left) Then
                            NumRest = Len(TempNum1Left)
                        Else
                            NumRest = Len(TempNum2Left)
                        End If
                        StringNum2 = StringsToCerosToLeft(TempNum2Left, NumRest)
                        StringNum1 = StringsToCerosToLeft(TempNum1Left, NumRest)
                    End If
                End If
            End If
        End If


        'Esta rutina comparara en cadena los dos numeros cifra a cifra

        TempNum1Left = StringNum1
        TempNum2Left = StringNum2
        Dim NumLengthResultsMax As Integer = Len(TempNum1Left)
        Dim NumCounter As Integer = Cero
        ' The loop runs Len + 1 times. The first two passes both look at the first character,
        ' because the recut on the first pass keeps the whole string, and each later pass looks at
        ' the next one. Result ends True only when no pair of characters differs.
        For NumCounter = Cero To NumLengthResultsMax
            'Obtencion del siguiente valor sin mover el valor original en index 0 
            Dim GetSelectCifra1 As String = Microsoft.VisualBasic.Strings.Left(TempNum1Left, Uno)
            Dim GetSelectCifra2 As String = Microsoft.VisualBasic.Strings.Left(TempNum2Left, Uno)
            If Microsoft.VisualBasic.Strings.Asc(GetSelectCifra1) = Microsoft.VisualBasic.Strings.Asc(GetSelectCifra2) Then
                Result = True
            Else
                Result = False
                Exit For
                'Fin del proceso de comparacion
            End If
            TempNum1Left = Microsoft.VisualBasic.Strings.Right(StringNum1, NumLengthResultsMax - NumCounter)
            TempNum2Left = Microsoft.VisualBasic.Strings.Right(StringNum2, NumLengthResultsMax - NumCounter)
        Next

        Return Result
    End Function

    ''' <summary>
    ''' True when every digit of the number is '0', ignoring any minus and comma: "0,000" and "-0"
    ''' are True, "0,01" is False.
    ''' </summary>
    Public Function IsEqualCero(ByVal Num1 As String) As Boolean
        Dim Result As Boolean = False
        On Error Resume Next
        Dim NumberCompleted As String = Nothing
        Dim NumPart1IntegerLeft As String = Nothing
        Dim NumPart2DecimalRight As String = Nothing
        If IsNegative(Num1) = True Then
            Num1 = Microsoft.VisualBasic.Strings.Right(Num1, Microsoft.VisualBasic.Strings.Len(Num1) - Uno)
        End If
        If IsIrracional(Num1) = True Then
            NumPart1IntegerLeft = StringsLeft(Num1)
            NumPart2DecimalRight = StringsRight(Num1)
            NumberCompleted = NumPart1IntegerLeft & NumPart2DecimalRight
        Else
            NumPart1IntegerLeft = StringsLeft(Num1)
            NumberCompleted = NumPart1IntegerLeft
        End If

        NumPart1IntegerLeft = NumberCompleted
        Dim NumLengthResultsMax As Integer = Len(NumberCompleted)

        Dim NumCounter As Integer = Cero
        For NumCounter = 1 To NumLengthResultsMax + Uno
            'Inicio del proceso de comparacion
            Err.Clear()
            Dim GetSelectCifra As String = Microsoft.VisualBasic.Strings.Left(NumPart1IntegerLeft, Uno)
            If Microsoft.VisualBasic.Strings.Asc(GetSelectCifra) = CuatroOcho Then
                Result = True
            ElseIf Microsoft.VisualBasic.Strings.Asc(GetSelectCifra) = CuatroOcho = False And GetSelectCifra <> StringComa Then
                Result = False
                'Fin del proceso de comparacion
                Exit For
            End If
            NumPart1IntegerLeft = Microsoft.VisualBasic.Strings.Right(NumberCompleted, NumLengthResultsMax - NumCounter)
        Next

        Return Result
    End Function

    ''' <summary>
    ''' True when the digits, joined without the comma, contain a digit above '0' before any other
    ''' character: "0,05" is True and "0,00" is False. Zeros keep the scan going, and the first
    ''' other character decides.
    ''' </summary>
    Public Function IsMayorCero(ByVal Num1 As String) As Boolean
        Dim Result As Boolean = False

        ' A valid negative number skips the IsNumber check and reaches the scan; anything else
        ' IsNumber rejects returns False.
        If IsNegativeAndNumber(Num1) = False Then
            If IsNumber(Num1) = Nothing Then Exit Function
        End If

        Dim StringNum1 As String = Nothing
        Dim StringNum2 As String = Nothing
        Dim TempNumbers As String = StringNum1 & StringNum2

        If IsIrracional(Num1) = True Then
            StringNum1 = StringsLeft(Num1)
            StringNum2 = StringsRight(Num1)
            TempNumbers = StringNum1 & StringNum2
        Else
            StringNum1 = StringsLeft(Num1)
            TempNumbers = StringNum1
        End If

        'Inicio del proceso de comparacion

        On Error Resume Next

        StringNum1 = TempNumbers
        Dim NumLengthResultsMax As Integer = Len(TempNumbers)
        Dim NumCounter As Integer = Cero
        For NumCounter = 1 To NumLengthResultsMax
            'Obtencion del siguiente valor sin mover el valor original en index 0 
            Dim GetSelectCifra As String = Microsoft.VisualBasic.Strings.Left(StringNum1, Uno)
            Err.Clear()
            If Microsoft.VisualBasic.Strings.Asc(GetSelectCifra) > CuatroOcho Then
                Result = True
                Exit For
            ElseIf Microsoft.VisualBasic.Strings.Asc(GetSelectCifra) = CuatroOcho Then
                Result = False
            Else
                Result = False
                'Fin del proceso de comparacion
                Exit For
            End If
            StringNum1 = Microsoft.VisualBasic.Strings.Right(TempNumbers, NumLengthResultsMax - NumCounter)
        Next

        Return Result

    End Function

    ''' <summary>
    ''' Strict greater-than for two unsigned decimal strings. It uses the same padding as
    ''' IsEqualNumber, then compares character codes from the left; the first differing position
    ''' decides, and equal strings give False. "10" against "9,99" becomes "1000" against "0999", so
    ''' True. A minus makes IsNumber fail and the result False, so signed values must be stripped
    ''' before the call.
    ''' </summary>
    Public Function IsMayor(ByVal Num1 As String, ByVal Num2 As String) As Boolean
        Dim Result As Boolean = False
        If IsNumber(Num1) = False Then Exit Function
        If IsNumber(Num2) = False Then Exit Function
        On Error Resume Next
        Dim NumRest As Integer = Cero
        Dim i As Integer = Cero
        Dim NumLengthResultsMax As Integer = Cero
        Dim StringNum1 As String = Nothing
        Dim StringNum2 As String = Nothing
        Dim TempNum1Left As String = Nothing
        Dim TempNum2Left As String = Nothing
        Dim TempNum1Right As String = Nothing
        Dim TempNum2Right As String = Nothing
        Dim BoolCeros As Boolean = False

        'Presentar una suma justificada si la parte decimal es numero irracional alargarlo para el otro
        StringNum1 = Num1
        StringNum2 = Num2

        If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = True Then
            TempNum1Left = StringsLeft(StringNum1)
            TempNum1Right = StringsRight(StringNum1)
            TempNum2Left = StringsLeft(StringNum2)
            TempNum2Right = StringsRight(StringNum2)

            If Len(TempNum1Right) >= Len(TempNum2Right) Then
                TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
            Else
                If Len(TempNum1Right) < Len(TempNum2Right) Then
                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                End If
            End If


            StringNum2 = TempNum2Left & TempNum2Right
            StringNum1 = TempNum1Left & TempNum1Right

            If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                NumRest = Len(TempNum1Left) + Len(TempNum1Right)
            Else
                NumRest = Len(TempNum2Left) + Len(TempNum2Right)
            End If
            StringNum2 = StringsToCerosToLeft(StringNum2, NumRest)
            StringNum1 = StringsToCerosToLeft(StringNum1, NumRest)
        Else
            If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = True Then
                TempNum1Left = StringsLeft(StringNum1)
                TempNum1Right = StringCero
                TempNum2Left = StringsLeft(StringNum2)
                TempNum2Right = StringsRight(StringNum2)

                If Len(TempNum1Right) >= Len(TempNum2Right) Then
                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                Else
                    If Len(TempNum1Right) < Len(TempNum2Right) Then
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                    End If
                End If

                StringNum1 = TempNum1Left & TempNum1Right
                StringNum2 = TempNum2Left & TempNum2Right

                If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                    NumRest = Len(TempNum1Left) + Len(TempNum1Right)
                Else
                    NumRest = Len(TempNum2Left) + Len(TempNum2Right)
                End If
                StringNum2 = StringsToCerosToLeft(StringNum2, NumRest)
                StringNum1 = StringsToCerosToLeft(StringNum1, NumRest)
            Else
                If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = False Then
                    TempNum1Left = StringsLeft(StringNum1)
                    TempNum1Right = StringsRight(StringNum1)
                    TempNum2Left = StringsLeft(StringNum2)
                    TempNum2Right = StringCero

                    If Len(TempNum1Right) >= Len(TempNum2Right) Then
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                    Else
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                    End If

                    StringNum2 = TempNum2Left & TempNum2Right
                    StringNum1 = TempNum1Left & TempNum1Right

                    If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                        NumRest = Len(TempNum1Left) + Len(TempNum1Right)
                    Else
                        NumRest = Len(TempNum2Left) + Len(TempNum2Right)
                    End If
                    StringNum2 = StringsToCerosToLeft(StringNum2, NumRest)
                    StringNum1 = StringsToCerosToLeft(StringNum1, NumRest)
                Else
                    If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = False Then
                        TempNum1Left = StringNum1
                        TempNum1Right = StringCero
                        TempNum2Left = StringNum2
                        TempNum2Right = StringCero
                        StringNum2 = TempNum2Left
                        StringNum1 = TempNum1Left

                        If Len(TempNum1Left) >= Len(TempNum2Left) Then
                            NumRest = Len(TempNum1Left)
                        Else
                            NumRest = Len(TempNum2Left)
                        End If
                        StringNum2 = StringsToCerosToLeft(TempNum2Left, NumRest)
                        StringNum1 = StringsToCerosToLeft(TempNum1Left, NumRest)
                    End If
                End If
            End If
        End If


        'Esta rutina comparara en cadena los dos numeros cifra a cifra

        TempNum1Left = StringNum1
        TempNum2Left = StringNum2
        Dim NumCounter As Integer = Cero
        ' NumRest is the common padded width, so every position is visited unless a difference
        ' stops the loop early.
        For NumCounter = Uno To NumRest
            'Obtencion del siguiente valor sin mover el valor original en index 0 
            Dim GetSelectCifra1 As String = Microsoft.VisualBasic.Strings.Left(TempNum1Left, Uno)
            Dim GetSelectCifra2 As String = Microsoft.VisualBasic.Strings.Left(TempNum2Left, Uno)
            If Microsoft.VisualBasic.Strings.Asc(GetSelectCifra1) > Microsoft.VisualBasic.Strings.Asc(GetSelectCifra2) Then
                Result = True
                Exit For
            ElseIf Microsoft.VisualBasic.Strings.Asc(GetSelectCifra1) < Microsoft.VisualBasic.Strings.Asc(GetSelectCifra2) Then
                Result = False
                'Fin del proceso de comparacion
                Exit For
            End If
            TempNum1Left = Microsoft.VisualBasic.Strings.Right(StringNum1, NumRest - NumCounter)
            TempNum2Left = Microsoft.VisualBasic.Strings.Right(StringNum2, NumRest - NumCounter)
        Next

        Return Result

    End Function

    ''' <summary>
    ''' Greater-than-or-equal with the same padding. Matching characters keep Result True, the first
    ''' higher character in Num1 returns True, and the first lower one returns False, so equal
    ''' numbers give True.
    ''' </summary>
    Public Function IsMayorAndEqual(ByVal Num1 As String, ByVal Num2 As String) As Boolean
        Dim Result As Boolean = False
        If IsNumber(Num1) = False Then Exit Function
        If IsNumber(Num2) = False Then Exit Function
        On Error Resume Next
        Dim NumRest As Integer = Cero
        Dim i As Integer = Cero
        Dim NumLengthResultsMax As Integer = Cero
        Dim StringNum1 As String = Nothing
        Dim StringNum2 As String = Nothing
        Dim TempNum1Left As String = Nothing
        Dim TempNum2Left As String = Nothing
        Dim TempNum1Right As String = Nothing
        Dim TempNum2Right As String = Nothing
        Dim BoolCeros As Boolean = False

        'Presentar una suma justificada si la parte decimal es numero irracional alargarlo para el otro
        StringNum1 = Num1
        StringNum2 = Num2

        If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = True Then
            TempNum1Left = StringsLeft(StringNum1)
            TempNum1Right = StringsRight(StringNum1)
            TempNum2Left = StringsLeft(StringNum2)
            TempNum2Right = StringsRight(StringNum2)

            If Len(TempNum1Right) >= Len(TempNum2Right) Then
                TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
            Else
                If Len(TempNum1Right) < Len(TempNum2Right) Then
                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                End If
            End If


            StringNum2 = TempNum2Left & TempNum2Right
            StringNum1 = TempNum1Left & TempNum1Right

            If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                NumRest = Len(TempNum1Left) + Len(TempNum1Right)
            Else
                NumRest = Len(TempNum2Left) + Len(TempNum2Right)
            End If
            StringNum2 = StringsToCerosToLeft(StringNum2, NumRest)
            StringNum1 = StringsToCerosToLeft(StringNum1, NumRest)
        Else
            If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = True Then
                TempNum1Left = StringsLeft(StringNum1)
                TempNum1Right = StringCero
                TempNum2Left = StringsLeft(StringNum2)
                TempNum2Right = StringsRight(StringNum2)

                If Len(TempNum1Right) >= Len(TempNum2Right) Then
                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                Else
                    If Len(TempNum1Right) < Len(TempNum2Right) Then
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                    End If
                End If

                StringNum1 = TempNum1Left & TempNum1Right
                StringNum2 = TempNum2Left & TempNum2Right

                If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                    NumRest = Len(TempNum1Left) + Len(TempNum1Right)
                Else
                    NumRest = Len(TempNum2Left) + Len(TempNum2Right)
                End If
                StringNum2 = StringsToCerosToLeft(StringNum2, NumRest)
                StringNum1 = StringsToCerosToLeft(StringNum1, NumRest)
            Else
                If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = False Then
                    TempNum1Left = StringsLeft(StringNum1)
                    TempNum1Right = StringsRight(StringNum1)
                    TempNum2Left = StringsLeft(StringNum2)
                    TempNum2Right = StringCero

                    If Len(TempNum1Right) >= Len(TempNum2Right) Then
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                    Else
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                    End If

                    StringNum2 = TempNum2Left & TempNum2Right
                    StringNum1 = TempNum1Left & TempNum1Right

                    If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                        NumRest = Len(TempNum1Left) + Len(TempNum1Right)
                    Else
                        NumRest = Len(TempNum2Left) + Len(TempNum2Right)
                    End If
                    StringNum2 = StringsToCerosToLeft(StringNum2, NumRest)
                    StringNum1 = StringsToCerosToLeft(StringNum1, NumRest)
                Else
                    If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = False Then
                        TempNum1Left = StringNum1
                        TempNum1Right = StringCero
                        TempNum2Left = StringNum2
                        TempNum2Right = StringCero
                        StringNum2 = TempNum2Left
                        StringNum1 = TempNum1Left

                        If Len(TempNum1Left) >= Len(TempNum2Left) Then
                            NumRest = Len(TempNum1Left)
                        Else
                            NumRest = Len(TempNum2Left)
                        End If
                        StringNum2 = StringsToCerosToLeft(TempNum2Left, NumRest)
                        StringNum1 = StringsToCerosToLeft(TempNum1Left, NumRest)
                    End If
                End If
            End If
        End If


        'Esta rutina comparara en cadena los dos numeros cifra a cifra

        TempNum1Left = StringNum1
        TempNum2Left = StringNum2
        NumLengthResultsMax = Len(StringNum1)
        Dim NumCounter As Integer = Cero
        For NumCounter = Uno To NumLengthResultsMax
            'Obtencion del siguiente valor sin mover el valor original en index 0 
            Dim GetSelectCifra1 As String = Microsoft.VisualBasic.Strings.Left(StringNum1, Uno)
            Dim GetSelectCifra2 As String = Microsoft.VisualBasic.Strings.Left(StringNum2, Uno)
            If Microsoft.VisualBasic.Strings.Asc(GetSelectCifra1) = Microsoft.VisualBasic.Strings.Asc(GetSelectCifra2) Then
                Result = True
            ElseIf Microsoft.VisualBasic.Strings.Asc(GetSelectCifra1) > Microsoft.VisualBasic.Strings.Asc(GetSelectCifra2) Then
                Result = True
                'Fin del proceso de comparacion
                Exit For
            ElseIf Microsoft.VisualBasic.Strings.Asc(GetSelectCifra1) < Microsoft.VisualBasic.Strings.Asc(GetSelectCifra2) Then
                Result = False
                Exit For
            End If
            ' Slices come from the padded copies saved in TempNum1Left and TempNum2Left, because
            ' StringNum1 and StringNum2 are the shrinking working strings.
            StringNum1 = Microsoft.VisualBasic.Strings.Right(TempNum1Left, NumLengthResultsMax - NumCounter)
            StringNum2 = Microsoft.VisualBasic.Strings.Right(TempNum2Left, NumLengthResultsMax - NumCounter)
        Next

        Return Result

    End Function

#End Region

#Region "Gestion de rutinas Enteras"
    ''' <summary>
    ''' True when every character is a digit; a minus, a comma or an empty string gives False. In
    ''' Visual Basic, "" = Nothing is True, so the first check also catches empty strings.
    ''' </summary>
    Public Function IsEntero(ByVal Num1 As String) As Boolean
        Dim Result As Boolean = False
        If Num1 = Nothing Then Exit Function
        On Error Resume Next
        Dim NumLen As Int32 = Microsoft.VisualBasic.Strings.Len(Num1)
        If Err.Number <> Cero Then
            Exit Function
        End If
        Dim TempNumbers As String = Num1
        For i As Int32 = Uno To NumLen
            Dim Getnumbers As String = Microsoft.VisualBasic.Strings.Left(TempNumbers, Uno)
            If Microsoft.VisualBasic.Strings.Asc(Getnumbers) >= CuatroOcho And Microsoft.VisualBasic.Strings.Asc(Getnumbers) <= CincoSiete Then
                Result = True
            Else
                Result = False
                Exit For
            End If
            TempNumbers = Microsoft.VisualBasic.Strings.Right(Num1, NumLen - i)
        Next

        Return Result

    End Function

    ''' <summary>
    ''' Digits plus upper-case A to F (codes 65 to 70); lower-case letters give False.
    ''' </summary>
    Public Function IsHexadecimal(ByVal Num1 As String) As Boolean
        Dim Result As Boolean = False
        If Num1 = Nothing Then Exit Function
        On Error Resume Next
        Dim NumLen As Int32 = Microsoft.VisualBasic.Strings.Len(Num1)
        If Err.Number <> Cero Then
            Exit Function
        End If
        Dim TempNumbers As String = Num1
        For i As Int32 = Uno To NumLen
            Dim Getnumbers As String = Microsoft.VisualBasic.Strings.Left(TempNumbers, Uno)
            If (Microsoft.VisualBasic.Strings.Asc(Getnumbers) >= CuatroOcho And Microsoft.VisualBasic.Strings.Asc(Getnumbers) <= CincoSiete) Or (Microsoft.VisualBasic.Strings.Asc(Getnumbers) >= 65 And Microsoft.VisualBasic.Strings.Asc(Getnumbers) <= 70) Then
                Result = True
            Else
                Result = False
                Exit For
            End If
            TempNumbers = Microsoft.VisualBasic.Strings.Right(Num1, NumLen - i)
        Next

        Return Result
    End Function

    ''' <summary>
    ''' Digits 0 to 7 only; code 55 is '7'.
    ''' </summary>
    Public Function IsOctal(ByVal Num1 As String) As Boolean
        Dim Result As Boolean = False
        If Num1 = Nothing Then Exit Function
        On Error Resume Next
        Dim NumLen As Int32 = Microsoft.VisualBasic.Strings.Len(Num1)
        If Err.Number <> Cero Then
            Exit Function
        End If
        Dim TempNumbers As String = Num1
        For i As Int32 = Uno To NumLen
            Dim Getnumbers As String = Microsoft.VisualBasic.Strings.Left(TempNumbers, Uno)
            If Microsoft.VisualBasic.Strings.Asc(Getnumbers) >= CuatroOcho And Microsoft.VisualBasic.Strings.Asc(Getnumbers) <= 55 Then
                Result = True
            Else
                Result = False
                Exit For
            End If
            TempNumbers = Microsoft.VisualBasic.Strings.Right(Num1, NumLen - i)
        Next
        Return Result
    End Function

    ''' <summary>
    ''' True whenever the string contains a comma. Digits are passed over, and other characters
    ''' neither pass nor fail, so this is no full number check. The module uses it to choose between
    ''' its integer and decimal-part code paths.
    ''' </summary>
    Public Function IsIrracional(ByVal Num1 As String) As Boolean
        Dim Result As Boolean = False
        If Num1 = Nothing Then Exit Function
        On Error Resume Next
        Dim iLength As Int32 = Microsoft.VisualBasic.Strings.Len(Num1)
        If Err.Number <> Cero Then
            Exit Function
        End If
        Dim TempNumbers As String = Num1
        Dim BoolContinue2 As Boolean = False
        For i As Int32 = Uno To iLength
            Dim Getnumbers As String = Microsoft.VisualBasic.Strings.Left(TempNumbers, Uno)
            If (Microsoft.VisualBasic.Strings.Asc(Getnumbers) >= CuatroOcho And Microsoft.VisualBasic.Strings.Asc(Getnumbers) <= CincoSiete) Then
            ElseIf Getnumbers = StringComa Then
                If BoolContinue2 = True Then
                    Result = False
                    Exit For
                End If
                BoolContinue2 = True
                Result = True
            End If
            TempNumbers = Microsoft.VisualBasic.Strings.Right(Num1, iLength - i)
        Next
        If BoolContinue2 = True Then Result = True
        Return Result
    End Function

    ''' <summary>
    ''' Only '0' and '1' (codes 48 and 49) pass.
    ''' </summary>
    Public Function IsBinary(ByVal Num1 As String) As Boolean
        Dim Result As Boolean = False
        If Num1 = Nothing Then Exit Function
        On Error Resume Next
        Dim NumLen As Int32 = Microsoft.VisualBasic.Strings.Len(Num1)
        If Err.Number <> Cero Then
            Exit Function
        End If
        Dim TempNumbers As String = Num1
        For i As Int32 = Uno To NumLen
            Dim Getnumbers As String = Microsoft.VisualBasic.Strings.Left(TempNumbers, Uno)
            If Microsoft.VisualBasic.Strings.Asc(Getnumbers) >= CuatroOcho And Microsoft.VisualBasic.Strings.Asc(Getnumbers) <= 49 Then
                Result = True
            Else
                Result = False
                Exit For
            End If
            TempNumbers = Microsoft.VisualBasic.Strings.Right(Num1, NumLen - i)
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Unsigned decimal check: digits with at most one comma that is neither first nor last. "12,5"
    ''' passes; ",5", "5,", "1,2,3", "-5" and empty strings fail.
    ''' </summary>
    Public Function IsNumber(ByVal Num1 As String) As Boolean
        Dim Result As Boolean = False
        If Num1 = Nothing Then Exit Function
        On Error Resume Next
        Dim NumLen As Int32 = Microsoft.VisualBasic.Strings.Len(Num1)
        If Err.Number <> Cero Then
            Exit Function
        End If
        Dim TempNumbers As String = Num1
        Dim Realcoma As Boolean = False
        For i As Int32 = Uno To NumLen
            Dim Getnumbers As String = Microsoft.VisualBasic.Strings.Left(TempNumbers, Uno)
            If Microsoft.VisualBasic.Strings.Asc(Getnumbers) >= CuatroOcho And Microsoft.VisualBasic.Strings.Asc(Getnumbers) <= CincoSiete Then
                Result = True
            ElseIf Getnumbers = StringComa Then
                If Realcoma = True Then
                    Result = False
                    Exit For
                End If
                If i = Uno Or i = NumLen Then
                    Result = False
                    Exit For
                End If
                Realcoma = True
                Result = True
            Else
                Result = False
                Exit For
            End If
            TempNumbers = Microsoft.VisualBasic.Strings.Right(Num1, NumLen - i)
        Next

        Return Result
    End Function

    ''' <summary>
    ''' Removes every period, undoing FormatNumberViewMiles, so "1.234,5" gives "1234,5". Replace
    ''' treats Nothing as an empty replacement.
    ''' </summary>
    Public Function FormatNumberHiddenMiles(ByVal Num1 As String) As String
        Return Microsoft.VisualBasic.Strings.Replace(Num1, StringPunto, Nothing)
    End Function

    ''' <summary>
    ''' The minus and the decimal part are kept as they are, and input that is not a number after
    ''' the minus comes back unchanged.
    ''' </summary>
    Public Function FormatNumberViewMiles(ByVal Num1 As String) As String
        'Esta rutina inserta un punto cada tres cifras a la izquierda de la coma decimal

        Dim Negative As Boolean = False
        Dim StringNum1 As String = Num1
        If IsNegative(StringNum1) = True Then
            StringNum1 = Microsoft.VisualBasic.Strings.Right(Num1, Microsoft.VisualBasic.Strings.Len(Num1) - Uno)
            Negative = True
        End If

        'Validar el numero que sea un numero normal
        If IsNumber(StringNum1) = Nothing Then Return Num1

        Dim BinString As String = Nothing
        If IsIrracional(StringNum1) = True Then
            'Separar parte entera
            Dim PartRight As String = StringsLeft(StringNum1)
            Dim NumCounterContador As Integer = 0
            Dim TemporalRegresive As String = PartRight
            For i As Int32 = Uno To Microsoft.VisualBasic.Strings.Len(TemporalRegresive)
                Dim Numsobrantemenos3 As String = Microsoft.VisualBasic.Strings.Right(TemporalRegresive, Uno)
                ' The counter marks the third digit of each group from the right and puts a period
                ' in front of it, so "1234" builds 4, 34, .234 and then 1.234.
                If NumCounterContador = Dos Then
                    BinString = StringPunto & Numsobrantemenos3 & BinString
                    NumCounterContador = Cero
                Else
                    BinString = Numsobrantemenos3 & BinString
                    NumCounterContador += Uno
                End If
                TemporalRegresive = Microsoft.VisualBasic.Strings.Left(PartRight, Microsoft.VisualBasic.Strings.Len(PartRight) - i)
            Next

            'Verificar si no ha sido procesado ningun punto coreguir eliminando el primero de la cadena
            If Microsoft.VisualBasic.Strings.Left(BinString, Uno) = StringPunto Then
                BinString = Microsoft.VisualBasic.Strings.Right(BinString, Microsoft.VisualBasic.Strings.Len(BinString) - Uno)
            End If

            If Negative = False Then
                Return BinString & StringComa & StringsRight(StringNum1)
            Else
                Return StringGuion & BinString & StringComa & StringsRight(StringNum1)
            End If
        Else
            'Numero alajado y digitos habilitados desde la derecha
            Dim NumTempleCounterContador As Integer = 0
            Dim NumTempleReversed As String = StringNum1
            ' Integer branch: the same grouping over the whole string.
            For i As Int32 = Uno To Microsoft.VisualBasic.Strings.Len(NumTempleReversed)
                Dim NumTempleNum3 As String = Microsoft.VisualBasic.Strings.Right(NumTempleReversed, Uno)
                If NumTempleCounterContador = Dos Then
                    BinString = StringPunto & NumTempleNum3 & BinString
                    NumTempleCounterContador = Cero
                Else
                    BinString = NumTempleNum3 & BinString
                    NumTempleCounterContador += Uno
                End If
                NumTempleReversed = Microsoft.VisualBasic.Strings.Left(StringNum1, Microsoft.VisualBasic.Strings.Len(StringNum1) - i)
            Next

            'Verificar si no ha sido procesado ningun punto coreguir eliminando el primero de la cadena
            If Microsoft.VisualBasic.Strings.Left(BinString, Uno) = StringPunto Then
                BinString = Microsoft.VisualBasic.Strings.Right(BinString, Microsoft.VisualBasic.Strings.Len(BinString) - Uno)
            End If

            If Negative = False Then
                Return BinString
            Else
                Return StringGuion & BinString
            End If
        End If
    End Function

    ''' <summary>
    ''' Adds two unsigned digit strings from the right, one digit pair per pass, with the longer
    ''' string setting the number of passes. PellenoMath.Suma receives the two digits and the carry,
    ''' and a two-character result is read as carry digit then result digit. "95" plus "7" gives 2
    ''' with carry 1, then 0 with carry 1, and the final carry makes "102".
    ''' </summary>
    Public Function SumaIntegers(ByVal Num1 As String, ByVal Num2 As String) As String
        Dim Result As String = Nothing
        Dim SumLen1 As Int32 = Microsoft.VisualBasic.Strings.Len(Num1)
        Dim SumLen2 As Int32 = Microsoft.VisualBasic.Strings.Len(Num2)

        'Tomamos los numeros en conjuntos enteros naturales
        'Los guardamos en referencia
        Dim NumTemp1 As String = Num1
        Dim NumTemp2 As String = Num2
        Dim TempNum1 As String = Num1
        Dim TempNum2 As String = Num2
        Dim SumLength1 As Int32 = Microsoft.VisualBasic.Strings.Len(Num1)
        Dim SumLength2 As Int32 = Microsoft.VisualBasic.Strings.Len(Num2)

        If SumLen1 >= SumLen2 Then
            TempNum1 = Num1
            TempNum2 = Num2
            SumLength1 = Microsoft.VisualBasic.Strings.Len(Num1)
            SumLength2 = Microsoft.VisualBasic.Strings.Len(Num2)
        Else
            TempNum1 = Num2
            TempNum2 = Num1
            SumLength1 = Microsoft.VisualBasic.Strings.Len(Num2)
            SumLength2 = Microsoft.VisualBasic.Strings.Len(Num1)
        End If
        Dim NumAcumularDesbordamiento As Int32 = 0
        For i As Int32 = 1 To SumLength1
            Err.Clear()
            Dim tempum1 As String = Microsoft.VisualBasic.Strings.Right(TempNum1, Uno)
            Dim tempum2 As String = Nothing
            ' Once the shorter string is used up, Left returns "", which equals Nothing in this
            ' comparison, so its missing digits count as 0.
            If TempNum2 <> Nothing Then
                tempum2 = Microsoft.VisualBasic.Strings.Right(TempNum2, Uno)
            Else
                tempum2 = StringCero
            End If

            Dim result1 As String = PellenoMath.Suma(CInt(tempum1), CInt(tempum2), NumAcumularDesbordamiento)
            If Microsoft.VisualBasic.Strings.Len(result1) = Dos Then
                NumAcumularDesbordamiento = Microsoft.VisualBasic.Strings.Left(result1, Uno)
                Result = Microsoft.VisualBasic.Strings.Right(result1, Uno) & Result
            Else
                Result = result1 & Result
                NumAcumularDesbordamiento = 0
            End If

            ' Both operands are recut from the originals each pass. The length check switches the
            ' shorter one to Nothing before Left would get a negative length.
            If SumLen1 >= SumLen2 Then
                TempNum1 = Microsoft.VisualBasic.Strings.Left(Num1, SumLen1 - i)
                If SumLen2 - i >= Cero Then
                    TempNum2 = Microsoft.VisualBasic.Strings.Left(Num2, SumLen2 - i)
                Else
                    TempNum2 = Nothing
                End If
            Else
                TempNum1 = Microsoft.VisualBasic.Strings.Left(Num2, SumLen2 - i)
                If SumLen1 - i >= Cero Then
                    TempNum2 = Microsoft.VisualBasic.Strings.Left(Num1, SumLen1 - i)
                Else
                    TempNum2 = Nothing
                End If

            End If

        Next

        ' A carry left after the last pass becomes a new leading digit.
        If NumAcumularDesbordamiento > 0 Then
            Result = NumAcumularDesbordamiento & Result
        End If

        Return Result

    End Function

    ''' <summary>
    ''' Decimal addition. Both operands get decimal parts of equal length (an integer gets "0"), the
    ''' comma is dropped, SumaIntegers adds the digit strings, and the comma goes back NumPart
    ''' digits from the right. "12" plus "0,5" adds 120 and 05 into 125 and returns "12,5". Two
    ''' integers also get the "0" decimal part, so "12" plus "3" returns "15,0". No branch here
    ''' looks at a minus sign.
    ''' </summary>
    Public Function Suma(ByVal Num1 As String, ByVal Num2 As String) As String
        Dim NumResultado As String = Nothing
        Dim NumResultadoDecimal As String = Nothing
        Dim NumResultadoInteger As String = Nothing

        On Error Resume Next

        'Presentar una suma justificada si la parte decimal es numero irracional alargarlo para el otro

        Dim NumPart As Int32 = Nothing

        Dim StringNum1 As String = Num1
        Dim StringNum2 As String = Num2

        If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = True Then
            Dim TempNum1Left As String = StringsLeft(StringNum1)
            Dim TempNum1Right As String = StringsRight(StringNum1)
            Dim TempNum2Left As String = StringsLeft(StringNum2)
            Dim TempNum2Right As String = StringsRight(StringNum2)

            If Len(TempNum1Right) >= Len(TempNum2Right) Then
                TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                NumPart = Len(TempNum1Right)
            Else
                If Len(TempNum1Right) < Len(TempNum2Right) Then
                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                    NumPart = Len(TempNum2Right)
                End If
            End If


            StringNum2 = TempNum2Left & TempNum2Right
            StringNum1 = TempNum1Left & TempNum1Right
            StringNum2 = StringsToCerosToLeft(StringNum2, NumPart)
            StringNum1 = StringsToCerosToLeft(StringNum1, NumPart)
        Else
            If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = True Then
                Dim TempNum1Left As String = StringNum1
                Dim TempNum1Right As String = StringCero
                Dim TempNum2Left As String = StringsLeft(StringNum2)
                Dim TempNum2Right As String = StringsRight(StringNum2)

                If Len(TempNum1Right) >= Len(TempNum2Right) Then
                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                    NumPart = Len(TempNum1Right)
                Else
                    If Len(TempNum1Right) < Len(TempNum2Right) Then
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                        NumPart = Len(TempNum2Right)
                    End If
                End If

                StringNum1 = TempNum1Left & TempNum1Right
                StringNum2 = TempNum2Left & TempNum2Right
                StringNum2 = StringsToCerosToLeft(StringNum2, NumPart)
                StringNum1 = StringsToCerosToLeft(StringNum1, NumPart)
            Else
                If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = False Then
                    Dim TempNum1Left As String = StringsLeft(StringNum1)
                    Dim TempNum1Right As String = StringsRight(StringNum1)
                    Dim TempNum2Left As String = StringNum2
                    Dim TempNum2Right As String = StringCero

                    If Len(TempNum1Right) >= Len(TempNum2Right) Then
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                        NumPart = Len(TempNum1Right)
                    Else
                        If Len(TempNum1Right) < Len(TempNum2Right) Then
                            TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                            TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                            NumPart = Len(TempNum2Right)
                        End If
                    End If

                    StringNum2 = TempNum2Left & TempNum2Right
                    StringNum1 = TempNum1Left & TempNum1Right
                    StringNum2 = StringsToCerosToLeft(StringNum2, NumPart)
                    StringNum1 = StringsToCerosToLeft(StringNum1, NumPart)
                Else
                    If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = False Then
                        Dim TempNum1Left As String = StringNum1
                        Dim TempNum1Right As String = StringCero
                        Dim TempNum2Left As String = StringNum2
                        Dim TempNum2Right As String = StringCero

                        If Len(TempNum1Right) >= Len(TempNum2Right) Then
                            TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                            TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                            NumPart = Len(TempNum1Right)
                        Else
                            If Len(TempNum1Right) < Len(TempNum2Right) Then
                                TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                                TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                                NumPart = Len(TempNum2Right)
                            End If
                        End If

                        StringNum1 = TempNum1Left & TempNum1Right
                        StringNum2 = TempNum2Left & TempNum2Right
                        StringNum2 = StringsToCerosToLeft(StringNum2, NumPart)
                        StringNum1 = StringsToCerosToLeft(StringNum1, NumPart)
                    End If
                End If
            End If
        End If
        NumResultadoInteger = SumaIntegers(StringNum1, StringNum2)

        ' NumPart is the shared decimal length, and the integer sum is split that many digits from
        ' the right.
        If NumPart <> Cero Then
            Dim StringResultDecimals As String = Nothing
            Dim StringFirstDecimals As String = Nothing
            StringFirstDecimals = Microsoft.VisualBasic.Strings.Left(NumResultadoInteger, Len(NumResultadoInteger) - NumPart)
            StringResultDecimals = Microsoft.VisualBasic.Strings.Right(NumResultadoInteger, NumPart)
            NumResultadoDecimal = StringFirstDecimals & StringComa & StringResultDecimals
        Else
            NumResultadoDecimal = NumResultadoInteger
        End If

        Return NumResultadoDecimal
    End Function

    ''' <summary>
    ''' Maps -1 to -9 onto 9 to 1 (ten plus the value), so -3 gives 7; 0, positive values and values
    ''' below -9 give 0.
    ''' </summary>
    Public Function InvertNum(ByVal Num1 As Integer) As Integer
        Dim Result As Integer = Cero
        Select Case Num1
            Case -1
                Result = NUEVE
            Case -2
                Result = OCHO
            Case -3
                Result = SIETE
            Case -4
                Result = SEIS
            Case -5
                Result = CINCO
            Case -6
                Result = CUATRO
            Case -7
                Result = TRES
            Case -8
                Result = DOS
            Case -9
                Result = UNO
        End Select
        Return Result
    End Function

    ''' <summary>
    ''' Subtracts unsigned digit strings. Both are left-padded to the longer length, the smaller is
    ''' taken from the larger digit by digit with a borrow flag, and a minus is prefixed when Num2
    ''' is greater. PellenoMath.Resta is given the two digits and 0. Padding zeros stay in the
    ''' output, so "100" minus "99" works on "100" and "099" and returns "001". Callers such as
    ''' DivideIntegers pass results through StringsFormatCeros.
    ''' </summary>
    Public Function RestaIntegers(ByRef Num1 As String, ByRef Num2 As String) As String
        Dim Result As String = Nothing
        Dim StringNum1 As String = Num1
        Dim StringNum2 As String = Num2
        Dim NumLengthResultsMax As Integer = Cero
        If Len(Num1) >= Len(Num2) Then
            NumLengthResultsMax = Len(Num1)
        Else
            NumLengthResultsMax = Len(Num2)
        End If

        'Ceros al inicio y al final de la coma decimal

        Dim TempZeroNum1 As String = StringsToCerosToLeft(StringNum1, NumLengthResultsMax)
        Dim TempZeroNum2 As String = StringsToCerosToLeft(StringNum2, NumLengthResultsMax)

        If IsMayor(TempZeroNum2, TempZeroNum1) = False Then
            StringNum1 = TempZeroNum1
            StringNum2 = TempZeroNum2
            Dim NumAcumularDesbordamiento As Int32 = 0


            For i As Int32 = 1 To Len(StringNum1)
                Dim tempum1 As String = Microsoft.VisualBasic.Strings.Right(TempZeroNum1, Uno)
                Dim tempum2 As String = Microsoft.VisualBasic.Strings.Right(TempZeroNum2, Uno)
                Dim result1 As String = PellenoMath.Resta(CInt(tempum1), CInt(tempum2), Cero)
                ' Negative digit difference: ten is added, one more is taken off if a borrow is
                ' pending, and a borrow is raised for the next digit. "52" minus "17" gives 10 - 5
                ' = 5 here, then 5 - 1 - 1 = 3, so "35".
                If CInt(result1) < Cero Then
                    If NumAcumularDesbordamiento > Cero Then
                        If DIEZ + CInt(result1) - Uno < Cero Then
                            result1 = DIEZ + (DIEZ + CInt(result1)) - Uno & Result
                        Else
                            Result = DIEZ + CInt(result1) - Uno & Result
                        End If
                    Else
                        Result = DIEZ + CInt(result1) & Result
                    End If

                    NumAcumularDesbordamiento = Uno
                ElseIf CInt(result1) = Cero Then
                    If NumAcumularDesbordamiento > Cero Then
                        If Diez + CInt(result1) - Uno < Cero Then
                            result1 = Diez + (DIEZ + CInt(result1)) - Uno & Result
                            NumAcumularDesbordamiento = Uno
                        Else
                            Result = DIEZ + CInt(result1) - Uno & Result
                            NumAcumularDesbordamiento = Uno
                        End If
                    Else
                        Result = result1 & Result
                        NumAcumularDesbordamiento = Cero
                    End If
                Else
                    ' Positive difference: a pending borrow takes 1 off and is cleared.
                    If NumAcumularDesbordamiento > Cero Then
                        If DIEZ + CInt(result1) - Uno < Cero Then
                            result1 = DIEZ + CInt(result1) - Uno & Result
                            NumAcumularDesbordamiento = Cero
                        Else
                            Result = CInt(result1) - Uno & Result
                            NumAcumularDesbordamiento = Cero
                        End If
                    Else
                        Result = result1 & Result
                        NumAcumularDesbordamiento = Cero
                    End If
                End If
                TempZeroNum1 = Microsoft.VisualBasic.Strings.Left(StringNum1, Len(StringNum1) - i)
                TempZeroNum2 = Microsoft.VisualBasic.Strings.Left(StringNum2, Len(StringNum2) - i)
            Next

            ' A borrow still pending after the last digit is taken from the leading result digit.
            If NumAcumularDesbordamiento > Cero Then
                Result = PellenoMath.Resta(CInt(Microsoft.VisualBasic.Strings.Left(Result, Uno)), Uno, Cero) & Microsoft.VisualBasic.Strings.Right(Result, Len(Result) - Uno)
            End If

        Else
            ' Num2 is larger, so the padded operands swap roles to keep the larger one as the
            ' minuend, and the sign is added at the end.
            StringNum2 = TempZeroNum1
            StringNum1 = TempZeroNum2
            Dim NumAcumularDesbordamiento As Int32 = 0

            For i As Int32 = 1 To Len(StringNum2)
                Dim tempum1 As String = Microsoft.VisualBasic.Strings.Right(TempZeroNum2, Uno)
                Dim tempum2 As String = Microsoft.VisualBasic.Strings.Right(TempZeroNum1, Uno)
                Dim result1 As String = PellenoMath.Resta(CInt(tempum1), CInt(tempum2), Cero)
                If CInt(result1) < Cero Then
                    If NumAcumularDesbordamiento > Cero Then
                        If DIEZ + CInt(result1) - Uno < Cero Then
                            result1 = DIEZ + (DIEZ + CInt(result1)) - Uno & Result
                        Else
                            Result = DIEZ + CInt(result1) - Uno & Result
                        End If
                    Else
                        Result = DIEZ + CInt(result1) & Result
                    End If

                    NumAcumularDesbordamiento = Uno
                ElseIf CInt(result1) = Cero Then
                    If NumAcumularDesbordamiento > Cero Then
                        If Diez + CInt(result1) - Uno < Cero Then
                            result1 = Diez + (DIEZ + CInt(result1)) - Uno & Result
                            NumAcumularDesbordamiento = Uno
                        Else
                            Result = DIEZ + CInt(result1) - Uno & Result
                            NumAcumularDesbordamiento = Uno
                        End If
                    Else
                        Result = result1 & Result
                        NumAcumularDesbordamiento = Cero
                    End If
                Else
                    If NumAcumularDesbordamiento > Cero Then
                        If DIEZ + CInt(result1) - Uno < Cero Then
                            result1 = DIEZ + CInt(result1) - Uno & Result
                            NumAcumularDesbordamiento = Cero
                        Else
                            Result = CInt(result1) - Uno & Result
                            NumAcumularDesbordamiento = Cero
                        End If
                    Else
                        Result = result1 & Result
                        NumAcumularDesbordamiento = Cero
                    End If
                End If
                TempZeroNum2 = Microsoft.VisualBasic.Strings.Left(StringNum1, Len(StringNum1) - i)
                TempZeroNum1 = Microsoft.VisualBasic.Strings.Left(StringNum2, Len(StringNum2) - i)
            Next

            If NumAcumularDesbordamiento > Cero Then
                Result = PellenoMath.Resta(CInt(Microsoft.VisualBasic.Strings.Left(Result, Uno)), Uno, Cero) & Microsoft.VisualBasic.Strings.Right(Result, Len(Result) - Uno)
            End If

        End If


        ' The sign comes from comparing the original operands.
        If IsMayor(Num2, Num1) Then
            Result = StringGuion & Result
        End If

        Return Result
    End Function

    ''' <summary>
    ''' Decimal subtraction. Decimal parts are padded to equal length, the comma is dropped, and
    ''' both strings are left-padded to one width before RestaIntegers; NumParte, the shared decimal
    ''' length, then places the comma again. "5,25" minus "1,5" works on 525 and 150 and returns
    ''' "3,75". For two integers NumParte ends at 0, and the RestaIntegers result is returned as it
    ''' is.
    ''' </summary>
    Public Function Resta(ByRef Num1 As String, ByRef Num2 As String) As String
        Dim NumResultado As String = Nothing
        Dim NumResultadoDecimal As String = Nothing
        Dim NumResultadoInteger As String = Nothing
        On Error Resume Next

        Dim NumPart As Int32 = Nothing

        Dim TempNum1 As String = Num1
        Dim TempNum2 As String = Num2

        Dim NumParte As Int32 = Nothing
        Dim NumGuionize As Boolean = False

        'Presentar una suma justificada si la parte decimal es numero irracional alargarlo para el otro

        Dim StringNum1 As String = Num1
        Dim StringNum2 As String = Num2

        If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = True Then
            Dim TempNum1Left As String = StringsLeft(StringNum1)
            Dim TempNum1Right As String = StringsRight(StringNum1)
            Dim TempNum2Left As String = StringsLeft(StringNum2)
            Dim TempNum2Right As String = StringsRight(StringNum2)

            If Len(TempNum1Right) >= Len(TempNum2Right) Then
                TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
            Else
                If Len(TempNum1Right) < Len(TempNum2Right) Then
                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                End If
            End If


            StringNum2 = TempNum2Left & TempNum2Right
            StringNum1 = TempNum1Left & TempNum1Right

            If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                NumParte = Len(TempNum1Left) + Len(TempNum1Right)
            Else
                NumParte = Len(TempNum2Left) + Len(TempNum2Right)
            End If
            StringNum2 = StringsToCerosToLeft(StringNum2, NumParte)
            StringNum1 = StringsToCerosToLeft(StringNum1, NumParte)

            If Len(TempNum1Right) >= Len(TempNum2Right) Then
                NumParte = Len(TempNum1Right)
            Else
                NumParte = Len(TempNum2Right)
            End If
        Else
            If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = True Then
                Dim TempNum1Left As String = StringsLeft(StringNum1)
                Dim TempNum1Right As String = StringCero
                Dim TempNum2Left As String = StringsLeft(StringNum2)
                Dim TempNum2Right As String = StringsRight(StringNum2)

                If Len(TempNum1Right) >= Len(TempNum2Right) Then
                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                Else
                    If Len(TempNum1Right) < Len(TempNum2Right) Then
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                    End If
                End If

                StringNum1 = TempNum1Left & TempNum1Right
                StringNum2 = TempNum2Left & TempNum2Right

                If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                    NumParte = Len(TempNum1Left) + Len(TempNum1Right)
                Else
                    NumParte = Len(TempNum2Left) + Len(TempNum2Right)
                End If
                StringNum2 = StringsToCerosToLeft(StringNum2, NumParte)
                StringNum1 = StringsToCerosToLeft(StringNum1, NumParte)
                If Len(TempNum1Right) >= Len(TempNum2Right) Then
                    NumParte = Len(TempNum1Right)
                Else
                    NumParte = Len(TempNum2Right)
                End If
            Else
                If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = False Then
                    Dim TempNum1Left As String = StringsLeft(StringNum1)
                    Dim TempNum1Right As String = StringsRight(StringNum1)
                    Dim TempNum2Left As String = StringsLeft(StringNum2)
                    Dim TempNum2Right As String = StringCero

                    If Len(TempNum1Right) >= Len(TempNum2Right) Then
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                    Else
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                    End If

                    StringNum2 = TempNum2Left & TempNum2Right
                    StringNum1 = TempNum1Left & TempNum1Right

                    If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                        NumParte = Len(TempNum1Left) + Len(TempNum1Right)
                    Else
                        NumParte = Len(TempNum2Left) + Len(TempNum2Right)
                    End If
                    StringNum2 = StringsToCerosToLeft(StringNum2, NumParte)
                    StringNum1 = StringsToCerosToLeft(StringNum1, NumParte)
                    If Len(TempNum1Right) >= Len(TempNum2Right) Then
                        NumParte = Len(TempNum1Right)
                    Else
                        NumParte = Len(TempNum2Right)
                    End If
                Else
                    If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = False Then
                        Dim TempNum1Left As String = StringsLeft(StringNum1)
                        Dim TempNum1Right As String = StringCero
                        Dim TempNum2Left As String = StringsLeft(StringNum2)
                        Dim TempNum2Right As String = StringCero

                        If Len(TempNum1Right) >= Len(TempNum2Right) Then
                            TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                            TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                            NumParte = Len(TempNum1Left) + Len(TempNum1Right)
                        Else
                            If Len(TempNum1Right) < Len(TempNum2Right) Then
                                TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                                TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                                NumParte = Len(TempNum2Left) + Len(TempNum2Right)
                            End If
                        End If

                        StringNum2 = TempNum2Left
                        StringNum1 = TempNum1Left

                        If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                            NumParte = Len(TempNum1Left)
                        Else
                            NumParte = Len(TempNum2Left)
                        End If

                        StringNum2 = StringsToCerosToLeft(StringNum2, NumParte)
                        StringNum1 = StringsToCerosToLeft(StringNum1, NumParte)
                        If Len(TempNum1Right) >= Len(TempNum2Right) Then
                            NumParte = 0
                        Else
                            NumParte = 0
                        End If
                    End If
                End If
            End If
        End If

        TempNum1 = StringNum1
        TempNum2 = StringNum2


        NumResultadoDecimal = RestaIntegers(StringNum1, StringNum2)

        If NumParte > Cero Then
            Dim StringResultDecimals As String = Nothing
            Dim StringFirstDecimals As String = Nothing
            ' A leading minus is split off before decimal digits are counted from the right, and
            ' is put back in front of the rebuilt number.
            If Microsoft.VisualBasic.Strings.Left(NumResultadoDecimal, Uno) = StringGuion Then
                NumResultadoDecimal = Microsoft.VisualBasic.Strings.Right(NumResultadoDecimal, Len(NumResultadoDecimal) - Uno)
                StringResultDecimals = Microsoft.VisualBasic.Strings.Right(NumResultadoDecimal, NumParte)
                StringFirstDecimals = Microsoft.VisualBasic.Strings.Left(NumResultadoDecimal, Len(NumResultadoDecimal) - Len(StringResultDecimals))
                NumGuionize = True
            Else
                StringResultDecimals = Microsoft.VisualBasic.Strings.Right(NumResultadoDecimal, NumParte)
                StringFirstDecimals = Microsoft.VisualBasic.Strings.Left(NumResultadoDecimal, Len(NumResultadoDecimal) - Len(StringResultDecimals))
            End If
            If NumGuionize = False Then
                NumResultadoInteger = StringFirstDecimals & StringComa & StringResultDecimals
            Else
                NumResultadoInteger = StringGuion & StringFirstDecimals & StringComa & StringResultDecimals
            End If
        Else
            NumResultadoInteger = NumResultadoDecimal
        End If

        Return NumResultadoInteger
    End Function

    ''' <summary>
    ''' Decimal multiplication. Both operands get decimal parts of NumPart digits, the comma is
    ''' dropped, and the larger digit string per IsMayor goes first into MultiplicaIntegers. The
    ''' comma goes 2 × NumPart digits from the right, since each operand brought NumPart decimal
    ''' places. "1,5" times "2,25" multiplies 150 by 225 into 33750 and returns "3,3750"; "12" times
    ''' "3" returns "36,00".
    ''' </summary>
    Public Function Multiplica(ByVal Num1 As String, ByVal Num2 As String) As String
        Dim NumResultado As String = Nothing
        Dim NumResultadoDecimal As String = Nothing
        Dim NumResultadoInteger As String = Nothing
        On Error Resume Next
        Dim NumPart As Int32 = Nothing
        Dim StringNum1 As String = Num1
        Dim StringNum2 As String = Num2
        'Presentar los numeros ordenados segun la mayor longitud para obtener un resultado correcto en la multiplicacion
        If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = True Then
            Dim TempNum1Left As String = StringsLeft(StringNum1)
            Dim TempNum1Right As String = StringsRight(StringNum1)
            Dim TempNum2Left As String = StringsLeft(StringNum2)
            Dim TempNum2Right As String = StringsRight(StringNum2)

            If Len(TempNum1Right) >= Len(TempNum2Right) Then
                TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                NumPart = Len(TempNum1Right)
            Else
                If Len(TempNum1Right) < Len(TempNum2Right) Then
                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                    NumPart = Len(TempNum2Right)
                End If
            End If


            StringNum2 = TempNum2Left & TempNum2Right
            StringNum1 = TempNum1Left & TempNum1Right
            StringNum2 = StringsToCerosToLeft(StringNum2, NumPart)
            StringNum1 = StringsToCerosToLeft(StringNum1, NumPart)
        Else
            If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = True Then
                Dim TempNum1Left As String = StringNum1
                Dim TempNum1Right As String = StringCero
                Dim TempNum2Left As String = StringsLeft(StringNum2)
                Dim TempNum2Right As String = StringsRight(StringNum2)

                If Len(TempNum1Right) >= Len(TempNum2Right) Then
                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                    NumPart = Len(TempNum1Right)
                Else
                    If Len(TempNum1Right) < Len(TempNum2Right) Then
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                        NumPart = Len(TempNum2Right)
                    End If
                End If

                StringNum1 = TempNum1Left & TempNum1Right
                StringNum2 = TempNum2Left & TempNum2Right
                StringNum2 = StringsToCerosToLeft(StringNum2, NumPart)
                StringNum1 = StringsToCerosToLeft(StringNum1, NumPart)
            Else
                If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = False Then
                    Dim TempNum1Left As String = StringsLeft(StringNum1)
                    Dim TempNum1Right As String = StringsRight(StringNum1)
                    Dim TempNum2Left As String = StringNum2
                    Dim TempNum2Right As String = StringCero

                    If Len(TempNum1Right) >= Len(TempNum2Right) Then
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                        NumPart = Len(TempNum1Right)
                    Else
                        If Len(TempNum1Right) < Len(TempNum2Right) Then
                            TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                            TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                            NumPart = Len(TempNum2Right)
                        End If
                    End If

                    StringNum2 = TempNum2Left & TempNum2Right
                    StringNum1 = TempNum1Left & TempNum1Right
                    StringNum2 = StringsToCerosToLeft(StringNum2, NumPart)
                    StringNum1 = StringsToCerosToLeft(StringNum1, NumPart)
                Else
                    If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = False Then
                        Dim TempNum1Left As String = StringNum1
                        Dim TempNum1Right As String = StringCero
                        Dim TempNum2Left As String = StringNum2
                        Dim TempNum2Right As String = StringCero

                        If Len(TempNum1Right) >= Len(TempNum2Right) Then
                            TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                            TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                            NumPart = Len(TempNum1Right)
                        Else
                            If Len(TempNum1Right) < Len(TempNum2Right) Then
                                TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                                TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                                NumPart = Len(TempNum2Right)
                            End If
                        End If

                        StringNum1 = TempNum1Left & TempNum1Right
                        StringNum2 = TempNum2Left & TempNum2Right
                        StringNum2 = StringsToCerosToLeft(StringNum2, NumPart)
                        StringNum1 = StringsToCerosToLeft(StringNum1, NumPart)
                    End If
                End If
            End If
        End If

        NumResultadoInteger = Nothing
        If IsMayor(StringNum1, StringNum2) = True Then
            NumResultadoInteger = MultiplicaIntegers(StringNum1, StringNum2)
        Else
            NumResultadoInteger = MultiplicaIntegers(StringNum2, StringNum1)
        End If

        'Poner comma y tomar en cuenta ordenada la coma en su sitio
        If NumPart <> Cero Then
            Dim StringResultDecimals As String = Nothing
            Dim StringFirstDecimals As String = Nothing
            StringFirstDecimals = Microsoft.VisualBasic.Strings.Left(NumResultadoInteger, Len(NumResultadoInteger) - (NumPart * 2))
            StringResultDecimals = Microsoft.VisualBasic.Strings.Right(NumResultadoInteger, Len(NumResultadoInteger) - Len(StringFirstDecimals))
            NumResultadoDecimal = StringFirstDecimals & StringComa & StringResultDecimals
        Else
            NumResultadoDecimal = NumResultadoInteger
        End If

        Return NumResultadoDecimal

    End Function
    ''' <summary>
    ''' Schoolbook multiplication. For each digit of the shorter operand, from the right, it
    ''' multiplies through the longer one with a carry, stores that row in aResult shifted by
    ''' appended zeros, and finally adds all rows with SumaIntegers. PellenoMath.Multiplicar gets
    ''' the two digits and the carry, and a result longer than one character is read as carry digit
    ''' then product digit. "23" times "4" yields 12 (write 2, carry 1), then 2 × 4 + 1 = 9, for the
    ''' row "92".
    ''' </summary>
    Public Function MultiplicaIntegers(ByVal Num1 As String, ByVal Num2 As String) As String
        Dim Result As String = Nothing
        On Error Resume Next
        Dim NumLen1 As Int32 = Microsoft.VisualBasic.Strings.Len(Num1)
        Dim NumLen2 As Int32 = Microsoft.VisualBasic.Strings.Len(Num2)

        'Tomamos los numeros en conjuntos enteros naturales
        'Los guardamos en referencia
        Dim NumTemp1 As String = Num1
        Dim NumTemp2 As String = Num2

        'Comparamos cual es mayor y los ordenamos
        Dim TempNum1 As String = Num1
        Dim TempNum2 As String = Num2
        Dim NumLength1 As Int32 = Microsoft.VisualBasic.Strings.Len(Num1)
        Dim NumLength2 As Int32 = Microsoft.VisualBasic.Strings.Len(Num2)

        If NumLen1 >= NumLen2 Then
            TempNum1 = Num1
            TempNum2 = Num2
            NumLength1 = Microsoft.VisualBasic.Strings.Len(Num1)
            NumLength2 = Microsoft.VisualBasic.Strings.Len(Num2)
        Else
            TempNum1 = Num2
            TempNum2 = Num1
            NumLength1 = Microsoft.VisualBasic.Strings.Len(Num2)
            NumLength2 = Microsoft.VisualBasic.Strings.Len(Num1)
        End If
        'Inicializacion de variables de calculo
        Dim i As Int32 = 0
        Dim j As Int32 = 0
        Dim NumAcumularDesbordamiento As Int32 = 0

        ' One row per digit of the shorter operand, with two spare slots.
        Dim aResult(NumLength2 + Dos) As String

        For i = 1 To NumLength2
            Dim Numero2 As String = Microsoft.VisualBasic.Strings.Right(TempNum2, 1) 'Obtener la primera iteracion del calculo
            For j = 1 To NumLength1 'De izquierda a derecha

                Err.Clear()
                Dim Numero1 As String = Microsoft.VisualBasic.Strings.Right(TempNum1, 1) 'Obtener la primera iteracion del calculo
                Dim tmpInt As String = PellenoMath.Multiplicar(CInt(Numero1), CInt(Numero2), NumAcumularDesbordamiento)

                If Microsoft.VisualBasic.Strings.Len(tmpInt) > 1 Then
                    NumAcumularDesbordamiento = CInt(Microsoft.VisualBasic.Strings.Left(tmpInt, Uno))
                    aResult(i - 1) = Microsoft.VisualBasic.Strings.Right(tmpInt, Uno) & aResult(i - 1)
                Else
                    aResult(i - 1) = tmpInt & aResult(i - 1)
                    NumAcumularDesbordamiento = Cero
                End If

                ' These reassignments of TempNum2 inside the digit loop are replaced after it, and
                ' the row's multiplier digit Numero2 was read before the loop, so they do not
                ' affect the row.
                If NumLen1 >= NumLen2 Then
                    TempNum1 = Microsoft.VisualBasic.Strings.Left(Num1, NumLen1 - j)
                    If NumLen2 - j >= Cero Then
                        TempNum2 = Microsoft.VisualBasic.Strings.Left(Num2, NumLen2 - j)
                    Else
                        TempNum2 = Nothing
                    End If
                Else
                    TempNum1 = Microsoft.VisualBasic.Strings.Left(Num2, NumLen2 - j)
                    If NumLen1 - j >= Cero Then
                        TempNum2 = Microsoft.VisualBasic.Strings.Left(Num1, NumLen1 - j)
                    Else
                        TempNum2 = Nothing
                    End If
                End If


            Next

            ' A carry left after the row becomes its leading digit, and the carry is then cleared
            ' for the next row.
            If NumAcumularDesbordamiento > Cero Then
                aResult(i - Uno) = CStr(NumAcumularDesbordamiento) & aResult(i - Uno)
            End If

            NumAcumularDesbordamiento = Cero

            If i >= 1 Then
                ' Row i is padded on the right with i - 1 extra characters, shifting it one place
                ' per row as in written multiplication.
                aResult(i - Uno) = StringsToCerosToRight(aResult(i - Uno), (i - Uno) + Microsoft.VisualBasic.Strings.Len(aResult(i - Uno)))
            End If

            If NumLen1 >= NumLen2 Then
                If NumLen2 - i > Cero Then
                    TempNum2 = Microsoft.VisualBasic.Strings.Left(Num2, NumLen2 - i)
                Else
                    TempNum2 = Nothing
                End If
            Else
                If NumLen1 - i > Cero Then
                    TempNum2 = Microsoft.VisualBasic.Strings.Left(Num1, NumLen1 - i)
                Else
                    TempNum2 = Nothing
                End If
            End If

            ' The longer operand is restored in full for the next row.
            If NumLen1 >= NumLen2 Then TempNum1 = NumTemp1 Else TempNum1 = NumTemp2
        Next

        ' Rows are summed starting from "0".
        Dim NumMul As String = "0"
        'Sumamos Resultados Parciales
        For j = 1 To NumLength2
            NumMul = SumaIntegers(aResult(j - 1), NumMul)
        Next
        Return NumMul

    End Function

    ''' <summary>
    ''' Long division by repeated subtraction, with quotient digits counted so the comma can be
    ''' placed. NumDecimals is raised to at least 2. Callers pass both operands left-padded to the
    ''' same width. A zero divisor returns Nothing.
    ''' </summary>
    Public Function DivideIntegers(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal NumDecimals As Integer = 2) As String
        Dim Result As String = Nothing
        Dim TempResult As String = Nothing
        Dim NumCeros1 As String = Num1

        Dim TempNumCuocient As String = "0"
        Dim NumElevations As String = "0"
        Dim NumExp As Integer = Cero
        Dim NumPart As Int32 = Nothing
        Dim NumElevation As String = "0"
        Dim NumControlScape As Boolean = False

        If NumDecimals < Dos Then NumDecimals = Dos
        If IsEqualCero(Num2) Then Return Result

        ' Continues while the quotient has no more than NumDecimals digits past position NumPart;
        ' until NumPart is set, the whole quotient length is counted.
        While (Len(TempNumCuocient) - NumPart) <= NumDecimals
            ' Divisor larger than the remainder: the first time, NumPart records the current
            ' quotient length as the comma position and a "0" is put in front; later times a "0"
            ' quotient digit is appended. Either way the remainder is multiplied by 10.
            If IsMayor(Num2, NumCeros1) Then

                If NumPart = Cero Then
                    NumPart = Microsoft.VisualBasic.Strings.Len(TempNumCuocient)
                    TempNumCuocient = "0" & TempNumCuocient
                Else
                    TempNumCuocient = TempNumCuocient & "0"
                End If
                NumCeros1 = StringsFormatCeros(MultiplicaIntegers(NumCeros1, "10"))
            Else
                ' Otherwise Num2 is subtracted repeatedly, adding 1 to the quotient per
                ' subtraction, until the remainder is no longer above Num2.
                TempResult = StringsFormatCeros(RestaIntegers(NumCeros1, Num2))
                While IsMayor(NumCeros1, Num2)

                    TempResult = RestaIntegers(NumCeros1, Num2)
                    TempNumCuocient = SumaIntegers(TempNumCuocient, "1")
                    NumCeros1 = TempResult
                    NumElevations = TempResult
                    If IsMayor(TempResult, Num2) = False Or IsEqualCero(TempResult) = True Then
                        Exit While
                    End If
                End While

                ' Covers a remainder equal to Num2, left either by the loop or from the start: one
                ' more subtraction brings it to zero and adds the last 1.
                If IsMayor(Num2, TempResult) = False Or IsEqualCero(TempResult) = True Then
                    TempResult = StringsFormatCeros(RestaIntegers(NumCeros1, Num2))
                    NumCeros1 = TempResult
                    NumElevations = NumCeros1
                    TempNumCuocient = SumaIntegers(TempNumCuocient, "1")
                End If

                NumElevation = TempNumCuocient
                ' A zero remainder ends the division, with the finished quotient in NumElevation.
                If IsEqualCero(NumElevations) = True Then
                    Exit While
                End If

                If NumPart = Cero Then
                    NumPart = Microsoft.VisualBasic.Strings.Len(TempNumCuocient)
                End If

                ' Scaling step. NumLendecimals is Num2's length minus one less than the
                ' remainder's length. The remainder gets that many extra characters on the right,
                ' and the quotient is multiplied by "1" padded to NumLendecimals + 1 characters,
                ' keeping both at the same scale.
                Dim NumLendecimals As Int32 = Microsoft.VisualBasic.Strings.Len(Num2) - (Microsoft.VisualBasic.Strings.Len(NumElevations) - Uno)
                Dim NumScapeControl As String = StringsToCerosToRight(Uno, NumLendecimals + Uno)
                NumCeros1 = StringsToCerosToRight(NumCeros1, Microsoft.VisualBasic.Strings.Len(NumCeros1) + NumLendecimals)
                TempNumCuocient = StringsLeft(MultiplicaIntegers(TempNumCuocient, NumScapeControl))
            End If

        End While

        'Tomar en cuenta si la coma proviene entre las iteraciones desde la coma de la cifra primera propia
        If NumPart = Cero Then
            ' NumPart still 0 means no comma position was recorded. Otherwise the first NumPart
            ' characters are the integer part, so a quotient "025" with NumPart 1 becomes "0,25".
            Result = NumElevation
        Else
            Dim StringFirstDecimals As String = Microsoft.VisualBasic.Strings.Left(NumElevation, NumPart)
            Dim StringResultDecimals As String = Microsoft.VisualBasic.Strings.Right(NumElevation, Len(NumElevation) - NumPart)
            Result = StringFirstDecimals & StringComa & StringResultDecimals
        End If
        Return Result

    End Function

    ''' <summary>
    ''' Remainder by repeated subtraction of Num2 from Num1, with results tidied by
    ''' StringsFormatCeros. The answer is "0" followed by the last remainder; 17 and 5 subtract down
    ''' through 12 and 7 to 2.
    ''' </summary>
    Public Function ResiduoIntegers(ByVal Num1 As String, ByVal Num2 As String) As String
        Dim Result As String = Nothing
        Dim TempResult As String = Nothing
        Dim NumCeros1 As String = Num1

        Dim TempNumCuocient As String = "0"
        Dim NumElevation As String = "0"

        TempResult = RestaIntegers(NumCeros1, Num2)
        While IsMayor(NumCeros1, Num2) Or IsEqualCero(TempResult)

            TempResult = StringsFormatCeros(RestaIntegers(NumCeros1, Num2))
            TempNumCuocient = SumaIntegers(TempNumCuocient, "1")
            NumCeros1 = TempResult
            NumElevation = TempResult
            If IsMayor(TempResult, Num2) = False Or IsEqualCero(TempResult) Then
                Exit While
            End If

        End While

        If IsMayor(Num2, TempResult) = False Or IsEqualCero(TempResult) Then
            TempResult = StringsFormatCeros(RestaIntegers(NumCeros1, Num2))
            NumCeros1 = TempResult
            NumElevation = NumCeros1
        End If

        If NumElevation = Nothing Then
            Result = "0"
        Else
            Result = "0" & NumElevation
        End If

        Return Result

    End Function
    ''' <summary>
    ''' Remainder for decimal strings. Two strings that IsEntero accepts are left-padded to one
    ''' width and passed to ResiduoIntegers. Otherwise the decimal parts are padded to equal length,
    ''' the comma is dropped, the integer remainder is computed, and a comma is inserted NumPart
    ''' digits from the right, NumPart being the shared decimal length. 5,5 and 2 become 55 and 20,
    ''' whose remainder 15 splits into 1 and 5.
    ''' </summary>
    Public Function ResiduoDivision(ByVal Num1 As String, ByVal Num2 As String) As String
        Dim NumResultado As String = Nothing
        On Error Resume Next

        Dim NumPart As Int32 = Nothing

        Dim TempNum1 As String = Num1
        Dim TempNum2 As String = Num2
        Dim BoolCeros As Boolean = False


        Dim Resultad As String = Nothing

        Dim StringNum1 As String = Num1
        Dim StringNum2 As String = Num2

        If IsEntero(StringNum1) = True And IsEntero(StringNum2) = True Then
            Dim TempNum1Left As String = StringNum1
            Dim TempNum1Right As String = StringCero
            Dim TempNum2Left As String = StringNum2
            Dim TempNum2Right As String = StringCero
            StringNum2 = TempNum2Left
            StringNum1 = TempNum1Left

            If Len(TempNum1Left) >= Len(TempNum2Left) Then
                NumPart = Len(TempNum1Left)
            Else
                NumPart = Len(TempNum2Left)
            End If

            StringNum2 = StringsToCerosToLeft(TempNum2Left, NumPart)
            StringNum1 = StringsToCerosToLeft(TempNum1Left, NumPart)

            If Len(TempNum1Left) >= Len(TempNum2Left) Then
                NumPart = Len(TempNum2Left)
            Else
                NumPart = Len(TempNum1Left)
            End If

            TempNum1 = StringNum1
            TempNum2 = StringNum2

            Resultad = ResiduoIntegers(StringNum1, StringNum2)
            NumResultado = Resultad

        Else

            If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = True Then
                Dim TempNum1Left As String = StringsLeft(StringNum1)
                Dim TempNum1Right As String = StringsRight(StringNum1)
                Dim TempNum2Left As String = StringsLeft(StringNum2)
                Dim TempNum2Right As String = StringsRight(StringNum2)

                If Len(TempNum1Right) >= Len(TempNum2Right) Then
                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                Else
                    If Len(TempNum1Right) < Len(TempNum2Right) Then
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                    End If
                End If


                StringNum2 = TempNum2Left & TempNum2Right
                StringNum1 = TempNum1Left & TempNum1Right

                If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                    NumPart = Len(TempNum1Left) + Len(TempNum1Right)
                Else
                    NumPart = Len(TempNum2Left) + Len(TempNum2Right)
                End If
                StringNum2 = StringsToCerosToLeft(StringNum2, NumPart)
                StringNum1 = StringsToCerosToLeft(StringNum1, NumPart)

                If Len(TempNum1Right) >= Len(TempNum2Right) Then
                    NumPart = Len(TempNum2Right)
                Else
                    NumPart = Len(TempNum1Right)
                End If

                TempNum1 = StringNum1
                TempNum2 = StringNum2
                Resultad = ResiduoIntegers(StringNum1, StringNum2)
                Dim ResultInteger As String = Nothing
                ResultInteger = StringsLeft(Microsoft.VisualBasic.Strings.Left(Resultad, Len(Resultad) - NumPart))
                Dim ResultDecimal As String = StringsRight(Microsoft.VisualBasic.Strings.Right(Resultad, NumPart))
                NumResultado = ResultInteger & StringComa & ResultDecimal
            Else
                If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = True Then
                    Dim TempNum1Left As String = StringsLeft(StringNum1)
                    Dim TempNum1Right As String = StringCero
                    Dim TempNum2Left As String = StringsLeft(StringNum2)
                    Dim TempNum2Right As String = StringsRight(StringNum2)

                    If Len(TempNum1Right) >= Len(TempNum2Right) Then
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                    Else
                        If Len(TempNum1Right) < Len(TempNum2Right) Then
                            TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                            TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                        End If
                    End If

                    StringNum1 = TempNum1Left & TempNum1Right
                    StringNum2 = TempNum2Left & TempNum2Right

                    If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                        NumPart = Len(TempNum1Left) + Len(TempNum1Right)
                    Else
                        NumPart = Len(TempNum2Left) + Len(TempNum2Right)
                    End If
                    StringNum2 = StringsToCerosToLeft(StringNum2, NumPart)
                    StringNum1 = StringsToCerosToLeft(StringNum1, NumPart)

                    If Len(TempNum1Right) >= Len(TempNum2Right) Then
                        NumPart = Len(TempNum2Right)
                    Else
                        NumPart = Len(TempNum1Right)
                    End If
                    TempNum1 = StringNum1
                    TempNum2 = StringNum2
                    Resultad = ResiduoIntegers(StringNum1, StringNum2)
                    Dim ResultInteger As String = Nothing
                    ResultInteger = StringsLeft(Microsoft.VisualBasic.Strings.Left(Resultad, Len(Resultad) - NumPart))
                    Dim ResultDecimal As String = StringsRight(Microsoft.VisualBasic.Strings.Right(Resultad, NumPart))
                    NumResultado = ResultInteger & StringComa & ResultDecimal
                Else
                    If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = False Then
                        Dim TempNum1Left As String = StringsLeft(StringNum1)
                        Dim TempNum1Right As String = StringsRight(StringNum1)
                        Dim TempNum2Left As String = StringsLeft(StringNum2)
                        Dim TempNum2Right As String = StringCero

                        If Len(TempNum1Right) >= Len(TempNum2Right) Then
                            TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                            TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                        Else
                            TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                            TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                        End If

                        StringNum2 = TempNum2Left & TempNum2Right
                        StringNum1 = TempNum1Left & TempNum1Right

                        If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                            NumPart = Len(TempNum1Left) + Len(TempNum1Right)
                        Else
                            NumPart = Len(TempNum2Left) + Len(TempNum2Right)
                        End If
                        StringNum2 = StringsToCerosToLeft(StringNum2, NumPart)
                        StringNum1 = StringsToCerosToLeft(StringNum1, NumPart)

                        If Len(TempNum1Right) >= Len(TempNum2Right) Then
                            NumPart = Len(TempNum2Right)
                        Else
                            NumPart = Len(TempNum1Right)
                        End If
                        TempNum1 = StringNum1
                        TempNum2 = StringNum2
                        Resultad = ResiduoIntegers(StringNum1, StringNum2)
                        Dim ResultInteger As String = Nothing
                        ResultInteger = StringsLeft(Microsoft.VisualBasic.Strings.Left(Resultad, Len(Resultad) - NumPart))
                        Dim ResultDecimal As String = StringsRight(Microsoft.VisualBasic.Strings.Right(Resultad, NumPart))
                        NumResultado = ResultInteger & StringComa & ResultDecimal
                    Else
                        If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = False Then
                            Dim TempNum1Left As String = StringsLeft(StringNum1)
                            Dim TempNum1Right As String = StringCero
                            Dim TempNum2Left As String = StringsLeft(StringNum2)
                            Dim TempNum2Right As String = StringCero

                            If Len(TempNum1Right) >= Len(TempNum2Right) Then
                                TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                                TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                                NumPart = Len(TempNum1Left) + Len(TempNum1Right)
                            Else
                                If Len(TempNum1Right) < Len(TempNum2Right) Then
                                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                                    NumPart = Len(TempNum2Left) + Len(TempNum2Right)
                                End If
                            End If

                            StringNum1 = TempNum1Left
                            StringNum2 = TempNum2Left

                            If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                                NumPart = Len(TempNum1Left)
                            Else
                                NumPart = Len(TempNum2Left)
                            End If
                            StringNum2 = StringsToCerosToLeft(StringNum2, NumPart)
                            StringNum1 = StringsToCerosToLeft(StringNum1, NumPart)

                            If Len(TempNum1Left) >= Len(TempNum2Left) Then
                                NumPart = Len(TempNum2Left)
                            Else
                                NumPart = Len(TempNum1Left)
                            End If
                            TempNum1 = StringNum1
                            TempNum2 = StringNum2
                            Resultad = ResiduoIntegers(StringNum1, StringNum2)
                            Dim ResultInteger As String = Nothing
                            ResultInteger = StringsLeft(Microsoft.VisualBasic.Strings.Left(Resultad, Len(Resultad) - NumPart))
                            ' An empty integer part is written as 0.
                            If ResultInteger = Nothing Then
                                ResultInteger = "0"
                            End If
                            Dim ResultDecimal As String = StringsRight(Microsoft.VisualBasic.Strings.Right(Resultad, NumPart))
                            NumResultado = ResultInteger & StringComa & ResultDecimal
                        End If
                    End If
                End If
            End If
        End If

        Return NumResultado

    End Function
    ''' <summary>
    ''' Decimal division by scaling. Both operands get decimal parts of equal length, the comma is
    ''' dropped, and both are left-padded to one width; this multiplies them by the same power of
    ''' ten and leaves the quotient unchanged. "1,5" over "0,25" becomes 150 over 025, giving 6.
    ''' NumDecimals goes to DivideIntegers as its decimal count.
    ''' </summary>
    Public Function Divide(ByVal Num1 As String, ByVal Num2 As String, Optional ByVal NumDecimals As Integer = 2) As String
        Dim NumResultado As String = Nothing
        Dim NumResultadoDecimal As String = Nothing
        Dim NumResultadoInteger As String = Nothing
        On Error Resume Next

        Dim NumPart As Int32 = Nothing
        Dim NumScaner As Boolean = False

        Dim TempNum1 As String = Num1
        Dim TempNum2 As String = Num2


        Dim Resultad As String = Nothing

        Dim StringNum1 As String = Num1
        Dim StringNum2 As String = Num2

        If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = True Then
            Dim TempNum1Left As String = StringsLeft(StringNum1)
            Dim TempNum1Right As String = StringsRight(StringNum1)
            Dim TempNum2Left As String = StringsLeft(StringNum2)
            Dim TempNum2Right As String = StringsRight(StringNum2)

            If Len(TempNum1Right) >= Len(TempNum2Right) Then
                TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
            Else
                If Len(TempNum1Right) < Len(TempNum2Right) Then
                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                End If
            End If


            StringNum2 = TempNum2Left & TempNum2Right
            StringNum1 = TempNum1Left & TempNum1Right

            If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                NumPart = Len(TempNum1Left) + Len(TempNum1Right)
            Else
                NumPart = Len(TempNum2Left) + Len(TempNum2Right)
            End If
            StringNum2 = StringsToCerosToLeft(StringNum2, NumPart)
            StringNum1 = StringsToCerosToLeft(StringNum1, NumPart)
        Else
            If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = True Then
                Dim TempNum1Left As String = StringsLeft(StringNum1)
                Dim TempNum1Right As String = StringCero
                Dim TempNum2Left As String = StringsLeft(StringNum2)
                Dim TempNum2Right As String = StringsRight(StringNum2)

                If Len(TempNum1Right) >= Len(TempNum2Right) Then
                    TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                    TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                Else
                    If Len(TempNum1Right) < Len(TempNum2Right) Then
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                    End If
                End If


                StringNum1 = TempNum1Left & TempNum1Right
                StringNum2 = TempNum2Left & TempNum2Right

                If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                    NumPart = Len(TempNum1Left) + Len(TempNum1Right)
                Else
                    NumPart = Len(TempNum2Left) + Len(TempNum2Right)
                End If
                StringNum2 = StringsToCerosToLeft(StringNum2, NumPart)
                StringNum1 = StringsToCerosToLeft(StringNum1, NumPart)
            Else
                If IsIrracional(StringNum1) = True And IsIrracional(StringNum2) = False Then
                    Dim TempNum1Left As String = StringsLeft(StringNum1)
                    Dim TempNum1Right As String = StringsRight(StringNum1)
                    Dim TempNum2Left As String = StringsLeft(StringNum2)
                    Dim TempNum2Right As String = StringCero

                    If Len(TempNum1Right) >= Len(TempNum2Right) Then
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum1Right))
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum1Right))
                    Else
                        TempNum1Right = StringsToCerosToRight(TempNum1Right, Len(TempNum2Right))
                        TempNum2Right = StringsToCerosToRight(TempNum2Right, Len(TempNum2Right))
                    End If

                    StringNum2 = TempNum2Left & TempNum2Right
                    StringNum1 = TempNum1Left & TempNum1Right

                    If Len(TempNum1Left) + Len(TempNum1Right) >= Len(TempNum2Left) + Len(TempNum2Right) Then
                        NumPart = Len(TempNum1Left) + Len(TempNum1Right)
                    Else
                        NumPart = Len(TempNum2Left) + Len(TempNum2Right)
                    End If
                    StringNum2 = StringsToCerosToLeft(StringNum2, NumPart)
                    StringNum1 = StringsToCerosToLeft(StringNum1, NumPart)
                Else
                    If IsIrracional(StringNum1) = False And IsIrracional(StringNum2) = False Then
                        Dim TempNum1Left As String = StringNum1
                        Dim TempNum1Right As String = StringCero
                        Dim TempNum2Left As String = StringNum2
                        Dim TempNum2Right As String = StringCero

                        StringNum2 = TempNum2Left
                        StringNum1 = TempNum1Left

                        If Len(TempNum1Left) >= Len(TempNum2Left) Then
                            NumPart = Len(TempNum1Left)
                        Else
                            NumPart = Len(TempNum2Left)
                        End If
                        StringNum2 = StringsToCerosToLeft(TempNum2Left, NumPart)
                        StringNum1 = StringsToCerosToLeft(TempNum1Left, NumPart)
                    End If
                End If
            End If
        End If

        TempNum1 = StringNum1
        TempNum2 = StringNum2

        Resultad = DivideIntegers(StringNum1, StringNum2, NumDecimals)
        NumResultado = Resultad

        Return NumResultado

    End Function
#End Region

End Module
End Namespace
