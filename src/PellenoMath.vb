Option Explicit On
Option Strict On
Module PellenoMath
#Region "Propiedades."
#End Region
#Region "Funciones."
    ''' <summary>
    ''' Función que suma números  (basado en los conceptos de abaco matemático chino).
    ''' </summary>
    ''' <param name="Num1">Número entero uno</param>
    ''' <param name="Num2">Número entero dos</param>
    ''' <returns>Numero entero resultante</returns>
    ''' <remarks> Deberá aplicar la validación de null</remarks>
    Public Function Suma(ByVal Num1 As Integer, ByVal Num2 As Integer, Optional ByVal Residuo As Integer = 0) As Integer
        ' For a Residuo of 0 or more, every branch returns Num1 + Num2 + Residuo; the zero tests
        ' only choose a shorter sum.
        If Num1 = 0 And Residuo = 0 Then '5.+0 = 5.
            Suma = Num2
        ElseIf Num2 = 0 And Residuo = 0 Then '0+6 = 6
            Suma = Num1
        ElseIf Residuo > 0 Then
            If Num1 = 0 Then '0+2+residuo 3= 5
                Suma = Num2 + Residuo
            ElseIf Num2 = 0 Then '3+0+residuo 4 = 7
                Suma = Num1 + Residuo
            Else '2+2+residuo 3 = 7
                Suma = Num1 + Num2 + Residuo
            End If
        Else '2+2
            ' Reached when Residuo is 0 and both numbers are non-zero, or when Residuo is
            ' negative. The result is then Num1 + Num2, and a negative Residuo is not added.
            If Num1 = 0 Then
                Suma = Num2
            Else
                Suma = Num1 + Num2
            End If
            If Num2 = 0 Then
                Suma = Num1
            Else
                Suma = Num1 + Num2
            End If
        End If
    End Function
    ''' <summary>
    ''' Función que resta números  (basado en los conceptos de abaco matemático chino).
    ''' </summary>
    ''' <param name="Num1">Número entero uno</param>
    ''' <param name="Num2">Número entero dos</param>
    ''' <returns>Numero entero resultante</returns>
    ''' <remarks> Deberá aplicar la validación de null</remarks>
    Public Function Resta(ByVal Num1 As Integer, ByVal Num2 As Integer, Optional ByVal Residuo As Integer = 0) As Integer
        ' Residuo is added to the difference, not subtracted: Resta(5, 9, 10) = 6.
        If Residuo = 0 Then
            Resta = Num1 - Num2
        Else
            Resta = Num1 - Num2 + Residuo
        End If
    End Function
    ''' <summary>
    ''' Función que multiplica números  (basado en los conceptos de abaco matemático chino)
    ''' </summary>
    ''' <param name="Num1">Número entero uno</param>
    ''' <param name="Num2">Número entero dos</param>
    ''' <returns>Numero entero resultante</returns>
    ''' <remarks> Deberá aplicar la validación de null </remarks>
    Public Function Multiplicar(ByVal Num1 As Integer, ByVal Num2 As Integer, Optional ByVal Residuo As Integer = 0) As Integer
        ' Residuo is added after the product, as a carry: Multiplicar(9, 9, 2) = 83.
        If Residuo = 0 Then
            Multiplicar = Num1 * Num2
        Else
            Multiplicar = Num1 * Num2 + Residuo
        End If
    End Function
#End Region
#Region "Funciones."

#End Region

End Module
