<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormFechas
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFechas))
        Me.Aceptar = New System.Windows.Forms.Button()
        Me.CalendarioFecha1 = New System.Windows.Forms.MonthCalendar()
        Me.CalendarioFecha2 = New System.Windows.Forms.MonthCalendar()
        Me.TextoFecha1 = New System.Windows.Forms.TextBox()
        Me.TextoFecha2 = New System.Windows.Forms.TextBox()
        Me.LabelElegir1 = New System.Windows.Forms.Label()
        Me.LabelElegir2 = New System.Windows.Forms.Label()
        Me.Resultado = New System.Windows.Forms.TextBox()
        Me.BtnReset = New System.Windows.Forms.Button()
        Me.Cancelar = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Calendar1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateNow1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PreviewYear1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NextYear1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Calendar2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateNow2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PreviewYear2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NextYear2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Aceptar
        '
        Me.Aceptar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Aceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aceptar.Location = New System.Drawing.Point(431, 329)
        Me.Aceptar.Name = "Aceptar"
        Me.Aceptar.Size = New System.Drawing.Size(138, 73)
        Me.Aceptar.TabIndex = 5
        Me.Aceptar.Text = "Date Difference"
        Me.Aceptar.UseVisualStyleBackColor = True
        '
        'CalendarioFecha1
        '
        Me.CalendarioFecha1.Location = New System.Drawing.Point(3, 61)
        Me.CalendarioFecha1.MaxSelectionCount = 1
        Me.CalendarioFecha1.Name = "CalendarioFecha1"
        Me.CalendarioFecha1.ShowWeekNumbers = True
        Me.CalendarioFecha1.TabIndex = 3
        '
        'CalendarioFecha2
        '
        Me.CalendarioFecha2.Location = New System.Drawing.Point(364, 61)
        Me.CalendarioFecha2.MaxSelectionCount = 1
        Me.CalendarioFecha2.Name = "CalendarioFecha2"
        Me.CalendarioFecha2.ShowWeekNumbers = True
        Me.CalendarioFecha2.TabIndex = 4
        '
        'TextoFecha1
        '
        Me.TextoFecha1.BackColor = System.Drawing.Color.White
        Me.TextoFecha1.ForeColor = System.Drawing.Color.Black
        Me.TextoFecha1.Location = New System.Drawing.Point(4, 228)
        Me.TextoFecha1.MaxLength = 20
        Me.TextoFecha1.Name = "TextoFecha1"
        Me.TextoFecha1.Size = New System.Drawing.Size(212, 20)
        Me.TextoFecha1.TabIndex = 1
        '
        'TextoFecha2
        '
        Me.TextoFecha2.BackColor = System.Drawing.Color.White
        Me.TextoFecha2.ForeColor = System.Drawing.Color.Black
        Me.TextoFecha2.Location = New System.Drawing.Point(364, 228)
        Me.TextoFecha2.MaxLength = 20
        Me.TextoFecha2.Name = "TextoFecha2"
        Me.TextoFecha2.Size = New System.Drawing.Size(214, 20)
        Me.TextoFecha2.TabIndex = 2
        '
        'LabelElegir1
        '
        Me.LabelElegir1.AutoSize = True
        Me.LabelElegir1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelElegir1.Location = New System.Drawing.Point(-1, 41)
        Me.LabelElegir1.Name = "LabelElegir1"
        Me.LabelElegir1.Size = New System.Drawing.Size(106, 20)
        Me.LabelElegir1.TabIndex = 6
        Me.LabelElegir1.Text = "Select Date 1"
        '
        'LabelElegir2
        '
        Me.LabelElegir2.AutoSize = True
        Me.LabelElegir2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelElegir2.Location = New System.Drawing.Point(360, 41)
        Me.LabelElegir2.Name = "LabelElegir2"
        Me.LabelElegir2.Size = New System.Drawing.Size(106, 20)
        Me.LabelElegir2.TabIndex = 7
        Me.LabelElegir2.Text = "Select Date 2"
        '
        'Resultado
        '
        Me.Resultado.BackColor = System.Drawing.Color.White
        Me.Resultado.ForeColor = System.Drawing.Color.Black
        Me.Resultado.Location = New System.Drawing.Point(189, 254)
        Me.Resultado.Multiline = True
        Me.Resultado.Name = "Resultado"
        Me.Resultado.ReadOnly = True
        Me.Resultado.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Resultado.Size = New System.Drawing.Size(212, 148)
        Me.Resultado.TabIndex = 6
        '
        'BtnReset
        '
        Me.BtnReset.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnReset.Location = New System.Drawing.Point(262, 27)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(57, 34)
        Me.BtnReset.TabIndex = 9
        Me.BtnReset.Text = "Reset"
        Me.BtnReset.UseVisualStyleBackColor = True
        '
        'Cancelar
        '
        Me.Cancelar.BackgroundImage = My.Resources.Resources.Salir_Redondo
        Me.Cancelar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancelar.Location = New System.Drawing.Point(4, 329)
        Me.Cancelar.Name = "Cancelar"
        Me.Cancelar.Size = New System.Drawing.Size(73, 73)
        Me.Cancelar.TabIndex = 1
        Me.Cancelar.Text = "X"
        Me.Cancelar.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Calendar1ToolStripMenuItem, Me.Calendar2ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(580, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Calendar1ToolStripMenuItem
        '
        Me.Calendar1ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateNow1ToolStripMenuItem, Me.ToolStripMenuItem1, Me.PreviewYear1ToolStripMenuItem, Me.NextYear1ToolStripMenuItem})
        Me.Calendar1ToolStripMenuItem.Name = "Calendar1ToolStripMenuItem"
        Me.Calendar1ToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.Calendar1ToolStripMenuItem.Text = "Calendar 1"
        '
        'DateNow1ToolStripMenuItem
        '
        Me.DateNow1ToolStripMenuItem.Name = "DateNow1ToolStripMenuItem"
        Me.DateNow1ToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.DateNow1ToolStripMenuItem.Text = "Date Now"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(137, 6)
        '
        'PreviewYear1ToolStripMenuItem
        '
        Me.PreviewYear1ToolStripMenuItem.Name = "PreviewYear1ToolStripMenuItem"
        Me.PreviewYear1ToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.PreviewYear1ToolStripMenuItem.Text = "Preview Year"
        '
        'NextYear1ToolStripMenuItem
        '
        Me.NextYear1ToolStripMenuItem.Name = "NextYear1ToolStripMenuItem"
        Me.NextYear1ToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.NextYear1ToolStripMenuItem.Text = "Next Year"
        '
        'Calendar2ToolStripMenuItem
        '
        Me.Calendar2ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateNow2ToolStripMenuItem, Me.ToolStripMenuItem2, Me.PreviewYear2ToolStripMenuItem, Me.NextYear2ToolStripMenuItem})
        Me.Calendar2ToolStripMenuItem.Name = "Calendar2ToolStripMenuItem"
        Me.Calendar2ToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.Calendar2ToolStripMenuItem.Text = "Calendar 2"
        '
        'DateNow2ToolStripMenuItem
        '
        Me.DateNow2ToolStripMenuItem.Name = "DateNow2ToolStripMenuItem"
        Me.DateNow2ToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.DateNow2ToolStripMenuItem.Text = "Date Now"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(137, 6)
        '
        'PreviewYear2ToolStripMenuItem
        '
        Me.PreviewYear2ToolStripMenuItem.Name = "PreviewYear2ToolStripMenuItem"
        Me.PreviewYear2ToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.PreviewYear2ToolStripMenuItem.Text = "Preview Year"
        '
        'NextYear2ToolStripMenuItem
        '
        Me.NextYear2ToolStripMenuItem.Name = "NextYear2ToolStripMenuItem"
        Me.NextYear2ToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.NextYear2ToolStripMenuItem.Text = "Next Year"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Matematics
        Me.PictureBox1.Location = New System.Drawing.Point(219, 67)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(142, 137)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'FormFechas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelButton = Me.Cancelar
        Me.ClientSize = New System.Drawing.Size(580, 410)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.BtnReset)
        Me.Controls.Add(Me.Resultado)
        Me.Controls.Add(Me.LabelElegir2)
        Me.Controls.Add(Me.LabelElegir1)
        Me.Controls.Add(Me.TextoFecha2)
        Me.Controls.Add(Me.TextoFecha1)
        Me.Controls.Add(Me.CalendarioFecha2)
        Me.Controls.Add(Me.CalendarioFecha1)
        Me.Controls.Add(Me.Cancelar)
        Me.Controls.Add(Me.Aceptar)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "FormFechas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Date Functions"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Aceptar As Button
    Friend WithEvents Cancelar As Button
    Friend WithEvents CalendarioFecha1 As MonthCalendar
    Friend WithEvents CalendarioFecha2 As MonthCalendar
    Friend WithEvents TextoFecha1 As TextBox
    Friend WithEvents TextoFecha2 As TextBox
    Friend WithEvents LabelElegir1 As Label
    Friend WithEvents LabelElegir2 As Label
    Friend WithEvents Resultado As TextBox
    Friend WithEvents BtnReset As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents Calendar1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DateNow1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Calendar2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DateNow2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents PreviewYear1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NextYear1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents PreviewYear2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NextYear2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox1 As PictureBox
End Class
