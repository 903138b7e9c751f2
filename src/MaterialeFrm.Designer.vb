<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MaterialeFrm
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.OkBtn = New System.Windows.Forms.Button()
        Me.EsTxt = New System.Windows.Forms.TextBox()
        Me.fydTxt = New System.Windows.Forms.TextBox()
        Me.EsLbl = New System.Windows.Forms.Label()
        Me.fydLbl = New System.Windows.Forms.Label()
        Me.EscBtn = New System.Windows.Forms.Button()
        Me.Cls1Lbl = New System.Windows.Forms.Label()
        Me.Cls2Lbl = New System.Windows.Forms.Label()
        Me.EpsC2Txt = New System.Windows.Forms.TextBox()
        Me.EpsC2Lbl = New System.Windows.Forms.Label()
        Me.EpsCuTxt = New System.Windows.Forms.TextBox()
        Me.EpsCuLbl = New System.Windows.Forms.Label()
        Me.fcdTxt = New System.Windows.Forms.TextBox()
        Me.fcdLbl = New System.Windows.Forms.Label()
        Me.MPa1Lbl = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MPa2Lbl = New System.Windows.Forms.Label()
        Me.MPa3Lbl = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'OkBtn
        '
        Me.OkBtn.Location = New System.Drawing.Point(25, 238)
        Me.OkBtn.Name = "OkBtn"
        Me.OkBtn.Size = New System.Drawing.Size(93, 23)
        Me.OkBtn.TabIndex = 5
        Me.OkBtn.Text = "Ok"
        Me.OkBtn.UseVisualStyleBackColor = True
        '
        'EsTxt
        '
        Me.EsTxt.Location = New System.Drawing.Point(76, 177)
        Me.EsTxt.Name = "EsTxt"
        Me.EsTxt.Size = New System.Drawing.Size(45, 20)
        Me.EsTxt.TabIndex = 4
        Me.EsTxt.Text = "200000"
        '
        'fydTxt
        '
        Me.fydTxt.Location = New System.Drawing.Point(76, 152)
        Me.fydTxt.Name = "fydTxt"
        Me.fydTxt.Size = New System.Drawing.Size(45, 20)
        Me.fydTxt.TabIndex = 3
        Me.fydTxt.Text = "391.3"
        '
        'EsLbl
        '
        Me.EsLbl.AutoSize = True
        Me.EsLbl.Location = New System.Drawing.Point(12, 180)
        Me.EsLbl.Name = "EsLbl"
        Me.EsLbl.Size = New System.Drawing.Size(14, 13)
        Me.EsLbl.TabIndex = 7
        Me.EsLbl.Text = "E"
        '
        'fydLbl
        '
        Me.fydLbl.AutoSize = True
        Me.fydLbl.Location = New System.Drawing.Point(12, 155)
        Me.fydLbl.Name = "fydLbl"
        Me.fydLbl.Size = New System.Drawing.Size(21, 13)
        Me.fydLbl.TabIndex = 6
        Me.fydLbl.Text = "fyd"
        '
        'EscBtn
        '
        Me.EscBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.EscBtn.Location = New System.Drawing.Point(157, 238)
        Me.EscBtn.Name = "EscBtn"
        Me.EscBtn.Size = New System.Drawing.Size(93, 23)
        Me.EscBtn.TabIndex = 6
        Me.EscBtn.Text = "Annulla"
        Me.EscBtn.UseVisualStyleBackColor = True
        '
        'Cls1Lbl
        '
        Me.Cls1Lbl.AutoSize = True
        Me.Cls1Lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cls1Lbl.Location = New System.Drawing.Point(12, 20)
        Me.Cls1Lbl.Name = "Cls1Lbl"
        Me.Cls1Lbl.Size = New System.Drawing.Size(79, 13)
        Me.Cls1Lbl.TabIndex = 9
        Me.Cls1Lbl.Text = "Calcestruzzo"
        '
        'Cls2Lbl
        '
        Me.Cls2Lbl.AutoSize = True
        Me.Cls2Lbl.Location = New System.Drawing.Point(12, 45)
        Me.Cls2Lbl.Name = "Cls2Lbl"
        Me.Cls2Lbl.Size = New System.Drawing.Size(193, 13)
        Me.Cls2Lbl.TabIndex = 10
        Me.Cls2Lbl.Text = "Legame costitutivo: parabola-rettangolo"
        '
        'EpsC2Txt
        '
        Me.EpsC2Txt.Location = New System.Drawing.Point(76, 67)
        Me.EpsC2Txt.Name = "EpsC2Txt"
        Me.EpsC2Txt.Size = New System.Drawing.Size(45, 20)
        Me.EpsC2Txt.TabIndex = 0
        Me.EpsC2Txt.Text = "0.002"
        '
        'EpsC2Lbl
        '
        Me.EpsC2Lbl.AutoSize = True
        Me.EpsC2Lbl.Location = New System.Drawing.Point(12, 70)
        Me.EpsC2Lbl.Name = "EpsC2Lbl"
        Me.EpsC2Lbl.Size = New System.Drawing.Size(39, 13)
        Me.EpsC2Lbl.TabIndex = 12
        Me.EpsC2Lbl.Text = "eps c2"
        '
        'EpsCuTxt
        '
        Me.EpsCuTxt.Location = New System.Drawing.Point(224, 67)
        Me.EpsCuTxt.Name = "EpsCuTxt"
        Me.EpsCuTxt.Size = New System.Drawing.Size(45, 20)
        Me.EpsCuTxt.TabIndex = 1
        Me.EpsCuTxt.Text = "0.0035"
        '
        'EpsCuLbl
        '
        Me.EpsCuLbl.AutoSize = True
        Me.EpsCuLbl.Location = New System.Drawing.Point(166, 70)
        Me.EpsCuLbl.Name = "EpsCuLbl"
        Me.EpsCuLbl.Size = New System.Drawing.Size(39, 13)
        Me.EpsCuLbl.TabIndex = 14
        Me.EpsCuLbl.Text = "eps cu"
        '
        'fcdTxt
        '
        Me.fcdTxt.Location = New System.Drawing.Point(76, 92)
        Me.fcdTxt.Name = "fcdTxt"
        Me.fcdTxt.Size = New System.Drawing.Size(45, 20)
        Me.fcdTxt.TabIndex = 2
        Me.fcdTxt.Text = "14.17"
        '
        'fcdLbl
        '
        Me.fcdLbl.AutoSize = True
        Me.fcdLbl.Location = New System.Drawing.Point(12, 95)
        Me.fcdLbl.Name = "fcdLbl"
        Me.fcdLbl.Size = New System.Drawing.Size(22, 13)
        Me.fcdLbl.TabIndex = 16
        Me.fcdLbl.Text = "fcd"
        '
        'MPa1Lbl
        '
        Me.MPa1Lbl.AutoSize = True
        Me.MPa1Lbl.Location = New System.Drawing.Point(127, 95)
        Me.MPa1Lbl.Name = "MPa1Lbl"
        Me.MPa1Lbl.Size = New System.Drawing.Size(29, 13)
        Me.MPa1Lbl.TabIndex = 17
        Me.MPa1Lbl.Text = "MPa"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 130)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Acciaio"
        '
        'MPa2Lbl
        '
        Me.MPa2Lbl.AutoSize = True
        Me.MPa2Lbl.Location = New System.Drawing.Point(127, 155)
        Me.MPa2Lbl.Name = "MPa2Lbl"
        Me.MPa2Lbl.Size = New System.Drawing.Size(29, 13)
        Me.MPa2Lbl.TabIndex = 19
        Me.MPa2Lbl.Text = "MPa"
        '
        'MPa3Lbl
        '
        Me.MPa3Lbl.AutoSize = True
        Me.MPa3Lbl.Location = New System.Drawing.Point(127, 180)
        Me.MPa3Lbl.Name = "MPa3Lbl"
        Me.MPa3Lbl.Size = New System.Drawing.Size(29, 13)
        Me.MPa3Lbl.TabIndex = 20
        Me.MPa3Lbl.Text = "MPa"
        '
        'MaterialeFrm
        '
        Me.AcceptButton = Me.OkBtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.EscBtn
        Me.ClientSize = New System.Drawing.Size(281, 274)
        Me.Controls.Add(Me.MPa3Lbl)
        Me.Controls.Add(Me.MPa2Lbl)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MPa1Lbl)
        Me.Controls.Add(Me.fcdTxt)
        Me.Controls.Add(Me.fcdLbl)
        Me.Controls.Add(Me.EpsCuTxt)
        Me.Controls.Add(Me.EpsCuLbl)
        Me.Controls.Add(Me.EpsC2Txt)
        Me.Controls.Add(Me.EpsC2Lbl)
        Me.Controls.Add(Me.Cls2Lbl)
        Me.Controls.Add(Me.Cls1Lbl)
        Me.Controls.Add(Me.EscBtn)
        Me.Controls.Add(Me.OkBtn)
        Me.Controls.Add(Me.EsTxt)
        Me.Controls.Add(Me.fydTxt)
        Me.Controls.Add(Me.EsLbl)
        Me.Controls.Add(Me.fydLbl)
        Me.Name = "MaterialeFrm"
        Me.Text = "Materiale"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OkBtn As Button
    Friend WithEvents EsTxt As TextBox
    Friend WithEvents fydTxt As TextBox
    Friend WithEvents EsLbl As Label
    Friend WithEvents fydLbl As Label
    Friend WithEvents EscBtn As Button
    Friend WithEvents Cls1Lbl As Label
    Friend WithEvents Cls2Lbl As Label
    Friend WithEvents EpsC2Txt As TextBox
    Friend WithEvents EpsC2Lbl As Label
    Friend WithEvents EpsCuTxt As TextBox
    Friend WithEvents EpsCuLbl As Label
    Friend WithEvents fcdTxt As TextBox
    Friend WithEvents fcdLbl As Label
    Friend WithEvents MPa1Lbl As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents MPa2Lbl As Label
    Friend WithEvents MPa3Lbl As Label
End Class
