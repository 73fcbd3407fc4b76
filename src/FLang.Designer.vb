<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FLang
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PbFrance = New System.Windows.Forms.PictureBox
        Me.PbAnglais = New System.Windows.Forms.PictureBox
        Me.PbEspagnol = New System.Windows.Forms.PictureBox
        CType(Me.PbFrance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbAnglais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbEspagnol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbFrance
        '
        Me.PbFrance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PbFrance.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbFrance.Image = Global.Fenlanor.My.Resources.Resources.Drapfrance
        Me.PbFrance.Location = New System.Drawing.Point(20, 16)
        Me.PbFrance.Name = "PbFrance"
        Me.PbFrance.Size = New System.Drawing.Size(34, 34)
        Me.PbFrance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PbFrance.TabIndex = 0
        Me.PbFrance.TabStop = False
        '
        'PbAnglais
        '
        Me.PbAnglais.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PbAnglais.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbAnglais.Image = Global.Fenlanor.My.Resources.Resources.Drapanglais
        Me.PbAnglais.Location = New System.Drawing.Point(74, 16)
        Me.PbAnglais.Name = "PbAnglais"
        Me.PbAnglais.Size = New System.Drawing.Size(34, 34)
        Me.PbAnglais.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PbAnglais.TabIndex = 1
        Me.PbAnglais.TabStop = False
        '
        'PbEspagnol
        '
        Me.PbEspagnol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PbEspagnol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbEspagnol.Image = Global.Fenlanor.My.Resources.Resources.Drapespagnol
        Me.PbEspagnol.Location = New System.Drawing.Point(128, 16)
        Me.PbEspagnol.Name = "PbEspagnol"
        Me.PbEspagnol.Size = New System.Drawing.Size(34, 34)
        Me.PbEspagnol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PbEspagnol.TabIndex = 2
        Me.PbEspagnol.TabStop = False
        '
        'FLang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(182, 66)
        Me.Controls.Add(Me.PbFrance)
        Me.Controls.Add(Me.PbAnglais)
        Me.Controls.Add(Me.PbEspagnol)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FLang"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FENLANOR"
        Me.TopMost = True
        CType(Me.PbFrance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbAnglais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbEspagnol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PbFrance As System.Windows.Forms.PictureBox
    Friend WithEvents PbAnglais As System.Windows.Forms.PictureBox
    Friend WithEvents PbEspagnol As System.Windows.Forms.PictureBox
End Class
