Option Explicit On
Option Strict On
Option Infer Off

''' <summary>
''' Text helpers for numbers written as a whole part, a comma and a decimal part, with an optional
''' leading "-" and an optional "E" exponent.
''' </summary>
Module PellenoStrings
    Private Const Coma As String = ","
    Private Const StringCero As String = "0"
    Private Const StringUno As String = "1"
    Private Const StringComa As String = ","
    Private Const Cero As Integer = 0
    Private Const Uno As Integer = 1

    ''' <summary>
    ''' Formato que remueve ceros a la derecha
    ''' </summary>
    ''' <param name="Num1">Numero a validar</param>
    ''' <returns>Numero formateado con coma</returns>
    Public Function StringsFormatCeros(ByVal Num1 As String) As String
        Dim StringResult As String = Nothing
        Dim NumLeft, NumRight As String
        Dim MyLog As String
        Dim Lenght As Integer
        Dim i As Integer = Cero
        Dim GetNum1 As Boolean = False
        If PellenoCalculator.IsNegative(Num1) Then
            ' When the text after the "-" compares equal to "0" through IsEqualNumber, that text
            ' is returned without the sign, so a negative zero comes back unsigned.
            If PellenoCalculator.IsEqualNumber(Microsoft.VisualBasic.Right(Num1, Microsoft.VisualBasic.Len(Num1) - Uno), PellenoStrings.StringCero) Then
                StringResult = Microsoft.VisualBasic.Right(Num1, Microsoft.VisualBasic.Len(Num1) - Uno)
                Return StringResult
            End If
        End If
        ' From here on a runtime error moves on to the next statement instead of throwing, so a
        ' failed step leaves the result partly built.
        On Error Resume Next
        'Se obtiene de la cadena el número entero.
        NumLeft = Nothing
        NumRight = Nothing
        MyLog = Nothing
        If PellenoCalculator.IsNegative(Num1) = False Then
            If PellenoCalculator.IsIrracional(Num1) Then
                NumLeft = StringsLeft(Num1)
                MyLog = NumLeft
            Else
                NumLeft = StringsLeft(Num1)
                MyLog = NumLeft
            End If
        Else
            ' The leading "-" is removed before the whole part is taken, so it is never scanned as
            ' a digit.
            Dim Num As String
            Num = Microsoft.VisualBasic.Right(Num1, Microsoft.VisualBasic.Len(Num1) - Uno)
            If PellenoCalculator.IsIrracional(Num) Then
                NumLeft = StringsLeft(Num)
                MyLog = NumLeft
            Else
                NumLeft = StringsLeft(Num)
                MyLog = NumLeft
            End If
        End If

        Lenght = Microsoft.VisualBasic.Len(MyLog)
        i = Cero
        GetNum1 = False
        ' Scans the whole part left to right, skipping leading "0" characters (code 48) until the
        ' first other character; after that every character is kept, so "0070" gives "70".
        For i = Uno To Lenght
            Err.Clear()
            Dim StrCar As String = Microsoft.VisualBasic.Left(NumLeft, Uno)
            If (Asc(StrCar) = 48) Then
                If GetNum1 Then StringResult += (StrCar)
            Else
                GetNum1 = True
                StringResult += (StrCar)
            End If
            ' Moves the window to the last Lenght - i characters of MyLog, so the next pass reads
            ' the following character.
            NumLeft = Microsoft.VisualBasic.Right(MyLog, Lenght - i)
        Next
        ' A whole part made only of zeros, or an empty one, becomes "0".
        If StringResult = Nothing Then StringResult = StringCero
        ' The sign is put back only after the zeros are stripped, so "-007" becomes "-7".
        If PellenoCalculator.IsNegative(Num1) Then StringResult = String.Concat("-", StringResult)


        'Se procede a obtener el numero decimal.
        Dim MyRight, NumDecimal As String
        NumDecimal = Nothing
        If Microsoft.VisualBasic.Left(Num1, 1) = "-" Then
            If PellenoCalculator.IsIrracional(Num1) Then
                NumRight = StringsRight(Num1)
                MyRight = NumRight
                Lenght = Microsoft.VisualBasic.Len(MyRight)
                i = Cero
                GetNum1 = False
                ' Scans the decimal part right to left, dropping trailing zeros: a decimal part
                ' "2500" gives "25". An all-zero decimal part leaves NumDecimal as Nothing, and
                ' then no comma is written.
                For i = Uno To Lenght
                    Err.Clear()
                    Dim StrCar As String = Microsoft.VisualBasic.Right(NumRight, 1)
                    If (Asc(StrCar) = 48) Then
                        If GetNum1 Then NumDecimal = String.Concat(StrCar, NumDecimal)
                    Else
                        GetNum1 = True
                        NumDecimal = String.Concat(StrCar, NumDecimal)
                    End If
                    NumRight = Microsoft.VisualBasic.Left(MyRight, Lenght - i)
                Next
                If Not NumDecimal = Nothing Then StringResult = String.Concat(StringResult, Coma, NumDecimal)
            End If
        Else
            Dim Num As String
            Num = Microsoft.VisualBasic.Right(Num1, Microsoft.VisualBasic.Len(Num1) - Uno)
            If PellenoCalculator.IsIrracional(Num) Then
                NumRight = StringsRight(Num)
                MyRight = NumRight
                Lenght = Microsoft.VisualBasic.Len(MyRight)
                i = Cero
                GetNum1 = False
                ' Same right-to-left trailing-zero removal as the branch for negative numbers.
                For i = Uno To Lenght
                    Err.Clear()
                    Dim StrCar As String = Microsoft.VisualBasic.Right(NumRight, 1)
                    If (Asc(StrCar) = 48) Then
                        If GetNum1 Then NumDecimal = String.Concat(StrCar, NumDecimal)
                    Else
                        GetNum1 = True
                        NumDecimal = String.Concat(StrCar, NumDecimal)
                    End If
                    NumRight = Microsoft.VisualBasic.Left(MyRight, Lenght - i)
                Next
                If Not NumDecimal = Nothing Then StringResult = String.Concat(StringResult, Coma, NumDecimal)
            End If
        End If
        Return StringResult
    End Function
    ''' <summary>
    ''' Cuenta los ceros a la derecha.
    ''' </summary>
    Public Function StringsCountCerosRight(ByVal Num1 As String) As Integer
        Dim NumDeceros As Integer = PellenoStrings.Cero
        Dim NumLeft, NumRight As String
        Dim MyLog As String
        Dim Lenght As Integer
        Dim i As Integer = PellenoStrings.Cero
        NumLeft = Nothing
        NumRight = Nothing
        MyLog = Nothing
        ' When IsIrracional holds, the decimal part is scanned; otherwise the whole part is
        ' scanned.
        If PellenoCalculator.IsIrracional(Num1) Then
            NumLeft = StringsRight(Num1)
            MyLog = NumLeft
        Else
            NumLeft = StringsLeft(Num1)
            MyLog = NumLeft
        End If

        On Error Resume Next
        Lenght = Len(MyLog)
        i = PellenoStrings.Cero
        ' Counts "0" characters from the right and stops at the first other character. If at least
        ' one zero was counted and that character is "1", the count drops by one: "2500" gives 2,
        ' "1000" gives 2, "15" gives 0.
        For i = PellenoStrings.Uno To Lenght
            Err.Clear()
            Dim StrCar As String = Microsoft.VisualBasic.Right(NumLeft, PellenoStrings.Uno)
            If (Asc(StrCar) = 48) Then
                NumDeceros += 1
            Else
                If (NumDeceros = PellenoStrings.Cero) Then Exit For
                If Asc(StrCar) = 49 Then
                    NumDeceros -= 1
                End If
                Exit For
            End If
            NumLeft = Microsoft.VisualBasic.Left(MyLog, Lenght - i)
        Next
        Return NumDeceros
    End Function

    ''' <summary>
    ''' Agrega ceros a la izquierda de la string
    ''' </summary>
    ''' <param name="Num1">String a evaluar</param>
    ''' <param name="NumLenght">Longitud de string a ajustar</param>
    Public Function StringsToCerosToLeft(ByVal Num1 As String, ByVal NumLenght As Integer) As String
        Dim StringResult As String = Num1
        Dim i As Integer = 0
        ' Pads up to a total length rather than adding a count: ("7", 3) gives "007". Input
        ' already at or over NumLenght comes back unchanged.
        Dim Dif As Integer = NumLenght - Microsoft.VisualBasic.Len(Num1)
        If Dif >= 0 Then
            For i = 0 To Dif - Uno
                StringResult = StringCero + StringResult
            Next
        End If
        StringsToCerosToLeft = StringResult
    End Function
    ''' <summary>
    ''' Agrega ceros a la derecha de la string
    ''' </summary>
    ''' <param name="Num1">String a evaluar</param>
    ''' <param name="NumLenght">Longitud de string a ajustar</param>
    '''<example>
    '''    PellenoStrings.StringsToCerosToRight("12.3", 7)
    '''Produce el resultado 12.3000
    '''</example>
    Public Function StringsToCerosToRight(ByVal Num1 As String, ByVal NumLenght As Integer) As String
        Dim StringResult As String = Num1
        Dim i As Integer = 0
        ' The length counts every character, including any sign and separator.
        Dim Dif As Integer = NumLenght - Microsoft.VisualBasic.Len(Num1)
        If Dif >= 0 Then
            For i = 0 To Dif - Uno
                StringResult += StringCero
            Next
        End If
        StringsToCerosToRight = StringResult
    End Function
    ''' <summary>
    ''' Agrega el digito a la derecha de la string hasta la longitud indicada
    ''' </summary>
    ''' <param name="Num1">String a iterar</param>
    ''' <param name="Digito">Digito a agregar</param>
    ''' <param name="NumLenght">Longitud de string a ajustar</param>
    Public Function StringsToDigitToRight(ByVal Num1 As String, ByVal Digito As String, ByVal NumLenght As Integer) As String
        Dim StringResult As String = Num1
        Dim i As Integer = 0
        ' Digito is appended Dif times whatever its length, so a Digito longer than one character
        ' overshoots NumLenght: ("1", "ab", 3) gives "1abab".
        Dim Dif As Integer = NumLenght - Microsoft.VisualBasic.Len(Num1)
        If Dif >= 0 Then
            For i = 0 To Dif - Uno
                StringResult += Digito
            Next
        End If
        StringsToDigitToRight = StringResult
    End Function
    ''' <summary>
    ''' Agrega la string "5" a la derecha de la string hasta la longitud indicada
    ''' </summary>
    ''' <param name="Num1">String a evaluar</param>
    ''' <param name="NumLenght">Longitud de string a ajustar</param>
    Public Function StringsToFivesToRight(ByVal Num1 As String, ByVal NumLenght As Integer) As String
        Return StringsToDigitToRight(Num1, "5", NumLenght)
    End Function
    ''' <summary>
    ''' Agrega al inicio de la cadena n ceros
    ''' </summary>
    ''' <param name="Num1">Cadena a dar formato</param>
    ''' <param name="NumCeros">Numero de ceros a agregar</param>
    ''' <remarks> Agrega al inicio de la cadena n ceros</remarks>
    ''' <example> StringsAddCerosToLeft("1.", 2) = "001."</example>
    Public Function StringsAddCerosToLeft(ByVal Num1 As String, ByVal NumCeros As Integer) As String
        Dim StringResult As String = Nothing

        ' Input equal to Nothing, which includes an empty string, returns Nothing. A count of zero
        ' or less returns the input unchanged.
        If Num1 = Nothing Then
        ElseIf NumCeros <= 0 Then
            StringResult = Num1
        Else
            StringResult = Num1
            Dim i As Integer = 0
            ' Adds exactly NumCeros zeros whatever the current length, unlike
            ' StringsToCerosToLeft.
            For i = 1 To NumCeros
                StringResult = StringCero + StringResult
            Next
        End If
        StringsAddCerosToLeft = StringResult
    End Function
    ''' <summary>
    ''' Agrega al final de la cadena n ceros
    ''' </summary>
    ''' <param name="Num1">Cadena a dar formato</param>
    ''' <param name="NumCeros">Numero de ceros a agregar</param>
    ''' <remarks>Agrega al final de la cadena n ceros</remarks>
    ''' <example>StringsAddCerosToRight("1.", 2) = "1.00"</example>
    Public Function StringsAddCerosToRight(ByVal Num1 As String, ByVal NumCeros As Integer) As String
        Dim StringResult As String = Nothing
        ' Same rules as StringsAddCerosToLeft: Nothing stays Nothing, and a count of zero or less
        ' returns the input.
        If Num1 = Nothing Then
        ElseIf NumCeros <= PellenoStrings.Cero Then
            StringResult = Num1
        Else
            StringResult = Num1
            Dim i As Integer = 0
            For i = 1 To NumCeros
                StringResult += StringCero
            Next
        End If
        StringsAddCerosToRight = StringResult
    End Function
    ''' <summary>
    ''' Devuelve la parte izquierda de una cadena con formato Entero,Decimal
    ''' </summary>
    ''' <param name="Num1">Cadena con formato Entero,Decimal</param>
    ''' <returns>Cadena con la parte entera</returns>
    Public Function StringsLeft(ByVal Num1 As String) As String
        Dim StringResult As String = Nothing
        Dim i As Integer
        Dim value_ As String
        On Error Resume Next
        i = PellenoStrings.Cero
        ' Removing every comma and comparing lengths shows whether any comma is present; when
        ' there is none, i stays 0.
        value_ = Microsoft.VisualBasic.Replace(Num1, PellenoStrings.Coma, Nothing)
        If Microsoft.VisualBasic.Len(value_) = Microsoft.VisualBasic.Len(Num1) Then
        Else
            i = InStr(Num1, PellenoStrings.Coma)
        End If
        If i <= PellenoStrings.Cero Then
            StringResult = Num1
        Else
            ' InStr is 1-based, so the part before the first comma is i - 1 characters long:
            ' "12,5" has i = 3 and gives "12". With no comma the whole input is returned.
            StringResult = Microsoft.VisualBasic.Left(Num1, i - Uno)
        End If
        StringsLeft = StringResult
    End Function
    ''' <summary>
    ''' Devuelve la parte derecha de una cadena con formato Entero,Decimal
    ''' </summary>
    ''' <param name="Num1">Cadena con formato Entero,Decimal</param>
    ''' <returns>Cadena con la parte decimal</returns>
    Public Function StringsRight(ByVal Num1 As String) As String
        Dim StringResult As String = Nothing
        Dim i As Integer
        Dim Value_ As String
        On Error Resume Next
        i = PellenoStrings.Cero
        Value_ = Microsoft.VisualBasic.Replace(Num1, PellenoStrings.StringComa, Nothing)
        If Microsoft.VisualBasic.Len(Value_) = Microsoft.VisualBasic.Len(Num1) Then
        Else
            i = InStr(Num1, PellenoStrings.Coma)
        End If
        If i <= PellenoStrings.Cero Then
            StringResult = Num1
        Else
            ' "12,5" has i = 3 and gives the last 4 - 3 = 1 character, "5". Only the first comma
            ' splits the text. With no comma the whole input comes back, not an empty decimal
            ' part.
            StringResult = Microsoft.VisualBasic.Right(Num1, Microsoft.VisualBasic.Len(Num1) - i)
        End If
        StringsRight = StringResult
    End Function
    ''' <summary>
    ''' Formato que regresa el exponencial de un numero.
    ''' </summary>
    ''' <param name="Num1">Numero a evaluar</param>
    ''' <returns>Exponencial en forma de formato String</returns>
    Public Function StringsElevationRight(ByVal Num1 As String) As String
        Dim StringResult As String = Nothing
        Dim i As Integer = 0
        If Microsoft.VisualBasic.Len(Microsoft.VisualBasic.Replace(Num1, "E", Nothing)) = Microsoft.VisualBasic.Len(Num1) Then
        Else
            i = InStr(Num1, "E")
        End If
        If i <= PellenoStrings.Cero Then
            StringResult = Num1
        Else
            ' Returns the text after the first "E", so "1,5E12" gives "12". Without an "E" the
            ' whole input is returned unchanged.
            StringResult = Microsoft.VisualBasic.Right(Num1, Microsoft.VisualBasic.Len(Num1) - i)
        End If
        StringsElevationRight = StringResult
    End Function

End Module
