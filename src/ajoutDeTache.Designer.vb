<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ajoutDeTache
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.lbl_heureDebut = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_titre = New System.Windows.Forms.Label()
        Me.lbl_heureFin = New System.Windows.Forms.Label()
        Me.txt_titre = New System.Windows.Forms.TextBox()
        Me.txt_description = New System.Windows.Forms.TextBox()
        Me.btn_ajoutLaTache = New System.Windows.Forms.Button()
        Me.ctrl_heurDebut = New System.Windows.Forms.DateTimePicker()
        Me.ctrl_heurFin = New System.Windows.Forms.DateTimePicker()
        Me.btn_back2 = New System.Windows.Forms.Button()
        Me.btn_next = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Monotype Corsiva", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label1.Location = New System.Drawing.Point(331, 29)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(290, 49)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ajouter une tâche"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'lbl_heureDebut
        '
        Me.lbl_heureDebut.AutoSize = True
        Me.lbl_heureDebut.Font = New System.Drawing.Font("Miriam CLM", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbl_heureDebut.Location = New System.Drawing.Point(65, 288)
        Me.lbl_heureDebut.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_heureDebut.Name = "lbl_heureDebut"
        Me.lbl_heureDebut.Size = New System.Drawing.Size(117, 21)
        Me.lbl_heureDebut.TabIndex = 2
        Me.lbl_heureDebut.Text = "Heure Debut :"
        '
        'lbl_description
        '
        Me.lbl_description.AutoSize = True
        Me.lbl_description.Font = New System.Drawing.Font("Miriam CLM", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbl_description.Location = New System.Drawing.Point(65, 230)
        Me.lbl_description.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(107, 21)
        Me.lbl_description.TabIndex = 3
        Me.lbl_description.Text = "Description :"
        '
        'lbl_titre
        '
        Me.lbl_titre.AutoSize = True
        Me.lbl_titre.Font = New System.Drawing.Font("Miriam CLM", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbl_titre.Location = New System.Drawing.Point(65, 172)
        Me.lbl_titre.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_titre.Name = "lbl_titre"
        Me.lbl_titre.Size = New System.Drawing.Size(55, 21)
        Me.lbl_titre.TabIndex = 4
        Me.lbl_titre.Text = "Titre :"
        '
        'lbl_heureFin
        '
        Me.lbl_heureFin.AutoSize = True
        Me.lbl_heureFin.Font = New System.Drawing.Font("Miriam CLM", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbl_heureFin.Location = New System.Drawing.Point(65, 350)
        Me.lbl_heureFin.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_heureFin.Name = "lbl_heureFin"
        Me.lbl_heureFin.Size = New System.Drawing.Size(121, 21)
        Me.lbl_heureFin.TabIndex = 5
        Me.lbl_heureFin.Text = "Heure de Fin :"
        '
        'txt_titre
        '
        Me.txt_titre.Location = New System.Drawing.Point(232, 172)
        Me.txt_titre.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txt_titre.Name = "txt_titre"
        Me.txt_titre.Size = New System.Drawing.Size(132, 22)
        Me.txt_titre.TabIndex = 6
        Me.txt_titre.Text = "Titre de la tâche"
        '
        'txt_description
        '
        Me.txt_description.Location = New System.Drawing.Point(232, 229)
        Me.txt_description.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txt_description.Name = "txt_description"
        Me.txt_description.Size = New System.Drawing.Size(179, 22)
        Me.txt_description.TabIndex = 7
        Me.txt_description.Text = "information suplémentaire"
        '
        'btn_ajoutLaTache
        '
        Me.btn_ajoutLaTache.Font = New System.Drawing.Font("Miriam CLM", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btn_ajoutLaTache.Location = New System.Drawing.Point(232, 399)
        Me.btn_ajoutLaTache.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btn_ajoutLaTache.Name = "btn_ajoutLaTache"
        Me.btn_ajoutLaTache.Size = New System.Drawing.Size(133, 43)
        Me.btn_ajoutLaTache.TabIndex = 10
        Me.btn_ajoutLaTache.Text = "Ajouter"
        Me.btn_ajoutLaTache.UseVisualStyleBackColor = True
        '
        'ctrl_heurDebut
        '
        Me.ctrl_heurDebut.CustomFormat = "HH:mm"
        Me.ctrl_heurDebut.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.ctrl_heurDebut.Location = New System.Drawing.Point(232, 288)
        Me.ctrl_heurDebut.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ctrl_heurDebut.Name = "ctrl_heurDebut"
        Me.ctrl_heurDebut.ShowUpDown = True
        Me.ctrl_heurDebut.Size = New System.Drawing.Size(265, 22)
        Me.ctrl_heurDebut.TabIndex = 12
        Me.ctrl_heurDebut.Value = New Date(2024, 5, 3, 11, 59, 0, 0)
        '
        'ctrl_heurFin
        '
        Me.ctrl_heurFin.CustomFormat = "HH:mm"
        Me.ctrl_heurFin.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.ctrl_heurFin.Location = New System.Drawing.Point(232, 350)
        Me.ctrl_heurFin.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ctrl_heurFin.Name = "ctrl_heurFin"
        Me.ctrl_heurFin.ShowUpDown = True
        Me.ctrl_heurFin.Size = New System.Drawing.Size(265, 22)
        Me.ctrl_heurFin.TabIndex = 13
        '
        'btn_back2
        '
        Me.btn_back2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_back2.Location = New System.Drawing.Point(69, 12)
        Me.btn_back2.Name = "btn_back2"
        Me.btn_back2.Size = New System.Drawing.Size(149, 65)
        Me.btn_back2.TabIndex = 15
        Me.btn_back2.Text = "<Back"
        Me.btn_back2.UseVisualStyleBackColor = True
        '
        'btn_next
        '
        Me.btn_next.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_next.Location = New System.Drawing.Point(773, 23)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(282, 65)
        Me.btn_next.TabIndex = 16
        Me.btn_next.Text = "Voir les Tâche>"
        Me.btn_next.UseVisualStyleBackColor = True
        '
        'ajoutDeTache
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1091, 554)
        Me.Controls.Add(Me.btn_next)
        Me.Controls.Add(Me.btn_back2)
        Me.Controls.Add(Me.ctrl_heurFin)
        Me.Controls.Add(Me.ctrl_heurDebut)
        Me.Controls.Add(Me.btn_ajoutLaTache)
        Me.Controls.Add(Me.txt_description)
        Me.Controls.Add(Me.txt_titre)
        Me.Controls.Add(Me.lbl_heureFin)
        Me.Controls.Add(Me.lbl_titre)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_heureDebut)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "ajoutDeTache"
        Me.Text = "ajoutDeTache"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents lbl_heureDebut As Label
    Friend WithEvents lbl_description As Label
    Friend WithEvents lbl_titre As Label
    Friend WithEvents lbl_heureFin As Label
    Friend WithEvents txt_titre As TextBox
    Friend WithEvents txt_description As TextBox
    Friend WithEvents btn_ajoutLaTache As Button
    Friend WithEvents ctrl_heurDebut As DateTimePicker
    Friend WithEvents ctrl_heurFin As DateTimePicker
    Friend WithEvents btn_back2 As Button
    Friend WithEvents btn_next As Button
End Class
