<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTitre
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose jointe à la liste des composants.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTitre))
        Me.CadTitre = New System.Windows.Forms.GroupBox
        Me.BtNul = New System.Windows.Forms.Button
        Me.BtOk = New System.Windows.Forms.Button
        Me.TbTitre = New System.Windows.Forms.TextBox
        Me.CadTitre.SuspendLayout()
        Me.SuspendLayout()
        '
        'CadTitre
        '
        Me.CadTitre.Controls.Add(Me.BtNul)
        Me.CadTitre.Controls.Add(Me.BtOk)
        Me.CadTitre.Controls.Add(Me.TbTitre)
        Me.CadTitre.Location = New System.Drawing.Point(13, 11)
        Me.CadTitre.Name = "CadTitre"
        Me.CadTitre.Size = New System.Drawing.Size(369, 102)
        Me.CadTitre.TabIndex = 0
        Me.CadTitre.TabStop = False
        Me.CadTitre.Text = "Saisie Titre / Commentaire"
        '
        'BtNul
        '
        Me.BtNul.Location = New System.Drawing.Point(192, 64)
        Me.BtNul.Name = "BtNul"
        Me.BtNul.Size = New System.Drawing.Size(97, 26)
        Me.BtNul.TabIndex = 2
        Me.BtNul.Text = "Annuler"
        Me.BtNul.UseVisualStyleBackColor = True
        '
        'BtOk
        '
        Me.BtOk.Location = New System.Drawing.Point(80, 64)
        Me.BtOk.Name = "BtOk"
        Me.BtOk.Size = New System.Drawing.Size(97, 26)
        Me.BtOk.TabIndex = 1
        Me.BtOk.Text = "Ok"
        Me.BtOk.UseVisualStyleBackColor = True
        '
        'TbTitre
        '
        Me.TbTitre.Location = New System.Drawing.Point(27, 31)
        Me.TbTitre.Name = "TbTitre"
        Me.TbTitre.Size = New System.Drawing.Size(315, 20)
        Me.TbTitre.TabIndex = 0
        '
        'FTitre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 125)
        Me.Controls.Add(Me.CadTitre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FTitre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Titre / Commentaire FENLANOR"
        Me.TopMost = True
        Me.CadTitre.ResumeLayout(False)
        Me.CadTitre.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CadTitre As System.Windows.Forms.GroupBox
    Friend WithEvents BtNul As System.Windows.Forms.Button
    Friend WithEvents BtOk As System.Windows.Forms.Button
    Friend WithEvents TbTitre As System.Windows.Forms.TextBox
End Class
