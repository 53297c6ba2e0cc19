<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_accueil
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
        Me.lbl_titre = New System.Windows.Forms.Label()
        Me.btn_ajoutTache = New System.Windows.Forms.Button()
        Me.btn_Consulter = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_titre
        '
        Me.lbl_titre.AutoSize = True
        Me.lbl_titre.Font = New System.Drawing.Font("Monotype Corsiva", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_titre.Location = New System.Drawing.Point(127, 69)
        Me.lbl_titre.Name = "lbl_titre"
        Me.lbl_titre.Size = New System.Drawing.Size(501, 49)
        Me.lbl_titre.TabIndex = 0
        Me.lbl_titre.Text = "Gestion des tâches quotidiennes"
        '
        'btn_ajoutTache
        '
        Me.btn_ajoutTache.Font = New System.Drawing.Font("Stencil", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ajoutTache.Location = New System.Drawing.Point(136, 190)
        Me.btn_ajoutTache.Name = "btn_ajoutTache"
        Me.btn_ajoutTache.Size = New System.Drawing.Size(199, 77)
        Me.btn_ajoutTache.TabIndex = 1
        Me.btn_ajoutTache.Text = "Ajouter des Tâches"
        Me.btn_ajoutTache.UseVisualStyleBackColor = True
        '
        'btn_Consulter
        '
        Me.btn_Consulter.Font = New System.Drawing.Font("Stencil", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Consulter.Location = New System.Drawing.Point(413, 190)
        Me.btn_Consulter.Name = "btn_Consulter"
        Me.btn_Consulter.Size = New System.Drawing.Size(206, 77)
        Me.btn_Consulter.TabIndex = 2
        Me.btn_Consulter.Text = "Voir Mes Tâches"
        Me.btn_Consulter.UseVisualStyleBackColor = True
        '
        'frm_accueil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 415)
        Me.Controls.Add(Me.btn_Consulter)
        Me.Controls.Add(Me.btn_ajoutTache)
        Me.Controls.Add(Me.lbl_titre)
        Me.Font = New System.Drawing.Font("Miriam CLM", 8.249999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Name = "frm_accueil"
        Me.Text = "Accueil"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_titre As Label
    Friend WithEvents btn_ajoutTache As Button
    Friend WithEvents btn_Consulter As Button
End Class
