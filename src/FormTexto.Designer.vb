<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTexto
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Texto = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Texto
        '
        Me.Texto.BackColor = System.Drawing.Color.White
        Me.Texto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Texto.Multiline = True
        Me.Texto.Name = "Texto"
        Me.Texto.ReadOnly = True
        Me.Texto.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Texto.TabIndex = 0
        Me.Texto.WordWrap = False
        '
        'FormTexto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.Texto)
        Me.Name = "FormTexto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Texto As TextBox
End Class
