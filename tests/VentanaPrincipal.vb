' Windows Forms under Mono draws through libgdiplus, which two test classes on two threads at once crash.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One main window for the tests of a class, opened as the program opens it (its Load shows the
''' presentation window first).
''' </summary>
Public Class VentanaPrincipal
    Implements IDisposable

    Public ReadOnly Ventana As New TextoDescriptivo()

    Public Sub New()
        Ventana.Show()
    End Sub

    ''' <summary>
    ''' Fills the three number boxes, clicks the named button and gives the result box and the
    ''' last history line.
    ''' </summary>
    Public Function Pulsar(Boton As String, Numero1 As String, Numero2 As String, Numero3 As String) As String()
        Ventana.Numero1.Text = Numero1
        Ventana.Numero2.Text = Numero2
        Ventana.Numero3.Text = Numero3
        Miembro(Of Button)(Boton).PerformClick()
        Return {Ventana.Resultado.Text, CStr(Ventana.Listado.Items(Ventana.Listado.Items.Count - 1))}
    End Function

    ''' <summary>
    ''' The window's member of that name: a box, a button or a menu item.
    ''' </summary>
    Public Function Miembro(Of T)(Nombre As String) As T
        Return CType(GetType(TextoDescriptivo).GetProperty(Nombre, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Ventana), T)
    End Function

    Public Sub Menu(Elemento As String)
        Miembro(Of ToolStripMenuItem)(Elemento).PerformClick()
    End Sub

    ''' <summary>
    ''' The open window of the given type, after the message loop has run.
    ''' </summary>
    Public Function Abierta(Of T As Form)() As T
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>
    ''' Runs Accion on the newest open window of the given type once the message loop of a modal
    ''' window, opened right after this call, has started.
    ''' </summary>
    Public Sub AlAbrirse(Of T As Form)(Accion As Action(Of T))
        Dim Espera As New Timer With {.Interval = 200}
        AddHandler Espera.Tick, Sub()
                                    Espera.Stop()
                                    Accion(Application.OpenForms.OfType(Of T)().Last())
                                End Sub
        Espera.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ventana.Close()
        Ventana.Dispose()
    End Sub

End Class
