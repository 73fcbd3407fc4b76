<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FClé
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FClé))
        Me.TbSN = New System.Windows.Forms.TextBox()
        Me.TbClé = New System.Windows.Forms.TextBox()
        Me.LabSN = New System.Windows.Forms.Label()
        Me.LabClé = New System.Windows.Forms.Label()
        Me.LeToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtActiv = New System.Windows.Forms.Button()
        Me.Gp1 = New System.Windows.Forms.GroupBox()
        Me.BtLang = New System.Windows.Forms.Button()
        Me.LabMail = New System.Windows.Forms.Label()
        Me.LabVersion1 = New System.Windows.Forms.Label()
        Me.LabVersion2 = New System.Windows.Forms.Label()
        Me.LabTel = New System.Windows.Forms.Label()
        Me.LabSite = New System.Windows.Forms.Label()
        Me.LabCap = New System.Windows.Forms.Label()
        Me.BtAide = New System.Windows.Forms.Button()
        Me.BtEssai = New System.Windows.Forms.Button()
        Me.BtClé = New System.Windows.Forms.Button()
        Me.Gp1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TbSN
        '
        Me.TbSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbSN.Location = New System.Drawing.Point(122, 67)
        Me.TbSN.Name = "TbSN"
        Me.TbSN.ReadOnly = True
        Me.TbSN.Size = New System.Drawing.Size(154, 22)
        Me.TbSN.TabIndex = 1
        '
        'TbClé
        '
        Me.TbClé.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbClé.ForeColor = System.Drawing.Color.Blue
        Me.TbClé.Location = New System.Drawing.Point(123, 162)
        Me.TbClé.Name = "TbClé"
        Me.TbClé.Size = New System.Drawing.Size(153, 22)
        Me.TbClé.TabIndex = 0
        '
        'LabSN
        '
        Me.LabSN.AutoSize = True
        Me.LabSN.Location = New System.Drawing.Point(14, 71)
        Me.LabSN.Name = "LabSN"
        Me.LabSN.Size = New System.Drawing.Size(59, 13)
        Me.LabSN.TabIndex = 2
        Me.LabSN.Text = "N° de série"
        '
        'LabClé
        '
        Me.LabClé.AutoSize = True
        Me.LabClé.Location = New System.Drawing.Point(14, 166)
        Me.LabClé.Name = "LabClé"
        Me.LabClé.Size = New System.Drawing.Size(79, 13)
        Me.LabClé.TabIndex = 3
        Me.LabClé.Text = "Clé d'activation"
        '
        'BtActiv
        '
        Me.BtActiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtActiv.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BtActiv.Location = New System.Drawing.Point(17, 201)
        Me.BtActiv.Name = "BtActiv"
        Me.BtActiv.Size = New System.Drawing.Size(260, 38)
        Me.BtActiv.TabIndex = 4
        Me.BtActiv.Text = "Activer"
        Me.BtActiv.UseVisualStyleBackColor = True
        '
        'Gp1
        '
        Me.Gp1.Controls.Add(Me.BtLang)
        Me.Gp1.Controls.Add(Me.LabMail)
        Me.Gp1.Controls.Add(Me.LabVersion1)
        Me.Gp1.Controls.Add(Me.LabVersion2)
        Me.Gp1.Controls.Add(Me.LabTel)
        Me.Gp1.Controls.Add(Me.LabSite)
        Me.Gp1.Controls.Add(Me.LabCap)
        Me.Gp1.Location = New System.Drawing.Point(296, 12)
        Me.Gp1.Name = "Gp1"
        Me.Gp1.Size = New System.Drawing.Size(212, 226)
        Me.Gp1.TabIndex = 8
        Me.Gp1.TabStop = False
        Me.Gp1.Text = "Réalisation"
        '
        'BtLang
        '
        Me.BtLang.BackColor = System.Drawing.SystemColors.Control
        Me.BtLang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtLang.Image = My.Resources.Resources.Drapfrance
        Me.BtLang.Location = New System.Drawing.Point(86, 182)
        Me.BtLang.Name = "BtLang"
        Me.BtLang.Size = New System.Drawing.Size(40, 38)
        Me.BtLang.TabIndex = 15
        Me.BtLang.UseVisualStyleBackColor = False
        '
        'LabMail
        '
        Me.LabMail.AutoSize = True
        Me.LabMail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabMail.ForeColor = System.Drawing.Color.Blue
        Me.LabMail.Location = New System.Drawing.Point(32, 138)
        Me.LabMail.Name = "LabMail"
        Me.LabMail.Size = New System.Drawing.Size(134, 16)
        Me.LabMail.TabIndex = 10
        Me.LabMail.Text = "contact@vendor.example"
        '
        'LabVersion1
        '
        Me.LabVersion1.AutoSize = True
        Me.LabVersion1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabVersion1.Location = New System.Drawing.Point(16, 29)
        Me.LabVersion1.Name = "LabVersion1"
        Me.LabVersion1.Size = New System.Drawing.Size(181, 20)
        Me.LabVersion1.TabIndex = 4
        Me.LabVersion1.Text = "Calculatrice FENLANOR"
        '
        'LabVersion2
        '
        Me.LabVersion2.AutoSize = True
        Me.LabVersion2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabVersion2.Location = New System.Drawing.Point(24, 59)
        Me.LabVersion2.Name = "LabVersion2"
        Me.LabVersion2.Size = New System.Drawing.Size(165, 13)
        Me.LabVersion2.TabIndex = 3
        Me.LabVersion2.Text = "Version d'évaluation gratuite V1.1"
        Me.LabVersion2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabTel
        '
        Me.LabTel.AutoSize = True
        Me.LabTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabTel.ForeColor = System.Drawing.Color.Blue
        Me.LabTel.Location = New System.Drawing.Point(41, 163)
        Me.LabTel.Name = "LabTel"
        Me.LabTel.Size = New System.Drawing.Size(131, 16)
        Me.LabTel.TabIndex = 2
        Me.LabTel.Text = "Tel 01 23 45 67 89"
        '
        'LabSite
        '
        Me.LabSite.AutoSize = True
        Me.LabSite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabSite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabSite.ForeColor = System.Drawing.Color.Blue
        Me.LabSite.Location = New System.Drawing.Point(41, 115)
        Me.LabSite.Name = "LabSite"
        Me.LabSite.Size = New System.Drawing.Size(103, 16)
        Me.LabSite.TabIndex = 1
        Me.LabSite.Text = "www.vendor.example"
        '
        'LabCap
        '
        Me.LabCap.AutoSize = True
        Me.LabCap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabCap.ForeColor = System.Drawing.Color.Blue
        Me.LabCap.Location = New System.Drawing.Point(9, 93)
        Me.LabCap.Name = "LabCap"
        Me.LabCap.Size = New System.Drawing.Size(176, 13)
        Me.LabCap.TabIndex = 0
        Me.LabCap.Text = "GALVITOR Votre Expert Tableur"
        '
        'BtAide
        '
        Me.BtAide.BackColor = System.Drawing.SystemColors.Control
        Me.BtAide.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtAide.Location = New System.Drawing.Point(236, 12)
        Me.BtAide.Name = "BtAide"
        Me.BtAide.Size = New System.Drawing.Size(40, 38)
        Me.BtAide.TabIndex = 14
        Me.BtAide.Text = "?"
        Me.BtAide.UseVisualStyleBackColor = False
        '
        'BtEssai
        '
        Me.BtEssai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtEssai.Image = My.Resources.Resources.cancel
        Me.BtEssai.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtEssai.Location = New System.Drawing.Point(17, 12)
        Me.BtEssai.Name = "BtEssai"
        Me.BtEssai.Size = New System.Drawing.Size(202, 38)
        Me.BtEssai.TabIndex = 7
        Me.BtEssai.Text = "Essai N°1 sur 10"
        Me.BtEssai.UseVisualStyleBackColor = True
        '
        'BtClé
        '
        Me.BtClé.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtClé.Image = My.Resources.Resources.mail
        Me.BtClé.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BtClé.Location = New System.Drawing.Point(17, 105)
        Me.BtClé.Name = "BtClé"
        Me.BtClé.Size = New System.Drawing.Size(259, 38)
        Me.BtClé.TabIndex = 6
        Me.BtClé.Text = "Demander une clé d'activation gratuite"
        Me.BtClé.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtClé.UseVisualStyleBackColor = True
        '
        'FClé
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(526, 255)
        Me.Controls.Add(Me.BtAide)
        Me.Controls.Add(Me.Gp1)
        Me.Controls.Add(Me.BtEssai)
        Me.Controls.Add(Me.BtClé)
        Me.Controls.Add(Me.BtActiv)
        Me.Controls.Add(Me.LabClé)
        Me.Controls.Add(Me.LabSN)
        Me.Controls.Add(Me.TbClé)
        Me.Controls.Add(Me.TbSN)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FClé"
        Me.Text = "Clé d'activation calculatrice FENLANOR"
        Me.Gp1.ResumeLayout(False)
        Me.Gp1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TbSN As System.Windows.Forms.TextBox
    Friend WithEvents TbClé As System.Windows.Forms.TextBox
    Friend WithEvents LabSN As System.Windows.Forms.Label
    Friend WithEvents LabClé As System.Windows.Forms.Label
    Friend WithEvents BtActiv As System.Windows.Forms.Button
    Friend WithEvents LeToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents BtClé As System.Windows.Forms.Button
    Friend WithEvents BtEssai As System.Windows.Forms.Button
    Friend WithEvents Gp1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabSite As System.Windows.Forms.Label
    Friend WithEvents LabCap As System.Windows.Forms.Label
    Friend WithEvents LabVersion1 As System.Windows.Forms.Label
    Friend WithEvents LabVersion2 As System.Windows.Forms.Label
    Friend WithEvents LabTel As System.Windows.Forms.Label
    Friend WithEvents LabMail As System.Windows.Forms.Label
    Friend WithEvents BtAide As System.Windows.Forms.Button
    Friend WithEvents BtLang As System.Windows.Forms.Button
End Class
