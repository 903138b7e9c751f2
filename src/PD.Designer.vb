<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PD
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NuovoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ApriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalvaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImpostazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SezioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RettangolareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GenericaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MaterialeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SezioneRettToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArmatureRettToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreaFileDominiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProgrLbl = New System.Windows.Forms.Label
        Me.VersLbl = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ImpostazioniToolStripMenuItem, Me.DatiToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(292, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuovoToolStripMenuItem, Me.ApriToolStripMenuItem, Me.SalvaToolStripMenuItem1, Me.EsciToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NuovoToolStripMenuItem
        '
        Me.NuovoToolStripMenuItem.Name = "NuovoToolStripMenuItem"
        Me.NuovoToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.NuovoToolStripMenuItem.Text = "Nuovo file dati"
        '
        'ApriToolStripMenuItem
        '
        Me.ApriToolStripMenuItem.Name = "ApriToolStripMenuItem"
        Me.ApriToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.ApriToolStripMenuItem.Text = "Apri file dati"
        '
        'SalvaToolStripMenuItem1
        '
        Me.SalvaToolStripMenuItem1.Name = "SalvaToolStripMenuItem1"
        Me.SalvaToolStripMenuItem1.Size = New System.Drawing.Size(154, 22)
        Me.SalvaToolStripMenuItem1.Text = "Salva file dati"
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.EsciToolStripMenuItem.Text = "Esci"
        '
        'ImpostazioniToolStripMenuItem
        '
        Me.ImpostazioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SezioneToolStripMenuItem})
        Me.ImpostazioniToolStripMenuItem.Name = "ImpostazioniToolStripMenuItem"
        Me.ImpostazioniToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.ImpostazioniToolStripMenuItem.Text = "Impostazioni"
        '
        'SezioneToolStripMenuItem
        '
        Me.SezioneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RettangolareToolStripMenuItem, Me.GenericaToolStripMenuItem})
        Me.SezioneToolStripMenuItem.Name = "SezioneToolStripMenuItem"
        Me.SezioneToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.SezioneToolStripMenuItem.Text = "Sezione"
        '
        'RettangolareToolStripMenuItem
        '
        Me.RettangolareToolStripMenuItem.Checked = True
        Me.RettangolareToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RettangolareToolStripMenuItem.Name = "RettangolareToolStripMenuItem"
        Me.RettangolareToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.RettangolareToolStripMenuItem.Text = "rettangolare"
        '
        'GenericaToolStripMenuItem
        '
        Me.GenericaToolStripMenuItem.Enabled = False
        Me.GenericaToolStripMenuItem.Name = "GenericaToolStripMenuItem"
        Me.GenericaToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.GenericaToolStripMenuItem.Text = "generica"
        '
        'DatiToolStripMenuItem
        '
        Me.DatiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MaterialeToolStripMenuItem, Me.SezioneRettToolStripMenuItem, Me.ArmatureRettToolStripMenuItem, Me.CreaFileDominiToolStripMenuItem})
        Me.DatiToolStripMenuItem.Name = "DatiToolStripMenuItem"
        Me.DatiToolStripMenuItem.Size = New System.Drawing.Size(38, 20)
        Me.DatiToolStripMenuItem.Text = "Dati"
        '
        'MaterialeToolStripMenuItem
        '
        Me.MaterialeToolStripMenuItem.Name = "MaterialeToolStripMenuItem"
        Me.MaterialeToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.MaterialeToolStripMenuItem.Text = "Materiale"
        '
        'SezioneRettToolStripMenuItem
        '
        Me.SezioneRettToolStripMenuItem.Name = "SezioneRettToolStripMenuItem"
        Me.SezioneRettToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SezioneRettToolStripMenuItem.Text = "Sezione calcestruzzo"
        '
        'ArmatureRettToolStripMenuItem
        '
        Me.ArmatureRettToolStripMenuItem.Name = "ArmatureRettToolStripMenuItem"
        Me.ArmatureRettToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ArmatureRettToolStripMenuItem.Text = "Armature"
        '
        'CreaFileDominiToolStripMenuItem
        '
        Me.CreaFileDominiToolStripMenuItem.Enabled = False
        Me.CreaFileDominiToolStripMenuItem.Name = "CreaFileDominiToolStripMenuItem"
        Me.CreaFileDominiToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.CreaFileDominiToolStripMenuItem.Text = "Crea file domini"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem1.Text = "?"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.InfoToolStripMenuItem.Text = "Informazioni su..."
        '
        'ProgrLbl
        '
        Me.ProgrLbl.AutoSize = True
        Me.ProgrLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgrLbl.Location = New System.Drawing.Point(20, 40)
        Me.ProgrLbl.MinimumSize = New System.Drawing.Size(254, 0)
        Me.ProgrLbl.Name = "ProgrLbl"
        Me.ProgrLbl.Size = New System.Drawing.Size(254, 17)
        Me.ProgrLbl.TabIndex = 1
        Me.ProgrLbl.Text = "PD (pressoflessione deviata)"
        Me.ProgrLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VersLbl
        '
        Me.VersLbl.AutoSize = True
        Me.VersLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VersLbl.Location = New System.Drawing.Point(12, 57)
        Me.VersLbl.MinimumSize = New System.Drawing.Size(268, 0)
        Me.VersLbl.Name = "VersLbl"
        Me.VersLbl.Size = New System.Drawing.Size(268, 15)
        Me.VersLbl.TabIndex = 4
        Me.VersLbl.Text = "versione 2.1.a del 02.12"
        Me.VersLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.VersLbl)
        Me.Controls.Add(Me.ProgrLbl)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "PD"
        Me.Text = "PD 2012"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuovoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaterialeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SezioneRettToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArmatureRettToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreaFileDominiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgrLbl As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SezioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RettangolareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenericaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersLbl As System.Windows.Forms.Label

End Class
