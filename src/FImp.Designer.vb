<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FImp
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
        Me.CadImp = New System.Windows.Forms.GroupBox
        Me.BtChoixImp = New System.Windows.Forms.Button
        Me.BtPolice = New System.Windows.Forms.Button
        Me.BtImp = New System.Windows.Forms.Button
        Me.BtNul = New System.Windows.Forms.Button
        Me.PrintDoc = New System.Drawing.Printing.PrintDocument
        Me.PrintDlg = New System.Windows.Forms.PrintDialog
        Me.FontDlg = New System.Windows.Forms.FontDialog
        Me.CadImp.SuspendLayout()
        Me.SuspendLayout()
        '
        'CadImp
        '
        Me.CadImp.Controls.Add(Me.BtChoixImp)
        Me.CadImp.Controls.Add(Me.BtPolice)
        Me.CadImp.Controls.Add(Me.BtImp)
        Me.CadImp.Controls.Add(Me.BtNul)
        Me.CadImp.Location = New System.Drawing.Point(13, 11)
        Me.CadImp.Name = "CadImp"
        Me.CadImp.Size = New System.Drawing.Size(369, 102)
        Me.CadImp.TabIndex = 0
        Me.CadImp.TabStop = False
        Me.CadImp.Text = "Options d'impression"
        '
        'BtChoixImp
        '
        Me.BtChoixImp.Location = New System.Drawing.Point(80, 26)
        Me.BtChoixImp.Name = "BtChoixImp"
        Me.BtChoixImp.Size = New System.Drawing.Size(97, 26)
        Me.BtChoixImp.TabIndex = 0
        Me.BtChoixImp.Text = "Imprimante"
        Me.BtChoixImp.UseVisualStyleBackColor = True
        '
        'BtPolice
        '
        Me.BtPolice.Location = New System.Drawing.Point(192, 26)
        Me.BtPolice.Name = "BtPolice"
        Me.BtPolice.Size = New System.Drawing.Size(97, 26)
        Me.BtPolice.TabIndex = 1
        Me.BtPolice.Text = "Police"
        Me.BtPolice.UseVisualStyleBackColor = True
        '
        'BtImp
        '
        Me.BtImp.Location = New System.Drawing.Point(80, 64)
        Me.BtImp.Name = "BtImp"
        Me.BtImp.Size = New System.Drawing.Size(97, 26)
        Me.BtImp.TabIndex = 2
        Me.BtImp.Text = "Imprimer"
        Me.BtImp.UseVisualStyleBackColor = True
        '
        'BtNul
        '
        Me.BtNul.Location = New System.Drawing.Point(192, 64)
        Me.BtNul.Name = "BtNul"
        Me.BtNul.Size = New System.Drawing.Size(97, 26)
        Me.BtNul.TabIndex = 3
        Me.BtNul.Text = "Annuler"
        Me.BtNul.UseVisualStyleBackColor = True
        '
        'PrintDlg
        '
        Me.PrintDlg.Document = Me.PrintDoc
        '
        'FImp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 125)
        Me.Controls.Add(Me.CadImp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FImp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Imprimer la liste des calculs"
        Me.TopMost = True
        Me.CadImp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CadImp As System.Windows.Forms.GroupBox
    Friend WithEvents BtChoixImp As System.Windows.Forms.Button
    Friend WithEvents BtPolice As System.Windows.Forms.Button
    Friend WithEvents BtImp As System.Windows.Forms.Button
    Friend WithEvents BtNul As System.Windows.Forms.Button
    Friend WithEvents PrintDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDlg As System.Windows.Forms.PrintDialog
    Friend WithEvents FontDlg As System.Windows.Forms.FontDialog
End Class
