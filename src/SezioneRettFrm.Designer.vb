<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SezioneRettFrm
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
        Me.Misura2Lbl = New System.Windows.Forms.Label
        Me.Misura1Lbl = New System.Windows.Forms.Label
        Me.EscBtn = New System.Windows.Forms.Button
        Me.OkBtn = New System.Windows.Forms.Button
        Me.hTxt = New System.Windows.Forms.TextBox
        Me.bTxt = New System.Windows.Forms.TextBox
        Me.AltezzaLbl = New System.Windows.Forms.Label
        Me.BaseLbl = New System.Windows.Forms.Label
        Me.Misura3Lbl = New System.Windows.Forms.Label
        Me.cTxt = New System.Windows.Forms.TextBox
        Me.CopriferroLbl = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Misura2Lbl
        '
        Me.Misura2Lbl.AutoSize = True
        Me.Misura2Lbl.Location = New System.Drawing.Point(106, 58)
        Me.Misura2Lbl.Name = "Misura2Lbl"
        Me.Misura2Lbl.Size = New System.Drawing.Size(21, 13)
        Me.Misura2Lbl.TabIndex = 29
        Me.Misura2Lbl.Text = "cm"
        '
        'Misura1Lbl
        '
        Me.Misura1Lbl.AutoSize = True
        Me.Misura1Lbl.Location = New System.Drawing.Point(106, 25)
        Me.Misura1Lbl.Name = "Misura1Lbl"
        Me.Misura1Lbl.Size = New System.Drawing.Size(21, 13)
        Me.Misura1Lbl.TabIndex = 28
        Me.Misura1Lbl.Text = "cm"
        '
        'EscBtn
        '
        Me.EscBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.EscBtn.Location = New System.Drawing.Point(157, 130)
        Me.EscBtn.Name = "EscBtn"
        Me.EscBtn.Size = New System.Drawing.Size(93, 23)
        Me.EscBtn.TabIndex = 4
        Me.EscBtn.Text = "Annulla"
        Me.EscBtn.UseVisualStyleBackColor = True
        '
        'OkBtn
        '
        Me.OkBtn.Location = New System.Drawing.Point(25, 130)
        Me.OkBtn.Name = "OkBtn"
        Me.OkBtn.Size = New System.Drawing.Size(93, 23)
        Me.OkBtn.TabIndex = 3
        Me.OkBtn.Text = "Ok"
        Me.OkBtn.UseVisualStyleBackColor = True
        '
        'hTxt
        '
        Me.hTxt.Location = New System.Drawing.Point(55, 55)
        Me.hTxt.Name = "hTxt"
        Me.hTxt.Size = New System.Drawing.Size(45, 20)
        Me.hTxt.TabIndex = 1
        '
        'bTxt
        '
        Me.bTxt.Location = New System.Drawing.Point(55, 22)
        Me.bTxt.Name = "bTxt"
        Me.bTxt.Size = New System.Drawing.Size(45, 20)
        Me.bTxt.TabIndex = 0
        '
        'AltezzaLbl
        '
        Me.AltezzaLbl.AutoSize = True
        Me.AltezzaLbl.Location = New System.Drawing.Point(22, 58)
        Me.AltezzaLbl.Name = "AltezzaLbl"
        Me.AltezzaLbl.Size = New System.Drawing.Size(13, 13)
        Me.AltezzaLbl.TabIndex = 26
        Me.AltezzaLbl.Text = "h"
        '
        'BaseLbl
        '
        Me.BaseLbl.AutoSize = True
        Me.BaseLbl.Location = New System.Drawing.Point(22, 25)
        Me.BaseLbl.Name = "BaseLbl"
        Me.BaseLbl.Size = New System.Drawing.Size(13, 13)
        Me.BaseLbl.TabIndex = 24
        Me.BaseLbl.Text = "b"
        '
        'Misura3Lbl
        '
        Me.Misura3Lbl.AutoSize = True
        Me.Misura3Lbl.Location = New System.Drawing.Point(106, 93)
        Me.Misura3Lbl.Name = "Misura3Lbl"
        Me.Misura3Lbl.Size = New System.Drawing.Size(21, 13)
        Me.Misura3Lbl.TabIndex = 32
        Me.Misura3Lbl.Text = "cm"
        '
        'cTxt
        '
        Me.cTxt.Location = New System.Drawing.Point(55, 90)
        Me.cTxt.Name = "cTxt"
        Me.cTxt.Size = New System.Drawing.Size(45, 20)
        Me.cTxt.TabIndex = 2
        '
        'CopriferroLbl
        '
        Me.CopriferroLbl.AutoSize = True
        Me.CopriferroLbl.Location = New System.Drawing.Point(22, 93)
        Me.CopriferroLbl.Name = "CopriferroLbl"
        Me.CopriferroLbl.Size = New System.Drawing.Size(13, 13)
        Me.CopriferroLbl.TabIndex = 31
        Me.CopriferroLbl.Text = "c"
        '
        'SezioneRettFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 176)
        Me.Controls.Add(Me.Misura3Lbl)
        Me.Controls.Add(Me.cTxt)
        Me.Controls.Add(Me.CopriferroLbl)
        Me.Controls.Add(Me.Misura2Lbl)
        Me.Controls.Add(Me.Misura1Lbl)
        Me.Controls.Add(Me.EscBtn)
        Me.Controls.Add(Me.OkBtn)
        Me.Controls.Add(Me.hTxt)
        Me.Controls.Add(Me.bTxt)
        Me.Controls.Add(Me.AltezzaLbl)
        Me.Controls.Add(Me.BaseLbl)
        Me.Name = "SezioneRettFrm"
        Me.Text = "Sezione rettangolare"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Misura2Lbl As System.Windows.Forms.Label
    Friend WithEvents Misura1Lbl As System.Windows.Forms.Label
    Friend WithEvents EscBtn As System.Windows.Forms.Button
    Friend WithEvents OkBtn As System.Windows.Forms.Button
    Friend WithEvents hTxt As System.Windows.Forms.TextBox
    Friend WithEvents bTxt As System.Windows.Forms.TextBox
    Friend WithEvents AltezzaLbl As System.Windows.Forms.Label
    Friend WithEvents BaseLbl As System.Windows.Forms.Label
    Friend WithEvents Misura3Lbl As System.Windows.Forms.Label
    Friend WithEvents cTxt As System.Windows.Forms.TextBox
    Friend WithEvents CopriferroLbl As System.Windows.Forms.Label
End Class
