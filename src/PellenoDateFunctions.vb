''' <summary>
''' Formats Date values as Spanish text. Small wrappers over the VB DateAndTime functions return
''' day, month, year, hour, minute and second as unpadded strings, and the composite formatters pad,
''' join or map these to Spanish month and weekday names. Weekdays are numbered Monday=1 to
''' Sunday=7, the order TextoDiaSemana expects. Most functions use On Error Resume Next, so errors
''' are swallowed and the result keeps whatever was assigned before the failure. ErrorDate
''' separately tests whether a string converts to a date.
''' </summary>
Module PellenoDateFunctions

  Const StringCero As String = "0"
  Const StringUno As String = "1"
  Const StringDos As String = "2"
  Const StringTres As String = "3"
  Const StringCuatro As String = "4"
  Const StringCinco As String = "5"
  Const StringSeis As String = "6"
  Const StringSiete As String = "7"
  Const StringOcho As String = "8"
  Const StringNueve As String = "9"
  Const StringDiez As String = "10"
  Const StringCien As String = "100"
  Const StringMil As String = "1000"
  Const StringComa As String = ","
  Const StringGuion As String = "-"
  Const StringPunto As String = "."
  Const Cero As Integer = 0
  Const Uno As Integer = 1
  Const Dos As Integer = 2
  Const Tres As Integer = 3
  Const Cuatro As Integer = 4
  Const Cinco As Integer = 5
  Const Seis As Integer = 6
  Const Siete As Integer = 7
  Const Ocho As Integer = 8
  Const Nueve As Integer = 9
  Const Diez As Integer = 10
  Const Cien As Integer = 100

  Public Function TextoMes(Mes1Hasta12 As Byte) As String
    Dim B As String = Nothing

    ' Any value outside 1–12 matches no case and returns Nothing.
    Select Case Mes1Hasta12
      Case 1
        B = "Enero"
      Case 2
        B = "Febrero"
      Case 3
        B = "Marzo"
      Case 4
        B = "Abril"
      Case 5
        B = "Mayo"
      Case 6
        B = "Junio"
      Case 7
        B = "Julio"
      Case 8
        B = "Agosto"
      Case 9
        B = "Septiembre"
      Case 10
        B = "Octubre"
      Case 11
        B = "Noviembre"
      Case 12
        B = "Diciembre"
    End Select

    TextoMes = B
  End Function

  Public Function TextoDiaSemana(Dia1Hasta7 As Byte) As String
    Dim B As String = Nothing

    ' Expects DiaSemana's numbering, where Monday is 1 and Sunday is 7; other values return
    ' Nothing.
    Select Case Dia1Hasta7
      Case 1
        B = "Lunes"
      Case 2
        B = "Martes"
      Case 3
        B = "Miercoles"
      Case 4
        B = "Jueves"
      Case 5
        B = "Viernes"
      Case 6
        B = "Sabado"
      Case 7
        B = "Domingo"
    End Select

    TextoDiaSemana = B
  End Function

  Public Function FechaSolo(Fecha As Date) As String
    Dim A As String = "00/00/0000"

    On Error Resume Next
    ' The parts are not padded, so 5 March 2024 gives "5/3/2024".
    A = Dia(Fecha) + "/" + Mes(Fecha) + "/" + Ano(Fecha)

    FechaSolo = A
  End Function

  Public Function FechaSoloEscrita(Fecha As Date) As String
    Dim A As String = "00/00/0000"

    On Error Resume Next
    ' Mes returns a string, so CByte turns it back into a number for TextoMes. Example: 5 March
    ' 2024 gives "Martes, 5 Marzo 2024".
    A = TextoDiaSemana(CByte(DiaSemana(Fecha))) + StringComa + " " + Dia(Fecha) + " " + TextoMes(CByte(Mes(Fecha))) + " " + Ano(Fecha)

    FechaSoloEscrita = A
  End Function

  Public Function ErrorDate(Fecha As String) As Boolean
    Dim A As Boolean = False
    Dim AdateTime As Date

    On Error Resume Next
    ' CDate parses using the current culture, so the same text can pass or fail depending on
    ' locale. Err.Number is read right after the conversion so that only this conversion's failure
    ' decides the result.
    AdateTime = CDate(Fecha)
    If Err.Number <> 0 Then
      A = True
    Else
      A = False
    End If

    ErrorDate = A
  End Function

  Public Function Ano(Fecha As Date) As String
    Dim A As String = "0000"

    On Error Resume Next
    ' Year returns an Integer that is implicitly converted to a string, so "0000" remains only if
    ' an error is raised.
    A = Year(Fecha)

    Ano = A
  End Function

  Public Function Dia(Fecha As Date) As String
    Dim A As String = "00"

    On Error Resume Next
    A = DateAndTime.Day(Fecha)

    Dia = A
  End Function

  Public Function DiaSemana(Fecha As Date) As Integer
    Dim A As Integer = 0

    On Error Resume Next
    ' FirstDayOfWeek.Monday makes Monday 1 and Sunday 7, matching the cases in TextoDiaSemana.
    A = Weekday(Fecha, FirstDayOfWeek.Monday)

    DiaSemana = A
  End Function

  Public Function Mes(Fecha As Date) As String
    Dim A As String

    On Error Resume Next
    A = Month(Fecha)

    Mes = A
  End Function

  Public Function Hora(Fecha As Date) As String
    Dim A As String = "00"

    On Error Resume Next
    A = DateAndTime.Hour(Fecha)

    Hora = A
  End Function

  Public Function Minuto(Fecha As Date) As String
    Dim A As String = "00"

    On Error Resume Next
    A = DateAndTime.Minute(Fecha)

    Minuto = A
  End Function

  Public Function Segundos(Fecha As Date) As String
    Dim A As String = "00"

    On Error Resume Next
    A = DateAndTime.Second(Fecha)

    Segundos = A
  End Function

  Public Function TextoHoraMinutos(Fecha As Date) As String
    Dim A As String = "00:00"

    On Error Resume Next
    Dim B As String = Hora(Fecha)
    Dim C As String = Minuto(Fecha)
    ' Pads single digits so 9:05 yields "09:05" rather than "9:5".
    If Len(B) = 1 Then B = "0" + B
    If Len(C) = 1 Then C = "0" + C
    A = B + ":" + C

    TextoHoraMinutos = A
  End Function

  Public Function TextoHoraMinutosSegundos(Fecha As Date) As String
    Dim A As String = "00:00:00"

    On Error Resume Next
    Dim B As String = Hora(Fecha)
    Dim C As String = Minuto(Fecha)
    Dim D As String = Segundos(Fecha)
    If Len(B) = 1 Then B = "0" + B
    If Len(C) = 1 Then C = "0" + C
    If Len(D) = 1 Then D = "0" + D
    A = B + ":" + C + ":" + D

    TextoHoraMinutosSegundos = A
  End Function

  Public Function TextoFecha(Fecha As Date) As String
    'Retorna la fecha en forma Dia, DD/MM/AAAA
    Dim A As String = Nothing
    Dim DiaS As String = Nothing
    Dim MesS As String = Nothing
    Dim AnoS As String = Nothing

    On Error Resume Next
    ' The weekday number is stored as a string here and converted back with CByte when the result
    ' is built.
    DiaS = DiaSemana(Fecha)
    A = Dia(Fecha)
    MesS = Mes(Fecha)
    AnoS = Ano(Fecha)
    If Len(A) = 1 Then A = "0" + A
    If Len(MesS) = 1 Then MesS = "0" + MesS

    ' Example: 5 March 2024 gives "Martes, 05/03/2024".
    TextoFecha = TextoDiaSemana(CByte(DiaS)) + StringComa + " " + A + "/" + MesS + "/" + AnoS
  End Function

  Public Function TextoFechaEscrita(Fecha As Date) As String
    Dim A As String = Nothing
    Dim DiaS As String = Nothing
    Dim MesS As String = Nothing
    Dim AnoS As String = Nothing

    On Error Resume Next
    DiaS = DiaSemana(Fecha)
    A = Dia(Fecha)
    MesS = Mes(Fecha)
    AnoS = Ano(Fecha)
    If Len(A) = 1 Then A = "0" + A
    If Len(MesS) = 1 Then MesS = "0" + MesS

    ' CByte("03") yields 3, so the padded month still maps to its name. Example: 5 March 2024
    ' gives "Martes 05 de Marzo de 2024".
    TextoFechaEscrita = TextoDiaSemana(CByte(DiaS)) + " " + A + " de " + TextoMes(CByte(MesS)) + " de " + AnoS
  End Function

End Module
