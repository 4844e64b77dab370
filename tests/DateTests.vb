''' <summary>
''' Checks the Spanish date helpers directly, then drives the dates window through its controls and
''' checks the difference it shows and the calendar date after a menu click.
''' </summary>
Public Class DateTests

    <Fact>
    Public Sub DateTextsInSpanish()
        Dim Fecha As New Date(2024, 3, 5)
        ' The short form puts the day first with no leading zeros, while the written form pads the
        ' day to 05.
        Assert.Equal("5/3/2024", PellenoDateFunctions.FechaSolo(Fecha))
        Assert.Equal("Martes 05 de Marzo de 2024", PellenoDateFunctions.TextoFechaEscrita(Fecha))
        ' Day-first text: 31 February never exists, while 29 February is valid because 2024 is a
        ' leap year.
        Assert.True(PellenoDateFunctions.ErrorDate("31/02/2024"))
        Assert.False(PellenoDateFunctions.ErrorDate("29/02/2024"))
    End Sub

    <Fact>
    Public Sub DatesWindowShowsTheDifferenceOfTwoTypedDates()
        Using Ventana As New FormFechas()
            Ventana.Show()
            Ventana.TextoFecha1.Text = "01/01/2020"
            Ventana.TextoFecha2.Text = "01/03/2020"
            Ventana.Aceptar.PerformClick()
            ' Day-first, 1 January to 1 March 2020 spans 31 + 29 = 60 days, so 1440 hours, 86400
            ' minutes and 5184000 seconds.
            Assert.Equal("Years = 0" & vbCrLf & "Months = 2" & vbCrLf & "Days = 60" & vbCrLf & "Hours = 1440" & vbCrLf &
                         "Minuts = 86400" & vbCrLf & "Seconds = 5184000", Ventana.Resultado.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NextYearKeepsTheMonthInAMonthFirstCulture()
        Dim Cultura = Threading.Thread.CurrentThread.CurrentCulture
        ' A month-first culture is set here; the saved culture is restored in Finally even if the
        ' assertion fails.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            Using Ventana As New FormFechas()
                Ventana.Show()
                Ventana.CalendarioFecha1.SetDate(New Date(2024, 5, 20))
                Ventana.NextYear1ToolStripMenuItem.PerformClick()
                ' The year steps to 2025, the month stays May and the day becomes 1.
                Assert.Equal(New Date(2025, 5, 1), Ventana.CalendarioFecha1.SelectionStart)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
        End Try
    End Sub

End Class
