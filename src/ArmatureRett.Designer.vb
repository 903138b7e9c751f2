<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArmatureRett
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Misura1Lbl = New System.Windows.Forms.Label()
        Me.EscBtn = New System.Windows.Forms.Button()
        Me.OkBtn = New System.Windows.Forms.Button()
        Me.DbSpiSupTxt = New System.Windows.Forms.TextBox()
        Me.Sup1Lbl = New System.Windows.Forms.Label()
        Me.SuperioreLbl = New System.Windows.Forms.Label()
        Me.NbSupTxt = New System.Windows.Forms.TextBox()
        Me.Sup2Lbl = New System.Windows.Forms.Label()
        Me.Misura2Lbl = New System.Windows.Forms.Label()
        Me.DbSupTxt = New System.Windows.Forms.TextBox()
        Me.Sup3Lbl = New System.Windows.Forms.Label()
        Me.Misura3Lbl = New System.Windows.Forms.Label()
        Me.DbParTxt = New System.Windows.Forms.TextBox()
        Me.Par2Lbl = New System.Windows.Forms.Label()
        Me.NbParTxt = New System.Windows.Forms.TextBox()
        Me.Par1Lbl = New System.Windows.Forms.Label()
        Me.PareteLbl = New System.Windows.Forms.Label()
        Me.Misura5Lbl = New System.Windows.Forms.Label()
        Me.DbInfTxt = New System.Windows.Forms.TextBox()
        Me.Inf3Lbl = New System.Windows.Forms.Label()
        Me.NbInfTxt = New System.Windows.Forms.TextBox()
        Me.Inf2Lbl = New System.Windows.Forms.Label()
        Me.InferioreLbl = New System.Windows.Forms.Label()
        Me.Misura4Lbl = New System.Windows.Forms.Label()
        Me.DbSpiInfTxt = New System.Windows.Forms.TextBox()
        Me.Inf1Lbl = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Misura1Lbl
        '
        Me.Misura1Lbl.AutoSize = True
        Me.Misura1Lbl.Location = New System.Drawing.Point(227, 45)
        Me.Misura1Lbl.Name = "Misura1Lbl"
        Me.Misura1Lbl.Size = New System.Drawing.Size(23, 13)
        Me.Misura1Lbl.TabIndex = 39
        Me.Misura1Lbl.Text = "mm"
        '
        'EscBtn
        '
        Me.EscBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.EscBtn.Location = New System.Drawing.Point(157, 314)
        Me.EscBtn.Name = "EscBtn"
        Me.EscBtn.Size = New System.Drawing.Size(93, 23)
        Me.EscBtn.TabIndex = 9
        Me.EscBtn.Text = "Annulla"
        Me.EscBtn.UseVisualStyleBackColor = True
        '
        'OkBtn
        '
        Me.OkBtn.Location = New System.Drawing.Point(25, 314)
        Me.OkBtn.Name = "OkBtn"
        Me.OkBtn.Size = New System.Drawing.Size(93, 23)
        Me.OkBtn.TabIndex = 8
        Me.OkBtn.Text = "Ok"
        Me.OkBtn.UseVisualStyleBackColor = True
        '
        'DbSpiSupTxt
        '
        Me.DbSpiSupTxt.Location = New System.Drawing.Point(172, 42)
        Me.DbSpiSupTxt.Name = "DbSpiSupTxt"
        Me.DbSpiSupTxt.Size = New System.Drawing.Size(45, 20)
        Me.DbSpiSupTxt.TabIndex = 0
        '
        'Sup1Lbl
        '
        Me.Sup1Lbl.AutoSize = True
        Me.Sup1Lbl.Location = New System.Drawing.Point(12, 45)
        Me.Sup1Lbl.Name = "Sup1Lbl"
        Me.Sup1Lbl.Size = New System.Drawing.Size(110, 13)
        Me.Sup1Lbl.TabIndex = 36
        Me.Sup1Lbl.Text = "diametro barre spigolo"
        '
        'SuperioreLbl
        '
        Me.SuperioreLbl.AutoSize = True
        Me.SuperioreLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperioreLbl.Location = New System.Drawing.Point(12, 20)
        Me.SuperioreLbl.Name = "SuperioreLbl"
        Me.SuperioreLbl.Size = New System.Drawing.Size(149, 13)
        Me.SuperioreLbl.TabIndex = 44
        Me.SuperioreLbl.Text = "Armatura bordo superiore"
        '
        'NbSupTxt
        '
        Me.NbSupTxt.Location = New System.Drawing.Point(172, 67)
        Me.NbSupTxt.Name = "NbSupTxt"
        Me.NbSupTxt.Size = New System.Drawing.Size(45, 20)
        Me.NbSupTxt.TabIndex = 1
        '
        'Sup2Lbl
        '
        Me.Sup2Lbl.AutoSize = True
        Me.Sup2Lbl.Location = New System.Drawing.Point(12, 70)
        Me.Sup2Lbl.Name = "Sup2Lbl"
        Me.Sup2Lbl.Size = New System.Drawing.Size(94, 13)
        Me.Sup2Lbl.TabIndex = 46
        Me.Sup2Lbl.Text = "mumero altre barre"
        '
        'Misura2Lbl
        '
        Me.Misura2Lbl.AutoSize = True
        Me.Misura2Lbl.Location = New System.Drawing.Point(227, 95)
        Me.Misura2Lbl.Name = "Misura2Lbl"
        Me.Misura2Lbl.Size = New System.Drawing.Size(23, 13)
        Me.Misura2Lbl.TabIndex = 50
        Me.Misura2Lbl.Text = "mm"
        '
        'DbSupTxt
        '
        Me.DbSupTxt.Location = New System.Drawing.Point(172, 92)
        Me.DbSupTxt.Name = "DbSupTxt"
        Me.DbSupTxt.Size = New System.Drawing.Size(45, 20)
        Me.DbSupTxt.TabIndex = 2
        '
        'Sup3Lbl
        '
        Me.Sup3Lbl.AutoSize = True
        Me.Sup3Lbl.Location = New System.Drawing.Point(12, 95)
        Me.Sup3Lbl.Name = "Sup3Lbl"
        Me.Sup3Lbl.Size = New System.Drawing.Size(97, 13)
        Me.Sup3Lbl.TabIndex = 49
        Me.Sup3Lbl.Text = "diametro altre barre"
        '
        'Misura3Lbl
        '
        Me.Misura3Lbl.AutoSize = True
        Me.Misura3Lbl.Location = New System.Drawing.Point(227, 178)
        Me.Misura3Lbl.Name = "Misura3Lbl"
        Me.Misura3Lbl.Size = New System.Drawing.Size(23, 13)
        Me.Misura3Lbl.TabIndex = 59
        Me.Misura3Lbl.Text = "mm"
        '
        'DbParTxt
        '
        Me.DbParTxt.Location = New System.Drawing.Point(172, 172)
        Me.DbParTxt.Name = "DbParTxt"
        Me.DbParTxt.Size = New System.Drawing.Size(45, 20)
        Me.DbParTxt.TabIndex = 4
        '
        'Par2Lbl
        '
        Me.Par2Lbl.AutoSize = True
        Me.Par2Lbl.Location = New System.Drawing.Point(12, 175)
        Me.Par2Lbl.Name = "Par2Lbl"
        Me.Par2Lbl.Size = New System.Drawing.Size(97, 13)
        Me.Par2Lbl.TabIndex = 58
        Me.Par2Lbl.Text = "diametro altre barre"
        '
        'NbParTxt
        '
        Me.NbParTxt.Location = New System.Drawing.Point(172, 147)
        Me.NbParTxt.Name = "NbParTxt"
        Me.NbParTxt.Size = New System.Drawing.Size(45, 20)
        Me.NbParTxt.TabIndex = 3
        '
        'Par1Lbl
        '
        Me.Par1Lbl.AutoSize = True
        Me.Par1Lbl.Location = New System.Drawing.Point(12, 150)
        Me.Par1Lbl.Name = "Par1Lbl"
        Me.Par1Lbl.Size = New System.Drawing.Size(94, 13)
        Me.Par1Lbl.TabIndex = 56
        Me.Par1Lbl.Text = "mumero altre barre"
        '
        'PareteLbl
        '
        Me.PareteLbl.AutoSize = True
        Me.PareteLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PareteLbl.Location = New System.Drawing.Point(12, 125)
        Me.PareteLbl.Name = "PareteLbl"
        Me.PareteLbl.Size = New System.Drawing.Size(162, 13)
        Me.PareteLbl.TabIndex = 54
        Me.PareteLbl.Text = "Armatura di parete (un lato)"
        '
        'Misura5Lbl
        '
        Me.Misura5Lbl.AutoSize = True
        Me.Misura5Lbl.Location = New System.Drawing.Point(227, 280)
        Me.Misura5Lbl.Name = "Misura5Lbl"
        Me.Misura5Lbl.Size = New System.Drawing.Size(23, 13)
        Me.Misura5Lbl.TabIndex = 68
        Me.Misura5Lbl.Text = "mm"
        '
        'DbInfTxt
        '
        Me.DbInfTxt.Location = New System.Drawing.Point(172, 277)
        Me.DbInfTxt.Name = "DbInfTxt"
        Me.DbInfTxt.Size = New System.Drawing.Size(45, 20)
        Me.DbInfTxt.TabIndex = 7
        '
        'Inf3Lbl
        '
        Me.Inf3Lbl.AutoSize = True
        Me.Inf3Lbl.Location = New System.Drawing.Point(12, 280)
        Me.Inf3Lbl.Name = "Inf3Lbl"
        Me.Inf3Lbl.Size = New System.Drawing.Size(97, 13)
        Me.Inf3Lbl.TabIndex = 67
        Me.Inf3Lbl.Text = "diametro altre barre"
        '
        'NbInfTxt
        '
        Me.NbInfTxt.Location = New System.Drawing.Point(172, 252)
        Me.NbInfTxt.Name = "NbInfTxt"
        Me.NbInfTxt.Size = New System.Drawing.Size(45, 20)
        Me.NbInfTxt.TabIndex = 6
        '
        'Inf2Lbl
        '
        Me.Inf2Lbl.AutoSize = True
        Me.Inf2Lbl.Location = New System.Drawing.Point(12, 255)
        Me.Inf2Lbl.Name = "Inf2Lbl"
        Me.Inf2Lbl.Size = New System.Drawing.Size(94, 13)
        Me.Inf2Lbl.TabIndex = 65
        Me.Inf2Lbl.Text = "mumero altre barre"
        '
        'InferioreLbl
        '
        Me.InferioreLbl.AutoSize = True
        Me.InferioreLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InferioreLbl.Location = New System.Drawing.Point(12, 205)
        Me.InferioreLbl.Name = "InferioreLbl"
        Me.InferioreLbl.Size = New System.Drawing.Size(143, 13)
        Me.InferioreLbl.TabIndex = 63
        Me.InferioreLbl.Text = "Armatura bordo inferiore"
        '
        'Misura4Lbl
        '
        Me.Misura4Lbl.AutoSize = True
        Me.Misura4Lbl.Location = New System.Drawing.Point(227, 230)
        Me.Misura4Lbl.Name = "Misura4Lbl"
        Me.Misura4Lbl.Size = New System.Drawing.Size(23, 13)
        Me.Misura4Lbl.TabIndex = 62
        Me.Misura4Lbl.Text = "mm"
        '
        'DbSpiInfTxt
        '
        Me.DbSpiInfTxt.Location = New System.Drawing.Point(172, 227)
        Me.DbSpiInfTxt.Name = "DbSpiInfTxt"
        Me.DbSpiInfTxt.Size = New System.Drawing.Size(45, 20)
        Me.DbSpiInfTxt.TabIndex = 5
        '
        'Inf1Lbl
        '
        Me.Inf1Lbl.AutoSize = True
        Me.Inf1Lbl.Location = New System.Drawing.Point(12, 230)
        Me.Inf1Lbl.Name = "Inf1Lbl"
        Me.Inf1Lbl.Size = New System.Drawing.Size(110, 13)
        Me.Inf1Lbl.TabIndex = 61
        Me.Inf1Lbl.Text = "diametro barre spigolo"
        '
        'ArmatureRett
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 349)
        Me.Controls.Add(Me.Misura5Lbl)
        Me.Controls.Add(Me.DbInfTxt)
        Me.Controls.Add(Me.Inf3Lbl)
        Me.Controls.Add(Me.NbInfTxt)
        Me.Controls.Add(Me.Inf2Lbl)
        Me.Controls.Add(Me.InferioreLbl)
        Me.Controls.Add(Me.Misura4Lbl)
        Me.Controls.Add(Me.DbSpiInfTxt)
        Me.Controls.Add(Me.Inf1Lbl)
        Me.Controls.Add(Me.Misura3Lbl)
        Me.Controls.Add(Me.DbParTxt)
        Me.Controls.Add(Me.Par2Lbl)
        Me.Controls.Add(Me.NbParTxt)
        Me.Controls.Add(Me.Par1Lbl)
        Me.Controls.Add(Me.PareteLbl)
        Me.Controls.Add(Me.Misura2Lbl)
        Me.Controls.Add(Me.DbSupTxt)
        Me.Controls.Add(Me.Sup3Lbl)
        Me.Controls.Add(Me.NbSupTxt)
        Me.Controls.Add(Me.Sup2Lbl)
        Me.Controls.Add(Me.SuperioreLbl)
        Me.Controls.Add(Me.Misura1Lbl)
        Me.Controls.Add(Me.EscBtn)
        Me.Controls.Add(Me.OkBtn)
        Me.Controls.Add(Me.DbSpiSupTxt)
        Me.Controls.Add(Me.Sup1Lbl)
        Me.Name = "ArmatureRett"
        Me.Text = "Armature sezione rettangolare"
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents Misura1Lbl As System.Windows.Forms.Label
    Friend WithEvents EscBtn As System.Windows.Forms.Button
    Friend WithEvents OkBtn As System.Windows.Forms.Button
    Friend WithEvents DbSpiSupTxt As System.Windows.Forms.TextBox
    Friend WithEvents Sup1Lbl As System.Windows.Forms.Label
    Friend WithEvents SuperioreLbl As System.Windows.Forms.Label
    Friend WithEvents NbSupTxt As System.Windows.Forms.TextBox
    Friend WithEvents Sup2Lbl As System.Windows.Forms.Label
    Friend WithEvents Misura2Lbl As System.Windows.Forms.Label
    Friend WithEvents DbSupTxt As System.Windows.Forms.TextBox
    Friend WithEvents Sup3Lbl As System.Windows.Forms.Label
    Friend WithEvents Misura3Lbl As System.Windows.Forms.Label
    Friend WithEvents DbParTxt As System.Windows.Forms.TextBox
    Friend WithEvents Par2Lbl As System.Windows.Forms.Label
    Friend WithEvents NbParTxt As System.Windows.Forms.TextBox
    Friend WithEvents Par1Lbl As System.Windows.Forms.Label
    Friend WithEvents PareteLbl As System.Windows.Forms.Label
    Friend WithEvents Misura5Lbl As System.Windows.Forms.Label
    Friend WithEvents DbInfTxt As System.Windows.Forms.TextBox
    Friend WithEvents Inf3Lbl As System.Windows.Forms.Label
    Friend WithEvents NbInfTxt As System.Windows.Forms.TextBox
    Friend WithEvents Inf2Lbl As System.Windows.Forms.Label
    Friend WithEvents InferioreLbl As System.Windows.Forms.Label
    Friend WithEvents Misura4Lbl As System.Windows.Forms.Label
    Friend WithEvents DbSpiInfTxt As System.Windows.Forms.TextBox
    Friend WithEvents Inf1Lbl As System.Windows.Forms.Label
End Class
