' Defines shared angle and numeric constants and parameterless functions that return pi, either as
' Math.PI or as a fixed literal approximation, so callers can choose which value they use.
Option Explicit On
Option Strict On

Module PellenoModule
#Region "Constantes."
    Public Const AngulosTotales = 360
    ''' <summary>
    ''' These values equal AngulosTotales (360) divided by 2, 3, 60 and 72.
    ''' </summary>
    Public Const AngulosUnMedio = 180
    Public Const AngulosUnTercio = 120
    Public Const AngulosUnaSesenta = 6
    Public Const AngulosUnaSetentaiDos = 5

    ''' <summary>
    ''' The / operator always yields Double, so this constant is 33.333..., not the integer 33.
    ''' </summary>
    Public Const CienEntreTres = 100 / 3
    Public Const Diez = 10
    Public Const Cien = 100
    Public Const NumDimensiones = 3
    Public Const Parte7 = 7

	Public Function ConstPI() As Double
        Return Math.PI
    End Function

    Public Function ConstPIBy7PlusPart() As Double
        Return 3.15
    End Function

    Public Function ConstPIBy72Parts() As Double
        ' Evaluates to 0.96 * 33 / 10 = 3.168.
        Return (0.96 * 33) / 10
    End Function
    ''' <summary>
    ''' El cociente 22 / 7, obtenido de (20 / 21) * 33 / 10
    ''' </summary>
    Public Function ConstPIBy60Parts() As Double
        Return (0.9523809523809523 * 33) / 10
    End Function

#End Region
#Region "Calculadora binaria."

#End Region

End Module

'A mayor cantidad de cifras, más exactitud puede tomarse.
'Investigar: http://es.wikipedia.org/wiki/Pi#Aproximaciones_decimales.
'http://en.wikipedia.org/wiki/Mersenne_prime
