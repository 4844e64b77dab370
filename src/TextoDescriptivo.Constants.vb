<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TextoDescriptivo
    Inherits System.Windows.Forms.Form

    'Constantes de la clase

    Private Const StringCero As String = "0"
    ''' <summary>
    ''' Like StringCero, these are String constants, not numbers. Comparing them with numeric values
    ''' relies on conversion, and their text must stay exactly as written for string comparisons to
    ''' match.
    ''' </summary>
    Private Const StringUno As String = "1"
    Private Const StringDos As String = "2"
    Private Const StringTres As String = "3"
    Private Const StringCuatro As String = "4"
    ''' <summary>
    ''' Cero and Uno have no As clause, so each takes the type of its literal, Integer. Using them
    ''' where a Double or Decimal is expected widens the value, and the constant itself never
    ''' carries a fraction.
    ''' </summary>
    Private Const Cero = 0
    Private Const Uno = 1


    'Requerido por el Diseñador de Windows Forms

End Class
