<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoFrm
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    'È possibile modificarla in Progettazione Windows Form.  Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ProgrLbl = New System.Windows.Forms.Label
        Me.VersLbl = New System.Windows.Forms.Label
        Me.OkBtn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ProgrLbl
        '
        Me.ProgrLbl.AutoSize = True
        Me.ProgrLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgrLbl.Location = New System.Drawing.Point(20, 20)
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
        Me.VersLbl.Location = New System.Drawing.Point(12, 45)
        Me.VersLbl.MinimumSize = New System.Drawing.Size(268, 0)
        Me.VersLbl.Name = "VersLbl"
        Me.VersLbl.Size = New System.Drawing.Size(268, 13)
        Me.VersLbl.TabIndex = 2
        Me.VersLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OkBtn
        '
        Me.OkBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OkBtn.Location = New System.Drawing.Point(100, 80)
        Me.OkBtn.Name = "OkBtn"
        Me.OkBtn.Size = New System.Drawing.Size(93, 23)
        Me.OkBtn.TabIndex = 0
        Me.OkBtn.Text = "Ok"
        Me.OkBtn.UseVisualStyleBackColor = True
        '
        'InfoFrm
        '
        Me.AcceptButton = Me.OkBtn
        Me.CancelButton = Me.OkBtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 120)
        Me.Controls.Add(Me.OkBtn)
        Me.Controls.Add(Me.VersLbl)
        Me.Controls.Add(Me.ProgrLbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InfoFrm"
        Me.Text = "Informazioni su..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgrLbl As System.Windows.Forms.Label
    Friend WithEvents VersLbl As System.Windows.Forms.Label
    Friend WithEvents OkBtn As System.Windows.Forms.Button
End Class
