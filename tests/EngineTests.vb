''' <summary>
''' The number engine as the main window calls it: BigNumbers with the counts of the window's
''' default settings (32 in MaxLenghtDecimals, 8 in LongitudEnDecimales).
''' </summary>
Public Class EngineTests

    <Fact>
    Public Sub ArithmeticKeepsSignsDecimalsAndLargeNumbers()
        ' Numbers are strings with a comma as decimal separator; a negative operand is added as
        ' such (12,5 + -3 = 9,5), and 10 - 25 keeps the minus.
        Assert.Equal("9,5", BigNumbers.Sumar("12,5", "-3"))
        Assert.Equal("-15", BigNumbers.Restar("10", "25"))
        Assert.Equal("121932631112635269", BigNumbers.Multiplicar("123456789", "987654321"))
        ' Formatting drops leading zeros and trailing decimal zeros, so 007,50 becomes 7,5.
        Assert.Equal("7,5", BigNumbers.StringsFormatNumber("007,50"))
    End Sub

    <Fact>
    Public Sub DivisionModuloAndProportions()
        ' The last argument caps the decimals, so 1 / 3 stops after 32 threes.
        Assert.Equal("0," & New String("3"c, 32), BigNumbers.Divide("1", "3", 32))
        ' 10 / 4 = 2,5 ends within the limit, so it counts as symmetrical.
        Assert.True(BigNumbers.IsSimetricalNumberInDivision("2,5", "10", "4", 32))
        Assert.Equal("2", BigNumbers.MODDivision("17", "5", 32))
        ' Porcentaje takes the total first: 25 · 100 / 200 = 12,5; Porunidaje gives 6 · 8 / 4 =
        ' 12.
        Assert.Equal("12,5", BigNumbers.Porcentaje("200", "25", "32"))
        Assert.Equal("12", BigNumbers.Porunidaje("4", "6", "8", "32"))
    End Sub

    <Fact>
    Public Sub PowersAndRoots()
        Assert.Equal("1024", BigNumbers.ElevarPotencia("2", "10", 32, 16))
        ' The reverse power raises the reciprocal of the base: (1 / 2) ^ 3 = 0,125.
        Assert.Equal("0,125", BigNumbers.ElevarPotenciaReverso("2", "3", 32, 16))
        Assert.Equal("4", BigNumbers.RaizY("16", "2", 32, 8))
        Assert.Equal("5", BigNumbers.PitagorasTeory("3", "4", "32", "8"))
        ' The power is subtracted from the first number: 100 - 2 ^ 3 = 92.
        Assert.Equal("92", BigNumbers.MODLogPow("100", "2", "3", "32"))
        Assert.Equal("16", BigNumbers.yRootFunction("8", "0,5", "32", "8"))
        Assert.Equal("-16", BigNumbers.yRootFunction("8", "-0,5", "32", "8"))
        Assert.Equal("5", Pelleno.PellenoCalculator.ElevarAPotencia("5", "1", 32, 16))
        ' Exponent 1 returns the base, and a negative exponent gives the reciprocal: 2 ^ -2 = 1 /
        ' 4 = 0,25.
        Assert.Equal("0,25", Pelleno.PellenoCalculator.ElevarAPotencia("2", "-2", 32, 16))
    End Sub

    <Fact>
    Public Sub RightTriangleRatios()
        ' These take side lengths, not angles: opposite 3 over hypotenuse 5 is 0,6, adjacent 4
        ' over 5 is 0,8, and 3 over 4 is 0,75.
        Assert.Equal("0,6", Pelleno.PellenoCalculator.Sin("3", "5"))
        Assert.Equal("0,8", Pelleno.PellenoCalculator.Cos("4", "5"))
        Assert.Equal("0,75", Pelleno.PellenoCalculator.Tan("3", "4"))
    End Sub

    <Fact>
    Public Sub IntegerRoutinesTakeEitherOrderAndAZeroDivisor()
        Assert.Equal("1200", Pelleno.PellenoCalculator.MultiplicaIntegers("12", "100"))
        ' The zero-divisor call runs on a task that is waited on for at most 5000 ms, so a call
        ' that never returns fails the test instead of hanging it.
        Dim Division = Threading.Tasks.Task.Run(Function() Pelleno.PellenoCalculator.DivideIntegers("5", "0"))
        Assert.True(Division.Wait(5000))
        Assert.Null(Division.Result)
    End Sub

    <Fact>
    Public Sub TrigonometryTakesDegreesAndKeepsTheSign()
        ' Angles are in degrees, and a negative angle gives a negative sine.
        Assert.Equal("0,5", BigNumbers.Sin("30", 32, 8))
        Assert.Equal("-0,5", BigNumbers.Sin("-30", 32, 8))
        Assert.Equal("0,5", BigNumbers.Cos("60", 32, 8))
        Assert.Equal("1", BigNumbers.Tan("45", 32, 8))
        Assert.Equal("0," & New String("6"c, 32), BigNumbers.SinPelleno("30", 32, 8))
        Assert.Equal("-0," & New String("6"c, 32), BigNumbers.SinPelleno("-30", 32, 8))
    End Sub

    <Fact>
    Public Sub LogarithmOfANamedBaseAndOfBox2()
        Assert.Equal("2", BigNumbers.Logaritm("100", BigNumbers.LogaritmNumBase.NumBase10, 32))
        ' With NumBaseNumber2 the base comes from the extra argument: 3 ^ 4 = 81, so the result is
        ' 4.
        Assert.Equal("4", BigNumbers.Logaritm("81", BigNumbers.LogaritmNumBase.NumBaseNumber2, 32, "3"))
        ' A zero argument returns 0 instead of failing.
        Assert.Equal("0", BigNumbers.Logaritm("0", BigNumbers.LogaritmNumBase.NumBase10, 32))
    End Sub

    <Fact>
    Public Sub FactorialPutsTheSignBack()
        Assert.Equal("3628800", BigNumbers.Factorial("10", 32))
        ' The factorial of the absolute value gets the minus back (-5 gives -120); FactorialSumas
        ' adds instead, 1 + 2 + 3 + 4 + 5 = 15.
        Assert.Equal("-120", BigNumbers.Factorial("-5", 32))
        Assert.Equal("15", BigNumbers.FactorialSumas("5", 32, 8))
    End Sub

    <Fact>
    Public Sub BaseConversionsBothWays()
        Assert.Equal("FF", BigNumbers.ConvertIntegerToHexadecimal("255", 32))
        Assert.Equal("255", BigNumbers.ConvertHexadecimalToInteger("FF", 8))
        Assert.Equal("100", BigNumbers.ConvertIntegerToOctal("64", 32))
        ' 777 in octal is 7 · 64 + 7 · 8 + 7 = 511, and a digit 8 makes a text non-octal.
        Assert.Equal("511", BigNumbers.ConvertOctalToInteger("777", 8))
        Assert.True(BigNumbers.IsOctalNumber("17"))
        Assert.False(BigNumbers.IsOctalNumber("18"))
        Assert.Equal("1010", BigNumbers.ConvertIntegerToBinary("10", 32))
        Assert.Equal("10", BigNumbers.ConvertBinaryToNumber("1010", 8))
    End Sub

    <Fact>
    Public Sub ThousandsSeparatorsAreShownAndHidden()
        ' Points group thousands while the comma stays the decimal separator; hiding removes only
        ' the points.
        Assert.Equal("1.234.567,891", BigNumbers.FormatNumberViewMiles("1234567,891"))
        Assert.Equal("1234567,891", BigNumbers.FormatNumberHiddenMiles("1.234.567,891"))
    End Sub

    <Fact>
    Public Sub PeriodicNumbersAreFoundAndTruncated()
        Assert.True(BigNumbers.IsPeriodic("0,33333333"))
        Assert.False(BigNumbers.IsPeriodic("0,125"))
        ' Eight repeated threes count as periodic, and truncating keeps three of them.
        Assert.Equal("0,333", BigNumbers.DeletePeriodicNumber("0,33333333"))
    End Sub

    <Fact>
    Public Sub PrimeTestGivesZeroOrTheSmallestDivisor()
        ' A result of 0 means prime; otherwise the smallest divisor comes back: 91 = 7 · 13, -10
        ' gives 2, and a non-integer such as 2,5 gives 1.
        Assert.Equal("0", BigNumbers.IsPrimeNumber("97", 32))
        Assert.Equal("7", BigNumbers.IsPrimeNumber("91", 32))
        Assert.Equal("2", BigNumbers.IsPrimeNumber("-10", 32))
        Assert.Equal("1", BigNumbers.IsPrimeNumber("2,5", 32))
    End Sub

End Class
