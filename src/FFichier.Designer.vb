<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FFichier
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FFichier))
        Me.CadChem = New System.Windows.Forms.GroupBox()
        Me.PbFic = New System.Windows.Forms.PictureBox()
        Me.BtNul = New System.Windows.Forms.Button()
        Me.BtOk = New System.Windows.Forms.Button()
        Me.TbChem = New System.Windows.Forms.TextBox()
        Me.LeToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.CadChem.SuspendLayout()
        CType(Me.PbFic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CadChem
        '
        Me.CadChem.Controls.Add(Me.PbFic)
        Me.CadChem.Controls.Add(Me.BtNul)
        Me.CadChem.Controls.Add(Me.BtOk)
        Me.CadChem.Controls.Add(Me.TbChem)
        Me.CadChem.Location = New System.Drawing.Point(13, 11)
        Me.CadChem.Name = "CadChem"
        Me.CadChem.Size = New System.Drawing.Size(369, 102)
        Me.CadChem.TabIndex = 1
        Me.CadChem.TabStop = False
        Me.CadChem.Text = "Chemin"
        '
        'PbFic
        '
        Me.PbFic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PbFic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbFic.Image = Global.Fenlanor.My.Resources.Resources.Fenetre4
        Me.PbFic.Location = New System.Drawing.Point(308, 62)
        Me.PbFic.Name = "PbFic"
        Me.PbFic.Size = New System.Drawing.Size(34, 34)
        Me.PbFic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbFic.TabIndex = 3
        Me.PbFic.TabStop = False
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
        'TbChem
        '
        Me.TbChem.Location = New System.Drawing.Point(27, 31)
        Me.TbChem.Name = "TbChem"
        Me.TbChem.Size = New System.Drawing.Size(315, 20)
        Me.TbChem.TabIndex = 0
        '
        'FFichier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 125)
        Me.Controls.Add(Me.CadChem)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FFichier"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fichier texte FENLANOR"
        Me.TopMost = True
        Me.CadChem.ResumeLayout(False)
        Me.CadChem.PerformLayout()
        CType(Me.PbFic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CadChem As System.Windows.Forms.GroupBox
    Friend WithEvents BtNul As System.Windows.Forms.Button
    Friend WithEvents BtOk As System.Windows.Forms.Button
    Friend WithEvents TbChem As System.Windows.Forms.TextBox
    Friend WithEvents PbFic As System.Windows.Forms.PictureBox
    Friend WithEvents LeToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
End Class
