''' <summary>
''' Compares two dates and shows the gap between them in years, months, days, hours, minutes and
''' seconds. Each calendar writes its selection into its own text box, and Aceptar_Click reads both
''' boxes, checks them with ErrorDate and prints the DateDiff results. On load, the form first
''' resets the fields and then computes, so a result is visible at once. Menu items jump a calendar
''' to now, or to the first day of the same month one year back or forward. Every handler uses On
''' Error Resume Next, so a failing statement is skipped silently and the rest of the handler still
''' runs.
''' </summary>
Public Class FormFechas
    Private Sub Cancelar_Click(sender As Object, e As EventArgs) Handles Cancelar.Click
        On Error Resume Next
        Me.Close()
    End Sub
    Private Sub FormFechas_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error Resume Next
        ' The reset must run first so that both text boxes hold dates before the comparison reads
        ' them.
        BtnReset_Click(Nothing, Nothing)
        Aceptar_Click(Nothing, Nothing)
    End Sub

    Private Sub Aceptar_Click(sender As Object, e As EventArgs) Handles Aceptar.Click
        On Error Resume Next
        ' If either box fails the ErrorDate check, the previous result text stays on screen.
        If ErrorDate(TextoFecha1.Text) Then Return
        If ErrorDate(TextoFecha2.Text) Then Return

        ' DateDiff counts interval boundaries crossed, not whole elapsed periods: from the last
        ' day of one year to the first day of the next, it gives Years = 1 and Days = 1. Values
        ' turn negative when the first date is later. The FirstDayOfWeek argument only affects
        ' week intervals, so it changes none of these figures.
        Resultado.Text = "Years = " &
                        DateDiff(Microsoft.VisualBasic.DateInterval.Year, CDate(TextoFecha1.Text), CDate(TextoFecha2.Text), FirstDayOfWeek.Monday) & vbCrLf &
                        "Months = " &
                        DateDiff(Microsoft.VisualBasic.DateInterval.Month, CDate(TextoFecha1.Text), CDate(TextoFecha2.Text), FirstDayOfWeek.Monday) & vbCrLf &
                        "Days = " &
                        DateDiff(Microsoft.VisualBasic.DateInterval.Day, CDate(TextoFecha1.Text), CDate(TextoFecha2.Text), FirstDayOfWeek.Monday) & vbCrLf &
                        "Hours = " &
                        DateDiff(Microsoft.VisualBasic.DateInterval.Hour, CDate(TextoFecha1.Text), CDate(TextoFecha2.Text), FirstDayOfWeek.Monday) & vbCrLf &
                        "Minuts = " &
                        DateDiff(Microsoft.VisualBasic.DateInterval.Minute, CDate(TextoFecha1.Text), CDate(TextoFecha2.Text), FirstDayOfWeek.Monday) & vbCrLf &
                        "Seconds = " &
                        DateDiff(Microsoft.VisualBasic.DateInterval.Second, CDate(TextoFecha1.Text), CDate(TextoFecha2.Text), FirstDayOfWeek.Monday)
    End Sub

    Private Sub CalendarioFecha1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles CalendarioFecha1.DateChanged
        On Error Resume Next
        ' The DateTime is converted to text using the current culture's format, which is the same
        ' format CDate parses back in Aceptar_Click.
        TextoFecha1.Text = CalendarioFecha1.SelectionStart
    End Sub

    Private Sub CalendarioFecha2_DateChanged(sender As Object, e As DateRangeEventArgs) Handles CalendarioFecha2.DateChanged
        On Error Resume Next
        TextoFecha2.Text = CalendarioFecha2.SelectionStart
    End Sub

    Private Sub BtnReset_Click(sender As Object, e As EventArgs) Handles BtnReset.Click
        On Error Resume Next
        ' The first box gets FechaSolo(Now) while the second gets the full current timestamp.
        ' Calling SetDate afterwards can raise DateChanged, which rewrites each box from its
        ' calendar's selection.
        TextoFecha1.Text = FechaSolo(Now)
        TextoFecha2.Text = Now
        CalendarioFecha1.SetDate(CDate(TextoFecha1.Text))
        CalendarioFecha2.SetDate(CDate(TextoFecha2.Text))
    End Sub

    Private Sub DateNow1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DateNow1ToolStripMenuItem.Click
        On Error Resume Next
        CalendarioFecha1.SetDate(Now)
    End Sub

    Private Sub DateNow2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DateNow2ToolStripMenuItem.Click
        On Error Resume Next
        CalendarioFecha2.SetDate(Now)
    End Sub

    ''' <summary>
    ''' DateSerial builds the first day of the same month one year away, whatever the culture's
    ''' date order.
    ''' </summary>
    Private Sub PreviewYear1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PreviewYear1ToolStripMenuItem.Click
        On Error Resume Next
        Dim Fe As DateTime = CalendarioFecha1.SelectionStart
        ' NuevoAno is held as a string and converted back to an integer when passed to DateSerial.
        Dim NuevoAno As String = CInt(Ano(Fe)) - 1
        CalendarioFecha1.SetDate(DateSerial(NuevoAno, Mes(Fe), 1))
    End Sub

    Private Sub NextYear1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NextYear1ToolStripMenuItem.Click
        On Error Resume Next
        Dim Fe As DateTime = CalendarioFecha1.SelectionStart
        Dim NuevoAno As String = CInt(Ano(Fe)) + 1
        CalendarioFecha1.SetDate(DateSerial(NuevoAno, Mes(Fe), 1))
    End Sub

    Private Sub PreviewYear2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PreviewYear2ToolStripMenuItem.Click
        On Error Resume Next
        Dim Fe As DateTime = CalendarioFecha2.SelectionStart
        Dim NuevoAno As String = CInt(Ano(Fe)) - 1
        CalendarioFecha2.SetDate(DateSerial(NuevoAno, Mes(Fe), 1))
    End Sub

    Private Sub NextYear2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NextYear2ToolStripMenuItem.Click
        On Error Resume Next
        Dim Fe As DateTime = CalendarioFecha2.SelectionStart
        Dim NuevoAno As String = CInt(Ano(Fe)) + 1
        CalendarioFecha2.SetDate(DateSerial(NuevoAno, Mes(Fe), 1))
    End Sub

End Class
