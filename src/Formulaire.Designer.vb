<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formulaire
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbxNotes = New System.Windows.Forms.TextBox()
        Me.btnCalculer = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbxMoy = New System.Windows.Forms.TextBox()
        Me.tbxVar = New System.Windows.Forms.TextBox()
        Me.tbxSigma = New System.Windows.Forms.TextBox()
        Me.btnNouvelleSaisie = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(29, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Notes"
        '
        'tbxNotes
        '
        Me.tbxNotes.Enabled = False
        Me.tbxNotes.Location = New System.Drawing.Point(33, 87)
        Me.tbxNotes.Multiline = True
        Me.tbxNotes.Name = "tbxNotes"
        Me.tbxNotes.Size = New System.Drawing.Size(222, 49)
        Me.tbxNotes.TabIndex = 1
        '
        'btnCalculer
        '
        Me.btnCalculer.Location = New System.Drawing.Point(84, 174)
        Me.btnCalculer.Name = "btnCalculer"
        Me.btnCalculer.Size = New System.Drawing.Size(128, 38)
        Me.btnCalculer.TabIndex = 2
        Me.btnCalculer.Text = "Calculer !"
        Me.btnCalculer.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(29, 245)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Moyenne"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(29, 278)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Variance"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(29, 312)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Ecart-type"
        '
        'tbxMoy
        '
        Me.tbxMoy.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbxMoy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxMoy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxMoy.ForeColor = System.Drawing.Color.Red
        Me.tbxMoy.Location = New System.Drawing.Point(155, 242)
        Me.tbxMoy.Name = "tbxMoy"
        Me.tbxMoy.ReadOnly = True
        Me.tbxMoy.Size = New System.Drawing.Size(100, 26)
        Me.tbxMoy.TabIndex = 6
        '
        'tbxVar
        '
        Me.tbxVar.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbxVar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxVar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxVar.ForeColor = System.Drawing.Color.Red
        Me.tbxVar.Location = New System.Drawing.Point(155, 275)
        Me.tbxVar.Name = "tbxVar"
        Me.tbxVar.ReadOnly = True
        Me.tbxVar.Size = New System.Drawing.Size(100, 26)
        Me.tbxVar.TabIndex = 7
        '
        'tbxSigma
        '
        Me.tbxSigma.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbxSigma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxSigma.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxSigma.ForeColor = System.Drawing.Color.Red
        Me.tbxSigma.Location = New System.Drawing.Point(155, 309)
        Me.tbxSigma.Name = "tbxSigma"
        Me.tbxSigma.ReadOnly = True
        Me.tbxSigma.Size = New System.Drawing.Size(100, 26)
        Me.tbxSigma.TabIndex = 8
        '
        'btnNouvelleSaisie
        '
        Me.btnNouvelleSaisie.Location = New System.Drawing.Point(120, 17)
        Me.btnNouvelleSaisie.Name = "btnNouvelleSaisie"
        Me.btnNouvelleSaisie.Size = New System.Drawing.Size(134, 26)
        Me.btnNouvelleSaisie.TabIndex = 9
        Me.btnNouvelleSaisie.Text = "Nouvelle série de notes"
        Me.btnNouvelleSaisie.UseVisualStyleBackColor = True
        '
        'Formulaire
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(296, 373)
        Me.Controls.Add(Me.btnNouvelleSaisie)
        Me.Controls.Add(Me.tbxSigma)
        Me.Controls.Add(Me.tbxVar)
        Me.Controls.Add(Me.tbxMoy)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnCalculer)
        Me.Controls.Add(Me.tbxNotes)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "Formulaire"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramètres statistiques"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxNotes As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculer As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbxMoy As System.Windows.Forms.TextBox
    Friend WithEvents tbxVar As System.Windows.Forms.TextBox
    Friend WithEvents tbxSigma As System.Windows.Forms.TextBox
    Friend WithEvents btnNouvelleSaisie As System.Windows.Forms.Button

End Class
