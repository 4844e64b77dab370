Partial Class TextoDescriptivo
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuNumber3ImportNumber1 As ToolStripMenuItem
    Friend WithEvents MenuNumber3ImportNumber2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As ToolStripSeparator
    Friend WithEvents MenuNumber1ConvertToInteger As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem30 As ToolStripSeparator
    Friend WithEvents MenuNumber2ConvertToInteger As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem31 As ToolStripSeparator
    Friend WithEvents MenuNumber3ConvertToInteger As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem32 As ToolStripSeparator
    Friend WithEvents MenuResultadoConvertToInteger As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem33 As ToolStripSeparator
    Friend WithEvents ClearAllToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem34 As ToolStripSeparator
    Friend WithEvents BtnPorUnidaje As Button
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents PictureBox12 As PictureBox
    Friend WithEvents BtnTeoriaPitagoras As Button
    Friend WithEvents BtnCotangente As Button
    Friend WithEvents BtnCosecante As Button
    Friend WithEvents BtnSecante As Button
    Friend WithEvents PictureBox13 As PictureBox
    Friend WithEvents PictureBox14 As PictureBox
    Friend WithEvents BtnElevacionesPorAsimetrico As Button
    Friend WithEvents BtnMODLOGPow As Button
    Friend WithEvents ReversePowAsimetric As Button
    Friend WithEvents ReversePowSimetric As Button
    Friend WithEvents ModLogPowReverse As Button
    Friend WithEvents BtnEsUnPrimo As Button
    Friend WithEvents PotenciaSistema As Button
    Friend WithEvents RaizSistema As Button
    Friend WithEvents LogaritmoSistema As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents SenoSistema As Button
    Friend WithEvents CosenoSistema As Button
    Friend WithEvents TangenteSistema As Button
End Class
